' Displays a timed overlay over the Player window. iklan_Shown sizes the form, picks fonts from
' the configuration table, lays out the URL label and starts tmrIklan. Each tick does one of three
' things: it raises opacity until sudahJelas is set, or it counts down timeLength while growing
' teks1 and repainting both labels, or it fades the form out and closes it. Both Paint handlers
' fill the label text as a gradient path and share m_Middle and m_Delta, so every repaint of
' either label shifts the red stop of both gradients.
Imports System
Imports System.Collections.Generic
Imports System.Diagnostics
Imports System.Runtime.InteropServices
Imports System.Drawing.Drawing2D

Public Class iklan
    Private WithEvents previewVideo As New System.Diagnostics.Process
    ''' <summary>
    ''' Set once the fade-in reaches full opacity; until then each tick only raises Opacity.
    ''' </summary>
    Private sudahJelas As Boolean = False
    ''' <summary>
    ''' Seconds left for display, set to 30 on Shown and counted down per tick; once it is 10 or
    ''' less the fade-out starts.
    ''' </summary>
    Private timeLength As Double
    ''' <summary>
    ''' Middle gradient stop shared by both Paint handlers; m_Delta is added after each paint and
    ''' flips sign once m_Middle leaves 0 to 1, for example 0.95, 1.0, 1.05, then it heads back
    ''' down.
    ''' </summary>
    Private m_Middle As Single = 0
    Private m_Delta As Single = 0.05
    Private iklanList As List(Of String)
    Private lblSize As Size
    Private fnt, fnt1 As Font
    Private nmFont As String
    Private ukFont As Single
    Private fntFamily As FontFamily
    Private fStyle As FontStyle
    Dim teks1 As New System.Text.StringBuilder
    ''' <summary>
    ''' Index of the next character of fmData.mnRTBox1.Text to append to teks1, advancing one
    ''' character per tick.
    ''' </summary>
    Dim counterTeks1 As Single = 0
    Private ukuranTeks1 As Size
    Private membesar As Integer = 0
    Private udahNongol As Boolean = False
    Private udahNgilang As Boolean = False
    Private alpa As Integer = 255

    Private Sub tmrIklan_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrIklan.Tick
        If sudahJelas Then
            If timeLength > 10 Then
                ' Subtracts the tick interval in seconds; with a 100 ms interval each tick removes
                ' 0.1, so going from 30 to 10 takes 200 ticks.
                timeLength = timeLength - (tmrIklan.Interval / 1000)
                If teks1.Length < fmData.mnRTBox1.Text.Length Then
                    teks1.Append(fmData.mnRTBox1.Text(counterTeks1))
                    ' The label is sized from RunningText.lblRunningText.Text in fnt1, the same
                    ' text and font lblIklan_Paint draws; teks1 only paces these updates.
                    ukuranTeks1 = TextRenderer.MeasureText(RunningText.lblRunningText.Text, fnt1)
                    lblIklan.Width = ukuranTeks1.Width
                    lblIklan.Height = ukuranTeks1.Height
                    ' Centres the label vertically in the space above lblUrl and horizontally
                    ' across the form.
                    lblIklan.Top = (Me.Height - lblUrl.Height - lblIklan.Height) / 2
                    lblIklan.Left = (Me.Width - lblIklan.Width) / 2
                    counterTeks1 = counterTeks1 + 1
                Else
                    udahNongol = True
                End If
                If Not udahNgilang Then
                    ' Invalidating every tick is what animates the gradients, since m_Middle only
                    ' moves inside the Paint handlers.
                    lblIklan.Invalidate()
                End If
                Me.lblUrl.Invalidate()
            Else
                ' Fades out in 0.1 steps, so about ten ticks pass from 1.0; the timer is stopped
                ' before Close so no further tick runs.
                If Me.Opacity >= 0.1 Then
                    Me.Opacity = Me.Opacity - 0.1 'utk menyembunyikan judul
                Else
                    Me.tmrIklan.Stop()
                    Me.Close()
                End If
            End If

        Else
            ' Fades in 0.05 per tick, snapping to exactly 1 once Opacity passes 0.95.
            If Me.Opacity <= 0.95 Then
                Me.Opacity = Me.Opacity + 0.05
            Else
                Me.Opacity = 1
                Me.sudahJelas = True
            End If
        End If
    End Sub

    Private Sub lblUrl_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles lblUrl.Paint
        Dim point0 As New Point(0, 0)
        Dim lgBrush As New LinearGradientBrush(point0, New Point(lblUrl.Width, 0), Color.Blue, Color.Blue)
        Dim cb As ColorBlend = New ColorBlend
        cb.Colors = New Color() {Color.White, Color.Red, Color.Blue}
        ' White sits at the left edge, red at m_Middle and blue at the right edge; ColorBlend
        ' needs one position per colour.
        cb.Positions = New Single() {0.0F, m_Middle, 1.0F} 'The gradient is created with 3 colors

        lgBrush.InterpolationColors = cb

        Dim format As New StringFormat
        format.Alignment = StringAlignment.Center
        format.LineAlignment = StringAlignment.Center
        Dim path As New GraphicsPath
        ' Style argument 1 is FontStyle.Bold; the size comes from lblUrl.Font, which iklan_Shown
        ' sets to fnt.
        path.AddString( _
            iklanList(3), _
            Me.Font.FontFamily, _
            1, _
            Me.lblUrl.Font.Size, _
            Me.lblUrl.ClientRectangle, _
            format)
        e.Graphics.FillPath(lgBrush, path)
        lgBrush.Dispose()
        path.Dispose()
        format.Dispose()
        m_Middle += m_Delta
        If m_Middle > 1 OrElse m_Middle < 0 Then
            m_Delta = -m_Delta
        End If
    End Sub

    Private Sub lblIklan_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles lblIklan.Paint
        Dim point0 As New Point(0, 0)
        Dim lgBrush As New LinearGradientBrush(point0, New Point(lblIklan.Width, lblIklan.Height), Color.White, Color.Blue)
        Dim cb As ColorBlend = New ColorBlend


        ' Colours use alpa as their alpha, and the brush runs diagonally from the label's top-left
        ' to its bottom-right corner.
        cb.Colors = New Color() {Color.FromArgb(alpa, 0, 0, 255), Color.FromArgb(alpa, 255, 0, 0), Color.FromArgb(alpa, 255, 255, 255)}
        ' The red stop moves with m_Middle, as on the URL label.
        cb.Positions = New Single() {0.0F, m_Middle, 1.0F} 'The gradient is created with 3 colors

        lgBrush.InterpolationColors = cb


        Dim format As New StringFormat
        format.Alignment = StringAlignment.Center
        format.LineAlignment = StringAlignment.Center
        Dim path As New GraphicsPath
        path.AddString( _
            RunningText.lblRunningText.Text, _
            fnt1.FontFamily, _
            1, _
            fnt1.Size, _
            Me.lblIklan.ClientRectangle, _
            format)

        e.Graphics.FillPath(lgBrush, path)
        lgBrush.Dispose()
        path.Dispose()
        format.Dispose()
        m_Middle += m_Delta
        If m_Middle > 1 OrElse m_Middle < 0 Then
            m_Delta = -m_Delta
        End If
    End Sub

    Private Sub iklan_Shown(sender As Object, e As System.EventArgs) Handles MyBase.Shown
        tembusMouse(Me)
        Me.Left = Player.Left
        Me.Top = 200
        Me.Width = Player.Width
        Me.Opacity = 0
        Me.sudahJelas = False
        timeLength = 30
        nmFont = Background.cfg.dtConfig.Rows(40)(1).ToString
        ' The width-based branch below decides ukFont; an 800-pixel form gives 800/80 = 10, so fnt
        ' is 15 points and fnt1 is 20, while a 1400-pixel form gives 20, 30 and 40.
        ukFont = CShort(fmData.Width / 70)

        If Me.Width < 1000 Then
            ukFont = CShort(Me.Width / 80)
        Else
            ukFont = CShort(Me.Width / 70)
        End If

        fntFamily = New FontFamily(nmFont)
        ' Style code from configuration row 41; "2" or any unlisted value falls to Regular.
        Select Case Background.cfg.dtConfig.Rows(41)(1).ToString
            Case "0"
                fStyle = FontStyle.Bold
            Case "1"
                fStyle = FontStyle.Italic
            Case "3"
                fStyle = FontStyle.Strikeout
            Case "4"
                fStyle = FontStyle.Underline
            Case Else
                fStyle = FontStyle.Regular
        End Select
        ' If the family lacks the configured style, this falls back to Bold, then Regular, then
        ' Italic; fnt1 repeats the same choice at twice ukFont.
        fnt = New Font(nmFont, ukFont * 1.5, IIf(fntFamily.IsStyleAvailable(fStyle), fStyle, IIf(fntFamily.IsStyleAvailable(FontStyle.Bold), FontStyle.Bold, IIf(fntFamily.IsStyleAvailable(FontStyle.Regular), FontStyle.Regular, FontStyle.Italic))), GraphicsUnit.Point)
        fnt1 = New Font(nmFont, ukFont * 2, IIf(fntFamily.IsStyleAvailable(fStyle), fStyle, IIf(fntFamily.IsStyleAvailable(FontStyle.Bold), FontStyle.Bold, IIf(fntFamily.IsStyleAvailable(FontStyle.Regular), FontStyle.Regular, FontStyle.Italic))), GraphicsUnit.Point)
        iklanList = New List(Of String)
        iklanList.Add("JALDALIA")
        iklanList.Add("PROGRAM KARAOKE UNTUK PC")
        iklanList.Add("kontak@example.com - 0000000000")
        iklanList.Add("http://karaoke.example")

        ' Sized for the URL that lblUrl_Paint draws.
        lblUrl.Font = fnt
        lblSize = TextRenderer.MeasureText(iklanList(3), fnt)
        lblUrl.Width = lblSize.Width
        lblUrl.Height = lblSize.Height
        lblUrl.Left = (Me.Width - lblUrl.Width) / 2
        ' Anchored to the bottom edge, leaving the space above it where lblIklan is centred.
        lblUrl.Top = Me.Height - lblUrl.Height
        Me.tmrIklan.Start()

        ' Because Opacity is 1 when the timer first fires, the first tick finds it above 0.95 and
        ' sets sudahJelas at once.
        Me.Opacity = 1
    End Sub
End Class
