' A Panel that paints into an off-screen buffer and repaints fully on resize, which reduces
' flicker.
Option Strict On
Option Explicit On

Public Class DoubleBufferPanel
    Inherits Panel
    Public Sub New()
        Me.DoubleBuffered = True
        Me.SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.UserPaint Or ControlStyles.ResizeRedraw Or ControlStyles.DoubleBuffer, True)
        Me.UpdateStyles()
    End Sub
End Class
