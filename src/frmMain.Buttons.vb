' Drives the player form's image buttons. For most buttons, MouseDown shows the pressed ("Down")
' image, MouseHover shows the highlighted ("Sel") image and MouseLeave shows the plain one, while
' MouseUp restores the highlight and carries out the action. cmdMute and cmdMax keep a two-state
' toggle in Tag (1 or 2) that their MouseUp flips, and cmdMute's image handlers also choose their
' pictures from that Tag. Media is chosen through the Open1 dialog, which the SubRip loader also
' uses, or through dlgDVD, and playback is started by calling cmdPlay_MouseUp directly. Loaded
' subtitles become three parallel lists of start time, end time and text on dlgSubHelp, and the
' other handlers move Sub1 within WMP1's height or pass work to VolChange, dlgEdit and SubSearch.
Option Strict Off
Option Explicit On

Imports WMPLib
Imports System.Text

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Tag 1 selects the sound images and Tag 2 the mute images, and the hover and leave handlers
    ''' below make the same choice; a Tag holding neither value leaves the image as it is.
    ''' </summary>
    Private Sub cmdMute_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmdMute.MouseDown

        Select Case cmdMute.Tag

            Case 1
                cmdMute.Image = My.Resources.imgSoundDown

            Case 2
                cmdMute.Image = My.Resources.imgMuteDown

        End Select

    End Sub

    Private Sub cmdMute_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdMute.MouseHover

        Select Case cmdMute.Tag

            Case 1
                cmdMute.Image = My.Resources.imgSoundSel

            Case 2
                cmdMute.Image = My.Resources.imgMuteSel

        End Select

    End Sub

    Private Sub cmdMute_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdMute.MouseLeave

        Select Case cmdMute.Tag

            Case 1
                cmdMute.Image = My.Resources.imgSound

            Case 2
                cmdMute.Image = My.Resources.imgMute

        End Select

    End Sub

    ''' <summary>
    ''' Flips the Tag and applies the new state at once. Muting sets imgVol1.Tag to 0 and disables
    ''' the volume step buttons so the level can't be changed while silent. Unmuting always sets the
    ''' volume to 15 and imgVol1.Tag to 1, so the level held before muting is not brought back, and
    ''' it enables the step buttons again.
    ''' </summary>
    Private Sub cmdMute_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmdMute.MouseUp

        Select Case cmdMute.Tag

            Case 1
                cmdMute.Tag = 2
                cmdMute.Image = My.Resources.imgMuteSel
                imgVol1.Image = My.Resources.imgVol0
                imgVol2.Image = My.Resources.imgVol0_2_
                imgVol1.Tag = 0


                WMP1.settings.mute = True

                cmdUp.Enabled = False
                cmdDown.Enabled = False

            Case 2
                cmdMute.Tag = 1
                cmdMute.Image = My.Resources.imgSoundSel
                imgVol1.Image = My.Resources.imgVol1
                imgVol2.Image = My.Resources.imgVol1_2_
                imgVol1.Tag = 1

                WMP1.settings.mute = False

                WMP1.settings.volume = 15

                cmdUp.Enabled = True
                cmdDown.Enabled = True

        End Select

    End Sub

    Private Sub cmdUp_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmdUp.MouseDown

        cmdUp.Image = My.Resources.imgUpDown

    End Sub

    Private Sub cmdUp_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdUp.MouseHover

        cmdUp.Image = My.Resources.imgUpSel

    End Sub

    Private Sub cmdUp_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdUp.MouseLeave

        cmdUp.Image = My.Resources.imgUp

    End Sub

    ''' <summary>
    ''' The hover image is set on release because the pointer is still over the button; the volume
    ''' change itself is left to VolChange with "GoUp", and cmdDown passes "GoDown" to the same
    ''' method.
    ''' </summary>
    Private Sub cmdUp_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmdUp.MouseUp

        cmdUp.Image = My.Resources.imgUpSel

        VolChange("GoUp")

    End Sub

    Private Sub cmdDown_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmdDown.MouseDown

        cmdDown.Image = My.Resources.imgDownDown

    End Sub

    Private Sub cmdDown_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdDown.MouseHover

        cmdDown.Image = My.Resources.imgDownSel

    End Sub

    Private Sub cmdDown_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdDown.MouseLeave

        cmdDown.Image = My.Resources.imgDown

    End Sub

    Private Sub cmdDown_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmdDown.MouseUp

        cmdDown.Image = My.Resources.imgDownSel

        VolChange("GoDown")

    End Sub

    Private Sub cmdMax_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmdMax.MouseDown

        cmdMax.Image = My.Resources.imgMaxDown

    End Sub

    Private Sub cmdMax_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdMax.MouseHover

        cmdMax.Image = My.Resources.imgMaxSel

    End Sub

    Private Sub cmdMax_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdMax.MouseLeave

        cmdMax.Image = My.Resources.imgMax

    End Sub

    ''' <summary>
    ''' Tag 1 enters full screen and Tag 2 leaves it; the restore branch uses only the values saved
    ''' by the last entry.
    ''' </summary>
    Private Sub cmdMax_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmdMax.MouseUp

        cmdMax.Image = My.Resources.imgMaxSel

        If cmdMax.Tag = 1 Then

            ' Saved before WindowState is changed, so leaving full screen returns to the original
            ' state, for example maximized, rather than to Normal.
            iWidth = Width
            iHeight = Height

            iX = Left
            iY = Top
            iBorder = FormBorderStyle
            iWindowsState = WindowState

            ' Set to Normal before the bounds below, so the new size and position apply to the
            ' window itself.
            WindowState = System.Windows.Forms.FormWindowState.Normal

            FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
            ' Always covers the bounds of the primary screen, whichever screen the form was on,
            ' and with no border and TopMost set it stays above other windows.
            Height = Screen.PrimaryScreen.Bounds.Height
            Width = Screen.PrimaryScreen.Bounds.Width
            Left = Screen.PrimaryScreen.Bounds.X
            Top = Screen.PrimaryScreen.Bounds.Y
            TopLevel = True
            TopMost = True

            cmdMax.Tag = 2

        ElseIf cmdMax.Tag = 2 Then

            ' Size and position are put back before the border style and window state, so a saved
            ' maximized state is applied last and takes over from these bounds.
            Width = iWidth
            Height = iHeight

            Left = iX
            Top = iY
            FormBorderStyle = iBorder
            WindowState = iWindowsState
            TopMost = False

            cmdMax.Tag = 1

        End If

    End Sub

    Private Sub cmdOpen1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmdOpen1.MouseDown

        cmdOpen1.Image = My.Resources.imgOpenDown

    End Sub

    Private Sub cmdOpen1_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdOpen1.MouseHover

        cmdOpen1.Image = My.Resources.imgOpenSel

    End Sub

    Private Sub cmdOpen1_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdOpen1.MouseLeave

        cmdOpen1.Image = My.Resources.imgOpen

    End Sub

    ''' <summary>
    ''' Open1.Tag is cleared before the dialog opens, and only a value of "1" afterwards counts as a
    ''' chosen file, so a value left over from an earlier use of the shared dialog can't start
    ''' playback.
    ''' </summary>
    Private Sub cmdOpen1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmdOpen1.MouseUp

        cmdOpen1.Image = My.Resources.imgOpenSel

        Open1.Filter = "All Supported Files (*.mpeg; *.mpg;*.m1v;*.mp2;*.mpa;*.mpe;*.ifo;*.vob;*.avi;*.wmv)|*.mpeg; *.mpg;*.m1v;*.mp2;*.mpa;*.mpe;*.ifo;*.vob;*.avi;*.wmv|Mpeg Movie File(*.mpeg; *.mpg;*.m1v;*.mp2;*.mpa;*.mpe;*.ifo;*.vob)|*.mpeg; *.mpg;*.m1v;*.mp2;*.mpa;*.mpe;*.ifo;*.vob|Windows Video File(*.avi;*.wmv)|*.avi;*.wmv"
        Open1.FileName = ""
        Open1.Tag = ""
        Open1.ShowDialog()

        If Open1.Tag = "1" Then

            btEnableOpen(0, 0, 1)

            ' The seek bar returns to the start before the new URL is loaded.
            trSeek.Value = 0

            WMP1.URL = Open1.FileName
            txtFile1.Text = Open1.FileName

            ' Playback starts by calling the play button's handler directly with this button's
            ' sender and arguments; the pause image is set afterwards so it is the image left
            ' showing.
            cmdPlay_MouseUp(sender, e)
            cmdPlay.Image = My.Resources.imgPause

        ElseIf Open1.Tag = "" Then
            Exit Sub
        End If

    End Sub

    Private Sub cmdDisc_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmdDisc.MouseDown

        cmdDisc.Image = My.Resources.imgDiscDown

    End Sub

    Private Sub cmdDisc_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdDisc.MouseHover

        cmdDisc.Image = My.Resources.imgDiscSel

    End Sub

    Private Sub cmdDisc_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdDisc.MouseLeave

        cmdDisc.Image = My.Resources.imgDisc

    End Sub

    ''' <summary>
    ''' The outcome depends on the dialog's result. Unlike the file button, no URL or file name is
    ''' set here, so playback starts on whatever media WMP1 holds when the dialog returns OK.
    ''' </summary>
    Private Sub cmdDisc_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmdDisc.MouseUp

        cmdDisc.Image = My.Resources.imgDiscSel

        dlgDVD.ShowDialog()

        If dlgDVD.DialogResult = Windows.Forms.DialogResult.OK Then


            btEnableOpen(0, 0, 1)

            trSeek.Value = 0

            cmdPlay_MouseUp(sender, e)
            cmdPlay.Image = My.Resources.imgPause

        ElseIf dlgDVD.DialogResult = Windows.Forms.DialogResult.Cancel Then

            Exit Sub

        End If

    End Sub

    Private Sub cmdDelete1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmdDelete1.MouseDown

        cmdDelete1.Image = My.Resources.imgDeleteDown

    End Sub

    ''' <summary>
    ''' The image changes only while the button is enabled, so the disabled image set on release
    ''' stays shown.
    ''' </summary>
    Private Sub cmdDelete1_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdDelete1.MouseHover

        If cmdDelete1.Enabled = True Then cmdDelete1.Image = My.Resources.imgDeleteSel

    End Sub

    Private Sub cmdDelete1_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdDelete1.MouseLeave

        If cmdDelete1.Enabled = True Then cmdDelete1.Image = My.Resources.imgDelete

    End Sub

    ''' <summary>
    ''' Stops playback through cmdStop_MouseUp and clears the file name. The pair of enable calls
    ''' runs before the stop, after it, and again at the end, so the button states it sets are the
    ''' ones left after cmdStop_MouseUp and the image change, whatever those do.
    ''' </summary>
    Private Sub cmdDelete1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmdDelete1.MouseUp

        btEnablePlayer(0, 0, 0, 0, 0, 0)
        btEnableOpen(1, 1, 0)

        cmdStop_MouseUp(sender, e)

        btEnablePlayer(0, 0, 0, 0, 0, 0)
        btEnableOpen(1, 1, 0)

        cmdDelete1.Image = My.Resources.imgDeleteDis
        txtFile1.Text = ""

        btEnablePlayer(0, 0, 0, 0, 0, 0)
        btEnableOpen(1, 1, 0)

    End Sub

    Private Sub cmdOpen2_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmdOpen2.MouseDown

        cmdOpen2.Image = My.Resources.imgOpenDown

    End Sub

    Private Sub cmdOpen2_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdOpen2.MouseHover

        cmdOpen2.Image = My.Resources.imgOpenSel

    End Sub

    Private Sub cmdOpen2_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdOpen2.MouseLeave

        cmdOpen2.Image = My.Resources.imgOpen

    End Sub

    Private Sub cmdOpen2_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmdOpen2.MouseUp

        cmdOpen2.Image = My.Resources.imgOpenSel
        ' This covers the whole handler. Any failing statement, such as indexing a timing line
        ' shorter than 25 characters, is skipped and loading carries on; a file that can't be
        ' opened ends the load with its error.
        On Error Resume Next

        ' Open1 is reused with the SubRip filter; as with the media button, a file is loaded only
        ' when the Tag reads "1" after the dialog closes.
        Open1.Filter = "SubRip (*.srt)|*.srt"
        Open1.FileName = ""
        Open1.Tag = ""
        Open1.ShowDialog()

        If Open1.Tag = "1" Then

            ' The lists are emptied first because entries are only ever appended, and an item's
            ' index is what links its start, end and text.
            dlgSubHelp.lstStart.Items.Clear()
            dlgSubHelp.lstText.Items.Clear()
            dlgSubHelp.lstEnd.Items.Clear()

            txtFile2.Text = Open1.FileName

            dlgLoading.Show()

            Dim oFile As System.IO.StreamReader
            Dim lLine As Integer
            Dim sLine1 As String
            Dim lLine2 As Integer
            Dim sLine2 As String


            oFile = New System.IO.StreamReader(Open1.FileName, System.Text.Encoding.Default)
            If oFile Is Nothing Then dlgLoading.Close() : MsgBox(Err.Description, MsgBoxStyle.Information, Nothing) : Exit Sub
            ' The first pass counts lines for the progress bar. Read takes a line's first
            ' character and ReadLine the rest, so with CRLF endings every line adds one, blank
            ' lines included; a three-line file gives lLine = 3 and an empty file gives 0.
            lLine = 0
            Do While oFile.Read <> -1
                sLine1 = oFile.ReadLine()
                lLine = lLine + 1
            Loop
            oFile.Close()

            ' A second reader starts again at the top, because the first one was read to its end.
            oFile = New System.IO.StreamReader(Open1.FileName, System.Text.Encoding.Default)

            dlgLoading.ProgressBar1.Value = 0
            dlgLoading.ProgressBar1.Maximum = lLine

            ' The loop runs lLine + 1 times, and reading ahead for a cue's second text line also
            ' uses up lines, so later passes can reach the end of the file; ReadLine then returns
            ' Nothing, which equals "" and is skipped.
            For lLine2 = 0 To lLine

                ' Lets the loading dialog repaint its progress bar while the file is parsed on the
                ' UI thread.
                Application.DoEvents()

                sLine1 = oFile.ReadLine

                ' Blank separator lines and numeric cue indexes hold nothing that is kept.
                If sLine1 = "" Or IsNumeric(sLine1) Then
                    GoTo nextline
                End If

                If sLine1.Contains("-->") Then

                    ' Start and end times are cut at fixed positions of the SubRip timing layout,
                    ' keeping hours, minutes and seconds and dropping milliseconds: in
                    ' "00:01:02,500 --> 00:01:05,250", characters 0 to 7 give "00:01:02" and
                    ' characters 17 to 24 give "00:01:05".
                    sLine2 = sLine1(0) & sLine1(1) & sLine1(2) & sLine1(3) & sLine1(4) & sLine1(5) & sLine1(6) & sLine1(7)
                    dlgSubHelp.lstStart.Items.Add(sLine2)
                    ' Emptied first, so an end time that can't be cut is added empty, not as the start.
                    sLine2 = ""
                    sLine2 = sLine1(17) & sLine1(18) & sLine1(19) & sLine1(20) & sLine1(21) & sLine1(22) & sLine1(23) & sLine1(24)
                    dlgSubHelp.lstEnd.Items.Add(sLine2)

                Else

                    If sLine1 = "" Or IsNumeric(sLine1) Then
                        GoTo nextline
                    End If

                    If Not IsNumeric(sLine1) Then

                        ' Reads one line ahead for a possible second text line. At most two lines
                        ' are joined into one entry; a third text line is read on the next pass
                        ' and added as an entry of its own.
                        sLine2 = oFile.ReadLine

                        ' At end of file sLine2 is Nothing, which counts as "", so a last cue with
                        ' no blank line after it is still added. If the line read ahead is
                        ' numeric, the cue's first line is added alone.
                        If Not IsNumeric(sLine2) And Not sLine2 = "" Then

                            dlgSubHelp.lstText.Items.Add(sLine1 & vbCrLf & sLine2)

                        Else

                            dlgSubHelp.lstText.Items.Add(sLine1)

                        End If

                    End If

                End If

nextline:

                dlgLoading.ProgressBar1.Value = dlgLoading.ProgressBar1.Value + 1

            Next

            oFile.Close()

            dlgLoading.Close()

            btEnableSubtitle(0, 1, 1, 1, 1, 1, 1)

        ElseIf Open1.Tag = "" Then
            Exit Sub
        End If

        ' Reached after a load, because a dialog left with an empty Tag returns above; cmdDelete2
        ' sets index 1 when the subtitles are removed.
        cmbSub.SelectedIndex = 0


    End Sub

    Private Sub cmdEdit_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmdEdit.MouseDown

        cmdEdit.Image = My.Resources.imgEditDown

    End Sub

    Private Sub cmdEdit_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdEdit.MouseHover

        cmdEdit.Image = My.Resources.imgEditSel

    End Sub

    Private Sub cmdEdit_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdEdit.MouseLeave

        cmdEdit.Image = My.Resources.imgEdit

    End Sub

    Private Sub cmdEdit_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmdEdit.MouseUp

        cmdEdit.Image = My.Resources.imgEditSel
        ' Shown modally, so this handler waits until dlgEdit closes.
        dlgEdit.ShowDialog()

    End Sub

    Private Sub cmdDelete2_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmdDelete2.MouseDown

        cmdDelete2.Image = My.Resources.imgDeleteDown

    End Sub

    Private Sub cmdDelete2_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdDelete2.MouseHover
        If cmdDelete2.Enabled = True Then cmdDelete2.Image = My.Resources.imgDeleteSel
    End Sub

    Private Sub cmdDelete2_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdDelete2.MouseLeave
        If cmdDelete2.Enabled = True Then cmdDelete2.Image = My.Resources.imgDelete
    End Sub

    ''' <summary>
    ''' Undoes a subtitle load. It clears the file name and the three parallel lists, then moves
    ''' cmbSub to index 1, the counterpart of the index 0 set after loading.
    ''' </summary>
    Private Sub cmdDelete2_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmdDelete2.MouseUp

        cmdDelete2.Image = My.Resources.imgDeleteSel
        txtFile2.Text = ""

        dlgSubHelp.lstStart.Items.Clear()
        dlgSubHelp.lstEnd.Items.Clear()
        dlgSubHelp.lstText.Items.Clear()

        cmbSub.SelectedIndex = 1

        btEnableSubtitle(1, 0, 0, 0, 0, 0, 0)

    End Sub

    Private Sub cmdUpSub_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmdUpSub.MouseDown

        cmdUpSub.Image = My.Resources.imgUp1Down

    End Sub

    Private Sub cmdUpSub_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdUpSub.MouseHover

        cmdUpSub.Image = My.Resources.imgUp1Sel

    End Sub

    Private Sub cmdUpSub_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdUpSub.MouseLeave

        cmdUpSub.Image = My.Resources.imgUp1

    End Sub

    ''' <summary>
    ''' Dividing with / gives a Double, and storing it in the Integer iAdd rounds it; a 500-tall
    ''' player in a 450-tall form gives 500 / 15 = 33.33, stored as 33.
    ''' </summary>
    Private Sub cmdUpSub_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmdUpSub.MouseUp

        cmdUpSub.Image = My.Resources.imgUp1Sel

        Dim iAdd As Integer

        iAdd = 0

        ' The height bands meet at 480, 600 and 1024. Taller forms use a smaller share of the
        ' player height. For example, a 700-tall form with a 600-tall player moves 600 / 25 = 24
        ' pixels.
        If Me.Height < 480 Then

            iAdd = (WMP1.Height) / 15

        ElseIf Me.Height < 600 Then

            iAdd = (WMP1.Height) / 20

        ElseIf Me.Height < 1024 Then

            iAdd = (WMP1.Height) / 25

        Else

            iAdd = (WMP1.Height) / 30

        End If

        ' The limit is checked before the move, so one step can carry Sub1 above WMP1.Top. With
        ' WMP1.Top 0, Sub1.Top 10 and a step of 24, Sub1 ends at -14, and further clicks then do
        ' nothing.
        If Sub1.Top > WMP1.Top Then

            Sub1.Top = Sub1.Top - iAdd

        Else
            Exit Sub
        End If

    End Sub

    Private Sub cmdReset_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmdReset.MouseDown

        cmdReset.Image = My.Resources.imgResetDown

    End Sub

    Private Sub cmdReset_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdReset.MouseHover

        cmdReset.Image = My.Resources.imgResetSel

    End Sub

    Private Sub cmdReset_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdReset.MouseLeave

        cmdReset.Image = My.Resources.imgReset

    End Sub

    Private Sub cmdReset_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmdReset.MouseUp

        cmdReset.Image = My.Resources.imgResetSel

        ' Places Sub1's bottom edge 20 pixels above WMP1.Height: a 600-tall player and a 60-tall
        ' Sub1 give Top = 520, with the bottom edge at 580.
        Sub1.Top = WMP1.Height - Sub1.Height - 20

    End Sub

    Private Sub cmdDownSub_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmdDownSub.MouseDown

        cmdDownSub.Image = My.Resources.imgDown1Down

    End Sub

    Private Sub cmdDownSub_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdDownSub.MouseHover

        cmdDownSub.Image = My.Resources.imgDown1Sel

    End Sub

    Private Sub cmdDownSub_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdDownSub.MouseLeave

        cmdDownSub.Image = My.Resources.imgDown1

    End Sub

    Private Sub cmdDownSub_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmdDownSub.MouseUp

        cmdDownSub.Image = My.Resources.imgDown1Sel

        ' ipos is Sub1's bottom edge before the move. The step uses the same height bands as
        ' cmdUpSub, but iAdd is an Object holding the Double quotient, so it is rounded only when
        ' added to Sub1.Top.
        Dim ipos As Object = Sub1.Top + Sub1.Height
        Dim iAdd As Object

        If Me.Height < 480 Then

            iAdd = (WMP1.Height) / 15

        ElseIf Me.Height < 600 Then

            iAdd = (WMP1.Height) / 20

        ElseIf Me.Height < 1024 Then

            iAdd = (WMP1.Height) / 25

        Else

            iAdd = (WMP1.Height) / 30

        End If

        ' Moves down only while the bottom edge is above WMP1.Height. With a 600-tall player, a
        ' 60-tall Sub1 at Top 520 and a step of 24, one click gives Top 544 (bottom edge at 604),
        ' and the next click does nothing.
        If ipos < WMP1.Height Then

            Sub1.Top = Sub1.Top + iAdd

        ElseIf ipos >= WMP1.Height Then

            Exit Sub

        End If

    End Sub

    Private Sub cmdSearch_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmdSearch.MouseDown

        cmdSearch.Image = My.Resources.imgSearchDown

    End Sub

    Private Sub cmdSearch_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdSearch.MouseHover

        cmdSearch.Image = My.Resources.imgSearchSel

    End Sub

    Private Sub cmdSearch_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdSearch.MouseLeave

        cmdSearch.Image = My.Resources.imgSearch

    End Sub

    ''' <summary>
    ''' Keeps the hover image on release and leaves the search itself to SubSearch.
    ''' </summary>
    Private Sub cmdSearch_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmdSearch.MouseUp

        cmdSearch.Image = My.Resources.imgSearchSel
        SubSearch()

    End Sub

End Class
