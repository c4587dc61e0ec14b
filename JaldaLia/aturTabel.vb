''' <summary>
''' Rebuilds fmData's three filter combo boxes from every row of Background.cfg.dtJaldaLia, adding
''' each distinct upper-cased, trimmed value only once, then blanks the three filter labels.
''' Clearing the boxes first makes repeated calls rebuild the lists instead of appending to them.
''' </summary>
Public Class aturTabel
    Public Sub aturCombo()
        Dim pecah(), pecahKategori() As String

        With fmData
            .cbBahasa.Items.Clear()
            .cbKategori.Items.Clear()
            .cbFolder.Items.Clear()
            For i As Integer = 0 To Background.cfg.dtJaldaLia.Rows.Count - 1
                If Not .cbBahasa.Items.Contains(Background.cfg.dtJaldaLia.Rows(i).Item(3).ToString.ToUpper.Trim) Then
                    .cbBahasa.Items.Add(Background.cfg.dtJaldaLia.Rows(i).Item(3).ToString.ToUpper.Trim)
                End If
                ' Column 4 holds semicolon-separated categories, so "news;Sport" gives NEWS and
                ' SPORT, while a trailing semicolon adds an empty item.
                pecahKategori = Text.RegularExpressions.Regex.Split(Background.cfg.dtJaldaLia.Rows(i).Item(4).ToString.ToUpper.Trim, ";")
                For j As Int16 = 0 To pecahKategori.Count - 1
                    If Not .cbKategori.Items.Contains(pecahKategori(j)) Then
                        .cbKategori.Items.Add(pecahKategori(j))
                    End If
                Next
                ' Each directory segment of column 6 becomes a folder entry, so C:\Data\Film\a.mkv
                ' gives C:, DATA and FILM.
                pecah = Text.RegularExpressions.Regex.Split(System.IO.Path.GetDirectoryName(Background.cfg.dtJaldaLia.Rows(i).Item(6)).ToString.ToUpper.Trim, "\\")
                If pecah.Count > 0 Then
                    For j As Integer = 0 To pecah.Count - 1
                        If Not .cbFolder.Items.Contains(pecah(j)) Then
                            .cbFolder.Items.Add(pecah(j))
                        End If
                    Next
                End If
            Next
            .lblFilterBahasa.Text = ""
            .lblFilterKategori.Text = ""
            .lblFilterFolder.Text = ""
        End With
    End Sub
End Class
