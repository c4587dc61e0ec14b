' Drives an external command-line media player from a full-screen form: it starts several player
' processes that draw into this form's panel handles, and it controls them by writing text
' commands to their standard input. The tmPlayer timer advances an internal play clock, shows the
' next-song and mid-song texts, and starts the first playlist entry on any tick where playerRun is
' false. Killing the video process raises Exited, which clears playerRun and so hands control back
' to that timer. Each song runs as two processes: a video one that is normally heard, and a
' picture-less audio one that is heard only while a key transpose is set; setVolume and
' setTranspose decide which of the two is muted. Mouse events on VideoPanel are mapped through
' rectangles that aturLokasi copies from fmData's controls, while two timers fade that overlaid
' form in and out, and loadingna must run before any play call because it creates the Process
' objects.
Imports System.Diagnostics
Imports System.Windows.Forms.Screen
Imports System.Threading
Imports System.Globalization
Imports System.IO

Public Class Player

    ''' <summary>
    ''' Full path of the player executable; every Process created in loadingna uses it.
    ''' </summary>
    Private MP As String
    Private CMP3 As String
    ''' <summary>
    ''' Clip played while idle: the path in config row 24 when that file exists, otherwise the
    ''' bundled silangit.flv. playIdle and playAudioScore play it.
    ''' </summary>
    Public IVF As String
    ''' <summary>
    ''' The song process whose picture fills VideoPanel. Its Exited event is what ends a song, so
    ''' killing it is how KillAll and NextVid move the queue forward.
    ''' </summary>
    Private WithEvents video As Process
    ''' <summary>
    ''' A second copy of the current song with no video output, started at volume 0. It becomes the
    ''' audible one while a transpose is set, and its speed property carries the key shift.
    ''' </summary>
    Private WithEvents audio As Process
    ''' <summary>
    ''' Shared by playIdle, playAudioScore and playIklan; starting one of them reuses the same
    ''' object.
    ''' </summary>
    Private WithEvents idle As Process
    ''' <summary>
    ''' Grabs one JPEG frame per screenCapture call; lagiSS keeps it to one capture at a time.
    ''' </summary>
    Private WithEvents ss As Process
    Private WithEvents dummy As Process
    Private WithEvents sd As Process
    Public suaralucu As Process

    ''' <summary>
    ''' Native window handles, cast to Integer and passed after -wid, so each process draws into
    ''' that panel rather than opening its own window.
    ''' </summary>
    Public widVideo As Integer
    Public widAudio As Integer
    Public widSD As Integer
    Public widSuaraLucu As Integer

    ''' <summary>
    ''' Set by playIdle and cleared when the idle process exits. pausekan sends pause to idle only
    ''' while this is set and no song is running.
    ''' </summary>
    Private idleRun As Boolean = False
    ''' <summary>
    ''' Central state flag, true while a song is loaded. tmPlayer starts the next queued song on any
    ''' tick where it is false, and each command method writes to the processes only when it is
    ''' true.
    ''' </summary>
    Public playerRun As Boolean = False
    ''' <summary>
    ''' Client width over height; for example, 1920 by 1080 gives about 1.778. It is passed after
    ''' -aspect when a process starts and sent again through switchRatio on resize.
    ''' </summary>
    Private AspekRasio As Double

    Private nungguSS As Boolean = True
    Private ctrSS As Integer = 0
    Public ssTime As Integer = 30

    ''' <summary>
    ''' True while the audio process is the audible one. setVolume reads it to decide which process
    ''' gets the real volume and which gets 0.
    ''' </summary>
    Public transposeMode As Boolean = False
    Public speedMode As Boolean = False

    ''' <summary>
    ''' Software volume written into arguments and commands. Being a Short, values taken from the
    ''' volume box or a library row pass through implicit conversion.
    ''' </summary>
    Public volume As Short = 80
    Public tempo As Short = 100
    ''' <summary>
    ''' playVideo's presets use -1.0, 0.0 and 1.0; any other stored value reaches it from the song's
    ''' Balance column.
    ''' </summary>
    Public balance As Double = 0.0
    Public pause As Boolean = False
    ''' <summary>
    ''' Key shift in steps. setTranspose turns it into a speed factor for the audio process.
    ''' </summary>
    Public transpose As Short = 0
    ''' <summary>
    ''' Seconds counted by this form, not read back from the player. Each tmPlayer tick adds the
    ''' timer interval, and seeks and rewind set it directly.
    ''' </summary>
    Public timePos As Double = 0.0
    ''' <summary>
    ''' Song length in seconds from getTimeLength. It starts at 1.0, and getTimeLength returns
    ''' 1000.0 instead of zero or a negative value.
    ''' </summary>
    Public timeLength As Double = 1.0
    ''' <summary>
    ''' Set at the end of loadingna; VideoPanel_Resize does nothing before that.
    ''' </summary>
    Public loadDung As Boolean = False
    Dim warna As Color = Color.FromArgb(30, 30, 30)
    Dim warna2 As Color = Color.FromArgb(31, 31, 31)
    Dim idleUser As String
    Public VidOption As String
    Public framedrop As String

    'Mode bilingual
    Public switchMode As Boolean = False
    Public bilCounter As Short = 0
    Public bilTime As Short = 0
    Public bilMode As Char = "N"

    'Counter Play
    Public counterPlay As Short = 0

    ''' <summary>
    ''' Custom cursor built from a bitmap resource. tmrNgilang shows it once the overlay has faded
    ''' out.
    ''' </summary>
    Dim ico As Icon
    Public kursor As Cursor

    Dim gantian As Boolean = True
    Dim firstPlay As Boolean = True

    Dim idleTime As Integer = 0
    ''' <summary>
    ''' Path as queued, before any .lvf decoding. It is cleared when the video process exits, and
    ''' tmrApplyFilter uses it to queue the same song again.
    ''' </summary>
    Public nowPlayPath As String = ""

    'CurrentPlayingPath
    Dim foundRowsPlay() As DataRow
    ''' <summary>
    ''' True while playVideo sets up a song. setBalance and setTranspose do not write into the
    ''' song's library row then, so a preset applied at load is not saved as that song's own value.
    ''' </summary>
    Dim loadingVideo As Boolean = True
    'Option Filtering
    Public softVolMax As String = ""
    Public resampleRate As String = ""
    Public extraStereo As String = ""
    Public subWofer As String = ""
    Public removeNoise As String = ""
    Public headphoneImprove As String = ""

    ''' <summary>
    ''' Once-per-song latches set by tmPlayer after it shows the next-song notice and the mid-song
    ''' text; playVideo clears both.
    ''' </summary>
    Dim runNext As Boolean = False
    Dim runTengah As Boolean = False
    ''' <summary>
    ''' Tick countdown used while nothing is queued. At zero, tmPlayer queues the bundled clip and
    ''' resets the countdown to 2000.
    ''' </summary>
    Dim playerDelay As Short = 500


    ''' <summary>
    ''' True from screenCapture until the ss process exits; further captures are ignored in between.
    ''' </summary>
    Public lagiSS As Boolean = False
    Dim ctrTemp As Integer = 0
    Dim gantiSS As Boolean = False

    Public iklanTampil As Boolean = False
    Public sepuluhKali As Short = 0
    Dim idxAddToPL As Integer = 0
    Dim iklanSudahdicek As Boolean = False

    Dim durIklan As Integer = 70

    ''' <summary>
    ''' Ten colon-separated gains, passed after equalizer= by setEQ.
    ''' </summary>
    Dim eqnya As String = "7:5:4:3:2:1:2:6:6:7"

    Dim xTemp As Integer = 0
    Dim yTemp As Integer = 0
    Dim belumSet As Boolean = True

    Dim hitung As Integer = 0
    Dim tempTabel As DataTable

    ''' <summary>
    ''' Hit rectangles in this form's client coordinates, filled by aturLokasi from fmData's
    ''' controls. The mouse handlers compare VideoPanel coordinates against them, which assumes
    ''' fmData sits over this form at the same origin.
    ''' </summary>
    Dim dgALlKiri As Integer
    Dim dgAllKanan As Integer
    Dim dgAllAtas As Integer
    Dim dgAllBawah As Integer
    Dim dgAllRowIndex As Integer

    Dim dgPlayListKiri As Integer
    Dim dgPlaylistKanan As Integer
    Dim dgPlaylistAtas As Integer
    Dim dgPlaylistBawah As Integer
    Dim dgPlaylistRowIndex As Integer

    ''' <summary>
    ''' Category strip bounds; btnKatIndeks holds the button last hovered in MouseMove, and a click
    ''' acts on that index.
    ''' </summary>
    Dim BtnKatkiri As Integer
    Dim BtnKatKanan As Integer
    Dim BtnKatAtas As Integer
    Dim BtnKatBawah As Integer
    Dim btnKatIndeks As Integer

    ''' <summary>
    ''' Bounds of fmData's keyboard-option panel, used by the click handler to toggle its check
    ''' boxes and radio buttons.
    ''' </summary>
    Dim pnlQKiri As Integer
    Dim pnlQKanan As Integer
    Dim pnlQAtas As Integer
    Dim pnlQBawah As Integer
    Dim pnlQIndeks As Integer

    ''' <summary>
    ''' Last mouse position recorded by VideoPanel_MouseMove. It is both the reference for the
    ''' movement thresholds that start tmrNongol and the starting point of each drag step.
    ''' </summary>
    Dim tempX As Integer = 0
    Dim tempY As Integer = 0

    ''' <summary>
    ''' Set only inside kuconvert, including when it fails; playVideo waits on it before and after
    ''' converting.
    ''' </summary>
    Public convertInProgress As Boolean = False
    ''' <summary>
    ''' tmrNgilang ticks left before the overlay starts to fade. tmrNongol resets it to 50, and
    ''' clicks that hit no control set it to 1, so the fade starts on the second tick after.
    ''' </summary>
    Public waktutampil = 50

    ''' <summary>
    ''' Position and volume saved by aplyFilter, so tmrApplyFilter can restore them after restarting
    ''' the song.
    ''' </summary>
    Dim temporaryVolume As Short
    Dim temporaryTimePos As Double
    ''' <summary>
    ''' Step counter for tmrApplyFilter, reset by aplyFilter; its value picks the fade-out, restart
    ''' or fade-in phase.
    ''' </summary>
    Dim ctrAplyFilter As Short = 0

    Private Sub Player_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' A song killed here raises no exit: the form is closing.
        video.EnableRaisingEvents = False
        ' KillAll also resets fmData's play button and track bar, so fmData must still exist at
        ' this point.
        KillAll()
    End Sub

    Private Sub Player_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        ' Numbers are joined into arguments and commands as text, so fixing the culture makes
        ' doubles such as the aspect ratio, balance and speed use a period as the decimal
        ' separator.
        Thread.CurrentThread.CurrentCulture = New CultureInfo("en-US", False)
        Thread.CurrentThread.CurrentUICulture = New CultureInfo("en-US", False)
        Me.SetStyle(ControlStyles.OptimizedDoubleBuffer, True)

        ' VideoPanel covers the whole client area at the origin, so its mouse coordinates are form
        ' coordinates, which the hit rectangles rely on.
        VideoPanel.Width = Width
        VideoPanel.Height = Height
        VideoPanel.Left = 0
        VideoPanel.Top = 0

        ' The icon made from the bitmap's HICON supplies the handle for the custom cursor.
        Dim mybmp As New Bitmap(My.Resources.Resources.kursor)
        ico = Icon.FromHandle(mybmp.GetHicon)
        kursor = New Cursor(ico.Handle)

        ' loadingna must finish before tmPlayer starts, because the first tick may call playVideo
        ' on the processes it creates.
        loadingna()
        tmPlayer.Start()
        Me.Opacity = 1.0
    End Sub

    Public Sub loadingna()
        ' Reads config rows by index: 24 is the idle clip, 1 the video output, and 2 frame
        ' dropping.
        MP = Application.StartupPath + "\JaldaLia\Tools\DorrezaMplayer.exe"

        If IO.File.Exists(Background.cfg.dtConfig.Rows(24)(1).ToString) Then
            IVF = Background.cfg.dtConfig.Rows(24)(1).ToString
        Else
            IVF = Application.StartupPath + "\JaldaLia\Tools\silangit.flv"
        End If

        ' Row 1 picks the video output: "1" gives directx without acceleration, "2" the player's
        ' own choice, anything else direct3d.
        If Background.cfg.dtConfig.Rows(1)(1).ToString = "0" Then
            VidOption = "-vo direct3d "

        ElseIf Background.cfg.dtConfig.Rows(1)(1).ToString = "1" Then
            VidOption = "-vo directx:noaccel "

        ElseIf Background.cfg.dtConfig.Rows(1)(1).ToString = "2" Then
            VidOption = ""
        Else
            VidOption = "-vo direct3d "
        End If

        ' Row 2: "0" gives no frame-drop option, "1" gives -framedrop, and anything else gives
        ' -hardframedrop. Like VidOption, each non-empty value ends with a space because it is
        ' concatenated directly.
        If Background.cfg.dtConfig.Rows(2)(1).ToString = "0" Then
            framedrop = ""
        ElseIf Background.cfg.dtConfig.Rows(2)(1).ToString = "1" Then
            framedrop = "-framedrop "
        Else
            framedrop = "-hardframedrop "
        End If

        firstPlay = True
        playerRun = False
        ' New objects on each call. Each is then started again for every song or probe rather than
        ' being recreated.
        video = New Process()
        audio = New Process()
        idle = New Process()
        ss = New Process()
        sd = New Process()
        dummy = New Process()
        suaralucu = New Process()

        ' Uses the size at the time of loading; VideoPanel_Resize keeps it current afterwards.
        AspekRasio = ClientSize.Width / ClientSize.Height

        ' Every process gets the same setup: no shell, so that standard input and output can be
        ' redirected; input redirected for slave commands; output redirected for reading; no
        ' console window; and EnableRaisingEvents, so Exited fires.
        ss.StartInfo.FileName = MP
        ss.StartInfo.UseShellExecute = False
        ss.StartInfo.RedirectStandardInput = True
        ss.StartInfo.RedirectStandardOutput = True
        ss.StartInfo.CreateNoWindow = True
        ss.EnableRaisingEvents = True

        video.StartInfo.FileName = MP
        video.StartInfo.UseShellExecute = False
        video.StartInfo.RedirectStandardInput = True
        video.StartInfo.RedirectStandardOutput = True
        video.StartInfo.CreateNoWindow = True
        video.EnableRaisingEvents = True
        ' Exited then runs on this form's thread, where fmData is the visible form.
        video.SynchronizingObject = Me

        sd.StartInfo.FileName = MP
        sd.StartInfo.UseShellExecute = False
        sd.StartInfo.RedirectStandardInput = True
        sd.StartInfo.RedirectStandardOutput = True
        sd.StartInfo.CreateNoWindow = True
        sd.EnableRaisingEvents = True

        suaralucu.StartInfo.FileName = MP
        suaralucu.StartInfo.UseShellExecute = False
        suaralucu.StartInfo.RedirectStandardInput = True
        suaralucu.StartInfo.RedirectStandardOutput = True
        suaralucu.StartInfo.CreateNoWindow = True
        suaralucu.EnableRaisingEvents = True

        audio.StartInfo.FileName = MP
        audio.StartInfo.UseShellExecute = False
        audio.StartInfo.RedirectStandardInput = True
        audio.StartInfo.RedirectStandardOutput = True
        audio.StartInfo.CreateNoWindow = True
        audio.EnableRaisingEvents = True

        idle.StartInfo.FileName = MP
        idle.StartInfo.UseShellExecute = False
        idle.StartInfo.RedirectStandardInput = True
        idle.StartInfo.RedirectStandardOutput = True
        idle.StartInfo.CreateNoWindow = True
        idle.EnableRaisingEvents = True

        dummy.StartInfo.FileName = MP
        dummy.StartInfo.UseShellExecute = False
        dummy.StartInfo.RedirectStandardInput = True
        dummy.StartInfo.RedirectStandardOutput = True
        dummy.StartInfo.CreateNoWindow = True
        dummy.EnableRaisingEvents = True

        ' Handles are read here, after the form is shown, so the panels already have native
        ' windows.
        widVideo = CType(VideoPanel.Handle, Integer)
        widAudio = CType(AudioPanel.Handle, Integer)
        widSD = CType(fmData.VideoPanel.Handle, Integer)

        loadDung = True
        counterPlay = 0
    End Sub

    ''' <summary>
    ''' idleTime counts calls and wraps to 0 once it passes 100000.
    ''' </summary>
    Public Sub playIdle(ByVal pathna As String)
        If idleTime > 100000 Then
            idleTime = 0
        Else
            idleTime = idleTime + 1
        End If

        ' Config row 25 switches idle playback on; with any other value this method does nothing.
        If Background.cfg.dtConfig.Rows(25)(1).ToString = "1" Then
            pause = False
            ' The argument is replaced with the quoted IVF, so the caller's path is never played.
            pathna = ControlChars.Quote + IVF + ControlChars.Quote

            idleRun = True
            timePos = 0.0
            timeLength = getTimeLength(IVF)

            ' Same layout as the song's video arguments, but without the filter strings. The idle
            ' process never sets playerRun, so tmPlayer keeps checking the queue while it plays.
            idle.StartInfo.Arguments = " -wid " & widVideo & " -osdlevel 0 -slave -really-quiet " + VidOption + "-ao dsound " + framedrop + "-aspect " & AspekRasio & " -softvol -fs -af scaletempo=scale=1:speed=tempo -speed 1 -volume " & volume & " " & pathna
            idle.Start()
            firstPlay = False
        End If
    End Sub


    ''' <summary>
    ''' Plays the idle clip with no picture at volume 5, limited to 180 frames, on the idle process
    ''' shared with playIdle and playIklan.
    ''' </summary>
    Public Sub playAudioScore()

        Dim pathna As String = IVF

        pathna = ControlChars.Quote + pathna + ControlChars.Quote
        idle.StartInfo.Arguments = " -wid " & widAudio & " -vo null -ao dsound -softvol -slave -really-quiet -volume 5 -af scaletempo=scale=1:speed=pitch -frames 180 " + pathna
        idle.Start()

    End Sub

    ''' <summary>
    ''' Plays the given sound at volume 50 on its own process, so it can overlap a running song.
    ''' </summary>
    Public Sub playSuaraLucu(ByVal pathlucu As String)

        Dim pathna As String = pathlucu

        pathna = ControlChars.Quote + pathna + ControlChars.Quote
        suaralucu.StartInfo.Arguments = " -wid " & widSuaraLucu & " -vo null -ao dsound -softvol -slave -really-quiet -volume 50 " + pathna
        suaralucu.Start()

    End Sub

    ''' <summary>
    ''' Starts a song. It converts .lvf files to a temp copy, reads the length, applies stored
    ''' volume, balance and transpose as configured, starts both processes and updates play
    ''' statistics. Exceptions are swallowed, one before the song started clearing playerRun, and
    ''' loadingVideo is cleared afterwards in every case.
    ''' </summary>
    Public Sub playVideo(ByVal pathna As String)

        ' A running recording is saved before a new song replaces the current one.
        If fmData.sedangMerekam Then
            fmData.simpanRekaman()
        End If
        nowPlayPath = pathna
        loadingVideo = True

        Dim asalnya As String
        Dim sudahMulai As Boolean = False
        Try
            asalnya = pathna
            ' PushPlaylist is called before the file check, so it runs even when the file is
            ' missing.
            fmData.PushPlaylist()

            ' With a missing file, playerRun stays false and the next tmPlayer tick turns to the
            ' queue again.
            If IO.File.Exists(pathna) Then
                playerRun = True
                If Path.GetExtension(pathna).ToLower = ".lvf" Then

                    ' kuconvert runs synchronously here; the waits cover a conversion started by
                    ' another caller of the public kuconvert.
                    While convertInProgress = True
                        Thread.Sleep(1)
                    End While
                    kuconvert(pathna)

                    While convertInProgress = True
                        Thread.Sleep(1)
                    End While
                    ' Every .lvf song is decoded to the same temp file, so each new one overwrites
                    ' the last. The original path stays in asalnya and nowPlayPath for the library
                    ' lookups.
                    pathna = Application.StartupPath + "\JaldaLia\Temp\dorreza.lvf"

                End If

                ' Blocks while the dummy process probes the file; a failed probe yields 1000
                ' seconds, not an exception.
                timeLength = getTimeLength(pathna)
                timePos = 0.0
                fmData.vidTrackBar.MaxValue = timeLength
                fmData.vidTrackBar.Value = 0
                fmData.btnPlay.Tag = "Play"

                'cek apakah video sudah di set kategori/value terakhir
                fmData.lagiRun = Background.cfg.dtJaldaLia.Select("Path = '" + nowPlayPath.Replace("'", "''") + "'")

                ' Double quotes are stripped from the path before matching, and the matched row is
                ' kept in foundRowsPlay for later volume, balance and pitch writes.
                foundRowsPlay = Background.cfg.dtJaldaLia.Select("Path = '" + asalnya.Replace(ControlChars.Quote, "").Replace("'", "''") + "'")
                ' Row 43 picks where the volume comes from: "0" the fmData volume box, "1" the
                ' song's Volume column. Any other value, or a non-numeric source, keeps the
                ' current volume.
                If Background.cfg.dtConfig.Rows(43)(1) = "0" Then
                    If IsNumeric(fmData.mnVolumeTB.Text) Then
                        volume = fmData.mnVolumeTB.Text
                        fmData.spinVolume.setHasil(fmData.mnVolumeTB.Text)
                    End If
                ElseIf Background.cfg.dtConfig.Rows(43)(1) = "1" Then
                    If foundRowsPlay.Count > 0 Then
                        If IsNumeric(foundRowsPlay(0)("Volume")) Then
                            volume = foundRowsPlay(0)("Volume")
                            fmData.spinVolume.setHasil(foundRowsPlay(0)("Volume"))
                        End If
                    End If
                End If

                ' Quoted only after the length probe, because getTimeLength adds its own quotes.
                pathna = ControlChars.Quote + pathna + ControlChars.Quote
                ' The video process plays at the chosen volume, with tempo-keeping speed scaling
                ' and volume normalising ahead of the user filters.
                video.StartInfo.Arguments = " -wid " & widVideo & " -osdlevel 0 -slave -really-quiet " + VidOption + "-ao dsound " + framedrop + "-aspect " & AspekRasio & " -softvol " + softVolMax + "-fs -af volnorm=2:0.25 " + _
    resampleRate + extraStereo + subWofer + removeNoise + headphoneImprove + "-af-add scaletempo=scale=1:speed=tempo -speed 1 -volume " & volume & " " & pathna
                ' The audio process starts silent with speed=pitch scaling, so it stays muted
                ' until setTranspose makes it the audible one.
                audio.StartInfo.Arguments = " -wid " & widAudio & " -vo null -ao dsound -softvol " + softVolMax + "-slave -really-quiet -volume 0 " + _
                resampleRate + extraStereo + subWofer + removeNoise + headphoneImprove + "-af-add scaletempo=scale=1:speed=pitch -af-add volnorm=2:0.25 " + pathna

                ' sudahMulai is set right after the video starts, so a failure in audio.Start or
                ' later leaves playerRun true; the video's own exit clears it then.
                video.Start()
                sudahMulai = True
                audio.Start()

                ' Statistics are updated only for files found in the library table; other files
                ' just get their name shown.
                If foundRowsPlay.Count > 0 Then
                    foundRowsPlay(0)("LastPlay") = Now.ToString("yyyy-MM-dd HH-mm-ss")

                    ' A non-numeric play count, such as a null cell, restarts the count at 1.
                    If IsNumeric(foundRowsPlay(0)("JlhDimainkan")) Then
                        foundRowsPlay(0)("JlhDimainkan") += 1
                    Else
                        foundRowsPlay(0)("JlhDimainkan") = 1
                    End If
                    foundRowsPlay(0)("Durasi") = timeLength
                    'Masukkan balance
                    If Background.cfg.dtConfig.Rows(5)(1) = "-1" Then
                        balance = -1.0
                        fmData.spinBalance.setHasil(-1.0)
                        setBalance(balance)
                    ElseIf Background.cfg.dtConfig.Rows(5)(1) = "0" Then
                        balance = 0.0
                        fmData.spinBalance.setHasil(0.0)
                    ElseIf Background.cfg.dtConfig.Rows(5)(1) = "1" Then
                        balance = 1.0
                        fmData.spinBalance.setHasil(1.0)
                        setBalance(balance)
                    ElseIf Background.cfg.dtConfig.Rows(5)(1) = "D" Then
                        If IsNumeric(foundRowsPlay(0)("Balance")) Then
                            balance = foundRowsPlay(0)("Balance")
                            fmData.spinBalance.setHasil(foundRowsPlay(0)("Balance"))
                            setBalance(foundRowsPlay(0)("Balance"))
                        Else
                            balance = 0.0
                            fmData.spinBalance.setHasil(0.0)
                        End If
                    End If

                    'masukkan Key Transpose
                    If Background.cfg.dtConfig.Rows(21)(1) = "0" Then
                        transpose = 0
                        fmData.spinTranspose.setHasil(0.0)
                    ElseIf Background.cfg.dtConfig.Rows(21)(1) = "1" Then
                        If IsNumeric(foundRowsPlay(0)("Pitch")) Then
                            transpose = foundRowsPlay(0)("Pitch")
                            fmData.spinTranspose.setHasil(foundRowsPlay(0)("Pitch"))
                            setTranspose(transpose)
                        End If
                    End If

                    'Status Runningtext
                    RunningText.lblRunningText.Text = foundRowsPlay(0)(1) & " - " & foundRowsPlay(0)(2) & "     "
                Else
                    RunningText.lblRunningText.Text = Path.GetFileNameWithoutExtension(asalnya) + "     "
                End If
                RunningText.bukaText()

                ' Clearing the latches lets this song show its own next-song notice and mid-song
                ' text.
                runNext = False
                runTengah = False
                pause = False
                fmData.btnPlay.BackgroundImage = My.Resources.Resources.bPause

            End If
        Catch
            ' A conversion, length probe or start that failed leaves nothing playing, so the next
            ' tick goes on with the queue.
            If Not sudahMulai Then playerRun = False
        End Try
        loadingVideo = False
    End Sub

    ''' <summary>
    ''' Fires at the timer's interval. While a song runs it advances the clock and triggers the
    ''' once-per-song texts; otherwise it feeds the queue.
    ''' </summary>
    Private Sub tmPlayer_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tmPlayer.Tick

        If playerRun Then
            If Not pause Then

                ' For example, with a 100 ms interval each tick adds 0.1 s. Ticks are skipped
                ' while paused, so the clock stops too.
                timePos = timePos + tmPlayer.Interval / 1000.0
                fmData.vidTrackBar.Value = timePos

                ' CInt rounds, so for a 200-second song the notice fires once timePos passes about
                ' 180.5, showing column 0 of the first playlist row.
                If CInt(timeLength - timePos) < 20 Then
                    If runNext = False Then
                        runNext = True
                        If fmData.dgPlayList.RowCount > 0 Then
                            RunningText.lblRunningText.Text = "Next : " & fmData.dgPlayList(0, 0).Value
                        Else
                            RunningText.lblRunningText.Text = "Next : Playlist Kosong !!!"
                        End If
                        RunningText.NextVideo()
                    End If
                End If

                ' For a 200-second song, this holds while timePos is within about 70.5 to 129.5,
                ' and runTengah keeps it to one run.
                If CInt(Math.Abs(timePos - timeLength / 2.0)) < 30 Then
                    If runTengah = False Then
                        runTengah = True

                        RunningText.runteks()

                        If Not iklan.Visible Then
                            iklan.Show(Me)
                        End If
                    End If
                End If

            End If
        Else
            timePos = 0.0
            fmData.vidTrackBar.Value = 0
            If fmData.dgPlayList.RowCount > 0 Then
                ' Column 1 of the first playlist row holds the path. Because this runs on every
                ' tick with playerRun false, a song that fails to start is retried on each tick.
                playVideo(fmData.dgPlayList(1, 0).Value)
            ElseIf fmData.mnTambahOtomatis.Checked Then
                If fmData.dgAll.RowCount > 0 Then
                    ' Random.Next with a bound returns a value from 0 to the bound minus 1. The
                    ' picked row's columns 1 and 6 go into the playlist table, for a later tick to
                    ' play.
                    Dim acak As New Random
                    Dim barisAcak As Integer = acak.Next(fmData.dgAll.RowCount - 1)
                    Background.cfg.dtPlayList.Rows.Add(fmData.dgAll(1, barisAcak).Value, fmData.dgAll(6, barisAcak).Value)
                End If
            Else
                ' With nothing queued and no auto-add, an active recording is ended through
                ' btnRecording; in single-screen modes fmData is shown first.
                If fmData.sedangMerekam Then
                    If Background.layarnya.jlhLayar = 1 Or fmData.mnForceSinglePrimer.Checked Or fmData.mnForceSingleSecunder.Checked Then
                        fmData.Visible = True
                        fmData.btnRecording.PerformClick()
                    Else
                        fmData.btnRecording.PerformClick()
                    End If
                End If

                ' Starting from 500, the bundled clip is queued after 500 idle ticks and then
                ' every 2000 ticks.
                If playerDelay > 0 Then
                    playerDelay -= 1
                Else
                    Background.cfg.dtPlayList.Rows.Add("JaldaLia", Application.StartupPath + "\JaldaLia\Tools\silangit.flv")
                    playerDelay = 2000
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Both processes seek, so the audible one stays in step with the other. pausing_keep_force
    ''' keeps a paused song paused, and callers passing a Double get it rounded to a Short.
    ''' </summary>
    Public Sub setTimePos(ByVal pos As Short)
        If playerRun Then
            timePos = pos
            video.StandardInput.Write("pausing_keep_force set_property time_pos " & pos & vbCrLf)
            audio.StandardInput.Write("pausing_keep_force set_property time_pos " & pos & vbCrLf)
        End If
    End Sub

    ''' <summary>
    ''' Affects only the video process, which is the one with picture output.
    ''' </summary>
    Public Sub framedropping(ByVal drop As Short)
        If playerRun Then
            video.StandardInput.Write("pausing_keep_force set_property framedropping " & drop & vbCrLf)
        End If
    End Sub

    ''' <summary>
    ''' Sent only during a song; an idle clip keeps the ratio it started with.
    ''' </summary>
    Public Sub switchRatio(ByVal ratio As Double)
        If playerRun Then
            video.StandardInput.Write("pausing_keep_force switch_ratio " & ratio & vbCrLf)
        End If
    End Sub

    ''' <summary>
    ''' The new volume is also stored as the song's own, in its library row, so config row 43's
    ''' value "1" restores it next time.
    ''' </summary>
    Public Sub setVolume(ByVal vol As Integer)
        If playerRun Then
            volume = vol

            If foundRowsPlay.Count > 0 Then
                foundRowsPlay(0)("Volume") = vol
            End If

            ' Only one process is ever given the real volume and the other gets 0; transposeMode
            ' decides which.
            If transposeMode = True Then
                audio.StandardInput.Write("pausing_keep_force set_property volume " & volume & vbCrLf)

                video.StandardInput.Write("pausing_keep_force set_property volume 0" + vbCrLf)
            Else
                audio.StandardInput.Write("pausing_keep_force set_property volume 0" + vbCrLf)

                video.StandardInput.Write("pausing_keep_force set_property volume " & volume & vbCrLf)
            End If
        End If
    End Sub

    ''' <summary>
    ''' The flag toggles even when nothing plays, so the next playVideo resets it to false.
    ''' </summary>
    Public Sub pausekan()
        pause = Not pause
        If playerRun Then
            video.StandardInput.Write("pause" + vbCrLf)
            audio.StandardInput.Write("pause" + vbCrLf)

            ' The tag names the current state: "Play" shows the pause image while playing, and
            ' "Pause" shows the play image while paused.
            If fmData.btnPlay.Tag = "Play" Then
                fmData.btnPlay.BackgroundImage = My.Resources.Resources.bPlay
                fmData.btnPlay.Tag = "Pause"
            Else
                fmData.btnPlay.BackgroundImage = My.Resources.Resources.bPause
                fmData.btnPlay.Tag = "Play"
            End If
        ElseIf idleRun Then
            ' The idle clip gets the pause command only while no song runs.
            idle.StandardInput.Write("pause" + vbCrLf)
        End If
    End Sub

    ''' <summary>
    ''' Seeks every song process back to 0 and resets the internal clock to match.
    ''' </summary>
    Public Sub rewind()
        If playerRun Then
            timePos = 0

            video.StandardInput.Write("pausing_keep_force set_property time_pos 0" + vbCrLf)

            ' sd may never have been started, and reading StandardInput then throws, so this write
            ' alone is guarded.
            Try
                sd.StandardInput.Write("pausing_keep_force set_property time_pos 0" + vbCrLf)
            Catch

            End Try

            audio.StandardInput.Write("pausing_keep_force set_property time_pos 0" + vbCrLf)

        End If
    End Sub

    ''' <summary>
    ''' The value is stored in the song's row only outside loading, and sent to both processes so
    ''' either can be the audible one.
    ''' </summary>
    Public Sub setBalance(ByVal blnc As Double)

        balance = blnc

        If Not loadingVideo Then
            If foundRowsPlay.Count > 0 Then
                foundRowsPlay(0)("Balance") = blnc
            End If
        End If

        If playerRun Then
            video.StandardInput.Write("pausing_keep_force set_property balance " & balance & vbCrLf)

            audio.StandardInput.Write("pausing_keep_force set_property balance " & balance & vbCrLf)
        End If
    End Sub

    ''' <summary>
    ''' A shift of 0 returns sound to the video process; any other value mutes it and plays the
    ''' audio process at a changed speed.
    ''' </summary>
    Public Sub setTranspose(ByVal trans As Short)
        Dim nilaiSpeed As Double
        transpose = trans
        If Not loadingVideo Then
            If foundRowsPlay.Count > 0 Then
                foundRowsPlay(0)("Pitch") = trans
            End If
        End If

        If playerRun Then
            If trans = 0 Then
                transposeMode = False

                audio.StandardInput.Write("pausing_keep_force set_property volume 0" + vbCrLf)

                video.StandardInput.Write("pausing_keep_force set_property volume " & volume & vbCrLf)
            Else
                transposeMode = True
                ' The base is the twelfth root of two: 12 steps give 2.0, 1 step gives about
                ' 1.0595, and -12 gives 0.5.
                nilaiSpeed = 1.0594630943592953 ^ trans
                audio.StandardInput.Write("pausing_keep_force set_property volume " & volume & vbCrLf)

                video.StandardInput.Write("pausing_keep_force set_property volume 0" + vbCrLf)


                ' Only the audio process gets the speed change; its speed=pitch filter turns the
                ' speed into a pitch change.
                audio.StandardInput.Write("pausing_keep_force set_property speed " & nilaiSpeed & vbCrLf)
            End If
        End If
    End Sub

    ''' <summary>
    ''' The path is inserted unquoted, so a caller must quote paths that contain spaces. The method
    ''' returns the text after the last ID_LENGTH= line before ID_EXIT, or an empty string if there
    ''' is none.
    ''' </summary>
    Public Function getInfo(ByVal pathna As String) As String
        Dim utama As String
        dummy.StartInfo.Arguments = " -vo null -ao null -frames 0 -identify 4 " + pathna

        dummy.Start()

        Dim output As String = dummy.StandardOutput.ReadLine()
        utama = ""

        While Not (output.StartsWith("ID_EXIT"))
            If output.StartsWith("ID_LENGTH=") Then
                utama = Microsoft.VisualBasic.Right(output, Len(output) - 10)

            End If

            output = dummy.StandardOutput.ReadLine()

        End While

        Return utama
    End Function

    ''' <summary>
    ''' Starts the dummy process with -identify and reads its output synchronously. It returns the
    ''' length in seconds, or 1000.0 when no usable length is found.
    ''' </summary>
    Public Function getTimeLength(ByVal pathna As String) As Double
        Dim realLen As Double
        Dim panjang As String
        Dim counter As Short
        pathna = ControlChars.Quote + pathna + ControlChars.Quote
        dummy.StartInfo.Arguments = " -vo null -ao null -frames 0 -identify 4 " + pathna

        dummy.Start()

        Dim output As String = ""
        realLen = 1000.0
        counter = 0
        ' output starts empty, so the first pass only reads a line. At most 300 passes run before
        ' giving up with the default.
        While Not output.StartsWith("ID_EXIT") And counter < 300
            If output.StartsWith("ID_LENGTH=") Then
                ' The prefix ID_LENGTH= is 10 characters; "ID_LENGTH=215.40" leaves "215.40",
                ' which becomes 215.4.
                panjang = Microsoft.VisualBasic.Right(output, Len(output) - 10)
                If IsNumeric(panjang) Then
                    realLen = panjang
                End If
                ' Setting output to ID_EXIT ends the loop at the first length line, without
                ' reading further output.
                output = "ID_EXIT"
            Else
                Try
                    output = dummy.StandardOutput.ReadLine()
                Catch
                    ' A read failure pushes the counter past 300, ending the loop with the default
                    ' length.
                    counter = 1001
                    realLen = 1000.0
                End Try

            End If
            counter = counter + 1
        End While

        ' A zero or negative length would break the next-song and mid-song checks in tmPlayer, so
        ' it is replaced by the default.
        If realLen <= 0.0 Then
            realLen = 1000.0
        End If

        Return realLen
    End Function

    ''' <summary>
    ''' The file path is inserted unquoted, and a call made while a capture is running is ignored,
    ''' not queued.
    ''' </summary>
    Public Sub screenCapture(ByVal folderna As String, ByVal flVidna As String, ByVal detikna As Short)
        If Not lagiSS Then
            lagiSS = True
            ss.StartInfo.Arguments = " -nosound -vo jpeg:quality=10:outdir=" + folderna + " -frames 1 -ss " & detikna & " -loop 1 " + flVidna
            ss.Start()
        End If


    End Sub

    ''' <summary>
    ''' Killing the video process raises Exited, which clears playerRun; the next tmPlayer tick then
    ''' starts the first queued song.
    ''' </summary>
    Public Sub NextVid()
        KillAll()
    End Sub

    ''' <summary>
    ''' Each Kill has its own Try, because Kill can throw, for example for a process that was never
    ''' started, and one failure must not leave the others running.
    ''' </summary>
    Public Sub KillAll()
        Try
            video.Kill()
        Catch

        End Try
        Try
            audio.Kill()
        Catch

        End Try
        Try
            idle.Kill()
        Catch

        End Try
        Try
            ss.Kill()
        Catch

        End Try
        Try
            sd.Kill()
        Catch

        End Try
        Try
            dummy.Kill()
        Catch

        End Try
        Try
            suaralucu.Kill()
        Catch

        End Try
        ' Resets the play button to its stopped look, with the tag "Pause" matching pausekan's
        ' convention.
        fmData.btnPlay.BackgroundImage = My.Resources.Resources.bPlay
        fmData.btnPlay.Tag = "Pause"
        fmData.vidTrackBar.Value = 0
    End Sub

    ''' <summary>
    ''' Same arguments as playIdle, but with the caller's path, on the shared idle process.
    ''' </summary>
    Public Sub playIklan(ByVal pathna As String)


        pathna = ControlChars.Quote + pathna + ControlChars.Quote

        idle.StartInfo.Arguments = " -wid " & widVideo & " -osdlevel 0 -slave -really-quiet " + VidOption + "-ao dsound " + framedrop + "-aspect " & AspekRasio & " -softvol -fs -af scaletempo=scale=1:speed=tempo -speed 1 -volume " & volume & " " & pathna
        idle.Start()
    End Sub

    ''' <summary>
    ''' Runs when any clip on the idle process ends, including playAudioScore and playIklan.
    ''' </summary>
    Private Sub idle_Exited(ByVal sender As Object, ByVal e As System.EventArgs) Handles idle.Exited
        idleRun = False
    End Sub

    ''' <summary>
    ''' Adds the karaoke filter to both processes, so it applies whichever one is audible.
    ''' </summary>
    Public Sub vocRemover()
        If playerRun Then
            video.StandardInput.Write("af_add karaoke" + vbCrLf)


            audio.StandardInput.Write("af_add karaoke" + vbCrLf)

        End If
    End Sub

    ''' <summary>
    ''' Removing before adding keeps a single equalizer in each filter chain, so repeated calls
    ''' replace the gains instead of stacking them.
    ''' </summary>
    Public Sub setEQ(ByVal eq As String)
        If playerRun Then
            eqnya = eq
            video.StandardInput.Write("af_del equalizer" + vbCrLf)
            audio.StandardInput.Write("af_del equalizer" + vbCrLf)

            video.StandardInput.Write("af_add equalizer=" + eqnya + vbCrLf)
            audio.StandardInput.Write("af_add equalizer=" + eqnya + vbCrLf)

        End If
    End Sub

    ''' <summary>
    ''' eqnya keeps the last gains after removal.
    ''' </summary>
    Public Sub delEQ()
        If playerRun Then

            video.StandardInput.Write("af_del equalizer" + vbCrLf)
            audio.StandardInput.Write("af_del equalizer" + vbCrLf)
        End If
    End Sub
    ''' <summary>
    ''' Same remove-then-add pattern as setEQ, for the center filter.
    ''' </summary>
    Public Sub setCenter(ByVal center As String)
        If playerRun Then
            video.StandardInput.Write("af_del center" + vbCrLf)
            audio.StandardInput.Write("af_del center" + vbCrLf)

            video.StandardInput.Write("af_add center=" + center + vbCrLf)
            audio.StandardInput.Write("af_add center=" + center + vbCrLf)
        End If
    End Sub

    ''' <summary>
    ''' Same remove-then-add pattern, for the channels filter.
    ''' </summary>
    Public Sub setChanel(ByVal channel As String)
        If playerRun Then
            video.StandardInput.Write("af_del channels" + vbCrLf)
            audio.StandardInput.Write("af_del channels" + vbCrLf)

            video.StandardInput.Write("af_add channels=" + channel + vbCrLf)
            audio.StandardInput.Write("af_add channels=" + channel + vbCrLf)
        End If
    End Sub

    ''' <summary>
    ''' Removes the karaoke filter that vocRemover added.
    ''' </summary>
    Public Sub vocRemoverReset()
            If playerRun Then
                video.StandardInput.Write("af_del karaoke" + vbCrLf)
                audio.StandardInput.Write("af_del karaoke" + vbCrLf)
            End If
    End Sub

    Private Sub video_ErrorDataReceived(ByVal sender As Object, ByVal e As System.Diagnostics.DataReceivedEventArgs) Handles video.ErrorDataReceived

    End Sub

    ''' <summary>
    ''' Exited runs for a normal end, a crash or a kill alike. Clearing playerRun here is what lets
    ''' tmPlayer start the next song.
    ''' </summary>
    Private Sub video_Exited(ByVal sender As Object, ByVal e As System.EventArgs) Handles video.Exited
        playerRun = False
        nowPlayPath = ""
        iklanTampil = False
        If fmData.sedangMerekam Then
            fmData.simpanRekaman()
        End If

    End Sub

    ''' <summary>
    ''' Releases screenCapture for the next capture.
    ''' </summary>
    Private Sub ss_Exited(ByVal sender As Object, ByVal e As System.EventArgs) Handles ss.Exited
        lagiSS = False
    End Sub

    Private Sub audio_ErrorDataReceived(ByVal sender As Object, ByVal e As System.Diagnostics.DataReceivedEventArgs) Handles audio.ErrorDataReceived
        MsgBox(e.ToString)
    End Sub

    Private Sub sizeNormal()
        Me.WindowState = FormWindowState.Normal
        Me.FormBorderStyle = Windows.Forms.FormBorderStyle.Sizable
    End Sub

    Private Sub sizeFull()
        Me.WindowState = FormWindowState.Maximized
        Me.FormBorderStyle = Windows.Forms.FormBorderStyle.None
    End Sub

    ''' <summary>
    ''' The new ratio uses the form's client size, which the panel matches; switchRatio sends it
    ''' only while a song runs.
    ''' </summary>
    Private Sub VideoPanel_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles VideoPanel.Resize
        If loadDung Then
            AspekRasio = ClientSize.Width / ClientSize.Height
            switchRatio(AspekRasio)
        End If
    End Sub

    ''' <summary>
    ''' Shows the link cursor while something is dragged over the panel.
    ''' </summary>
    Private Sub VideoPanel_DragOver(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles VideoPanel.DragOver
        e.Effect = DragDropEffects.Link
    End Sub

    ''' <summary>
    ''' Must run after fmData's layout is final, since it copies that form's control bounds into
    ''' this form's selection panels and hit rectangles.
    ''' </summary>
    Public Sub aturLokasi()
        ' The selection panels are sized to one grid row and placed over the first data row, below
        ' the column headers.
        pnlDGAllSelect.Width = fmData.dgAll.Width - 10
        pnlDGAllSelect.Height = fmData.dgAll.RowTemplate.Height
        pnlDGAllSelect.Left = fmData.dgAll.Left - 5
        pnlDGAllSelect.Top = fmData.dgAll.Top + fmData.dgAll.ColumnHeadersHeight

        lJudul.Top = 0
        lJudul.Left = 5
        lJudul.Height = fmData.dgAll.RowTemplate.Height
        lJudul.Width = fmData.dgAll.Columns(1).Width
        lJudul.Font = fmData.dgAll.RowsDefaultCellStyle.Font

        lPenyanyi.Left = lJudul.Right
        lPenyanyi.Top = 0
        lPenyanyi.Height = fmData.dgAll.RowTemplate.Height
        lPenyanyi.Width = fmData.dgAll.Columns(2).Width
        lPenyanyi.Font = fmData.dgAll.RowsDefaultCellStyle.Font

        lJudul.Text = ""
        lPenyanyi.Text = ""

        pnlDGPLSelect.Width = fmData.dgPlayList.Width - 10
        pnlDGPLSelect.Height = fmData.dgPlayList.RowTemplate.Height
        pnlDGPLSelect.Left = fmData.dgPlayList.Left - 5
        pnlDGPLSelect.Top = fmData.dgPlayList.Top

        pnlKategoriListBG.Width = fmData.btnSortBy.Width
        pnlKategoriListBG.Height = fmData.btnSortBy.Height
        pnlKategoriListBG.Left = fmData.pnlKategoriList.Left + fmData.btnSortBy.Left + fmData.btnSortBy.Width
        pnlKategoriListBG.Top = fmData.pnlKategoriList.Top + fmData.btnSortBy.Top

        ' The dgAll rectangle starts below the header row, and its bottom adds the header height
        ' to the grid's height.
        dgALlKiri = fmData.dgAll.Left
        dgAllKanan = fmData.dgAll.Left + fmData.dgAll.Width
        dgAllAtas = fmData.dgAll.Top + fmData.dgAll.ColumnHeadersHeight
        dgAllBawah = fmData.dgAll.Top + fmData.dgAll.ColumnHeadersHeight + fmData.dgAll.Height
        dgAllRowIndex = 0

        dgPlayListKiri = fmData.dgPlayList.Left
        dgPlaylistKanan = fmData.dgPlayList.Left + fmData.dgPlayList.Width
        dgPlaylistAtas = fmData.dgPlayList.Top
        dgPlaylistBawah = fmData.dgPlayList.Top + fmData.dgPlayList.Height
        dgPlaylistRowIndex = 0

        ' The right edge comes from btnRecentPlay's right, so the strip spans up to that button.
        BtnKatkiri = fmData.pnlKategoriList.Left
        BtnKatKanan = fmData.pnlKategoriList.Left + fmData.btnRecentPlay.Right
        BtnKatAtas = fmData.pnlKategoriList.Top
        BtnKatBawah = fmData.pnlKategoriList.Bottom


        pnlQKiri = fmData.pnlOptionKibod.Left
        pnlQKanan = fmData.pnlOptionKibod.Right
        pnlQAtas = fmData.pnlOptionKibod.Top
        pnlQBawah = fmData.pnlOptionKibod.Bottom


        ' Each panel's background is the kosong image scaled to the panel's own size, so it must
        ' run after the sizes above.
        pnlDGAllSelect.BackgroundImage = Background.ScaleImage(My.Resources.Resources.kosong, pnlDGAllSelect.Height, pnlDGAllSelect.Width)
        pnlDGPLSelect.BackgroundImage = Background.ScaleImage(My.Resources.Resources.kosong, pnlDGPLSelect.Height, pnlDGPLSelect.Width)
        pnlKategoriListBG.BackgroundImage = Background.ScaleImage(My.Resources.Resources.kosong, pnlKategoriListBG.Height, pnlKategoriListBG.Width)


        ' Anchors the recording indicator to the form's bottom-left corner.
        pbRecording.Image = My.Resources.Resources.pbRecord
        pbRecording.Top = Me.Height - pbRecording.Height
        pbRecording.Left = 0
    End Sub

    ''' <summary>
    ''' Acts only in single-screen modes and outside recording, where VideoPanel stands in for
    ''' fmData's controls.
    ''' </summary>
    Private Sub VideoPanel_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles VideoPanel.MouseClick
        If Background.layarnya.jlhLayar = 1 Or fmData.mnForceSinglePrimer.Checked Or fmData.mnForceSingleSecunder.Checked Then

            If Not fmData.sedangMerekam Then
                If e.X > dgALlKiri And e.X < dgAllKanan And e.Y > dgAllAtas And e.Y < dgAllBawah Then
                    If fmData.dgAll.Visible Then
                        ' For example, with the rectangle's top at 120 and rows 40 high, Y = 215
                        ' gives floor(95 / 40) = 2, the third visible row, offset by the first
                        ' displayed row.
                        dgAllRowIndex = Math.Floor((e.Y - dgAllAtas) / fmData.dgAll.RowTemplate.Height)
                        If dgAllRowIndex >= 0 And dgAllRowIndex < fmData.dgAll.DisplayedRowCount(True) Then
                            pnlDGAllSelect.Top = dgAllAtas + dgAllRowIndex * fmData.dgAll.RowTemplate.Height
                            If fmData.dgAll.RowCount > 0 Then
                                If fmData.dgAll.FirstDisplayedScrollingRowIndex + dgAllRowIndex < fmData.dgAll.RowCount Then
                                    fmData.dgAll.Rows(fmData.dgAll.FirstDisplayedScrollingRowIndex + dgAllRowIndex).Selected = True
                                Else
                                    ' A click past the last row, or on an empty grid, shortens the
                                    ' overlay countdown, so it fades almost at once.
                                    waktutampil = 1
                                End If
                            Else
                                waktutampil = 1
                            End If
                            fmData.dgAll.Focus()
                        Else
                        End If
                    Else
                        ' With dgAll hidden, the same rectangle maps onto the download grid, using
                        ' its own row height.
                        dgAllRowIndex = Math.Floor((e.Y - dgAllAtas) / fmData.dgDownload.RowTemplate.Height)
                        If dgAllRowIndex >= 0 And dgAllRowIndex < fmData.dgDownload.DisplayedRowCount(True) Then
                            pnlDGAllSelect.Top = dgAllAtas + dgAllRowIndex * fmData.dgDownload.RowTemplate.Height
                            If fmData.dgDownload.RowCount > 0 Then

                                If fmData.dgDownload.FirstDisplayedScrollingRowIndex + dgAllRowIndex < fmData.dgDownload.RowCount Then
                                    fmData.dgDownload.Rows(fmData.dgDownload.FirstDisplayedScrollingRowIndex + dgAllRowIndex).Selected = True
                                Else
                                    waktutampil = 1
                                End If
                            Else
                                waktutampil = 1
                            End If
                            fmData.dgDownload.Focus()
                        End If
                    End If

                ElseIf e.X > dgPlayListKiri And e.X < dgPlaylistKanan And e.Y > dgPlaylistAtas And e.Y < dgPlaylistBawah Then

                    ' Uses the playlist row index that MouseMove last computed; the click itself
                    ' does not recompute it.
                    If fmData.dgPlayList.RowCount > 0 Then
                        If fmData.dgPlayList.FirstDisplayedScrollingRowIndex + dgPlaylistRowIndex < fmData.dgPlayList.RowCount Then
                            fmData.dgPlayList.Rows(fmData.dgPlayList.FirstDisplayedScrollingRowIndex + dgPlaylistRowIndex).Selected = True
                        Else
                            waktutampil = 1
                        End If
                    Else
                        waktutampil = 1
                    End If
                    fmData.dgPlayList.Focus()
                ElseIf e.X > BtnKatkiri And e.X < BtnKatKanan And e.Y > BtnKatAtas And e.Y < BtnKatBawah Then

                    ' Indexes 0 to 5 map to the category buttons in strip order; other values do
                    ' nothing.
                    Select Case btnKatIndeks
                        Case 0
                            fmData.btnSortBy.PerformClick()
                        Case 1
                            fmData.btnNewEntry.PerformClick()
                        Case 2
                            fmData.btnTopHits.PerformClick()
                        Case 3
                            fmData.btnRecentPlay.PerformClick()
                        Case 4
                            fmData.btnDownload.PerformClick()
                        Case 5
                            fmData.btnLanguage.PerformClick()
                    End Select
                ElseIf e.X > pnlQKiri And e.X < pnlQKanan And e.Y > pnlQAtas And e.Y < pnlQBawah Then

                    ' Only X is tested inside the option panel; each control is hit by its
                    ' horizontal span, offset by the panel's left edge.
                    If e.X > pnlQKiri + fmData.cbShowKibod.Left And e.X < pnlQKiri + fmData.cbShowKibod.Right Then
                        fmData.cbShowKibod.Checked = Not fmData.cbShowKibod.Checked
                        fmData.cbshowkibodklik()
                    ElseIf e.X > pnlQKiri + fmData.cbAutoHideKeyboard.Left And e.X < pnlQKiri + fmData.cbAutoHideKeyboard.Right Then
                        fmData.cbAutoHideKeyboard.Checked = Not fmData.cbAutoHideKeyboard.Checked
                        fmData.cbautohidekibodklik()
                    ElseIf e.X > pnlQKiri + fmData.rbKibodABCDE.Left And e.X < pnlQKiri + fmData.rbKibodABCDE.Right Then
                        fmData.rbKibodABCDE.Checked = Not fmData.rbKibodABCDE.Checked
                        fmData.kibodABCDEKlik()
                    ElseIf e.X > pnlQKiri + fmData.rbKibodQWERT.Left And e.X < pnlQKiri + fmData.rbKibodQWERT.Right Then
                        fmData.rbKibodQWERT.Checked = Not fmData.rbKibodQWERT.Checked
                        fmData.kibodQWERTklik()
                    End If
                Else
                    ' A click that hits no area shortens the countdown, so the overlay fades.
                    waktutampil = 1
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' The whole handler is wrapped in a Try whose Catch is empty, so a failure in any branch ends
    ''' it silently.
    ''' </summary>
    Private Sub VideoPanel_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles VideoPanel.MouseDoubleClick
        Try
            If Background.layarnya.jlhLayar = 1 Or fmData.mnForceSinglePrimer.Checked Or fmData.mnForceSingleSecunder.Checked Then

                If Not fmData.sedangMerekam Then
                    If e.X > dgALlKiri And e.X < dgAllKanan And e.Y > dgAllAtas And e.Y < dgAllBawah Then
                        If fmData.dgAll.Visible Then
                            dgAllRowIndex = Math.Floor((e.Y - dgAllAtas) / fmData.dgAll.RowTemplate.Height)
                            If dgAllRowIndex >= 0 And dgAllRowIndex < fmData.dgAll.DisplayedRowCount(True) Then

                                pnlDGAllSelect.Top = dgAllAtas + dgAllRowIndex * fmData.dgAll.RowTemplate.Height
                                If fmData.dgAll.RowCount > 0 Then
                                    If fmData.dgAll.FirstDisplayedScrollingRowIndex + dgAllRowIndex < fmData.dgAll.RowCount Then
                                        fmData.dgAll.Rows(fmData.dgAll.FirstDisplayedScrollingRowIndex + dgAllRowIndex).Selected = True

                                        ' Queues "title - artist" from columns 1 and 2, with the
                                        ' path from column 6.
                                        Background.cfg.dtPlayList.Rows.Add(fmData.dgAll(1, fmData.dgAll.FirstDisplayedScrollingRowIndex + dgAllRowIndex).Value & " - " & fmData.dgAll(2, fmData.dgAll.FirstDisplayedScrollingRowIndex + dgAllRowIndex).Value, fmData.dgAll(6, fmData.dgAll.FirstDisplayedScrollingRowIndex + dgAllRowIndex).Value)

                                        ' With nothing playing, the first queued row starts at
                                        ' once instead of waiting for the next tmPlayer tick.
                                        If Not playerRun Then
                                            If fmData.dgPlayList.RowCount > 0 Then
                                                playVideo(fmData.dgPlayList(1, 0).Value)
                                            End If
                                        End If
                                    End If
                                End If
                                fmData.dgAll.Focus()
                            Else
                            End If
                        Else
                            dgAllRowIndex = Math.Floor((e.Y - dgAllAtas) / fmData.dgDownload.RowTemplate.Height)
                            If dgAllRowIndex >= 0 And dgAllRowIndex < fmData.dgDownload.DisplayedRowCount(True) Then
                                pnlDGAllSelect.Top = dgAllAtas + dgAllRowIndex * fmData.dgDownload.RowTemplate.Height
                                If fmData.dgDownload.RowCount > 0 Then

                                    If fmData.dgDownload.FirstDisplayedScrollingRowIndex + dgAllRowIndex < fmData.dgDownload.RowCount Then
                                        fmData.dgDownload.Rows(fmData.dgDownload.FirstDisplayedScrollingRowIndex + dgAllRowIndex).Selected = True
                                        'dipencet play
                                        If Background.donlodInprogress Then
                                            If fmData.dgDownload.Item(1, fmData.dgDownload.FirstDisplayedScrollingRowIndex + dgAllRowIndex).Value = "Ready" Or fmData.dgDownload.Item(1, fmData.dgDownload.FirstDisplayedScrollingRowIndex + dgAllRowIndex).Value = "Complete" Then
                                                MsgBox("Proses download sedang berjalan. Mohon ditunggu." + vbCrLf + "Dapatkan koleksi lagu karaoke dalam bentuk DVD, USB Flashdisk, atau Hard disk!" + vbCrLf + "Informasi lebih lanjut hubungi info@karaoke.example - 0800-0000-000" + vbCrLf + "Atau kunjungi http://karaoke.example")
                                            Else

                                                Dim hasilnya = MsgBox("Proses download sedang berjalan. Batalkan?" + vbCrLf + vbCrLf + "Dapatkan koleksi lagu karaoke dalam bentuk DVD, USB Flashdisk, atau Hard disk!" + vbCrLf + "Informasi lebih lanjut hubungi info@karaoke.example - 0800-0000-000" + vbCrLf + "Atau kunjungi http://karaoke.example", MsgBoxStyle.YesNo, "Download")

                                                If hasilnya = MsgBoxResult.Yes Then
                                                    Background.dwc.CancelAsync()
                                                End If
                                            End If
                                        Else
                                            'play lagu di dwonload
                                            If fmData.dgDownload.Item(1, fmData.dgDownload.FirstDisplayedScrollingRowIndex + dgAllRowIndex).Value = "Ready" Then
                                                ' A "Ready" row opens the sesi form for the id in
                                                ' column 2, unless it is already visible.
                                                If Not sesi.Visible Then
                                                    sesi.ceksesi(fmData.dgDownload.Item(2, fmData.dgDownload.FirstDisplayedScrollingRowIndex + dgAllRowIndex).Value)
                                                    sesi.Show(fmData)
                                                End If

                                            ElseIf fmData.dgDownload.Item(1, fmData.dgDownload.FirstDisplayedScrollingRowIndex + dgAllRowIndex).Value = "Complete" Then


                                                ' A completed download must exist as
                                                ' Download\<name>.lvf. It is added to the library if
                                                ' missing, then queued under the name in column 0.
                                                If IO.File.Exists(Application.StartupPath + "\JaldaLia\Download\" & fmData.dgDownload.Item(0, fmData.dgDownload.FirstDisplayedScrollingRowIndex + dgAllRowIndex).Value & ".lvf") Then
                                                    Dim barisnyaCekLvf() As DataRow = Background.cfg.dtJaldaLia.Select("Path = '" + CStr(Application.StartupPath + "\JaldaLia\Download\" & fmData.dgDownload.Item(0, fmData.dgDownload.FirstDisplayedScrollingRowIndex + dgAllRowIndex).Value & ".lvf").Replace("'", "''") + "'")
                                                    If barisnyaCekLvf.Count <= 0 Then
                                                        fmData.parseFile(Application.StartupPath + "\JaldaLia\Download\" & fmData.dgDownload.Item(0, fmData.dgDownload.FirstDisplayedScrollingRowIndex + dgAllRowIndex).Value & ".lvf")
                                                    End If
                                                    Background.cfg.dtPlayList.Rows.Add(fmData.dgDownload.Item(0, fmData.dgDownload.FirstDisplayedScrollingRowIndex + dgAllRowIndex).Value, Application.StartupPath + "\JaldaLia\Download\" & fmData.dgDownload.Item(0, fmData.dgDownload.FirstDisplayedScrollingRowIndex + dgAllRowIndex).Value & ".lvf")

                                                    ' OK starts the download again for the id in column
                                                    ' 2; Cancel clicks btnRecentPlay.
                                                    Dim HapusUlang As DialogResult = MsgBox("File sudah selesai di donload? Download ulang?", MsgBoxStyle.OkCancel, "Download")

                                                    If HapusUlang = Windows.Forms.DialogResult.OK Then
                                                        Background.ndonlodLagu(fmData.dgDownload.Item(2, fmData.dgDownload.FirstDisplayedScrollingRowIndex + dgAllRowIndex).Value)
                                                    Else
                                                        fmData.btnRecentPlay.PerformClick()

                                                    End If
                                                Else
                                                    If Not sesi.Visible Then
                                                        sesi.ceksesi(fmData.dgDownload.Item(2, fmData.dgDownload.FirstDisplayedScrollingRowIndex + dgAllRowIndex).Value)
                                                        sesi.Show(fmData)
                                                    End If

                                                End If

                                            End If
                                        End If

                                    End If
                                End If
                                fmData.dgDownload.Focus()
                            End If
                        End If

                    ElseIf e.X > dgPlayListKiri And e.X < dgPlaylistKanan And e.Y > dgPlaylistAtas And e.Y < dgPlaylistBawah Then
                        ' Moves the double-clicked playlist entry to the top, so it plays next.
                        If fmData.dgPlayList.RowCount > 0 Then
                            If fmData.dgPlayList.FirstDisplayedScrollingRowIndex + dgPlaylistRowIndex < fmData.dgPlayList.RowCount Then
                                Dim pathnya As String = fmData.dgPlayList.Item(0, fmData.dgPlayList.FirstDisplayedScrollingRowIndex + dgPlaylistRowIndex).Value
                                Dim judulnya As String = fmData.dgPlayList.Item(1, fmData.dgPlayList.FirstDisplayedScrollingRowIndex + dgPlaylistRowIndex).Value

                                ' Grid column 0 is matched against Judul and column 1 against
                                ' Path, with quotes doubled for the filter syntax.
                                Dim barisnya() As DataRow = _
                                Background.cfg.dtPlayList.Select("Judul = '" + fmData.dgPlayList.Item(0, fmData.dgPlayList.FirstDisplayedScrollingRowIndex + dgPlaylistRowIndex).Value.ToString.Replace("'", "''") + "' AND Path = '" + fmData.dgPlayList.Item(1, fmData.dgPlayList.FirstDisplayedScrollingRowIndex + dgPlaylistRowIndex).Value.ToString.Replace("'", "''") + "'")

                                If barisnya.Count > 0 Then
                                    Background.cfg.dtPlayList.Rows.Remove(barisnya(0))

                                    ' The row is removed and recreated because a DataRow cannot be
                                    ' inserted back after removal. The new row gets the grid's
                                    ' column 0 and 1 values in the same order.
                                    Dim curRow As DataRow = Background.cfg.dtPlayList.NewRow()

                                    curRow(0) = pathnya
                                    curRow(1) = judulnya
                                    Background.cfg.dtPlayList.Rows.InsertAt(curRow, 0)
                                End If
                            End If
                        End If
                        fmData.dgPlayList.Focus()
                    End If
                End If
            End If
        Catch

        End Try
    End Sub

    ''' <summary>
    ''' Ends a drag from the song grid: if the selection panel was dragged past the playlist's left
    ''' edge, that row is queued. The panel then snaps back to the grid.
    ''' </summary>
    Private Sub VideoPanel_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles VideoPanel.MouseUp
        If Background.layarnya.jlhLayar = 1 Or fmData.mnForceSinglePrimer.Checked Or fmData.mnForceSingleSecunder.Checked Then
            If Not fmData.sedangMerekam Then
                Try
                    If fmData.dgAll.Visible Then
                        ' The panel's right edge is made comparable to fmData's playlist edge by
                        ' adding this form's left.
                        If Me.Left + pnlDGAllSelect.Right > fmData.Left + fmData.dgPlayList.Left Then
                            Background.cfg.dtPlayList.Rows.Add(fmData.dgAll(1, fmData.dgAll.FirstDisplayedScrollingRowIndex + dgAllRowIndex).Value & " - " & fmData.dgAll(2, fmData.dgAll.FirstDisplayedScrollingRowIndex + dgAllRowIndex).Value, fmData.dgAll(6, fmData.dgAll.FirstDisplayedScrollingRowIndex + dgAllRowIndex).Value)
                        End If
                        pnlDGAllSelect.Left = fmData.dgAll.Left - 5
                    Else

                        ' The download branch performs the same actions as the double-click
                        ' handler once the panel passes the playlist edge.
                        If pnlDGAllSelect.Right > fmData.Left + fmData.dgPlayList.Left Then
                            If Background.donlodInprogress Then
                                If fmData.dgDownload.Item(1, fmData.dgDownload.FirstDisplayedScrollingRowIndex + dgAllRowIndex).Value = "Ready" Or fmData.dgDownload.Item(1, fmData.dgDownload.FirstDisplayedScrollingRowIndex + dgAllRowIndex).Value = "Complete" Then
                                    MsgBox("Proses download sedang berjalan. Mohon ditunggu." + vbCrLf + "Dapatkan koleksi lagu karaoke dalam bentuk DVD, USB Flashdisk, atau Hard disk!" + vbCrLf + "Informasi lebih lanjut hubungi info@karaoke.example - 0800-0000-000" + vbCrLf + "Atau kunjungi http://karaoke.example")
                                Else

                                    Dim hasilnya = MsgBox("Proses download sedang berjalan. Batalkan?" + vbCrLf + vbCrLf + "Dapatkan koleksi lagu karaoke dalam bentuk DVD, USB Flashdisk, atau Hard disk!" + vbCrLf + "Informasi lebih lanjut hubungi info@karaoke.example - 0800-0000-000" + vbCrLf + "Atau kunjungi http://karaoke.example", MsgBoxStyle.YesNo, "Download")

                                    If hasilnya = MsgBoxResult.Yes Then
                                        Background.dwc.CancelAsync()
                                    End If
                                End If
                            Else
                                'play lagu di dwonload
                                If fmData.dgDownload.Item(1, fmData.dgDownload.FirstDisplayedScrollingRowIndex + dgAllRowIndex).Value = "Ready" Then
                                    If Not sesi.Visible Then
                                        sesi.ceksesi(fmData.dgDownload.Item(2, fmData.dgDownload.FirstDisplayedScrollingRowIndex + dgAllRowIndex).Value)
                                        sesi.Show(fmData)
                                    End If

                                ElseIf fmData.dgDownload.Item(1, fmData.dgDownload.FirstDisplayedScrollingRowIndex + dgAllRowIndex).Value = "Complete" Then


                                    If IO.File.Exists(Application.StartupPath + "\JaldaLia\Download\" & fmData.dgDownload.Item(0, fmData.dgDownload.FirstDisplayedScrollingRowIndex + dgAllRowIndex).Value & ".lvf") Then
                                        Dim barisnyaCekLvf() As DataRow = Background.cfg.dtJaldaLia.Select("Path = '" + CStr(Application.StartupPath + "\JaldaLia\Download\" & fmData.dgDownload.Item(0, fmData.dgDownload.FirstDisplayedScrollingRowIndex + dgAllRowIndex).Value & ".lvf").Replace("'", "''") + "'")
                                        If barisnyaCekLvf.Count <= 0 Then
                                            fmData.parseFile(Application.StartupPath + "\JaldaLia\Download\" & fmData.dgDownload.Item(0, fmData.dgDownload.FirstDisplayedScrollingRowIndex + dgAllRowIndex).Value & ".lvf")
                                        End If
                                        Background.cfg.dtPlayList.Rows.Add(fmData.dgDownload.Item(0, fmData.dgDownload.FirstDisplayedScrollingRowIndex + dgAllRowIndex).Value, Application.StartupPath + "\JaldaLia\Download\" & fmData.dgDownload.Item(0, fmData.dgDownload.FirstDisplayedScrollingRowIndex + dgAllRowIndex).Value & ".lvf")

                                        Dim HapusUlang As DialogResult = MsgBox("File sudah selesai di donload? Download ulang?", MsgBoxStyle.OkCancel, "Download")

                                        If HapusUlang = Windows.Forms.DialogResult.OK Then
                                            Background.ndonlodLagu(fmData.dgDownload.Item(2, fmData.dgDownload.FirstDisplayedScrollingRowIndex + dgAllRowIndex).Value)
                                        Else
                                            fmData.btnRecentPlay.PerformClick()

                                        End If
                                    Else
                                        If Not sesi.Visible Then
                                            sesi.ceksesi(fmData.dgDownload.Item(2, fmData.dgDownload.FirstDisplayedScrollingRowIndex + dgAllRowIndex).Value)
                                            sesi.Show(fmData)
                                        End If

                                    End If

                                End If
                            End If


                        End If
                        pnlDGAllSelect.Left = fmData.dgDownload.Left - 5
                    End If
                Catch

                End Try
            End If
        End If
    End Sub

    ''' <summary>
    ''' Tracks hover and drag for the overlaid grids, and wakes the overlay when the mouse moves far
    ''' enough.
    ''' </summary>
    Private Sub VideoPanel_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles VideoPanel.MouseMove
        If Background.layarnya.jlhLayar = 1 Or fmData.mnForceSinglePrimer.Checked Or fmData.mnForceSingleSecunder.Checked Then
            If Not fmData.sedangMerekam Then
                ' Moving more than 25 pixels across or 5 down starts the fade-in, unless fmData's
                ' main menu or SoundEffect is visible.
                If Math.Abs(tempX - e.X) > 25 Or Math.Abs(tempY - e.Y) > 5 Then
                    If fmData.mnUtama.Visible = False And SoundEffect.Visible = False Then
                        tmrNongol.Start()
                    End If
                    tempX = e.X
                    tempY = e.Y
                End If

                If e.X > dgALlKiri And e.X < dgAllKanan And e.Y > dgAllAtas And e.Y < dgAllBawah Then
                    If fmData.dgAll.Visible Then
                        dgAllRowIndex = Math.Floor((e.Y - dgAllAtas) / fmData.dgAll.RowTemplate.Height)
                        ' Counts only fully displayed rows, so hover stops at a row that is cut
                        ' off at the bottom.
                        If dgAllRowIndex >= 0 And dgAllRowIndex < fmData.dgAll.DisplayedRowCount(False) Then
                            Me.VideoPanel.Cursor = Cursors.Hand
                            fmData.dgAll.Focus()
                            pnlDGAllSelect.Top = dgAllAtas + dgAllRowIndex * fmData.dgAll.RowTemplate.Height

                            ' Holding the left button and moving more than 5 pixels shifts the
                            ' selection panel by the same amount and shows the row's title and
                            ' artist, so it can be dragged onto the playlist.
                            If e.Button = Windows.Forms.MouseButtons.Left Then
                                If Math.Abs(e.X - tempX) > 5 Then
                                    pnlDGAllSelect.Left += (e.X - tempX)
                                    lJudul.Text = fmData.dgAll(1, fmData.dgAll.FirstDisplayedScrollingRowIndex + dgAllRowIndex).Value
                                    lPenyanyi.Text = fmData.dgAll(2, fmData.dgAll.FirstDisplayedScrollingRowIndex + dgAllRowIndex).Value
                                    tempX = e.X
                                    tempY = e.Y
                                End If
                            Else
                                pnlDGAllSelect.Left = fmData.dgAll.Left - 5
                                lJudul.Text = ""
                                lPenyanyi.Text = ""
                            End If
                            Me.VideoPanel.Cursor = Cursors.Default
                        Else
                        End If
                    Else
                        dgAllRowIndex = Math.Floor((e.Y - dgAllAtas) / fmData.dgDownload.RowTemplate.Height)
                        If dgAllRowIndex >= 0 And dgAllRowIndex < fmData.dgDownload.DisplayedRowCount(False) Then
                            Me.VideoPanel.Cursor = Cursors.Hand
                            fmData.dgDownload.Focus()
                            pnlDGAllSelect.Top = dgAllAtas + dgAllRowIndex * fmData.dgDownload.RowTemplate.Height

                            If e.Button = Windows.Forms.MouseButtons.Left Then
                                ' Download rows need a 20-pixel move before the panel follows, and
                                ' their labels show columns 0 and 1.
                                If Math.Abs(e.X - tempX) > 20 Then
                                    pnlDGAllSelect.Left += (e.X - tempX)
                                    lJudul.Text = fmData.dgDownload(0, fmData.dgDownload.FirstDisplayedScrollingRowIndex + dgAllRowIndex).Value
                                    lPenyanyi.Text = fmData.dgDownload(1, fmData.dgDownload.FirstDisplayedScrollingRowIndex + dgAllRowIndex).Value
                                    tempX = e.X
                                    tempY = e.Y
                                End If
                            Else
                                pnlDGAllSelect.Left = fmData.dgDownload.Left - 5
                                lJudul.Text = ""
                                lPenyanyi.Text = ""
                            End If
                            Me.VideoPanel.Cursor = Cursors.Default

                        End If
                    End If


                ElseIf e.X > dgPlayListKiri And e.X < dgPlaylistKanan And e.Y > dgPlaylistAtas And e.Y < dgPlaylistBawah Then
                    ' Recomputed on every move, and used later by the click and double-click
                    ' handlers.
                    dgPlaylistRowIndex = Math.Floor((e.Y - dgPlaylistAtas) / fmData.dgPlayList.RowTemplate.Height)
                    If dgPlaylistRowIndex >= 0 And dgPlaylistRowIndex < fmData.dgPlayList.DisplayedRowCount(False) Then
                        Me.VideoPanel.Cursor = Cursors.Hand
                        fmData.dgPlayList.Focus()

                        pnlDGPLSelect.Top = dgPlaylistAtas + dgPlaylistRowIndex * fmData.dgPlayList.RowTemplate.Height
                        Me.VideoPanel.Cursor = Cursors.Default

                    Else
                    End If

                ElseIf e.X > BtnKatkiri + fmData.btnSortBy.Left + fmData.btnSortBy.Width And e.X < BtnKatKanan And e.Y > BtnKatAtas And e.Y < BtnKatBawah Then
                    ' For example, with the strip's left at 40 and buttons 100 wide, X = 275 gives
                    ' index 2. The highlight panel moves to 40 + 2 × 100 = 240.
                    btnKatIndeks = Math.Floor((e.X - BtnKatkiri) / fmData.btnSortBy.Width)
                    pnlKategoriListBG.Left = BtnKatkiri + btnKatIndeks * fmData.btnSortBy.Width
                    Me.VideoPanel.Cursor = Cursors.Hand

                Else

                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Reads the whole file, swaps each listed byte value with its partner, leaves all other bytes
    ''' unchanged, and writes the result to the fixed temp path that playVideo then plays.
    ''' </summary>
    Public Sub kuconvert(ByVal nmFilenya As String)
        convertInProgress = True
        ' Cleared also when reading or writing fails, so the next .lvf song does not wait forever.
        Try
            Dim data() As Byte = IO.File.ReadAllBytes(nmFilenya)
            Dim kira As Integer

            ' Every case is paired with its reverse, so running the loop twice restores the
            ' original bytes.
            For kira = 0 To data.Count - 1
                Select Case data(kira)
                    Case 1
                        data(kira) = 254
                    Case 254
                        data(kira) = 1

                    Case 12
                        data(kira) = 233
                    Case 233
                        data(kira) = 12

                    Case 25
                        data(kira) = 222
                    Case 222
                        data(kira) = 25

                    Case 37
                        data(kira) = 210
                    Case 210
                        data(kira) = 37

                    Case 49
                        data(kira) = 195
                    Case 195
                        data(kira) = 49

                    Case 51
                        data(kira) = 182
                    Case 182
                        data(kira) = 51

                    Case 64
                        data(kira) = 177
                    Case 177
                        data(kira) = 64

                    Case 77
                        data(kira) = 162
                    Case 162
                        data(kira) = 77

                End Select
            Next
            ' The temp folder must exist, or the write throws; the Finally still clears
            ' convertInProgress.
            IO.File.WriteAllBytes(Application.StartupPath + "\JaldaLia\Temp\dorreza.lvf", data)
        Finally
            convertInProgress = False
        End Try
    End Sub

    ''' <summary>
    ''' Counts waktutampil down first, then lowers fmData, SoundEffect and Preview by 0.1 per tick
    ''' while raising RunningText, until fmData is nearly transparent.
    ''' </summary>
    Private Sub tmrNgilang_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrNgilang.Tick
        If waktutampil > 0 Then
            waktutampil -= 1
        Else
            If fmData.Opacity > 0.1 Then
                fmData.Opacity -= 0.1

                SoundEffect.Opacity -= 0.1
                Preview.Opacity -= 0.1

                If RunningText.Opacity < 0.9 Then
                    RunningText.Opacity += 0.1
                End If

                ' The selection panels disappear once fmData's opacity passes about 0.55 on the
                ' way down.
                If fmData.Opacity > 0.51 And fmData.Opacity < 0.61 Then
                    pnlDGAllSelect.Visible = False
                    pnlDGPLSelect.Visible = False
                    pnlKategoriListBG.Visible = False
                End If
            Else
                ' At the end of the fade, everything is snapped to exact values and the custom
                ' cursor is set. The timer keeps running until tmrNongol stops it.
                fmData.Opacity = 0.0
                SoundEffect.Opacity = 0.0
                Preview.Opacity = 0.0

                RunningText.Opacity = 1.0

                Me.Cursor = kursor
                VideoPanel.Cursor = kursor
            End If
        End If
    End Sub

    ''' <summary>
    ''' Reverses the fade by 0.1 per tick. It stops tmrNgilang on each tick so the two timers never
    ''' change opacity at the same time.
    ''' </summary>
    Private Sub tmrNongol_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrNongol.Tick
        tmrNgilang.Stop()

        If fmData.Opacity < 0.9 Then
            fmData.Opacity += 0.1

            SoundEffect.Opacity += 0.1
            Preview.Opacity += 0.1

            If RunningText.Opacity > 0.1 Then
                RunningText.Opacity -= 0.1
            End If
            ' The same middle band shows the selection panels again and sets the hand cursor.
            If fmData.Opacity > 0.51 And fmData.Opacity < 0.61 Then
                Me.Cursor = Cursors.Hand
                VideoPanel.Cursor = Cursors.Hand
                pnlDGAllSelect.Visible = True
                pnlDGPLSelect.Visible = True
                pnlKategoriListBG.Visible = True
            End If
        Else
            fmData.Opacity = 1.0
            SoundEffect.Opacity = 1.0
            Preview.Opacity = 1.0
            RunningText.Opacity = 0.0
            waktutampil = 50

            ' Once fully shown, control passes back to tmrNgilang with a fresh 50-tick countdown.
            tmrNongol.Stop()
            tmrNgilang.Start()
        End If
    End Sub

    ''' <summary>
    ''' The fade-out restarts only in single-screen modes, where fmData lies over the video.
    ''' </summary>
    Private Sub pbRecording_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbRecording.Click
        fmData.Visible = True
        fmData.btnRecording.PerformClick()
        If Background.layarnya.jlhLayar = 1 Or fmData.mnForceSinglePrimer.Checked Or fmData.mnForceSingleSecunder.Checked Then
            tmrNgilang.Start()
        End If
    End Sub

    ''' <summary>
    ''' Restarts the current song through tmrApplyFilter so new filter strings take effect, keeping
    ''' the position. It does nothing in the last 5 seconds.
    ''' </summary>
    Public Sub aplyFilter()
        ctrAplyFilter = 0
        If playerRun Then
            ' For example, with timeLength 200 the restart runs only while timePos is below 195.
            If (timeLength - 5) > timePos Then
                temporaryTimePos = timePos
                temporaryVolume = volume

                ' tmPlayer is stopped so the clock and the queue check stay still during the
                ' fade-out; tick 10 starts it again.
                tmPlayer.Stop()
                tmrApplyFilter.Start()
            End If
        End If
    End Sub

    ''' <summary>
    ''' One step per tick, at the default 100 ms interval. Ticks 0-9 lower the volume by 5 while it
    ''' is at least 5; tick 10 queues the song again and restarts it. Tick 20 seeks back to the saved position. Ticks
    ''' 20-29 raise the volume by 10 while it is below the saved value. Tick 30 restores the saved
    ''' value and resumes tmPlayer.
    ''' </summary>
    Private Sub tmrApplyFilter_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrApplyFilter.Tick
        If ctrAplyFilter >= 30 Then
            tmPlayer.Start()
            volume = temporaryVolume
            tmrApplyFilter.Stop()
        ElseIf ctrAplyFilter >= 20 Then
            If ctrAplyFilter = 20 Then
                setTimePos(temporaryTimePos)
            End If
            If volume < temporaryVolume Then
                volume += 10
                setVolume(volume)
            End If

        ElseIf ctrAplyFilter >= 10 Then
            If ctrAplyFilter = 10 Then
                ' setVolume(0) also sets the volume field to 0, so the fade-in at ticks 20 to 29
                ' climbs from 0. For example, 80 becomes 30 after ticks 0 to 9, then 0 here, then
                ' 80 again after eight rises.
                setVolume(0)
                Dim curRow As DataRow = Background.cfg.dtPlayList.NewRow()

                If foundRowsPlay.Count > 0 Then
                    ' The song's row goes back to the top of the queue with its library columns 1
                    ' and 2 as label and the queued path as column 1, matching what tmPlayer
                    ' reads.
                    curRow(0) = foundRowsPlay(0)(1) & "-" & foundRowsPlay(0)(2)
                Else
                    curRow(0) = Path.GetFileNameWithoutExtension(nowPlayPath)
                End If
                curRow(1) = nowPlayPath

                Background.cfg.dtPlayList.Rows.InsertAt(curRow, 0)
                NextVid()
                ' The song restarts now with the new options, so the seek at tick 20 finds it running.
                tmPlayer.Start()

            End If
        ElseIf ctrAplyFilter >= 0 Then
            ' The volume drops by 5 per tick and never below 0.
            If volume >= 5 Then
                volume -= 5
                setVolume(volume)
            End If
        End If
        ctrAplyFilter += 1
    End Sub
End Class
