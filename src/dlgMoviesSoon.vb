Imports System.Text.RegularExpressions
Imports System.Drawing
''' <summary>
''' The hidden RichTextBox holds the raw page text that the titles are cut from.
''' </summary>
Public Class dlgMoviesSoon

    ' Check the given regular expression against the RichTextBox contents.
    Private Sub TestExpression(ByVal testExpression As String)

        ' Setup the regular expression and add validate options.
        Dim re As New Regex(testExpression, SetRegexOptions())

        ' Find all matches.
        Dim matches As MatchCollection = re.Matches(Me.RichTextBox1.Text)

        ' Get group numbers.  This method is not needed when using named
        ' groups, i.e. (?<name>group).
        Dim groupNumbers() As Integer = re.GetGroupNumbers()

        ' Report on each match.
        SetupResultList(groupNumbers, matches)

        ' Highlight each match.
        SetupSearchText(matches)

    End Sub 'TestExpression

    ' Options used for the regular expression.
    Private Function SetRegexOptions() As RegexOptions
        Dim op As RegexOptions = New RegexOptions()
        op = RegexOptions.None
        Return op
    End Function 'SetRegexOptions

    ' Fill the list box with the text that follows each match.
    Private Sub SetupResultList(ByVal groupNumbers() As Integer, ByVal matches As MatchCollection)

        ' Collect up to the next "<" after each match.
        Dim tempmatch As Match
        For Each tempmatch In matches
            ' Takes at most 101 characters after a match, up to the first "<"; a match at index
            ' 50, length 16, starts reading at 66.
            Dim u As Integer = tempmatch.Index + tempmatch.Length
            Dim sTemp As String = ""
            For i As Integer = u To (u + 100)
                sTemp = sTemp & RichTextBox1.Text.Chars(i)
                If Not RichTextBox1.Text.Chars(i) = "<" Then
                    Application.DoEvents()
                ElseIf RichTextBox1.Text.Chars(i) = "<" Then
                    ' Drops the "<" appended on the last step.
                    sTemp = sTemp.Replace("<", "")
                    Exit For
                End If
               
                Application.DoEvents()
            Next
            Application.DoEvents()
            Me.ListBox1.Items.Add(sTemp)
        Next
    End Sub 'SetupResultList

    ' Highlight each match found in the text box.
    Private Sub SetupSearchText(ByVal matches As MatchCollection)
        Dim tempmatch As Match
        Me.RichTextBox1.HideSelection = True
        Me.RichTextBox1.SelectAll()
        Me.RichTextBox1.SelectionColor = Color.Black
        For Each tempmatch In matches
            Me.RichTextBox1.Select(tempmatch.Index, tempmatch.Length)
            Me.RichTextBox1.SelectionColor = Color.Red
            Application.DoEvents()
        Next
        Me.RichTextBox1.Select(0, 0)
        Me.RichTextBox1.SelectionColor = Color.Black
    End Sub 'SetupSearchText

    Private Sub ListBox1_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox1.DoubleClick
        ' Escaping keeps spaces and & in a title inside one query value.
        Process.Start("http://www.google.com/search?q=" & Uri.EscapeDataString(ListBox1.Text))
    End Sub

    Private Sub NewMovies(ByVal url As String)
        ' Any failure ends the download and shows its error in the label.
        On Error GoTo er
        lblWait.Text = ".:: Please Wait ::."
        Application.DoEvents()
        Dim client As New System.Net.WebClient

        Dim strm As System.IO.Stream
        strm = client.OpenRead(url)
        Dim sr As New System.IO.StreamReader(strm)
        Dim pageLine As String = ""
        Do Until sr.EndOfStream
            pageLine = sr.ReadLine
            ' ReadLine drops line breaks, so the page becomes one unbroken string.
            RichTextBox1.Text = RichTextBox1.Text & pageLine
            Application.DoEvents()
        Loop
        ' Frees the connection: only two to one server may be open at once.
        sr.Close()
        Application.DoEvents()
        ' Matches the literal text font_red_title"> so each title starts right after it.
        TestExpression("font_red_title"">")
        lblWait.Text = "Double click for more details..."
        Exit Sub
er:
        lblWait.Text = Err.Description
    End Sub

    Private Sub dlgMoviesSoon_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Showing first lets the form and wait label appear before the download runs.
        Me.Show()
        NewMovies("http://www.hollywoodjesus.com/moviesComingSoon.cfm")
        Application.DoEvents()
    End Sub
End Class
