Imports System.ComponentModel
Imports System.Net

''' <summary>
''' The main form: a borderless backdrop behind fmData on the control screen. It owns the config and its
''' tables (cfg), the screens (layarnya), the layout helpers, and the song download (dwc). At start it loads
''' the config, places and shows fmData, RunningText and Player; on exit it saves what the options say.
''' </summary>
Public Class Background
    Inherits Form

    Public cfg As Konfigurasi
    Public layarnya As Layar
    Public tabel As aturTabel
    Public tampilan As aturTampilan
    Public WithEvents dwc As New WebClient
    Public donlodInprogress As Boolean = False
    Friend WithEvents pnlBulat As New Panel With {.BackColor = Color.Goldenrod, .Size = New Size(0, 0)}
    ' Mono under X: a window of opacity 0 still takes the mouse, which on Windows passes through it to Player's
    ' video panel (whose handlers then stand for fmData's controls). So there fmData lets the mouse through while it
    ' is see-through; it stays visible, as its grids' Visible, which those handlers read, must say True.
    Private WithEvents tmrTembus As New Timer With {.Interval = 100}
    Private fmDataTembus As Boolean
    Private barisDonlod As DataRow
    Private fileDonlod As String

    Public Sub New()
        FormBorderStyle = FormBorderStyle.None
        StartPosition = FormStartPosition.Manual
        BackColor = Color.Black
        BackgroundImageLayout = ImageLayout.None
        Text = "JaldaLia"
        Controls.Add(pnlBulat)
    End Sub

    Private Sub Background_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        My.Application.ChangeCulture("en-US")
        For Each folder In {"Data", "Temp", "Download", "Tools"}
            Directory.CreateDirectory(Application.StartupPath & "\JaldaLia\" & folder)
        Next
        cfg = New Konfigurasi
        layarnya = New Layar
        tabel = New aturTabel
        tampilan = New aturTampilan

        ' Single mode: fmData over Player on one screen. Dual mode: Player on the video screen, fmData and
        ' this backdrop on the other.
        Dim baris48 = cfg.dtConfig.Rows(48)(1).ToString
        Dim satuLayar = layarnya.jlhLayar = 1 Or baris48 <> "0"
        If satuLayar Then
            Dim layar = If(baris48 = "2" And layarnya.jlhLayar > 1, layarnya.sekunder, Screen.PrimaryScreen)
            Bounds = layar.Bounds
            Player.Bounds = layar.Bounds
        Else
            Dim layarVideo = If(cfg.dtConfig.Rows(27)(1).ToString = "1", layarnya.sekunder, Screen.PrimaryScreen)
            Bounds = If(layarVideo Is Screen.PrimaryScreen, layarnya.sekunder, Screen.PrimaryScreen).Bounds
            Player.Bounds = layarVideo.Bounds
        End If
        fmData.Bounds = Bounds
        RunningText.Left = Player.Left
        RunningText.Width = Player.Width

        sinkronMenu()
        Player.Show(Me)
        RunningText.Show(Player)
        fmData.Show(Player)
        tampilan.awal()
        tampilan.aturDG()
        tabel.aturCombo()
        isiFilterDownload()
        ' Buttons whose art is missing get the blank placeholder (hovering flips a button's image).
        For Each tombol In semuaTombol(fmData)
            If tombol.BackgroundImage Is Nothing Then tombol.BackgroundImage = New Bitmap(My.Resources.Resources.kosong)
        Next
        fmData.cbShowKibod.Checked = cfg.dtConfig.Rows(62)(1).ToString = "1"
        fmData.cbshowkibodklik()
        If cfg.dtConfig.Rows(63)(1).ToString = "1" Then
            fmData.cbAutoHideKeyboard.Checked = True
            fmData.cbautohidekibodklik()
        End If
        terapkanLatar()
        cfg.configOK = True

        If satuLayar Then
            Player.tmrNongol.Start()
            If diMono Then tmrTembus.Start()
        Else
            fmData.Opacity = 1
        End If
        DesktopShortcut.CreateShortcut()
    End Sub

    Private Sub tmrTembus_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles tmrTembus.Tick
        If fmDataTembus = (fmData.Opacity > 0) Then
            fmDataTembus = Not fmDataTembus
            tembusMouse(fmData, fmDataTembus)
        End If
    End Sub

    Private Function semuaTombol(ByVal induk As Control) As IEnumerable(Of Button)
        Return induk.Controls.OfType(Of Button).Concat(induk.Controls.Cast(Of Control).SelectMany(AddressOf semuaTombol))
    End Function

    ''' <summary>Sets fmData's menus and boxes from the config rows.</summary>
    Private Sub sinkronMenu()
        Dim baris = Function(i As Integer) cfg.dtConfig.Rows(i)(1).ToString
        With fmData
            .mnCBBahasa.Items.AddRange({"Indonesia", "English"})
            .mnCBBahasa.SelectedIndex = Math.Max(0, Math.Min(1, Val(baris(0))))
            For Each keluarga In FontFamily.Families
                .mnFontName.Items.Add(keluarga.Name)
            Next
            .mnFontName.SelectedItem = baris(40)
            .mnFontStyle.SelectedIndex = Math.Max(0, Math.Min(.mnFontStyle.Items.Count - 1, Val(baris(41))))
            .mnVolumeTB.Text = baris(4)
            For Each pasangan In {Tuple.Create(9, .mnRTBox1), Tuple.Create(10, .mnRTBox2), Tuple.Create(11, .mnRTBox3)}
                If baris(pasangan.Item1) <> "" Then pasangan.Item2.Text = baris(pasangan.Item1)
            Next
            ' Each row picks one item of its group; the item's own handler writes the row and its setting.
            pilih(baris(1), {"0", "1", "2"}, {.mnDirect3D, .mnDirectX, .mnHardware})
            pilih(baris(2), {"0", "1", "2"}, {.mnHighQ, .mnMedQ, .mnLowQ})
            pilih(baris(5), {"-1", "0", "1", "D", "L"}, {.mnBalanceLEFT, .mnBalanceSTEREO, .mnBalanceRIGHT, .mnBalanceDB, .mnBalanceLastSetting})
            pilih(baris(21), {"0", "1", "2"}, {.mnTransposeNormal, .mnTransposeDB, .mnTransposeLastSeting})
            pilih(baris(43), {"0", "1", "2"}, {.mnVolResetStartup, .mnVolumeResetDB, .mnVolumeLastSetting})
            ' An option that is on is clicked once: its handler checks it and applies it.
            For Each pasangan In {Tuple.Create(6, .mnTambahOtomatis), Tuple.Create(7, .mnSimpanPlaylistExit), Tuple.Create(15, .mnDisableHelp), Tuple.Create(16, .mnDisableFB), Tuple.Create(17, .mnDisableCall), Tuple.Create(18, .mnPasswordProtected), Tuple.Create(29, .mnSaveDBonExit), Tuple.Create(31, .mnRemoteDB)}
                If baris(pasangan.Item1) = "1" Then pasangan.Item2.PerformClick()
            Next
            .mnVidOnSecMonitor.Checked = baris(27) = "1"
            .mnForceSinglePrimer.Checked = baris(48) = "1"
            .mnForceSingleSecunder.Checked = baris(48) = "2"
        End With
    End Sub

    Private Sub pilih(ByVal nilai As String, ByVal nilaiMenu() As String, ByVal menu() As ToolStripMenuItem)
        Dim i = Array.IndexOf(nilaiMenu, nilai)
        If i >= 0 Then menu(i).PerformClick()
    End Sub

    ''' <summary>Row 28: a built-in background (BG01..BG03) or an image file, as the mnBG menus set it.</summary>
    Private Sub terapkanLatar()
        Dim latar = cfg.dtConfig.Rows(28)(1).ToString
        Select Case latar
            Case "BG01" : fmData.mnBG01.PerformClick()
            Case "BG02" : fmData.mnBG02.PerformClick()
            Case "BG03" : fmData.mnBG03.PerformClick()
            Case Else
                If File.Exists(latar) Then
                    Using gambar = Image.FromFile(latar)
                        Player.BackgroundImage = ScaleImage(gambar, Player.Height, Player.Width)
                        BackgroundImage = ScaleImage(gambar, Height, Width)
                    End Using
                    fmData.BackgroundImage = ScaleImage(My.Resources.Resources.BGNA, fmData.Height, fmData.Width)
                End If
        End Select
    End Sub

    ''' <summary>A new image of lebar x tinggi with img stretched into it.</summary>
    Public Function ScaleImage(ByVal img As Image, ByVal tinggi As Integer, ByVal lebar As Integer) As Image
        Dim hasil As New Bitmap(Math.Max(1, lebar), Math.Max(1, tinggi))
        Using g = Graphics.FromImage(hasil)
            g.DrawImage(img, 0, 0, hasil.Width, hasil.Height)
        End Using
        Return hasil
    End Function

    ''' <summary>After fmData's layout changes the hover highlight starts hidden again.</summary>
    Public Sub aturLokasi()
        pnlBulat.Size = New Size(0, 0)
    End Sub

    ''' <summary>The download view's filter lists, from the titles' parts (Judul_Penyanyi_Bahasa_Kategori).</summary>
    Private Sub isiFilterDownload()
        For Each baris As DataRow In cfg.dtDownload.Rows
            Dim bagian = baris(0).ToString.Split("_"c)
            For Each pasangan In {Tuple.Create(1, fmData.cbFolderD), Tuple.Create(2, fmData.cbBahasaD), Tuple.Create(3, fmData.cbKategoriD)}
                If bagian.Length > pasangan.Item1 AndAlso Not pasangan.Item2.Items.Contains(bagian(pasangan.Item1)) Then pasangan.Item2.Items.Add(bagian(pasangan.Item1))
            Next
        Next
    End Sub

    ''' <summary>Downloads the download-list row whose target this is into JaldaLia\Download\Judul.lvf.</summary>
    Public Sub ndonlodLagu(ByVal target As String)
        barisDonlod = cfg.dtDownload.Select("Target = '" & target.Replace("'", "''") & "'").FirstOrDefault()
        If barisDonlod Is Nothing Or donlodInprogress Then Return
        fileDonlod = Application.StartupPath & "\JaldaLia\Download\" & barisDonlod(0) & ".lvf"
        donlodInprogress = True
        barisDonlod(1) = "0 %"
        dwc.DownloadFileAsync(New Uri(target), fileDonlod)
    End Sub

    Private Sub dwc_DownloadProgressChanged(ByVal sender As Object, ByVal e As DownloadProgressChangedEventArgs) Handles dwc.DownloadProgressChanged
        barisDonlod(1) = e.ProgressPercentage & " %"
    End Sub

    Private Sub dwc_DownloadFileCompleted(ByVal sender As Object, ByVal e As AsyncCompletedEventArgs) Handles dwc.DownloadFileCompleted
        If e.Cancelled Or e.Error IsNot Nothing Then
            File.Delete(fileDonlod)
            barisDonlod(1) = "Ready"
        Else
            barisDonlod(1) = "Complete"
        End If
        donlodInprogress = False
        cfg.simpanDownload()
    End Sub

    Private Sub Background_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing
        If cfg Is Nothing Then Return
        cfg.simpanKonfigurasi()
        If cfg.dtConfig.Rows(29)(1).ToString = "1" Then cfg.simpanJaldaLiaDB()
        If cfg.dtConfig.Rows(7)(1).ToString = "1" Then cfg.simpanPlayList()
    End Sub
End Class

''' <summary>The screens: jlhLayar is how many there are.</summary>
Public Class Layar
    Public jlhLayar As Integer = Screen.AllScreens.Length
    Public sekunder As Screen = If(Screen.AllScreens.FirstOrDefault(Function(s) Not s.Primary), Screen.PrimaryScreen)
End Class
