' Mono's DataGridView, seen here: it starts editing a clicked cell even when EditMode is EditProgrammatically,
' and that editing box takes the second click; and it never raises CellContentDoubleClick for text cells.
' So a grid that only the program edits is read-only, and on Mono a double-click on a cell is passed on as the
' double-click on its content that the handlers wait for.
Partial Public Class fmData

    Private Sub fmData_Load_Mono(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Dim grids = {dgAll, dgDownload, dgPlayList}
        For Each grid In grids
            grid.ReadOnly = grid.EditMode = DataGridViewEditMode.EditProgrammatically
        Next
        If Not diMono Then Return
        ' Mono binds a grid again when its window is made, for the hidden download grid when it is first shown, and
        ' that drops the column layout aturDG gave it (seen here): so its window is made now (reading Handle), before aturDG.
        Dim jendela As IntPtr = dgDownload.Handle
        Dim views = {Background.cfg.dvJaldaLia, Background.cfg.dvDownload, Background.cfg.dvPlayList}
        For i = 0 To 2
            Dim grid = grids(i)
            AddHandler views(i).ListChanged, Sub(s, ev) If ev.ListChangedType <> ComponentModel.ListChangedType.ItemChanged And IsHandleCreated Then BeginInvoke(Sub() grid_DataBindingComplete(grid, ev))
        Next
    End Sub

    ' Mono adds a bound grid's rows without RowsAdded, and a sort or a filter first empties the grid (RowsRemoved
    ' with RowCount 0): so there the row-count handlers run again once the grid holds its view's rows.
    Private Sub grid_DataBindingComplete(ByVal sender As Object, ByVal e As EventArgs) Handles dgAll.DataBindingComplete, dgDownload.DataBindingComplete, dgPlayList.DataBindingComplete
        If Not diMono Then Return
        If sender Is dgPlayList Then dgPlayList_RowsAdded(sender, Nothing) Else dgAll_RowsAdded(sender, Nothing)
    End Sub

    Private Sub dgAll_EditModeChanged(ByVal sender As Object, ByVal e As EventArgs) Handles dgAll.EditModeChanged
        dgAll.ReadOnly = dgAll.EditMode = DataGridViewEditMode.EditProgrammatically
    End Sub

    Private Sub grid_CellDoubleClick(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles dgAll.CellDoubleClick, dgDownload.CellDoubleClick, dgPlayList.CellDoubleClick
        If Not diMono Then Return
        If sender Is dgPlayList Then
            dgPlayList_CellContentDoubleClick(sender, e)
        Else
            dgAll_CellContentDoubleClick(sender, e)
        End If
    End Sub

    ' Mono keeps the other rows selected when the code selects a row, also where MultiSelect is off (seen here):
    ' there they are cleared, as on Windows, so that SelectedCells(0) is the row the code just selected.
    Private Sub grid_SelectionChanged(ByVal sender As Object, ByVal e As EventArgs) Handles dgAll.SelectionChanged, dgDownload.SelectionChanged, dgPlayList.SelectionChanged
        If Not diMono OrElse sender.MultiSelect OrElse sender.SelectedRows.Count < 2 Then Return
        Dim baru As DataGridViewRow = sender.SelectedRows(0)
        For Each baris As DataGridViewRow In sender.SelectedRows
            If baris IsNot baru Then baris.Selected = False
        Next
    End Sub

    ' Mono takes a row out of a bound grid and leaves it in the grid's table (seen here), where the code takes queued
    ' songs out of the playlist through its grid: there the table's row goes too, and the grid is filled again.
    Private hapusMono As Boolean

    Private Sub dgPlayList_RowsRemoved_Mono(ByVal sender As Object, ByVal e As DataGridViewRowsRemovedEventArgs) Handles dgPlayList.RowsRemoved
        If Not diMono OrElse hapusMono OrElse e.RowCount <> 1 OrElse dgPlayList.RowCount <> Background.cfg.dvPlayList.Count - 1 Then Return
        hapusMono = True
        Background.cfg.dvPlayList(e.RowIndex).Delete()
        CType(BindingContext(Background.cfg.dvPlayList), CurrencyManager).Refresh()
        hapusMono = False
    End Sub

    ' Mono's FirstDisplayedScrollingRowIndex only keeps the number it is given and scrolls nothing (seen here): there a
    ' grid is scrolled to the bar's row through its own scroll bar, as its mouse wheel does; and after the wheel the
    ' row the grid shows first is written back, so that dgAll_Scroll puts the bar where the list is.
    Private Sub scrBarAll_berubah_Mono() Handles scrBarAll.berubah
        gulirMono(If(dgDownload.Visible, dgDownload, dgAll), scrBarAll.nilainya)
    End Sub

    Private Sub scrBarPlaylist_berubah_Mono() Handles scrBarPlaylist.berubah
        gulirMono(dgPlayList, scrBarPlaylist.nilainya)
    End Sub

    Private Sub gulirMono(ByVal grid As DataGridView, ByVal baris As Integer)
        If Not diMono Or baris >= grid.RowCount Then Return
        Dim bar As ScrollBar = GetType(DataGridView).GetProperty("VerticalScrollBar", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(grid, Nothing)
        grid.FirstDisplayedScrollingRowIndex = baris
        bar.Value = Math.Max(0, Math.Min(bar.Maximum - bar.LargeChange + 1, baris * grid.RowTemplate.Height))
        GetType(DataGridView).GetMethod("OnVScrollBarScroll", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(grid, {bar, New ScrollEventArgs(ScrollEventType.ThumbTrack, bar.Value)})
    End Sub

    Private Sub dgAll_Scroll_Mono(ByVal sender As Object, ByVal e As ScrollEventArgs) Handles dgAll.Scroll, dgDownload.Scroll
        If Not diMono Or e.Type = ScrollEventType.ThumbTrack Then Return
        sender.FirstDisplayedScrollingRowIndex = GetType(DataGridView).GetField("first_row_index", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(sender)
        dgAll_Scroll(sender, e)
    End Sub
End Class
