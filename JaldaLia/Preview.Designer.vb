<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Preview
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim ColorPack1 As LangitRsc2.ColorPack = New LangitRsc2.ColorPack()
        Dim ColorLinearGradient1 As LangitRsc2.ColorLinearGradient = New LangitRsc2.ColorLinearGradient()
        Dim ColorLinearGradient2 As LangitRsc2.ColorLinearGradient = New LangitRsc2.ColorLinearGradient()
        Me.pnlPreview = New System.Windows.Forms.Panel()
        Me.tmrPreview = New System.Windows.Forms.Timer(Me.components)
        Me.lblPreview = New System.Windows.Forms.Label()
        Me.previewTrackBar = New LangitRsc2.gTrackBar()
        Me.SuspendLayout()
        '
        'pnlPreview
        '
        Me.pnlPreview.BackColor = System.Drawing.Color.Transparent
        Me.pnlPreview.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pnlPreview.Location = New System.Drawing.Point(12, 33)
        Me.pnlPreview.Name = "pnlPreview"
        Me.pnlPreview.Size = New System.Drawing.Size(352, 192)
        Me.pnlPreview.TabIndex = 3
        '
        'tmrPreview
        '
        Me.tmrPreview.Interval = 125
        '
        'lblPreview
        '
        Me.lblPreview.AutoEllipsis = True
        Me.lblPreview.BackColor = System.Drawing.Color.Transparent
        Me.lblPreview.Font = New System.Drawing.Font("Times New Roman", 16.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPreview.ForeColor = System.Drawing.Color.White
        Me.lblPreview.Location = New System.Drawing.Point(0, 0)
        Me.lblPreview.Name = "lblPreview"
        Me.lblPreview.Size = New System.Drawing.Size(384, 30)
        Me.lblPreview.TabIndex = 4
        Me.lblPreview.Text = "Preview... double klik pada video atau daftar lagu untuk menambahkan ke playlist d" & _
    "an menampilkan di layar utama..."
        Me.lblPreview.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'previewTrackBar
        '
        Me.previewTrackBar.BackColor = System.Drawing.Color.Transparent
        Me.previewTrackBar.BrushStyle = LangitRsc2.gTrackBar.eBrushStyle.Linear2
        ColorPack1.Border = System.Drawing.Color.PowderBlue
        ColorPack1.Face = System.Drawing.Color.Teal
        ColorPack1.Highlight = System.Drawing.Color.AliceBlue
        Me.previewTrackBar.ColorUp = ColorPack1
        Me.previewTrackBar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.previewTrackBar.JumpToMouse = True
        Me.previewTrackBar.Label = ""
        Me.previewTrackBar.Location = New System.Drawing.Point(0, 244)
        Me.previewTrackBar.Name = "previewTrackBar"
        Me.previewTrackBar.Size = New System.Drawing.Size(384, 20)
        Me.previewTrackBar.SliderCapEnd = System.Drawing.Drawing2D.LineCap.NoAnchor
        Me.previewTrackBar.SliderCapStart = System.Drawing.Drawing2D.LineCap.NoAnchor
        ColorLinearGradient1.ColorA = System.Drawing.Color.DarkViolet
        ColorLinearGradient1.ColorB = System.Drawing.Color.DeepSkyBlue
        Me.previewTrackBar.SliderColorHigh = ColorLinearGradient1
        ColorLinearGradient2.ColorA = System.Drawing.Color.MediumTurquoise
        ColorLinearGradient2.ColorB = System.Drawing.Color.SteelBlue
        Me.previewTrackBar.SliderColorLow = ColorLinearGradient2
        Me.previewTrackBar.SliderShape = LangitRsc2.gTrackBar.eShape.Rectangle
        Me.previewTrackBar.SliderSize = New System.Drawing.Size(50, 50)
        Me.previewTrackBar.SliderWidthHigh = 5.0!
        Me.previewTrackBar.SliderWidthLow = 5.0!
        Me.previewTrackBar.TabIndex = 2
        Me.previewTrackBar.TickColor = System.Drawing.Color.Transparent
        Me.previewTrackBar.TickThickness = 0.0!
        Me.previewTrackBar.TickWidth = 0
        Me.previewTrackBar.UpDownShow = False
        Me.previewTrackBar.Value = 0
        Me.previewTrackBar.ValueAdjusted = 0.0!
        Me.previewTrackBar.ValueDivisor = LangitRsc2.gTrackBar.eValueDivisor.e1
        Me.previewTrackBar.ValueStrFormat = Nothing
        '
        'Preview
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(384, 266)
        Me.Controls.Add(Me.previewTrackBar)
        Me.Controls.Add(Me.lblPreview)
        Me.Controls.Add(Me.pnlPreview)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Preview"
        Me.Opacity = 0
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.Text = "Preview"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnlPreview As System.Windows.Forms.Panel
    Friend WithEvents previewTrackBar As LangitRsc2.gTrackBar
    Friend WithEvents tmrPreview As System.Windows.Forms.Timer
    Friend WithEvents lblPreview As System.Windows.Forms.Label
End Class
