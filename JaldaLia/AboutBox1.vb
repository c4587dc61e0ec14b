' An About dialog whose five labels repaint their text in random gradient colors and send clicks
' to bukaAlamat. The form's Load event starts Timer1, and each tick invalidates one randomly
' chosen label. That label's Paint handler then builds a fresh random brush and fills the outline
' of its text with it. FormClosing stops the timer so no repaints are queued after the form has
' closed. The five Paint handlers are identical apart from which label they handle.
Imports System.Drawing.Drawing2D

Public NotInheritable Class AboutBox1
    Private Sub OKButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OKButton.Click
        Me.Close()
    End Sub

    Dim m_Middle As Single = 0.0F
    Dim m_Delta As Single = 0.001F

    ''' <summary>
    ''' A single handler serves clicks on all five labels and passes the same fixed address to
    ''' bukaAlamat as a click on the form's background does.
    ''' </summary>
    Private Sub Label5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label5.Click, Label1.Click, Label2.Click, Label3.Click, Label4.Click
        bukaAlamat("http://karaoke.example")

    End Sub

    Private Sub AboutBox1_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Stopping here keeps Tick from invalidating labels on a form that is being closed.
        Timer1.Stop()

    End Sub

    ''' <summary>
    ''' This fires only for clicks on the form's own surface, not on its child controls.
    ''' </summary>
    Private Sub AboutBox1_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseClick
        bukaAlamat("http://karaoke.example")

    End Sub

    ''' <summary>
    ''' Only one label repaints per tick, so the colors change one label at a time rather than all
    ''' at once.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Dim rnd As New Random
        ' Next(100, 1000) returns 100 to 999, and Mod 5 maps that onto the five cases 0 to 4. For
        ' example, 347 Mod 5 = 2 repaints Label3.
        Select Case rnd.Next(100, 1000) Mod 5
            Case 0 : Label5.Invalidate()
            Case 1 : Label4.Invalidate()
            Case 2 : Label3.Invalidate()
            Case 3 : Label2.Invalidate()
            Case 4 : Label1.Invalidate()
        End Select

    End Sub

    ''' <summary>
    ''' Draws the label's own text as a bold path filled with a random horizontal gradient, and gets
    ''' new colors on every repaint. Because sender is typed Object, Width, Text, Font and
    ''' ClientRectangle are resolved by late binding.
    ''' </summary>
    Private Sub Label1_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Label1.Paint

        ' In VB, Rnd and rnd are the same identifier, so the Positions line below uses this second
        ' generator.
        Dim lRnd As New Random, Rnd As New Random
        Dim ClrBlend As New ColorBlend
        ' The gradient runs horizontally from x = 0 to the label's width. Each component of the
        ' two end colors comes from Next with an exclusive upper bound of 255, so it is at most
        ' 254. Alpha is fixed at 255, making the colors opaque.
        Dim linGrBrush As Drawing2D.LinearGradientBrush = New Drawing2D.LinearGradientBrush(New Point(0, 0), New Point(sender.Width, 0), Drawing.Color.FromArgb(255, lRnd.Next(100, 255), lRnd.Next(100, 255), lRnd.Next(100, 255)), Drawing.Color.FromArgb(255, lRnd.Next(0, 255), lRnd.Next(110, 255), lRnd.Next(110, 255)))
        With ClrBlend
            ' Three colors with every RGB component in 110 to 254 keep the fill in the lighter
            ' range.
            .Colors = New Color() {System.Drawing.Color.FromArgb(255, lRnd.Next(110, 255), lRnd.Next(110, 255), lRnd.Next(110, 255)), _
                System.Drawing.Color.FromArgb(255, lRnd.Next(110, 255), lRnd.Next(110, 255), lRnd.Next(110, 255)), _
                System.Drawing.Color.FromArgb(255, lRnd.Next(110, 255), lRnd.Next(110, 255), lRnd.Next(110, 255))}
            ' The middle stop is a whole number from 0 to 9 divided by 10, giving 0.0 to 0.9. For
            ' example, Next returning 4 puts the middle color at 0.4 of the width. The Double
            ' result of the division is narrowed into the Single array.
            .Positions = New Single() {0.0F, rnd.Next(0, 10) / 10, 1.0F}

            ' Once assigned, this three-stop blend, rather than the two constructor colors, sets
            ' the colors along the gradient.
            linGrBrush.InterpolationColors = ClrBlend
        End With
        Dim format As New StringFormat()
        format.Alignment = StringAlignment.Center
        format.LineAlignment = StringAlignment.Center
        Dim m_TextPath As New System.Drawing.Drawing2D.GraphicsPath()
        ' The font family comes from the form, while the size comes from the label. The style
        ' value 1 is FontStyle.Bold. The StringFormat centers the text both ways inside the
        ' label's client rectangle.
        m_TextPath.AddString(sender.text, Me.Font.FontFamily, 1, sender.Font.Size, sender.ClientRectangle, format)
        ' Only the glyph shapes are filled, so the gradient shows inside the letters and nowhere
        ' else.
        e.Graphics.FillPath(linGrBrush, m_TextPath)

        ' The brush, path and format are created on every paint, so each is disposed here to
        ' release its GDI+ resources.
        linGrBrush.Dispose()
        m_TextPath.Dispose()
        format.Dispose()
    End Sub

    Private Sub AboutBox1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' The timer is started only after the form loads, so ticks never invalidate labels before
        ' they exist on screen.
        Timer1.Start()
    End Sub

    ''' <summary>
    ''' Same drawing as the Label1 handler, with its own random colors for Label2.
    ''' </summary>
    Private Sub Label2_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Label2.Paint

        Dim lRnd As New Random, Rnd As New Random
        Dim ClrBlend As New ColorBlend
        Dim linGrBrush As Drawing2D.LinearGradientBrush = New Drawing2D.LinearGradientBrush(New Point(0, 0), New Point(sender.Width, 0), Drawing.Color.FromArgb(255, lRnd.Next(100, 255), lRnd.Next(100, 255), lRnd.Next(100, 255)), Drawing.Color.FromArgb(255, lRnd.Next(0, 255), lRnd.Next(110, 255), lRnd.Next(110, 255)))
        With ClrBlend
            .Colors = New Color() {System.Drawing.Color.FromArgb(255, lRnd.Next(110, 255), lRnd.Next(110, 255), lRnd.Next(110, 255)), _
                System.Drawing.Color.FromArgb(255, lRnd.Next(110, 255), lRnd.Next(110, 255), lRnd.Next(110, 255)), _
                System.Drawing.Color.FromArgb(255, lRnd.Next(110, 255), lRnd.Next(110, 255), lRnd.Next(110, 255))}
            .Positions = New Single() {0.0F, rnd.Next(0, 10) / 10, 1.0F}

            linGrBrush.InterpolationColors = ClrBlend
        End With
        Dim format As New StringFormat()
        format.Alignment = StringAlignment.Center
        format.LineAlignment = StringAlignment.Center
        Dim m_TextPath As New System.Drawing.Drawing2D.GraphicsPath()
        m_TextPath.AddString(sender.text, Me.Font.FontFamily, 1, sender.Font.Size, sender.ClientRectangle, format)
        e.Graphics.FillPath(linGrBrush, m_TextPath)

        linGrBrush.Dispose()
        m_TextPath.Dispose()
        format.Dispose()

    End Sub
    ''' <summary>
    ''' Same drawing as the Label1 handler, applied to Label3.
    ''' </summary>
    Private Sub Label3_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Label3.Paint

        Dim lRnd As New Random, Rnd As New Random
        Dim ClrBlend As New ColorBlend
        Dim linGrBrush As Drawing2D.LinearGradientBrush = New Drawing2D.LinearGradientBrush(New Point(0, 0), New Point(sender.Width, 0), Drawing.Color.FromArgb(255, lRnd.Next(100, 255), lRnd.Next(100, 255), lRnd.Next(100, 255)), Drawing.Color.FromArgb(255, lRnd.Next(0, 255), lRnd.Next(110, 255), lRnd.Next(110, 255)))
        With ClrBlend
            .Colors = New Color() {System.Drawing.Color.FromArgb(255, lRnd.Next(110, 255), lRnd.Next(110, 255), lRnd.Next(110, 255)), _
                System.Drawing.Color.FromArgb(255, lRnd.Next(110, 255), lRnd.Next(110, 255), lRnd.Next(110, 255)), _
                System.Drawing.Color.FromArgb(255, lRnd.Next(110, 255), lRnd.Next(110, 255), lRnd.Next(110, 255))}
            .Positions = New Single() {0.0F, rnd.Next(0, 10) / 10, 1.0F}

            linGrBrush.InterpolationColors = ClrBlend
        End With
        Dim format As New StringFormat()
        format.Alignment = StringAlignment.Center
        format.LineAlignment = StringAlignment.Center
        Dim m_TextPath As New System.Drawing.Drawing2D.GraphicsPath()
        m_TextPath.AddString(sender.text, Me.Font.FontFamily, 1, sender.Font.Size, sender.ClientRectangle, format)
        e.Graphics.FillPath(linGrBrush, m_TextPath)

        linGrBrush.Dispose()
        m_TextPath.Dispose()
        format.Dispose()
    End Sub
    ''' <summary>
    ''' Same drawing as the Label1 handler, applied to Label4.
    ''' </summary>
    Private Sub Label4_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Label4.Paint

        Dim lRnd As New Random, Rnd As New Random
        Dim ClrBlend As New ColorBlend
        Dim linGrBrush As Drawing2D.LinearGradientBrush = New Drawing2D.LinearGradientBrush(New Point(0, 0), New Point(sender.Width, 0), Drawing.Color.FromArgb(255, lRnd.Next(100, 255), lRnd.Next(100, 255), lRnd.Next(100, 255)), Drawing.Color.FromArgb(255, lRnd.Next(0, 255), lRnd.Next(110, 255), lRnd.Next(110, 255)))
        With ClrBlend
            .Colors = New Color() {System.Drawing.Color.FromArgb(255, lRnd.Next(110, 255), lRnd.Next(110, 255), lRnd.Next(110, 255)), _
                System.Drawing.Color.FromArgb(255, lRnd.Next(110, 255), lRnd.Next(110, 255), lRnd.Next(110, 255)), _
                System.Drawing.Color.FromArgb(255, lRnd.Next(110, 255), lRnd.Next(110, 255), lRnd.Next(110, 255))}
            .Positions = New Single() {0.0F, rnd.Next(0, 10) / 10, 1.0F}

            linGrBrush.InterpolationColors = ClrBlend
        End With
        Dim format As New StringFormat()
        format.Alignment = StringAlignment.Center
        format.LineAlignment = StringAlignment.Center
        Dim m_TextPath As New System.Drawing.Drawing2D.GraphicsPath()
        m_TextPath.AddString(sender.text, Me.Font.FontFamily, 1, sender.Font.Size, sender.ClientRectangle, format)

        e.Graphics.FillPath(linGrBrush, m_TextPath)
        linGrBrush.Dispose()
        m_TextPath.Dispose()
        format.Dispose()
    End Sub
    ''' <summary>
    ''' Same drawing as the Label1 handler, applied to Label5, which Tick selects when the remainder
    ''' is 0.
    ''' </summary>
    Private Sub Label5_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Label5.Paint

        Dim lRnd As New Random, Rnd As New Random
        Dim ClrBlend As New ColorBlend
        Dim linGrBrush As Drawing2D.LinearGradientBrush = New Drawing2D.LinearGradientBrush(New Point(0, 0), New Point(sender.Width, 0), Drawing.Color.FromArgb(255, lRnd.Next(100, 255), lRnd.Next(100, 255), lRnd.Next(100, 255)), Drawing.Color.FromArgb(255, lRnd.Next(0, 255), lRnd.Next(110, 255), lRnd.Next(110, 255)))
        With ClrBlend
            .Colors = New Color() {System.Drawing.Color.FromArgb(255, lRnd.Next(110, 255), lRnd.Next(110, 255), lRnd.Next(110, 255)), _
                System.Drawing.Color.FromArgb(255, lRnd.Next(110, 255), lRnd.Next(110, 255), lRnd.Next(110, 255)), _
                System.Drawing.Color.FromArgb(255, lRnd.Next(110, 255), lRnd.Next(110, 255), lRnd.Next(110, 255))}
            .Positions = New Single() {0.0F, rnd.Next(0, 10) / 10, 1.0F}

            linGrBrush.InterpolationColors = ClrBlend
        End With
        Dim format As New StringFormat()
        format.Alignment = StringAlignment.Center
        format.LineAlignment = StringAlignment.Center
        Dim m_TextPath As New System.Drawing.Drawing2D.GraphicsPath()
        m_TextPath.AddString(sender.text, Me.Font.FontFamily, 1, sender.Font.Size, sender.ClientRectangle, format)

        e.Graphics.FillPath(linGrBrush, m_TextPath)
        linGrBrush.Dispose()
        m_TextPath.Dispose()
        format.Dispose()
    End Sub
    Private Sub AboutBox1_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Shown
        ' Whatever opacity the form had before, it becomes fully opaque once it is first shown.
        Me.Opacity = 1
    End Sub
End Class
