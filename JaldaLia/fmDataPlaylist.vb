' The playlist (its grid, buttons and queue), search and filters, the transport buttons and knobs, and the
' check items and text boxes of the admin menu's settings.
Partial Public Class fmData
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Moves the double-clicked song to the head of the queue. For example, with A, B, C queued,
    ''' double-clicking C gives C, A, B. If nothing is playing, playback starts from the path in the
    ''' grid's first row.
    ''' </summary>
    Private Sub dgPlayList_CellContentDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgPlayList.CellContentDoubleClick
        If dgPlayList.RowCount > 0 Then
            ' Title and path are read before the table row is removed, because removing it changes
            ' which row the selection points at.
            Dim judul As String = dgPlayList.Item(0, dgPlayList.SelectedCells.Item(0).RowIndex).Value
            Dim path As String = dgPlayList.Item(1, dgPlayList.SelectedCells.Item(0).RowIndex).Value
            ' The row is found by title and path together, with single quotes doubled for the
            ' Select expression, so Don't becomes Don''t. Only the first match (drs(0)) is moved,
            ' so a duplicate entry with the same title and path stays where it is.
            Dim drs() As DataRow = Background.cfg.dtPlayList.Select("Judul = '" & dgPlayList.Item(0, dgPlayList.SelectedCells.Item(0).RowIndex).Value.ToString.Replace("'", "''") & "' AND Path = '" & dgPlayList.Item(1, dgPlayList.SelectedCells.Item(0).RowIndex).Value.ToString.Replace("'", "''") & "'")
            If drs.Count > 0 Then
                Background.cfg.dtPlayList.Rows.Remove(drs(0))
                ' A new row is built from the saved values rather than reinserting drs(0), because
                ' a DataRow that has been removed from its table cannot simply be reused.
                Dim dR As DataRow = Background.cfg.dtPlayList.NewRow
                dR(0) = judul
                dR(1) = path
                Background.cfg.dtPlayList.Rows.InsertAt(dR, 0) 'tambahin ke playlist
                ' While a song is already playing, the moved entry just waits at the top of the
                ' queue.
                If Player.playerRun = False Then
                    If dgPlayList.RowCount > 0 Then
                        Player.playVideo(dgPlayList.Item(1, 0).Value)
                    End If
                End If
            End If
        End If
    End Sub

    Private Sub dgPlayList_RowsAdded(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowsAddedEventArgs) Handles dgPlayList.RowsAdded
        ' maksimum holds the last row index, so an empty grid gives -1. For example, 5 rows give
        ' maksimum 4 and the label "Playlist (5)". The remove handler below does the same update
        ' so both stay correct after every change.
        scrBarPlaylist.maksimum = dgPlayList.RowCount - 1
        lblPlaylist.Text = "Playlist (" & dgPlayList.RowCount & ")"
    End Sub

    Private Sub dgPlayList_RowsRemoved(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewRowsRemovedEventArgs) Handles dgPlayList.RowsRemoved
        scrBarPlaylist.maksimum = dgPlayList.RowCount - 1
        lblPlaylist.Text = "Playlist (" & dgPlayList.RowCount & ")"
    End Sub

    Private Sub scrBarPlaylist_berubah() Handles scrBarPlaylist.berubah
        ' nilainya is used directly as a row index. The bounds check stops
        ' FirstDisplayedScrollingRowIndex from being set past the last row, which DataGridView
        ' rejects with an exception.
        If dgPlayList.RowCount > 0 And scrBarPlaylist.nilainya < dgPlayList.RowCount Then
            dgPlayList.FirstDisplayedScrollingRowIndex = scrBarPlaylist.nilainya
        End If
    End Sub

    Private Sub lblBalanceCENTER_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        sender.ForeColor = Color.Violet
    End Sub

    Private Sub rbKibodABCDE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbKibodABCDE.Click
        kibodABCDEKlik()
    End Sub
    ''' <summary>
    ''' Public so the saved keyboard layout can be applied without a click. It acts only when this
    ''' radio button is checked.
    ''' </summary>
    Public Sub kibodABCDEKlik()
        If rbKibodABCDE.Checked Then
            aturTombolKibodABCDE()
        End If
    End Sub

    Private Sub rbKibodQWERT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbKibodQWERT.Click
        kibodQWERTklik()
    End Sub
    Public Sub kibodQWERTklik()
        If rbKibodQWERT.Checked Then
            aturTombolKibodQWERT()
        End If
    End Sub

    Private Sub cbAutoHideKeyboard_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbAutoHideKeyboard.Click
        cbautohidekibodklik()
    End Sub
    ''' <summary>
    ''' Hiding the keyboard gives dgAll 67% of the form height, and showing it gives 46%. The
    ''' toolbar always sits 1% of the height below the grid. For example, on a 1000 px form the grid
    ''' is 670 px tall when hidden. The state is stored as "1"/"0" in config row 63. Afterwards the
    ''' scrollbar takes the grid height, and Background and Player lay themselves out again.
    ''' </summary>
    Public Sub cbautohidekibodklik()
        If cbAutoHideKeyboard.Checked = True Then
            pnlKibod.Visible = False
            dgAll.Height = 0.67 * Me.Height
            pnlToolBar.Top = 0.01 * Me.Height + dgAll.Bottom
            ' While the keyboard panel is hidden, its bottom edge is lined up with the grid's
            ' bottom, not placed below the toolbar.
            pnlKibod.Top = dgAll.Bottom - pnlKibod.Height
            Background.cfg.dtConfig.Rows(63).Item(1) = "1"
        Else
            pnlKibod.Visible = True
            dgAll.Height = 0.46 * Me.Height
            pnlToolBar.Top = 0.01 * Me.Height + dgAll.Bottom
            pnlKibod.Top = pnlToolBar.Bottom + 0.01 * Me.Height
            Background.cfg.dtConfig.Rows(63).Item(1) = "0"
        End If
        scrBarAll.Height = dgAll.Height
        Background.aturLokasi()
        Player.aturLokasi()
    End Sub

    Private Sub cbShowKibod_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbShowKibod.Click
        cbshowkibodklik()
    End Sub
    ''' <summary>
    ''' Auto-hide is cleared first so the two keyboard options never both control the layout.
    ''' Setting Checked in code does not raise Click, so config row 63 is not rewritten here. The
    ''' show state goes to row 62.
    ''' </summary>
    Public Sub cbshowkibodklik()
        cbAutoHideKeyboard.Checked = False
        If cbShowKibod.Checked = True Then
            pnlKibod.Visible = True
            pnlOptionKibod.Width = pnlKibod.Width
            dgAll.Height = 0.46 * Me.Height
            pnlToolBar.Top = 0.01 * Me.Height + dgAll.Bottom
            pnlKibod.Top = pnlToolBar.Bottom + 0.01 * Me.Height
            Background.cfg.dtConfig.Rows(62).Item(1) = "1"
        Else
            pnlKibod.Visible = False
            ' When the keyboard is hidden, the option panel shrinks to the width of this checkbox.
            pnlOptionKibod.Width = cbShowKibod.Width
            dgAll.Height = 0.67 * Me.Height
            pnlToolBar.Top = 0.01 * Me.Height + dgAll.Bottom
            Background.cfg.dtConfig.Rows(62).Item(1) = "0"
        End If
        scrBarAll.Height = dgAll.Height
        Background.aturLokasi()
        Player.aturLokasi()
    End Sub

    ''' <summary>
    ''' With auto-hide on, clicking the search box brings up the on-screen keyboard. Clearing the
    ''' "Search..." placeholder means typing starts from an empty box.
    ''' </summary>
    Private Sub tbSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbSearch.Click
        If cbAutoHideKeyboard.Checked = True Then
            tampilkanKibod()
        End If
        If tbSearch.Text = "Search..." Then
            tbSearch.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' A key press on a physical keyboard hides the on-screen keyboard again while auto-hide is on.
    ''' </summary>
    Private Sub tbSearch_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles tbSearch.KeyDown
        If cbAutoHideKeyboard.Checked = True Then
            sembunyikanKibod()
        End If
        Player.waktutampil = 50
    End Sub

    Private Sub tbSearch_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbSearch.TextChanged
        ' Typing behind the placeholder, for example "Search...abc" (length 12, more than 9),
        ' strips the placeholder and leaves "abc". That assignment raises TextChanged again, and
        ' on the second pass the strip is skipped and only the filter runs.
        If tbSearch.Text.StartsWith("Search...") And tbSearch.TextLength > 9 Then
            tbSearch.Text = tbSearch.Text.Replace("Search...", "")
        End If
        filterDGAll()
    End Sub

    ''' <summary>
    ''' In the library view, the search text must appear in Judul or Penyanyi. Each filter label,
    ''' with its prefix removed, must appear in Bahasa, Genre or Path. An empty label gives LIKE
    ''' '%%', which matches any non-null value. For example, the label "Bahasa : Jawa" with search
    ''' "cinta" gives (Judul LIKE '%cinta%' OR Penyanyi Like '%cinta%') AND (Bahasa Like '%Jawa%'
    ''' AND …).
    ''' </summary>
    Private Sub filterDGAll()
        ' Brackets and "*" are removed and "%" is dropped below, so typed text cannot change the
        ' LIKE pattern. Single quotes are doubled so they stay inside the string literal.
        Dim txt As String = tbSearch.Text.Replace("[", "").Replace("]", "").Replace("*", "")
        ' When the box still shows the placeholder, no filter is built and the current RowFilter
        ' stays in place.
        If tbSearch.Text <> "Search..." Then
            If dgAll.Visible = True Then
                ' The view is left alone until the table exists and has rows.
                If Background.cfg.dtJaldaLia Is Nothing = False Then
                    If Background.cfg.dtJaldaLia.Rows.Count > 0 Then
                        Background.cfg.dvJaldaLia.RowFilter = "(" _
                            & "Judul LIKE '%" & txt.Replace("'", "''").Replace("%", "") & "%' OR " _
                            & "Penyanyi Like '%" & txt.Replace("'", "''").Replace("%", "") & "%') AND (" _
                            & "Bahasa Like '%" & lblFilterBahasa.Text.Replace("'", "''").Replace("Bahasa : ", "") & "%' AND " _
                            & "Genre Like '%" & lblFilterKategori.Text.Replace("'", "''").Replace("Kategori : ", "") & "%' AND " _
                            & "Path Like '%" & lblFilterFolder.Text.Replace("'", "''").Replace("Folder : ", "") & "%')"
                    End If
                End If
            Else
                ' When the library grid is hidden, the filter goes to dvDownload instead, and all
                ' four terms there test the Judul column.
                If Background.cfg.dtDownload Is Nothing = False Then
                    If Background.cfg.dtDownload.Rows.Count > 0 Then
                        Background.cfg.dvDownload.RowFilter = "(" _
                        & "Judul LIKE '%" & txt.Replace("'", "''").Replace("%", "") & "%') AND (" _
                        & "Judul Like '%" & lblFilterBahasa.Text.Replace("'", "''").Replace("Bahasa : ", "") & "%' AND " _
                        & "Judul Like '%" & lblFilterKategori.Text.Replace("'", "''").Replace("Kategori : ", "") & "%' AND " _
                        & "Judul Like '%" & lblFilterFolder.Text.Replace("'", "''").Replace("Folder : ", "") & "%')"
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Setting the placeholder raises TextChanged, but filterDGAll skips the placeholder, so the
    ''' library filter is reset here directly. Judul LIKE '%' shows every row that has a title.
    ''' </summary>
    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        tbSearch.Text = "Search..."
        lblFilterBahasa.Text = ""
        lblFilterKategori.Text = ""
        lblFilterFolder.Text = ""
        Background.cfg.dvJaldaLia.RowFilter = "Judul LIKE '%'"
    End Sub

    Private Sub btClearPlaylist_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btClearPlaylist.Click
        ' Empties the whole queue in the table at once.
        Background.cfg.dtPlayList.Rows.Clear()
    End Sub

    ''' <summary>
    ''' Only the row of the first selected cell is removed, even when several cells are selected.
    ''' </summary>
    Private Sub btnDelPlayList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelPlayList.Click
        If dgPlayList.RowCount > 0 Then
            If dgPlayList.SelectedCells.Count > 0 Then
                If dgPlayList.SelectedCells.Item(0).RowIndex > -1 Then
                    dgPlayList.Rows.RemoveAt(dgPlayList.SelectedCells.Item(0).RowIndex)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Moving down swaps the title and path values of the selected row and the row below it, then
    ''' selects the lower row so the selection follows the song. For example, with row 2 of 5
    ''' selected, rows 2 and 3 trade values and row 3 becomes selected. The guard keeps the last row
    ''' from moving past the end.
    ''' </summary>
    Private Sub btnMoveDown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMoveDown.Click
        If dgPlayList.RowCount > 1 Then
            If dgPlayList.SelectedCells.Count > 0 Then
                If dgPlayList.SelectedCells.Item(0).RowIndex > -1 Then
                    If dgPlayList.SelectedCells.Item(0).RowIndex < dgPlayList.RowCount - 1 Then
                        Dim j As String = dgPlayList.Item(0, dgPlayList.SelectedCells.Item(0).RowIndex + 1).Value
                        Dim p As String = dgPlayList.Item(1, dgPlayList.SelectedCells.Item(0).RowIndex + 1).Value
                        dgPlayList.Item(0, dgPlayList.SelectedCells.Item(0).RowIndex + 1).Value = dgPlayList.Item(0, dgPlayList.SelectedCells.Item(0).RowIndex).Value
                        dgPlayList.Item(1, dgPlayList.SelectedCells.Item(0).RowIndex + 1).Value = dgPlayList.Item(1, dgPlayList.SelectedCells.Item(0).RowIndex).Value
                        dgPlayList.Item(0, dgPlayList.SelectedCells.Item(0).RowIndex).Value = j
                        dgPlayList.Item(1, dgPlayList.SelectedCells.Item(0).RowIndex).Value = p
                        ' The selection changes only after both swaps, because every line above
                        ' re-reads the selected row index and that index must not move halfway
                        ' through.
                        dgPlayList.Rows.Item(dgPlayList.SelectedCells.Item(0).RowIndex + 1).Selected = True
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Mirror of the move-down handler: the selected row swaps values with the row above it, and
    ''' the first row cannot move up.
    ''' </summary>
    Private Sub btnMoveUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMoveUp.Click
        If dgPlayList.RowCount > 1 Then
            If dgPlayList.SelectedCells.Count > 0 Then
                If dgPlayList.SelectedCells.Item(0).RowIndex > -1 Then
                    If dgPlayList.SelectedCells.Item(0).RowIndex > 0 Then
                        Dim j As String = dgPlayList.Item(0, dgPlayList.SelectedCells.Item(0).RowIndex - 1).Value
                        Dim p As String = dgPlayList.Item(1, dgPlayList.SelectedCells.Item(0).RowIndex - 1).Value
                        dgPlayList.Item(0, dgPlayList.SelectedCells.Item(0).RowIndex - 1).Value = dgPlayList.Item(0, dgPlayList.SelectedCells.Item(0).RowIndex).Value
                        dgPlayList.Item(1, dgPlayList.SelectedCells.Item(0).RowIndex - 1).Value = dgPlayList.Item(1, dgPlayList.SelectedCells.Item(0).RowIndex).Value
                        dgPlayList.Item(0, dgPlayList.SelectedCells.Item(0).RowIndex).Value = j
                        dgPlayList.Item(1, dgPlayList.SelectedCells.Item(0).RowIndex).Value = p
                        dgPlayList.Rows.Item(dgPlayList.SelectedCells.Item(0).RowIndex - 1).Selected = True
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' One handler serves three buttons. All three are reset, the clicked one turns goldenrod, and
    ''' dgAll is sorted descending by its column: tglUpdate for new entries, JlhDimainkan for top
    ''' hits, LastPlay for recent plays. Then the library grid replaces the download grid, and the
    ''' download button's Tag and colour are cleared.
    ''' </summary>
    Private Sub btnKategoriAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRecentPlay.Click, btnTopHits.Click, btnNewEntry.Click
        setBtnTransparant()
        sender.forecolor = Color.Goldenrod
        If sender Is btnNewEntry Then
            dgAll.Sort(dgAll.Columns("tglUpdate"), ComponentModel.ListSortDirection.Descending)
        ElseIf sender Is btnTopHits Then
            dgAll.Sort(dgAll.Columns("JlhDimainkan"), ComponentModel.ListSortDirection.Descending)
        ElseIf sender Is btnRecentPlay Then
            dgAll.Sort(dgAll.Columns("LastPlay"), ComponentModel.ListSortDirection.Descending)
        End If
        dgAll.Visible = True : scrBarAll.maksimum = dgAll.RowCount - 1
        dgDownload.Visible = False
        btnDownload.Tag = ""
        btnDownload.ForeColor = Color.White
    End Sub
    Private Sub setBtnTransparant()
        btnNewEntry.BackgroundImage = Nothing
        btnNewEntry.ForeColor = Color.White
        btnRecentPlay.BackgroundImage = Nothing
        btnRecentPlay.ForeColor = Color.White
        btnTopHits.BackgroundImage = Nothing
        btnTopHits.ForeColor = Color.White
    End Sub

    ''' <summary>
    ''' Shared by two combo boxes, so the chosen value is read from sender.Text. The label is
    ''' right-aligned to the search box's right edge. Stripping the placeholder may run the filter
    ''' through TextChanged, and the explicit call still refilters when the text did not change.
    ''' Focus then moves to whichever grid is visible.
    ''' </summary>
    Private Sub cbBahasa_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbBahasa.SelectedIndexChanged, cbBahasaD.SelectedIndexChanged
        lblFilterBahasa.Text = "Bahasa : " & sender.Text
        lblFilterBahasa.Left = tbSearch.Right - lblFilterBahasa.Width
        tbSearch.Text = tbSearch.Text.Replace("Search...", "")
        filterDGAll()
        If dgAll.Visible = True Then
            dgAll.Focus()
        Else
            dgDownload.Focus()
        End If

    End Sub

    ''' <summary>
    ''' Same steps as the language handler, for the category label that filters Genre.
    ''' </summary>
    Private Sub cbKategori_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbKategori.SelectedIndexChanged, cbKategoriD.SelectedIndexChanged
        lblFilterKategori.Text = "Kategori : " & sender.Text
        lblFilterKategori.Left = tbSearch.Right - lblFilterKategori.Width
        tbSearch.Text = tbSearch.Text.Replace("Search...", "")
        filterDGAll()
        If dgAll.Visible = True Then
            dgAll.Focus()
        Else
            dgDownload.Focus()
        End If

    End Sub
    ''' <summary>
    ''' Same steps again, for the folder label that filters Path.
    ''' </summary>
    Private Sub cbFolder_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbFolder.SelectedIndexChanged, cbFolderD.SelectedIndexChanged
        lblFilterFolder.Text = "Folder : " & sender.Text
        lblFilterFolder.Left = tbSearch.Right - lblFilterFolder.Width
        tbSearch.Text = tbSearch.Text.Replace("Search...", "")
        filterDGAll()
        If dgAll.Visible = True Then
            dgAll.Focus()
        Else
            dgDownload.Focus()
        End If

    End Sub

    ''' <summary>
    ''' Clicking a filter label clears it, which turns its term into LIKE '%%' and lifts that
    ''' filter.
    ''' </summary>
    Private Sub lblFilterBahasa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblFilterBahasa.Click
        lblFilterBahasa.Text = ""
        filterDGAll()
    End Sub

    Private Sub lblFilterKategori_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblFilterKategori.Click
        lblFilterKategori.Text = ""
        filterDGAll()
    End Sub

    Private Sub lblFilterFolder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblFilterFolder.Click
        lblFilterFolder.Text = ""
        filterDGAll()
    End Sub

    ''' <summary>
    ''' Advances the queue. When the lock is on, the first entry is moved to the end, so A, B, C
    ''' becomes B, C, A and the list repeats; this needs at least two rows and a selected cell. When
    ''' the lock is off, the first table row is deleted, so A, B, C becomes B, C.
    ''' </summary>
    Public Sub PushPlaylist()
        If btnLock.Tag = "lock" Then
            If dgPlayList.RowCount > 1 Then
                If dgPlayList.SelectedCells.Count > 0 Then
                    Dim sj As String = dgPlayList.Item(0, 0).Value
                    Dim sp As String = dgPlayList.Item(1, 0).Value
                    dgPlayList.Rows.RemoveAt(0)
                    Background.cfg.dtPlayList.Rows.Add(sj, sp)
                End If
            End If
        Else
            If Background.cfg.dtPlayList.Rows.Count > 0 Then
                Background.cfg.dtPlayList.Rows.RemoveAt(0)
            End If
        End If
    End Sub

    ''' <summary>
    ''' The player timer is stopped while the trackbar is being dragged. On release, the chosen
    ''' value is sent as the new position first, and only then is the timer restarted.
    ''' </summary>
    Private Sub vidTrackBar_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles vidTrackBar.MouseDown
        Player.tmPlayer.Stop()
    End Sub
    Private Sub vidTrackBar_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles vidTrackBar.MouseUp
        Player.setTimePos(vidTrackBar.Value)
        Player.tmPlayer.Start()
    End Sub
    Private Sub vidTrackBar_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles vidTrackBar.MouseMove
        Player.waktutampil = 50
    End Sub

    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        Player.NextVid()
    End Sub

    ''' <summary>
    ''' Rewind jumps to position 0 of the current video.
    ''' </summary>
    Private Sub btnRewind_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRewind.Click
        Player.setTimePos(0)
    End Sub

    Private Sub btnPlay_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPlay.Click
        Player.pausekan()
    End Sub

    ''' <summary>
    ''' Toggles the preview window, owned by this form, but only while dgAll has a selected row.
    ''' </summary>
    Private Sub btnPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPreview.Click
        If dgAll.RowCount > 0 Then
            If dgAll.SelectedCells.Count > 0 Then
                If dgAll.SelectedCells.Item(0).RowIndex > -1 Then
                    If Preview.Visible = True Then
                        Preview.Close()
                    Else
                        Preview.Show(Me)
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Each knob sends its kembalian value to Player only when the mouse is released, not while it
    ''' is being turned.
    ''' </summary>
    Private Sub spinBalance_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles spinBalance.MouseUp
        Player.setBalance(spinBalance.kembalian)
    End Sub

    Private Sub spinVolume_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles spinVolume.MouseUp
        Player.setVolume(spinVolume.kembalian)
    End Sub

    Private Sub spinTranspose_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles spinTranspose.MouseUp
        Player.setTranspose(spinTranspose.kembalian)
    End Sub

    ''' <summary>
    ''' A double-click resets transpose to 0 on both the knob and the player, so the two stay in
    ''' agreement.
    ''' </summary>
    Private Sub spinTranspose_MouseDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles spinTranspose.MouseDoubleClick
        spinTranspose.setHasil(0)
        Player.setTranspose(0)
    End Sub

    Private Sub lblAdmin_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblAdmin.Click
        btnAdmin.PerformClick()
    End Sub

    Private Sub mnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnExit.Click
        Application.Exit()
    End Sub

    ''' <summary>
    ''' The Tag string is the lock state that PushPlaylist reads. Any Tag other than "unlock",
    ''' including an unset one, switches to unlocked.
    ''' </summary>
    Private Sub btnLock_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnLock.Click
        If btnLock.Tag = "unlock" Then
            btnLock.BackgroundImage = My.Resources.Lock
            btnLock.Tag = "lock"
        Else
            btnLock.BackgroundImage = My.Resources.unlock
            btnLock.Tag = "unlock"
        End If
    End Sub

    Private Sub mnVolumeTB_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles mnVolumeTB.KeyDown
        If IsNumeric(e.KeyValue) = False Then
            mnVolumeTB.Text = Strings.Left(mnVolumeTB.Text, mnVolumeTB.TextLength - 1)
        End If
    End Sub
    ''' <summary>
    ''' Numeric text from 0 to 100 is stored in config row 4. Out-of-range text loses its last
    ''' character, for example "150" becomes "15", which is stored on the next key release.
    ''' Non-numeric text, including an empty box, is replaced by "0".
    ''' </summary>
    Private Sub mnVolumeTB_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles mnVolumeTB.KeyUp
        If IsNumeric(mnVolumeTB.Text) = True Then
            If mnVolumeTB.Text < 0 Or mnVolumeTB.Text > 100 Then
                mnVolumeTB.Text = Strings.Left(mnVolumeTB.Text, mnVolumeTB.TextLength - 1)
            Else
                Background.cfg.dtConfig.Rows(4).Item(1) = mnVolumeTB.Text
            End If
        Else
            mnVolumeTB.Text = "0"
        End If
    End Sub

    ''' <summary>
    ''' These five menu items act as a radio group. Each handler below clears all five, checks
    ''' itself and stores its code in config row 5: LEFT "-1", STEREO "0", RIGHT "1", DB "D", last
    ''' setting "L".
    ''' </summary>
    Private Sub unchekVolBalance()
        mnBalanceRIGHT.Checked = False
        mnBalanceSTEREO.Checked = False
        mnBalanceDB.Checked = False
        mnBalanceLEFT.Checked = False
        mnBalanceLastSetting.Checked = False
    End Sub
    Private Sub mnBalanceLEFT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnBalanceLEFT.Click
        unchekVolBalance()
        mnBalanceLEFT.Checked = True
        Background.cfg.dtConfig.Rows(5).Item(1) = "-1"
    End Sub
    Private Sub mnBalanceSTEREO_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnBalanceSTEREO.Click
        unchekVolBalance()
        mnBalanceSTEREO.Checked = True
        Background.cfg.dtConfig.Rows(5).Item(1) = "0"
    End Sub
    Private Sub mnBalanceRIGHT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnBalanceRIGHT.Click
        unchekVolBalance()
        mnBalanceRIGHT.Checked = True
        Background.cfg.dtConfig.Rows(5).Item(1) = "1"
    End Sub
    Private Sub mnBalanceDB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnBalanceDB.Click
        unchekVolBalance()
        mnBalanceDB.Checked = True
        Background.cfg.dtConfig.Rows(5).Item(1) = "D"
    End Sub
    Private Sub mnBalanceLastSetting_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnBalanceLastSetting.Click
        unchekVolBalance()
        mnBalanceLastSetting.Checked = True
        Background.cfg.dtConfig.Rows(5).Item(1) = "L"
    End Sub

    ''' <summary>
    ''' The acceleration items form a radio group stored in config row 1 as "0", "1" or "2". Each
    ''' also sets Player.VidOption: Direct3D output, DirectX output without acceleration, or an
    ''' empty string for hardware.
    ''' </summary>
    Private Sub uncheckAccel()
        mnDirect3D.Checked = False
        mnDirectX.Checked = False
        mnHardware.Checked = False
    End Sub
    Private Sub mnDirect3D_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnDirect3D.Click
        uncheckAccel()
        mnDirect3D.Checked = True
        Background.cfg.dtConfig.Rows(1).Item(1) = "0"
        Player.VidOption = "-vo direct3d "
    End Sub
    Private Sub mnDirectX_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnDirectX.Click
        uncheckAccel()
        mnDirectX.Checked = True
        Background.cfg.dtConfig.Rows(1).Item(1) = "1"
        Player.VidOption = "-vo directx:noaccel "
    End Sub
    Private Sub mnHardware_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnHardware.Click
        uncheckAccel()
        mnHardware.Checked = True
        Background.cfg.dtConfig.Rows(1).Item(1) = "2"
        Player.VidOption = ""
    End Sub

    ''' <summary>
    ''' The quality group is stored in config row 2. The codes do not follow menu order: high is "0"
    ''' with no frame dropping, medium is "1" with "-framedrop", and low is "2" with
    ''' "-hardframedrop".
    ''' </summary>
    Private Sub uncheckQuality()
        mnMedQ.Checked = False
        mnHighQ.Checked = False
        mnLowQ.Checked = False
    End Sub
    Private Sub mnMedQ_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnMedQ.Click
        uncheckQuality()
        mnMedQ.Checked = True
        Background.cfg.dtConfig.Rows(2).Item(1) = "1"
        Player.framedrop = "-framedrop "
    End Sub
    Private Sub mnHighQ_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnHighQ.Click
        uncheckQuality()
        mnHighQ.Checked = True
        Background.cfg.dtConfig.Rows(2).Item(1) = "0"
        Player.framedrop = ""
    End Sub
    Private Sub mnLowQ_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnLowQ.Click
        uncheckQuality()
        mnLowQ.Checked = True
        Background.cfg.dtConfig.Rows(2).Item(1) = "2"
        Player.framedrop = "-hardframedrop "
    End Sub

    ''' <summary>
    ''' Stores this item's Checked state in config row 7 as "1" or "0".
    ''' </summary>
    Private Sub mnSimpanPlaylistExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnSimpanPlaylistExit.Click
        If mnSimpanPlaylistExit.Checked = True Then
            Background.cfg.dtConfig.Rows(7).Item(1) = "1"
        Else
            Background.cfg.dtConfig.Rows(7).Item(1) = "0"
        End If
    End Sub


    Private Sub uncheckRText()
        mnRText1.Checked = False
        mnRText2.Checked = False
        mnRText3.Checked = False
    End Sub
    ''' <summary>
    ''' Every key release writes the whole box text to config row 9; the next two boxes write to
    ''' rows 10 and 11.
    ''' </summary>
    Private Sub mnRTBox1_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles mnRTBox1.KeyUp
        Background.cfg.dtConfig.Rows(9).Item(1) = mnRTBox1.Text
    End Sub
    Private Sub mnRTBox2_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles mnRTBox2.KeyUp
        Background.cfg.dtConfig.Rows(10).Item(1) = mnRTBox2.Text
    End Sub
    Private Sub mnRTBox3_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles mnRTBox3.KeyUp
        Background.cfg.dtConfig.Rows(11).Item(1) = mnRTBox3.Text
    End Sub

    ''' <summary>
    ''' Stores this item's Checked state in config row 6 as "1" or "0".
    ''' </summary>
    Private Sub mnTambahOtomatis_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnTambahOtomatis.Click
        If mnTambahOtomatis.Checked = True Then
            Background.cfg.dtConfig.Rows(6).Item(1) = "1"
        Else
            Background.cfg.dtConfig.Rows(6).Item(1) = "0"
        End If
    End Sub

    ''' <summary>
    ''' Stores this item's Checked state in config row 29 as "1" or "0".
    ''' </summary>
    Private Sub mnSaveDBonExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnSaveDBonExit.Click
        If mnSaveDBonExit.Checked = True Then
            Background.cfg.dtConfig.Rows(29).Item(1) = "1"
        Else
            Background.cfg.dtConfig.Rows(29).Item(1) = "0"
        End If
    End Sub

    ''' <summary>
    ''' The flag goes to row 27. simpanKonfigurasi must run before Application.Restart, because the
    ''' restart ends this process along with its in-memory dtConfig.
    ''' </summary>
    Private Sub mnVidOnSecMonitor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnVidOnSecMonitor.Click
        If mnVidOnSecMonitor.Checked = True Then
            Background.cfg.dtConfig.Rows(27).Item(1) = "1"
        Else
            Background.cfg.dtConfig.Rows(27).Item(1) = "0"
        End If
        Background.cfg.simpanKonfigurasi()
        Application.Restart()
    End Sub

    ''' <summary>
    ''' The primary and secondary options share config row 48: "0" for neither, "1" for primary, "2"
    ''' for secondary. Checking one unchecks the other in code, which does not raise that item's
    ''' Click. Each change is saved and the application restarts.
    ''' </summary>
    Private Sub mnForceSinglePrimer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnForceSinglePrimer.Click
        If mnForceSinglePrimer.Checked = True Then
            mnForceSingleSecunder.Checked = False
            Background.cfg.dtConfig.Rows(48).Item(1) = "1"
        Else
            Background.cfg.dtConfig.Rows(48).Item(1) = "0"
        End If
        Background.cfg.simpanKonfigurasi()
        Application.Restart()
    End Sub

    ''' <summary>
    ''' Mirror of the primary handler. Checking this item stores "2" and clears the primary item,
    ''' and unchecking it stores "0".
    ''' </summary>
    Private Sub mnForceSingleSecunder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnForceSingleSecunder.Click
        If mnForceSingleSecunder.Checked = True Then
            mnForceSinglePrimer.Checked = False
            Background.cfg.dtConfig.Rows(48).Item(1) = "2"
        Else
            Background.cfg.dtConfig.Rows(48).Item(1) = "0"
        End If
        Background.cfg.simpanKonfigurasi()
        Application.Restart()
    End Sub

    Private Sub uncheckVolStartup()
        mnVolResetStartup.Checked = False
        mnVolumeResetDB.Checked = False
        mnVolumeLastSetting.Checked = False
    End Sub

End Class
