Imports System.Text

''' <summary>
''' Text file and DataTable: a header line of column names, then one line a row, fields joined by a separator.
''' </summary>
Public Class fileKUtabel

    Public Sub keFile(ByVal namaFile As String, ByVal pemisah As String, ByVal tabel As DataTable)
        Dim isi As New StringBuilder
        isi.AppendLine(String.Join(pemisah, tabel.Columns.Cast(Of DataColumn).Select(Function(k) k.ColumnName)))
        For Each baris As DataRow In tabel.Rows
            If baris.RowState <> DataRowState.Deleted Then
                isi.AppendLine(String.Join(pemisah, baris.ItemArray.Select(Function(v) If(IsDBNull(v), "", v.ToString))))
            End If
        Next
        File.WriteAllText(namaFile, isi.ToString, Encoding.UTF8)
    End Sub

    ''' <summary>
    ''' A new table of String columns named by the header line; rows stay Added. A missing or unreadable
    ''' file gives an empty table with no columns.
    ''' </summary>
    Public Function keTabel(ByVal namaFile As String, ByVal pemisah As String) As DataTable
        Dim tabel As New DataTable
        Try
            Dim baris = File.ReadAllLines(namaFile, Encoding.UTF8)
            For Each nama In baris(0).Split(pemisah(0))
                tabel.Columns.Add(nama, GetType(String))
            Next
            For i = 1 To baris.Length - 1
                If baris(i) <> "" Then
                    Dim isi = baris(i).Split(pemisah(0))
                    ReDim Preserve isi(tabel.Columns.Count - 1)
                    tabel.Rows.Add(isi)
                End If
            Next
        Catch ex As Exception
            tabel = New DataTable
        End Try
        Return tabel
    End Function
End Class
