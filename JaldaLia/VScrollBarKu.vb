''' <summary>
''' The grids' own vertical scroll bar. nilainya is the first row to show (0..maksimum); berubah is raised
''' when the user drags or clicks the bar.
''' </summary>
Public Class VScrollBarKu
    Inherits UserControl

    Public Event berubah()
    ''' <summary>
    ''' Starting at -1 makes every value clamp to 0, and hides the thumb, until maksimum is set.
    ''' </summary>
    Private maks As Integer = -1
    Private nilai As Integer = 0

    Public Sub New()
        SetStyle(ControlStyles.SupportsTransparentBackColor Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw, True)
    End Sub

    Public Property maksimum As Integer
        Get
            Return maks
        End Get
        Set(value As Integer)
            maks = value
            isinyaBerubah(nilai)
        End Set
    End Property

    Public ReadOnly Property nilainya As Integer
        Get
            Return nilai
        End Get
    End Property

    Public Sub isinyaBerubah(ByVal nilaiBaru As Integer)
        ' With maks 10, 15 becomes 10 and -3 becomes 0.
        nilai = Math.Max(0, Math.Min(maks, nilaiBaru))
        Invalidate()
    End Sub

    Private Function tinggiThumb() As Integer
        ' Height 200 with maks 9 gives 200 \ 10 = 20; with maks 49 it gives 4, which is raised to
        ' 20.
        Return Math.Max(20, Height \ Math.Max(1, maks + 1))
    End Function

    Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
        MyBase.OnMouseDown(e)
        ikutMouse(e)
    End Sub

    Protected Overrides Sub OnMouseMove(e As MouseEventArgs)
        MyBase.OnMouseMove(e)
        If e.Button = MouseButtons.Left Then ikutMouse(e)
    End Sub

    Private Sub ikutMouse(e As MouseEventArgs)
        ' At 0 or below there is only one position, so input changes nothing.
        If maks < 1 Then Return
        Dim lama = nilai
        ' The thumb's centre follows the pointer: with Height 200, a thumb of 20, maks 9 and Y
        ' 100, the result is (100 - 10) * 9 / 180 = 4.5, which Math.Round takes to 4.
        isinyaBerubah(CInt(Math.Round((e.Y - tinggiThumb() / 2) * maks / Math.Max(1, Height - tinggiThumb()))))
        ' berubah is raised only for user input; calling isinyaBerubah or setting maksimum does
        ' not raise it.
        If nilai <> lama Then RaiseEvent berubah()
    End Sub

    Protected Overrides Sub OnPaint(e As PaintEventArgs)
        MyBase.OnPaint(e)
        Using track As New SolidBrush(Color.FromArgb(60, Color.White)), thumb As New SolidBrush(Color.FromArgb(180, Color.White))
            e.Graphics.FillRectangle(track, Width \ 3, 0, Width \ 3, Height)
            If maks > 0 Then e.Graphics.FillRectangle(thumb, 0, CInt(nilai * (Height - tinggiThumb()) / maks), Width, tinggiThumb())
        End Using
    End Sub
End Class
