Imports System.IO 'Untuk Menulis File Teks
Imports System.Text.RegularExpressions 'Melakukan Split data 


Public Class Playlist
    Inherits System.Web.UI.Page

    'Deklarasi tabel untuk list semua lagu
    Protected tabelku As New DataTable

    'Deklarasi tabel untuk playlist
    Protected tabelPlayListku As New DataTable

    'Deklarasi untuk file stream untuk koleksi dan playlist
    Dim FSK As FileStream
    Dim FSP As FileStream


    'Deklarasi untuk streamwriter untuk koleksi dan playlist
    Dim SWK As StreamWriter
    Dim SWP As StreamWriter


    Protected Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        'Teks petunjuk untuk label pencarian
        lbSearch.Text = "(Click the eraser button to clear filter)"

        'Read URL
        Dim perintah As String 'Dapatkan variabel URL

        perintah = Request.QueryString("perintah")

        'Juga handle jika tidak ada perintah
        If (perintah <> String.Empty And perintah <> "") Then
            'Jika perintah berawalan dengan "cari", jalankan prosedur "cari"
            If (perintah.StartsWith("cari")) Then
                'Lihat berapa string setelah "cari" yg merupakan string pencarian
                Dim isiPencarian As String
                isiPencarian = Right(perintah, perintah.Length - 4)
                lbSearch.Text = "Search : " + Server.HtmlEncode(isiPencarian)

                lbSearch.Visible = True
                ibHapusCari.Visible = True

                'Jika perintah berawalan dengan "tambah", jalankan prosedur "tambah"
            ElseIf (perintah.StartsWith("tambah")) Then
                'Lihat juga string setelah "tambah" yaitu URL dari file yang akan ditambah 
                Dim isiTambah As String
                isiTambah = Right(perintah, perintah.Length - 6)

                'Tambahkan file yang ditambah tadi
                tbhPlaylist(isiTambah)

                'Jika perintah berawalan dengan "nav", jalankan prosedur "navigasi", tapi hapus terlebih dahulu string "nav" tersebut
            ElseIf (perintah.StartsWith("nav")) Then

                Dim navke As String
                navke = Right(perintah, perintah.Length - 3)

                navigasi(navke)
            End If

        End If

        'Kita tampilkan terlebih dahulu 
        mbacaList()




    End Sub


    'Untuk inputan mengenai nomor halaman
    Protected Sub navigasi(ByVal navke As String)
        Try
            Dim pFS As New FileStream(Path.GetTempPath() + "langitInstruksi.txt", FileMode.OpenOrCreate, FileAccess.ReadWrite, FileShare.ReadWrite) 'Membuat file teks temp\langitInstruksi.txt jika belum ada, dan jika sudah ada akan diisi oleh string perintah
            pFS.SetLength(0)
            Dim SW As New StreamWriter(pFS)
            SW.Write(navke) 'Simpan data yang akan diubah
            SW.Flush() 'Untuk melakukan clear buffer data
            SW.Close() 'Tutup untuk streamwriter
            pFS.Close() 'Juga Tutup hubungan dengan file teks

            System.Threading.Thread.Sleep(500) 'Delay 0.5 detik

            Response.Redirect("playlist.aspx") 'Redirect page ke playlist
        Catch ex As Exception

        End Try
    End Sub

    'Untuk melakukan penambahan playlist
    Protected Sub tbhPlaylist(ByVal isi As String)
        Try
            Dim pFS As New FileStream(Path.GetTempPath() + "langitInstruksi.txt", FileMode.OpenOrCreate, FileAccess.ReadWrite, FileShare.ReadWrite) 'Membuat file teks temp\langitInstruksi.txt jika belum ada, dan jika sudah ada akan diisi oleh string perintah
            pFS.SetLength(0)
            Dim SW As New StreamWriter(pFS)
            SW.Write(isi) 'Simpan data yang akan diubah
            SW.Flush() 'Untuk melakukan clear buffer data
            SW.Close() 'Tutup untuk streamwriter
            pFS.Close() 'Juga Tutup hubungan dengan file teks

            System.Threading.Thread.Sleep(500) 'Delay 0.5 detik

            Response.Redirect("playlist.aspx") 'Redirect page ke playlist
        Catch ex As Exception

        End Try
    End Sub

    'Untuk memuat daftar di langitKoleksi.txt dan langitPlaylist.txt
    Protected Sub mbacaList()

        tabelku.Clear()

        tabelku.Columns.Add("Judul")
        tabelku.Columns.Add("url")


        'Kita perlu tabel playlist juga
        tabelPlayListku.Clear()
        tabelPlayListku.Columns.Add("Judul")

        If File.Exists(Path.GetTempPath() + "langitKoleksi.txt") Then 'Jika terdapat file (langitkoleksi.txt) pada directory temp\


            'Melakukan copy langitKoleksi.txt menjadi CPYlangitKoleksi.txt
            File.Copy(Path.GetTempPath() + "langitKoleksi.txt", Path.GetTempPath() + "CPYlangitKoleksi.txt", True)

            'Lalu membukanya dan memasukannya ke variabel perpustakaanKu
            Dim perpustakaanKu As String 'Buat variabel penyimpan string
            Dim bacaList As StreamReader
            bacaList = New StreamReader(Path.GetTempPath() + "CPYlangitKoleksi.txt")
            perpustakaanKu = bacaList.ReadToEnd() 'Mari baca daftar yang ada di langitKoleksi.txt
            bacaList.Close()

            'Setelah itu, untuk tampilan, kita pecah datanya per koma
            Dim perpustakaanCacah As String() = Regex.Split(perpustakaanKu, ",")

            Dim iArr As Int16
            For iArr = 0 To perpustakaanCacah.Count - 2 Step 2 'Ingat, elemen ke sekian bermula dari angka nol
                ' Encoded, so an ampersand, hash or space in the path or title stays in the command.
                tabelku.Rows.Add(perpustakaanCacah(iArr), "?perintah=tambah" & Server.UrlEncode(perpustakaanCacah(iArr + 1) & "," & perpustakaanCacah(iArr)))
            Next


        End If


        'Kita perlu membaca file langitPlaylist.txt
        If File.Exists(Path.GetTempPath() + "langitPlaylist.txt") Then

            'Melakukan copy langitPlaylist.txt menjadi CPYlangitPlaylist.txt
            File.Copy(Path.GetTempPath() + "langitPlaylist.txt", Path.GetTempPath() + "CPYlangitPlaylist.txt", True)

            Dim perpustakaanPlaylist As String
            Dim bacaPlayList As StreamReader
            bacaPlayList = New StreamReader(Path.GetTempPath() + "CPYlangitPlaylist.txt")

            perpustakaanPlaylist = bacaPlayList.ReadToEnd()
            bacaPlayList.Close() 'Jangan lupa tutup pembaca file

            'Setelah itu, untuk tampilan, kita pecah datanya per koma
            Dim playListCacah As String() = Regex.Split(perpustakaanPlaylist, ",")

            Dim iArrPL As Int16
            For iArrPL = 0 To playListCacah.Count - 1 'Ingat, elemen ke sekian bermula dari angka nol
                tabelPlayListku.Rows.Add(playListCacah(iArrPL))
            Next

        End If


        hideAll()
        'Tampilkan itu semua isi tabel setelah pemrosesan, dengan memanggil prosedur pengaturan
        aturTampil()


    End Sub

    'Menyembunyikan semua 
    Protected Sub hideAll()

        hl1.Visible = False
        hl2.Visible = False
        hl3.Visible = False
        hl4.Visible = False
        hl5.Visible = False
        hl6.Visible = False
        hl7.Visible = False
        hl8.Visible = False
        hl9.Visible = False
        hl10.Visible = False

        hpl1.Visible = False
        hpl2.Visible = False
        hpl3.Visible = False
        hpl4.Visible = False
        hpl5.Visible = False
        hpl6.Visible = False
        hpl7.Visible = False
        hpl8.Visible = False
        hpl9.Visible = False
        hpl10.Visible = False

    End Sub

    'Pengaturan tampil
    Protected Sub aturTampil()

        'Untuk tabel utama
        Dim hitunganMaxKoleksi As Integer
        hitunganMaxKoleksi = tabelku.Rows.Count()

        'Ada 10 maksimal. Dimulai dari 0-9
        If (hitunganMaxKoleksi > 9) Then
            hl10.Visible = True
            hl10.Text = tabelku.Rows(9).Item(0)
            hl10.NavigateUrl = tabelku.Rows(9).Item(1)
        End If

        If (hitunganMaxKoleksi > 8) Then
            hl9.Visible = True
            hl9.Text = tabelku.Rows(8).Item(0)
            hl9.NavigateUrl = tabelku.Rows(8).Item(1)
        End If

        If (hitunganMaxKoleksi > 7) Then
            hl8.Visible = True
            hl8.Text = tabelku.Rows(7).Item(0)
            hl8.NavigateUrl = tabelku.Rows(7).Item(1)
        End If

        If (hitunganMaxKoleksi > 6) Then
            hl7.Visible = True
            hl7.Text = tabelku.Rows(6).Item(0)
            hl7.NavigateUrl = tabelku.Rows(6).Item(1)
        End If

        If (hitunganMaxKoleksi > 5) Then
            hl6.Visible = True
            hl6.Text = tabelku.Rows(5).Item(0)
            hl6.NavigateUrl = tabelku.Rows(5).Item(1)
        End If

        If (hitunganMaxKoleksi > 4) Then
            hl5.Visible = True
            hl5.Text = tabelku.Rows(4).Item(0)
            hl5.NavigateUrl = tabelku.Rows(4).Item(1)
        End If

        If (hitunganMaxKoleksi > 3) Then
            hl4.Visible = True
            hl4.Text = tabelku.Rows(3).Item(0)
            hl4.NavigateUrl = tabelku.Rows(3).Item(1)
        End If

        If (hitunganMaxKoleksi > 2) Then
            hl3.Visible = True
            hl3.Text = tabelku.Rows(2).Item(0)
            hl3.NavigateUrl = tabelku.Rows(2).Item(1)
        End If

        If (hitunganMaxKoleksi > 1) Then
            hl2.Visible = True
            hl2.Text = tabelku.Rows(1).Item(0)
            hl2.NavigateUrl = tabelku.Rows(1).Item(1)
        End If

        If (hitunganMaxKoleksi > 0) Then
            hl1.Visible = True
            hl1.Text = tabelku.Rows(0).Item(0)
            hl1.NavigateUrl = tabelku.Rows(0).Item(1)
        End If


        'Dan juga untuk tabel playlist
        Dim hitunganMaxPlayList As Integer
        hitunganMaxPlayList = tabelPlayListku.Rows.Count()

        'Ada 10 maksimal. Dimulai dari 0-9
        If (hitunganMaxPlayList > 9) Then
            hpl10.Visible = True
            hpl10.Text = tabelPlayListku.Rows(9).Item(0)
        End If

        If (hitunganMaxPlayList > 8) Then
            hpl9.Visible = True
            hpl9.Text = tabelPlayListku.Rows(8).Item(0)
        End If

        If (hitunganMaxPlayList > 7) Then
            hpl8.Visible = True
            hpl8.Text = tabelPlayListku.Rows(7).Item(0)
        End If

        If (hitunganMaxPlayList > 6) Then
            hpl7.Visible = True
            hpl7.Text = tabelPlayListku.Rows(6).Item(0)
        End If

        If (hitunganMaxPlayList > 5) Then
            hpl6.Visible = True
            hpl6.Text = tabelPlayListku.Rows(5).Item(0)
        End If

        If (hitunganMaxPlayList > 4) Then
            hpl5.Visible = True
            hpl5.Text = tabelPlayListku.Rows(4).Item(0)
        End If

        If (hitunganMaxPlayList > 3) Then
            hpl4.Visible = True
            hpl4.Text = tabelPlayListku.Rows(3).Item(0)
        End If

        If (hitunganMaxPlayList > 2) Then
            hpl3.Visible = True
            hpl3.Text = tabelPlayListku.Rows(2).Item(0)
        End If

        If (hitunganMaxPlayList > 1) Then
            hpl2.Visible = True
            hpl2.Text = tabelPlayListku.Rows(1).Item(0)
        End If

        If (hitunganMaxPlayList > 0) Then
            hpl1.Visible = True
            hpl1.Text = tabelPlayListku.Rows(0).Item(0)
        End If


    End Sub

    'Tombol hapus pada "search"
    Protected Sub ibHapusCari_Click(ByVal sender As System.Object, ByVal e As System.Web.UI.ImageClickEventArgs) Handles ibHapusCari.Click
        'Masih sama dengan button popular
        Try
            'Bisa saja kita akan mengirim memori ke file
            Dim pFS As New FileStream(Path.GetTempPath() + "langitInstruksi.txt", FileMode.OpenOrCreate, FileAccess.ReadWrite, FileShare.ReadWrite) 'Membuat file teks temp\langitInstruksi.txt jika belum ada, dan jika sudah ada akan diisi oleh string perintah
            Try
                pFS.SetLength(0)
            Catch


            End Try
            Dim SW As New StreamWriter(pFS)
            SW.Write("1001") 'Perintah 1001 untuk menghapus filter pencarian
            SW.Flush() 'Untuk melakukan clear buffer data
            SW.Close() 'Tutup untuk streamwriter
            pFS.Close() 'Juga Tutup hubungan dengan file teks

            System.Threading.Thread.Sleep(500) 'Delay 0.5 detik

            Response.Redirect("playlist.aspx") 'Redirect page ke playlist
        Catch

        End Try
    End Sub


    Protected Sub ibKosong_Click(ByVal sender As System.Object, ByVal e As System.Web.UI.ImageClickEventArgs) Handles ibKosong.Click
        'Kita akan bersihkan playlist, kita lewatkan secara perintah
        'Bisa saja kita akan mengirim memori ke file
        Try
            Dim pFS As New FileStream(Path.GetTempPath() + "langitInstruksi.txt", FileMode.OpenOrCreate, FileAccess.ReadWrite, FileShare.ReadWrite) 'Membuat file teks temp\langitInstruksi.txt jika belum ada, dan jika sudah ada akan diisi oleh string perintah
            pFS.SetLength(0)
            Dim SW As New StreamWriter(pFS)
            SW.Write("1002") 'Perintah 1002 untuk mengosongkan playlist
            SW.Flush() 'Untuk melakukan clear buffer data
            SW.Close() 'Tutup untuk streamwriter
            pFS.Close() 'Juga Tutup hubungan dengan file teks

            System.Threading.Thread.Sleep(500) 'Delay 0.5 detik

            Response.Redirect("playlist.aspx") 'Redirect page ke playlist
        Catch

        End Try
    End Sub

    'Mode search 
    Protected Sub tbSearch_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbSearch.TextChanged
        'Dengan handle seperti ini, maka komunikasi akan diulang-ulang

        'Bisa saja kita akan mengirim memori ke file
        Try
            Dim pFS As New FileStream(Path.GetTempPath() + "langitInstruksi.txt", FileMode.OpenOrCreate, FileAccess.ReadWrite, FileShare.ReadWrite) 'Membuat file teks temp\langitInstruksi.txt jika belum ada, dan jika sudah ada akan diisi oleh string perintah
            Try
                'Paksa kosongkan jika ada

                pFS.SetLength(0)

            Catch
            End Try

            Dim SW As New StreamWriter(pFS)

            'Jika diketik, isilah server dengan prefix pencarian dan string

            SW.Write("d4r4m" & tbSearch.Text)


            SW.Flush() 'Untuk melakukan clear buffer data
            SW.Close() 'Tutup untuk streamwriter
            pFS.Close() 'Juga Tutup hubungan dengan file teks
        Catch ex As Exception
        End Try
        System.Threading.Thread.Sleep(500) 'Delay 0.5 detik

        Response.Redirect("playlist.aspx?perintah=cari" & Server.UrlEncode(tbSearch.Text)) ''Redirect dengan perintah
    End Sub


    Protected Sub ibRecent_Click(ByVal sender As System.Object, ByVal e As System.Web.UI.ImageClickEventArgs) Handles ibRecent.Click
        'Bisa saja kita akan mengirim memori ke file
        Try
            Dim pFS As New FileStream(Path.GetTempPath() + "langitInstruksi.txt", FileMode.OpenOrCreate, FileAccess.ReadWrite, FileShare.ReadWrite) 'Membuat file teks temp\langitInstruksi.txt jika belum ada, dan jika sudah ada akan diisi oleh string perintah
            pFS.SetLength(0)
            Dim SW As New StreamWriter(pFS)
            SW.Write("201") 'Maka, index aplikasi akan 201 (untuk sort secara recent)
            SW.Flush() 'Untuk melakukan clear buffer data
            SW.Close() 'Tutup untuk streamwriter
            pFS.Close() 'Juga Tutup hubungan dengan file teks

            System.Threading.Thread.Sleep(500) 'Delay 0.5 detik

            Response.Redirect("playlist.aspx") 'Redirect page ke playlist
        Catch

        End Try
    End Sub

    Protected Sub ibPopular_Click(ByVal sender As System.Object, ByVal e As System.Web.UI.ImageClickEventArgs) Handles ibPopular.Click
        'Bisa saja kita akan mengirim memori ke file
        Try
            Dim pFS As New FileStream(Path.GetTempPath() + "langitInstruksi.txt", FileMode.OpenOrCreate, FileAccess.ReadWrite, FileShare.ReadWrite) 'Membuat file teks temp\langitInstruksi.txt jika belum ada, dan jika sudah ada akan diisi oleh string perintah
            pFS.SetLength(0)
            Dim SW As New StreamWriter(pFS)
            SW.Write("200") 'Maka, index aplikasi akan 200 (untuk sort secara popular)
            SW.Flush() 'Untuk melakukan clear buffer data
            SW.Close() 'Tutup untuk streamwriter
            pFS.Close() 'Juga Tutup hubungan dengan file teks

            System.Threading.Thread.Sleep(500) 'Delay 0.5 detik

            Response.Redirect("playlist.aspx") 'Redirect page ke playlist
        Catch

        End Try
    End Sub

End Class
