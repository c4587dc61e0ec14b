' Mono's DataGridView, seen here: it starts editing a clicked cell even when EditMode is EditProgrammatically,
' and that editing box takes the second click; and it never raises CellContentDoubleClick for text cells.
' So a grid that only the program edits is read-only, and on Mono a double-click on a cell is passed on as the
' double-click on its content that the handlers wait for.
Partial Public Class fmData

    Private Sub fmData_Load_Mono(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        For Each grid In {dgAll, dgDownload, dgPlayList}
            grid.ReadOnly = grid.EditMode = DataGridViewEditMode.EditProgrammatically
        Next
    End Sub

    Private Sub dgAll_EditModeChanged(ByVal sender As Object, ByVal e As EventArgs) Handles dgAll.EditModeChanged
        dgAll.ReadOnly = dgAll.EditMode = DataGridViewEditMode.EditProgrammatically
    End Sub

    Private Sub grid_CellDoubleClick(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles dgAll.CellDoubleClick, dgDownload.CellDoubleClick, dgPlayList.CellDoubleClick
        If Type.GetType("Mono.Runtime") Is Nothing Then Return
        If sender Is dgPlayList Then
            dgPlayList_CellContentDoubleClick(sender, e)
        Else
            dgAll_CellContentDoubleClick(sender, e)
        End If
    End Sub
End Class
