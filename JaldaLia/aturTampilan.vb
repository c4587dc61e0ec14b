''' <summary>
''' Sizes, positions and fonts every control on fmData in proportion to the form's current width and
''' height, then binds and formats its three data grids. awal works down the form: category strip,
''' song grid with its overlaid scroll bar, playlist column, search toolbar, keyboard panel, admin
''' and transport strips, then the three dials. Each control is placed from the edges of controls
''' laid out just before it. aturDG sizes rows from the grid heights that awal sets, so it needs
''' awal to have run first. Both methods read the font name from config row 40 and a style code from
''' row 41.
''' </summary>
Public Class aturTampilan

    ''' <summary>
    ''' Lays out the whole form in one pass, with positions taken from the Right, Bottom or Bounds
    ''' of controls placed earlier. Reordering steps would make controls read stale coordinates.
    ''' Double results are rounded when assigned to the Integer control properties.
    ''' </summary>
    Sub awal()

        Background.cfg.terapkanBahasa()

        ' Creating the FontFamily below from this name throws if no installed family matches it.
        Dim namaFont As String = Background.cfg.dtConfig.Rows(40)(1).ToString
        ' Base point size is a whole number taken from the form width: 1280 px gives 1280 / 70 =
        ' 18.29, rounded by CShort to 18, while 800 px takes the /80 branch and gives 10. Exactly
        ' 1000 px uses /70. Most fonts below are fractions of this value.
        Dim ukuranFont As Single = CShort(fmData.Width / 70)

        If fmData.Width < 1000 Then
            ukuranFont = CShort(fmData.Width / 80)
        Else
            ukuranFont = CShort(fmData.Width / 70)
        End If

        Dim fFamily As New System.Drawing.FontFamily(namaFont)
        Dim fStyle As Drawing.FontStyle
        ' Code 0 gives Bold, 1 Italic, 3 Strikeout and 4 Underline; any other text, including 2,
        ' gives Regular.
        Select Case Background.cfg.dtConfig.Rows(41)(1).ToString
            Case "0" : fStyle = FontStyle.Bold
            Case "1" : fStyle = FontStyle.Italic
            Case "3" : fStyle = FontStyle.Strikeout
            Case "4" : fStyle = FontStyle.Underline
            Case Else : fStyle = FontStyle.Regular
        End Select

        ''-- atur MAIN Form --''
        With fmData
            Dim tinggiLainnya As Integer = .Width / 20

            ''-- PANEL LIST PLAYORDER --''
            .pnlKategoriList.Width = .Width - 0.04 * .Width
            ' The strip spans 96% of the width and is centred: 1280 px gives 1229 px wide at left
            ' 26.
            .pnlKategoriList.Height = 0.05 * .Height
            .pnlKategoriList.Left = (.Width - .pnlKategoriList.Width) / 2
            .pnlKategoriList.Top = 0.02 * .Height

            ' Six equal buttons fill the strip, each a sixth of its width (1229 / 6 rounds to 205)
            ' and its full height.
            .btnSortBy.Width = .pnlKategoriList.Width / 6
            .btnSortBy.Left = 0
            .btnSortBy.Height = .pnlKategoriList.Height
            .btnSortBy.Top = 0

            ' Each button copies btnSortBy's bounds and then moves Left to the previous Right, so
            ' they sit edge to edge. Setting Left before copying Bounds would undo the shift.
            .btnNewEntry.Bounds = .btnSortBy.Bounds
            .btnNewEntry.Left = .btnSortBy.Right
            .btnTopHits.Bounds = .btnSortBy.Bounds
            .btnTopHits.Left = .btnNewEntry.Right
            .btnRecentPlay.Bounds = .btnSortBy.Bounds
            .btnRecentPlay.Left = .btnTopHits.Right
            .btnDownload.Bounds = .btnSortBy.Bounds
            .btnDownload.Left = .btnRecentPlay.Right
            .btnLanguage.Bounds = .btnSortBy.Bounds
            .btnLanguage.Left = .btnDownload.Right

            ' Every font here uses the same fallback: the configured style if the family has it,
            ' else Bold, else Regular, else Italic. This strip uses 70% of the base size, so 18
            ' becomes 12.6 pt, and btnDownload below uses two thirds.
            Dim fontKategoriList As New System.Drawing.Font(namaFont, ukuranFont * 70 / 100, IIf(fFamily.IsStyleAvailable(fStyle), fStyle, IIf(fFamily.IsStyleAvailable(FontStyle.Bold), FontStyle.Bold, IIf(fFamily.IsStyleAvailable(FontStyle.Regular), FontStyle.Regular, FontStyle.Italic))), GraphicsUnit.Point)
            .btnSortBy.Font = fontKategoriList
            .btnNewEntry.Font = fontKategoriList
            .btnTopHits.Font = fontKategoriList
            .btnRecentPlay.Font = fontKategoriList
            .btnLanguage.Font = fontKategoriList

            Dim fontBtnDownload As New System.Drawing.Font(namaFont, ukuranFont * 2 / 3, IIf(fFamily.IsStyleAvailable(fStyle), fStyle, IIf(fFamily.IsStyleAvailable(FontStyle.Bold), FontStyle.Bold, IIf(fFamily.IsStyleAvailable(FontStyle.Regular), FontStyle.Regular, FontStyle.Italic))), GraphicsUnit.Point)
            .btnDownload.Font = fontBtnDownload

            ''-- DataGrid ALL --''
            .dgAll.Top = .pnlKategoriList.Bottom + 0.03 * .Height
            ' The grid takes 60% of the width and 46% of the height. dgDownload later gets exactly
            ' this rectangle.
            .dgAll.Width = 0.6 * .Width
            .dgAll.Height = 0.46 * .Height
            .dgAll.Left = 0.03 * .Width

            .scrBarAll.Width = 0.035 * .Width
            .scrBarAll.Height = .dgAll.Height
            ' The scroll bar starts 20 px inside the grid's right edge, covering its last 20 px.
            ' aturDG subtracts 10 px from each of the two visible columns to keep that strip
            ' clear.
            .scrBarAll.Left = .dgAll.Right - 20
            .scrBarAll.Top = .dgAll.Top

            ''-- dg download, sama seperti dgAll --''
            .dgDownload.Bounds = .dgAll.Bounds

            ''-- PANEL ICON dan PLAYLIST --''
            If .Width <= 1024 Then
                ' Forms up to and including 1024 px wide give the playlist column 31% of the
                ' width, and wider forms 30%. The column starts 3% of the width right of
                ' scrBarAll.
                .pnlIconPlayList.Width = 0.31 * .Width
            Else
                .pnlIconPlayList.Width = 0.3 * .Width
            End If


            .pnlIconPlayList.Height = 0.05 * .Height
            .pnlIconPlayList.Left = .scrBarAll.Right + 0.03 * .Width
            .pnlIconPlayList.Top = .dgAll.Top

            Dim fontPlaylist As New System.Drawing.Font(namaFont, ukuranFont * 80 / 100, IIf(fFamily.IsStyleAvailable(fStyle), fStyle, IIf(fFamily.IsStyleAvailable(FontStyle.Bold), FontStyle.Bold, IIf(fFamily.IsStyleAvailable(FontStyle.Regular), FontStyle.Regular, FontStyle.Italic))), GraphicsUnit.Point)
            .lblPlaylist.Font = fontPlaylist
            .lblPlaylist.Top = (.pnlIconPlayList.Height - .lblPlaylist.Height) / 2
            .lblPlaylist.Left = 0
            ' Playlist buttons are squares 80% of the header height, centred vertically.
            ' btClearPlaylist leaves one button width empty at the right, and the other four are
            ' chained leftward, each ending where the previous one starts.
            .btClearPlaylist.Height = .pnlIconPlayList.Height * 80 / 100
            .btClearPlaylist.Width = .btClearPlaylist.Height
            .btClearPlaylist.Top = (.pnlIconPlayList.Height - .btClearPlaylist.Height) / 2
            .btClearPlaylist.Left = .pnlIconPlayList.Width - (.btClearPlaylist.Width * 2)

            .btnDelPlayList.Bounds = .btClearPlaylist.Bounds
            .btnDelPlayList.Left = .btClearPlaylist.Left - .btnDelPlayList.Width

            .btnMoveDown.Bounds = .btnDelPlayList.Bounds
            .btnMoveDown.Left = .btnDelPlayList.Left - .btnMoveDown.Width

            .btnMoveUp.Bounds = .btnDelPlayList.Bounds
            .btnMoveUp.Left = .btnMoveDown.Left - .btnMoveDown.Width
            .btnLock.Bounds = .btnMoveUp.Bounds
            .btnLock.Left = .btnMoveUp.Left - .btnLock.Width

            .dgPlayList.Width = .pnlIconPlayList.Width - (0.016 * .Width)
            ' This subtracts two 5% panels and another 30% of the height, leaving about 60%: 720
            ' px gives 720 - 36 - 36 - 216 = 432.
            .dgPlayList.Height = .Height - .pnlIconPlayList.Height - .pnlKategoriList.Height - (0.3 * .Height)
            .dgPlayList.Left = .pnlIconPlayList.Left
            .dgPlayList.Top = .pnlIconPlayList.Bottom


            .scrBarPlaylist.Width = 0.03 * .Width
            .scrBarPlaylist.Height = .dgPlayList.Height
            ' This scroll bar also covers the grid's rightmost 20 px, which aturDG leaves free in
            ' column 0's width.
            .scrBarPlaylist.Left = .dgPlayList.Right - 20
            .scrBarPlaylist.Top = .dgPlayList.Top

            '' PANEL TOOLBAR  '
            .pnlToolBar.Width = .dgAll.Width + .scrBarAll.Width - 20
            ' The toolbar is as wide as the grid plus its scroll bar, less the 20 px overlap.
            .pnlToolBar.Height = 0.05 * .Height
            .pnlToolBar.Left = 0.02 * .Width
            .pnlToolBar.Top = (0.01 * .Height) + .dgAll.Bottom

            ' Search text size uses 75% of the toolbar's pixel height as a point size, not the
            ' base size.
            Dim fontToolbar As New System.Drawing.Font(namaFont, .pnlToolBar.Height * 75 / 100, IIf(fFamily.IsStyleAvailable(fStyle), fStyle, IIf(fFamily.IsStyleAvailable(FontStyle.Bold), FontStyle.Bold, IIf(fFamily.IsStyleAvailable(FontStyle.Regular), FontStyle.Regular, FontStyle.Italic))), GraphicsUnit.Point)
            .tbSearch.Font = fontToolbar
            .tbSearch.Left = 30
            .tbSearch.Top = (.pnlToolBar.Height - .tbSearch.Height) / 2
            .tbSearch.Width = .pnlToolBar.Width * 50 / 100

            Dim fontBtnToolbarFilter As New System.Drawing.Font(namaFont, ukuranFont * 0.5, IIf(fFamily.IsStyleAvailable(fStyle), fStyle, IIf(fFamily.IsStyleAvailable(FontStyle.Bold), FontStyle.Bold, IIf(fFamily.IsStyleAvailable(FontStyle.Regular), FontStyle.Regular, FontStyle.Italic))), GraphicsUnit.Point)
            .btnClear.Font = fontBtnToolbarFilter
            .btnFilterBahasa.Font = fontBtnToolbarFilter
            .btnFilterFolder.Font = fontBtnToolbarFilter
            Dim fontCbFilter As New System.Drawing.Font(namaFont, ukuranFont * 0.55, IIf(fFamily.IsStyleAvailable(fStyle), fStyle, IIf(fFamily.IsStyleAvailable(FontStyle.Bold), FontStyle.Bold, IIf(fFamily.IsStyleAvailable(FontStyle.Regular), FontStyle.Regular, FontStyle.Italic))), GraphicsUnit.Point)
            .btnFilterKategori.Font = fontCbFilter

            ' btnClear and the three filter buttons are each 11% of the toolbar width and its full
            ' height. They are chained from the search box, so the row ends at 30 px plus 50% plus
            ' 4 × 11% of the toolbar.
            .btnClear.Height = .pnlToolBar.Height
            .btnClear.Left = .tbSearch.Right
            .btnClear.Width = 0.11 * .pnlToolBar.Width
            .btnClear.Top = 0

            .btnFilterBahasa.Bounds = .btnClear.Bounds
            .btnFilterBahasa.Left = .btnClear.Right
            .btnFilterKategori.Bounds = .btnClear.Bounds
            .btnFilterKategori.Left = .btnFilterBahasa.Right
            .btnFilterFolder.Bounds = .btnClear.Bounds
            .btnFilterFolder.Left = .btnFilterKategori.Right

            Dim fontCBoxDD As New System.Drawing.Font(namaFont, ukuranFont, IIf(fFamily.IsStyleAvailable(fStyle), fStyle, IIf(fFamily.IsStyleAvailable(FontStyle.Bold), FontStyle.Bold, IIf(fFamily.IsStyleAvailable(FontStyle.Regular), FontStyle.Regular, FontStyle.Italic))), GraphicsUnit.Point)
            .cbBahasa.Font = fontCBoxDD
            .cbKategori.Font = fontCBoxDD
            .cbFolder.Font = fontCBoxDD
            .cbBahasaD.Font = fontCBoxDD
            .cbKategoriD.Font = fontCBoxDD
            .cbFolderD.Font = fontCBoxDD

            ' MODIFIKASI UKURAN COMBOBOX '
            .cbBahasa.Bounds = .btnFilterBahasa.Bounds
            ' Each combo box and its D twin take their filter button's exact bounds and sit over
            ' it. The drop-down is four button widths wide and equally tall.
            .cbBahasa.DropDownWidth = .btnFilterBahasa.Width * 4
            .cbBahasa.DropDownHeight = .cbBahasa.DropDownWidth
            .cbBahasaD.Bounds = .btnFilterBahasa.Bounds
            .cbBahasaD.DropDownWidth = .btnFilterBahasa.Width * 4
            .cbBahasaD.DropDownHeight = .cbBahasa.DropDownWidth

            .cbKategori.Bounds = .btnFilterKategori.Bounds
            .cbKategori.DropDownWidth = .btnFilterKategori.Width * 4
            .cbKategori.DropDownHeight = .cbKategori.DropDownWidth
            .cbKategoriD.Bounds = .btnFilterKategori.Bounds
            .cbKategoriD.DropDownWidth = .btnFilterKategori.Width * 4
            .cbKategoriD.DropDownHeight = .cbKategori.DropDownWidth

            .cbFolder.Bounds = .btnFilterFolder.Bounds
            .cbFolder.DropDownWidth = .btnFilterFolder.Width * 4
            .cbFolder.DropDownHeight = .cbFolder.DropDownWidth
            .cbFolderD.Bounds = .btnFilterFolder.Bounds
            .cbFolderD.DropDownWidth = .btnFilterFolder.Width * 4
            .cbFolderD.DropDownHeight = .cbFolder.DropDownWidth

            Dim fontLblFilter As New System.Drawing.Font(namaFont, ukuranFont / 3, IIf(fFamily.IsStyleAvailable(fStyle), fStyle, IIf(fFamily.IsStyleAvailable(FontStyle.Bold), FontStyle.Bold, IIf(fFamily.IsStyleAvailable(FontStyle.Regular), FontStyle.Regular, FontStyle.Italic))), GraphicsUnit.Point)
            .lblFilterBahasa.Font = fontLblFilter
            .lblFilterKategori.Font = fontLblFilter
            .lblFilterFolder.Font = fontLblFilter
            ' The filter labels stack downward from 5 px below the search box top. Each is
            ' right-aligned to the box's right edge using its own width.
            .lblFilterBahasa.Top = .tbSearch.Top + 5
            .lblFilterBahasa.Left = .tbSearch.Right - .lblFilterBahasa.Width
            .lblFilterKategori.Top = .lblFilterBahasa.Bottom
            .lblFilterKategori.Left = .tbSearch.Right - .lblFilterKategori.Width
            .lblFilterFolder.Top = .lblFilterKategori.Bottom
            .lblFilterFolder.Left = .tbSearch.Right - .lblFilterFolder.Width

            '' -- PANEL OPTION KEYBOARD -- ''
            .pnlKibod.Top = .pnlToolBar.Bottom + 0.01 * .Height
            ' The keyboard panel is 21% tall, 1% of the height under the toolbar, and matches the
            ' toolbar's width.
            .pnlKibod.Height = 0.21 * .Height
            .pnlKibod.Width = .dgAll.Width + .scrBarAll.Width - 20
            .pnlKibod.Left = .dgAll.Left

            .pnlOptionKibod.Bounds = .pnlKibod.Bounds
            .pnlOptionKibod.Top = .pnlKibod.Bottom
            .pnlOptionKibod.Height = 0.03 * .Height


            Dim fontOptionKibod As New System.Drawing.Font(namaFont, ukuranFont * 0.6, IIf(fFamily.IsStyleAvailable(fStyle), fStyle, IIf(fFamily.IsStyleAvailable(FontStyle.Bold), FontStyle.Bold, IIf(fFamily.IsStyleAvailable(FontStyle.Regular), FontStyle.Regular, FontStyle.Italic))), GraphicsUnit.Point)
            .cbShowKibod.Font = fontOptionKibod
            .cbAutoHideKeyboard.Font = fontOptionKibod
            .rbKibodABCDE.Font = fontOptionKibod
            .rbKibodQWERT.Font = fontOptionKibod


            ' Options run left to right in one row, each after the previous Right, with 1% gaps
            ' and 0.5% between the two radio buttons.
            .cbShowKibod.Top = 0
            .cbShowKibod.Left = 0
            .cbAutoHideKeyboard.Top = .cbShowKibod.Top
            .cbAutoHideKeyboard.Left = .cbShowKibod.Right + 0.01 * .Width
            .rbKibodABCDE.Top = .cbShowKibod.Top
            .rbKibodABCDE.Left = .cbAutoHideKeyboard.Right + 0.01 * .Width
            .rbKibodQWERT.Top = .cbShowKibod.Top
            .rbKibodQWERT.Left = .rbKibodABCDE.Right + 0.005 * .Width

            'pnlAdmin
            .pnlAdmin.Top = .pnlOptionKibod.Bottom + 0.01 * .Height
            .pnlAdmin.Left = .dgAll.Left
            .pnlAdmin.Height = 0.09 * .Height
            .pnlAdmin.Width = 0.2 * .Width

            Dim fontAdmin As New System.Drawing.Font(namaFont, ukuranFont * 0.7, IIf(fFamily.IsStyleAvailable(fStyle), fStyle, IIf(fFamily.IsStyleAvailable(FontStyle.Bold), FontStyle.Bold, IIf(fFamily.IsStyleAvailable(FontStyle.Regular), FontStyle.Regular, FontStyle.Italic))), GraphicsUnit.Point)
            .lblAdmin.Font = fontAdmin
            .lblFB.Font = fontAdmin
            .lblCallW.Font = fontAdmin
            ' btnAdmin is a square 18% of the panel width. It is centred vertically in the space
            ' above lblAdmin and horizontally over the label's width.
            .lblAdmin.Top = .pnlAdmin.Height - .lblAdmin.Height
            .lblAdmin.Left = 0
            .btnAdmin.Width = .pnlAdmin.Width * 18 / 100
            .btnAdmin.Height = .btnAdmin.Width
            .btnAdmin.Top = (.pnlAdmin.Height - .lblAdmin.Height - .btnAdmin.Height) / 2
            .btnAdmin.Left = (.lblAdmin.Width - .btnAdmin.Width) / 2

            ' btnFB and btnCallW repeat the square with half-button gaps, and each label is
            ' centred under its button.
            .btnFB.Bounds = .btnAdmin.Bounds
            .btnFB.Left = .btnAdmin.Right + (.btnAdmin.Width / 2)
            .btnCallW.Bounds = .btnAdmin.Bounds
            .btnCallW.Left = .btnFB.Right + (.btnAdmin.Width / 2)

            .lblFB.Left = .btnFB.Left + (.btnFB.Width - .lblFB.Width) / 2
            .lblFB.Top = .lblAdmin.Top
            .lblCallW.Left = .btnCallW.Left + (.btnCallW.Width - .lblCallW.Width) / 2
            .lblCallW.Top = .lblAdmin.Top
            'pnlBawah

            .pnlBawah.Height = .pnlAdmin.Height
            ' pnlBawah takes the rest of pnlKibod's width, so the admin panel and pnlBawah
            ' together span it.
            .pnlBawah.Top = .pnlAdmin.Top
            .pnlBawah.Left = .pnlAdmin.Right
            .pnlBawah.Width = .pnlKibod.Width - .pnlAdmin.Width

            ' Transport buttons are squares 12% of the panel width, inset one button from the
            ' left, with gaps of a fifth of a button. The six buttons end at 1 + 6 + 5 × 0.2 = 8
            ' widths, which is 96% of the panel.
            .btnRewind.Height = .pnlBawah.Width * 12 / 100
            .btnRewind.Width = .btnRewind.Height
            .btnRewind.Left = .btnRewind.Width
            .btnRewind.Top = (.pnlBawah.Height - .btnRewind.Height) / 2


            .btnPlay.Bounds = .btnRewind.Bounds
            .btnPlay.Left = .btnRewind.Right + (.btnRewind.Width / 5)
            .btnNext.Bounds = .btnRewind.Bounds
            .btnNext.Left = .btnPlay.Right + (.btnRewind.Width / 5)
            .btnPreview.Bounds = .btnRewind.Bounds
            .btnPreview.Left = .btnNext.Right + (.btnRewind.Width / 5)
            .btnEffect.Bounds = .btnRewind.Bounds
            .btnEffect.Left = .btnPreview.Right + (.btnRewind.Width / 5)

            Dim fontBottomButton As New System.Drawing.Font(namaFont, ukuranFont * 0.6, IIf(fFamily.IsStyleAvailable(fStyle), fStyle, IIf(fFamily.IsStyleAvailable(FontStyle.Bold), FontStyle.Bold, IIf(fFamily.IsStyleAvailable(FontStyle.Regular), FontStyle.Regular, FontStyle.Italic))), GraphicsUnit.Point)
            .btnRewind.Font = fontBottomButton
            .btnPlay.Font = fontBottomButton
            .btnNext.Font = fontBottomButton
            .btnPreview.Font = fontBottomButton
            .btnEffect.Font = fontBottomButton

            .btnRecording.Bounds = .btnRewind.Bounds
            .btnRecording.Left = .btnEffect.Right + (.btnRecording.Width / 5)

            .vidTrackBar.Left = .pnlBawah.Left
            .vidTrackBar.Width = .pnlBawah.Width
            .vidTrackBar.Top = .pnlBawah.Bottom

            'pnlKananBawah
            .pnlKananBawah.Left = .dgPlayList.Left - 20
            ' The dial panel is 20% of the height, and its bottom lines up with the admin panel's
            ' bottom. It spans the playlist grid plus its scroll bar.
            .pnlKananBawah.Height = .Height * 20 / 100
            .pnlKananBawah.Top = .pnlAdmin.Bottom - .pnlKananBawah.Height
            .pnlKananBawah.Width = .dgPlayList.Width + .scrBarPlaylist.Width

            .pnlBalance.Width = .pnlKananBawah.Width / 3
            .pnlBalance.Height = .pnlKananBawah.Height
            .pnlBalance.Top = 0
            .pnlBalance.Left = 0


            Dim fontLabel As New System.Drawing.Font(namaFont, ukuranFont, IIf(fFamily.IsStyleAvailable(fStyle), fStyle, IIf(fFamily.IsStyleAvailable(FontStyle.Bold), FontStyle.Bold, IIf(fFamily.IsStyleAvailable(FontStyle.Regular), FontStyle.Regular, FontStyle.Italic))), GraphicsUnit.Point)
            .lblBalance.Font = fontLabel
            ' Each caption sits at the bottom of its third of the panel, centred, with a square
            ' dial directly above it. Balance and transpose dials use 60% of the width, volume
            ' 85%.
            .lblBalance.Top = .pnlBalance.Height - .lblBalance.Height
            .lblBalance.Left = (.pnlBalance.Width - .lblBalance.Width) / 2

            .spinBalance.Height = .pnlBalance.Width * 60 / 100
            .spinBalance.Width = .spinBalance.Height
            .spinBalance.Top = .pnlBalance.Height - .lblBalance.Height - .spinBalance.Height
            .spinBalance.Left = (.pnlBalance.Width - .spinBalance.Width) / 2

            .pnlVolume.Bounds = .pnlBalance.Bounds
            .pnlVolume.Left = .pnlBalance.Right
            .lblVolume.Font = fontLabel
            .lblVolume.Top = .pnlVolume.Height - .lblVolume.Height
            .lblVolume.Left = (.pnlVolume.Width - .lblVolume.Width) / 2

            .spinVolume.Height = .pnlVolume.Width * 85 / 100
            .spinVolume.Width = .spinVolume.Height
            .spinVolume.Top = .pnlVolume.Height - .lblVolume.Height - .spinVolume.Height
            .spinVolume.Left = (.pnlVolume.Width - .spinVolume.Width) / 2

            .pnlTranspose.Bounds = .pnlVolume.Bounds
            .pnlTranspose.Left = .pnlVolume.Right
            .lblTranspose.Font = fontLabel
            .lblTranspose.Top = .pnlTranspose.Height - .lblTranspose.Height
            .lblTranspose.Left = (.pnlTranspose.Width - .lblTranspose.Width) / 2

            .spinTranspose.Height = .pnlTranspose.Width * 60 / 100
            .spinTranspose.Width = .spinTranspose.Height
            .spinTranspose.Top = .pnlTranspose.Height - .lblTranspose.Height - .spinTranspose.Height
            .spinTranspose.Left = (.pnlTranspose.Width - .spinTranspose.Width) / 2

            ' Any state other than ABCDE checked lays out the QWERT keys.
            If .rbKibodABCDE.Checked = True Then
                .aturTombolKibodABCDE()
            Else
                .aturTombolKibodQWERT()
            End If
        End With
    End Sub


    ''' <summary>
    ''' Rows are a fraction of each grid's height and fonts are half the row height. Only style
    ''' codes 0 and 1 are honoured here; 3 and 4 fall to Regular.
    ''' </summary>
    Sub aturDG()
        Dim namaFont As String = Background.cfg.dtConfig.Rows(40)(1).ToString
        Dim fFamily As New System.Drawing.FontFamily(namaFont)
        Dim fStyle As Drawing.FontStyle
        Dim ukuranFont As Single
        Select Case Background.cfg.dtConfig.Rows(41)(1).ToString
            Case "0" : fStyle = FontStyle.Bold
            Case "1" : fStyle = FontStyle.Italic
            Case Else : fStyle = FontStyle.Regular
        End Select

        With fmData
            With .dgAll
                .DataSource = Nothing

                ' Header and rows are each a seventh of the grid height: a 331 px grid gives 47 px
                ' rows and 23.5 pt text.
                .ColumnHeadersHeight = .Height / 7
                .RowTemplate.Height = .Height / 7

                ukuranFont = .RowTemplate.Height / 2
                Dim fontDGsubMenu As New System.Drawing.Font(namaFont, ukuranFont, IIf(fFamily.IsStyleAvailable(fStyle), fStyle, IIf(fFamily.IsStyleAvailable(FontStyle.Bold), FontStyle.Bold, IIf(fFamily.IsStyleAvailable(FontStyle.Regular), FontStyle.Regular, FontStyle.Italic))), GraphicsUnit.Point)
                .ColumnHeadersDefaultCellStyle.Font = fontDGsubMenu
                .RowsDefaultCellStyle.Font = fontDGsubMenu

                .DataSource = Background.cfg.dvJaldaLia

                ' Only columns 1 and 2 of the view stay visible. The indexes follow dvJaldaLia's
                ' column order, and fewer than three columns throws.
                For i As Integer = 0 To .ColumnCount - 1
                    .Columns(i).Visible = False
                Next
                .Columns(1).Visible = True
                .Columns(2).Visible = True
                ' The 63/37 split, less 10 px per column, leaves the 20 px covered by scrBarAll.
                .Columns(1).Width = 0.63 * .Width - 10
                .Columns(2).Width = 0.37 * .Width - 10
            End With
            ' The maximum is the last row index, so an empty grid gives -1.
            .scrBarAll.maksimum = .dgAll.RowCount - 1
            ' tglUpdate is hidden by the loop but still present, so it can be sorted newest first.
            .dgAll.Sort(.dgAll.Columns("tglUpdate"), System.ComponentModel.ListSortDirection.Descending)

            ' The header is exactly one row tall, so the label's bottom lands 5 px above the
            ' header's bottom, 25 px in from the right.
            .lblPetunjuk.Top = .dgAll.Top + .dgAll.RowTemplate.Height - .lblPetunjuk.Height - 5
            .lblPetunjuk.Left = .dgAll.Right - .lblPetunjuk.Width - 25

            With .dgDownload
                .ColumnHeadersHeight = .Height / 7
                .RowTemplate.Height = .Height / 7

                ukuranFont = .RowTemplate.Height / 2
                Dim fontDGsubMenu As New System.Drawing.Font(namaFont, ukuranFont, IIf(fFamily.IsStyleAvailable(fStyle), fStyle, IIf(fFamily.IsStyleAvailable(FontStyle.Bold), FontStyle.Bold, IIf(fFamily.IsStyleAvailable(FontStyle.Regular), FontStyle.Regular, FontStyle.Italic))), GraphicsUnit.Point)
                .ColumnHeadersDefaultCellStyle.Font = fontDGsubMenu
                .RowsDefaultCellStyle.Font = fontDGsubMenu

                .DataSource = Background.cfg.dvDownload
                ' dgDownload is not unbound first, and only column 2 is hidden, so any other
                ' column of dvDownload stays visible.
                .Columns(2).Visible = False
                .Columns(0).Width = 0.65 * .Width - 10
                .Columns(1).Width = 0.35 * .Width - 10
            End With

            With .dgPlayList

                ' Playlist rows are a tenth of the grid height, and no header height is set.
                .RowTemplate.Height = .Height / 10
                ukuranFont = .RowTemplate.Height / 2
                Dim fontDGsubMenu As New System.Drawing.Font(namaFont, ukuranFont, IIf(fFamily.IsStyleAvailable(fStyle), fStyle, IIf(fFamily.IsStyleAvailable(FontStyle.Bold), FontStyle.Bold, IIf(fFamily.IsStyleAvailable(FontStyle.Regular), FontStyle.Regular, FontStyle.Italic))), GraphicsUnit.Point)
                .RowsDefaultCellStyle.Font = fontDGsubMenu

                .DataSource = Background.cfg.dvPlayList
                .Columns(1).Visible = False
                ' The 20 px taken off column 0 matches what scrBarPlaylist covers.
                .Columns(0).Width = .Width - 20

            End With
            .scrBarPlaylist.maksimum = .dgPlayList.RowCount - 1

        End With
    End Sub


End Class
