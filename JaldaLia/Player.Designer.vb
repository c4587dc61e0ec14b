<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Player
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Player))
        Me.AudioPanel = New System.Windows.Forms.Panel
        Me.tmPlayer = New System.Windows.Forms.Timer(Me.components)
        Me.tmrNgilang = New System.Windows.Forms.Timer(Me.components)
        Me.tmrNongol = New System.Windows.Forms.Timer(Me.components)
        Me.lPenyanyi = New System.Windows.Forms.Label
        Me.lJudul = New System.Windows.Forms.Label
        Me.pbRecording = New System.Windows.Forms.PictureBox
        Me.pnlKategoriListBG = New DoubleBufferPanel
        Me.pnlDGPLSelect = New DoubleBufferPanel
        Me.pnlDGAllSelect = New DoubleBufferPanel
        Me.VideoPanel = New DoubleBufferPanel
        Me.tmrApplyFilter = New System.Windows.Forms.Timer(Me.components)
        CType(Me.pbRecording, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'AudioPanel
        '
        Me.AudioPanel.Location = New System.Drawing.Point(540, 235)
        Me.AudioPanel.Name = "AudioPanel"
        Me.AudioPanel.Size = New System.Drawing.Size(103, 100)
        Me.AudioPanel.TabIndex = 2
        Me.AudioPanel.Visible = False
        '
        'tmPlayer
        '
        Me.tmPlayer.Interval = 200
        '
        'lPenyanyi
        '
        Me.lPenyanyi.BackColor = System.Drawing.Color.Transparent
        Me.lPenyanyi.ForeColor = System.Drawing.Color.Silver
        Me.lPenyanyi.Location = New System.Drawing.Point(190, 11)
        Me.lPenyanyi.Name = "lPenyanyi"
        Me.lPenyanyi.Size = New System.Drawing.Size(100, 23)
        Me.lPenyanyi.TabIndex = 0
        Me.lPenyanyi.Text = "Label1"
        Me.lPenyanyi.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lJudul
        '
        Me.lJudul.BackColor = System.Drawing.Color.Transparent
        Me.lJudul.ForeColor = System.Drawing.Color.Silver
        Me.lJudul.Location = New System.Drawing.Point(6, 11)
        Me.lJudul.Name = "lJudul"
        Me.lJudul.Size = New System.Drawing.Size(100, 23)
        Me.lJudul.TabIndex = 0
        Me.lJudul.Text = "Label1"
        Me.lJudul.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'pbRecording
        '
        Me.pbRecording.BackColor = System.Drawing.Color.White
        Me.pbRecording.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pbRecording.Location = New System.Drawing.Point(540, 12)
        Me.pbRecording.Name = "pbRecording"
        Me.pbRecording.Size = New System.Drawing.Size(75, 75)
        Me.pbRecording.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbRecording.TabIndex = 0
        Me.pbRecording.TabStop = False
        Me.pbRecording.Visible = False
        '
        'pnlKategoriListBG
        '
        Me.pnlKategoriListBG.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pnlKategoriListBG.Enabled = False
        Me.pnlKategoriListBG.Location = New System.Drawing.Point(48, 290)
        Me.pnlKategoriListBG.Name = "pnlKategoriListBG"
        Me.pnlKategoriListBG.Size = New System.Drawing.Size(127, 28)
        Me.pnlKategoriListBG.TabIndex = 10
        '
        'pnlDGPLSelect
        '
        Me.pnlDGPLSelect.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pnlDGPLSelect.Enabled = False
        Me.pnlDGPLSelect.Location = New System.Drawing.Point(39, 228)
        Me.pnlDGPLSelect.Name = "pnlDGPLSelect"
        Me.pnlDGPLSelect.Size = New System.Drawing.Size(200, 41)
        Me.pnlDGPLSelect.TabIndex = 9
        '
        'pnlDGAllSelect
        '
        Me.pnlDGAllSelect.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pnlDGAllSelect.Enabled = False
        Me.pnlDGAllSelect.Location = New System.Drawing.Point(39, 174)
        Me.pnlDGAllSelect.Name = "pnlDGAllSelect"
        Me.pnlDGAllSelect.Size = New System.Drawing.Size(373, 48)
        Me.pnlDGAllSelect.TabIndex = 8
        '
        'VideoPanel
        '
        Me.VideoPanel.BackColor = System.Drawing.Color.Transparent
        Me.VideoPanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.VideoPanel.Location = New System.Drawing.Point(120, 48)
        Me.VideoPanel.Name = "VideoPanel"
        Me.VideoPanel.Size = New System.Drawing.Size(372, 84)
        Me.VideoPanel.TabIndex = 13
        '
        'tmrApplyFilter
        '
        '
        'Player
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(642, 341)
        Me.Controls.Add(Me.pbRecording)
        Me.Controls.Add(Me.pnlKategoriListBG)
        Me.Controls.Add(Me.pnlDGPLSelect)
        Me.Controls.Add(Me.pnlDGAllSelect)
        Me.Controls.Add(Me.AudioPanel)
        Me.Controls.Add(Me.VideoPanel)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Player"
        Me.Opacity = 0
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "JaldaLia"
        CType(Me.pbRecording, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents AudioPanel As System.Windows.Forms.Panel
    Friend WithEvents tmPlayer As System.Windows.Forms.Timer
    Friend WithEvents tmrNgilang As System.Windows.Forms.Timer
    Friend WithEvents tmrNongol As System.Windows.Forms.Timer
    Friend WithEvents pnlDGAllSelect As JaldaLia.DoubleBufferPanel
    Friend WithEvents pnlDGPLSelect As JaldaLia.DoubleBufferPanel
    Friend WithEvents pnlKategoriListBG As JaldaLia.DoubleBufferPanel
    Friend WithEvents VideoPanel As DoubleBufferPanel
    Friend WithEvents lPenyanyi As System.Windows.Forms.Label
    Friend WithEvents lJudul As System.Windows.Forms.Label
    Friend WithEvents pbRecording As System.Windows.Forms.PictureBox
    Friend WithEvents tmrApplyFilter As System.Windows.Forms.Timer

End Class
