Imports System.IO
Imports Microsoft.Win32
Imports EConTech.Windows.MACUI

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Checks for a newer release by downloading a small text file to the temp folder, reading its
    ''' first line as the latest version and, on a mismatch, passing its second line to
    ''' frmDownloadUpdate through Button1.Tag. The temp file is deleted at the end.
    ''' </summary>
    Private Sub cmdUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdUpdate.Click
        Dim serverFile As String = "http://subadd-updates.example/updates/subadd.txt"
        Dim localFile As String = My.Computer.FileSystem.SpecialDirectories.Temp & "\subadd.txt"

        Dim webClient As New Net.WebClient
        Dim read As IO.Stream = Nothing
        Try
            ' A WebException here shows its message and leaves before the local file is created,
            ' so nothing is left to clean up.
            read = webClient.OpenRead(serverFile)
        Catch ex As Net.WebException
            MsgBox(ex.Message, MsgBoxStyle.Critical)
            Exit Sub
        End Try
        Dim write As New IO.FileStream(localFile, IO.FileMode.Create)
        Dim ContentLength As Integer
        Dim header As Net.WebHeaderCollection = webClient.ResponseHeaders()
        For i As Integer = 0 To header.Count - 1
            If header.GetKey(i) = "Content-Length" Then
                ContentLength = header.Get(i)
                Exit For
            End If
        Next
        Dim byt As Integer
        ' Copies one byte at a time until ReadByte returns -1. An exception during the copy ends
        ' it and keeps the bytes already written.
        Try
            byt = read.ReadByte
            While Not byt = -1
                write.WriteByte(byt)
                byt = read.ReadByte
            End While
        Catch ex As Exception
        End Try

        read.Close()
        write.Close()

        Dim sr As New StreamReader(localFile)
        Dim Latest As String = sr.ReadLine()

        ' Any first line other than this exact string, including an empty one, counts as a newer
        ' version.
        If Latest = "1.1.0" Then

            MsgBox("You are using the latest version", MsgBoxStyle.Information)
        Else

            frmDownloadUpdate.Show()
            frmDownloadUpdate.Button1.Tag = sr.ReadLine()
            frmDownloadUpdate.TopLevel = True
            ' Starts the form just below the primary screen's working area at its right edge, so
            ' the loop below can slide it into view.
            frmDownloadUpdate.Top = Screen.PrimaryScreen.WorkingArea.Height
            frmDownloadUpdate.Left = Screen.PrimaryScreen.WorkingArea.Width - frmDownloadUpdate.Width

            ' Moves up one pixel per pass until the form's bottom meets the working area's bottom.
            ' DoEvents lets each step repaint.
            Do Until frmDownloadUpdate.Top = Screen.PrimaryScreen.WorkingArea.Height - frmDownloadUpdate.Height
                frmDownloadUpdate.Top = frmDownloadUpdate.Top - 1
                Application.DoEvents()
            Loop
            frmDownloadUpdate.Top = Screen.PrimaryScreen.WorkingArea.Height - frmDownloadUpdate.Height
        End If

        sr.Close()

        My.Computer.FileSystem.DeleteFile(localFile)
    End Sub

    Private Sub cmdDonate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDonate.Click
        System.Diagnostics.Process.Start("http://subadd-updates.example/donate.html")
    End Sub


    Private Sub trSeek_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles trSeek.MouseDown
        ' Timer1 is stopped so its tick does not reset trSeek.Value while the thumb is being
        ' dragged.
        Timer1.Enabled = False
        Sub1.Visible = False
        ' The movie is paused only when cmdPlay.Tag is 2, and MouseUp resumes it under the same
        ' check.
        If cmdPlay.Tag = 2 Then
            WMP1.Ctlcontrols.pause()
        End If
    End Sub

    Private Sub trSeek_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles trSeek.MouseUp
        Timer1.Enabled = True

        If cmdPlay.Tag = 2 Then
            WMP1.Ctlcontrols.play()
        End If
    End Sub

    Private Sub trSeek_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles trSeek.Scroll
        ' The trackbar is in whole seconds, because Timer1_Tick sets Maximum to the duration and
        ' Value to the position, both as Integers.
        WMP1.Ctlcontrols.currentPosition = trSeek.Value
    End Sub

    Private Sub frmMain_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

        Dim regKey As RegistryKey
        ' frmMain_Load writes "0" to this value, and closing writes "1" back.
        regKey = Registry.CurrentUser.OpenSubKey("Control Panel\Desktop", True)

        regKey.SetValue("ScreenSaveActive", "1")
        regKey.Close()

        My.Settings.X = Me.Left
        My.Settings.Y = Me.Top
        My.Settings.Height = Me.Height
        My.Settings.Width = Me.Width
        My.Settings.State = Me.WindowState

        ' These three dialog values are the ones frmMain_Load reads back into dlgEdit on the next
        ' start.
        My.Settings.Fit = cmbFit.SelectedIndex
        My.Settings.Font = dlgEdit.cmbFont.Text
        My.Settings.Font_color = dlgEdit.picColor.BackColor
        My.Settings.Font_size = dlgEdit.udSize.Value

        ' Tag 0 turns off the checks in dlgColor that dlgEdit switches on with Tag 1.
        dlgColor.txtRed.Tag = 0
        dlgColor.txtGreen.Tag = 0
        dlgColor.txtBlue.Tag = 0


    End Sub

    Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        btEnablePlayer(0, 0, 0, 0, 0, 0)
        btEnableOpen(1, 1, 0)
        btEnableSubtitle(1, 0, 0, 0, 0, 0, 0)
        ' pY keeps the last player height so WMP1_SizeChanged can move the subtitle by the change.
        pY = WMP1.Height

        Sub1.Top = WMP1.Height - (Sub1.Height + 20)

        cmbSub.SelectedIndex = 1

        Dim regKey As RegistryKey
        regKey = Registry.CurrentUser.OpenSubKey("Control Panel\Desktop", True)

        regKey.SetValue("ScreenSaveActive", "0")
        regKey.Close()

        ' A setting that cannot be applied is skipped, and the rest are still applied.
        On Error Resume Next

        Me.Left = My.Settings.X
        Me.Top = My.Settings.Y
        Me.Height = My.Settings.Height
        Me.Width = My.Settings.Width
        Me.WindowState = My.Settings.State
        cmbFit.SelectedIndex = My.Settings.Fit
        dlgEdit.cmbFont.Text = My.Settings.Font
        dlgEdit.picColor.BackColor = My.Settings.Font_color
        dlgEdit.udSize.Value = My.Settings.Font_size
        ' Built the same way as dlgEdit's OK button does, bold at the saved size.
        Sub1.Font = New Font(dlgEdit.cmbFont.Text, Convert.ToSingle(dlgEdit.udSize.Value), FontStyle.Bold)
        Sub1.ForeColor = dlgEdit.picColor.BackColor

        ' Called after the font is set, so the reset position uses the label's new height.
        cmdReset_MouseUp(sender, e)

        WMP1.URL = My.Application.Info.DirectoryPath & "\Resources\MelbeTix.avi"
        WMP1.Ctlcontrols.play()
    End Sub

    Private Sub ShowPanel_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShowPanel.Tick
        ' The panel comes back once the cursor is within 10 pixels of the form's bottom edge or
        ' below it. The timer then stops polling.
        If Not Cursor.Position.Y < Me.Top + Me.Height - 10 Then

            Panel1.Height = 141
            ShowPanel.Enabled = False
            Cursor.Show()
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MsgBox(WMP1.Ctlcontrols.currentItem.imageSourceWidth & "x" & WMP1.Ctlcontrols.currentItem.imageSourceHeight)

    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Errors are skipped, for example when there is no current media yet.
        On Error Resume Next
        If Not txtFile1.Text = "" Then
            Dim currentPosition As Integer

            Dim currentDuration As Integer

            currentPosition = WMP1.Ctlcontrols.currentPosition

            currentDuration = WMP1.currentMedia.duration

            ' Maximum is set before Value, so a position beyond the old maximum is not assigned
            ' out of range.
            trSeek.Maximum = currentDuration
            trSeek.Value = currentPosition
            lblMovieStatus.Text = WMP1.status & " (Time: " & WMP1.Ctlcontrols.currentPositionString & "/" & WMP1.currentMedia.durationString & ")"
        End If
    End Sub


    Private Sub cmbFit_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbFit.SelectedIndexChanged
        If cmbFit.SelectedIndex = 0 Then
            WMP1.stretchToFit = True
        ElseIf cmbFit.SelectedIndex = 1 Then
            WMP1.stretchToFit = False
        End If
    End Sub

    Private Sub tmSubs_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmSubs.Tick
        If cmbSub.SelectedIndex = 0 Then
            Dim x
            On Error Resume Next
            ' The position string is "mm:ss" under an hour, so it gets an "00:" prefix to match
            ' the "hh:mm:ss" times cut from the SRT file. For example, "01:02" becomes "00:01:02".
            If WMP1.Ctlcontrols.currentPositionString.Length = 5 Then
                x = "00:" & WMP1.Ctlcontrols.currentPositionString
            ElseIf WMP1.Ctlcontrols.currentPositionString.Length = 8 Then
                x = WMP1.Ctlcontrols.currentPositionString
            End If
            ' FindString matches by prefix. Its index is used for all three lists, so the end time
            ' and text are picked by position alongside the start.
            If dlgSubHelp.lstStart.FindString(x) <> -1 Then
                dlgSubHelp.lstStart.SelectedIndex = dlgSubHelp.lstStart.FindString(x)
                dlgSubHelp.lstEnd.SelectedIndex = dlgSubHelp.lstStart.FindString(x)
                dlgSubHelp.lstText.SelectedIndex = dlgSubHelp.lstStart.FindString(x)
            End If
            ' The label is shown only on the tick whose time equals the selected start. It stays
            ' shown until a tick equals the selected end.
            If x = dlgSubHelp.lstStart.Text Then
                Sub1.Visible = True
                Sub1.Text = dlgSubHelp.lstText.Text
                ' Italic tags are removed from the text and the font is made bold italic. Text
                ' containing "-" is left-aligned, and anything else is centred.
                If Sub1.Text.Contains("<i>") And Sub1.Text.Contains("</i>") Then
                    Sub1.Font = New Font(Sub1.Font.Name, Sub1.Font.Size, FontStyle.Bold Or FontStyle.Italic)
                    Sub1.TextAlign = Drawing.ContentAlignment.MiddleCenter
                    Sub1.Text = Sub1.Text.Replace("<i>", "")
                    Sub1.Text = Sub1.Text.Replace("</i>", "")
                ElseIf Sub1.Text.Contains("-") Then
                    Sub1.Font = New Font(Sub1.Font.Name, Sub1.Font.Size, FontStyle.Bold)
                    Sub1.TextAlign = Drawing.ContentAlignment.MiddleLeft
                Else
                    Sub1.Font = New Font(Sub1.Font.Name, Sub1.Font.Size, FontStyle.Bold)
                    Sub1.TextAlign = Drawing.ContentAlignment.MiddleCenter
                End If
            End If
            If x = dlgSubHelp.lstEnd.Text Then
                Sub1.Visible = False
            End If
            ' Re-centred on every tick, since the width can change with new text or font.
            Sub1.Left = (WMP1.Width / 2) - (Sub1.Width / 2)


        End If
    End Sub

    Private Sub TabControl1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabControl1.SelectedIndexChanged
        ' Tab 6 hides the control panel instead of showing a page. It returns to tab 0 and starts
        ' the timers that hide the cursor and watch for the cursor near the bottom edge.
        If TabControl1.SelectedIndex = 6 Then
            TabControl1.SelectedIndex = 0
            Panel1.Height = 0
            ShowPanel.Enabled = True
            tmCur1.Enabled = True
        End If
    End Sub

    Private Sub WMP1_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles WMP1.SizeChanged
        Dim x
        ' Moves the label by the height change, keeping its distance from the player's bottom. For
        ' example, pY 480 and a new height of 400 give x = 80, so Top moves up 80.
        x = pY - WMP1.Height
        Sub1.Top = Sub1.Top - x
        pY = WMP1.Height

    End Sub

    Private Sub tmCur1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmCur1.Tick
        Cursor.Hide()
        tmCur1.Enabled = False
    End Sub

    Private Sub cmbSub_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbSub.SelectedIndexChanged
        ' Index 0 turns subtitle timing on. Index 1 turns it off and hides the label. Loading
        ' subtitles selects 0 and deleting them selects 1.
        If cmbSub.SelectedIndex = 0 Then
            tmSubs.Enabled = True
        ElseIf cmbSub.SelectedIndex = 1 Then
            tmSubs.Enabled = False
            Sub1.Visible = False
        End If
    End Sub

    Private Sub frmMain_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' Right-side controls are kept 16 pixels from the tab's right edge. The text boxes stretch
        ' to fill the space between their label and button.
        cmdDelete1.Left = TabControl1.Width - cmdDelete1.Width - 16
        txtFile1.Width = TabControl1.Width - cmdDelete1.Width - Label2.Width - 40
        Label1.Left = TabControl1.Width - Label1.Width - 16
        cmdDelete2.Left = TabControl1.Width - cmdDelete2.Width - 16
        txtFile2.Width = TabControl1.Width - cmdDelete2.Width - Label3.Width - 40
        Label4.Left = TabControl1.Width - Label4.Width - 16
        ' rdGreek ends at the centre line, and each button to its right starts 1 pixel inside its
        ' neighbour. Buttons to the left step back by the width of the button on their right,
        ' minus 1.
        rdGreek.Left = TabControl1.Width / 2 - rdGreek.Width
        rdPolish.Left = rdGreek.Left + rdGreek.Width - 1
        rdPortuguese.Left = rdPolish.Left + rdPolish.Width - 1
        rdSpanish.Left = rdPortuguese.Left + rdPortuguese.Width - 1
        rdSwedish.Left = rdSpanish.Left + rdSpanish.Width - 1
        rdTurkish.Left = rdSwedish.Left + rdSwedish.Width - 1

        rdGerman.Left = rdGreek.Left - rdGreek.Width + 1
        rdDutch.Left = rdGerman.Left - rdGerman.Width + 1
        rdBrazilian.Left = rdDutch.Left - rdDutch.Width + 1
        rdAll.Left = rdBrazilian.Left - rdBrazilian.Width + 1

        cmdSearch.Left = TabControl1.Width - cmdSearch.Width - 16
        txtTitle1.Width = TabControl1.Width - cmdSearch.Width - Label5.Width - 32
        Label6.Left = TabControl1.Width / 2 - Label6.Width / 2

        cmdDonate.Left = TabControl1.Width - cmdDonate.Width - 16

        cmdUpdate.Left = cmdDonate.Left - cmdUpdate.Width - 8
    End Sub

End Class
