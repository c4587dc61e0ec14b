''' <summary>
''' Background.cfg: the program's tables (config, song library, playlist, download list, sound effects)
''' and their files under JaldaLia\Data, written and read through fileKUtabel.
''' </summary>
Public Class Konfigurasi
    Public dtConfig As New DataTable
    Public dtJaldaLia As New DataTable
    Public dtPlayList As New DataTable
    Public dtDownload As New DataTable
    Public dtSoundEffect As New DataTable
    ''' <summary>
    ''' Created at the end of New, after the tables are filled, so each view starts out showing the
    ''' loaded rows.
    ''' </summary>
    Public dvJaldaLia, dvDownload, dvPlayList As DataView
    ''' <summary>
    ''' Background sets this to True only at the end of its Load, after the menus and the background
    ''' have been applied from the config.
    ''' </summary>
    Public configOK As Boolean = False

    Public Shared ReadOnly folderData As String = Application.StartupPath & "\JaldaLia\Data\"
    Public Shared ReadOnly fileConfig As String = folderData & "config.jaldaLia"
    Public Shared ReadOnly fileDB As String = folderData & "JaldaLiaDB.jaldaLia"
    Public Shared ReadOnly filePlayList As String = folderData & "playlist.jaldaLia"
    Public Shared ReadOnly fileDownload As String = folderData & "download.jaldaLia"
    Public Shared ReadOnly fileSoundEffect As String = folderData & "soundeffect.jaldaLia"

    ''' <summary>
    ''' This order is both the column order of the library table and its file; muat only merges a
    ''' file with the same number of columns, so changing this list makes an older file load
    ''' nothing.
    ''' </summary>
    Public Shared ReadOnly kolomJaldaLia() As String = {"ID", "Judul", "Penyanyi", "Bahasa", "Genre", "JudulTampil", "Path", "Album", "Tahun", "Pencipta", "Lirik", "Volume", "Balance", "Pitch", "JlhDimainkan", "Rating", "Tempo", "Durasi", "tglUpdate", "tglBuat", "LastPlay", "Reserved", "Reserved2", "Reserved3", "Ekstensi", "Jenis"}

    Private ReadOnly fileKU As New fileKUtabel

    Public Sub New()
        ' 64 rows, the value in column 1; a row the file lacks keeps its default. Row 19 is the admin password.
        dtConfig.Columns.Add("No", GetType(String))
        dtConfig.Columns.Add("Nilai", GetType(String))
        Dim bawaan As New Dictionary(Of Integer, String) From {{0, "0"}, {1, "0"}, {2, "0"}, {4, "20"}, {5, "0"}, {6, "0"}, {7, "0"},
            {15, "0"}, {16, "0"}, {17, "0"}, {18, "0"}, {19, "LANGIT"}, {21, "0"}, {25, "1"}, {27, "0"}, {29, "1"}, {31, "0"},
            {40, SystemFonts.DefaultFont.FontFamily.Name}, {41, "0"}, {43, "0"}, {48, "0"}, {62, "1"}, {63, "0"}}
        ' A missing or unreadable file comes back as a table with no columns, which the
        ' Columns.Count check below treats as nothing saved.
        Dim simpanan = fileKU.keTabel(fileConfig, vbTab)
        For i = 0 To 63
            Dim nilai = If(bawaan.ContainsKey(i), bawaan(i), "")
            ' The file's rows are taken by position, not by their No value: a file with 50 rows
            ' fills rows 0 to 49, and rows 50 to 63 keep their defaults (row 62 "1", row 63 "0",
            ' and "" for rows with no default).
            If simpanan.Columns.Count >= 2 AndAlso i < simpanan.Rows.Count Then nilai = simpanan.Rows(i)(1).ToString
            dtConfig.Rows.Add(i.ToString, nilai)
        Next

        For Each nama In kolomJaldaLia
            dtJaldaLia.Columns.Add(nama, GetType(String))
        Next
        muat(dtJaldaLia, fileDB)
        dtPlayList.Columns.Add("Judul", GetType(String))
        dtPlayList.Columns.Add("Path", GetType(String))
        ' The playlist is read only when row 7 is "1", the same test Background uses before saving
        ' it on exit.
        If dtConfig.Rows(7)(1).ToString = "1" Then muat(dtPlayList, filePlayList)
        dtDownload.Columns.Add("Judul", GetType(String))
        dtDownload.Columns.Add("Status", GetType(String))
        dtDownload.Columns.Add("Target", GetType(String))
        muat(dtDownload, fileDownload)
        dtSoundEffect.Columns.Add("Nama", GetType(String))
        dtSoundEffect.Columns.Add("Path", GetType(String))
        muat(dtSoundEffect, fileSoundEffect)

        dvJaldaLia = New DataView(dtJaldaLia)
        dvDownload = New DataView(dtDownload)
        dvPlayList = New DataView(dtPlayList)
    End Sub

    ''' <summary>Adds the file's rows when its columns are the table's.</summary>
    Private Sub muat(ByVal tabel As DataTable, ByVal namaFile As String)
        Dim dt = fileKU.keTabel(namaFile, vbTab)
        ' Neither table has a primary key, so Merge appends the file's rows rather than matching
        ' them to existing ones.
        If dt.Columns.Count = tabel.Columns.Count Then tabel.Merge(dt)
    End Sub

    Public Sub simpanKonfigurasi()
        ' The file is rewritten whole, with a header of No and Nilai, which keTabel reads back as
        ' the two columns New expects.
        fileKU.keFile(fileConfig, vbTab, dtConfig)
    End Sub

    Public Sub simpanJaldaLiaDB()
        fileKU.keFile(fileDB, vbTab, dtJaldaLia)
    End Sub

    Public Sub simpanPlayList()
        fileKU.keFile(filePlayList, vbTab, dtPlayList)
    End Sub

    Public Sub simpanDownload()
        fileKU.keFile(fileDownload, vbTab, dtDownload)
    End Sub

    ' The designer's captions are language 0 (Bahasa Indonesia); language 1 is English.
    Private Shared ReadOnly english As New Dictionary(Of String, String) From {
        {"mnTambahFile", "Add File"}, {"mnTambahFolder", "Add from Folder"}, {"mnTambahKomputer", "Find All Audio and Video Files on My Computer"},
        {"mnOptimasiDB", "Optimize Database"}, {"mnSimpanDB", "Save Database"}, {"mnKosongkanDB", "Empty Database"},
        {"mnSaveDBonExit", "Save Changes on Exit"}, {"mnTambahOtomatis", "Add Automatically from Database When Playlist Is Empty"},
        {"mnSimpanPL", "Save Playlist"}, {"mnSimpanPlaylistExit", "Save Remaining Playlist on Exit"}, {"mnInterface", "Interface"},
        {"mnBahasa", "Language"}, {"mnNamaFont", "Name"}, {"mnBackground", "Background"}, {"mnBG", "Choose Background"},
        {"mnNoBackground", "No Background"}, {"mnVidOnSecMonitor", "Video on Secondary Monitor"},
        {"mnForceSinglePrimer", "Force Single Monitor (Primary)"}, {"mnForceSingleSecunder", "Force Single Monitor (Secondary)"},
        {"mnVolumeAwal", "Startup Volume"}, {"mnVolResetStartup", "Reset to Startup Volume"}, {"mnVolumeResetDB", "Reset from Database"},
        {"mnVolumeLastSetting", "Last Volume Setting"}, {"mnBalanceLEFT", "Left"}, {"mnBalanceRIGHT", "Right"},
        {"mnBalanceDB", "From Database"}, {"mnBalanceLastSetting", "Last Setting"}, {"mnTransposeNormal", "Reset to Normal (0)"},
        {"mnTransposeDB", "Load from Database"}, {"mnTransposeLastSeting", "Last Setting"}, {"mnHighQ", "High Quality Video"},
        {"mnMedQ", "Sync with Audio"}, {"cbAutoHideKeyboard", "Auto Hide Keyboard"}, {"cbShowKibod", "Show Keyboard"}}
    ''' <summary>
    ''' Holds each item's designer caption, taken the first time it is seen and before the first
    ''' overwrite, so that switching back to language 0 can restore it.
    ''' </summary>
    Private ReadOnly asli As New Dictionary(Of String, String)

    Public Sub terapkanBahasa()
        ' Any value other than "1", including an empty row, gives the designer captions.
        Dim inggris = dtConfig.Rows(0)(1).ToString = "1"
        For Each nama In english.Keys
            ' item is an Object, so Text is resolved at run time for either a Control or a
            ' ToolStripItem; menu items are not controls, which is why cariMenu searches for them
            ' when Find returns nothing.
            Dim item As Object = fmData.Controls.Find(nama, True).FirstOrDefault()
            If item Is Nothing Then item = cariMenu(fmData.mnUtama.Items, nama)
            ' A name that matches nothing on the form is skipped and leaves no entry in asli.
            If item Is Nothing Then Continue For
            If Not asli.ContainsKey(nama) Then asli(nama) = item.Text
            item.Text = If(inggris, english(nama), asli(nama))
        Next
    End Sub

    Private Shared Function cariMenu(ByVal items As ToolStripItemCollection, ByVal nama As String) As ToolStripItem
        For Each item As ToolStripItem In items
            If item.Name = nama Then Return item
            ' The search goes depth-first through the drop-down items and returns the first match;
            ' separators and other items without drop-downs are not searched further.
            Dim anak = If(TypeOf item Is ToolStripDropDownItem, cariMenu(CType(item, ToolStripDropDownItem).DropDownItems, nama), Nothing)
            If anak IsNot Nothing Then Return anak
        Next
        Return Nothing
    End Function
End Class
