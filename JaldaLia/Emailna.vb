''' <summary>
''' "Request Commercial Mode": the user writes the request, and it goes to the system's mail program as an
''' e-mail to the address the About box shows.
''' </summary>
Public Class Emailna
    Inherits Form

    Public Const alamat As String = "karaoke@mail.example"
    Private ReadOnly tbNama As New TextBox With {.Dock = DockStyle.Top}
    Private ReadOnly tbPesan As New TextBox With {.Dock = DockStyle.Fill, .Multiline = True, .Text = "Saya ingin menggunakan JaldaLia dalam mode komersial."}
    Private WithEvents btnKirim As New Button With {.Dock = DockStyle.Bottom, .Text = "Kirim (" & alamat & ")"}

    Public Sub New()
        Text = "Request Commercial Mode"
        StartPosition = FormStartPosition.CenterScreen
        Size = New Size(420, 300)
        ' The form starts fully transparent and only becomes opaque in Shown, after
        ' Player.tmrNgilang has been stopped in single-screen mode.
        Opacity = 0
        ' Docking is laid out from the last-added control back, so btnKirim takes the bottom
        ' first, then the name label, name box and message label stack down from the top, and
        ' tbPesan, added first, fills whatever is left.
        Controls.AddRange({tbPesan, New Label With {.Dock = DockStyle.Top, .Text = "Pesan:"}, tbNama, New Label With {.Dock = DockStyle.Top, .Text = "Nama / Tempat usaha:"}, btnKirim})
    End Sub

    ''' <summary>
    ''' Both parts are percent-encoded, so spaces and any &amp; or ? in the text cannot break the
    ''' query: a name of "A&amp;B" ends the subject as "A%26B".
    ''' </summary>
    Public Shared Function mailto(ByVal nama As String, ByVal pesan As String) As String
        Return "mailto:" & alamat & "?subject=" & Uri.EscapeDataString("JaldaLia Commercial Mode - " & nama) & "&body=" & Uri.EscapeDataString(pesan)
    End Function

    Private Sub Emailna_Shown(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Shown
        ' The single-screen test here reads the menu items, not config row 48; FormClosed restarts
        ' the same timer under the same test.
        If Background.layarnya.jlhLayar = 1 Or fmData.mnForceSinglePrimer.Checked Or fmData.mnForceSingleSecunder.Checked Then Player.tmrNgilang.Stop()
        Opacity = 1
    End Sub

    Private Sub btnKirim_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnKirim.Click
        Try
            ' A failure to open the mail program ends up in the message below; the form closes
            ' either way.
            bukaAlamat(mailto(tbNama.Text, tbPesan.Text))
        Catch ex As Exception
            MsgBox("Tidak ada program e-mail: kirim permintaan ke " & alamat)
        End Try
        Close()
    End Sub

    Private Sub Emailna_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        If Background.layarnya.jlhLayar = 1 Or fmData.mnForceSinglePrimer.Checked Or fmData.mnForceSingleSecunder.Checked Then Player.tmrNgilang.Start()
    End Sub
End Class
