' Shows a popup list of sound effects above the effect button and previews the chosen file through
' an external player process. Shown sizes and places the form, binds the grid to
' Background.cfg.dtSoundEffect (column 0 the visible name, column 1 the hidden file path) and
' prepares one reusable Process. Each cell click kills any running preview and starts that same
' process on the clicked file. Losing focus closes the form, and FormClosing kills the preview. In
' single-screen or forced-single mode Shown stops Player.tmrNgilang and FormClosing starts it
' again, so the two must stay paired.
Imports System.Windows.Forms
Public Class SoundEffect
    Dim WithEvents audioEffect As New Process
    ''' <summary>
    ''' Set once the process has been started; HasExited throws on a Process that was never started,
    ''' so every HasExited check is guarded by this flag.
    ''' </summary>
    Dim sudahJalan As Boolean = False
    ''' <summary>
    ''' Handle of pnlAudioEffect, passed to the player as -wid; filled in Shown.
    ''' </summary>
    Dim widPreview As Integer = 0
    Private Sub SoundEffect_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If sudahJalan = True Then
            If Not audioEffect.HasExited Then
                audioEffect.Kill()
            End If
        End If
        If Background.layarnya.jlhLayar = 1 Or fmData.mnForceSinglePrimer.Checked = True Or fmData.mnForceSingleSecunder.Checked = True Then Player.tmrNgilang.Start()
    End Sub
    Private Sub dgSoundEffect_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgSoundEffect.CellClick
        If dgSoundEffect.RowCount > 0 Then
            If dgSoundEffect.SelectedCells.Count > 0 Then
                If dgSoundEffect.SelectedCells(0).RowIndex > -1 Then
                    ' Column 1 holds the file path; if the file is missing nothing happens and any
                    ' running preview keeps playing.
                    If System.IO.File.Exists(dgSoundEffect.Item(1, dgSoundEffect.SelectedCells(0).RowIndex).Value) Then
                        If sudahJalan = True Then
                            If Not audioEffect.HasExited Then
                                audioEffect.Kill()
                            End If
                        End If
                        ' Quotes around the path keep it one argument when it contains spaces.
                        Dim Tampilfile As String = """" & dgSoundEffect.Item(1, dgSoundEffect.SelectedCells(0).RowIndex).Value & """"
                        ' Volume is read from Player on each click, so a change in the main player
                        ' applies to the next preview; -vo null leaves sound only.
                        audioEffect.StartInfo.Arguments = " -wid " & widPreview & " -vo null -ao dsound -softvol -slave -really-quiet -volume " & CInt(Player.volume) & " -af scaletempo=scale=1:speed=pitch " & Tampilfile
                        audioEffect.Start()
                        sudahJalan = True
                    End If
                End If
            End If
        End If
    End Sub
    Private Sub dgSoundEffect_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgSoundEffect.LostFocus
        ' Mono takes the focus from the grid while Close disposes the form, and the Close here ran again until the
        ' stack overflowed (seen here, when the effect button closed the list).
        If diMono And Disposing Then Return
        Me.Close()
    End Sub
    Private Sub dgSoundEffect_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles dgSoundEffect.MouseMove
        ' Row under the pointer counted from the top of the visible area, e.g. rows 30 pixels high
        ' and e.Y 95 give Floor(3.17) = 3, so the highlight moves to the grid's top plus 90.
        Dim NoBaris As Integer = System.Math.Floor(e.Y / dgSoundEffect.RowTemplate.Height)
        If Math.Abs(e.Y - tempy) > 20 Then
            If dgSoundEffect.RowCount > 0 Then
                If NoBaris >= 0 And NoBaris < dgSoundEffect.DisplayedRowCount(False) Then
                    pnlDGPLSelect.Top = dgSoundEffect.Top + NoBaris * dgSoundEffect.RowTemplate.Height
                    lblMask.Top = 0
                    ' Adding the first displayed row keeps the label on the right name after the
                    ' grid has scrolled.
                    lblMask.Text = dgSoundEffect.Item(0, dgSoundEffect.FirstDisplayedScrollingRowIndex + NoBaris).Value
                End If
            End If
        End If
    End Sub
    Dim tempy As Integer = 0

    Private Sub SoundEffect_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        If Background.layarnya.jlhLayar = 1 Or fmData.mnForceSinglePrimer.Checked = True Or fmData.mnForceSingleSecunder.Checked = True Then
            Player.tmrNgilang.Stop()
            fmData.Opacity = 1
            Player.waktutampil = 50
        End If
        pnlAudioEffect.BackgroundImage = Background.ScaleImage(My.Resources.Resources.soundeffectBG, pnlAudioEffect.Height, pnlAudioEffect.Width)
        pnlDGPLSelect.BackgroundImage = My.Resources.Resources.kosong
        ' On Mono the disabled highlight took the click meant for the grid beneath it, and a click on the grid began
        ' editing the name, which ended the program once the list had been opened again (both seen here). There the
        ' highlight lets the mouse through and the grid, which only the program fills, is read-only.
        tembusMouse(pnlDGPLSelect)
        If diMono Then dgSoundEffect.ReadOnly = True
        ' Sizes follow the main form, e.g. fmData 1120 wide gives a form 280 wide, a grid 240
        ' wide, a 20-pixel row font and rows 30 high.
        Me.Width = fmData.Width / 4
        Me.Height = fmData.Height / 2
        Me.Left = fmData.Left + fmData.pnlBawah.Left + fmData.btnEffect.Left
        ' Subtracting the form's height puts its bottom edge at the button's top, so the list
        ' opens upward.
        Me.Top = fmData.Top + fmData.pnlBawah.Top + fmData.btnEffect.Top - Me.Height
        With dgSoundEffect
            .Height = Me.Height - 40
            .Width = Me.Width - 40
            Dim fontbFile As New Font(Me.Font.Name, CSng(.Width / 12), Me.Font.Style, GraphicsUnit.Pixel)
            .RowsDefaultCellStyle.Font = fontbFile
            .RowTemplate.Height = .RowsDefaultCellStyle.Font.Size * 1.5
            .DataSource = Background.cfg.dtSoundEffect
            .Columns(1).Visible = False
            .Columns(0).Width = .Width
            .Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            fontbFile = New Font(Me.Font.Name, CSng(.Width / 10), Me.Font.Style, GraphicsUnit.Pixel)
            lblMask.Font = fontbFile
        End With
        ' With an empty table the process is never set up; CellClick never reaches Start because
        ' it also needs rows.
        If dgSoundEffect.RowCount > 0 Then
            Dim playerPath As String = Application.StartupPath & "\JaldaLia\Tools\LangitMplayer.exe"
            widPreview = pnlAudioEffect.Handle
            audioEffect.StartInfo.FileName = playerPath
            audioEffect.StartInfo.UseShellExecute = False
            audioEffect.StartInfo.RedirectStandardInput = True
            audioEffect.StartInfo.RedirectStandardOutput = True
            audioEffect.StartInfo.CreateNoWindow = True
            audioEffect.EnableRaisingEvents = True
            lblMask.Text = dgSoundEffect.Item(0, 0).Value
        End If
        ' The highlight takes the row height set above, so it covers exactly one row.
        pnlDGPLSelect.Height = dgSoundEffect.RowTemplate.Height
        pnlDGPLSelect.Width = dgSoundEffect.Width - 30
        pnlDGPLSelect.Left = 35
        Me.Opacity = 1
    End Sub
End Class
