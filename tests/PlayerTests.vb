Imports System.IO
Imports System.Windows.Forms
Imports Xunit
Imports JaldaLia.My

' The controls and menus that act on the song that plays, the windows beside it, and the options.
<Collection("JaldaLia")>
Public Class PlayerTests

    ''' <summary>
    ''' The left button, one click, goes to the control's protected mouse handler by reflection; it
    ''' must run on the UI thread.
    ''' </summary>
    Private Shared Sub Mouse(control As Control, handler As String, x As Integer, y As Integer)
        JaldaLiaApp.Raise(control, handler, New MouseEventArgs(MouseButtons.Left, 1, x, y, 0))
    End Sub

    ' A real click (xdotool) in the middle of the control, or of the grid's row.
    Private Shared Sub Click(control As Control, Optional row As Integer = -1)
        ' The control's area is read and turned into screen coordinates on its own thread; a row
        ' number at or above 0 treats the control as a DataGridView and takes that row's
        ' rectangle.
        Dim spot = CType(control.Invoke(New Func(Of Drawing.Point)(Function()
                                                                       Dim area = If(row < 0, control.ClientRectangle, CType(control, DataGridView).GetRowDisplayRectangle(row, False))
                                                                       Return control.PointToScreen(JaldaLiaApp.Center(area))
                                                                   End Function)), Drawing.Point)
        ' xdotool moves the real pointer and clicks through the X server, so the program's own
        ' event handling runs; the half-second pause lets it act.
        Process.Start("xdotool", "mousemove " & spot.X & " " & spot.Y & " click 1").WaitForExit()
        Threading.Thread.Sleep(500)
    End Sub

    <Fact>
    Public Sub TransportKnobsAndVocalRemoverReachTheSong()
        ' The 60-second first song keeps playing through every check before Next.
        Dim one = JaldaLiaApp.Clip("Lagu Satu_Penyanyi A_Indonesia_Pop.mp4", 60), two = JaldaLiaApp.Clip("Song Two_Singer B_English_Rock.avi")
        Using app As New JaldaLiaApp()
            app.Ui(Sub()
                       MyProject.Forms.Background.cfg.dtPlayList.Rows.Add("Lagu Satu", one)
                       MyProject.Forms.Background.cfg.dtPlayList.Rows.Add("Song Two", two)
                   End Sub)
            ' SlaveCommands can only swap the writers once the song's mplayers have started, so
            ' this wait comes first.
            Assert.True(app.WaitFor(Function() JaldaLiaApp.Mplayers().Any(Function(c) c.StartsWith("mplayer -wid") And c.EndsWith(one))))
            Dim fm = app.Ui(Function() MyProject.Forms.fmData), player = app.Ui(Function() MyProject.Forms.Player)
            Dim sent = app.SlaveCommands()
            ' The list has faded by now, and its buttons act only when it is shown.
            app.ShowList()
            ' Each slave command is followed by CRLF, so a command's text is found only as a whole
            ' line.
            Dim heard = Function(command As String) app.WaitFor(Function() sent.ToString.Contains(command & vbCrLf))

            app.Ui(Sub() fm.btnPlay.PerformClick())
            Assert.True(heard("pause") And app.Ui(Function() player.pause))
            app.Ui(Sub() fm.btnPlay.PerformClick())
            ' Two clicks each send "pause" to both mplayers: four separators split the log into 5
            ' parts, and the second click unpauses.
            Assert.True(sent.ToString.Split({"pause" & vbCrLf}, StringSplitOptions.None).Length = 5 And Not app.Ui(Function() player.pause))

            ' The track bar seeks where the mouse lets it go; rewind goes back to the start.
            app.Ui(Sub()
                       ' Down and up at half the bar's width; on the 60-second song the seek lands
                       ' near 30 seconds, within 25 to 35.
                       Mouse(fm.vidTrackBar, "OnMouseDown", fm.vidTrackBar.Width \ 2, 5)
                       Mouse(fm.vidTrackBar, "OnMouseUp", fm.vidTrackBar.Width \ 2, 5)
                   End Sub)
            ' The seek position sent is the bar's value after the mouse is let go.
            Assert.True(heard("pausing_keep_force set_property time_pos " & app.Ui(Function() fm.vidTrackBar.Value)))
            Assert.InRange(app.Ui(Function() player.timePos), 25, 35)
            app.Ui(Sub() fm.btnRewind.PerformClick())
            Assert.True(heard("pausing_keep_force set_property time_pos 0"))

            ' Volume at the top of its knob (half way), balance to the left, transpose up; a double click resets transpose.
            For Each knob In {fm.spinVolume, fm.spinBalance, fm.spinTranspose}
                app.Ui(Sub()
                           ' Volume is pressed at its top middle, balance at its left edge,
                           ' transpose at its right edge; each is let go at y 0.
                           Dim x = If(knob Is fm.spinVolume, knob.Width \ 2, If(knob Is fm.spinBalance, 0, knob.Width))
                           Mouse(knob, "OnMouseDown", x, If(knob Is fm.spinVolume, 0, knob.Height \ 2))
                           Mouse(knob, "OnMouseUp", x, 0)
                       End Sub)
            Next
            ' The top of the volume knob is half way, 50.
            Assert.True(heard("pausing_keep_force set_property volume 50"))
            ' The balance sent is the knob's kembalian value, and a left-side press leaves
            ' Player's balance below zero.
            Assert.True(heard("pausing_keep_force set_property balance " & app.Ui(Function() fm.spinBalance.kembalian)) And app.Ui(Function() player.balance < 0))
            ' The right of the transpose knob (-6 to 5) is 225 of its 270 degrees: 9 steps up from -6.
            Assert.True(app.Ui(Function() player.transposeMode And player.transpose = 3) And heard("pausing_keep_force set_property speed " & 1.0594630943592953 ^ app.Ui(Function() player.transpose)))
            ' The speed asserted above is the semitone ratio, 2^(1/12), to the power of the
            ' transpose: 3 steps give about 1.189; a double click then turns transpose mode off.
            app.Ui(Sub() JaldaLiaApp.Raise(fm.spinTranspose, "OnMouseDoubleClick", New MouseEventArgs(MouseButtons.Left, 2, 0, 0, 0)))
            Assert.False(app.Ui(Function() player.transposeMode))

            ' The first click adds the karaoke filter to the running song, the second removes it.
            app.Ui(Sub() fm.mnVocalRemover.PerformClick())
            Assert.True(heard("af_add karaoke"))
            app.Ui(Sub() fm.mnVocalRemover.PerformClick())
            Assert.True(heard("af_del karaoke"))

            ' The list is shown again before Next, since it fades while the knobs are worked.
            app.ShowList()
            app.Ui(Sub() fm.btnNext.PerformClick())
            ' Next plays the second queued song.
            Assert.True(app.WaitFor(Function() player.nowPlayPath = two And player.playerRun))
            Assert.True(app.WaitFor(Function() JaldaLiaApp.Mplayers().Any(Function(c) c.StartsWith("mplayer -wid") And c.EndsWith(two))))
        End Using
    End Sub

    <Fact>
    Public Sub PreviewPlaysTheSelectedSongMuted_SoundEffectsPlayTheirFile()
        ' The second clip serves as the sound effect's file.
        Dim one = JaldaLiaApp.Clip("Lagu Satu_Penyanyi A_Indonesia_Pop.mp4", 60), effect = JaldaLiaApp.Clip("Song Two_Singer B_English_Rock.avi")
        Using app As New JaldaLiaApp()
            Dim fm = app.Ui(Function() MyProject.Forms.fmData)
            app.Ui(Sub()
                       fm.parseFile(one)
                       ' Selecting row 0 tells the preview which song to play.
                       fm.dgAll.CurrentCell = fm.dgAll.Item(1, 0)
                       fm.btnPreview.PerformClick()
                   End Sub)
            ' The preview's mplayer runs with -volume 0, so the song plays muted.
            Assert.True(app.WaitFor(Function() MyProject.Forms.Preview.Visible And JaldaLiaApp.Mplayers().Any(Function(c) c.Contains(" -volume 0 ") And c.EndsWith(one))))
            app.Ui(Sub() fm.btnPreview.PerformClick())
            ' A second press of Preview ends its mplayer, so none are left.
            Assert.True(app.WaitFor(Function() Not JaldaLiaApp.Mplayers().Any()))

            ' A click on an effect's name plays its file, one whose file is missing nothing; the effect button closes the list.
            app.Ui(Sub()
                       ' The missing-file effect is row 0 and the real one row 1, which the grid
                       ' clicks below use.
                       MyProject.Forms.Background.cfg.dtSoundEffect.Rows.Add("Hilang", Path.Combine(JaldaLiaApp.Folder, "hilang.wav"))
                       MyProject.Forms.Background.cfg.dtSoundEffect.Rows.Add("Tepuk Tangan", effect)
                   End Sub)
            ' The list must be shown for the effect button to act.
            app.ShowList()
            Click(fm.btnEffect)
            Assert.True(app.WaitFor(Function() MyProject.Forms.SoundEffect.Visible))
            Dim grid = app.Ui(Function() MyProject.Forms.SoundEffect.dgSoundEffect)
            ' Row 1 plays its file with -vo null, sound only.
            Click(grid, 1)
            Assert.True(app.WaitFor(Function() JaldaLiaApp.Mplayers().Any(Function(c) c.Contains(" -vo null ") And c.EndsWith(effect))))
            ' A snapshot of the children by process id and command line; Assert.Equal compares the
            ' two dictionaries by content.
            Dim playing = JaldaLiaApp.Children("mplayer ")
            ' Row 0's file is missing, so its click starts no new mplayer and the set stays the
            ' same.
            Click(grid, 0)
            Assert.Equal(playing, JaldaLiaApp.Children("mplayer "))
            ' The effect button closes the list, and the effect's mplayer ends with it.
            Click(fm.btnEffect)
            Assert.True(app.WaitFor(Function() Not MyProject.Forms.SoundEffect.Visible And Not JaldaLiaApp.Mplayers().Any()))
        End Using
    End Sub

    <Fact>
    Public Sub VideoAndInterfaceMenusChangeTheSongAndTheScreen()
        Dim one = JaldaLiaApp.Clip("Lagu Satu_Penyanyi A_Indonesia_Pop.mp4", 60), two = JaldaLiaApp.Clip("Song Two_Singer B_English_Rock.avi")
        ' An 8-by-8 PNG is enough for the background that the file dialog picks at the end.
        Dim picture = Path.Combine(JaldaLiaApp.Folder, "latar.png")
        Using image As New Drawing.Bitmap(8, 8)
            image.Save(picture, Drawing.Imaging.ImageFormat.Png)
        End Using
        Using app As New JaldaLiaApp()
            Dim fm = app.Ui(Function() MyProject.Forms.fmData), player = app.Ui(Function() MyProject.Forms.Player)
            app.Ui(Sub()
                       fm.mnHardware.PerformClick()
                       fm.mnLowQ.PerformClick()
                       MyProject.Forms.Background.cfg.dtPlayList.Rows.Add("Lagu Satu", one)
                   End Sub)
            ' Hardware decoding and low quality give -hardframedrop and no -vo on the command
            ' line.
            Assert.True(app.WaitFor(Function() JaldaLiaApp.Mplayers().Any(Function(c) c.StartsWith("mplayer -wid") And c.Contains(" -hardframedrop ") And Not c.Contains(" -vo ") And c.EndsWith(one))))
            ' Mid-song the running text shows the three boxes in turn.
            Assert.True(app.WaitFor(Function() MyProject.Forms.RunningText.lblRunningText.Text = fm.mnRTBox1.Text.ToUpper))
            ' The second box is shown with three trailing spaces.
            Assert.True(app.WaitFor(Function() MyProject.Forms.RunningText.lblRunningText.Text = fm.mnRTBox2.Text.ToUpper & "   "))
            ' The third box goes to the other label, which is visible while it shows.
            Assert.True(app.WaitFor(Function() MyProject.Forms.RunningText.lblRunTMAsk.Text = fm.mnRTBox3.Text.ToUpper And MyProject.Forms.RunningText.lblRunTMAsk.Visible))

            app.ShowList()
            app.Ui(Sub()
                       ' These options take effect on the next song, so Next starts a new mplayer
                       ' with them.
                       fm.mnDirectX.PerformClick()
                       fm.mnMedQ.PerformClick()
                       MyProject.Forms.Background.cfg.dtPlayList.Rows.Add("Song Two", two)
                       fm.btnNext.PerformClick()
                   End Sub)
            ' The tool stand-in hands Windows' directx output on as X's.
            Assert.True(app.WaitFor(Function() JaldaLiaApp.Mplayers().Any(Function(c) c.StartsWith("mplayer -wid") And c.Contains(" -vo xv,x11, ") And c.Contains(" -framedrop ") And c.EndsWith(two))))

            ' Any listed font other than the grid's current one, so the change can be seen.
            Dim font = app.Ui(Function() fm.mnFontName.Items.Cast(Of String).First(Function(name) name <> fm.dgAll.RowsDefaultCellStyle.Font.Name))
            app.Ui(Sub()
                       fm.mnFontName.SelectedItem = font
                       fm.mnFontStyle.SelectedIndex = 1
                   End Sub)
            Assert.Equal(font, app.Ui(Function() fm.dgAll.RowsDefaultCellStyle.Font.Name))
            ' Config rows 40 and 41 store the font name and the style index as text.
            Assert.Equal({font, "1"}, app.Ui(Function() {MyProject.Forms.Background.cfg.dtConfig.Rows(40)(1), MyProject.Forms.Background.cfg.dtConfig.Rows(41)(1)}))

            app.Ui(Sub() fm.mnNoBackground.PerformClick())
            Assert.Null(app.Ui(Function() player.BackgroundImage))
            app.Ui(Sub() fm.mnBG02.PerformClick())
            ' A built-in background is stored by name in config row 28.
            Assert.True(app.Ui(Function() player.BackgroundImage IsNot Nothing And MyProject.Forms.Background.cfg.dtConfig.Rows(28)(1) = "BG02"))
            ' The menu opens a file dialog; Answer waits for it and types the picture's path into
            ' it.
            app.Answer(Sub() fm.mnBG.PerformClick(), Sub(dialog) JaldaLiaApp.ChooseFile(dialog, picture))
            ' A chosen file is stored in row 28 by its full path.
            Assert.True(app.WaitFor(Function() MyProject.Forms.Background.cfg.dtConfig.Rows(28)(1) = picture And player.BackgroundImage IsNot Nothing))
        End Using
    End Sub

    <Fact>
    Public Sub PasswordOpensTheAdminMenuOnlyForLangit_HelpAndCallCanBeTurnedOff()
        Using app As New JaldaLiaApp()
            Dim fm = app.Ui(Function() MyProject.Forms.fmData)
            ' Whether Admin opens its menu with this word in the search box.
            Dim opens = Function(word As String)
                            app.Ui(Sub()
                                       fm.mnUtama.Close()
                                       fm.tbSearch.Text = word
                                       fm.btnAdmin.PerformClick()
                                   End Sub)
                            Return app.Ui(Function() fm.mnUtama.Visible)
                        End Function
            app.Ui(Sub() fm.mnPasswordProtected.PerformClick())
            Assert.False(opens("Search..."))
            ' Before the password is set, "Langit" opens the menu and the search box's own text
            ' does not.
            Assert.True(opens("Langit"))
            ' The password is the setting in config row 19.
            app.Ui(Sub() MyProject.Forms.Background.cfg.dtConfig.Rows(19)(1) = "Rahasia")
            ' With row 19 set to "Rahasia", "Langit" no longer works and "rahasia" does, so the
            ' check ignores case.
            Assert.False(opens("Langit"))
            Assert.True(opens("rahasia"))
            app.Ui(Sub()
                       ' The menu is closed before the options are clicked, so the later checks
                       ' are of the options alone.
                       fm.mnUtama.Close()
                       fm.mnDisableHelp.PerformClick()
                       fm.mnDisableCall.PerformClick()
                   End Sub)
            Assert.True(app.Ui(Function() Not fm.btnLanguage.Enabled And Not fm.btnCallW.Visible And Not fm.lblCallW.Visible))
            ' The three options clicked in this test are each saved as "1" in config rows 15, 17
            ' and 18.
            Assert.Equal({"1", "1", "1"}, app.Ui(Function() {15, 17, 18}.Select(Function(i) MyProject.Forms.Background.cfg.dtConfig.Rows(i)(1).ToString).ToArray()))
        End Using
    End Sub

    <Fact>
    Public Sub HelpAndTheAboutBoxHandTheirLinksToTheDesktopOpener()
        ' An opener that notes what it is given, first on PATH.
        Dim bin = Path.Combine(JaldaLiaApp.Folder, "opener"), opened = Path.Combine(JaldaLiaApp.Folder, "opener", "opened")
        Directory.CreateDirectory(bin)
        ' An old notes file is removed so the count of lines is this run's alone.
        File.Delete(opened)
        ' The script appends its first argument as one line of the notes file.
        File.WriteAllText(Path.Combine(bin, "xdg-open"), "#!/bin/sh" & vbLf & "echo ""$1"" >> """ & opened & """" & vbLf)
        ' The script must be executable to be found as a command on PATH.
        Process.Start("chmod", "+x """ & Path.Combine(bin, "xdg-open") & """").WaitForExit()
        Environment.SetEnvironmentVariable("PATH", bin & ":" & Environment.GetEnvironmentVariable("PATH"))
        Using app As New JaldaLiaApp()
            app.Ui(Sub()
                       ' Help hands one link to the opener; the About box's label hands the
                       ' second, so two lines are expected, in that order.
                       MyProject.Forms.fmData.btnLanguage.PerformClick()
                       MyProject.Forms.fmData.mnAbout.PerformClick()
                   End Sub)
            Assert.True(app.WaitFor(Function() MyProject.Forms.AboutBox1.Visible))
            app.Ui(Sub() JaldaLiaApp.Raise(MyProject.Forms.AboutBox1.Label3, "OnClick", EventArgs.Empty))
            Assert.True(app.WaitFor(Function() File.Exists(opened) AndAlso File.ReadAllLines(opened).Length = 2))
            Assert.Equal({"http://youtu.be/wQSeXE6Ghgo", "http://karaoke.example"}, File.ReadAllLines(opened))
            ' Opening the links closes neither the main form nor the About box.
            Assert.True(app.Ui(Function() MyProject.Forms.fmData.Visible And MyProject.Forms.AboutBox1.Visible))
        End Using
    End Sub
End Class
