' Saves and loads tab-separated playlists, edits the shared song table behind the grid dgAll, and
' writes option flags into the config table. Each edit handler first reads key values from the
' grid rows of the selected cells, then finds rows in Background.cfg.dtJaldaLia with
' DataTable.Select on Path, Judul and Penyanyi. It changes those table rows rather than the grid
' cells, and most handlers then call Background.tabel.aturCombo once. Option handlers write flags
' into fixed row positions of Background.cfg.dtConfig and show, hide or enable matching controls.
' Remote DB can replace the whole song table with a file named in that config table.
Imports System.IO
Imports System.ComponentModel
Imports System.Text.RegularExpressions
' Editing the database in the song list (swap, copy, paste, delete), saving and loading playlists, the
' Options menu and Remote DB.
Partial Public Class fmData
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Writes Background.cfg.dtPlayList to the chosen file through fileKUtabel.keFile, with a tab
    ''' as the separator. Nothing is written if the dialog is cancelled.
    ''' </summary>
    Private Sub mnSimpanPL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnSimpanPL.Click
        Dim vPath As String = ""
        Dim sfdPl As New SaveFileDialog
        ' The dialog opens in the Data folder under the application's start-up folder. The user
        ' can still move to any other folder.
        sfdPl.InitialDirectory = Application.StartupPath & "\JaldaLia\Data"
        sfdPl.Filter = "JaldaLia Playlist | *.jaldaLia"

        If sfdPl.ShowDialog = Windows.Forms.DialogResult.OK Then
            vPath = sfdPl.FileName.ToString
            If vPath <> "" Then
                ' A fileKUtabel instance is made only for this one call and is not kept.
                With New fileKUtabel
                    .keFile(vPath, vbTab, Background.cfg.dtPlayList)
                End With
            End If
        End If
    End Sub

    ''' <summary>
    ''' Reads a tab-separated file into a new table with fileKUtabel.keTabel and adds its rows to
    ''' the current playlist. It does not replace the playlist.
    ''' </summary>
    Private Sub mnLoadPL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnLoadPL.Click
        Dim vPath As String = ""
        Dim ofdPl As New OpenFileDialog
        ofdPl.Filter = "JaldaLia Playlist | *.JaldaLia"
        ofdPl.InitialDirectory = Application.StartupPath & "\JaldaLia\Data"

        If ofdPl.ShowDialog = Windows.Forms.DialogResult.OK Then
            vPath = ofdPl.FileName.ToString
            If vPath <> "" Then

                Dim fkTabel As New fileKUtabel
                Dim dtAll As New DataTable
                ' The empty table created just above is replaced by the table that keTabel
                ' returns.
                dtAll = fkTabel.keTabel(vPath, vbTab)

                ' A file that does not yield exactly two columns is ignored without any message,
                ' and the playlist stays unchanged.
                If dtAll.Columns.Count = 2 Then
                    ' DataTable.Merge appends the loaded rows. Where the tables share a primary
                    ' key, a row with a matching key updates the existing row instead of being
                    ' added.
                    Background.cfg.dtPlayList.Merge(dtAll)
                End If
            End If
        End If
    End Sub

    Private Sub dgAll_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgAll.SizeChanged
        ' dgDownload takes the same position and size as dgAll every time dgAll is resized, so the
        ' two grids always cover the same area.
        dgDownload.Bounds = dgAll.Bounds
    End Sub

    Private Sub RequestCommercialModeToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles RequestCommercialModeToolStripMenuItem.Click
        ' Emailna is shown, owned by this form, only while it is hidden. Further clicks on the
        ' menu item have no effect while it is open.
        If Emailna.Visible = False Then
            Emailna.Show(Me)
        End If
    End Sub

    Private Sub cmsEditDB_Opening(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cmsEditDB.Opening
        ' The edit menu opens only when edit mode (mnEditDB) is checked and at least one cell is
        ' selected. Otherwise the Opening event is cancelled and no menu appears.
        If mnEditDB.Checked = False Or dgAll.SelectedCells.Count <= 0 Then e.Cancel = True
    End Sub

    ''' <summary>
    ''' Swaps the values of table columns 1 and 2 in every song-table row whose Path, Judul and
    ''' Penyanyi match a selected grid row.
    ''' </summary>
    Private Sub cmsSwitchJP_Click(sender As System.Object, e As System.EventArgs) Handles cmsSwitchJP.Click
        Try
            If dgAll.SelectedCells.Count > 0 Then
                Dim liPath As New List(Of String)
                Dim liPenyanyi As New List(Of String)
                Dim liJudul As New List(Of String)
                ' Only selected cells in the same column as the first selected cell are used. This
                ' gives one entry per selected row, even when a block spanning several columns is
                ' selected.
                Dim iKolom As Integer = dgAll.SelectedCells(0).ColumnIndex
                For i As Integer = 0 To dgAll.SelectedCells.Count - 1
                    If dgAll.SelectedCells(i).ColumnIndex = iKolom Then
                        ' Key values come from grid columns 6, 1 and 2 and are matched against the
                        ' table columns named Path, Judul and Penyanyi. All keys are gathered
                        ' before any row is changed, so each lookup uses the values as they stood
                        ' at the click.
                        liPath.Add(dgAll.Item(6, dgAll.SelectedCells(i).RowIndex).Value.ToString)
                        liJudul.Add(dgAll.Item(1, dgAll.SelectedCells(i).RowIndex).Value.ToString)
                        liPenyanyi.Add(dgAll.Item(2, dgAll.SelectedCells(i).RowIndex).Value.ToString)
                    End If
                Next

                Dim dataRow() As DataRow
                Dim j As Integer
                For i As Integer = 0 To liPath.Count - 1
                    ' The filter is a DataTable expression, so single quotes are doubled to keep
                    ' each value inside its quoted literal; square brackets stay, as "=" takes
                    ' them literally. For example, O'Neil becomes 'O''Neil'.
                    dataRow = Background.cfg.dtJaldaLia.Select("Path = '" & liPath(i).Replace("'", "''") _
                                                                & "' AND Judul = '" & liJudul(i).Replace("'", "''") _
                                                                & "' AND Penyanyi = '" & liPenyanyi(i).Replace("'", "''") & "'")

                    ' Every table row that matches all three values gets table columns 1 and 2
                    ' exchanged, so grid rows with identical keys are all changed. An empty (DBNull)
                    ' cell is exchanged like any other value.
                    For j = 0 To dataRow.Count - 1
                        Dim temp As Object = dataRow(j).Item(1)
                        dataRow(j).Item(1) = dataRow(j).Item(2)
                        dataRow(j).Item(2) = temp
                    Next
                Next
                ' aturCombo runs once, after every key has been processed. If an exception occurs,
                ' it is skipped, because control goes straight to the empty Catch.
                Background.tabel.aturCombo()
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Same selection, key gathering and lookup as the other switch handlers, but this one
    ''' exchanges table columns 1 and 3 in each matching row.
    ''' </summary>
    Private Sub cmsSwitchJB_Click(sender As System.Object, e As System.EventArgs) Handles cmsSwitchJB.Click
        Try
            If dgAll.SelectedCells.Count > 0 Then
                Dim liPath As New List(Of String)
                Dim liPenyanyi As New List(Of String)
                Dim liJudul As New List(Of String)
                Dim iKolom As Integer = dgAll.SelectedCells(0).ColumnIndex
                For i As Integer = 0 To dgAll.SelectedCells.Count - 1
                    If dgAll.SelectedCells(i).ColumnIndex = iKolom Then
                        liPath.Add(dgAll.Item(6, dgAll.SelectedCells(i).RowIndex).Value.ToString)
                        liJudul.Add(dgAll.Item(1, dgAll.SelectedCells(i).RowIndex).Value.ToString)
                        liPenyanyi.Add(dgAll.Item(2, dgAll.SelectedCells(i).RowIndex).Value.ToString)
                    End If
                Next

                Dim dataRow() As DataRow
                Dim j As Integer
                For i As Integer = 0 To liPath.Count - 1
                    dataRow = Background.cfg.dtJaldaLia.Select("Path = '" & liPath(i).Replace("'", "''") _
                                                                & "' AND Judul = '" & liJudul(i).Replace("'", "''") _
                                                                & "' AND Penyanyi = '" & liPenyanyi(i).Replace("'", "''") & "'")

                    For j = 0 To dataRow.Count - 1
                        Dim temp As Object = dataRow(j).Item(1)
                        dataRow(j).Item(1) = dataRow(j).Item(3)
                        dataRow(j).Item(3) = temp
                    Next
                Next
                Background.tabel.aturCombo()
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Same selection, key gathering and lookup as the other switch handlers, but this one
    ''' exchanges table columns 1 and 4 in each matching row.
    ''' </summary>
    Private Sub cmsSwitchJK_Click(sender As System.Object, e As System.EventArgs) Handles cmsSwitchJK.Click
        Try
            If dgAll.SelectedCells.Count > 0 Then
                Dim liPath As New List(Of String)
                Dim liPenyanyi As New List(Of String)
                Dim liJudul As New List(Of String)
                Dim iKolom As Integer = dgAll.SelectedCells(0).ColumnIndex
                For i As Integer = 0 To dgAll.SelectedCells.Count - 1
                    If dgAll.SelectedCells(i).ColumnIndex = iKolom Then
                        liPath.Add(dgAll.Item(6, dgAll.SelectedCells(i).RowIndex).Value.ToString)
                        liJudul.Add(dgAll.Item(1, dgAll.SelectedCells(i).RowIndex).Value.ToString)
                        liPenyanyi.Add(dgAll.Item(2, dgAll.SelectedCells(i).RowIndex).Value.ToString)
                    End If
                Next


                Dim dataRow() As DataRow
                Dim j As Integer
                For i As Integer = 0 To liPath.Count - 1
                    dataRow = Background.cfg.dtJaldaLia.Select("Path = '" & liPath(i).Replace("'", "''") _
                                                                & "' AND Judul = '" & liJudul(i).Replace("'", "''") _
                                                                & "' AND Penyanyi = '" & liPenyanyi(i).Replace("'", "''") & "'")

                    For j = 0 To dataRow.Count - 1
                        Dim temp As Object = dataRow(j).Item(1)
                        dataRow(j).Item(1) = dataRow(j).Item(4)
                        dataRow(j).Item(4) = temp
                    Next
                Next
                Background.tabel.aturCombo()
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Same selection, key gathering and lookup as the other switch handlers, but this one
    ''' exchanges table columns 2 and 3 in each matching row.
    ''' </summary>
    Private Sub cmsSwitchPB_Click(sender As System.Object, e As System.EventArgs) Handles cmsSwitchPB.Click
        Try
            If dgAll.SelectedCells.Count > 0 Then
                Dim liPath As New List(Of String)
                Dim liPenyanyi As New List(Of String)
                Dim liJudul As New List(Of String)
                Dim iKolom As Integer = dgAll.SelectedCells(0).ColumnIndex
                For i As Integer = 0 To dgAll.SelectedCells.Count - 1
                    If dgAll.SelectedCells(i).ColumnIndex = iKolom Then
                        liPath.Add(dgAll.Item(6, dgAll.SelectedCells(i).RowIndex).Value.ToString)
                        liJudul.Add(dgAll.Item(1, dgAll.SelectedCells(i).RowIndex).Value.ToString)
                        liPenyanyi.Add(dgAll.Item(2, dgAll.SelectedCells(i).RowIndex).Value.ToString)
                    End If
                Next

                Dim dataRow() As DataRow
                Dim j As Integer
                For i As Integer = 0 To liPath.Count - 1
                    dataRow = Background.cfg.dtJaldaLia.Select("Path = '" & liPath(i).Replace("'", "''") _
                                                                & "' AND Judul = '" & liJudul(i).Replace("'", "''") _
                                                                & "' AND Penyanyi = '" & liPenyanyi(i).Replace("'", "''") & "'")

                    For j = 0 To dataRow.Count - 1
                        Dim temp As Object = dataRow(j).Item(2)
                        dataRow(j).Item(2) = dataRow(j).Item(3)
                        dataRow(j).Item(3) = temp
                    Next
                Next
                Background.tabel.aturCombo()
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Same selection, key gathering and lookup as the other switch handlers, but this one
    ''' exchanges table columns 2 and 4 in each matching row.
    ''' </summary>
    Private Sub cmsSwitchPK_Click(sender As System.Object, e As System.EventArgs) Handles cmsSwitchPK.Click
        Try
            If dgAll.SelectedCells.Count > 0 Then
                Dim liPath As New List(Of String)
                Dim liPenyanyi As New List(Of String)
                Dim liJudul As New List(Of String)
                Dim iKolom As Integer = dgAll.SelectedCells(0).ColumnIndex
                For i As Integer = 0 To dgAll.SelectedCells.Count - 1
                    If dgAll.SelectedCells(i).ColumnIndex = iKolom Then
                        liPath.Add(dgAll.Item(6, dgAll.SelectedCells(i).RowIndex).Value.ToString)
                        liJudul.Add(dgAll.Item(1, dgAll.SelectedCells(i).RowIndex).Value.ToString)
                        liPenyanyi.Add(dgAll.Item(2, dgAll.SelectedCells(i).RowIndex).Value.ToString)
                    End If
                Next

                Dim dataRow() As DataRow
                Dim j As Integer
                For i As Integer = 0 To liPath.Count - 1
                    dataRow = Background.cfg.dtJaldaLia.Select("Path = '" & liPath(i).Replace("'", "''") _
                                                                & "' AND Judul = '" & liJudul(i).Replace("'", "''") _
                                                                & "' AND Penyanyi = '" & liPenyanyi(i).Replace("'", "''") & "'")

                    For j = 0 To dataRow.Count - 1
                        Dim temp As Object = dataRow(j).Item(2)
                        dataRow(j).Item(2) = dataRow(j).Item(4)
                        dataRow(j).Item(4) = temp
                    Next
                Next
                Background.tabel.aturCombo()
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Same selection, key gathering and lookup as the other switch handlers, but this one
    ''' exchanges table columns 3 and 4 in each matching row.
    ''' </summary>
    Private Sub cmsSwitchBK_Click(sender As System.Object, e As System.EventArgs) Handles cmsSwitchBK.Click
        Try
            If dgAll.SelectedCells.Count > 0 Then
                Dim liPath As New List(Of String)
                Dim liPenyanyi As New List(Of String)
                Dim liJudul As New List(Of String)
                Dim iKolom As Integer = dgAll.SelectedCells(0).ColumnIndex
                For i As Integer = 0 To dgAll.SelectedCells.Count - 1
                    If dgAll.SelectedCells(i).ColumnIndex = iKolom Then
                        liPath.Add(dgAll.Item(6, dgAll.SelectedCells(i).RowIndex).Value.ToString)
                        liJudul.Add(dgAll.Item(1, dgAll.SelectedCells(i).RowIndex).Value.ToString)
                        liPenyanyi.Add(dgAll.Item(2, dgAll.SelectedCells(i).RowIndex).Value.ToString)
                    End If
                Next


                Dim dataRow() As DataRow
                Dim j As Integer
                For i As Integer = 0 To liPath.Count - 1
                    dataRow = Background.cfg.dtJaldaLia.Select("Path = '" & liPath(i).Replace("'", "''") _
                                                                & "' AND Judul = '" & liJudul(i).Replace("'", "''") _
                                                                & "' AND Penyanyi = '" & liPenyanyi(i).Replace("'", "''") & "'")

                    For j = 0 To dataRow.Count - 1
                        Dim temp As Object = dataRow(j).Item(3)
                        dataRow(j).Item(3) = dataRow(j).Item(4)
                        dataRow(j).Item(4) = temp
                    Next
                Next
                Background.tabel.aturCombo()
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub cmsCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmsCopy.Click
        ' Only the first entry of SelectedCells is copied, however many cells are selected. An
        ' empty cell leaves the clipboard as it is, as SetText takes no empty text.
        If dgAll.SelectedCells.Count > 0 AndAlso Convert.ToString(dgAll.SelectedCells(0).Value) <> "" Then Clipboard.SetText(dgAll.SelectedCells(0).Value)
    End Sub

    ''' <summary>
    ''' Writes the clipboard text into one column of every song-table row whose key matches a
    ''' selected grid row. The column is the one under the first selected cell.
    ''' </summary>
    Private Sub cmsPaste_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmsPaste.Click
        Try
            If dgAll.SelectedCells.Count > 0 Then
                Dim liPath As New List(Of String)
                Dim liPenyanyi As New List(Of String)
                Dim liJudul As New List(Of String)
                ' iKolom is a grid column index but is used unchanged as the table column index
                ' below. For example, selecting three cells in grid column 3 writes the clipboard
                ' text into table column 3 of every row matching those three keys.
                Dim iKolom As Integer = dgAll.SelectedCells(0).ColumnIndex
                For i As Integer = 0 To dgAll.SelectedCells.Count - 1
                    If dgAll.SelectedCells(i).ColumnIndex = iKolom Then
                        liPath.Add(dgAll.Item(6, dgAll.SelectedCells(i).RowIndex).Value.ToString)
                        liJudul.Add(dgAll.Item(1, dgAll.SelectedCells(i).RowIndex).Value.ToString)
                        liPenyanyi.Add(dgAll.Item(2, dgAll.SelectedCells(i).RowIndex).Value.ToString)
                    End If
                Next

                Dim dataRow() As DataRow
                Dim j As Integer
                For i As Integer = 0 To liPath.Count - 1
                    dataRow = Background.cfg.dtJaldaLia.Select("Path = '" & liPath(i).Replace("'", "''") _
                                                                & "' AND Judul = '" & liJudul(i).Replace("'", "''") _
                                                                & "' AND Penyanyi = '" & liPenyanyi(i).Replace("'", "''") & "'")

                    For j = 0 To dataRow.Count - 1
                        ' Clipboard.GetText returns an empty string when the clipboard holds no
                        ' text, so the target cells are then set to "". The clipboard is read
                        ' again for each row.
                        dataRow(j).Item(iKolom) = Clipboard.GetText
                    Next
                Next
                Background.tabel.aturCombo()
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' After a cell edit, adds new language or category values to the filter combo boxes, so a
    ''' value typed into the grid is offered there at once.
    ''' </summary>
    Private Sub dgAll_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgAll.CellEndEdit
        Try
            If e.ColumnIndex = 3 Then
                ' The value is upper-cased before both the check and the add. Items.Contains
                ' compares exactly, so "pop" and "POP" both map to the single item "POP".
                If Not cbBahasa.Items.Contains(dgAll.Item(e.ColumnIndex, e.RowIndex).Value.ToString.ToUpper) Then
                    cbBahasa.Items.Add(dgAll.Item(e.ColumnIndex, e.RowIndex).Value.ToString.ToUpper)
                End If
            ElseIf e.ColumnIndex = 4 Then
                ' Trim applies to the whole text, not to each piece. For example, "pop; rock"
                ' becomes "POP" and " ROCK", leading space included. An empty cell gives one empty
                ' piece, which can be added as a blank item.
                Dim kategori() As String = Regex.Split(dgAll.Item(e.ColumnIndex, e.RowIndex).Value.ToString.ToUpper.Trim, ";")
                For i As Int16 = 0 To kategori.Count - 1
                    If Not cbKategori.Items.Contains(kategori(i)) Then
                        cbKategori.Items.Add(kategori(i))
                    End If
                Next
            End If
        Catch
            ' If reading the edited cell fails, for example when its Value is Nothing, aturCombo
            ' runs instead of the incremental update above.
            Background.tabel.aturCombo()
        End Try
    End Sub

    ''' <summary>
    ''' Removes from the song table every row that shares the Path of a selected grid row, so
    ''' duplicate entries for the same file are all deleted. Unlike the edits above, it has no Try
    ''' block and no aturCombo call.
    ''' </summary>
    Private Sub cmsDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmsDelete.Click
        If dgAll.SelectedCells.Count > 0 Then
            Dim liPath As New List(Of String)
            Dim iKolom As Integer = dgAll.SelectedCells(0).ColumnIndex
            For i As Integer = 0 To dgAll.SelectedCells.Count - 1
                If dgAll.SelectedCells(i).ColumnIndex = iKolom Then
                    ' All paths are read from the grid before any table row is removed, so the
                    ' removals cannot change which grid cells are read here.
                    liPath.Add(dgAll.Item(6, dgAll.SelectedCells(i).RowIndex).Value.ToString)
                End If
            Next

            Dim dataRows() As DataRow
            For j As Integer = 0 To liPath.Count - 1
                ' Only Path is matched here, unlike the three-value match in the switch and paste
                ' handlers. A path that appears twice in the list finds no rows on its second
                ' pass.
                dataRows = Background.cfg.dtJaldaLia.Select("Path = '" & liPath(j).Replace("'", "''") & "'")
                If dataRows.Count > 0 Then
                    For i As Int16 = 0 To dataRows.Count - 1
                        Background.cfg.dtJaldaLia.Rows.Remove(dataRows(i))
                    Next

                End If
            Next

        End If
    End Sub

    Private Sub mnPasswordProtected_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnPasswordProtected.Click
        ' Config row 18, column 1, holds the flag as the string "1" or "0". The handler reads
        ' Checked as it stands when Click fires. The rows of dtConfig are addressed by position,
        ' so their order must not change.
        If mnPasswordProtected.Checked Then Background.cfg.dtConfig.Rows.Item(18).Item(1) = "1" Else Background.cfg.dtConfig.Rows.Item(18).Item(1) = "0"
    End Sub

    ''' <summary>
    ''' Stores the flag in config row 15 and disables btnLanguage while the flag is set.
    ''' </summary>
    Private Sub mnDisableHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnDisableHelp.Click
        If mnDisableHelp.Checked Then
            Background.cfg.dtConfig.Rows.Item(15).Item(1) = "1"
            btnLanguage.Enabled = False
        Else
            Background.cfg.dtConfig.Rows.Item(15).Item(1) = "0"
            btnLanguage.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Stores the flag in config row 16 and hides btnFB and its label lblFB while the flag is set.
    ''' </summary>
    Private Sub mnDisableFB_Click(sender As System.Object, e As System.EventArgs) Handles mnDisableFB.Click
        If mnDisableFB.Checked Then
            Background.cfg.dtConfig.Rows.Item(16).Item(1) = "1"
            btnFB.Visible = False
            lblFB.Visible = False
        Else
            Background.cfg.dtConfig.Rows.Item(16).Item(1) = "0"
            btnFB.Visible = True
            lblFB.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Stores the flag in config row 17 and hides btnCallW and its label lblCallW while the flag is
    ''' set.
    ''' </summary>
    Private Sub mnDisableCall_Click(sender As System.Object, e As System.EventArgs) Handles mnDisableCall.Click
        If mnDisableCall.Checked Then
            Background.cfg.dtConfig.Rows.Item(17).Item(1) = "1"
            btnCallW.Visible = False
            lblCallW.Visible = False
        Else
            Background.cfg.dtConfig.Rows.Item(17).Item(1) = "0"
            btnCallW.Visible = True
            lblCallW.Visible = True
        End If
    End Sub

    Private Sub mnWInOsk_Click(sender As System.Object, e As System.EventArgs) Handles mnWInOsk.Click
        ' Shell starts cmd.exe, which launches the Windows On-Screen Keyboard (osk) and returns at
        ' once without waiting.
        Shell("cmd.exe /c start osk")
    End Sub

    ''' <summary>
    ''' Turning Remote DB on stores 1 in config row 31 and, if the file whose path is in config row
    ''' 32 exists, replaces the whole song table with that file's rows. Turning it off stores 0 and
    ''' hides the path item, but leaves the song table as it is.
    ''' </summary>
    Private Sub mnRemoteDB_Click(sender As System.Object, e As System.EventArgs) Handles mnRemoteDB.Click
        If mnRemoteDB.Checked Then
            mnRemoteDBLoc.Enabled = True
            mnPathRemoteDB.Visible = True
            ' Unlike the option flags above, this row receives the integer 1 or 0 rather than a
            ' string.
            Background.cfg.dtConfig.Rows(31).Item(1) = 1
            If File.Exists(Background.cfg.dtConfig.Rows(32).Item(1)) Then
                ' Only the file name, without its folder, is shown on the menu item. If the file
                ' does not exist, the item keeps its previous text.
                mnPathRemoteDB.Text = Path.GetFileName(Background.cfg.dtConfig.Rows(32).Item(1))
                Dim dt As New DataTable()
                With New fileKUtabel
                    dt = .keTabel(Background.cfg.dtConfig.Rows(32).Item(1), vbTab)
                    ' The file is loaded only when its column count equals the song table's. On a
                    ' mismatch, the song table is left untouched and dt is not disposed.
                    If Background.cfg.dtJaldaLia.Columns.Count = dt.Columns.Count Then
                        ' Clearing before Merge makes the file's rows replace the table's contents
                        ' rather than being added to them.
                        Background.cfg.dtJaldaLia.Rows.Clear()
                        Background.cfg.dtJaldaLia.Merge(dt)
                        dt.Dispose()
                    End If
                End With
            End If

        Else
            mnRemoteDBLoc.Enabled = False
            Background.cfg.dtConfig.Rows(31).Item(1) = 0
            mnPathRemoteDB.Visible = False
        End If
    End Sub
End Class
