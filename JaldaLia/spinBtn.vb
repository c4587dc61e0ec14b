''' <summary>
''' Implements a rotary knob control. Dragging turns a knob image through a 270-degree sweep and
''' maps its angle to a value between Minimum and Maksimum, rounded to BelakangKoma decimals. The
''' mouse handlers pass the pointer to sudut, which sets the rotation and kembalian and raises
''' Mutar. Load and setHasil go the other way through aturSudut, turning a value into a rotation.
''' The paint handler draws from the shared sudutPutar and kembalian fields. totalAngka is set only
''' in aturSudut, so dragging spreads values over the range only after Load or setHasil has run.
''' </summary>
Public Class spinBtn

    Private startup As Double = 50 'berapa posisi awal diputar
    Private sudutPutar As Integer = -135
    ''' <summary>
    ''' Percentage of the control's width and height that the knob picture fills; Load, Resize and
    ''' Paint all scale by it.
    ''' </summary>
    Private pembanding As Integer = 80
    ''' <summary>
    ''' Scratch position along the sweep, first in degrees from the minimum end, then as a
    ''' percentage.
    ''' </summary>
    Private hasil As Double = 0
    Public kembalian As Double = 0
    Private nilaiMinimum As Double = 0
    Private nilaiMaksimum As Double = 100
    Private nilaiBelakangKoma As Integer = 0

    Public Event Mutar()

    Private totalAngka As Integer = 0
    Private fnt As Font

    Private jaraknyainteger As Boolean = True

    Private Sub PictureBox1_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PictureBox1.Paint
        ' These sizes match the picture box laid out in Resize and Load, so the origin moved to
        ' half of them is the picture's centre of rotation.
        Dim pw As Integer = Me.Width * pembanding / 100
        Dim ph As Integer = Me.Height * pembanding / 100

        Dim bsarP As Integer = pw / 2
        Dim bsarL As Integer = ph / 2

        Dim g As Graphics = e.Graphics
        g.TranslateTransform(bsarP, bsarL)
        g.RotateTransform(sudutPutar)
        g.DrawImage(My.Resources.Resources.TblSpin, -bsarP, -bsarL, pw, ph)
        ' Rotating back before drawing the text keeps the number upright while the knob image
        ' turns.
        g.RotateTransform(-sudutPutar)
        If Me.BelakangKoma = 0 Then
            Me.Label1.Text = CInt(kembalian).ToString
        Else
            Me.Label1.Text = kembalian.ToString("F" & nilaiBelakangKoma)
        End If
        ' Label1 only supplies the text, font and measured size; the text is centred on the
        ' picture relative to the translated origin.
        g.DrawString(Me.Label1.Text, Me.Label1.Font, Brushes.White, -bsarP + Me.PictureBox1.Width / 2 - Me.Label1.Width / 2, -bsarL + Me.PictureBox1.Height / 2 - Me.Label1.Height / 2)
        g = Nothing
    End Sub
    Property Awal() As Double
        Get
            Return startup
        End Get
        Set(ByVal value As Double)
            startup = value
        End Set
    End Property
    Property Minimum() As Integer
        Get
            Return nilaiMinimum
        End Get
        Set(ByVal value As Integer)
            ' The field is Double but the property is Integer; a value that would leave the
            ' minimum not below the maximum is dropped, e.g. Minimum = 100 with maximum 100.
            If value >= Me.nilaiMaksimum Then Exit Property
            nilaiMinimum = value
        End Set
    End Property
    Property Maksimum() As Integer
        Get
            Return nilaiMaksimum
        End Get
        Set(ByVal value As Integer)
            If value <= Me.nilaiMinimum Then Exit Property
            nilaiMaksimum = value
        End Set
    End Property
    Property BelakangKoma() As Integer
        Get
            Return nilaiBelakangKoma
        End Get
        Set(ByVal value As Integer)
            If value < 0 Then Exit Property
            nilaiBelakangKoma = value
        End Set
    End Property

    Private Sub spinBtn_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseDown
        sudut(e.X, e.Y)
    End Sub

    Private Sub spinBtn_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseMove
        If e.Button = MouseButtons.Left Then
            sudut(e.X, e.Y)
        End If
    End Sub
    Private Sub sudut(ByVal x As Integer, ByVal y As Integer)
        Dim mx As Integer = x - Me.Width / 2
        Dim my As Integer = y - Me.Height / 2
        ' Screen y grows downward, so the negated arguments give 90 for straight up (sudutPutar =
        ' 0, upright), 0 for left (hasil 45) and 180 for right (hasil 225).
        Dim a As Integer = Math.Atan2(-my, -mx) * 180 / Math.PI
        sudutPutar = a - 90
        hasil = sudutPutar + 135
        ' A pointer in the 90-degree gap below the centre gives hasil between -90 and 0 (straight
        ' down gives -45), and no value is taken there.
        If hasil >= 0 Or hasil <= -90 Then
            Me.PictureBox1.Invalidate()
            ' The right end wraps: bottom right gives -90, which becomes 270, the full sweep.
            If hasil <= -90 Then
                hasil = 360 + hasil
            End If

            ' Straight right gives hasil 45, so 45 / 270 * 100 = 16.67%, and with range 0..100
            ' kembalian rounds to 17.
            hasil = hasil / 270 * 100
            kembalian = hasil / 100 * totalAngka
            If nilaiBelakangKoma = 0 Then
                kembalian = Math.Round(kembalian)
            Else
                kembalian = Math.Round(kembalian, nilaiBelakangKoma)
            End If
            ' The sweep starts at the minimum, e.g. -50..50 at 75% gives 75 - 50 = 25.
            kembalian += nilaiMinimum
            RaiseEvent Mutar()
        End If
    End Sub

    Private Sub spinBtn_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize

        PictureBox1.Width = Me.Width * pembanding / 100
        PictureBox1.Height = Me.Height * pembanding / 100
        Me.PictureBox1.Left = (Me.Width - Me.PictureBox1.Width) / 2
        Me.PictureBox1.Top = (Me.Height - Me.PictureBox1.Height) / 2

        ' The font's pixel height is a quarter of the control height, e.g. 30 pixels for a
        ' 120-pixel control.
        fnt = New Font(Me.Label1.Font.Name, Me.Height / 4, FontStyle.Bold, GraphicsUnit.Pixel)
        Me.Label1.Font = fnt
    End Sub

    Private Sub spinBtn_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.BackgroundImage = My.Resources.Resources.BGSpin3
        PictureBox1.Width = Me.Width * pembanding / 100
        ' Forces the control square, so the knob image is drawn undistorted.
        Me.Height = Me.Width
        PictureBox1.Height = Me.Height * pembanding / 100
        Me.PictureBox1.Left = (Me.Width - Me.PictureBox1.Width) / 2
        Me.PictureBox1.Top = (Me.Height - Me.PictureBox1.Height) / 2

        fnt = New Font(Me.Label1.Font.Name, Me.Height / 4, FontStyle.Bold, GraphicsUnit.Pixel)
        Me.Label1.Font = fnt
        ' Sets totalAngka and the starting rotation from Awal.
        aturSudut(startup)

    End Sub
    Public Sub setHasil(ByVal hasilnya As Double)
        aturSudut(hasilnya)

        Me.PictureBox1.Invalidate()

        ' Raised as in dragging, so listeners also see values set from code.
        RaiseEvent Mutar()
    End Sub

    ' Takes the value and turns the knob to it, both from the minimum: 0 in -50..50 is 50%, and -135 degrees is
    ' the minimum position, so 50% gives 0, the upright knob.
    Private Sub aturSudut(ByVal nilai As Double)
        ' Recomputed on every call, so changes to Minimum or Maksimum take effect only here.
        totalAngka = nilaiMaksimum - nilaiMinimum
        Dim hasilpersen As Double = (nilai - nilaiMinimum) / totalAngka * 100
        kembalian = nilai
        sudutPutar = -135 + hasilpersen / 100 * 270
    End Sub
End Class
