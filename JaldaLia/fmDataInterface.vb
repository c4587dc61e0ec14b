' Handles the data form's look and controls: fonts, background images, interface language, the
' About box, hover effects on the player buttons, the filter buttons, the sound-effect window,
' switching between the full list and the download list, and emptying the song table after backing
' it up. Most settings are written into fixed rows of Background.cfg.dtConfig and then redrawn by
' calling Background.tampilan.awal and aturDG. The hover handlers grow a control in place and, in
' multi-screen mode, place Background.pnlBulat around it in screen coordinates. Each MouseEnter
' change is undone by the matching MouseLeave handler, so the two must stay in step.
Imports System.IO

' Fonts, backgrounds, language, help and About, the hover effects of the buttons, the filter buttons, the
' sound-effect button, the download view and emptying the database.
Partial Public Class fmData
    Inherits System.Windows.Forms.Form

    Private Sub mnKosongkanDB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnKosongkanDB.Click
        ' The whole table is written to a new tab-separated file before the rows are cleared, so
        ' the data survives the emptying. The file name carries the current time down to the
        ' second, with dashes instead of colons because colons are not allowed in Windows file
        ' names; two clicks in the same second give the same path.
        Dim fBackup As New fileKUtabel
        Dim pathBackup As String = Application.StartupPath & "\JaldaLia\Data\Backup  - " & Now.ToString("yyyy-MM-dd HH-mm-ss") & ".jaldaLia"
        fBackup.keFile(pathBackup, vbTab, Background.cfg.dtJaldaLia)
        Background.cfg.dtJaldaLia.Rows.Clear()
    End Sub
    Private Sub btnEffect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEffect.Click
        ' One button both opens and closes the sound-effect window, depending on whether it is
        ' showing now.
        If Not SoundEffect.Visible Then
            SoundEffect.Show(Me)
        Else
            SoundEffect.Close()
        End If
    End Sub
    Private Sub ubahFont()
        ' Config row 40 holds the font family name. Row 41 holds the index chosen in mnFontStyle,
        ' read here as a number for the grid font size.
        Dim namaF As String = Background.cfg.dtConfig.Rows(40)(1).ToString
        Dim szeF As Single = CShort(Background.cfg.dtConfig.Rows(41)(1).ToString)
        Dim fonter As Font
        Try
            'pnlAdmin
            For Each c As Control In pnlAdmin.Controls
                If TypeOf (c) Is Button Or TypeOf (c) Is Label Then
                    ' Only the family changes for panel controls; each keeps its own size and
                    ' style.
                    fonter = New Font(namaF, c.Font.Size, c.Font.Style, GraphicsUnit.Point)
                    c.Font = fonter
                End If
            Next
            'pnlBawah
            For Each c As Control In pnlBawah.Controls
                If TypeOf (c) Is Button Or TypeOf (c) Is Label Then
                    fonter = New Font(namaF, c.Font.Size, c.Font.Style, GraphicsUnit.Point)
                    c.Font = fonter
                End If
            Next
            For Each c As Control In pnlKananBawah.Controls
                If TypeOf (c) Is Button Or TypeOf (c) Is Label Then
                    fonter = New Font(namaF, c.Font.Size, c.Font.Style, GraphicsUnit.Point)
                    c.Font = fonter
                End If
            Next
            'pnlKibod
            For Each c As Control In pnlKibod.Controls
                If TypeOf (c) Is Button Or TypeOf (c) Is Label Then
                    fonter = New Font(namaF, c.Font.Size, c.Font.Style, GraphicsUnit.Point)
                    c.Font = fonter
                End If
            Next

            'data grid view all 
            fonter = New Font(namaF, szeF * 1.4, FontStyle.Regular, GraphicsUnit.Point)
            dgAll.ColumnHeadersDefaultCellStyle.Font = fonter
            dgAll.RowsDefaultCellStyle.Font = fonter
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub
    Private Sub mnFont_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnFont.Click
    End Sub
    Private Sub mnFontName_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnFontName.SelectedIndexChanged
        If Background.cfg.configOK Then
            ' The new value is written before awal and aturDG run, so the redraw reads it. Changes
            ' made while configOK is false are not stored.
            Background.cfg.dtConfig.Rows(40)(1) = mnFontName.SelectedItem.ToString
            Background.tampilan.awal()
            Background.tampilan.aturDG()
            cbshowkibodklik()
            cbautohidekibodklik()
        End If
    End Sub
    Private Sub mnFontStyle_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnFontStyle.SelectedIndexChanged
        If Background.cfg.configOK Then
            ' Row 41 receives the list index, not a font style, and ubahFont reads that same row
            ' as the grid font size.
            Background.cfg.dtConfig.Rows(41)(1) = mnFontStyle.SelectedIndex.ToString
            Background.tampilan.awal()
            Background.tampilan.aturDG()
            cbshowkibodklik()
            cbautohidekibodklik()
        End If
    End Sub
    Private Sub btnPlay_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAdmin.MouseEnter, btnRewind.MouseEnter, btnNext.MouseEnter, btnPlay.MouseEnter, btnEffect.MouseEnter, btnPreview.MouseEnter, spinVolume.MouseEnter, spinTranspose.MouseEnter, spinBalance.MouseEnter, btnFB.MouseEnter, btnCallW.MouseEnter, btnRecording.MouseEnter
        ' The control grows by 10 in each dimension and moves up and left by 5, so it grows about
        ' its centre. sender is untyped, so these members are resolved when the code runs.
        sender.Height = sender.Height + 10
        sender.Width = sender.Width + 10
        sender.Top = sender.Top - 5
        sender.Left = sender.Left - 5
        ' In single-screen or forced single-screen mode only the control grows; pnlBulat is left
        ' alone.
        If Background.layarnya.jlhLayar = 1 Or mnForceSinglePrimer.Checked Or mnForceSingleSecunder.Checked Then Exit Sub
        ' pnlBulat is sized from the control after it has already grown, so it ends up 20 larger
        ' than the control's resting size.
        Background.pnlBulat.Height = sender.height + 10
        Background.pnlBulat.Width = sender.width + 10
        If sender Is btnAdmin Or sender Is btnCallW Or sender Is btnFB Then
            ' Screen position is the form's position plus the panel's offset plus the control's
            ' own offset. For example, form Left 100, pnlAdmin.Left 20 and button Left 30 (already
            ' moved by 5) give 145.
            Background.pnlBulat.Left = Me.Left + pnlAdmin.Left + sender.left - 5
            Background.pnlBulat.Top = Me.Top + pnlAdmin.Top + sender.top - 5
        ElseIf (sender Is btnRewind Or sender Is btnPlay Or sender Is btnNext) Or (sender Is btnPreview Or sender Is btnEffect Or sender Is btnRecording) Then
            Background.pnlBulat.Left = Me.Left + pnlBawah.Left + sender.left - 5
            Background.pnlBulat.Top = Me.Top + pnlBawah.Top + sender.top - 5
        ElseIf sender Is spinBalance Then
            ' The spin controls sit inside a second panel inside pnlKananBawah, so both panel
            ' offsets are added, and their halo is 20 larger with an offset of 10.
            Background.pnlBulat.Height = sender.height + 20
            Background.pnlBulat.Width = sender.width + 20
            Background.pnlBulat.Left = Me.Left + pnlKananBawah.Left + pnlBalance.Left + sender.left - 10
            Background.pnlBulat.Top = Me.Top + pnlKananBawah.Top + pnlBalance.Top + sender.top - 10
        ElseIf sender Is spinTranspose Then
            Background.pnlBulat.Height = sender.height + 20
            Background.pnlBulat.Width = sender.width + 20
            Background.pnlBulat.Left = Me.Left + pnlKananBawah.Left + pnlTranspose.Left + sender.left - 10
            Background.pnlBulat.Top = Me.Top + pnlKananBawah.Top + pnlTranspose.Top + sender.top - 10
        ElseIf sender Is spinVolume Then
            Background.pnlBulat.Height = sender.height + 20
            Background.pnlBulat.Width = sender.width + 20
            Background.pnlBulat.Left = Me.Left + pnlKananBawah.Left + pnlVolume.Left + sender.left - 10
            Background.pnlBulat.Top = Me.Top + pnlKananBawah.Top + pnlVolume.Top + sender.top - 10
        End If
    End Sub
    Private Sub btnPlay_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAdmin.MouseLeave, btnRewind.MouseLeave, btnNext.MouseLeave, btnPlay.MouseLeave, btnEffect.MouseLeave, btnPreview.MouseLeave, spinVolume.MouseLeave, spinTranspose.MouseLeave, spinBalance.MouseLeave, btnFB.MouseLeave, btnCallW.MouseLeave, btnRecording.MouseLeave
        ' Exactly reverses the MouseEnter change. Changing one of these numbers without the other
        ' makes the control drift or shrink on each hover.
        sender.Height = sender.Height - 10
        sender.Width = sender.Width - 10
        sender.Top = sender.Top + 5
        sender.Left = sender.Left + 5
    End Sub
    Private Sub btnFilterBahasa_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnFilterBahasa.MouseClick
        ' The list that drops down depends on which grid is showing: the plain combo boxes go with
        ' dgAll, and the ones ending in D go with the download grid. The other two filter buttons
        ' follow the same rule.
        If dgAll.Visible = True Then cbBahasa.DroppedDown = True Else cbBahasaD.DroppedDown = True
    End Sub
    Private Sub btnFilterFolder_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnFilterFolder.MouseClick
        If dgAll.Visible = True Then cbFolder.DroppedDown = True Else cbFolderD.DroppedDown = True
    End Sub
    Private Sub btnFilterKategori_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnFilterKategori.MouseClick
        If dgAll.Visible = True Then cbKategori.DroppedDown = True Else cbKategoriD.DroppedDown = True
    End Sub
    Private Sub btnClear_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnClear.MouseDown, btnFilterBahasa.MouseDown, btnFilterFolder.MouseDown, btnFilterKategori.MouseDown
        ' The text turns white while the button is pressed, and MouseUp sets it back to black.
        sender.forecolor = Color.White
    End Sub
    Private Sub btnClear_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClear.MouseEnter, btnFilterBahasa.MouseEnter, btnFilterFolder.MouseEnter, btnFilterKategori.MouseEnter
        ' Flipping the image vertically on entry and again on leaving puts it back the way it was.
        ' RotateFlip changes the image object itself, so a missed leave event leaves it upside
        ' down.
        sender.BackgroundImage.RotateFlip(RotateFlipType.RotateNoneFlipY)
    End Sub
    Private Sub btnClear_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClear.MouseLeave, btnFilterBahasa.MouseLeave, btnFilterFolder.MouseLeave, btnFilterKategori.MouseLeave
        sender.BackgroundImage.RotateFlip(RotateFlipType.RotateNoneFlipY)
    End Sub
    Private Sub btnClear_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnClear.MouseUp, btnFilterBahasa.MouseUp, btnFilterFolder.MouseUp, btnFilterKategori.MouseUp
        sender.forecolor = Color.Black
    End Sub
    Private Sub cbBahasa_DropDownClosed(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbBahasa.DropDownClosed, cbFolder.DropDownClosed, cbKategori.DropDownClosed, cbFolderD.DropDownClosed, cbKategoriD.DropDownClosed, cbBahasaD.DropDownClosed
        ' Restarts the timer that was stopped when the list opened, but only in single-screen
        ' mode, which matches the condition in cbBahasa_DropDown.
        If Background.layarnya.jlhLayar = 1 Or mnForceSinglePrimer.Checked Or mnForceSingleSecunder.Checked Then Player.tmrNgilang.Start()
    End Sub
    Private Sub cbBahasa_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbBahasa.DropDown, cbFolder.DropDown, cbKategori.DropDown, cbFolderD.DropDown, cbKategoriD.DropDown, cbBahasaD.DropDown
        If Background.layarnya.jlhLayar = 1 Or mnForceSinglePrimer.Checked Or mnForceSingleSecunder.Checked Then
            ' While a list is open in single-screen mode, the timer is held, the form is made
            ' fully opaque and Player.waktutampil is reset to 50.
            Player.tmrNgilang.Stop()
            Me.Opacity = 1
            Player.waktutampil = 50
        End If
    End Sub
    Private Sub btnDownload_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDownload.MouseEnter, btnLanguage.MouseEnter
        ' Same paired vertical flip as the filter buttons, used for the download and language
        ' buttons.
        sender.BackgroundImage.RotateFlip(RotateFlipType.RotateNoneFlipY)
    End Sub
    Private Sub btnDownload_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDownload.MouseLeave, btnLanguage.MouseLeave
        sender.BackgroundImage.RotateFlip(RotateFlipType.RotateNoneFlipY)
    End Sub
    Private Sub mnBG_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnBG.Click
        Dim ofdBG As New OpenFileDialog
        ofdBG.Filter = "Gambar |*.jpg;*.png;*.gif;*.bmp"
        ofdBG.RestoreDirectory = True
        If ofdBG.ShowDialog = DialogResult.OK Then
            ' The chosen path is stored before the file is checked to exist. If it does not exist,
            ' the setting still changes but no image is loaded.
            Background.cfg.dtConfig.Rows(28)(1) = ofdBG.FileName.ToString
            If File.Exists(Background.cfg.dtConfig.Rows(28)(1)) Then
                ' Both scaled copies come from one opened image, released once they are made.
                Using gambar = Image.FromFile(Background.cfg.dtConfig.Rows(28)(1))
                    Player.BackgroundImage = Background.ScaleImage(gambar, Player.Height, Player.Width)
                    Background.BackgroundImage = Background.ScaleImage(gambar, Background.Height, Background.Width)
                End Using
                ' This form always gets the built-in BGNA image, whatever background was chosen
                ' for the other two forms.
                Me.BackgroundImage = Background.ScaleImage(My.Resources.Resources.BGNA, Me.Height, Me.Width)
            End If
        End If
    End Sub
    Private Sub mnBG01_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnBG01.Click
        ' For a built-in background, the config row stores the marker name "BG01" in place of a
        ' file path. The BG02 and BG03 handlers below follow the same pattern.
        Background.cfg.dtConfig.Rows(28)(1) = "BG01"
        Player.BackgroundImage = Background.ScaleImage(My.Resources.Resources.BG01, Player.Height, Player.Width)
        Background.BackgroundImage = Background.ScaleImage(My.Resources.Resources.BG01, Background.Height, Background.Width)
        Me.BackgroundImage = Background.ScaleImage(My.Resources.Resources.BGNA, Me.Height, Me.Width)
    End Sub
    Private Sub mnBG02_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnBG02.Click
        Background.cfg.dtConfig.Rows(28)(1) = "BG02"
        Player.BackgroundImage = Background.ScaleImage(My.Resources.Resources.BG02, Player.Height, Player.Width)
        Background.BackgroundImage = Background.ScaleImage(My.Resources.Resources.BG02, Background.Height, Background.Width)
        Me.BackgroundImage = Background.ScaleImage(My.Resources.Resources.BGNA, Me.Height, Me.Width)
    End Sub
    Private Sub mnBG03_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnBG03.Click
        Background.cfg.dtConfig.Rows(28)(1) = "BG03"
        Player.BackgroundImage = Background.ScaleImage(My.Resources.Resources.BG03, Player.Height, Player.Width)
        Background.BackgroundImage = Background.ScaleImage(My.Resources.Resources.BG03, Background.Height, Background.Width)
        Me.BackgroundImage = Background.ScaleImage(My.Resources.Resources.BGNA, Me.Height, Me.Width)
    End Sub
    Private Sub mnAbout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnAbout.Click
        AboutBox1.Show(Me)
    End Sub
    Private Sub mnCBBahasa_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnCBBahasa.SelectedIndexChanged
        If Background.cfg.configOK Then
            ' Config row 0 stores the language as the list's index number, and awal redraws the
            ' interface with it.
            Background.cfg.dtConfig.Rows(0)(1) = mnCBBahasa.SelectedIndex
            Background.tampilan.awal()
        End If
    End Sub
    Private Sub btnLanguage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLanguage.Click
        bukaAlamat("http://youtu.be/wQSeXE6Ghgo")
    End Sub
    Private Sub btnDownload_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDownload.Click
        ' The Tag switches between "tampil" and empty to record which grid is showing. On the
        ' first click the Tag is not "tampil", so the download view opens.
        If btnDownload.Tag = "tampil" Then
            ' The shared scroll bar's maximum is reset to the last row index of the grid now
            ' showing. An empty grid gives -1.
            dgAll.Visible = True : scrBarAll.maksimum = dgAll.RowCount - 1
            dgDownload.Visible = False
            btnDownload.Tag = ""
            btnDownload.ForeColor = Color.White
        Else
            dgAll.Visible = False
            dgDownload.Visible = True
            btnDownload.Tag = "tampil"
            btnDownload.ForeColor = Color.Goldenrod
            scrBarAll.maksimum = dgDownload.RowCount - 1
        End If
    End Sub
End Class
