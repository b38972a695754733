''' <summary>
''' Lets the user pick a colour with red, green and blue sliders and three matching text boxes,
''' previewed in a picture box. Scrolling a slider writes its value into its box and repaints the
''' preview. Editing a box moves its slider and repaints, but only while that box's Tag equals 1.
''' clrupdate is the one place the preview colour is set, and it reads only the sliders.
''' </summary>
Public Class dlgColor


    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        ' Both buttons clear the three Tag flags before closing, which switches off the box checks
        ' so later text changes on the boxes do nothing.
        Me.DialogResult = Windows.Forms.DialogResult.OK
        txtRed.Tag = 0
        txtGreen.Tag = 0
        txtBlue.Tag = 0
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        txtRed.Tag = 0
        txtGreen.Tag = 0
        txtBlue.Tag = 0
        Me.Close()
    End Sub

    Private Sub trkRed_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles trkRed.Scroll
        ' The Integer becomes text implicitly; this raises txtRed.TextChanged, which sets the
        ' slider to the same value again if the box check is on.
        txtRed.Text = trkRed.Value
        clrupdate()
    End Sub

    Private Sub trkGreen_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles trkGreen.Scroll
        txtGreen.Text = trkGreen.Value
        clrupdate()
    End Sub

    Private Sub trkBlue_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles trkBlue.Scroll
        txtBlue.Text = trkBlue.Value
        clrupdate()
    End Sub

    Private Sub clrupdate()
        ' The colour is read from the sliders: a box moves its slider only with a number from 0 to
        ' 255, so an empty or wrong box keeps its last good value.
        picColor.BackColor = Color.FromArgb(255, trkRed.Value, trkGreen.Value, trkBlue.Value)
    End Sub

    Private Sub dlgColor_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Paints the preview from the sliders' starting positions before the user touches
        ' anything.
        clrupdate()
    End Sub

    Private Sub txtRed_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtRed.TextChanged
        ' Tag works as an on switch; with any other value, typing in the box leaves the slider and
        ' preview alone.
        If txtRed.Tag = 1 Then
            If IsNumeric(txtRed.Text) = False Then MsgBox("The value must be number") : Exit Sub
            If (txtRed.Text >= 0 And txtRed.Text <= 255) Then
                trkRed.Value = txtRed.Text
                clrupdate()
            Else
                ' Writing the clamped text re-enters this handler while Tag is still 1. Typing 300
                ' sets the box to 255, the nested call moves the slider to 255 and repaints, and
                ' only then does the message show.
                If txtRed.Text < 0 Then
                    txtRed.Text = 0
                ElseIf txtRed.Text > 255 Then
                    txtRed.Text = 255
                End If
                MsgBox("Invalid Value")
            End If
        End If
    End Sub

    Private Sub txtGreen_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtGreen.TextChanged
        ' Same check and clamping as the red box, applied to the green slider.
        If txtGreen.Tag = 1 Then
            If IsNumeric(txtGreen.Text) = False Then MsgBox("The value must be number") : Exit Sub
            If (txtGreen.Text >= 0 And txtGreen.Text <= 255) Then
                trkGreen.Value = txtGreen.Text
                clrupdate()
            Else
                If txtGreen.Text < 0 Then
                    txtGreen.Text = 0
                ElseIf txtGreen.Text > 255 Then
                    txtGreen.Text = 255
                End If
                MsgBox("Invalid Value")
            End If
        End If
    End Sub

    Private Sub txtBlue_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtBlue.TextChanged
        ' Same check and clamping as the red box, applied to the blue slider.
        If txtBlue.Tag = 1 Then
            If IsNumeric(txtBlue.Text) = False Then MsgBox("The value must be number") : Exit Sub
            If (txtBlue.Text >= 0 And txtBlue.Text <= 255) Then
                trkBlue.Value = txtBlue.Text
                clrupdate()
            Else
                If txtBlue.Text < 0 Then
                    txtBlue.Text = 0
                ElseIf txtBlue.Text > 255 Then
                    txtBlue.Text = 255
                End If
                MsgBox("Invalid Value")
            End If
        End If
    End Sub

End Class
