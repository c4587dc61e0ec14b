' Plays a preview of the file selected in fmData's grid, in a form placed over fmData's video
' track bar. On show, the form lays out its controls, makes a converted temp copy of .lvf files,
' and starts an external player that draws into the panel and reads commands from standard input.
' A timer advances timepos and the track bar, and dragging the track bar writes seek commands to
' the player. When the player exits, timepos becomes -1 and the next tick closes the form;
' double-clicking the panel adds the file to the playlist and closes.
Imports System.IO
Public Class Preview
    ''' <summary>
    ''' WithEvents lets previewVideo_Exited receive the exit event. This Process object is started
    ''' at most once, in Preview_Shown.
    ''' </summary>
    Private WithEvents previewVideo As New Process
    ''' <summary>
    ''' Set only after the player has started. It guards Kill on close and both seek handlers, so a
    ''' form closed before any file opens never touches an unstarted process.
    ''' </summary>
    Dim sudahJalan As Boolean = False
    Private Sub Preview_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If sudahJalan Then
            If Not previewVideo.HasExited Then previewVideo.Kill()
        End If
        tmrPreview.Stop()
    End Sub
    ''' <summary>
    ''' filepath keeps the original path, not the temp copy, so the playlist gets the real file;
    ''' judulna holds the title from grid column 1.
    ''' </summary>
    Dim filepath As String = ""
    Dim judulna As String = ""
    ''' <summary>
    ''' Playback position in seconds, kept in step with the track bar. A value of -1 means the
    ''' player has ended.
    ''' </summary>
    Dim timepos As Double = 0
    Dim convertInProgress As Boolean = False
    Private Sub tmrPreview_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrPreview.Tick
        ' Only previewVideo_Exited sets a negative value, so the form closes on the first tick
        ' after the player ends.
        If timepos < 0 Then
            Me.Close()
            Exit Sub
        End If
        ' Interval is in milliseconds, so a 250 ms interval adds 0.25 s on each tick.
        timepos += tmrPreview.Interval / 1000
        previewTrackBar.Value = timepos
        ' Moves the first character to the end to scroll the caption, so "abc " becomes "bc a".
        lblPreview.Text = Strings.Right(lblPreview.Text, lblPreview.Text.Length - 1) + Strings.Left(lblPreview.Text, 1)
    End Sub

    Private Sub previewTrackBar_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles previewTrackBar.MouseDown
        ' The command must end with a newline to be read; pausing_keep_force keeps the pause state
        ' while seeking, and timepos is synced so the timer continues from the new point. With no
        ' song started there is nothing to seek.
        If Not sudahJalan Then Exit Sub
        previewVideo.StandardInput.Write("pausing_keep_force set_property time_pos " & previewTrackBar.Value & vbCrLf)
        timepos = previewTrackBar.Value
    End Sub

    Private Sub previewTrackBar_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles previewTrackBar.MouseMove
        ' Seeks only while dragging with the left button, so the picture follows the thumb.
        If e.Button <> Windows.Forms.MouseButtons.Left Or Not sudahJalan Then Exit Sub
        previewVideo.StandardInput.Write("pausing_keep_force set_property time_pos " & previewTrackBar.Value & vbCrLf)
        timepos = previewTrackBar.Value
    End Sub

    Private Sub previewVideo_Exited(ByVal sender As Object, ByVal e As System.EventArgs) Handles previewVideo.Exited
        ' This only sets the flag; the timer tick, which runs on the form's thread, does the
        ' closing.
        timepos = -1
    End Sub

    Private Sub pnlPreview_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pnlPreview.MouseDoubleClick
        ' Adds the title with the original path. With no file chosen, the form just closes.
        If filepath <> "" Then Background.cfg.dtPlayList.Rows.Add(judulna, filepath)
        Me.Close()

    End Sub
    ''' <summary>
    ''' Reads the whole file, swaps each byte that appears in the listed pairs with its partner, and
    ''' leaves all other values unchanged. The result overwrites the fixed temp file. The method
    ''' runs synchronously, so the flag is already false when it returns.
    ''' </summary>
    Public Sub kuconvert(ByVal nmFilenya As String)
        convertInProgress = True
        Dim byteArr() As Byte = IO.File.ReadAllBytes(nmFilenya)
        For i = 0 To byteArr.Count - 1
            Select Case byteArr(i)
                Case 1
                    byteArr(i) = 254
                Case 254
                    byteArr(i) = 1
                Case 12
                    byteArr(i) = 233
                Case 233
                    byteArr(i) = 12
                Case 25
                    byteArr(i) = 222
                Case 222
                    byteArr(i) = 25
                Case 37
                    byteArr(i) = 210
                Case 210
                    byteArr(i) = 37
                Case 49
                    byteArr(i) = 195
                Case 195
                    byteArr(i) = 49
                Case 51
                    byteArr(i) = 182
                Case 182
                    byteArr(i) = 51
                Case 64
                    byteArr(i) = 177
                Case 177
                    byteArr(i) = 64
                Case 77
                    byteArr(i) = 162
                Case 162
                    byteArr(i) = 77
            End Select
        Next
        ' File.WriteAllBytes throws if the Temp folder does not exist.
        System.IO.File.WriteAllBytes(Application.StartupPath & "\JaldaLia\Temp\langit2.lvf", byteArr)
        convertInProgress = False
    End Sub
    Private Sub Preview_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Shown
        ' Aligns the form's bottom edge with the bottom of fmData's video track bar and gives it
        ' the bar's width.
        Me.Left = fmData.Left + fmData.vidTrackBar.Left
        Me.Width = fmData.vidTrackBar.Width
        Me.Top = fmData.Top + (fmData.vidTrackBar.Bottom) - Me.Height
        lblPreview.Top = 0
        lblPreview.Left = 0
        lblPreview.Width = Me.ClientSize.Width

        previewTrackBar.Left = 0
        previewTrackBar.Top = Me.ClientSize.Height - previewTrackBar.Height
        previewTrackBar.Width = Me.ClientSize.Width

        ' The panel fills the space between the label at the top and the track bar at the bottom.
        pnlPreview.Height = Me.ClientSize.Height - lblPreview.Height - previewTrackBar.Height
        pnlPreview.Width = Me.ClientSize.Width
        pnlPreview.Top = lblPreview.Bottom
        pnlPreview.Left = 0
        Dim screenratio As Double
        Dim filename As String
        Dim playerPath As String
        Dim ctlHandle As Integer
        Dim vops As String
        Dim jmlSec As Integer
        If fmData.dgAll.RowCount > 0 Then
            If fmData.dgAll.SelectedRows.Count > 0 Then
                If fmData.dgAll.SelectedCells(0).RowIndex > -1 Then
                    ' Column 6 of the selected row holds the file path.
                    filename = fmData.dgAll.Item(6, fmData.dgAll.SelectedCells(0).RowIndex).Value
                    If Not IO.File.Exists(filename) Then
                        MsgBox("File tidak ada!")
                        Me.Close()
                    Else
                        filepath = filename
                        ' Any casing of the extension, ".LVF" too, is converted first.
                        If Path.GetExtension(filename).ToLower = ".lvf" Then
                            kuconvert(filename)
                            While (convertInProgress)
                                Threading.Thread.Sleep(1)
                            End While
                            ' The player gets the converted copy, while filepath keeps the
                            ' original.
                            filename = Application.StartupPath & "\JaldaLia\Temp\langit2.lvf"
                        End If
                        judulna = fmData.dgAll.Item(1, fmData.dgAll.SelectedCells(0).RowIndex).Value
                        ' The length in seconds becomes the track bar maximum, matching the units
                        ' of timepos.
                        jmlSec = Player.getTimeLength(filename)
                        previewTrackBar.MaxValue = jmlSec
                        ' The path is quoted so that a path containing spaces stays one argument.
                        filename = """" & filename & """"
                        playerPath = Application.StartupPath & "\JaldaLia\Tools\LangitMplayer.exe"
                        ' Passed to -wid so the player draws its video into the panel's window.
                        ctlHandle = pnlPreview.Handle
                        vops = "-vo direct3d "
                        ' For example, a 400×300 panel gives an aspect of about 1.333.
                        screenratio = pnlPreview.Width / pnlPreview.Height

                        previewVideo.StartInfo.FileName = playerPath
                        previewVideo.StartInfo.UseShellExecute = False
                        previewVideo.StartInfo.RedirectStandardInput = True
                        previewVideo.StartInfo.RedirectStandardOutput = True
                        previewVideo.StartInfo.CreateNoWindow = True
                        previewVideo.EnableRaisingEvents = True
                        ' -slave makes the player accept the commands the track bar handlers
                        ' write. The volume is set to 0.
                        previewVideo.StartInfo.Arguments = " -wid " & ctlHandle & " " & "-osdlevel 0 -slave -really-quiet " & vops & "-ao dsound -hardframedrop -aspect " & _
                                                            screenratio & " -softvol -fs -af scaletempo=scale=1:speed=tempo -speed 1 -volume 0 " & filename
                        previewVideo.Start()
                        ' The player's output is read and dropped, so a full pipe never stops it.
                        previewVideo.BeginOutputReadLine()
                        tmrPreview.Start()
                        ' Set only once Start has returned, so the close and seek paths can rely
                        ' on a running process.
                        sudahJalan = True
                    End If
                End If
            End If
        End If
        Me.Opacity = 1
    End Sub
End Class
