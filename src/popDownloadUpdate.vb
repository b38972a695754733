Imports Microsoft.VisualBasic
Imports System
Imports System.IO
Imports System.Net
Imports System.Windows.Forms
Imports System.Timers
Imports System.Diagnostics

Public Class frmDownloadUpdate


    Private Sub frmDownloadUpdate_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.GotFocus
    End Sub
    ''' <summary>
    ''' Downloads the address held in Button1.Tag to a file on the desktop, opens that file if its
    ''' size checks out, then fades the form out and closes it. It runs on the UI thread, so the
    ''' DoEvents calls are what let the form repaint and Timer1 tick.
    ''' </summary>
    Public Sub webclientprogress()
        If Button1.Tag = "" Then
            MsgBox("An error occured", MsgBoxStyle.Critical)
            ' Lowers opacity by 0.1 per pass, pumping messages so each step is drawn.
            Do Until Me.Opacity = 0
                Me.Opacity = Me.Opacity - 0.1
                Application.DoEvents()
            Loop
            Me.Close()
            Exit Sub
        End If
        Dim URL As String = Button1.Tag
        Dim TempFile As String = My.Computer.FileSystem.SpecialDirectories.Desktop & "\SubAdd_Update.rar"
        Dim Started_at As DateTime = DateTime.Now
        Dim webclient1 As New WebClient
        Dim Stream_Content As Stream = Nothing
        Try
            Stream_Content = webclient1.OpenRead(URL)
        Catch ex As WebException
            MsgBox(ex.Message, MsgBoxStyle.Critical)
            ' Leaves without fading or closing the form; Button1_Click then ends the application.
            Exit Sub
        End Try
        Dim localStream As New FileStream(TempFile, FileMode.Create)
        Dim headList As WebHeaderCollection = webclient1.ResponseHeaders
        Dim byteread As Integer
        Dim fileLength As Integer
        ' Looks for the Content-Length header; if it is missing, fileLength stays 0.
        For i As Integer = 0 To headList.Count - 1
            If headList.GetKey(i) = "Content-Length" Then
                fileLength = headList.Get(i)
                Exit For
            End If
        Next
        ProgressBar1.Value = 0
        ' With no Content-Length header fileLength stays 0, and the bar then has no end to pass.
        ProgressBar1.Maximum = If(fileLength = 0, Integer.MaxValue, fileLength)
        Try
            ' Copies one byte at a time, so ProgressBar1.Value equals the number of bytes written
            ' so far.
            byteread = Stream_Content.ReadByte
            Do Until byteread = -1
                localStream.WriteByte(byteread)
                byteread = Stream_Content.ReadByte
                ProgressBar1.Value += 1
                ' Refreshes every 1000 bytes, converting bytes to KB; for example, 5000 bytes
                ' gives Ceiling(4.88) = 5 KB.
                If ProgressBar1.Value Mod 1000 = 0 Then
                    Label1.Text = Math.Ceiling(ProgressBar1.Value * 0.0009765625) & " KBs / " & Math.Ceiling(fileLength * 0.0009765625) & " KBs"
                    Application.DoEvents()
                End If
            Loop
        Catch ex As Exception
        End Try
        ' Closing localStream here writes the file out fully before its length is compared below.
        Stream_Content.Close()
        localStream.Close()
        ProgressBar1.Value = 0
        Label1.Text = "downloaded " & Math.Ceiling(fileLength * 0.0009765625) & " bytes in " & Int(DateTime.Now.Subtract(Started_at).TotalSeconds) & " seconds"
        ' Opens the file with its associated program when no length was sent or all bytes arrived.
        If fileLength = 0 Or My.Computer.FileSystem.GetFileInfo(TempFile).Length = fileLength Then
            Process.Start(TempFile)
        Else
            MsgBox("An error occured", MsgBoxStyle.Critical)
        End If
        Do Until Me.Opacity = 0
            Me.Opacity = Me.Opacity - 0.1
            Application.DoEvents()
        Loop
        Me.Close()
    End Sub
    
    ''' <summary>
    ''' Shrinks the form by the button's height and moves it down by the same amount, so the bottom
    ''' edge stays put; the download then runs to completion before End exits the application.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button1.Click
        Timer1.Enabled = True
        Button1.Visible = False
        lblDownload.Text = "Downloading"
        lblDownload.Left = 58
        Me.Height -= Button1.Height
        Me.Top += Button1.Height
        webclientprogress()
        End
    End Sub

    ''' <summary>
    ''' Cycles the dots through empty, one, two and three on each tick.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        If Label2.Text = "" Then
            Label2.Text = "."
        ElseIf Label2.Text = "." Then
            Label2.Text = ".."
        ElseIf Label2.Text = ".." Then
            Label2.Text = "..."
        ElseIf Label2.Text = "..." Then
            Label2.Text = ""
        End If

    End Sub
    Private Sub lblDownload_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblDownload.Click

    End Sub
End Class
