Imports SubAdd_2007

Public Class StartTests

    'J1: the saved window and options come back at the start, the screen saver is off while the
    'program runs and on again at close, and the window's bounds are kept.
    <Fact>
    Public Sub MainFormLoadsSavedSettingsAndRestoresScreenSaverAtClose()
        Dim settings = Global.SubAdd_2007.My.MySettings.Default
        settings.X = "30" : settings.Y = "40" : settings.Width = "700" : settings.Height = "600"
        settings.Fit = "1" : settings.State = "0" : settings.Font = "Serif" : settings.Font_size = "20"

        Dim form As frmMain = StartMainForm()
        Assert.Same(Global.SubAdd_2007.My.MyProject.Forms.frmMain, form)
        Assert.Equal(New Rectangle(30, 40, 700, 600), form.Bounds)
        Assert.Equal(1, form.cmbFit.SelectedIndex)
        Assert.Equal("Serif", Global.SubAdd_2007.My.MyProject.Forms.dlgEdit.cmbFont.Text)
        Assert.Equal("0", DesktopKey().GetValue("ScreenSaveActive"))

        form.SetBounds(50, 60, 640, 500)
        form.Close()
        Application.DoEvents()
        Assert.Equal("1", DesktopKey().GetValue("ScreenSaveActive"))
        Assert.Equal({"50", "60", "640", "500"}, {settings.X, settings.Y, settings.Width, settings.Height})
        Assert.Equal(20.0F, form.Sub1.Font.Size)
    End Sub

End Class
