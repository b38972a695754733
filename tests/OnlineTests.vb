Imports SubAdd_2007

'The stand-in web server (stubs/WebServer) on a free port of this machine, serving a folder the
'tests fill; the program reaches it through http_proxy, as the start command sets it.
Public Class WebSite
    Implements IDisposable

    Public ReadOnly Folder As String = NewFolder()
    Private ReadOnly server As Process

    ''' <summary>
    ''' Binding a listener to loopback port 0 lets the system pick an unused port, which is read
    ''' back and then released so the server process can bind it.
    ''' </summary>
    Public Shared Function FreePort() As Integer
        Dim probe As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        probe.Start()
        FreePort = CType(probe.LocalEndpoint, Net.IPEndPoint).Port
        probe.Stop()
    End Function

    Public Sub New()
        Dim port As Integer = FreePort()
        ' The server executable is looked for next to the test assembly; both paths are quoted so
        ' a folder with spaces reaches the server as one argument.
        server = Process.Start("mono", String.Format("""{0}"" {1} ""{2}""", Path.Combine(Path.GetDirectoryName(GetType(WebSite).Assembly.Location), "WebServer.exe"), port, Folder))
        ' Only requests made in this process after this line see the variable, which is why it is
        ' set in the fixture's constructor, before any test's form downloads anything.
        Environment.SetEnvironmentVariable("http_proxy", "http://127.0.0.1:" & port & "/")
        ' Polls every 100 ms, at most 50 times (about five seconds), until a TCP connection
        ' succeeds, that is, until the server is listening. After the last try the constructor
        ' returns anyway.
        For tries As Integer = 1 To 50
            Try
                Using client As New Net.Sockets.TcpClient("127.0.0.1", port)
                End Using
                Exit For
            Catch ex As Net.Sockets.SocketException
                Threading.Thread.Sleep(100)
            End Try
        Next
    End Sub

    ''' <summary>
    ''' Creates any subfolder the name holds, e.g. "updates/subadd.txt" creates "updates", and
    ''' overwrites an existing file, so a test can change a page between two requests.
    ''' </summary>
    Public Sub Write(ByVal name As String, ByVal content As Byte())
        Dim file As String = Path.Combine(Folder, name)
        Directory.CreateDirectory(Path.GetDirectoryName(file))
        IO.File.WriteAllBytes(file, content)
    End Sub

    ''' <summary>
    ''' xUnit disposes the fixture once, after the class's last test, so files written by one test
    ''' are still served in the next.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        server.Kill()
    End Sub
End Class

''' <summary>
''' xUnit builds one WebSite for the whole class and a new OnlineTests for each test, so each test
''' gets a fresh main form but shares the site's folder and port.
''' </summary>
Public Class OnlineTests
    Implements IClassFixture(Of WebSite), IDisposable

    Private ReadOnly site As WebSite
    ''' <summary>
    ''' The field initializer runs before the constructor, so the form is shown before the site is
    ''' stored.
    ''' </summary>
    Private ReadOnly form As frmMain = StartMainForm()
    ''' <summary>
    ''' Typed as Object so that its form properties are reached late-bound, as with
    ''' forms.frmDownloadUpdate and CallByName below.
    ''' </summary>
    Private ReadOnly forms As Object = Global.SubAdd_2007.My.MyProject.Forms

    Public Sub New(ByVal site As WebSite)
        Me.site = site
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Finish()
    End Sub

    'Mono runs an address handed to Process.Start as a program path under the working directory
    'before it fails; a script placed there tells that exactly that address was handed over.
    Private Function HandsOver(ByVal address As String, ByVal action As Action) As Boolean
        Dim folder As String = NewFolder()
        Dim log As String = Path.Combine(folder, "handed")
        Dim script As String = Path.Combine(folder, address.Replace("//", "/"))
        Directory.CreateDirectory(Path.GetDirectoryName(script))
        IO.File.WriteAllText(script, "#!/bin/sh" & vbLf & "touch '" & log & "'" & vbLf)
        ' The script must be executable before the action runs, hence the wait for chmod to exit.
        Process.Start("chmod", "+x """ & script & """").WaitForExit()
        Dim previous As String = Environment.CurrentDirectory
        ' The working directory is changed only while the action runs, so the relative path
        ' resolves inside the fresh folder; Finally restores it even when the action throws.
        Environment.CurrentDirectory = folder
        Try
            action()
        Finally
            Environment.CurrentDirectory = previous
        End Try
        ' The script runs as a separate process, so this waits for its log file for up to 30 × 100
        ' ms = 3 seconds.
        For tries As Integer = 1 To 30
            If IO.File.Exists(log) Then Return True
            Threading.Thread.Sleep(100)
        Next
        Return False
    End Function

    'J16
    <Fact>
    Public Sub SearchHandsTheSitesAddressForTheTitle()
        form.TabControl1.SelectedTab = form.tpSearch
        ' Hovering the All button fills cmbSite with the six sites and shows it under the button,
        ' as the next three asserts check.
        Raise(form, "rdAll_MouseHover", EventArgs.Empty)
        Assert.Equal({"Subtitles.images.o2.cz", "Subscene", "DivX Subtitles", "RDW Subtitles", "Subbiee Search", "Any Subs"}, form.cmbSite.Items.Cast(Of String)())
        Assert.Equal(New Point(form.rdAll.Left, form.rdAll.Bottom), form.cmbSite.Location)
        Assert.True(form.cmbSite.Visible And form.rdAll.Checked)

        form.cmbSite.SelectedIndex = 1
        Dim message As String = Nothing
        ' Raise blocks while the modal message box is up, so the answering timer has to be started
        ' before the click.
        Answer(Sub() message = CloseMessageBox())
        Raise(form, "cmdSearch_MouseUp")
        Assert.Equal("You have to write the title first", message)

        form.txtTitle1.Text = "Up"
        ' With a title and index 1 selected, the site's search address carries the title as its
        ' query value.
        Assert.True(HandsOver("http://subscene.com/subtitlesearch.aspx?title=Up", Sub() Raise(form, "cmdSearch_MouseUp")))

        ' A fixed-page site needs no title, and its box can't take one. Were the message shown,
        ' the timer would close it and nothing would be handed over.
        form.txtTitle1.Text = ""
        Raise(form, "rdSwedish_MouseHover", EventArgs.Empty)
        Using closer As New Timer With {.Interval = 300}
            AddHandler closer.Tick, Sub() CloseMessageBox()
            closer.Start()
            Assert.True(HandsOver("http://forum.divxsweden.net/subs.php", Sub() Raise(form, "cmdSearch_MouseUp")))
        End Using
    End Sub

    'A language with one site keeps the list hidden; the five sites that open a fixed page disable
    'the title box.
    <Fact>
    Public Sub SiteListsAndTheTitleBox()
        form.TabControl1.SelectedTab = form.tpSearch
        Raise(form, "rdGerman_MouseHover", EventArgs.Empty)
        Assert.False(form.cmbSite.Visible)

        Dim disabled As New List(Of String)
        ' Each language's list is walked entry by entry. A site is recorded when selecting it
        ' leaves txtTitle1 disabled, so the order is that of the languages and then of their
        ' lists.
        For Each hover As String In {"rdAll", "rdSwedish", "rdTurkish", "rdGreek"}
            Raise(form, hover & "_MouseHover", EventArgs.Empty)
            For index As Integer = 0 To form.cmbSite.Items.Count - 1
                form.cmbSite.SelectedIndex = index
                If Not form.txtTitle1.Enabled Then disabled.Add(form.cmbSite.Text)
            Next
        Next
        Assert.Equal({"Any Subs", "DivX Sweden", "Undertexter", "DivX Planet", "Videometre"}, disabled)
    End Sub

    'J17: each button downloads its page and lists the titles after each marker; one list at a time.
    <Fact>
    Public Sub MovieListsListTheTitlesOfTheirPages()
        ' Each row gives the button's handler prefix, the property name of the dialog's default
        ' form, and the page file the dialog downloads.
        Dim lists As String()() = {New String() {"cmdNow", "dlgMoviesNow", "moviesNowPlaying.cfm"}, New String() {"cmdOpening", "dlgMoviesOpening", "moviesOpening.cfm"},
                                   New String() {"cmdSoon", "dlgMoviesSoon", "moviesComingSoon.cfm"}, New String() {"cmdBuzz", "dlgMoviesBuzz", "moviesTheBuzz.cfm"}}
        ' Before the pages are there: the failed download shows its error where the wait text was.
        Using watchdog As New Threading.Timer(Sub() Environment.FailFast("A movie list hangs on a page it can't download"), Nothing, 30000, Threading.Timeout.Infinite)
            ' Until the page files are written the server answers each page with 404. The watchdog
            ' ends the process after 30 seconds if a dialog never returns from a failed download.
            For Each list As String() In lists
                Raise(form, list(0) & "_Click", EventArgs.Empty)
                Dim failed As Form = CallByName(forms, list(1), CallType.Get)
                ' lblWait is a Private property, read through reflection with Hidden.
                Assert.Contains("404", failed.GetType().GetProperty("lblWait", Hidden).GetValue(failed, Nothing).Text)
                failed.Close()
            Next
        End Using
        For Each list As String() In lists
            ' Each page holds two titles: one inside a link and one in a bare cell. The expected
            ' "&amp;" shows that the entity is listed as written, not decoded.
            site.Write(list(2), Text.Encoding.UTF8.GetBytes("<tr><td><a href=""/m1""><font class=""font_red_title"">" & list(1) & " One</font></a></td>" & vbLf &
                                                            "<td><font class=""font_red_title"">Two &amp; Three</font></td></tr>" & vbLf))
        Next
        For Each list As String() In lists
            Raise(form, list(0) & "_Click", EventArgs.Empty)
            Dim shown As Form = CallByName(forms, list(1), CallType.Get)
            Dim titles As ListBox = shown.GetType().GetProperty("ListBox1", Hidden).GetValue(shown, Nothing)
            Assert.Equal({list(1) & " One", "Two &amp; Three"}, titles.Items.Cast(Of String)())
            Assert.Equal("Double click for more details...", shown.GetType().GetProperty("lblWait", Hidden).GetValue(shown, Nothing).Text)
            ' The other three buttons are clicked while this list is open; the count that follows
            ' requires that only one dlgMovies form remains open.
            For Each other As String() In lists
                If other IsNot list Then Raise(form, other(0) & "_Click", EventArgs.Empty)
            Next
            Assert.Equal(1, Application.OpenForms.Cast(Of Form)().Count(Function(open) open.Name.StartsWith("dlgMovies")))
            titles.SelectedIndex = 0
            ' The double-clicked first title goes into a search address, with its space written as
            ' %20.
            Assert.True(HandsOver("http://www.google.com/search?q=" & list(1) & "%20One", Sub() Raise(shown, "ListBox1_DoubleClick", EventArgs.Empty)))
            shown.Close()
        Next
    End Sub

    'J18
    <Fact>
    Public Sub UpdateCheckSaysLatestOrDownloadsTheUpdate()
        ' An update server that can't be reached is reported.
        IO.File.Delete(Path.Combine(site.Folder, "updates", "subadd.txt"))
        Dim message As String = Nothing
        ' The first download fails with 404 because the version file was just deleted, and the
        ' error is shown in a message box.
        Answer(Sub() message = CloseMessageBox())
        Raise(form, "cmdUpdate_Click", EventArgs.Empty)
        Assert.Contains("404", message)

        ' A version file with a version line and no address line is expected to produce the
        ' "latest version" message.
        site.Write("updates/subadd.txt", Text.Encoding.ASCII.GetBytes("1.1.0" & vbLf))
        Answer(Sub() message = CloseMessageBox())
        Raise(form, "cmdUpdate_Click", EventArgs.Empty)
        Assert.Equal("You are using the latest version", message)

        ' 10000 random bytes from the fixed seed 7, so the download can be compared byte for byte
        ' with what was served.
        Dim update(9999) As Byte
        Call New Random(7).NextBytes(update)
        site.Write("updates/SubAdd_Update.rar", update)
        ' The second line is the update's address; through http_proxy, its path maps to
        ' "updates/SubAdd_Update.rar" in the site folder.
        site.Write("updates/subadd.txt", Text.Encoding.ASCII.GetBytes("1.2.0" & vbLf & "http://subadd-updates.example/updates/SubAdd_Update.rar" & vbLf))
        Raise(form, "cmdUpdate_Click", EventArgs.Empty)
        Dim window As frmDownloadUpdate = forms.frmDownloadUpdate
        Assert.True(window.Visible)
        Assert.Equal("http://subadd-updates.example/updates/SubAdd_Update.rar", window.Button1.Tag)
        ' The download window sits against the bottom of the primary screen's working area.
        Assert.Equal(Screen.PrimaryScreen.WorkingArea.Height - window.Height, window.Top)

        ' webclientprogress is what Button1_Click runs; the button then ends the program with End,
        ' which would end the test run.
        Try
            window.webclientprogress()
        Catch ex As ComponentModel.Win32Exception
            ' Mono cannot open a document with Process.Start; the call stays.
        End Try
        ' The update is saved as SubAdd_Update.rar on the desktop; Prepare creates the Desktop
        ' folder under the profile.
        Dim desktop As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), "Desktop", "SubAdd_Update.rar")
        Assert.Equal(update, IO.File.ReadAllBytes(desktop))
        Assert.StartsWith("downloaded 10 bytes", window.Label1.Text)

        ' A server that sends the update with no Content-Length, reached straight, not through the
        ' stand-in.
        Dim server As New Net.HttpListener
        ' A second listener on its own free port answers a single request and then sends chunked,
        ' so the response carries no Content-Length.
        Dim port As Integer = WebSite.FreePort()
        server.Prefixes.Add("http://127.0.0.1:" & port & "/")
        server.Start()
        server.BeginGetContext(Sub(result)
                                   Dim response As Net.HttpListenerResponse = server.EndGetContext(result).Response
                                   response.SendChunked = True
                                   response.OutputStream.Write(update, 0, update.Length)
                                   response.Close()
                               End Sub, Nothing)
        Dim proxy As Net.IWebProxy = Net.WebRequest.DefaultWebProxy
        Net.WebRequest.DefaultWebProxy = New Net.WebProxy()
        IO.File.Delete(desktop)
        ' The form is read again from its default-instance property before its Tag is changed.
        window = forms.frmDownloadUpdate
        window.Button1.Tag = "http://127.0.0.1:" & port & "/SubAdd_Update.rar"
        message = Nothing
        Answer(Sub() message = CloseMessageBox())
        Try
            window.webclientprogress()
        Catch ex As ComponentModel.Win32Exception
        Finally
            Net.WebRequest.DefaultWebProxy = proxy
            server.Close()
        End Try
        ' Message stays Nothing only if no message box was up when the answering timer ticked, so
        ' a download of unknown length must finish without one.
        Assert.Null(message)
        Assert.Equal(update, IO.File.ReadAllBytes(desktop))

        ' An update the server can't give is reported.
        window = forms.frmDownloadUpdate
        ' The site folder has no such file, so the server answers 404.
        window.Button1.Tag = "http://subadd-updates.example/updates/Missing.rar"
        Answer(Sub() message = CloseMessageBox())
        window.webclientprogress()
        Assert.Contains("404", message)
    End Sub

    'J19
    <Fact>
    Public Sub LinksAndDonateHandTheirAddressesOver()
        ' The handler is given the label's first link, as a click on it would give it.
        Assert.True(HandsOver("mailto:support@maker.example", Sub() Raise(form, "LinkLabel1_LinkClicked", New LinkLabelLinkClickedEventArgs(form.LinkLabel1.Links(0)))))
        Assert.True(HandsOver("http://subadd-updates.example/donate.html", Sub() Raise(form, "cmdDonate_Click", EventArgs.Empty)))
    End Sub

End Class
