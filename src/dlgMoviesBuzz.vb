' Downloads a web page into RichTextBox1, finds each literal occurrence of font_red_title"> and
' lists the text that follows it in ListBox1. The load handler shows the form and calls NewMovies,
' which reads the page and then calls TestExpression. TestExpression passes the matches to
' SetupResultList, which fills the list, and to SetupSearchText, which colours them red.
' Double-clicking an entry opens a web search for it.
Imports System.Text.RegularExpressions


Public Class dlgMoviesBuzz

    Private Sub TestExpression(ByVal testExpression As String)
        Dim run As Regex = New Regex _
            (testExpression, SetRegexOptions)

        Dim matches As MatchCollection = run.Matches(Me.RichTextBox1.Text)
        Dim groupNumbers() As Integer = run.GetGroupNumbers

        Call SetupResultList(groupNumbers, matches)

        Call SetupSearchText(matches)

    End Sub

    ''' <summary>
    ''' OR-ing None onto an empty value changes nothing, so matching uses RegexOptions.None and is
    ''' case-sensitive.
    ''' </summary>
    Private Function SetRegexOptions() As RegexOptions
        Dim setting As RegexOptions = New RegexOptions()

        setting = setting Or RegexOptions.None

        Return setting
    End Function

    Private Sub SetupResultList(ByVal groupNumbers() As Integer, ByVal matches As MatchCollection)

        For Each foundMatch As Match In matches
            ' The name starts just past the marker. A match at index 500 that is 16 characters
            ' long gives 516.
            Dim startResult As Integer = _
                foundMatch.Index + foundMatch.Length

            ' Parse the result list from the data and add to listbox
            Dim properName As String = ""

            ' Parse out the properName link
            For count As Integer = startResult To startResult + 100
                ' Each character is appended before it is tested, so the closing "<" gets in and
                ' is stripped afterwards: Up</a> yields "Up". With no "<" in the 101 characters
                ' scanned, all 101 are kept.
                properName &= Me.RichTextBox1.Text.Chars(count)

                If Me.RichTextBox1.Text.Chars(count) = "<" Then
                    properName = properName.Replace("<", "")

                    Exit For
                Else
                    Application.DoEvents()
                End If
                Application.DoEvents()
            Next
            Application.DoEvents()
            ListBox1.Items.Add(properName)
        Next

    End Sub

    Private Sub SetupSearchText(ByVal matches As MatchCollection)

        RichTextBox1.HideSelection = True

        ' Select default to black color
        RichTextBox1.SelectAll()
        RichTextBox1.SelectionColor = Color.Black

        ' Hightlight the results as red
        For Each foundMatch As Match In matches
            RichTextBox1.Select(foundMatch.Index, foundMatch.Length)
            RichTextBox1.SelectionColor = Color.Red
            Application.DoEvents()
        Next

        ' Collapsing the selection to the start and setting black keeps text typed there from
        ' taking the last match's red.
        RichTextBox1.Select(0, 0)
        RichTextBox1.SelectionColor = Color.Black

    End Sub

    Private Sub ListBox1_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox1.DoubleClick
        ' Starts the browser using the specified URL
        System.Diagnostics.Process.Start("http://www.google.com/search?q=" & Uri.EscapeDataString(ListBox1.Text))
    End Sub

    Private Sub NewMovies(ByVal url As String)
        ' Errors raised here, or in TestExpression and the methods it calls, jump to er, which
        ' shows the message in lblWait.
        On Error GoTo er

        lblWait.Text = ".:: Please Wait ::."
        Application.DoEvents()

        Dim wc As New System.Net.WebClient
        Dim strm As System.IO.Stream = wc.OpenRead(url)
        Dim sr As New System.IO.StreamReader(strm)
        Dim pageLine As String = ""

        While sr.EndOfStream = False
            pageLine = sr.ReadLine()

            ' ReadLine drops the line breaks, so the lines are joined end to end in one string.
            RichTextBox1.Text &= pageLine
            Application.DoEvents()
        End While
        ' Frees the connection: only two to one server may be open at once.
        sr.Close()

        Application.DoEvents()

        TestExpression("font_red_title"">")
        lblWait.Text = "Double click for more details..."
        Exit Sub
er:
        lblWait.Text = Err.Description

    End Sub

    Private Sub dlgMoviesBuzz_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Show()
        NewMovies("http://www.hollywoodjesus.com/moviesTheBuzz.cfm")
        Application.DoEvents()
    End Sub
End Class
