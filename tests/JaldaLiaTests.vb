Imports System.IO
Imports System.Windows.Forms
Imports Xunit
Imports JaldaLia.My

''' <summary>
''' Sharing the collection name with PlayerTests keeps these tests from running beside those, since
''' both drive the one program in this process and share its forms, its data folder and its mplayer
''' children.
''' </summary>
<Collection("JaldaLia")>
Public Class JaldaLiaTests

    <Fact>
    Public Sub AddedSongsAreListed_DoubleClickQueuesOne_PlayerPlaysIt()
        ' The underscore-separated parts of a clip's name end up as title and singer, as the
        ' lagiRun check below shows for "Song Two_Singer B".
        Dim one = JaldaLiaApp.Clip("Lagu Satu_Penyanyi A_Indonesia_Pop.mp4"), two = JaldaLiaApp.Clip("Song Two_Singer B_English_Rock.avi")
        ' The broken path sits in the program's own Temp folder under the .lvf name that the copy
        ' of a played .lvf song takes there.
        Dim three = JaldaLiaApp.Clip("Lagu Tiga,Penyanyi C.mp4"), broken = Path.Combine(JaldaLiaApp.Folder, "JaldaLia", "Temp", "dorreza.lvf")
        ' The shared copy of a .lvf song can't be written (a folder stands in its place).
        Directory.CreateDirectory(broken)
        ' The .lvf song is the first clip under the third clip's name, so its file exists and only
        ' the blocked copy can make it fail.
        File.Copy(one, Path.ChangeExtension(three, ".lvf"), True)
        ' The default fresh start empties the data files, so the grid starts with no rows and the
        ' counts below are of this test's songs alone.
        Using app As New JaldaLiaApp()
            app.Ui(Sub()
                       ' parseFile runs on the UI thread because the grid and the data tables
                       ' belong to the forms made there.
                       MyProject.Forms.fmData.parseFile(one)
                       MyProject.Forms.fmData.parseFile(two)
                       MyProject.Forms.fmData.parseFile(three)
                   End Sub)
            ' Three parsed files give three rows; the .lvf copy is never parsed, so it is not
            ' listed.
            Assert.Equal(3, app.Ui(Function() MyProject.Forms.fmData.dgAll.RowCount))
            ' A name split by commas gives the singer.
            Assert.Equal("Penyanyi C", app.Ui(Function() MyProject.Forms.Background.cfg.dtJaldaLia.Select("Judul = 'Lagu Tiga'")(0)("Penyanyi")))
            ' The .lvf song that can't be played leaves the queue going.
            app.Ui(Sub() MyProject.Forms.Background.cfg.dtPlayList.Rows.Add("Rusak", Path.ChangeExtension(three, ".lvf")))
            ' Player took the .lvf as its current song and is not running, so the failed copy
            ' ended that song without stopping the queue.
            Assert.True(app.WaitFor(Function() MyProject.Forms.Player.nowPlayPath = Path.ChangeExtension(three, ".lvf") And Not MyProject.Forms.Player.playerRun))
            ' The folder goes once the failure has been seen, so it does not stay in the program's
            ' Temp folder.
            Directory.Delete(broken)
            ' Column 6 holds the file path, as the restart test also reads; the row is found by
            ' path rather than assumed to be index 1, because the grid's order need not be the
            ' order of parsing.
            Dim row = app.Ui(Function() MyProject.Forms.fmData.dgAll.Rows.Cast(Of DataGridViewRow).First(Function(r) r.Cells(6).Value = two).Index)
            ' A double click on the title cell (column 1) of that row goes through the form's
            ' private handler, as the grid would call it.
            app.Ui(Sub() JaldaLiaApp.Raise(MyProject.Forms.fmData, "grid_CellDoubleClick", MyProject.Forms.fmData.dgAll, New DataGridViewCellEventArgs(1, row)))
            ' The double-clicked song is queued behind nothing, so Player moves on to it and
            ' starts it.
            Assert.True(app.WaitFor(Function() MyProject.Forms.Player.playerRun AndAlso MyProject.Forms.Player.nowPlayPath = two))
            ' lagiRun's first row holds the playing song's title at index 1 and its singer at
            ' index 2.
            Assert.Equal("Song Two - Singer B", app.Ui(Function() MyProject.Forms.fmData.lagiRun(0)(1) & " - " & MyProject.Forms.fmData.lagiRun(0)(2)))
            ' The tool stand-in becomes mplayer only once it has started.
            Assert.True(app.WaitFor(Function() JaldaLiaApp.Mplayers().Any(Function(commandLine) commandLine.StartsWith("mplayer -wid") And commandLine.EndsWith(two))))
        End Using
    End Sub

    <Fact>
    Public Sub OptionsAndTheSongListStayAfterARestart()
        Dim one = JaldaLiaApp.Clip("Lagu Satu_Penyanyi A_Indonesia_Pop.mp4")
        ' The first run changes the options and adds a song; its Dispose closes the program so it
        ' saves them.
        Using app As New JaldaLiaApp()
            app.Ui(Sub()
                       MyProject.Forms.fmData.parseFile(one)
                       ' The menu items toggle with PerformClick, and the combo box index 1 picks
                       ' the interface language that gives the English menu text checked below.
                       MyProject.Forms.fmData.mnTambahOtomatis.PerformClick()
                       MyProject.Forms.fmData.mnDisableFB.PerformClick()
                       MyProject.Forms.fmData.mnCBBahasa.SelectedIndex = 1
                   End Sub)
        End Using
        ' fresh:=False keeps the data files, so this run reads what the first one saved.
        Using app As New JaldaLiaApp(fresh:=False)
            ' mnSaveDBonExit is not clicked here, yet the check expects it on; mnDisableFB hides
            ' btnFB.
            Assert.True(app.Ui(Function() MyProject.Forms.fmData.mnSaveDBonExit.Checked And MyProject.Forms.fmData.mnTambahOtomatis.Checked And Not MyProject.Forms.fmData.btnFB.Visible))
            ' "Add File" shows that the language chosen by index 1 came back after the restart.
            Assert.Equal("Add File", app.Ui(Function() MyProject.Forms.fmData.mnTambahFile.Text))
            ' With one song saved, row 0 column 6 is that song's path.
            Assert.Equal(one, app.Ui(Function() MyProject.Forms.fmData.dgAll.Item(6, 0).Value))
        End Using
    End Sub

    <Fact>
    Public Sub SearchAndTheFiltersNarrowTheList()
        Using app As New JaldaLiaApp()
            app.Ui(Sub()
                       MyProject.Forms.fmData.parseFile(JaldaLiaApp.Clip("Lagu Satu_Penyanyi A_Indonesia_Pop.mp4"))
                       MyProject.Forms.fmData.parseFile(JaldaLiaApp.Clip("Song Two_Singer B_English_Rock.avi"))
                   End Sub)
            ' "singer" is found only in "Singer B", so the match ignores case and Lagu Satu's row
            ' drops out.
            app.Ui(Sub() MyProject.Forms.fmData.tbSearch.Text = "singer")
            Assert.Equal(1, app.Ui(Function() MyProject.Forms.fmData.dgAll.RowCount))
            ' A typed "*" is no wildcard.
            app.Ui(Sub() MyProject.Forms.fmData.tbSearch.Text = "sin*ger")
            ' The count stays at the one row that plain "singer" gave.
            Assert.Equal(1, app.Ui(Function() MyProject.Forms.fmData.dgAll.RowCount))
            app.Ui(Sub()
                       ' The search is cleared first so only the language filter narrows the list.
                       MyProject.Forms.fmData.tbSearch.Text = ""
                       MyProject.Forms.fmData.cbBahasa.SelectedItem = "Indonesia"
                   End Sub)
            ' The filter label shows the chosen language after "Bahasa : ".
            Assert.Equal("Bahasa : Indonesia", app.Ui(Function() MyProject.Forms.fmData.lblFilterBahasa.Text))
            ' Column 1 holds the title, so the one remaining row is the Indonesian song.
            Assert.Equal("Lagu Satu", app.Ui(Function() MyProject.Forms.fmData.dgAll.Item(1, 0).Value))
            Assert.Equal(1, app.Ui(Function() MyProject.Forms.fmData.dgAll.RowCount))
        End Using
    End Sub

    <Fact>
    Public Sub AudioMenusRestartTheSongWithTheirOptions()
        ' A 60-second clip keeps the song going through the restarts that the menus cause.
        Dim one = JaldaLiaApp.Clip("Lagu Satu_Penyanyi A_Indonesia_Pop.mp4", 60)
        Using app As New JaldaLiaApp()
            ' Adding a playlist row is all it takes to start the song; nothing else is called.
            app.Ui(Sub() MyProject.Forms.Background.cfg.dtPlayList.Rows.Add("Lagu Satu", one))
            Assert.True(app.WaitFor(Function() MyProject.Forms.Player.playerRun))
            ' Three seconds in, the song is past the position that the timePos check below asks
            ' for after the restart.
            Threading.Thread.Sleep(3000)
            app.Ui(Sub()
                       MyProject.Forms.fmData.mnVolMax200.PerformClick()
                       MyProject.Forms.fmData.mnSR480.PerformClick()
                       MyProject.Forms.fmData.mnExtraStereo.PerformClick()
                   End Sub)
            ' All three options appear together on one mplayer command line, so the song was
            ' started again with them rather than told of them.
            Assert.True(app.WaitFor(Function() JaldaLiaApp.Mplayers().Any(Function(c) c.Contains("-softvol-max 200 ") And c.Contains("-srate 48000 ") And c.Contains("-af-add extrastereo "))))
            ' timePos above 3 after the restart means the song went on from where it was, not from
            ' the start.
            Assert.True(app.WaitFor(Function() MyProject.Forms.Player.timePos > 3 And MyProject.Forms.Player.playerRun))
            ' A second click turns extrastereo off; the next command line keeps -srate 48000 but
            ' loses the filter.
            app.Ui(Sub() MyProject.Forms.fmData.mnExtraStereo.PerformClick())
            Assert.True(app.WaitFor(Function() JaldaLiaApp.Mplayers().Any(Function(c) c.Contains("-srate 48000 ") And Not c.Contains("extrastereo"))))
        End Using
    End Sub

    <Fact>
    Public Sub RemoteDbOnListsTheRemoteFilesSongs()
        Dim remote = Path.Combine(JaldaLiaApp.Folder, "remote.jaldaLia")
        Using app As New JaldaLiaApp()
            app.Ui(Sub()
                       Dim cfg = MyProject.Forms.Background.cfg
                       Dim table = cfg.dtJaldaLia.Clone()
                       ' The clone has the song table's columns; 26 values go in, "0" everywhere
                       ' but the title (1) and the path (6).
                       table.Rows.Add(Enumerable.Range(0, 26).Select(Function(i) If(i = 1, "Remote Song", If(i = 6, "/music/remote.mp4", "0"))).ToArray())
                       ' keFile writes the table to the remote file with tab-separated fields.
                       Call New JaldaLia.fileKUtabel().keFile(remote, vbTab, table)
                       ' Config row 32 holds the remote file's path that mnRemoteDB reads.
                       cfg.dtConfig.Rows(32)(1) = remote
                       MyProject.Forms.fmData.mnRemoteDB.PerformClick()
                   End Sub)
            Assert.Equal("Remote Song", app.Ui(Function() MyProject.Forms.fmData.dgAll.Item(1, 0).Value))
            ' The menu shows only the remote file's name, not its folder.
            Assert.Equal("remote.jaldaLia", app.Ui(Function() MyProject.Forms.fmData.mnPathRemoteDB.Text))
        End Using
    End Sub

    <Fact>
    Public Sub RecordingSavesTheSongWithTheVoiceAndListsItAsRekaman()
        Dim one = JaldaLiaApp.Clip("Lagu Satu_Penyanyi A_Indonesia_Pop.mp4", 60)
        Dim folder = Path.Combine(JaldaLiaApp.Folder, "JaldaLia", "Rekaman")
        ' The Rekaman folder is deleted so the .wav check at the end sees only this run's files.
        If Directory.Exists(folder) Then Directory.Delete(folder, True)
        Using app As New JaldaLiaApp()
            app.Ui(Sub()
                       MyProject.Forms.fmData.parseFile(one)
                       MyProject.Forms.Background.cfg.dtPlayList.Rows.Add("Lagu Satu", one)
                   End Sub)
            Assert.True(app.WaitFor(Function() MyProject.Forms.Player.playerRun))
            app.Ui(Sub() MyProject.Forms.fmData.btnRecording.PerformClick())
            ' Both the recording flag and the red button on the video are set right after the
            ' click.
            Assert.True(app.Ui(Function() MyProject.Forms.fmData.sedangMerekam And MyProject.Forms.Player.pbRecording.Visible))
            ' Five seconds of recording is why the saved file's length must fall between 4 and 7
            ' seconds.
            Threading.Thread.Sleep(5000)
            ' The song list has faded by now: the singer stops at the red button on the video.
            app.Ui(Sub() JaldaLiaApp.Raise(MyProject.Forms.Player, "pbRecording_Click", MyProject.Forms.Player.pbRecording, EventArgs.Empty))
            ' Saving the recording can take long, so the wait for its Rekaman row is 60 seconds.
            Assert.True(app.WaitFor(Function() MyProject.Forms.Background.cfg.dtJaldaLia.Select("Genre = 'Rekaman'").Length = 1, 60))
            Dim saved = app.Ui(Function() MyProject.Forms.Background.cfg.dtJaldaLia.Select("Genre = 'Rekaman'")(0))
            ' Only the first 9 characters, "Lagu Satu", are checked, so the saved title may carry
            ' more after the song's title.
            Assert.Equal("Lagu Satu", saved("Judul").ToString.Substring(0, 9))
            ' ffprobe prints one line per stream's codec type, then the format's duration last;
            ' the path's backslashes become slashes for this system.
            Dim probe = Process.Start(New ProcessStartInfo("ffprobe", "-v error -show_entries format=duration:stream=codec_type -of csv=p=0 """ & saved("Path").ToString.Replace("\", "/") & """") With {.UseShellExecute = False, .RedirectStandardOutput = True})
            Dim info = probe.StandardOutput.ReadToEnd()
            Assert.Contains("video", info)
            Assert.Contains("audio", info)
            ' The last non-empty line is the duration, read with the invariant culture so a
            ' decimal point parses everywhere.
            Dim seconds = Double.Parse(info.Split({vbLf}, StringSplitOptions.RemoveEmptyEntries).Last(), Globalization.CultureInfo.InvariantCulture)
            Assert.InRange(seconds, 4.0, 7.0)
            ' No .wav file is left in the Rekaman folder once the recording is saved.
            Assert.Empty(Directory.GetFiles(folder, "*.wav"))
        End Using
    End Sub

    <Fact>
    Public Sub WindowsOskOpensAnOnScreenKeyboard()
        ' The stubs/cmd folder, four levels above the test folder, goes first on PATH for the rest
        ' of this process, so the commands the program runs are found there first.
        Environment.SetEnvironmentVariable("PATH", Path.GetFullPath(Path.Combine(JaldaLiaApp.Folder, "../../../../stubs/cmd")) & ":" & Environment.GetEnvironmentVariable("PATH"))
        Using app As New JaldaLiaApp()
            app.Ui(Sub() MyProject.Forms.fmData.mnWInOsk.PerformClick())
            ' Up to 10 seconds for a child whose command line starts with xvkbd.
            Dim found = app.WaitFor(Function() JaldaLiaApp.Children("xvkbd").Any(), 10)
            ' The keyboard is ended before the assert, so a failed check does not leave it
            ' running.
            JaldaLiaApp.EndChildren("xvkbd")
            Assert.True(found)
        End Using
    End Sub
End Class
