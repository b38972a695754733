Imports SubAdd_2007

Public Class StartTests

    'J1: the saved window, options and subtitle look come back at the start, the screen saver is
    'off while the program runs and on again at close, and the window's bounds are kept.
    <Fact>
    Public Sub MainFormLoadsSavedSettingsAndRestoresScreenSaverAtClose()
        Dim settings = Global.SubAdd_2007.My.MySettings.Default
        Dim font As String = OtherFont()
        settings.X = "30" : settings.Y = "40" : settings.Width = "700" : settings.Height = "600"
        settings.Fit = "1" : settings.State = "0" : settings.Font = font : settings.Font_size = "20" : settings.Font_color = Color.Red

        Dim form As frmMain = StartMainForm()
        Assert.Equal(New Rectangle(30, 40, 700, 600), form.Bounds)
        Assert.Equal(1, form.cmbFit.SelectedIndex)
        Assert.Equal(font, form.Sub1.Font.Name)
        Assert.Equal(20.0F, form.Sub1.Font.Size)
        Assert.Equal(Color.Red.ToArgb(), form.Sub1.ForeColor.ToArgb())
        Assert.Equal("0", DesktopKey().GetValue("ScreenSaveActive"))

        form.SetBounds(50, 60, 640, 500)
        form.Close()
        Application.DoEvents()
        Assert.Equal("1", DesktopKey().GetValue("ScreenSaveActive"))
        Assert.Equal({"50", "60", "640", "500"}, {settings.X, settings.Y, settings.Width, settings.Height})
    End Sub

End Class
