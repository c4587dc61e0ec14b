Imports System.IO
Imports System.Windows.Forms
Imports Xunit
Imports JaldaLia.My

' The song list, the playlist and the download view as the program shows them.
<Collection("JaldaLia")>
Public Class SongListTests

    ''' <summary>
    ''' Makes count playable files by copying one clip into a "many" folder, each with a zero-padded
    ''' title number, for example i = 7 gives "Lagu 07_Penyanyi 7_Indonesia_Pop.mp4"; the padding
    ''' keeps the titles' text order equal to their number order up to 99.
    ''' </summary>
    Private Shared Function Songs(count As Integer) As List(Of String)
        Dim folder = Path.Combine(JaldaLiaApp.Clips, "many")
        Directory.CreateDirectory(folder)
        Dim one = JaldaLiaApp.Clip("Lagu Satu_Penyanyi A_Indonesia_Pop.mp4")
        ' The range starts at 1, so element k of the result is song k + 1: Songs(3)(2) is "Lagu
        ' 03".
        Return Enumerable.Range(1, count).Select(Function(i)
                                                     Dim song = Path.Combine(folder, "Lagu " & i.ToString("00") & "_Penyanyi " & i & "_Indonesia_Pop.mp4")
                                                     ' A file already there is kept, so calls with
                                                     ' different counts return the same path for the same
                                                     ' number, and File.Copy, which throws on an existing
                                                     ' target, runs once per name.
                                                     If Not File.Exists(song) Then File.Copy(one, song)
                                                     Return song
                                                 End Function).ToList()
    End Function

    <Fact>
    Public Sub TheBarScrollsTheListToItsLastSong_HeadersCountTheRows()
        Using app As New JaldaLiaApp()
            app.Ui(Sub() Songs(29).ForEach(AddressOf MyProject.Forms.fmData.parseFile))
            ' The header is polled because its count may lag the parse calls; "JUDUL (29)" shows
            ' that all 29 rows were listed.
            Assert.True(app.WaitFor(Function() MyProject.Forms.fmData.dgAll.Columns(1).HeaderText = "JUDUL (29)"))
            ' The user sees the list before clicking its bar.
            app.Ui(Sub()
                       MyProject.Forms.fmData.dgAll.Refresh()
                       Dim bar = MyProject.Forms.fmData.scrBarAll
                       ' The press lands on the bar's bottom pixel row (y = Height - 1), the end
                       ' farthest from the list's top.
                       JaldaLiaApp.Raise(bar, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, 5, bar.Height - 1, 0))
                   End Sub)
            ' The rows shown, from the grid's top to its bottom, end with the last song.
            Dim shown = app.Ui(Function()
                                   ' Every pixel row of the grid is hit-tested at x = 10; header
                                   ' and empty space give -1 and are dropped, and Distinct keeps
                                   ' the visible rows in top-to-bottom order.
                                   Dim grid = MyProject.Forms.fmData.dgAll
                                   Return Enumerable.Range(0, grid.Height).Select(Function(y) grid.HitTest(10, y).RowIndex).Where(Function(i) i >= 0).Distinct().ToList()
                               End Function)
            ' With 29 songs the last index is 28, so the list reached its end; a first visible row
            ' above 20 shows the list scrolled rather than fitting whole.
            Assert.Equal(28, shown.Last())
            Assert.True(shown.First() > 20)
            ' The wheel takes the list back up, and the bar with it.
            app.Ui(Sub() JaldaLiaApp.Raise(MyProject.Forms.fmData.dgAll, "OnMouseWheel", New MouseEventArgs(MouseButtons.None, 0, 10, 10, 120 * 10)))
            ' The wheel delta 120 * 10 is ten notches upward; the row just below the header must
            ' then equal nilainya, so the bar follows the grid's top row, and it must lie above
            ' the earlier first visible row.
            Assert.Equal(app.Ui(Function() MyProject.Forms.fmData.dgAll.HitTest(10, MyProject.Forms.fmData.dgAll.ColumnHeadersHeight + 1).RowIndex), app.Ui(Function() MyProject.Forms.fmData.scrBarAll.nilainya))
            Assert.True(app.Ui(Function() MyProject.Forms.fmData.scrBarAll.nilainya) < shown.First())

            ' A song plays, so the two queued after it wait in the playlist.
            app.Ui(Sub() MyProject.Forms.Background.cfg.dtPlayList.Rows.Add("Lagu 01", Songs(1)(0)))
            ' Waiting for playerRun means the next two rows are added while a song runs.
            Assert.True(app.WaitFor(Function() MyProject.Forms.Player.playerRun))
            app.Ui(Sub()
                       ' Songs reuses its copies, so these are the existing "Lagu 02" and "Lagu
                       ' 03" files.
                       MyProject.Forms.Background.cfg.dtPlayList.Rows.Add("Lagu 02", Songs(2)(1))
                       MyProject.Forms.Background.cfg.dtPlayList.Rows.Add("Lagu 03", Songs(3)(2))
                   End Sub)
            ' Two rows wait, and maksimum is 1, the last of their indices, just as 8 songs give 7
            ' in the next test.
            Assert.True(app.WaitFor(Function() MyProject.Forms.fmData.lblPlaylist.Text = "Playlist (2)" And MyProject.Forms.fmData.scrBarPlaylist.maksimum = 1))
        End Using
    End Sub

    <Fact>
    Public Sub TheDownloadViewShowsTitleAndStatusOnly_NewEntryGivesTheBarBackToTheSongs()
        ' This fresh instance is only opened and closed; the line below is appended to its data
        ' file, and the next instance, started with fresh:=False, reads it.
        Using New JaldaLiaApp()
        End Using
        ' One entry of three tab-separated fields ending in a line feed: underscore-joined name
        ' parts, a status, and a local address.
        File.AppendAllText(Path.Combine(JaldaLiaApp.Folder, "JaldaLia", "Data", "download.jaldaLia"), "Cepat_Penyanyi C_Jawa_Dangdut" & vbTab & "Ready" & vbTab & "http://127.0.0.1:18090/cepat" & vbLf)
        Using app As New JaldaLiaApp(fresh:=False)
            app.Ui(Sub()
                       Songs(8).ForEach(AddressOf MyProject.Forms.fmData.parseFile)
                       MyProject.Forms.fmData.btnNewEntry.PerformClick()
                   End Sub)
            app.Ui(Sub() MyProject.Forms.fmData.btnDownload.PerformClick())
            Dim grid = app.Ui(Function() MyProject.Forms.fmData.dgDownload)
            ' The download grid shows while its third column stays hidden, which leaves title and
            ' status.
            Assert.True(app.Ui(Function() grid.Visible And Not grid.Columns(2).Visible))
            ' Widths are 65% and 35% of the grid less 10 each; a 600-pixel grid gives 380 and 200,
            ' and CInt rounds halves to even.
            Assert.Equal(app.Ui(Function() {CInt(0.65 * grid.Width - 10), CInt(0.35 * grid.Width - 10)}), app.Ui(Function() {grid.Columns(0).Width, grid.Columns(1).Width}))
            Assert.Equal("JUDUL (1)", app.Ui(Function() grid.Columns(0).HeaderText))
            ' NEW ENTRY, already the list's sort, shows the songs again, and the bar reaches their last row.
            app.Ui(Sub() MyProject.Forms.fmData.btnNewEntry.PerformClick())
            ' Eight songs were listed, so maksimum 7 is their last row index.
            Assert.Equal(7, app.Ui(Function() MyProject.Forms.fmData.scrBarAll.maksimum))
        End Using
    End Sub

    <Fact>
    Public Sub ADoubleClickOnTheVideoUnderTheFadedListPlaysTheSongOfThatRow()
        ' The qualified call is needed because the local songs hides the shared Songs function of
        ' the same name.
        Dim songs = SongListTests.Songs(6)
        Using app As New JaldaLiaApp()
            app.Ui(Sub() songs.ForEach(AddressOf MyProject.Forms.fmData.parseFile))
            Dim target = app.Ui(Function()
                                    Dim grid = MyProject.Forms.fmData.dgAll
                                    ' Column 6 of row 1 is later compared with nowPlayPath; the
                                    ' row's center becomes screen coordinates for the external
                                    ' pointer tool.
                                    Return Tuple.Create(grid.Item(6, 1).Value.ToString, grid.PointToScreen(JaldaLiaApp.Center(grid.GetRowDisplayRectangle(1, False))))
                                End Function)
            ' The pointer rests on the second row until the list has faded for good (the first fade may bring it back
            ' once, as the video takes the resting pointer), then double-clicks there.
            Process.Start("xdotool", "mousemove " & target.Item2.X & " " & target.Item2.Y).WaitForExit()
            ' Each pass waits for opacity 0 anew, so a list brought back during the 1000 ms pause
            ' is waited out before the shorter pause.
            For Each pause In {1000, 500}
                Assert.True(app.WaitFor(Function() MyProject.Forms.fmData.Opacity = 0))
                Threading.Thread.Sleep(pause)
            Next
            ' Two left clicks 80 ms apart make a double-click, delivered to whatever window is
            ' under the pointer.
            Process.Start("xdotool", "click --repeat 2 --delay 80 1").WaitForExit()
            Assert.True(app.WaitFor(Function() MyProject.Forms.Player.nowPlayPath = target.Item1 And MyProject.Forms.Player.playerRun))
        End Using
    End Sub

    <Fact>
    Public Sub ADoubleClickUnderTheMidSongNoticeQueuesTheSong()
        Dim songs = SongListTests.Songs(6)
        Using app As New JaldaLiaApp()
            app.Ui(Sub()
                       songs.ForEach(AddressOf MyProject.Forms.fmData.parseFile)
                       MyProject.Forms.Background.cfg.dtPlayList.Rows.Add("Lagu 01", JaldaLiaApp.Clip("Lagu Satu_Penyanyi A_Indonesia_Pop.mp4", 60))
                   End Sub)
            ' AndAlso reads the opacity only once iklan is visible; the wait ends at full opacity.
            Assert.True(app.WaitFor(Function() MyProject.Forms.iklan.Visible AndAlso MyProject.Forms.iklan.Opacity = 1))
            ' The URL label is sized for the URL it draws, not for the running text.
            Assert.Equal(app.Ui(Function() TextRenderer.MeasureText("http://karaoke.example", MyProject.Forms.iklan.lblUrl.Font).Width), app.Ui(Function() MyProject.Forms.iklan.lblUrl.Width))
            ' The row whose middle lies under the notice, in screen pixels.
            Dim target = app.Ui(Function()
                                    ' DisplayedRowCount(False) counts only fully shown rows; First
                                    ' throws, failing the test, if no row center falls inside
                                    ' iklan's bounds, compared as screen coordinates.
                                    Dim grid = MyProject.Forms.fmData.dgAll, notice = MyProject.Forms.iklan.Bounds
                                    Dim row = Enumerable.Range(0, grid.DisplayedRowCount(False)).First(Function(i) notice.Contains(grid.PointToScreen(JaldaLiaApp.Center(grid.GetRowDisplayRectangle(i, False)))))
                                    Return Tuple.Create(grid.Item(6, row).Value.ToString, grid.PointToScreen(JaldaLiaApp.Center(grid.GetRowDisplayRectangle(row, False))))
                                End Function)
            ' A move 3 pixels off the target brings the list back to full opacity; the final move
            ' and the double-click then come in one command, with nothing between them.
            Process.Start("xdotool", "mousemove " & target.Item2.X - 3 & " " & target.Item2.Y).WaitForExit()
            Assert.True(app.WaitFor(Function() MyProject.Forms.fmData.Opacity = 1))
            Process.Start("xdotool", "mousemove " & target.Item2.X & " " & target.Item2.Y & " click --repeat 2 --delay 80 1").WaitForExit()
            ' The row's column 6 value must turn up in field 1 of a playlist row, the field that
            ' Rows.Add fills with a path throughout this class.
            Assert.True(app.WaitFor(Function() MyProject.Forms.Background.cfg.dtPlayList.Rows.Cast(Of DataRow).Any(Function(r) r(1).ToString = target.Item1)))
        End Using
    End Sub

    ''' <summary>
    ''' Reads the first cell of each playlist grid row on the UI thread, in grid order, so tests
    ''' compare the queue as shown.
    ''' </summary>
    Private Shared Function Queue(app As JaldaLiaApp) As String()
        Return app.Ui(Function() MyProject.Forms.fmData.dgPlayList.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells(0).Value.ToString).ToArray())
    End Function

    Private Shared Sub Pick(grid As DataGridView, row As Integer)
        ' The row made current here is the one the next button acts on, as the asserted orders
        ' below show.
        grid.CurrentCell = grid.Item(0, row)
    End Sub

    <Fact>
    Public Sub PlaylistMovesDeletesClears_SavedAndLoadedGivesTheSameQueue_ALockedQueueLoops()
        Dim songs = SongListTests.Songs(4), saved = Path.Combine(JaldaLiaApp.Folder, "antrian.jaldaLia")
        ' Deleting the file first means its later existence proves the save wrote it.
        File.Delete(saved)
        Using app As New JaldaLiaApp()
            app.Ui(Sub() MyProject.Forms.Background.cfg.dtPlayList.Rows.Add("A", JaldaLiaApp.Clip("Lagu Satu_Penyanyi A_Indonesia_Pop.mp4", 60)))
            Assert.True(app.WaitFor(Function() MyProject.Forms.Player.playerRun))
            app.Ui(Sub()
                       For Each name In {"B", "C", "D"}
                           ' "BCD".IndexOf maps B, C and D to songs 0, 1 and 2.
                           MyProject.Forms.Background.cfg.dtPlayList.Rows.Add(name, songs("BCD".IndexOf(name)))
                       Next
                   End Sub)
            Dim fm = app.Ui(Function() MyProject.Forms.fmData)
            app.Ui(Sub()
                       Pick(fm.dgPlayList, 0)
                       fm.btnMoveDown.PerformClick()
                   End Sub)
            Assert.Equal({"C", "B", "D"}, Queue(app))
            ' The current row followed B to index 1, so moving up restores the first order.
            app.Ui(Sub() fm.btnMoveUp.PerformClick())
            Assert.Equal({"B", "C", "D"}, Queue(app))
            app.Ui(Sub()
                       Pick(fm.dgPlayList, 2)
                       ' Row 2 is D.
                       fm.btnDelPlayList.PerformClick()
                   End Sub)
            Assert.Equal({"B", "C"}, Queue(app))
            ' Answer clicks the menu item and handles the dialog it opens by choosing the saved
            ' path.
            app.Answer(Sub() fm.mnSimpanPL.PerformClick(), Sub(dialog) JaldaLiaApp.ChooseFile(dialog, saved))
            Assert.True(app.WaitFor(Function() File.Exists(saved)))
            app.Ui(Sub() fm.btClearPlaylist.PerformClick())
            Assert.Empty(Queue(app))
            app.Answer(Sub() fm.mnLoadPL.PerformClick(), Sub(dialog) JaldaLiaApp.ChooseFile(dialog, saved))
            ' Loading is polled, since the rows may arrive after the dialog closes.
            Assert.True(app.WaitFor(Function() Queue(app).SequenceEqual({"B", "C"})))

            ' Locked, the song that starts goes to the end of the queue instead of leaving it.
            app.ShowList()
            app.Ui(Sub()
                       Pick(fm.dgPlayList, 0)
                       fm.btnLock.PerformClick()
                       fm.btnNext.PerformClick()
                   End Sub)
            ' songs(0) is B's file, so the locked current row B is what started.
            Assert.True(app.WaitFor(Function() MyProject.Forms.Player.nowPlayPath = songs(0) And MyProject.Forms.Player.playerRun))
            Assert.Equal({"C", "B"}, Queue(app))
        End Using
    End Sub

    <Fact>
    Public Sub DatabaseAddFileBackupEmptyLoadOptimizeAndEdit()
        ' The backup is deleted first so its existence later proves the backup wrote it.
        Dim song = JaldaLiaApp.Clip("Lagu Satu_Penyanyi A_Indonesia_Pop.mp4", 60), backup = Path.Combine(JaldaLiaApp.Folder, "cadangan.JaldaLia")
        Dim missingList = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments), "daftarHilang.txt")
        File.Delete(backup)
        Using app As New JaldaLiaApp()
            Dim fm = app.Ui(Function() MyProject.Forms.fmData), table = app.Ui(Function() MyProject.Forms.Background.cfg.dtJaldaLia)
            app.Answer(Sub() fm.mnTambahFile.PerformClick(), Sub(dialog) JaldaLiaApp.ChooseFile(dialog, song))
            ' Adding the one file both lists it and plays it.
            Assert.True(app.WaitFor(Function() MyProject.Forms.Player.nowPlayPath = song And fm.dgAll.RowCount = 1))

            app.Answer(Sub() fm.mnBackupDB.PerformClick(), Sub(dialog) JaldaLiaApp.ChooseFile(dialog, backup))
            Assert.True(app.WaitFor(Function() File.Exists(backup)))
            Assert.Contains(song, File.ReadAllText(backup))

            app.Ui(Sub() fm.mnKosongkanDB.PerformClick())
            ' Checked without waiting, so the grid is cleared within the click.
            Assert.Equal(0, app.Ui(Function() fm.dgAll.RowCount))
            ' The pattern has two spaces before the dash; Single asserts exactly one such file,
            ' and deleting it keeps that true for later runs.
            Dim emptied = Directory.GetFiles(Path.Combine(JaldaLiaApp.Folder, "JaldaLia", "Data"), "Backup  - *.jaldaLia")
            Assert.Contains(song, File.ReadAllText(emptied.Single()))
            File.Delete(emptied.Single())

            app.Answer(Sub() fm.mnLoadDB.PerformClick(), Sub(dialog) JaldaLiaApp.ChooseFile(dialog, backup))
            Assert.True(app.WaitFor(Function() fm.dgAll.RowCount = 1))

            ' A repeated path and a file that is gone.
            app.Ui(Sub()
                       ' The table now holds the row, an exact copy, and a copy whose path names a
                       ' missing file.
                       table.Rows.Add(table.Rows(0).ItemArray)
                       Dim gone = table.Rows.Add(table.Rows(0).ItemArray)
                       gone("Path") = "/nowhere/gone.mp4"
                   End Sub)
            app.Answer(Sub() fm.mnOptimasiDB.PerformClick(), Sub(dialog) JaldaLiaApp.Press(dialog, "OK"))
            ' One row remains, so both the repeated path and the missing file are gone while the
            ' original path survives.
            Assert.True(app.WaitFor(Function() table.Rows.Count = 1))
            Assert.Equal(song, app.Ui(Function() table.Rows(0)("Path")))
            Assert.Contains("/nowhere/gone.mp4", File.ReadAllText(missingList))
            File.Delete(missingList)

            app.Ui(Sub() fm.mnEditDB.PerformClick())
            ' Assert.Equal on arrays checks order too: only these four columns, in this order,
            ' stay visible.
            Assert.Equal({"Judul", "Penyanyi", "Bahasa", "Genre"}, app.Ui(Function() fm.dgAll.Columns.Cast(Of DataGridViewColumn).Where(Function(c) c.Visible).Select(Function(c) c.Name).ToArray()))
            ' Copying an emptied cell leaves the clipboard alone; title and singer swap also for a title in brackets.
            app.Ui(Sub()
                       table.Rows(0)("Judul") = "[Live] Lagu Satu"
                       table.Rows(0)("Bahasa") = DBNull.Value
                       ' Clearing the selection first leaves only the cell made current selected.
                       fm.dgAll.ClearSelection()
                       fm.dgAll.CurrentCell = fm.dgAll.Item(3, 0)
                       fm.cmsCopy.PerformClick()
                       fm.cmsSwitchJP.PerformClick()
                   End Sub)
            Assert.Equal("[Live] Lagu Satu", app.Ui(Function() table.Rows(0)("Penyanyi")))
            ' A cell, not a row, is selected here: the preview starts no song, and its bar has none to seek.
            app.Ui(Sub() fm.btnPreview.PerformClick())
            Assert.True(app.WaitFor(Function() MyProject.Forms.Preview.Visible))
            ' No assertion follows these steps or the second edit click.
            app.Ui(Sub()
                       JaldaLiaApp.Raise(MyProject.Forms.Preview.previewTrackBar, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0))
                       fm.btnPreview.PerformClick()
                   End Sub)
            app.Ui(Sub() fm.mnEditDB.PerformClick())
        End Using
    End Sub

    <Fact>
    Public Sub AddFromFolderWithSubfoldersListsTheSongsOfEveryLevel()
        ' Mono's folder dialog selects only a folder under its root, the Desktop.
        Dim folder = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.Desktop), "JaldaLia lagu"), inner = Path.Combine(folder, "a", "b")
        ' Copies overwrite, so files left by an earlier run don't stop a rerun; one song sits at
        ' the top level, one two levels down.
        Dim song = JaldaLiaApp.Clip("Lagu Satu_Penyanyi A_Indonesia_Pop.mp4")
        Directory.CreateDirectory(inner)
        File.Copy(song, Path.Combine(folder, "Lagu Atas_Penyanyi A.mp4"), True)
        File.Copy(song, Path.Combine(inner, "Lagu Dalam_Penyanyi B.mp4"), True)
        Using app As New JaldaLiaApp()
            Dim fm = app.Ui(Function() MyProject.Forms.fmData)
            ' Subfolders too: Yes; then the folder, chosen in the folder dialog's tree.
            app.Answer(Sub() fm.mnTambahFolder.PerformClick(), Sub(dialog) JaldaLiaApp.Press(dialog, "Yes"))
            ' The folder dialog is found as the first visible open form holding a TreeView, polled
            ' until it appears.
            Dim tree As TreeView = Nothing
            Assert.True(app.WaitFor(Function()
                                        tree = Application.OpenForms.Cast(Of Form).Where(Function(f) f.Visible).SelectMany(Function(f) f.Controls.OfType(Of TreeView)).FirstOrDefault()
                                        Return tree IsNot Nothing
                                    End Function))
            Threading.Thread.Sleep(1000)
            ' SelectedPath is looked up on the tree's runtime type, since TreeView itself has no
            ' such property.
            app.Ui(Sub() tree.GetType().GetProperty("SelectedPath").SetValue(tree, folder))
            ' BeginInvoke posts the OK press and returns at once, so this thread goes on to wait
            ' for the closing message.
            tree.BeginInvoke(New Action(Sub() JaldaLiaApp.Press(tree.FindForm(), "OK")))
            ' The search ends with a message.
            Dim done As Form = Nothing
            Assert.True(app.WaitFor(Function()
                                        ' The message box is matched by its runtime type name,
                                        ' with a longer wait of 60 for the search.
                                        done = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(f) f.Visible And f.GetType().Name = "MessageBoxForm")
                                        Return done IsNot Nothing
                                    End Function, 60))
            done.BeginInvoke(New Action(Sub() JaldaLiaApp.Press(done, "OK")))
            ' Sorting makes the check independent of search order; one title comes from each
            ' level.
            Assert.Equal({"Lagu Atas", "Lagu Dalam"}, app.Ui(Function() MyProject.Forms.Background.cfg.dtJaldaLia.Rows.Cast(Of DataRow).Select(Function(r) r("Judul").ToString).OrderBy(Function(t) t).ToArray()))
        End Using
        Directory.Delete(folder, True)
    End Sub

    <Fact>
    Public Sub NewEntryTopHitsAndRecentPlaySortTheList()
        Using app As New JaldaLiaApp()
            app.Ui(Sub()
                       ' Rows go straight into the data table, without parsing, each with its own
                       ' path.
                       Dim table = MyProject.Forms.Background.cfg.dtJaldaLia
                       ' Title, added, times played, last played.
                       For Each song In {({"A", "2026-01-03", "1", "2026-02-02"}), ({"B", "2026-01-01", "3", "2026-02-03"}), ({"C", "2026-01-02", "2", "2026-02-01"})}
                           Dim row = table.NewRow()
                           row("Judul") = song(0) : row("Path") = "/songs/" & song(0) : row("tglUpdate") = song(1) : row("JlhDimainkan") = song(2) : row("LastPlay") = song(3)
                           table.Rows.Add(row)
                       Next
                   End Sub)
            Dim fm = app.Ui(Function() MyProject.Forms.fmData)
            Dim order = Function(button As Button)
                            app.Ui(Sub() button.PerformClick())
                            ' Reads column 1 of every grid row after the click, joined into one
                            ' string such as "ACB".
                            Return String.Concat(app.Ui(Function() fm.dgAll.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells(1).Value.ToString)))
                        End Function
            ' A was added last, C before it, B first.
            Assert.Equal("ACB", order(fm.btnNewEntry))
            ' Played 3, 2 and 1 times gives B, C, A; single-digit strings sort as numbers do.
            Assert.Equal("BCA", order(fm.btnTopHits))
            ' B was played last, then A, then C.
            Assert.Equal("BAC", order(fm.btnRecentPlay))
        End Using
    End Sub
End Class
