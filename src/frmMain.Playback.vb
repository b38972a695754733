' Drives the form's playback buttons for the WMP1 player, swapping each button's image among
' normal, hover ("Sel") and pressed ("Down") pictures as the mouse moves over it. cmdPlay.Tag
' holds the shared state: 1 means the button shows Play, 2 means it shows Pause, and all four
' cmdPlay handlers read it to pick an image. Only the MouseUp handlers act on the player. Play
' toggles Tag between play and pause, while Stop forces Tag back to 1 and rewinds the seek bar.
Option Explicit On

Imports System.Text.ASCIIEncoding
Imports System.Drawing


Partial Public Class frmMain
  Inherits System.Windows.Forms.Form

  ''' <summary>
  ''' Seek bar; the stop handler puts it back to position 0.
  ''' </summary>
  Private WithEvents trSeek As EConTech.Windows.MACUI.MACTrackBar

  Private Sub cmdPlay_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmdPlay.MouseDown
    ' A Tag outside 1 and 2 matches no case, so the image is left unchanged.
    Select Case cmdPlay.Tag
      Case 1
        cmdPlay.Image = My.Resources.imgPlayDown
      Case 2
        cmdPlay.Image = My.Resources.imgPauseDown
    End Select
  End Sub

  Private Sub cmdPlay_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdPlay.MouseHover
    Select Case cmdPlay.Tag
      Case 1
        cmdPlay.Image = My.Resources.imgPlaySel
      Case 2
        cmdPlay.Image = My.Resources.imgPauseSel
    End Select
  End Sub

  Private Sub cmdPlay_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPlay.MouseLeave
    Select Case cmdPlay.Tag
      Case 1
        cmdPlay.Image = My.Resources.imgPlay
      Case 2
        cmdPlay.Image = My.Resources.imgPause
    End Select
  End Sub

  ''' <summary>
  ''' Releasing the button is what toggles: Tag 1 starts playback and becomes 2, and Tag 2 pauses
  ''' and becomes 1, so the icon always offers the opposite action. The "Sel" image is used because
  ''' the pointer is still over the button.
  ''' </summary>
  Private Sub cmdPlay_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmdPlay.MouseUp
    Select Case cmdPlay.Tag
      Case 1
        Call btEnablePlayer(1, 1, 1, 1, 1, 1)
        cmdPlay.Tag = 2
        cmdPlay.Image = My.Resources.imgPauseSel
        WMP1.Ctlcontrols.play()
      Case 2
        ' These are the same flags the stop handler passes. The fourth and fifth are 0 while not
        ' playing, versus 1 at the play branch above.
        Call btEnablePlayer(1, 1, 1, 0, 0, 1)
        cmdPlay.Tag = 1
        cmdPlay.Image = My.Resources.imgPlaySel
        WMP1.Ctlcontrols.pause()
    End Select
  End Sub

  Private Sub cmdStop_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmdStop.MouseDown
    cmdStop.Image = My.Resources.imgStopDown
  End Sub

  Private Sub cmdStop_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdStop.MouseHover
    cmdStop.Image = My.Resources.imgStopSel
  End Sub

  Private Sub cmdStop_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdStop.MouseLeave
    cmdStop.Image = My.Resources.imgStop
  End Sub

  Private Sub cmdStop_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmdStop.MouseUp
    ' Leaves the flags and cmdPlay.Tag in the same state as a pause, so the next Play press takes
    ' the Tag 1 branch and calls play() again.
    Call btEnablePlayer(1, 1, 1, 0, 0, 1)
    cmdStop.Image = My.Resources.imgStopSel
    WMP1.Ctlcontrols.stop()
    trSeek.Value = 0
    cmdPlay.Tag = 1
    cmdPlay.Image = My.Resources.imgPlay
    ' Sub1 is hidden only on stop, not on pause.
    Sub1.Visible = False

  End Sub

  Private Sub cmdReverse_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmdReverse.MouseDown
    cmdReverse.Image = My.Resources.imgFastReverseDown
  End Sub

  Private Sub cmdReverse_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdReverse.MouseHover
    cmdReverse.Image = My.Resources.imgFastReverseSel
  End Sub

  Private Sub cmdReverse_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdReverse.MouseLeave
    cmdReverse.Image = My.Resources.imgFastReverse
  End Sub

  ''' <summary>
  ''' Unlike Play, the fast reverse and forward handlers do not touch cmdPlay.Tag, so the Play/Pause
  ''' icon keeps its last state during fast reverse or forward.
  ''' </summary>
  Private Sub cmdReverse_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmdReverse.MouseUp
    cmdReverse.Image = My.Resources.imgFastReverseSel
    WMP1.Ctlcontrols.fastReverse()
  End Sub

  Private Sub cmdForward_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmdForward.MouseDown
    cmdForward.Image = My.Resources.imgFastForwardDown
  End Sub

  Private Sub cmdForward_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdForward.MouseHover
    cmdForward.Image = My.Resources.imgFastForwardSel
  End Sub

  Private Sub cmdForward_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdForward.MouseLeave
    cmdForward.Image = My.Resources.imgFastForward
  End Sub

  Private Sub cmdForward_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmdForward.MouseUp
    cmdForward.Image = My.Resources.imgFastForwardSel
    WMP1.Ctlcontrols.fastForward()
  End Sub

End Class
