' Sets the icons and enabled state of the main form's player, movie and subtitle buttons, steps
' the player volume through four levels, and opens subtitle search pages in the browser. Hovering
' over a language radio button checks it and refills cmbSite with that language's sites. Selecting
' the first item raises cmbSite's change events, which enable or disable txtTitle1. SubSearch then
' reads cmbSite.Text and txtTitle1 to choose and open an address, so the item texts added on
' hover, the names tested in cmbSite_TextChanged and the strings in SubSearch must all match. The
' volume level is kept in imgVol1.Tag between calls, and the four movie-list buttons show at most
' one of their dialogs at a time.
Imports System.ComponentModel
Imports WMPLib
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each argument controls one button. 1 enables it with its normal image, and 0 disables it
    ''' with its greyed image. Any other value leaves that control untouched, so a caller can pass,
    ''' say, 2 to change only some buttons. The parameters are untyped, so each comparison is
    ''' late-bound.
    ''' </summary>
    Sub btEnablePlayer(ByVal iSeek, ByVal iPlay, ByVal iStop, ByVal iReverse, ByVal iForward, ByVal iMax)

        ' The seek bar has no image pair, so its tracker colour shows the state instead: dark red
        ' when enabled, grey when disabled.
        If iSeek = 1 Then
            trSeek.Enabled = True
            trSeek.TrackerColor = Color.DarkRed
        ElseIf iSeek = 0 Then
            trSeek.Enabled = False
            trSeek.TrackerColor = Color.Gray
        End If

        If iPlay = 1 Then
            cmdPlay.Image = My.Resources.imgPlay
            cmdPlay.Enabled = True
        ElseIf iPlay = 0 Then
            cmdPlay.Image = My.Resources.imgPlayDis
            cmdPlay.Enabled = False
        End If
        If iStop = 1 Then
            cmdStop.Image = My.Resources.imgStop
            cmdStop.Enabled = True
        ElseIf iStop = 0 Then
            cmdStop.Image = My.Resources.imgStopDis
            cmdStop.Enabled = False
        End If
        If iReverse = 1 Then
            cmdReverse.Image = My.Resources.imgFastReverse
            cmdReverse.Enabled = True
        ElseIf iReverse = 0 Then
            cmdReverse.Image = My.Resources.imgFastReverseDis
            cmdReverse.Enabled = False
        End If
        If iForward = 1 Then
            cmdForward.Image = My.Resources.imgFastForward
            cmdForward.Enabled = True
        ElseIf iForward = 0 Then
            cmdForward.Image = My.Resources.imgFastForwardDis
            cmdForward.Enabled = False
        End If

        If iMax = 1 Then
            cmdMax.Image = My.Resources.imgMax
            cmdMax.Enabled = True
        ElseIf iMax = 0 Then
            cmdMax.Image = My.Resources.imgMaxDis
            cmdMax.Enabled = False
        End If

    End Sub

    'Volume Modification
    Sub VolChange(ByVal UpDown As String)
        ' The Tag holds the current level, 1 to 4. It must convert to Integer, or CInt throws. A
        ' stored value outside 1 to 4 matches no Case below, so images and volume stay as they
        ' were.
        Dim intCurVol As Integer = CInt(imgVol1.Tag)

        ' The level is clamped: "GoDown" at 1 stays 1, and "GoUp" at 4 stays 4. Any other string
        ' keeps the level but still reapplies the images and volume. For example, with Tag 3,
        ' "GoUp" gives 4 and volume 100, and a second "GoUp" stays at 4.
        If UpDown = "GoDown" Then
            If intCurVol > 1 Then
                intCurVol -= 1
            End If
        ElseIf UpDown = "GoUp" Then
            If intCurVol < 4 Then
                intCurVol += 1
            End If
        End If

        ' The level is written back before applying it, so the next call starts from the new
        ' value.
        imgVol1.Tag = intCurVol

        ' Each level sets both volume images and a fixed player volume on the 0 to 100 scale.
        ' Level 2 after "GoDown" becomes level 1, which is volume 15.
        Select Case intCurVol

            Case 1
                imgVol1.Image = My.Resources.imgVol1
                imgVol2.Image = My.Resources.imgVol1_2_
                WMP1.settings.volume = 15

            Case 2
                imgVol1.Image = My.Resources.imgVol2
                imgVol2.Image = My.Resources.imgVol2_2_
                WMP1.settings.volume = 40

            Case 3
                imgVol1.Image = My.Resources.imgVol3
                imgVol2.Image = My.Resources.imgVol3_2_
                WMP1.settings.volume = 60

            Case 4
                imgVol1.Image = My.Resources.imgVol4
                imgVol2.Image = My.Resources.imgVol4_2_
                WMP1.settings.volume = 100

        End Select

    End Sub

    'Movie Buttons
    Sub btEnableOpen(ByVal iOpen1, ByVal iDisc, ByVal iDelete1)

        ' This uses the same 1 / 0 / other-value convention as btEnablePlayer, for the movie
        ' list's open, disc and delete buttons.
        If iOpen1 = 1 Then
            cmdOpen1.Image = My.Resources.imgOpen
            cmdOpen1.Enabled = True
        ElseIf iOpen1 = 0 Then
            cmdOpen1.Image = My.Resources.imgOpenDis
            cmdOpen1.Enabled = False
        End If
        If iDisc = 1 Then
            cmdDisc.Image = My.Resources.imgDisc
            cmdDisc.Enabled = True
        ElseIf iDisc = 0 Then
            cmdDisc.Image = My.Resources.imgDiscDis
            cmdDisc.Enabled = False
        End If

        If iDelete1 = 1 Then
            cmdDelete1.Image = My.Resources.imgDelete
            cmdDelete1.Enabled = True
        ElseIf iDelete1 = 0 Then
            cmdDelete1.Image = My.Resources.imgDeleteDis
            cmdDelete1.Enabled = False
        End If


    End Sub


    'Language ComboBox
    Private Sub rdAll_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdAll.MouseHover

        ' Clearing first stops items piling up when the pointer returns to the same button. Every
        ' hover rebuilds the list from scratch.
        cmbSite.Items.Clear()

        cmbSite.Items.Add("Subtitles.images.o2.cz")
        cmbSite.Items.Add("Subscene")
        cmbSite.Items.Add("DivX Subtitles")
        cmbSite.Items.Add("RDW Subtitles")
        cmbSite.Items.Add("Subbiee Search")
        cmbSite.Items.Add("Any Subs")

        ' The combo is placed directly under the radio button: Top becomes rdAll.Top plus
        ' rdAll.Height, with the same Left.
        cmbSite.Left = rdAll.Left
        cmbSite.Top = rdAll.Top
        cmbSite.Top += rdAll.Height
        ' Hovering, not clicking, is what checks the radio button and switches the site list.
        rdAll.Checked = True
        ' Index 0 needs at least one item, which every handler adds. Setting it raises
        ' SelectedIndexChanged, so cmbSite_TextChanged updates txtTitle1 for the new first site.
        cmbSite.SelectedIndex = 0
        cmbSite.Visible = True

    End Sub

    Private Sub rdBrazilian_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdBrazilian.MouseHover

        cmbSite.Items.Clear()

        ' Brazilian and Portuguese fill the same single item, so both end in the same SubSearch
        ' branch.
        cmbSite.Items.Add("Central Subtitles")
        rdBrazilian.Checked = True
        cmbSite.SelectedIndex = 0
        ' With only one site the combo is hidden. The item is still selected, so SubSearch still
        ' finds it through cmbSite.Text.
        cmbSite.Visible = False

    End Sub

    Private Sub rdDutch_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdDutch.MouseHover

        cmbSite.Items.Clear()

        cmbSite.Items.Add("Ondertitels")
        cmbSite.Items.Add("NL Ondertitels")
        cmbSite.Left = rdDutch.Left
        cmbSite.Top = rdDutch.Top
        cmbSite.Top += rdDutch.Height
        rdDutch.Checked = True
        cmbSite.SelectedIndex = 0
        cmbSite.Visible = True

    End Sub

    Private Sub rdGerman_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdGerman.MouseHover

        cmbSite.Items.Clear()

        cmbSite.Items.Add("Subtitles.de")
        ' This is a single-site language, hidden like Brazilian. Its selection is set before the
        ' radio is checked, the reverse of the other handlers.
        cmbSite.SelectedIndex = 0
        rdGerman.Checked = True
        cmbSite.Visible = False

    End Sub

    Private Sub rdGreek_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdGreek.MouseHover

        cmbSite.Items.Clear()
        ' Greek and Polish place three sites left-aligned under their button, like the
        ' multi-language list.
        cmbSite.Items.Add("GreekTVsubS")
        cmbSite.Items.Add("Dvd Stuff")
        cmbSite.Items.Add("Greek Subs")

        cmbSite.Left = rdGreek.Left
        cmbSite.Top = rdGreek.Top
        cmbSite.Top += rdGreek.Height
        rdGreek.Checked = True
        cmbSite.SelectedIndex = 0
        cmbSite.Visible = True

    End Sub

    Private Sub rdPolish_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdPolish.MouseHover

        cmbSite.Items.Clear()
        cmbSite.Items.Add("KinoMania")
        cmbSite.Items.Add("Napisy.info")
        cmbSite.Items.Add("Napisy.org")

        cmbSite.Left = rdPolish.Left
        cmbSite.Top = rdPolish.Top
        cmbSite.Top += rdPolish.Height
        rdPolish.Checked = True
        cmbSite.SelectedIndex = 0
        cmbSite.Visible = True

    End Sub

    Private Sub rdPortuguese_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdPortuguese.MouseHover

        cmbSite.Items.Clear()

        cmbSite.Items.Add("Central Subtitles")
        rdPortuguese.Checked = True
        cmbSite.SelectedIndex = 0
        cmbSite.Visible = False

    End Sub

    Private Sub rdSpanish_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdSpanish.MouseHover

        cmbSite.Items.Clear()

        cmbSite.Items.Add("SubDivX")
        rdSpanish.Checked = True
        cmbSite.SelectedIndex = 0
        cmbSite.Visible = False

    End Sub

    Private Sub rdSwedish_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdSwedish.MouseHover

        cmbSite.Items.Clear()

        cmbSite.Items.Add("DivX Sweden")
        cmbSite.Items.Add("Undertexter")
        ' The combo's right edge is aligned with the radio's right edge. For example, a radio at
        ' Left 300 and Width 80 with a combo of Width 150 gives a combo Left of 230.
        cmbSite.Left = rdSwedish.Left - cmbSite.Width + rdSwedish.Width
        cmbSite.Top = rdSwedish.Top
        cmbSite.Top += rdSwedish.Height
        rdSwedish.Checked = True
        cmbSite.SelectedIndex = 0
        cmbSite.Visible = True

    End Sub


    Private Sub rdTurkish_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdTurkish.MouseHover

        cmbSite.Items.Clear()
        cmbSite.Items.Add("DivX Planet")
        cmbSite.Items.Add("Videometre")
        ' This is right-aligned the same way as the Swedish list.
        cmbSite.Left = rdTurkish.Left - cmbSite.Width + rdTurkish.Width
        cmbSite.Top = rdTurkish.Top
        cmbSite.Top += rdTurkish.Height
        rdTurkish.Checked = True
        cmbSite.SelectedIndex = 0
        cmbSite.Visible = True

    End Sub

    'Change the Title Box Enabled if needed
    Private Sub cmbSite_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbSite.TextChanged, cmbSite.SelectedIndexChanged

        ' These five names are exactly the sites whose SubSearch branch opens a fixed page without
        ' the title, so typing one is pointless. Disabling the box also skips SubSearch's
        ' empty-title message, because that check requires the box to be enabled. The handler runs
        ' both on typing and on selection changes.
        If cmbSite.Text = "Videometre" Or cmbSite.Text = "DivX Planet" Or cmbSite.Text = "DivX Sweden" Or cmbSite.Text = "Undertexter" Or cmbSite.Text = "Any Subs" Then
            txtTitle1.Enabled = False
        Else
            txtTitle1.Enabled = True
        End If

    End Sub


    'Subtitles Buttons
    Sub btEnableSubtitle(ByVal iOpen2, ByVal iEdit, ByVal iDelete2, ByVal iUp, ByVal iReset, ByVal iDown, ByVal icmbSub)

        ' The same 1 / 0 / other-value rule applies to the subtitle buttons.
        If iOpen2 = 1 Then
            cmdOpen2.Image = My.Resources.imgOpen
            cmdOpen2.Enabled = True
        ElseIf iOpen2 = 0 Then
            cmdOpen2.Image = My.Resources.imgOpenDis
            cmdOpen2.Enabled = False
        End If
        If iEdit = 1 Then
            cmdEdit.Image = My.Resources.imgEdit
            cmdEdit.Enabled = True
        ElseIf iEdit = 0 Then
            cmdEdit.Image = My.Resources.imgEditDis
            cmdEdit.Enabled = False
        End If
        If iDelete2 = 1 Then
            cmdDelete2.Image = My.Resources.imgDelete
            cmdDelete2.Enabled = True
        ElseIf iDelete2 = 0 Then
            cmdDelete2.Image = My.Resources.imgDeleteDis
            cmdDelete2.Enabled = False
        End If
        If iUp = 1 Then
            cmdUpSub.Image = My.Resources.imgUp1
            cmdUpSub.Enabled = True
        ElseIf iUp = 0 Then
            cmdUpSub.Image = My.Resources.imgUp1Dis
            cmdUpSub.Enabled = False
        End If

        If iReset = 1 Then
            cmdReset.Image = My.Resources.imgReset
            cmdReset.Enabled = True
        ElseIf iReset = 0 Then
            cmdReset.Image = My.Resources.imgResetDis
            cmdReset.Enabled = False
        End If

        If iDown = 1 Then
            cmdDownSub.Image = My.Resources.imgDown1
            cmdDownSub.Enabled = True
        ElseIf iDown = 0 Then
            cmdDownSub.Image = My.Resources.imgDown1Dis
            cmdDownSub.Enabled = False
        End If

        ' The subtitle combo has no image pair, so only its Enabled flag follows the argument.
        If icmbSub = 1 Then
            cmbSub.Enabled = True
        ElseIf icmbSub = 0 Then
            cmbSub.Enabled = False
        End If


    End Sub

    Private Sub SubSearch()
        Dim strTitle As String
        ' The site is picked by the combo text, so each branch string must equal an item added in
        ' a hover handler. Text that matches no branch opens nothing.
        ' Escaped, so spaces and "&" or "#" in a title stay inside the address.
        strTitle = Uri.EscapeDataString(txtTitle1.Text)

        'When Title is empty..
        If txtTitle1.Text = "" And txtTitle1.Enabled Then
            ' The check uses the raw text, so a title of only spaces passes and is searched as
            ' escaped spaces. The message shows only while the title box is enabled. With no
            ' title, a site that needs one never gets an address.
            MsgBox("You have to write the title first")

            'When Title is not empty and Language is Dutch..
        ElseIf cmbSite.Text = "Ondertitels" Then
            ' The escaped title is spliced into the search address. Every other part of the string
            ' is fixed text.
            Process.Start("http://www.ondertitel.com/?p=zoek&type=&trefwoord=" + strTitle + "&p=zoek")

        ElseIf cmbSite.Text = "NL Ondertitels" Then
            Process.Start("http://www.nlondertitels.com/search/q/" + strTitle + "/1")

            'When Title is not empty and Language is German..
        ElseIf cmbSite.Text = "Subtitles.de" Then
            Process.Start("http://www.subtitles.de/main.php?l=deutsch&such_str=" + strTitle)

            'When Title is not empty and Language is Greek..
        ElseIf cmbSite.Text = "GreekTVsubS" Then
            ' Only strTitle varies here, and the remaining query parameters are constant.
            Process.Start("http://www.greektvsubs.gr/search.php?do=process&showposts=0&quicksearch=1&s=SESSION_HASH_PLACEHOLDER&query=" + strTitle)

        ElseIf cmbSite.Text = "Dvd Stuff" Then
            Process.Start("http://dvd.stuff.gr/subtitles/index.php?act=searchab&abb=" + strTitle)

        ElseIf cmbSite.Text = "Greek Subs" Then
            Process.Start("http://www.greeksubs.com/subtitles.php?initial=" + strTitle)

            'When Title is not empty and Language is Multi..
        ElseIf cmbSite.Text = "Subtitles.images.o2.cz" Then
            ' The long query after strTitle is constant and already percent-encoded, so it must
            ' not be escaped again.
            Process.Start("http://www.google.com/custom?domains=subtitles.images.o2.cz&q=" + strTitle + "&sa=Search&sitesearch=subtitles.images.o2.cz&client=pub-PUBLISHER_ID_PLACEHOLDER&forid=1&ie=UTF-8&oe=UTF-8&cof=GALT%3A%23FFFFFF%3BGL%3A1%3BDIV%3A%23336666%3BVLC%3AFFFFFF%3BAH%3Acenter%3BBGC%3A003333%3BLBGC%3A000000%3BALC%3A66CCCC%3BLC%3A66CCCC%3BT%3A90DCEC%3BGFNT%3A66CCCC%3BGIMP%3A66CCCC%3BLH%3A50%3BLW%3A380%3BL%3Ahttp%3A%2F%2Fnews.o2.cz%2Fsubtitles%2Fsubtitles.gif%3BS%3Ahttp%3A%2F%2Fsubtitles.images.o2.cz%3BFORID%3A1%3B&hl=en")

        ElseIf cmbSite.Text = "Subscene" Then
            Process.Start("http://subscene.com/subtitlesearch.aspx?title=" + strTitle)

        ElseIf cmbSite.Text = "DivX Subtitles" Then
            Process.Start("http://www.divxsubtitles.net/page_searchedsubtitles.php?_language=-1&_format=-1&_date=-1&nbcd=-1&_grade=-2&_character=-1&_free=" + strTitle + "&firstSearch=true&pageNo=1&recPerPage=40")

        ElseIf cmbSite.Text = "RDW Subtitles" Then
            Process.Start("http://subtitles.xvidstation.com/index.php?page=3&action=search&search_keywords=" + strTitle)

        ElseIf cmbSite.Text = "Subbiee Search" Then
            Process.Start("http://www.subbiee.com/index.php?title=" + strTitle + "&lang=0&search=+Search+")

        ElseIf cmbSite.Text = "Any Subs" Then
            ' This branch, and the Swedish and Turkish ones below, open a fixed page and ignore
            ' strTitle. They match the names for which cmbSite_TextChanged disables the title box.
            Process.Start("http://www.anysubs.com/")

            'When Title is not empty and Language is Polish..
        ElseIf cmbSite.Text = "KinoMania" Then
            Process.Start("http://www.kinomania.org/index.php?mode=szukaj&sercz=" + strTitle + "&sercz_mode=napis&Submit.x=0&Submit.y=0")

        ElseIf cmbSite.Text = "Napisy.org" Then
            Process.Start("http://napisy.org/Szukaj/" + strTitle + "/")

        ElseIf cmbSite.Text = "Napisy.info" Then
            Process.Start("http://napisy.info/SzukajTytulow.php?t=" + strTitle)

            'When Title is not empty and Language is Portuguese..
        ElseIf cmbSite.Text = "Central Subtitles" Then
            ' This branch is reached from both the Brazilian and the Portuguese hover handlers.
            Process.Start("http://www.central-subtitles.com/legendas/?c=search&string=" + strTitle + "&Submit2322=Go%21")

            'When Title is not empty and Language is Spanish..
        ElseIf cmbSite.Text = "SubDivX" Then
            ' The trailing parameter is already percent-encoded and is appended unchanged.
            Process.Start("http://www.subdivx.com/index.php?accion=5&realiza_b=1&buscar=" + strTitle + "&submit=buscar+subt%EDtulo")

            'When Title is not empty and Language is Swedish..
        ElseIf cmbSite.Text = "DivX Sweden" Then
            ' This fixed address takes no title, matching the disabled title box for this site.
            Process.Start("http://forum.divxsweden.net/subs.php")

        ElseIf cmbSite.Text = "Undertexter" Then
            Process.Start("http://www.undertexter.se/")

            'When Title is not empty and Language is Turkish..
        ElseIf cmbSite.Text = "DivX Planet" Then
            Process.Start("http://www.divxplanet.com/")

        ElseIf cmbSite.Text = "Videometre" Then
            Process.Start("http://www.videometre.com/remository/search/")

        End If



    End Sub


    'Add a Movie File
    Private Sub Open1_FileOk(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Open1.FileOk

        ' FileOk is raised only when the user confirms a file, never on Cancel. The Tag therefore
        ' becomes 1 as a "file chosen" flag, and nothing in this handler clears it.
        Open1.Tag = 1

    End Sub

    'Online movies
    Private Sub cmdNow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNow.Click

        ' Each of the four movie-list buttons opens its dialog only while none of the other three
        ' is visible. This keeps those dialogs mutually exclusive, though the button's own dialog
        ' is not checked. Show is modeless, so the main form stays usable.
        If dlgMoviesOpening.Visible = False And dlgMoviesSoon.Visible = False And dlgMoviesBuzz.Visible = False Then
            dlgMoviesNow.Show()
        End If

    End Sub

    Private Sub cmdOpening_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOpening.Click

        ' This applies the same exclusivity check, leaving out the dialog being opened.
        If dlgMoviesNow.Visible = False And dlgMoviesSoon.Visible = False And dlgMoviesBuzz.Visible = False Then
            dlgMoviesOpening.Show()
        End If

    End Sub

    Private Sub cmdSoon_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSoon.Click

        If dlgMoviesNow.Visible = False And dlgMoviesOpening.Visible = False And dlgMoviesBuzz.Visible = False Then
            dlgMoviesSoon.Show()
        End If

    End Sub

    Private Sub cmdBuzz_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBuzz.Click

        If dlgMoviesNow.Visible = False And dlgMoviesOpening.Visible = False And dlgMoviesSoon.Visible = False Then
            dlgMoviesBuzz.Show()
        End If

    End Sub

    'Help Links
    Private Sub LinkLabel1_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        ' Starting a mailto address lets the system's registered mail handler open a new message.
        Process.Start("mailto:support@maker.example")
    End Sub

    Private Sub LinkLabel2_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel2.LinkClicked
        ' A web address string is opened by the system's default browser.
        Process.Start("http://www.maker.example/")
    End Sub

End Class
