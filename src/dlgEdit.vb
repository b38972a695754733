''' <summary>
''' Chooses the subtitles' font, size and colour. frmMain loads and saves the three controls with
''' the settings.
''' </summary>
Public Class dlgEdit

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        ' Bold, as frmMain gives the subtitle when it loads.
        frmMain.Sub1.Font = New Font(cmbFont.Text, Convert.ToSingle(udSize.Value), FontStyle.Bold)
        frmMain.Sub1.ForeColor = picColor.BackColor
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub dlgEdit_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Filled once; the text frmMain_Load set from the settings stays as it is.
        If cmbFont.Items.Count = 0 Then
            For Each family As FontFamily In FontFamily.Families
                cmbFont.Items.Add(family.Name)
            Next
        End If
    End Sub

    Private Sub picColor_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles picColor.Click
        ' Tag 1 switches on dlgColor's checks, so the values written below also move its sliders.
        dlgColor.txtRed.Tag = 1
        dlgColor.txtGreen.Tag = 1
        dlgColor.txtBlue.Tag = 1
        dlgColor.txtRed.Text = picColor.BackColor.R
        dlgColor.txtGreen.Text = picColor.BackColor.G
        dlgColor.txtBlue.Text = picColor.BackColor.B

        If dlgColor.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            picColor.BackColor = dlgColor.picColor.BackColor
        End If
    End Sub

End Class
