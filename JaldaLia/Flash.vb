''' <summary>The splash screen, shown on its own thread while Background loads; it touches no other form.</summary>
Public Class Flash
    Inherits Form

    Public Sub New()
        FormBorderStyle = FormBorderStyle.None
        StartPosition = FormStartPosition.CenterScreen
        Size = New Size(400, 200)
        BackColor = Color.Black
        ShowInTaskbar = False
        Controls.Add(New Label With {.Text = "JaldaLia" & vbNewLine & "Karaoke", .Dock = DockStyle.Fill, .ForeColor = Color.Goldenrod,
                                     .Font = New Font(FontFamily.GenericSansSerif, 28, FontStyle.Bold), .TextAlign = ContentAlignment.MiddleCenter})
    End Sub
End Class
