' Lays out an on-screen keyboard as a grid of 14 columns by 3 rows, sized from pnlKibod, in either
' QWERTY or alphabetical order, with a font taken from the configuration table. All forty keys
' share one set of mouse handlers: clicks edit tbSearch, hover and press change colours and flip
' the key image, and any mouse movement resets the counter that tmDurasi uses to auto-hide the
' panel. A custom scrollbar and two song grids update each other in both directions, and
' double-clicks on the grids queue songs, open the download session form or cancel a running
' download. A layout method must run again whenever the panel changes size, because every position
' comes from the panel's size at the time of the call.
Imports System.Management
Imports dorrezaRsc2.clsStartAplikasi
Imports dorrezaRsc2.Rsc2
Imports System.Diagnostics.Process
Imports System.Data
Imports JaldaLia.Background
Imports System.Data.DataRow
' The on-screen keyboard (its two layouts, its keys, showing and hiding it) and the song list's grid events.
Partial Public Class fmData
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Arranges the keys in QWERTY order. The top row holds Q–P, the dash and quote keys and a
    ''' double-width Backspace. The middle row holds A–L and digits 1–5. The bottom row holds Z–M, a
    ''' double-width space and digits 6–0.
    ''' </summary>
    Public Sub aturTombolKibodQWERT()
        ' The font family name comes from column 1 of config row 40, and a style code comes from
        ' row 41: "0" picks Bold, "1" picks Italic and any other value picks Regular. A name that
        ' is not an installed family makes New FontFamily throw ArgumentException.
        Dim nmfont As String = Background.cfg.dtConfig.Rows(40)(1).ToString
        Dim frfont As New FontFamily(nmfont)
        Dim styfon As FontStyle
        Dim gr As String = Background.cfg.dtConfig.Rows(41)(1).ToString
        If gr = "0" Then
            styfon = Drawing.FontStyle.Bold
        ElseIf gr = "1" Then
            styfon = Drawing.FontStyle.Italic
        Else
            styfon = Drawing.FontStyle.Regular
        End If
        ' In VB "/" is floating division, and assigning the result to an Integer rounds to the
        ' nearest value, with ties going to even. For example, a panel 200 high and 700 wide gives
        ' keys 66.67→67 px high and 700/14=50 px wide.
        Dim tinggibtX As Integer = pnlKibod.Height / 3
        Dim lebarbtnX As Integer = pnlKibod.Width / 14
        tinggi = pnlKibod.Height
        ' Every control in the panel first gets the same one-cell size; only the space and
        ' Backspace keys are widened to two cells afterwards. Font size scales with key height.
        ' With 67 px keys, space gets CInt(20.1)=20, Backspace gets CInt(8.71)=9 and the other
        ' keys get CInt(33.5)=34.
        For Each tb As Control In pnlKibod.Controls
            tb.Height = tinggibtX
            tb.Width = lebarbtnX
            If tb Is btSpasi Then
                ' Constructing a Font with a style the family lacks throws, so this falls back
                ' from the configured style to Bold, then Regular, then Italic.
                Dim fn As New Font(nmfont, CInt(0.3 * tinggibtX), CType(IIf(frfont.IsStyleAvailable(styfon), styfon, IIf(frfont.IsStyleAvailable(FontStyle.Bold), FontStyle.Bold, IIf(frfont.IsStyleAvailable(FontStyle.Regular), FontStyle.Regular, FontStyle.Italic))), FontStyle))
                tb.Font = fn
                tb.Width = 2 * lebarbtnX
            ElseIf tb Is btBackspace Then
                Dim fn As New Font(nmfont, CInt(0.13 * tinggibtX), CType(IIf(frfont.IsStyleAvailable(styfon), styfon, IIf(frfont.IsStyleAvailable(FontStyle.Bold), FontStyle.Bold, IIf(frfont.IsStyleAvailable(FontStyle.Regular), FontStyle.Regular, FontStyle.Italic))), FontStyle))
                tb.Font = fn
                tb.Width = 2 * lebarbtnX
            Else
                Dim fn As New Font(nmfont, CInt(0.5 * tinggibtX), CType(IIf(frfont.IsStyleAvailable(styfon), styfon, IIf(frfont.IsStyleAvailable(FontStyle.Bold), FontStyle.Bold, IIf(frfont.IsStyleAvailable(FontStyle.Regular), FontStyle.Regular, FontStyle.Italic))), FontStyle))
                tb.Font = fn
            End If

        Next

        ' Left is the column index times the key width, and Top is the row index times the key
        ' height. For example, Backspace starts at 12×50=600 px and, being two cells wide, reaches
        ' the 700 px edge.
        btQ.Left = 0 * lebarbtnX
        btQ.Top = 0
        btW.Left = 1 * lebarbtnX
        btW.Top = 0
        btE.Left = 2 * lebarbtnX
        btE.Top = 0
        btR.Left = 3 * lebarbtnX
        btR.Top = 0
        btT.Left = 4 * lebarbtnX
        btT.Top = 0
        btY.Left = 5 * lebarbtnX
        btY.Top = 0
        btU.Left = 6 * lebarbtnX
        btU.Top = 0
        btI.Left = 7 * lebarbtnX
        btI.Top = 0
        btO.Left = 8 * lebarbtnX
        btO.Top = 0
        btP.Left = 9 * lebarbtnX
        btP.Top = 0
        btGaris.Left = 10 * lebarbtnX
        btGaris.Top = 0
        btKutip.Left = 11 * lebarbtnX
        btKutip.Top = 0
        btBackspace.Left = 12 * lebarbtnX
        btBackspace.Top = 0

        btA.Left = 0 * lebarbtnX
        btA.Top = tinggibtX
        btS.Left = 1 * lebarbtnX
        btS.Top = tinggibtX
        btD.Left = 2 * lebarbtnX
        btD.Top = tinggibtX
        btF.Left = 3 * lebarbtnX
        btF.Top = tinggibtX
        btG.Left = 4 * lebarbtnX
        btG.Top = tinggibtX
        btH.Left = 5 * lebarbtnX
        btH.Top = tinggibtX
        btJ.Left = 6 * lebarbtnX
        btJ.Top = tinggibtX
        btK.Left = 7 * lebarbtnX
        btK.Top = tinggibtX
        btL.Left = 8 * lebarbtnX
        btL.Top = tinggibtX

        bt1.Left = 9 * lebarbtnX
        bt1.Top = tinggibtX
        bt2.Left = 10 * lebarbtnX
        bt2.Top = tinggibtX
        bt3.Left = 11 * lebarbtnX
        bt3.Top = tinggibtX
        bt4.Left = 12 * lebarbtnX
        bt4.Top = tinggibtX
        bt5.Left = 13 * lebarbtnX
        bt5.Top = tinggibtX

        btZ.Left = 0
        btZ.Top = 2 * tinggibtX
        btX.Left = 1 * lebarbtnX
        btX.Top = 2 * tinggibtX
        btC.Left = 2 * lebarbtnX
        btC.Top = 2 * tinggibtX
        btV.Left = 3 * lebarbtnX
        btV.Top = 2 * tinggibtX
        btB.Left = 4 * lebarbtnX
        btB.Top = 2 * tinggibtX
        btN.Left = 5 * lebarbtnX
        btN.Top = 2 * tinggibtX
        btM.Left = 6 * lebarbtnX
        btM.Top = 2 * tinggibtX
        ' Space takes columns 7–8 because of its double width, so bt6 starts at column 9.
        btSpasi.Left = 7 * lebarbtnX
        btSpasi.Top = 2 * tinggibtX

        bt6.Left = 9 * lebarbtnX
        bt6.Top = 2 * tinggibtX
        bt7.Left = 10 * lebarbtnX
        bt7.Top = 2 * tinggibtX
        bt8.Left = 11 * lebarbtnX
        bt8.Top = 2 * tinggibtX
        bt9.Left = 12 * lebarbtnX
        bt9.Top = 2 * tinggibtX
        bt0.Left = 13 * lebarbtnX
        bt0.Top = 2 * tinggibtX

    End Sub

    ''' <summary>
    ''' Uses the same sizing and fonts as aturTombolKibodQWERT, but places the keys in alphabetical
    ''' order. A–N fill the top row; O–Z and a double-width space fill the middle row. Digits 1–0,
    ''' dash, quote and a double-width Backspace fill the bottom row.
    ''' </summary>
    Public Sub aturTombolKibodABCDE()
        Dim nmfont As String = Background.cfg.dtConfig.Rows(40)(1).ToString
        Dim frfont As New FontFamily(nmfont)
        Dim styfon As FontStyle
        Dim gr As String = Background.cfg.dtConfig.Rows(41)(1).ToString
        If gr = "0" Then
            styfon = Drawing.FontStyle.Bold
        ElseIf gr = "1" Then
            styfon = Drawing.FontStyle.Italic
        Else
            styfon = Drawing.FontStyle.Regular
        End If
        Dim tinggibtX As Integer = pnlKibod.Height / 3
        Dim lebarbtnX As Integer = pnlKibod.Width / 14
        tinggi = pnlKibod.Height
        For Each tb As Control In pnlKibod.Controls
            tb.Height = tinggibtX
            tb.Width = lebarbtnX
            If tb Is btSpasi Then
                Dim fn As New Font(nmfont, CInt(0.3 * tinggibtX), CType(IIf(frfont.IsStyleAvailable(styfon), styfon, IIf(frfont.IsStyleAvailable(FontStyle.Bold), FontStyle.Bold, IIf(frfont.IsStyleAvailable(FontStyle.Regular), FontStyle.Regular, FontStyle.Italic))), FontStyle))
                tb.Font = fn
                tb.Width = 2 * lebarbtnX
            ElseIf tb Is btBackspace Then
                Dim fn As New Font(nmfont, CInt(0.13 * tinggibtX), CType(IIf(frfont.IsStyleAvailable(styfon), styfon, IIf(frfont.IsStyleAvailable(FontStyle.Bold), FontStyle.Bold, IIf(frfont.IsStyleAvailable(FontStyle.Regular), FontStyle.Regular, FontStyle.Italic))), FontStyle))
                tb.Font = fn
                tb.Width = 2 * lebarbtnX
            Else
                Dim fn As New Font(nmfont, CInt(0.5 * tinggibtX), CType(IIf(frfont.IsStyleAvailable(styfon), styfon, IIf(frfont.IsStyleAvailable(FontStyle.Bold), FontStyle.Bold, IIf(frfont.IsStyleAvailable(FontStyle.Regular), FontStyle.Regular, FontStyle.Italic))), FontStyle))
                tb.Font = fn
            End If

        Next

        ' Only the positions below differ from the QWERTY method, so any change to the sizing and
        ' font loop above has to be made in both methods.
        btA.Left = 0 * lebarbtnX
        btA.Top = 0
        btB.Left = 1 * lebarbtnX
        btB.Top = 0
        btC.Left = 2 * lebarbtnX
        btC.Top = 0
        btD.Left = 3 * lebarbtnX
        btD.Top = 0
        btE.Left = 4 * lebarbtnX
        btE.Top = 0
        btF.Left = 5 * lebarbtnX
        btF.Top = 0
        btG.Left = 6 * lebarbtnX
        btG.Top = 0
        btH.Left = 7 * lebarbtnX
        btH.Top = 0
        btI.Left = 8 * lebarbtnX
        btI.Top = 0
        btJ.Left = 9 * lebarbtnX
        btJ.Top = 0
        btK.Left = 10 * lebarbtnX
        btK.Top = 0
        btL.Left = 11 * lebarbtnX
        btL.Top = 0
        btM.Left = 12 * lebarbtnX
        btM.Top = 0
        btN.Left = 13 * lebarbtnX
        btN.Top = 0

        btO.Left = 0 * lebarbtnX
        btO.Top = tinggibtX
        btP.Left = 1 * lebarbtnX
        btP.Top = tinggibtX
        btQ.Left = 2 * lebarbtnX
        btQ.Top = tinggibtX
        btR.Left = 3 * lebarbtnX
        btR.Top = tinggibtX
        btS.Left = 4 * lebarbtnX
        btS.Top = tinggibtX
        btT.Left = 5 * lebarbtnX
        btT.Top = tinggibtX
        btU.Left = 6 * lebarbtnX
        btU.Top = tinggibtX
        btV.Left = 7 * lebarbtnX
        btV.Top = tinggibtX
        btW.Left = 8 * lebarbtnX
        btW.Top = tinggibtX
        btX.Left = 9 * lebarbtnX
        btX.Top = tinggibtX
        btY.Left = 10 * lebarbtnX
        btY.Top = tinggibtX
        btZ.Left = 11 * lebarbtnX
        btZ.Top = tinggibtX
        ' Twelve letters plus the two-cell space make 14 cells, which closes the middle row
        ' exactly at the right edge.
        btSpasi.Left = 12 * lebarbtnX
        btSpasi.Top = tinggibtX

        bt1.Left = 0
        bt1.Top = 2 * tinggibtX
        bt2.Left = 1 * lebarbtnX
        bt2.Top = 2 * tinggibtX
        bt3.Left = 2 * lebarbtnX
        bt3.Top = 2 * tinggibtX
        bt4.Left = 3 * lebarbtnX
        bt4.Top = 2 * tinggibtX
        bt5.Left = 4 * lebarbtnX
        bt5.Top = 2 * tinggibtX

        bt6.Left = 5 * lebarbtnX
        bt6.Top = 2 * tinggibtX
        bt7.Left = 6 * lebarbtnX
        bt7.Top = 2 * tinggibtX
        bt8.Left = 7 * lebarbtnX
        bt8.Top = 2 * tinggibtX
        bt9.Left = 8 * lebarbtnX
        bt9.Top = 2 * tinggibtX
        bt0.Left = 9 * lebarbtnX
        bt0.Top = 2 * tinggibtX
        btGaris.Left = 10 * lebarbtnX
        btGaris.Top = 2 * tinggibtX
        btKutip.Left = 11 * lebarbtnX
        btKutip.Top = 2 * tinggibtX
        ' Backspace at column 12, two cells wide, ends the bottom row at the panel's right edge.
        btBackspace.Left = 12 * lebarbtnX
        btBackspace.Top = 2 * tinggibtX

    End Sub

    ''' <summary>
    ''' One handler serves all forty keys and edits tbSearch directly. Space appends a blank.
    ''' Backspace drops the last character, or clears the whole box while it still holds the
    ''' "Search..." text. Any other key appends its own Text.
    ''' </summary>
    Private Sub btA_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
            Handles btO.Click, btP.Click, btQ.Click, btR.Click, btS.Click, _
            btT.Click, btU.Click, btV.Click, btW.Click, btX.Click, _
            btY.Click, btZ.Click, btA.Click, btB.Click, btC.Click, _
            btD.Click, btE.Click, btF.Click, btG.Click, btH.Click, _
            btI.Click, btJ.Click, btK.Click, btL.Click, btM.Click, _
            btN.Click, bt1.Click, bt2.Click, bt3.Click, bt4.Click, _
            bt5.Click, bt6.Click, bt7.Click, bt8.Click, bt9.Click, _
            bt0.Click, btGaris.Click, btKutip.Click, btSpasi.Click, btBackspace.Click

        If sender Is btSpasi Then
            tbSearch.Text &= " "
        ElseIf sender Is btBackspace Then

            ' Empty text is left alone, so Remove never receives a negative start index.
            If tbSearch.Text.Length > 0 Then
                If tbSearch.Text = "Search..." Then
                    tbSearch.Text = ""
                Else
                    tbSearch.Text = tbSearch.Text.Remove(tbSearch.Text.Length - 1, 1)
                End If
            End If

        Else
            ' sender is typed as Object, so .Text is looked up at run time on the key that raised
            ' the click.
            tbSearch.Text &= sender.Text
        End If
    End Sub

    ''' <summary>
    ''' Grey text marks the key as pressed; MouseUp later turns it back to the hover blue.
    ''' </summary>
    Private Sub btA_MouseDown(ByVal sender As System.Object, _
ByVal e As System.Windows.Forms.MouseEventArgs) _
Handles btO.MouseDown, btP.MouseDown, btQ.MouseDown, btR.MouseDown, btS.MouseDown, _
            btT.MouseDown, btU.MouseDown, btV.MouseDown, btW.MouseDown, btX.MouseDown, _
            btY.MouseDown, btZ.MouseDown, btA.MouseDown, btB.MouseDown, btC.MouseDown, _
            btD.MouseDown, btE.MouseDown, btF.MouseDown, btG.MouseDown, btH.MouseDown, _
            btI.MouseDown, btJ.MouseDown, btK.MouseDown, btL.MouseDown, btM.MouseDown, _
            btN.MouseDown, bt1.MouseDown, bt2.MouseDown, bt3.MouseDown, bt4.MouseDown, _
            bt5.MouseDown, bt6.MouseDown, bt7.MouseDown, bt8.MouseDown, bt9.MouseDown, _
            bt0.MouseDown, btGaris.MouseDown, btKutip.MouseDown, btSpasi.MouseDown, btBackspace.MouseDown
        sender.ForeColor = Color.Gray
    End Sub

    ''' <summary>
    ''' Hovering turns the key's text blue and flips its background image. Every hover also sets
    ''' Player.waktutampil to 50, the same value the grid scroll handler sets.
    ''' </summary>
    Private Sub btA_MouseEnter(ByVal sender As System.Object, _
                        ByVal e As System.EventArgs) _
                        Handles btA.MouseEnter, btB.MouseEnter, btC.MouseEnter, btD.MouseEnter, btE.MouseEnter, btF.MouseEnter, btG.MouseEnter, _
                        btH.MouseEnter, btI.MouseEnter, btJ.MouseEnter, btK.MouseEnter, btL.MouseEnter, btM.MouseEnter, btN.MouseEnter, _
                        btO.MouseEnter, btP.MouseEnter, btQ.MouseEnter, btR.MouseEnter, btS.MouseEnter, btT.MouseEnter, btU.MouseEnter, _
                        btV.MouseEnter, btW.MouseEnter, btX.MouseEnter, btY.MouseEnter, btZ.MouseEnter, _
                        bt1.MouseEnter, bt2.MouseEnter, bt3.MouseEnter, bt4.MouseEnter, bt5.MouseEnter, bt6.MouseEnter, bt7.MouseEnter, bt8.MouseEnter, bt9.MouseEnter, bt0.MouseEnter, btGaris.MouseEnter, btKutip.MouseEnter, _
                        btSpasi.MouseEnter, btBackspace.MouseEnter

        sender.ForeColor = Color.Blue
        ' RotateFlip changes the image object in place. Rotate180FlipX applied twice restores the
        ' original image, so this flip and the one in MouseLeave must stay paired.
        sender.BackgroundImage.RotateFlip(Drawing.RotateFlipType.Rotate180FlipX)
        Player.waktutampil = 50
    End Sub

    Private Sub btA_MouseLeave(ByVal sender As System.Object, _
                        ByVal e As System.EventArgs) _
                        Handles btA.MouseLeave, btB.MouseLeave, btC.MouseLeave, btD.MouseLeave, btE.MouseLeave, btF.MouseLeave, btG.MouseLeave, _
                        btH.MouseLeave, btI.MouseLeave, btJ.MouseLeave, btK.MouseLeave, btL.MouseLeave, btM.MouseLeave, btN.MouseLeave, _
                        btO.MouseLeave, btP.MouseLeave, btQ.MouseLeave, btR.MouseLeave, btS.MouseLeave, btT.MouseLeave, btU.MouseLeave, _
                        btV.MouseLeave, btW.MouseLeave, btX.MouseLeave, btY.MouseLeave, btZ.MouseLeave, _
                        bt1.MouseLeave, bt2.MouseLeave, bt3.MouseLeave, bt4.MouseLeave, bt5.MouseLeave, bt6.MouseLeave, bt7.MouseLeave, bt8.MouseLeave, bt9.MouseLeave, bt0.MouseLeave, btGaris.MouseLeave, btKutip.MouseLeave, _
                        btSpasi.MouseLeave, btBackspace.MouseLeave

        ' Applies the second Rotate180FlipX, undoing the hover flip, and returns the text to
        ' black.
        sender.BackgroundImage.RotateFlip(Drawing.RotateFlipType.Rotate180FlipX)
        sender.ForeColor = Color.Black
    End Sub

    ''' <summary>
    ''' Any pointer movement over a key sets the auto-hide counter back to zero, so the keyboard
    ''' stays visible while it is being used.
    ''' </summary>
    Private Sub bt0_MouseMove(ByVal sender As System.Object, _
                        ByVal e As System.Windows.Forms.MouseEventArgs) _
                        Handles btA.MouseMove, btB.MouseMove, btC.MouseMove, btD.MouseMove, btE.MouseMove, btF.MouseMove, btG.MouseMove, _
                        btH.MouseMove, btI.MouseMove, btJ.MouseMove, btK.MouseMove, btL.MouseMove, btM.MouseMove, btN.MouseMove, _
                        btO.MouseMove, btP.MouseMove, btQ.MouseMove, btR.MouseMove, btS.MouseMove, btT.MouseMove, btU.MouseMove, _
                        btV.MouseMove, btW.MouseMove, btX.MouseMove, btY.MouseMove, btZ.MouseMove, _
                        bt1.MouseMove, bt2.MouseMove, bt3.MouseMove, bt4.MouseMove, bt5.MouseMove, bt6.MouseMove, bt7.MouseMove, bt8.MouseMove, bt9.MouseMove, bt0.MouseMove, btGaris.MouseMove, btKutip.MouseMove, _
                        btSpasi.MouseMove, btBackspace.MouseMove
        durasi = 0
    End Sub

    Private Sub btA_MouseUp(ByVal sender As System.Object, _
                            ByVal e As System.Windows.Forms.MouseEventArgs) _
                            Handles btA.MouseUp, btB.MouseUp, btC.MouseUp, btD.MouseUp, btE.MouseUp, btF.MouseUp, btG.MouseUp, _
                            btH.MouseUp, btI.MouseUp, btJ.MouseUp, btK.MouseUp, btL.MouseUp, btM.MouseUp, btN.MouseUp, _
                            btO.MouseUp, btP.MouseUp, btQ.MouseUp, btR.MouseUp, btS.MouseUp, btT.MouseUp, btU.MouseUp, _
                            btV.MouseUp, btW.MouseUp, btX.MouseUp, btY.MouseUp, btZ.MouseUp, _
                            bt1.MouseUp, bt2.MouseUp, bt3.MouseUp, bt4.MouseUp, bt5.MouseUp, bt6.MouseUp, bt7.MouseUp, bt8.MouseUp, bt9.MouseUp, bt0.MouseUp, btGaris.MouseUp, btKutip.MouseUp, _
                            btSpasi.MouseUp, btBackspace.MouseUp
        sender.ForeColor = Color.Blue
    End Sub

    Public Sub sembunyikanKibod()
        pnlKibod.Visible = False
    End Sub

    ''' <summary>
    ''' Shows the keyboard with a fresh countdown. The timer starts only when the auto-hide box is
    ''' ticked; otherwise the panel stays visible until sembunyikanKibod or the timer hides it.
    ''' </summary>
    Public Sub tampilkanKibod()
        pnlKibod.Visible = True
        durasi = 0
        If cbAutoHideKeyboard.Checked Then
            tmDurasi.Start()
        End If
    End Sub

    ''' <summary>
    ''' Counts ticks since the last reset: durasi climbs from 0 to 51 over 51 ticks, and the 52nd
    ''' tick hides the panel. That tick also stops the timer and zeroes the counter for the next
    ''' showing. How long this takes depends on the timer's Interval.
    ''' </summary>
    Private Sub tmDurasi_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmDurasi.Tick
        If durasi > 50 Then
            tmDurasi.Stop()
            durasi = 0
            pnlKibod.Visible = False
        Else
            durasi += 1
        End If
    End Sub

    ''' <summary>
    ''' When the scrollbar moves, this scrolls whichever grid is visible so that the scrollbar's
    ''' value becomes the first displayed row. The download grid takes precedence when it is
    ''' visible.
    ''' </summary>
    Private Sub scrBarAll_berubah() Handles scrBarAll.berubah
        If dgDownload.Visible Then
            ' Setting FirstDisplayedScrollingRowIndex outside 0 to RowCount−1 throws, so empty
            ' grids and values at or past the row count are ignored.
            If dgDownload.RowCount > 0 And scrBarAll.nilainya < dgDownload.RowCount Then
                dgDownload.FirstDisplayedScrollingRowIndex = scrBarAll.nilainya
            End If
        Else
            If dgAll.RowCount > 0 And scrBarAll.nilainya < dgAll.RowCount Then
                dgAll.FirstDisplayedScrollingRowIndex = scrBarAll.nilainya
            End If
        End If
    End Sub

    ''' <summary>
    ''' On a double-clicked song row, a click in dgAll queues the song, and a click in dgDownload
    ''' acts on the row's status in column 1. Any exception raised inside is caught and dropped, so
    ''' a failure shows no message.
    ''' </summary>
    Private Sub dgAll_CellContentDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgAll.CellContentDoubleClick, dgDownload.CellContentDoubleClick
        Try
            ' Header cells report a RowIndex of −1 and are skipped.
            If e.RowIndex >= 0 Then
                If sender Is dgAll Then
                    ' The playlist row's first value joins columns 1 and 2 with " - "; for
                    ' example, "A" and "B" give "A - B". Column 6 of the grid is passed as its
                    ' second value.
                    Background.cfg.dtPlayList.Rows.Add(dgAll.Item(1, e.RowIndex).Value & " - " & dgAll.Item(2, e.RowIndex).Value, dgAll.Item(6, e.RowIndex).Value)
                ElseIf sender Is dgDownload Then
                    ' While a download runs, rows marked Ready or Complete only show an
                    ' information box. A row with any other status offers to cancel, and answering
                    ' Yes calls CancelAsync on Background.dwc.
                    If Background.donlodInprogress Then
                        If dgDownload.Item(1, e.RowIndex).Value = "Ready" Or dgDownload.Item(1, e.RowIndex).Value = "Complete" Then
                            MsgBox("Proses download sedang berjalan. Mohon ditunggu." & vbNewLine & "Dapatkan koleksi lagu karaoke dalam bentuk DVD, USB Flashdisk, atau Hard disk!" & vbNewLine & "Informasi lebih lanjut hubungi info@toko-karaoke.example - 081200000000" & vbNewLine & "Atau kunjungi http://toko-karaoke.example")
                        Else
                            Dim konfirm As MsgBoxResult = MsgBox("Proses download sedang berjalan. Batalkan?" & vbNewLine & vbNewLine & "Dapatkan koleksi lagu karaoke dalam bentuk DVD, USB Flashdisk, atau Hard disk!" & vbNewLine & "Informasi lebih lanjut hubungi info@toko-karaoke.example - 081200000000" & vbNewLine & "Atau kunjungi http://toko-karaoke.example", MsgBoxStyle.YesNo, "Download")
                            If konfirm = MsgBoxResult.Yes Then
                                Background.dwc.CancelAsync()
                            End If
                        End If

                    Else
                        ' With no download running, a Ready row opens the sesi form for column 2's
                        ' value, unless that form is already visible. A Complete row uses the
                        ' downloaded file, and any other status does nothing.
                        If dgDownload.Item(1, e.RowIndex).Value = "Ready" Then
                            If sesi.Visible = False Then
                                sesi.ceksesi(dgDownload.Item(2, e.RowIndex).Value)
                                sesi.Show(Me)
                            End If
                        ElseIf dgDownload.Item(1, e.RowIndex).Value = "Complete" Then
                            ' The file path is the startup folder plus \JaldaLia\Download\, column
                            ' 0 and ".lvf". For example, "lagu1" gives
                            ' ...\JaldaLia\Download\lagu1.lvf.
                            If IO.File.Exists(Application.StartupPath & "\JaldaLia\Download\" & dgDownload.Item(0, e.RowIndex).Value & ".lvf") Then
                                ' Single quotes are doubled so that a quote inside the path cannot
                                ' end the string literal in the Select filter.
                                Dim dr() As DataRow = Background.cfg.dtJaldaLia.Select("Path = '" & CStr(Application.StartupPath & "\JaldaLia\Download\" & dgDownload.Item(0, e.RowIndex).Value & ".lvf").Replace("'", "''") & "'")
                                ' The file is parsed into dtJaldaLia only when no row has this Path
                                ' yet, so double-clicking the same completed song again adds no
                                ' duplicate row.
                                If dr.Count <= 0 Then
                                    parseFile(Application.StartupPath & "\JaldaLia\Download\" & dgDownload.Item(0, e.RowIndex).Value & ".lvf")
                                End If
                                ' The song is queued before the re-download question, so it stays
                                ' in the playlist whichever answer is given.
                                Background.cfg.dtPlayList.Rows.Add(dgDownload.Item(0, e.RowIndex).Value, Application.StartupPath & "\JaldaLia\Download\" & dgDownload.Item(0, e.RowIndex).Value & ".lvf")
                                ' OK opens the sesi form to download the song again; Cancel clicks
                                ' btnRecentPlay instead.
                                Dim konfirm As DialogResult = MsgBox("File sudah selesai di donload? Download ulang?", MsgBoxStyle.OkCancel, "Download")
                                If konfirm = Windows.Forms.DialogResult.OK Then
                                    If sesi.Visible = False Then
                                        sesi.ceksesi(dgDownload.Item(2, e.RowIndex).Value)
                                        sesi.Show(Me)
                                    End If
                                Else
                                    btnRecentPlay.PerformClick()
                                End If
                            Else
                                ' A Complete row whose file no longer exists is handled like a
                                ' Ready row: the sesi form is opened for it.
                                If sesi.Visible = False Then
                                    sesi.ceksesi(dgDownload.Item(2, e.RowIndex).Value)
                                    sesi.Show(Me)
                                End If
                            End If


                        End If
                    End If
                End If
            End If

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Keeps the scrollbar range and the title header in step with the grid's row count. The title
    ''' is column 1 in dgAll and column 0 in dgDownload. For example, 120 rows give a maximum of 119
    ''' and the header "JUDUL (120)".
    ''' </summary>
    Private Sub dgAll_RowsAdded(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewRowsAddedEventArgs) Handles dgAll.RowsAdded, dgDownload.RowsAdded
        scrBarAll.maksimum = sender.RowCount - 1
        Dim indexjdl As Integer = 0
        If sender Is dgAll Then
            indexjdl = 1
        End If
        sender.Columns(indexjdl).HeaderText = "JUDUL (" & sender.RowCount & ")"
    End Sub

    ''' <summary>
    ''' When the last row is removed, RowCount is 0, so the scrollbar maximum becomes −1 and the
    ''' header shows "JUDUL (0)".
    ''' </summary>
    Private Sub dgAll_RowsRemoved(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewRowsRemovedEventArgs) Handles dgAll.RowsRemoved, dgDownload.RowsRemoved
        ' This must stay identical to the RowsAdded handler, so the maximum and the header also
        ' follow removals. Mono removes the rows of a rebound grid after its columns.
        scrBarAll.maksimum = sender.RowCount - 1
        Dim indexjdl As Integer = 0
        If sender Is dgAll Then
            indexjdl = 1
        End If
        If sender.ColumnCount > indexjdl Then sender.Columns(indexjdl).HeaderText = "JUDUL (" & sender.RowCount & ")"
    End Sub

    ''' <summary>
    ''' Works in the direction opposite to scrBarAll_berubah: when the user scrolls either grid, its
    ''' first displayed row is pushed into the scrollbar. Player.waktutampil is also set to 50, as
    ''' on a key hover.
    ''' </summary>
    Private Sub dgAll_Scroll(sender As System.Object, e As System.Windows.Forms.ScrollEventArgs) Handles dgAll.Scroll, dgDownload.Scroll
        scrBarAll.isinyaBerubah(sender.FirstDisplayedScrollingRowIndex)
        Player.waktutampil = 50
    End Sub

    ''' <summary>
    ''' Writes dtJaldaLia to Data\Testing.jaldaLia under the startup folder, passing a tab as the
    ''' separator to fileKEtabel.keFile.
    ''' </summary>
    Private Sub btnUP_Click(sender As System.Object, e As System.EventArgs)
        fileKEtabel.keFile(Application.StartupPath & "\Data\Testing.jaldaLia", vbTab, Background.cfg.dtJaldaLia)
    End Sub
End Class
