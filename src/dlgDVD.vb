''' <summary>
''' Lists the optical drives in frmMain's WMP1 cdromCollection that hold a disc, and on OK plays the
''' chosen drive's playlist in the main form. Load fills ListView1 with "drive (playlist name)"
''' entries while dlgLoading shows progress. OK finds the drive by rebuilding that same text for
''' each drive, so both string formats must stay identical. The refresh picture swaps its image on
''' mouse events and reruns the load on mouse-up.
''' </summary>
Public Class dlgDVD

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        ' With nothing selected the dialog still closes with OK and playback is left as it was.
        If ListView1.SelectedItems.Count > 0 Then
            For i = 0 To frmMain.WMP1.cdromCollection.count - 1
                ' The loop does not stop at a match, so if two drives give the same text, each one
                ' restarts playback and the last one wins.
                If ListView1.SelectedItems(0).Text = frmMain.WMP1.cdromCollection.Item(i).driveSpecifier & " (" & frmMain.WMP1.cdromCollection.Item(i).Playlist.name & ")" Then
                    frmMain.WMP1.Ctlcontrols.stop()
                    frmMain.WMP1.currentPlaylist.name = frmMain.WMP1.cdromCollection.Item(i).Playlist.name
                    frmMain.WMP1.currentPlaylist = frmMain.WMP1.cdromCollection.Item(i).Playlist
                    frmMain.WMP1.Ctlcontrols.play()
                    frmMain.txtFile1.Text = frmMain.WMP1.cdromCollection.Item(i).driveSpecifier & " (" & frmMain.WMP1.cdromCollection.Item(i).Playlist.name & ")"
                End If
            Next
        End If
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub dlgDVD_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Any error jumps to er, which closes the loading dialog and shows the error text; entries
        ' already added stay listed.
        On Error GoTo er
        dlgLoading.Show()
        Me.TopLevel = True

        ' Clearing first keeps a refresh from adding duplicate entries.
        ListView1.Items.Clear()
        ' Indexes run from 0 to count - 1, so the last pass fills the bar; 3 drives give a maximum
        ' of 2, and no drive 0.
        dlgLoading.ProgressBar1.Maximum = Math.Max(0, frmMain.WMP1.cdromCollection.count - 1)
        For i = 0 To frmMain.WMP1.cdromCollection.count - 1
            ' Skipped drives still advance the progress bar below.
            If frmMain.WMP1.cdromCollection.Item(i).Playlist.name = "No Disc in Drive" Then
            Else
                ListView1.Items.Add(frmMain.WMP1.cdromCollection.Item(i).driveSpecifier & " (" & frmMain.WMP1.cdromCollection.Item(i).Playlist.name & ")", 0)
            End If
            dlgLoading.ProgressBar1.Value = i
            ' This lets the loading dialog repaint while the loop runs.
            Application.DoEvents()
        Next
        dlgLoading.Close()
        ' Without this exit, the normal path would fall into the error handler.
        Exit Sub
er:
        dlgLoading.Close()
        MsgBox(Err.Description, MsgBoxStyle.Information, Nothing)
    End Sub

    Private Sub picRefresh_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picRefresh.MouseDown
        picRefresh.Image = My.Resources.imgRefreshDown
    End Sub

    Private Sub picRefresh_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles picRefresh.MouseHover
        picRefresh.Image = My.Resources.imgRefreshSel
    End Sub

    Private Sub picRefresh_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles picRefresh.MouseLeave
        picRefresh.Image = My.Resources.imgRefresh
    End Sub

    Private Sub picRefresh_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picRefresh.MouseUp
        picRefresh.Image = My.Resources.imgRefresh
        ' MouseEventArgs is passed where the Load handler takes plain EventArgs.
        dlgDVD_Load(sender, e)
    End Sub

    Private Sub picRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
End Class
