' Records the singer through an MCI waveaudio device while the current song replays from its
' start, then mixes voice and song in a background worker. A click on btnRecording starts
' recording; the next click calls simpanRekaman, which saves the voice as a .wav, builds the
' output name and starts bgwRecording. The worker runs langitff.exe on the song, the voice and,
' for video, the logo, and its completion hands the result to parseFile. sedangMerekam,
' waktuRecording, fileDirekam, srcRecording and dstRecording are shared between the UI thread and
' the worker, and must be set before the worker starts.
Imports System.Runtime.InteropServices
Imports System.ComponentModel
Imports System.Drawing.Drawing2D
Imports System.Drawing.Text

' Recording: the singer's voice (MCI waveaudio) over the playing song, then mixed by the converter
' <temp>\langitff.exe with the logo <temp>\logoRec.png into JaldaLia\Rekaman, and added to the database.
Partial Public Class fmData
    Private Const aliasRekam As String = "jaldaRekam"

    ''' <summary>
    ''' Returns the MCI error code, where 0 is success; no reply text is wanted, so there is no
    ''' buffer.
    ''' </summary>
    Private Function mci(ByVal perintah As String) As Integer
        Return NativeMethods.mciSendString(perintah, Nothing, 0, IntPtr.Zero)
    End Function

    Private Sub btnRecording_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnRecording.Click
        If sedangMerekam Then
            simpanRekaman()
            Return
        End If
        ' A conversion still running blocks a new recording: the worker reads fileDirekam and the
        ' other paths, and RunWorkerAsync on a busy worker throws.
        If Not Player.playerRun Or bgwRecording.IsBusy Then Return
        ' The converter and the logo come with LangitMplayer.
        If Not File.Exists(Path.GetTempPath & "langitff.exe") Then
            Dim alat As New LangitMplayer.LangitMplayer()
        End If
        fileDirekam = Player.nowPlayPath
        jdlRekam = Path.GetFileNameWithoutExtension(fileDirekam)
        nmPenyanyiRekam = ""
        bahasaRekam = ""
        ' When a database row is playing, its columns 1 to 3 give title, singer and language;
        ' otherwise the title is the file name and the other two stay empty.
        If lagiRun IsNot Nothing AndAlso lagiRun.Length > 0 Then
            jdlRekam = lagiRun(0)(1).ToString
            nmPenyanyiRekam = lagiRun(0)(2).ToString
            bahasaRekam = lagiRun(0)(3).ToString
        End If
        ' Closing first frees a device left open under the alias, which would otherwise make the
        ' open fail.
        mci("close " & aliasRekam)
        ' OrElse stops at the first failing command. The format is 16-bit stereo at 44100 Hz, so
        ' alignment is 2 channels x 2 bytes = 4, and bytespersec is 44100 x 4 = 176400.
        If mci("open new type waveaudio alias " & aliasRekam) <> 0 OrElse
           mci("set " & aliasRekam & " bitspersample 16 channels 2 samplespersec 44100 alignment 4 bytespersec 176400") <> 0 OrElse
           mci("record " & aliasRekam) <> 0 Then
            MsgBox("Perekaman gagal: tidak ada perangkat perekam.")
            Return
        End If
        ' The song is rewound so that voice and song both start at zero, which the mix relies on.
        Player.setTimePos(0)
        waktuRecording = 0
        ctrRec = 0
        sedangMerekam = True
        btnRecording.Tag = "stop"
        Player.pbRecording.Visible = True
        tmrRecording.Start()
        btnRecording.Invalidate()
    End Sub

    ''' <summary>Ends the running recording and hands it to the converter; nothing when not recording.</summary>
    Public Sub simpanRekaman()
        ' The method can be called off the UI thread; it is posted back there because it touches
        ' the timer and the controls.
        If InvokeRequired Then
            BeginInvoke(New MethodInvoker(AddressOf simpanRekaman))
            Return
        End If
        If Not sedangMerekam Then Return
        tmrRecording.Stop()
        sedangMerekam = False
        Dim folder = Application.StartupPath & "\JaldaLia\" & nmFileRekaman & "\"
        Directory.CreateDirectory(folder)
        Dim waktu = Now.ToString("yyyyMMdd-HHmmss")
        srcRecording = folder & waktu & ".wav"
        mci("stop " & aliasRekam)
        mci("save " & aliasRekam & " """ & srcRecording & """")
        mci("close " & aliasRekam)
        ' A .lvf song plays from its decoded copy, which the next song overwrites.
        If fileDirekam.ToLower.EndsWith(".lvf") Then
            File.Copy(Application.StartupPath & "\JaldaLia\Temp\dorreza.lvf", srcRecording & ".lagu", True)
            fileDirekam = srcRecording & ".lagu"
        End If
        ' Underscores separate the fields of the name, so they become spaces inside each field;
        ' "A_B" becomes "A B".
        Dim bersih = Function(s As String) String.Concat(s.Split(Path.GetInvalidFileNameChars())).Replace("_", " ").Trim
        ' A row whose column 25 is "Audio" has no video, so the output is an mp3 without the logo.
        Dim audio = lagiRun IsNot Nothing AndAlso lagiRun.Length > 0 AndAlso lagiRun(0)(25).ToString = "Audio"
        dstRecording = folder & bersih(jdlRekam) & " " & waktu & "_" & bersih(nmPenyanyiRekam) & "_" & bersih(bahasaRekam) & "_" & nmFileRekaman & If(audio, ".mp3", ".mp4")
        teksRecording = "SAVE"
        btnRecording.Tag = "record"
        Player.pbRecording.Visible = False
        btnRecording.Invalidate()
        bgwRecording.RunWorkerAsync(audio)
    End Sub

    Private Sub tmrRecording_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles tmrRecording.Tick
        If Not sedangMerekam Then
            tmrRecording.Stop()
            Return
        End If
        ' Adds the tick interval in seconds; the total later limits the mix length through -t.
        waktuRecording += tmrRecording.Interval / 1000
        ctrRec += 1
        ' Whole seconds only: 65.7 shows as "01:05".
        teksRecording = TimeSpan.FromSeconds(Math.Floor(waktuRecording)).ToString("mm\:ss")
        btnRecording.Invalidate()
    End Sub

    Private Sub btnRecording_Paint(ByVal sender As Object, ByVal e As PaintEventArgs) Handles btnRecording.Paint
        e.Graphics.SmoothingMode = SmoothingMode.AntiAlias
        e.Graphics.TextRenderingHint = TextRenderingHint.AntiAlias
        ' The square is half the button's smaller side, centred across and a third down, which
        ' leaves the bottom for the text.
        Dim sisi = Math.Min(btnRecording.Width, btnRecording.Height) \ 2
        Dim kotak As New Rectangle((btnRecording.Width - sisi) \ 2, (btnRecording.Height - sisi) \ 3, sisi, sisi)
        If sedangMerekam Then
            ' The square shows for five ticks and hides for the next five, so it blinks.
            If ctrRec Mod 10 < 5 Then e.Graphics.FillRectangle(Brushes.Red, kotak)
        Else
            e.Graphics.FillEllipse(If(bgwRecording.IsBusy, Brushes.Gray, Brushes.Red), kotak)
        End If
        If teksRecording <> "" Then
            Using warna As New SolidBrush(btnRecording.ForeColor), tengah As New StringFormat With {.Alignment = StringAlignment.Center, .LineAlignment = StringAlignment.Far}
                e.Graphics.DrawString(teksRecording, btnRecording.Font, warna, btnRecording.ClientRectangle, tengah)
            End Using
        End If
    End Sub

    ' Worker thread: fields of Me only.
    Private Sub bgwRecording_DoWork(ByVal sender As Object, ByVal e As DoWorkEventArgs) Handles bgwRecording.DoWork
        ' Invariant culture keeps the decimal point, as in "12.5", whatever the current culture
        ' is.
        Dim detik = waktuRecording.ToString(Globalization.CultureInfo.InvariantCulture)
        Dim masukan = " -y -v error -i """ & fileDirekam & """ -i """ & srcRecording & """"
        ' amix joins song (input 0) and voice (input 1), and duration=first ends with the song.
        ' For video, the logo (input 2) is overlaid at 10,10 on the song's picture.
        If CBool(e.Argument) Then
            masukan &= " -filter_complex ""[0:a][1:a]amix=inputs=2:duration=first[a]"" -map ""[a]"""
        Else
            masukan &= " -i """ & Path.GetTempPath & "logoRec.png"" -filter_complex ""[0:a][1:a]amix=inputs=2:duration=first[a];[0:v][2:v]overlay=10:10[v]"" -map ""[v]"" -map ""[a]"""
        End If
        recProcess = New Process
        recProcess.StartInfo.FileName = Path.GetTempPath & "langitff.exe"
        recProcess.StartInfo.Arguments = masukan & " -t " & detik & " """ & dstRecording & """"
        recProcess.StartInfo.UseShellExecute = False
        recProcess.StartInfo.CreateNoWindow = True
        recProcess.Start()
        ' Waiting happens on the worker thread, so the UI stays responsive.
        recProcess.WaitForExit()
        e.Result = recProcess.ExitCode
    End Sub

    Private Sub bgwRecording_RunWorkerCompleted(ByVal sender As Object, ByVal e As RunWorkerCompletedEventArgs) Handles bgwRecording.RunWorkerCompleted
        If e.Error IsNot Nothing Then
            MsgBox("Rekaman gagal disimpan: " & e.Error.Message)
        ElseIf CInt(e.Result) = 0 AndAlso File.Exists(dstRecording) Then
            parseFile(dstRecording)
            File.Delete(srcRecording)
            If fileDirekam.EndsWith(".lagu") Then File.Delete(fileDirekam)
        Else
            MsgBox("Rekaman gagal disimpan (kode " & e.Result & ").")
        End If
        teksRecording = ""
        btnRecording.Invalidate()
    End Sub

    Friend NotInheritable Class NativeMethods
        ' mciSendString sends a command string to an MCI (Media Control Interface) device

        Private Sub New()
        End Sub

        <DllImport("winmm.dll", EntryPoint:="mciSendString", CharSet:=CharSet.Unicode)>
        Friend Shared Function mciSendString(command As String, buffer As String, bufferSize As Integer, hwndCallback As IntPtr) As Integer
        End Function
    End Class
End Class
