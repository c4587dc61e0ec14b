' Builds and maintains the media library table Background.cfg.dtJaldaLia and stores a few menu
' choices in Background.cfg.dtConfig. parseFile is the common step that turns one file path into a
' library row: it reads title, singer, language and category from the file name, and it adds new
' values to the filter combo boxes. A single file is parsed at once, and a folder without
' subfolders is parsed in one loop on the UI thread. Deep folder and whole-drive scans use two
' BackgroundWorkers and a timer, which share listDirectori, counterCari, listFileBaru and the
' completion flags pencarianselese and pencarianselese2. Optimise, load and save rewrite or extend
' dtJaldaLia in place, and Edit switches dgAll between an editable layout and the normal one.
Imports System.IO
Imports Microsoft.VisualBasic.FileIO

' The Database menu (add a file, a folder or the whole computer; backup, optimise, load, save, edit), the
' start-up volume and transpose items, the main menu's opening and closing, the call and FB buttons and No
' Background.
Partial Public Class fmData
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The three start-up volume handlers write the codes "0", "1" and "2" into the same cell, item
    ''' 1 of dtConfig row 43. After uncheckVolStartup runs, each handler checks only its own item,
    ''' so the ticked item matches the stored code.
    ''' </summary>
    Private Sub mnVolResetStartup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnVolResetStartup.Click
        uncheckVolStartup()
        mnVolResetStartup.Checked = True
        Background.cfg.dtConfig.Rows(43).Item(1) = "0"
    End Sub
    Private Sub mnVolumeResetDB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnVolumeResetDB.Click
        uncheckVolStartup()
        mnVolumeResetDB.Checked = True
        Background.cfg.dtConfig.Rows(43).Item(1) = "1"
    End Sub

    Private Sub mnVolumeLastSetting_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnVolumeLastSetting.Click
        uncheckVolStartup()
        mnVolumeLastSetting.Checked = True
        Background.cfg.dtConfig.Rows(43).Item(1) = "2"
    End Sub

    ''' <summary>
    ''' This condition is the same one used in mnUtama_Opening. On a single screen, or when either
    ''' force-single option is ticked, closing the menu restarts the timer that opening stopped.
    ''' </summary>
    Private Sub mnUtama_Closing(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripDropDownClosingEventArgs) Handles mnUtama.Closing
        If Background.layarnya.jlhLayar = 1 Or mnForceSinglePrimer.Checked Or mnForceSingleSecunder.Checked Then
            Player.tmrNgilang.Start()
        End If
    End Sub

    ''' <summary>
    ''' While the menu is open on a single-screen setup, the timer is stopped and the form is made
    ''' fully opaque. Player.waktutampil is also set to 50, so the timer is not running when the
    ''' menu is in use.
    ''' </summary>
    Private Sub mnUtama_Opening(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles mnUtama.Opening
        If Background.layarnya.jlhLayar = 1 Or mnForceSinglePrimer.Checked Or mnForceSingleSecunder.Checked Then
            Player.tmrNgilang.Stop()
            Me.Opacity = 1
            Player.waktutampil = 50
        End If
    End Sub

    ''' <summary>
    ''' This clears all three transpose items, so that each click handler below can leave exactly
    ''' one of them checked.
    ''' </summary>
    Private Sub uncheckTranspose()
        mnTransposeDB.Checked = False
        mnTransposeNormal.Checked = False
        mnTransposeLastSeting.Checked = False
    End Sub
    ''' <summary>
    ''' The transpose handlers store "0", "1" or "2" in item 1 of dtConfig row 21. The code matches
    ''' the item that is left checked.
    ''' </summary>
    Private Sub mnTransposeNormal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnTransposeNormal.Click
        uncheckTranspose()
        mnTransposeNormal.Checked = True
        Background.cfg.dtConfig.Rows(21).Item(1) = "0"
    End Sub

    Private Sub mnTransposeDB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnTransposeDB.Click
        uncheckTranspose()
        mnTransposeDB.Checked = True
        Background.cfg.dtConfig.Rows(21).Item(1) = "1"
    End Sub

    Private Sub mnTransposeLastSeting_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnTransposeLastSeting.Click
        uncheckTranspose()
        mnTransposeLastSeting.Checked = True
        Background.cfg.dtConfig.Rows(21).Item(1) = "2"
    End Sub

    ''' <summary>
    ''' This adds one chosen file to the playlist. If the path is already in the library, the
    ''' existing row is reused; otherwise the file is first parsed into a new library row.
    ''' </summary>
    Private Sub mnTambahFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnTambahFile.Click
        Dim BrowseFile As Integer
        Dim alamatnya As String = ""
        Dim loadDlg As New OpenFileDialog
        Dim cariSamaan() As DataRow
        loadDlg.Filter = "File Video |*.mpg;*.avi;*.mp3;*.wav;*.mid;*.dat;*.flv;*.wmv;*.mp4;*.3gp;*.m1v;*.m2v;*.mkv;*.mpeg;*.mpe;*.mov;*.vob;*.lvf;*.cdg;*.swf|All Files|*.*"
        BrowseFile = loadDlg.ShowDialog()
        If BrowseFile = DialogResult.OK Then
            alamatnya = loadDlg.FileName.ToString
            ' The path is placed inside a DataTable filter literal, so each apostrophe is doubled.
            ' For example, Rock 'n' Roll.mp3 is matched as 'Rock ''n'' Roll.mp3'.
            cariSamaan = Background.cfg.dtJaldaLia.Select("Path = '" & alamatnya.Replace("'", "''") & "'")
            If cariSamaan.Count <= 0 Then
                parseFile(alamatnya)
                ' parseFile appends its row at the end of dtJaldaLia, so the last row is the one
                ' just created. The playlist row gets "title - singer" from items 1 and 2 and the
                ' path from item 6.
                Background.cfg.dtPlayList.Rows.Add(Background.cfg.dtJaldaLia.Rows(Background.cfg.dtJaldaLia.Rows.Count - 1).Item(1) & " - " & Background.cfg.dtJaldaLia.Rows(Background.cfg.dtJaldaLia.Rows.Count - 1).Item(2), Background.cfg.dtJaldaLia.Rows(Background.cfg.dtJaldaLia.Rows.Count - 1).Item(6))
            Else
                ' For a path already in the library, the first matching row supplies the same
                ' title, singer and path fields.
                Background.cfg.dtPlayList.Rows.Add(cariSamaan(0).Item(1) & " - " & cariSamaan(0).Item(2), cariSamaan(0).Item(6))
            End If
        End If
    End Sub

    ''' <summary>
    ''' This turns a file path into one new dtJaldaLia row, and does nothing if the path is already
    ''' present. Callers include the single-file handler, the top-level folder loop and tmLoadHDD.
    ''' All of them run on the UI thread, which lets this method add items to cbBahasa, cbKategori
    ''' and cbFolder.
    ''' </summary>
    Public Sub parseFile(ByVal alamatna As String)
        Dim audioExt() As String = {".mp3", ".mid", ".wav", ".mpe", ".flac"} ' ada tambahan Extention untuk audio
        Dim singer As String = ""
        Dim bahasa As String = ""
        Dim kategori As String = ""
        Dim cariSamaan() As DataRow
        Dim folderPath() As String
        Dim pemisahTitle() As String
        Dim pemisahan As String
        Dim pemisahTitle2() As String
        Dim judulnya, singerTitle, bahasaTitle, kategoriTitle As String
        Dim CreationDate As Date
        Dim extFile, vA, pLayar As String

        ' This guard makes repeated scans of the same folders add no duplicate rows. The
        ' apostrophes are escaped the same way as in mnTambahFile_Click.
        cariSamaan = Background.cfg.dtJaldaLia.Select("Path = '" & alamatna.Replace("'", "''") & "'")
        If cariSamaan.Count <= 0 Then
            judulnya = Path.GetFileNameWithoutExtension(alamatna)  'ambil nama file tanpa ext
            pemisahan = ""

            pemisahTitle = System.Text.RegularExpressions.Regex.Split(judulnya, "_") ' kalau tidak ada bagian akan mengembailikan array string 1 element atau bagian pertama string
            judulnya = judulnya.Trim() ' Membuang spasi di awal atau di akhir
            Dim judulAsli = judulnya
            ' One leading separator character is dropped so that a name such as "-Title-Singer"
            ' does not split into an empty first field. Only the first character is removed.
            If judulnya.StartsWith("-") Or judulnya.StartsWith("_") Or judulnya.StartsWith("#") Or judulnya.StartsWith(";") Or judulnya.StartsWith("$") Then
                judulnya = judulnya.Remove(0, 1)
            End If
            ' The separators are tried in a fixed order: underscore, hash, hyphen, semicolon,
            ' dollar, comma. The first one that gives two or more parts is used. Regex.Split
            ' returns a single element when nothing matches, so "a-b_c" splits on "_" into "a-b"
            ' and "c".
            pemisahTitle2 = System.Text.RegularExpressions.Regex.Split(judulnya, "_")
            If pemisahTitle2.Count >= 2 Then
                pemisahan = "_"
            Else
                pemisahTitle2 = System.Text.RegularExpressions.Regex.Split(judulnya, "#")
                If pemisahTitle2.Count >= 2 Then
                    pemisahan = "#"
                Else
                    pemisahTitle2 = System.Text.RegularExpressions.Regex.Split(judulnya, "-")
                    If pemisahTitle2.Count >= 2 Then
                        pemisahan = "-"
                    Else
                        pemisahTitle2 = System.Text.RegularExpressions.Regex.Split(judulnya, ";")
                        If pemisahTitle2.Count >= 2 Then
                            pemisahan = ";"
                        Else
                            ' "$" is a regular-expression anchor, so it is escaped to split on the
                            ' literal character.
                            pemisahTitle2 = System.Text.RegularExpressions.Regex.Split(judulnya, "\$")
                            If pemisahTitle2.Count >= 2 Then
                                pemisahan = "$"
                            Else
                                pemisahTitle2 = System.Text.RegularExpressions.Regex.Split(judulnya, ",")
                                If pemisahTitle2.Count >= 2 Then
                                    pemisahan = ","
                                End If
                            End If
                        End If
                    End If
                End If
            End If

            ' Singer, language and category start as empty strings. They keep that value when the
            ' name has too few fields.
            bahasaTitle = bahasa
            kategoriTitle = kategori
            singerTitle = singer
            ' The fields are taken in order: title, singer, language, category. Parts beyond the
            ' fourth are ignored. For example, "my song_some singer_english_pop" gives title "my
            ' song", singer "some singer", language "english" and category "pop".
            If pemisahTitle2.Count > 3 Then
                judulnya = pemisahTitle2(0)
                singerTitle = pemisahTitle2(1)
                bahasaTitle = pemisahTitle2(2)
                kategoriTitle = pemisahTitle2(3)
            ElseIf pemisahTitle2.Count > 2 Then
                judulnya = pemisahTitle2(0)
                singerTitle = pemisahTitle2(1)
                bahasaTitle = pemisahTitle2(2)
            ElseIf pemisahTitle2.Count > 1 Then
                judulnya = pemisahTitle2(0)
                singerTitle = pemisahTitle2(1)
            Else
                ' When no separator matched, the title falls back to the trimmed name as it was
                ' before the leading character was removed.
                judulnya = judulAsli
                singerTitle = singer
                bahasaTitle = bahasa
                kategoriTitle = kategori
            End If

            judulnya = judulnya.Trim
            ' ProperCase capitalises each word, so "MY SONG" and "my song" both become "My Song".
            judulnya = StrConv(judulnya, VbStrConv.ProperCase)
            singerTitle = singerTitle.Trim
            singerTitle = StrConv(singerTitle, VbStrConv.ProperCase)
            bahasaTitle = bahasaTitle.Trim
            bahasaTitle = StrConv(bahasaTitle, VbStrConv.ProperCase)
            kategoriTitle = kategoriTitle.Trim
            kategoriTitle = StrConv(kategoriTitle, VbStrConv.ProperCase)

            ' A name such as "__Singer" loses one underscore and then splits into "" and "Singer".
            ' The empty title is replaced by the singer, giving "Singer".
            If judulnya.Length = 0 Then
                judulnya = singerTitle
            End If
            ' A field of zero or one character is reset to its empty default. In "Song_A", for
            ' example, the singer "A" becomes "".
            If singerTitle.Length <= 1 Then
                singerTitle = singer
            End If
            If bahasaTitle.Length <= 1 Then
                bahasaTitle = bahasa
            End If
            If kategoriTitle.Length <= 1 Then
                kategoriTitle = kategori
            End If
            ' The file's creation time is read from disk. If the file cannot be read, an exception
            ' is raised here, before any row is added.
            CreationDate = System.IO.File.GetCreationTime(alamatna)
            extFile = Path.GetExtension(alamatna)
            vA = "Video"
            pLayar = "-1"
            ' Contains compares the extension exactly as GetExtension returns it. A listed
            ' extension marks the row as Audio with "0" as its screen value; anything else is
            ' Video with "-1".
            If audioExt.Contains(extFile) Then
                vA = "Audio"
                pLayar = "0"
            End If
            ' Each distinct language and category, including the empty default, is added to its
            ' filter combo box once.
            If Not cbBahasa.Items.Contains(bahasaTitle) Then
                cbBahasa.Items.Add(bahasaTitle)
            End If
            If Not cbKategori.Items.Contains(kategoriTitle) Then
                cbKategori.Items.Add(kategoriTitle)
            End If

            ' fill up data parent folder to combobox filter folder
            folderPath = System.Text.RegularExpressions.Regex.Split(Path.GetDirectoryName(alamatna.ToUpper.Trim), "\\")
            If folderPath.Count > 0 Then
                ' The directory is upper-cased and split on backslashes, and each segment is added
                ' once. For example, D:\Music\Pop\x.mp3 adds "D:", "MUSIC" and "POP".
                For a As Integer = 0 To folderPath.Count - 1
                    If Not cbFolder.Items.Contains(folderPath(a)) Then
                        cbFolder.Items.Add(folderPath(a))
                    End If
                Next
            End If
            ' These 26 values must stay in the column order of dtJaldaLia: 1 title, 2 singer, 3
            ' language, 4 category, 6 path, 21 Reserved. Loading a database also requires exactly
            ' 26 columns. The fixed yyyy-MM-dd HH:mm:ss format sorts chronologically as text.
            Background.cfg.dtJaldaLia.Rows.Add("", judulnya, singerTitle, bahasaTitle, kategoriTitle, judulnya, alamatna, "", "", "", "", "20", pLayar, "0", "0", "0", "0", "0", Now.ToString("yyyy-MM-dd HH:mm:ss"), CreationDate.ToString("yyyy-MM-dd HH:mm:ss"), "0", "0", "0", "0", extFile, vA)

        End If

    End Sub
    ''' <summary>
    ''' This asks whether subfolders are included, then picks a folder. Without subfolders the files
    ''' are parsed directly. With subfolders the background pipeline is started.
    ''' </summary>
    Private Sub mnTambahFolder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnTambahFolder.Click
        Dim dialoginclsubFolder As MsgBoxResult
        Dim filenya As String
        dialoginclsubFolder = MsgBox("Pencarian termasuk sub folder?", MsgBoxStyle.YesNo, "Sub Direktori")

        If dialoginclsubFolder = MsgBoxResult.Yes Or dialoginclsubFolder = MsgBoxResult.No Then
            If dialoginclsubFolder = MsgBoxResult.Yes Then
                inclSubFolder = True
            Else
                inclSubFolder = False
            End If
            Dim loadFolder As New FolderBrowserDialog()
            ' The dialog result is not checked. A new dialog that is cancelled leaves SelectedPath
            ' empty, and the empty check below then ends the handler.
            loadFolder.ShowDialog()
            folderInit = loadFolder.SelectedPath.ToString
            If Not folderInit = "" Then
                If inclSubFolder Then
                    If Not bgwIncludeSubFolder.IsBusy Then
                        ' The search runs as a pipeline. bgwIncludeSubFolder collects folders into
                        ' listDirectori, bgwListFiles moves their files into listFileBaru, and
                        ' tmLoadHDD parses one file per tick on the UI thread, where parseFile can
                        ' update the combo boxes.
                        listDirectori.Clear()
                        ' The chosen folder is the only seed of the walk. counterCari starts at 0,
                        ' so the walk expands it first.
                        listDirectori.Add(folderInit)
                        counterCari = 0
                        bgwIncludeSubFolder.RunWorkerAsync()
                    End If
                    If Not bgwListFiles.IsBusy Then
                        bgwListFiles.RunWorkerAsync()
                    End If
                    ' Both completion flags are cleared so that bgwListFiles keeps polling and
                    ' tmLoadHDD keeps running until the completion events of this run set them
                    ' again.
                    pencarianselese = False
                    pencarianselese2 = False
                    ' The grid is sorted ascending while the load runs. tmLoadHDD_Tick re-sorts it
                    ' descending on the same column when the load is done.
                    dgAll.Sort(dgAll.Columns("tglUpdate"), ComponentModel.ListSortDirection.Ascending)
                    tmLoadHDD.Start()
                Else
                    ' This branch reads only the chosen folder's own files, without the background
                    ' queue. It runs synchronously, so the UI waits until every matching file is
                    ' parsed.
                    For Each filenya In My.Computer.FileSystem.GetFiles _
                    (folderInit, _
                     FileIO.SearchOption.SearchTopLevelOnly, "*.dat", "*.mpg", "*.avi", "*.mp3", "*.mid", "*.wav", "*.wmv", "*.flv", "*.mp4", "*.3gp", "*.m1v", "*.m2v", "*.mkv", "*.mpeg", "*.mpe", "*.mov", "*.vob", "*.lvf", "*.cdg", "*.flac")
                        Try
                            parseFile(filenya)
                            ' fileKetemu counts only files that parseFile handled without an
                            ' exception. A failing file shows its exception text and the loop
                            ' moves on to the next file.
                            fileKetemu = fileKetemu + 1
                        Catch ex As Exception
                            MsgBox(ex.ToString)
                        End Try
                    Next
                End If
            End If
        End If
    End Sub

    Private Sub bgwIncludeSubFolder_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bgwIncludeSubFolder.DoWork
        Dim cariSubFolder As String

        ' Breadth-first walk: listDirectori grows while it is read, and counterCari is the index
        ' of the next folder to expand. bgwListFiles removes the head entry and decrements
        ' counterCari, so the index keeps pointing at the same folder as the list shrinks. Folders
        ' that cannot be read are skipped by the empty Catch. Both workers change the list and the
        ' index under one lock.
        While counterCari < listDirectori.Count
            SyncLock listDirectori
                Try
                    ' Only the immediate subfolders of the current folder are appended. Their own
                    ' subfolders are found when counterCari reaches them later.
                    For Each cariSubFolder In My.Computer.FileSystem.GetDirectories(listDirectori(counterCari), FileIO.SearchOption.SearchTopLevelOnly)
                        listDirectori.Add(cariSubFolder)
                    Next
                Catch
                End Try
                counterCari = counterCari + 1
            End SyncLock
        End While
    End Sub
    Private Sub bgwIncludeSubFolder_RunWorkerCompleted(ByVal sender As System.Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bgwIncludeSubFolder.RunWorkerCompleted
        ' This lets bgwListFiles leave its loop once listDirectori has also been drained.
        pencarianselese = True
    End Sub

    Private Sub tmLoadHDD_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmLoadHDD.Tick
        If listFileBaru.Count > 0 Then
            ' One file per tick keeps the UI responsive while parseFile updates the table and the
            ' combo boxes.
            parseFile(listFileBaru.Item(0))
            SyncLock listFileBaru
                listFileBaru.RemoveAt(0)
            End SyncLock
        Else
            ' Stops only after bgwListFiles has finished and the file queue is empty, so files queued
            ' late are still parsed.
            If pencarianselese2 Then
                tmLoadHDD.Stop()
                dgAll.Sort(dgAll.Columns("tglUpdate"), ComponentModel.ListSortDirection.Descending)
                MsgBox("Pencarian Selesai")
            End If
        End If
    End Sub

    ''' <summary>
    ''' This scans every fixed drive with the same pipeline as a folder search with subfolders. It
    ''' is seeded with the drive roots instead of one chosen folder.
    ''' </summary>
    Private Sub mnTambahKomputer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnTambahKomputer.Click
        Dim allDrives() As DriveInfo
        Dim drive As DriveInfo
        allDrives = DriveInfo.GetDrives()
        ' The queues and completion flags are reset so that leftovers from an earlier scan are not
        ' processed or taken as already finished.
        listHDD.Clear()
        listDirectori.Clear()
        listFileBaru.Clear()
        pencarianselese = False
        pencarianselese2 = False

        For Each drive In allDrives
            ' Only ready fixed drives are added as roots. Removable, network and optical drives,
            ' and drives without media, are skipped.
            If drive.DriveType = IO.DriveType.Fixed And drive.IsReady Then
                listDirectori.Add(drive.Name.ToString)
            End If
        Next

        ' A worker that is still running from an earlier scan is not restarted. It simply
        ' continues on the refilled lists.
        If Not bgwIncludeSubFolder.IsBusy Then
            bgwIncludeSubFolder.RunWorkerAsync()
        End If
        If Not bgwListFiles.IsBusy Then
            bgwListFiles.RunWorkerAsync()
        End If

        dgAll.Sort(dgAll.Columns("tglUpdate"), ComponentModel.ListSortDirection.Ascending)

        tmLoadHDD.Start()
    End Sub
    Private Sub bgwListFiles_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bgwListFiles.DoWork
        Dim isifolder As String

        ' Keeps polling until the folder walk has reported completion and every queued folder has
        ' been emptied into listFileBaru. Only a folder that the walk has already expanded
        ' (counterCari past it) is taken, so its subfolders are not lost.
        While (pencarianselese = False Or listDirectori.Count > 0)
            If listDirectori.Count > 0 And counterCari > 0 Then
                Try
                    ' This reads the files of the head folder only; its subfolders were already
                    ' queued by the walk. If the folder cannot be read, the empty Catch skips it,
                    ' and the folder is still removed below.
                    For Each isifolder In My.Computer.FileSystem.GetFiles _
                    (listDirectori.Item(0),
                     FileIO.SearchOption.SearchTopLevelOnly, "*.dat", "*.mpg", "*.avi", "*.mp3", "*.mid", "*.wav", "*.wmv", "*.flv", "*.mp4", "*.3gp", "*.m1v", "*.m2v", "*.mkv", "*.mpeg", "*.mpe", "*.mov", "*.vob", "*.lvf", "*.cdg", "*.flac")
                        SyncLock listFileBaru
                            listFileBaru.Add(isifolder)
                        End SyncLock
                    Next
                Catch
                End Try
                ' Removing the head and decrementing counterCari together keeps the walk's index
                ' on the same folder. For example, with index 3 over five folders, removing the
                ' first gives index 2 over four.
                SyncLock listDirectori
                    listDirectori.RemoveAt(0)
                    counterCari = counterCari - 1
                End SyncLock
            End If
        End While
    End Sub
    Private Sub bgwListFiles_RunWorkerCompleted(ByVal sender As System.Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bgwListFiles.RunWorkerCompleted
        ' This signals tmLoadHDD that no more files will be queued, so it can stop once
        ' listFileBaru is empty.
        pencarianselese2 = True
    End Sub

    ''' <summary>
    ''' This writes the whole library to a chosen .JaldaLia file through fileKUtabel.keFile, with
    ''' tab as the delimiter. That is the same delimiter mnLoadDB_Click uses for non-csv files.
    ''' </summary>
    Private Sub mnBackupDB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnBackupDB.Click
        Dim saveDlg As New SaveFileDialog
        Dim okenya As DialogResult

        saveDlg.Filter = "Langit DB |*.JaldaLia"
        saveDlg.InitialDirectory = Application.StartupPath & "\JaldaLia\Data"
        saveDlg.RestoreDirectory = True
        okenya = saveDlg.ShowDialog()
        If okenya = DialogResult.OK Then
            Dim csv As New fileKUtabel
            csv.keFile(saveDlg.FileName.ToString, vbTab, Background.cfg.dtJaldaLia)
        End If
    End Sub
    Private Sub mnOptimasiDB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnOptimasiDB.Click
        Dim hasil As MsgBoxResult
        hasil = MsgBox("Proses ini akan menghapus daftar file yang hilang dari database. Lanjutkan?", MsgBoxStyle.OkCancel, "Optimasi Database")

        If hasil = MsgBoxResult.Ok Then
            Dim fileTidakAda As DataTable
            Dim dtBaru As DataTable
            Dim indexTerakhir As Integer
            Dim filehilang As fileKUtabel
            Dim listIdx As New List(Of DataRow)
            Dim pathTerlihat As New List(Of String)

            ' The last index is fixed before the loop. The loop only marks rows and does not
            ' remove them, so the row count stays the same throughout.
            indexTerakhir = Background.cfg.dtJaldaLia.Rows.Count - 1

            Me.Cursor = Cursors.WaitCursor

            fileTidakAda = New Data.DataTable
            fileTidakAda.Columns.Add("No")
            fileTidakAda.Columns.Add("Path")
            ' Rows whose file is missing get "x" in column 21 and are listed. For an existing
            ' path, the first row is kept and later rows with the same path also get "x". For
            ' example, with paths A (exists), B (missing) and A, row B is listed as No 1 and the
            ' second A is dropped without being listed.
            For a As Integer = 0 To indexTerakhir
                If Not File.Exists(Background.cfg.dtJaldaLia.Rows(a).Item(6).ToString) Then ' kalau file tidak ada
                    Background.cfg.dtJaldaLia.Rows(a).Item(21) = "x"
                    fileTidakAda.Rows.Add(fileTidakAda.Rows.Count + 1, Background.cfg.dtJaldaLia.Rows(a).Item(6))

                Else
                    If pathTerlihat.Contains(Background.cfg.dtJaldaLia.Rows(a).Item(6).ToString) Then ' kalau pathnya ada yang sama
                        Background.cfg.dtJaldaLia.Rows(a).Item(21) = "x"
                    Else
                        pathTerlihat.Add(Background.cfg.dtJaldaLia.Rows(a).Item(6).ToString)
                    End If

                End If

            Next
            Dim barisAda() As DataRow = Background.cfg.dtJaldaLia.Select("Reserved <> 'x'")
            ' CopyToDataTable throws on an empty sequence, so when nothing survives, an empty
            ' clone with the same columns is used instead.
            If barisAda.Length > 0 Then
                dtBaru = barisAda.CopyToDataTable
            Else
                dtBaru = Background.cfg.dtJaldaLia.Clone
            End If
            ' Clearing and merging refills the existing DataTable instead of replacing it, so
            ' anything holding a reference to dtJaldaLia keeps seeing the data.
            Background.cfg.dtJaldaLia.Rows.Clear()
            Background.cfg.dtJaldaLia.Merge(dtBaru)

            filehilang = New fileKUtabel
            ' The list of missing files is always written to daftarHilang.txt in My Documents,
            ' tab-separated. It holds only the header line when nothing was missing.
            filehilang.keFile(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\daftarHilang.txt", vbTab, fileTidakAda)
            Me.Cursor = Cursors.Default

        End If

    End Sub

    ''' <summary>
    ''' This reads a saved database and adds it to the current library. A file is merged only when
    ''' it has exactly the 26 columns of dtJaldaLia; otherwise nothing happens and no message is
    ''' shown.
    ''' </summary>
    Private Sub mnLoadDB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnLoadDB.Click
        Dim openDlg As New OpenFileDialog
        Dim okenya As DialogResult

        openDlg.Filter = "Langit Database |*.csv;*.JaldaLia"
        openDlg.InitialDirectory = Application.StartupPath & "\JaldaLia\Data"
        openDlg.RestoreDirectory = True
        okenya = openDlg.ShowDialog()
        If okenya = DialogResult.OK Then
            Dim tbtmp As New DataTable
            Dim bacaLangit As fileKUtabel
            bacaLangit = New fileKUtabel
            ' GetExtension keeps the case, so only a lowercase ".csv" is read with commas. Any
            ' other file, including ".CSV", is read with tabs.
            If Path.GetExtension(openDlg.FileName.ToString) = ".csv" Then
                tbtmp = bacaLangit.keTabel(openDlg.FileName.ToString, ",")
                If tbtmp.Columns.Count = 26 Then
                    Background.cfg.dtJaldaLia.Merge(tbtmp)
                End If
            Else
                tbtmp = bacaLangit.keTabel(openDlg.FileName.ToString, vbTab)
                If tbtmp.Columns.Count = 26 Then
                    Background.cfg.dtJaldaLia.Merge(tbtmp)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Saving is delegated entirely to Background.cfg.simpanJaldaLiaDB.
    ''' </summary>
    Private Sub mnSimpanDB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnSimpanDB.Click
        Background.cfg.simpanJaldaLiaDB()
    End Sub

    ''' <summary>
    ''' The branch follows mnEditDB.Checked as it is when Click runs. The checked branch builds an
    ''' editable grid of columns 1 to 4. The other branch restores the normal read-only view and
    ''' hands the final layout to Background.tampilan.aturDG.
    ''' </summary>
    Private Sub mnEditDB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnEditDB.Click
        Dim fontHead As System.Drawing.Font
        Dim a As Integer
        If dgDownload.Visible Then
            btnDownload.PerformClick()
        End If

        If mnEditDB.Checked Then
            ' The data source is unbound first and rebound after RowTemplate.Height is set. A row
            ' template only affects rows created afterwards, so rebinding makes every row 30
            ' pixels high.
            dgAll.DataSource = Nothing

            dgAll.ColumnHeadersHeight = 30

            ' The font size is half the header height, so 30 / 2 gives a 15-point font for both
            ' headers and rows.
            fontHead = New Drawing.Font(dgAll.DefaultCellStyle.Font.FontFamily.Name, dgAll.ColumnHeadersHeight / 2, dgAll.DefaultCellStyle.Font.Style, Drawing.GraphicsUnit.Point)

            dgAll.ColumnHeadersDefaultCellStyle.Font = fontHead

            dgAll.RowTemplate.Height = 30
            dgAll.RowsDefaultCellStyle.Font = fontHead

            dgAll.DataSource = Background.cfg.dvJaldaLia

            ' All bound columns are hidden and then only columns 1 to 4 are shown. These are the
            ' title, singer, language and category fields, which are the only ones edited here.
            For a = 0 To dgAll.ColumnCount - 1
                dgAll.Columns(a).Visible = False
            Next
            dgAll.Columns(1).Visible = True
            dgAll.Columns(2).Visible = True
            dgAll.Columns(3).Visible = True
            dgAll.Columns(4).Visible = True

            dgAll.EditMode = DataGridViewEditMode.EditOnKeystrokeOrF2
            dgAll.CellBorderStyle = DataGridViewCellBorderStyle.Raised
            dgAll.ColumnHeadersDefaultCellStyle.BackColor = Color.Black
            dgAll.DefaultCellStyle.BackColor = Color.Black
            dgAll.DefaultCellStyle.SelectionBackColor = Color.Brown
            dgAll.AllowUserToResizeColumns = True
            dgAll.AllowUserToOrderColumns = True
            pnlOptionKibod.Enabled = False
            dgAll.SelectionMode = DataGridViewSelectionMode.CellSelect
            dgAll.ClipboardCopyMode = DataGridViewClipboardCopyMode.EnableWithoutHeaderText
            ' On a single-screen setup the tmrNgilang timer is stopped while editing, just as it
            ' is while mnUtama is open. The else branch starts it again.
            If Background.layarnya.jlhLayar = 1 Or mnForceSinglePrimer.Checked Or mnForceSingleSecunder.Checked Then
                Player.tmrNgilang.Stop()
            End If
            dgAll.MultiSelect = True
            scrBarAll.Visible = False

            ' The widths are fractions of the grid width. For a 1000-pixel grid this gives 380,
            ' 200, 200 and 200, which is 20 pixels less than the full width.
            dgAll.Columns(1).Width = 0.4 * dgAll.Width - 20
            dgAll.Columns(2).Width = 0.2 * dgAll.Width
            dgAll.Columns(3).Width = 0.2 * dgAll.Width
            dgAll.Columns(4).Width = 0.2 * dgAll.Width

            lblPetunjuk.Visible = False
        Else
            ' Leaving edit mode hides language and category again and restores read-only,
            ' full-row, single selection.
            dgAll.Columns(3).Visible = False
            dgAll.Columns(4).Visible = False
            dgAll.EditMode = DataGridViewEditMode.EditProgrammatically
            dgAll.CellBorderStyle = DataGridViewCellBorderStyle.None
            dgAll.ColumnHeadersDefaultCellStyle.BackColor = System.Drawing.SystemColors.ControlDarkDark
            dgAll.DefaultCellStyle.BackColor = System.Drawing.SystemColors.ControlDarkDark
            dgAll.DefaultCellStyle.SelectionBackColor = System.Drawing.SystemColors.ControlDarkDark
            pnlOptionKibod.Enabled = True
            dgAll.SelectionMode = DataGridViewSelectionMode.FullRowSelect
            dgAll.MultiSelect = False
            If Background.layarnya.jlhLayar = 1 Or mnForceSinglePrimer.Checked Or mnForceSingleSecunder.Checked Then
                Player.tmrNgilang.Start()
            End If
            scrBarAll.Visible = True
            Background.tampilan.aturDG()
            lblPetunjuk.Visible = True
        End If

    End Sub

    ''' <summary>
    ''' Both this button and btnFB only show a not-connected message. Each label forwards its click
    ''' with PerformClick, so the label and its button share one handler.
    ''' </summary>
    Private Sub btnCallW_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCallW.Click
        MsgBox("Tidak tersambung dengan server...!")
    End Sub

    Private Sub lblCallW_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblCallW.Click
        btnCallW.PerformClick()
    End Sub

    Private Sub btnFB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFB.Click
        MsgBox("Tidak tersambung dengan server...!")
    End Sub

    Private Sub lblFB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblFB.Click
        btnFB.PerformClick()
    End Sub

    ''' <summary>
    ''' This stores an empty string in item 1 of dtConfig row 28 and removes the background image
    ''' from both the Background and Player forms.
    ''' </summary>
    Private Sub mnNoBackground_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnNoBackground.Click
        Background.cfg.dtConfig.Rows(28).Item(1) = ""
        Background.BackgroundImage = Nothing
        Player.BackgroundImage = Nothing
    End Sub

End Class
