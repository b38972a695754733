Imports SubAdd_2007

Public Class SubtitleTests
    Implements IDisposable

    Private ReadOnly form As frmMain = StartMainForm()
    Private ReadOnly forms As Object = Global.SubAdd_2007.My.MyProject.Forms

    'Cues with one and two text lines, one whose text is only digits, and a last cue with no blank
    'line after it.
    Private Const Srt As String = "1|00:00:01,000 --> 00:00:03,500|Hello there||2|00:00:04,000 --> 00:00:06,000|<i>Two lines</i>|of text||" &
        "3|00:00:07,000 --> 00:00:08,000|1984||4|00:01:05,250 --> 00:01:07,000|- Last one"

    Private Const SrtWithoutDigits As String = "1|00:00:01,000 --> 00:00:03,500|Hello there||2|00:00:04,000 --> 00:00:06,000|<i>Two lines</i>|of text||" &
        "4|00:01:05,250 --> 00:01:07,000|- Last one"

    'Loads a SubRip file through cmdOpen2's dialog, as J11 does.
    Private Sub LoadSubtitles(ByVal text As String)
        Dim file As String = Path.Combine(NewFolder(), "movie.srt")
        IO.File.WriteAllText(file, text.Replace("|", vbLf))
        Answer(Sub() ChooseFile(form.Open1, file))
        Raise(form, "cmdOpen2_MouseUp")
    End Sub

    Private Function Items(ByVal list As ListBox) As String()
        Return list.Items.Cast(Of String)().ToArray()
    End Function

    Private Sub ShowAt(ByVal seconds As Double)
        form.WMP1.Ctlcontrols.currentPosition = seconds
        Raise(form, "tmSubs_Tick", EventArgs.Empty)
    End Sub

    'J11
    <Fact>
    Public Sub LoadFillsTheListsBehindTheLoadingDialog()
        LoadSubtitles(Srt)
        Dim help As dlgSubHelp = forms.dlgSubHelp
        Assert.Equal({"00:00:01", "00:00:04", "00:00:07", "00:01:05"}, Items(help.lstStart))
        Assert.Equal({"00:00:03", "00:00:06", "00:00:08", "00:01:07"}, Items(help.lstEnd))
        ' A text of digits alone is skipped like a cue number.
        Assert.Equal({"Hello there", "<i>Two lines</i>" & vbCrLf & "of text", "- Last one"}, Items(help.lstText))
        Assert.True(forms.m_dlgLoading.IsDisposed)
        Assert.True(form.cmdEdit.Enabled And form.cmdDelete2.Enabled And form.cmdUpSub.Enabled And form.cmbSub.Enabled)
        Assert.False(form.cmdOpen2.Enabled)
        Assert.Equal("Yes", form.cmbSub.Text)
        Assert.EndsWith("movie.srt", form.txtFile2.Text)
    End Sub

    'A timing line too short to cut leaves its end empty, a cue followed at once by the next number
    'keeps its text, and a file that can't be opened ends the load with its error.
    <Fact>
    Public Sub LoadKeepsTheListsInStepAndReportsAFileItCannotOpen()
        LoadSubtitles("1|00:00:01 --> 00:00:03|Short timing||2|00:00:04,000 --> 00:00:06,000|No blank line after|3|00:00:07,000 --> 00:00:08,000|Third|")
        Dim help As dlgSubHelp = forms.dlgSubHelp
        Assert.Equal({"00:00:01", "00:00:04", "00:00:07"}, Items(help.lstStart))
        Assert.Equal({"", "00:00:06", "00:00:08"}, Items(help.lstEnd))
        Assert.Equal({"Short timing", "No blank line after", "Third"}, Items(help.lstText))

        ' The file goes once the dialog has accepted it.
        Dim file As String = Path.Combine(NewFolder(), "gone.srt")
        IO.File.WriteAllText(file, "1")
        AddHandler form.Open1.FileOk, Sub() IO.File.Delete(file)
        Dim message As String = Nothing
        Answer(Sub() ChooseFile(form.Open1, file), Sub() message = CloseMessageBox())
        Using watchdog As New Threading.Timer(Sub() Environment.FailFast("Loading a file that can't be opened hangs"), Nothing, 30000, Threading.Timeout.Infinite)
            Raise(form, "cmdOpen2_MouseUp")
        End Using
        Assert.Contains("gone.srt", message)
        Assert.True(forms.m_dlgLoading.IsDisposed)
    End Sub

    'J12: each cue takes its own look, whatever the cue before it had.
    <Fact>
    Public Sub CuesShowFromTheirStartAndHideAtTheirEnd()
        LoadSubtitles(SrtWithoutDigits)
        form.WMP1.URL = MakeAvi(NewFolder(), "movie.avi", 90)
        ShowAt(1)
        Assert.True(form.Sub1.Visible)
        Assert.Equal("Hello there", form.Sub1.Text)
        Assert.Equal(ContentAlignment.MiddleCenter, form.Sub1.TextAlign)
        ShowAt(3)
        Assert.False(form.Sub1.Visible)
        ShowAt(4)
        Assert.Equal("Two lines" & vbCrLf & "of text", form.Sub1.Text)
        Assert.True(form.Sub1.Font.Italic And form.Sub1.Font.Bold)
        ShowAt(65)
        Assert.Equal("- Last one", form.Sub1.Text)
        Assert.Equal(ContentAlignment.MiddleLeft, form.Sub1.TextAlign)
        Assert.False(form.Sub1.Font.Italic)
        ShowAt(4)
        Assert.Equal(ContentAlignment.MiddleCenter, form.Sub1.TextAlign)

        form.cmbSub.SelectedIndex = 1
        ShowAt(1)
        Assert.False(form.Sub1.Visible)
    End Sub

    'J13: the step is a share of the player's height that depends on the window's height band; the
    'bands meet, so a height at a band's edge moves the label too.
    <Fact>
    Public Sub MoveUpDownAndResetByTheWindowsBand()
        LoadSubtitles(Srt)
        For Each band As Integer() In {New Integer() {479, 15}, New Integer() {480, 20}, New Integer() {600, 25}, New Integer() {1024, 30}}
            form.Height = band(0)
            Application.DoEvents()
            Raise(form, "cmdReset_MouseUp")
            Dim start As Integer = form.Sub1.Top
            Assert.Equal(form.WMP1.Height - form.Sub1.Height - 20, start)
            Raise(form, "cmdUpSub_MouseUp")
            Assert.Equal(CInt(form.WMP1.Height / band(1)), start - form.Sub1.Top)
            Raise(form, "cmdDownSub_MouseUp")
            Assert.InRange(form.Sub1.Top, start - 1, start + 1)
        Next
    End Sub

    'J14: font, size and colour through dlgEdit and dlgColor reach Sub1 and the settings.
    <Fact>
    Public Sub AppearanceChosenInTheDialogsReachesTheSubtitle()
        LoadSubtitles(Srt)
        Dim edit As dlgEdit = forms.dlgEdit
        Dim color As dlgColor = forms.dlgColor
        Dim messages As New List(Of String)
        Dim font As String = OtherFont()
        edit.picColor.BackColor = Drawing.Color.Black
        Answer(Sub()
                   edit.cmbFont.Text = font
                   edit.udSize.Value = 18
                   Raise(edit, "picColor_Click", EventArgs.Empty)
               End Sub,
               Sub() color.txtRed.Text = "300",
               Sub() messages.Add(CloseMessageBox()),
               Sub() color.txtGreen.Text = "x",
               Sub() messages.Add(CloseMessageBox()),
               Sub()
                   color.txtGreen.Text = "128"
                   color.txtBlue.Text = ""
               End Sub,
               Sub() messages.Add(CloseMessageBox()),
               Sub() color.OK_Button.PerformClick(),
               Sub() edit.OK_Button.PerformClick())
        Raise(form, "cmdEdit_MouseUp")

        Assert.Equal({"Invalid Value", "The value must be number", "The value must be number"}, messages)
        Assert.Equal(255, color.trkRed.Value)
        Assert.Equal(font, form.Sub1.Font.Name)
        Assert.Equal(18.0F, form.Sub1.Font.Size)
        Assert.True(form.Sub1.Font.Bold)
        Assert.Equal(Drawing.Color.FromArgb(255, 128, 0).ToArgb(), form.Sub1.ForeColor.ToArgb())
        ' A slider still moves the swatch while a box is empty.
        color.trkRed.Value = 64
        Raise(color, "trkRed_Scroll", EventArgs.Empty)
        Assert.Equal(Drawing.Color.FromArgb(64, 128, 0).ToArgb(), color.picColor.BackColor.ToArgb())

        form.Close()
        Dim settings = Global.SubAdd_2007.My.MySettings.Default
        Assert.Equal({font, "18"}, {settings.Font, settings.Font_size})
        Assert.Equal(Drawing.Color.FromArgb(255, 128, 0).ToArgb(), settings.Font_color.ToArgb())
    End Sub

    'J15
    <Fact>
    Public Sub CloseSubtitlesEmptiesTheListsAndTurnsThemOff()
        LoadSubtitles(Srt)
        Raise(form, "cmdDelete2_MouseUp")
        Dim help As dlgSubHelp = forms.dlgSubHelp
        Assert.Equal(0, help.lstStart.Items.Count + help.lstEnd.Items.Count + help.lstText.Items.Count)
        Assert.Equal("No", form.cmbSub.Text)
        Assert.False(form.tmSubs.Enabled)
        Assert.Equal("", form.txtFile2.Text)
        Assert.True(form.cmdOpen2.Enabled)
        Assert.False(form.cmdEdit.Enabled Or form.cmdDelete2.Enabled Or form.cmdUpSub.Enabled Or form.cmbSub.Enabled)
    End Sub

    'From one hour on the position reads "hh:mm:ss" and is matched as it is.
    <Fact>
    Public Sub CueAfterTheFirstHourShows()
        LoadSubtitles("1|01:00:05,000 --> 01:00:07,000|Late line|")
        form.WMP1.URL = MakeAvi(NewFolder(), "long.avi", 7200)
        ShowAt(3605)
        Assert.True(form.Sub1.Visible)
        Assert.Equal("Late line", form.Sub1.Text)
        ShowAt(3607)
        Assert.False(form.Sub1.Visible)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Finish()
    End Sub

End Class
