Imports SubAdd_2007

''' <summary>
''' Each test gets a new PlayerTests and so a fresh main form; Dispose releases the forms it opened.
''' </summary>
Public Class PlayerTests
    Implements IDisposable

    Private ReadOnly form As frmMain = StartMainForm()

    'The seek bar, a Private control of frmMain.
    Private ReadOnly Property SeekBar() As TrackBar
        Get
            ' _trSeek is the field behind the seek bar and is read by reflection with Hidden,
            ' since the control is Private.
            Return GetType(frmMain).GetField("_trSeek", Hidden).GetValue(form)
        End Get
    End Property

    'Opens a movie through cmdOpen1's file dialog, as J2 does.
    Private Function OpenMovie(ByVal seconds As Integer) As String
        ' MakeAvi writes seconds × 25 frames at 25 frames a second. For 90 seconds that is 2250
        ' frames, which the player reads back as the 90.0 duration asserted in J2.
        Dim file As String = MakeAvi(NewFolder(), "movie.avi", seconds)
        ' cmdOpen1_MouseUp shows Open1 modally; the timer types the path into it and presses Open.
        Answer(Sub() ChooseFile(form.Open1, file))
        Raise(form, "cmdOpen1_MouseUp")
        Return file
    End Function

    'J2
    <Fact>
    Public Sub OpenFilePlaysItAndEnablesThePlayer()
        Dim file As String = OpenMovie(90)
        Assert.Contains("*.avi", form.Open1.Filter)
        Assert.Equal(file, form.txtFile1.Text)
        Assert.Equal("Playing", form.WMP1.status)
        Assert.Equal(90.0, form.WMP1.currentMedia.duration)
        Assert.True(form.cmdPlay.Enabled And form.cmdStop.Enabled And form.cmdDelete1.Enabled)
        Assert.False(form.cmdOpen1.Enabled Or form.cmdDisc.Enabled)
    End Sub

    'J3: a folder named in WMP_CDROM_DRIVES stands for a drive with a disc, an empty one for a drive
    'without.
    <Fact>
    Public Sub OpenDiscPlaysTheChosenDrive()
        Dim disc As String = Path.Combine(NewFolder(), "MyDisc")
        MakeAvi(disc, "a.avi", 60)
        ' The first folder holds a movie and the second is empty, so only the first is expected in
        ' the list. It shows as the folder path followed by its name in brackets.
        Environment.SetEnvironmentVariable("WMP_CDROM_DRIVES", disc & Path.PathSeparator & NewFolder())
        Dim listed As New List(Of String)
        Answer(Sub()
                   Dim dvd As dlgDVD = Global.SubAdd_2007.My.MyProject.Forms.dlgDVD
                   For Each item As ListViewItem In dvd.ListView1.Items
                       listed.Add(item.Text)
                   Next
                   ' Selecting the first item and pressing OK closes dlgDVD, which lets
                   ' cmdDisc_MouseUp continue and play the disc.
                   dvd.ListView1.Items(0).Selected = True
                   dvd.OK_Button.PerformClick()
               End Sub)
        Raise(form, "cmdDisc_MouseUp")
        Assert.Equal({disc & " (MyDisc)"}, listed)
        Assert.Equal(disc & " (MyDisc)", form.txtFile1.Text)
        Assert.Equal(60.0, form.WMP1.currentMedia.duration)
        Assert.Equal("Playing", form.WMP1.status)
        Assert.True(form.cmdDelete1.Enabled)
    End Sub

    'No drive lists nothing, with no error, and the loading window closes.
    <Fact>
    Public Sub OpenDiscWithNoDriveListsNothing()
        Environment.SetEnvironmentVariable("WMP_CDROM_DRIVES", Nothing)
        Dim message As String = Nothing
        Dim listed As Integer = -1
        ' Two ticks: the first closes any error box, expected to be none; the second records the
        ' list's size and cancels the dialog.
        Answer(Sub() message = CloseMessageBox(),
               Sub()
                   Dim dvd As dlgDVD = Global.SubAdd_2007.My.MyProject.Forms.dlgDVD
                   listed = dvd.ListView1.Items.Count
                   dvd.Cancel_Button.PerformClick()
               End Sub)
        Raise(form, "cmdDisc_MouseUp")
        Assert.Null(message)
        Assert.Equal(0, listed)
        ' m_dlgLoading is the field behind the loading dialog; being disposed shows that the
        ' dialog was closed even with nothing listed.
        Assert.True(Global.SubAdd_2007.My.MyProject.Forms.m_dlgLoading.IsDisposed)
    End Sub

    'J4
    <Fact>
    Public Sub CloseMovieStopsAndResetsTheButtons()
        OpenMovie(90)
        Raise(form, "cmdDelete1_MouseUp")
        Assert.Equal("", form.txtFile1.Text)
        Assert.Equal("Stopped", form.WMP1.status)
        Assert.True(form.cmdOpen1.Enabled And form.cmdDisc.Enabled)
        Assert.False(form.cmdPlay.Enabled Or form.cmdStop.Enabled Or form.cmdDelete1.Enabled)
    End Sub

    'J5
    <Fact>
    Public Sub PlayPausesAndPlaysAgainAndStopGoesBackToTheStart()
        OpenMovie(90)
        Raise(form, "cmdPlay_MouseUp")
        Assert.Equal("Paused", form.WMP1.status)
        ' cmdPlay.Tag is 1 while paused and 2 while playing; Stop sets it back to 1.
        Assert.Equal(1, form.cmdPlay.Tag)
        Raise(form, "cmdPlay_MouseUp")
        Assert.Equal("Playing", form.WMP1.status)
        Assert.Equal(2, form.cmdPlay.Tag)
        ' Sub1 is made visible so that Stop can be seen hiding it.
        form.Sub1.Visible = True
        ' Waiting 1.1 s moves the playing position past one second, so the tick sets the seek bar
        ' to the whole second, 1.
        Threading.Thread.Sleep(1100)
        Raise(form, "Timer1_Tick", EventArgs.Empty)
        Assert.Equal(1, SeekBar.Value)
        Raise(form, "cmdStop_MouseUp")
        Assert.Equal("Stopped", form.WMP1.status)
        Assert.Equal(0.0, form.WMP1.Ctlcontrols.currentPosition)
        Assert.Equal(0, SeekBar.Value)
        Assert.False(form.Sub1.Visible)
        Assert.Equal(1, form.cmdPlay.Tag)
    End Sub

    'J6
    <Fact>
    Public Sub ForwardAndReverseScanThePlayer()
        OpenMovie(90)
        Raise(form, "cmdForward_MouseUp")
        ' After 600 ms of scanning forward, the position must be at least 2.5 s, well past the 0.6
        ' s normal play would reach. The position is passed as the failure message.
        Threading.Thread.Sleep(600)
        Dim ahead As Double = form.WMP1.Ctlcontrols.currentPosition
        Assert.True(ahead >= 2.5, ahead.ToString())
        Raise(form, "cmdReverse_MouseUp")
        Threading.Thread.Sleep(300)
        Assert.True(form.WMP1.Ctlcontrols.currentPosition < ahead)
        Assert.Equal("Scan Reverse", form.WMP1.status)
    End Sub

    'J7
    <Fact>
    Public Sub SeekBarFollowsThePlayerAndMovesIt()
        OpenMovie(90)
        Dim trSeek As TrackBar = SeekBar
        ' The first tick sets the seek bar's maximum to the duration and writes the label: 90 s
        ' reads as 01:30.
        Raise(form, "Timer1_Tick", EventArgs.Empty)
        Assert.Equal(90, trSeek.Maximum)
        Assert.Equal("Playing (Time: 00:00/01:30)", form.lblMovieStatus.Text)

        Raise(form, "trSeek_MouseDown")
        Assert.Equal("Paused", form.WMP1.status)
        ' Value 65 is scrolled to and then played from, so the next tick shows 65 s as 01:05.
        trSeek.Value = 65
        Raise(form, "trSeek_Scroll", EventArgs.Empty)
        Raise(form, "trSeek_MouseUp")
        Assert.Equal("Playing", form.WMP1.status)
        Raise(form, "Timer1_Tick", EventArgs.Empty)
        Assert.Equal("Playing (Time: 01:05/01:30)", form.lblMovieStatus.Text)
    End Sub

    'J8: four levels, clamped at both ends; unmuting comes back at level 1.
    <Fact>
    Public Sub VolumeStepsThroughFourLevelsAndMuteBlocksThem()
        Dim volumes As New List(Of Integer)
        ' Starting at 100, four steps down give 60, 40, 15 and then 15 again (clamped); four steps
        ' up give 40, 60, 100 and then 100 again (clamped).
        For Each button As String In {"cmdDown", "cmdDown", "cmdDown", "cmdDown", "cmdUp", "cmdUp", "cmdUp", "cmdUp"}
            Raise(form, button & "_MouseUp")
            volumes.Add(form.WMP1.settings.volume)
        Next
        Assert.Equal({60, 40, 15, 15, 40, 60, 100, 100}, volumes)

        Raise(form, "cmdMute_MouseUp")
        Assert.True(form.WMP1.settings.mute)
        Assert.False(form.cmdUp.Enabled Or form.cmdDown.Enabled)
        Raise(form, "cmdMute_MouseUp")
        Assert.False(form.WMP1.settings.mute)
        ' After unmuting, the volume is 15, the lowest level, whatever it was before muting; one
        ' step up then gives 40.
        Assert.Equal(15, form.WMP1.settings.volume)
        Assert.True(form.cmdUp.Enabled And form.cmdDown.Enabled)
        Raise(form, "cmdUp_MouseUp")
        Assert.Equal(40, form.WMP1.settings.volume)
    End Sub

    'J9
    <Fact>
    Public Sub FullScreenAndBackToTheSavedBounds()
        ' These bounds are the ones full screen is expected to hand back.
        form.SetBounds(20, 30, 640, 480)
        Raise(form, "cmdMax_MouseUp")
        Assert.Equal(Screen.PrimaryScreen.Bounds, form.Bounds)
        Assert.Equal(FormBorderStyle.None, form.FormBorderStyle)
        Assert.True(form.TopMost)
        Raise(form, "cmdMax_MouseUp")
        ' Mono keeps the client size when the border comes back, so the size is not compared.
        Assert.Equal(New Point(20, 30), form.Location)
        Assert.Equal(FormBorderStyle.Sizable, form.FormBorderStyle)
        Assert.False(form.TopMost)
    End Sub

    'J10
    <Fact>
    Public Sub OptionsSwitchStretchAndSubtitles()
        ' In cmbFit, index 0 turns stretching on and index 1 turns it off; in cmbSub, index 0
        ' starts tmSubs and index 1 stops it and hides Sub1.
        form.cmbFit.SelectedIndex = 0
        Assert.True(form.WMP1.stretchToFit)
        form.cmbFit.SelectedIndex = 1
        Assert.False(form.WMP1.stretchToFit)
        form.cmbSub.SelectedIndex = 0
        Assert.True(form.tmSubs.Enabled)
        form.Sub1.Visible = True
        form.cmbSub.SelectedIndex = 1
        Assert.False(form.tmSubs.Enabled Or form.Sub1.Visible)
    End Sub

    'J20
    <Fact>
    Public Sub HidePanelAndBringItBackAtTheBottomEdge()
        ' Selecting tab 6 hides the panel and returns to tab 0, starting the edge watch
        ' (ShowPanel) and tmCur1.
        form.TabControl1.SelectedIndex = 6
        Assert.Equal(0, form.TabControl1.SelectedIndex)
        Assert.Equal(0, form.Panel1.Height)
        Assert.True(form.ShowPanel.Enabled And form.tmCur1.Enabled)
        Raise(form, "tmCur1_Tick", EventArgs.Empty)
        Assert.False(form.tmCur1.Enabled)

        ' A cursor 50 px below the top leaves the panel hidden; one 5 px above the bottom edge
        ' brings it back to 141 px and stops the watch.
        Cursor.Position = New Point(form.Left + 50, form.Top + 50)
        Raise(form, "ShowPanel_Tick", EventArgs.Empty)
        Assert.Equal(0, form.Panel1.Height)
        Cursor.Position = New Point(form.Left + 50, form.Bottom - 5)
        Raise(form, "ShowPanel_Tick", EventArgs.Empty)
        Assert.Equal(141, form.Panel1.Height)
        Assert.False(form.ShowPanel.Enabled)
    End Sub

    'J21
    <Fact>
    Public Sub ResizeLaysOutAndSubtitleKeepsItsDistance()
        form.SetBounds(0, 0, 700, 550)
        Application.DoEvents()
        ' DoEvents lets the resize handler lay the form out before the distance from the player's
        ' bottom to Sub1 is measured at each size.
        Dim distance As Integer = form.WMP1.Height - form.Sub1.Top
        form.SetBounds(0, 0, 900, 700)
        Application.DoEvents()
        Assert.Equal(distance, form.WMP1.Height - form.Sub1.Top)
        ' Both buttons are expected 16 px in from the right edge of TabControl1 after the resize.
        Assert.Equal(form.TabControl1.Width - form.cmdDelete1.Width - 16, form.cmdDelete1.Left)
        Assert.Equal(form.TabControl1.Width - form.cmdSearch.Width - 16, form.cmdSearch.Left)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Finish()
    End Sub

End Class
