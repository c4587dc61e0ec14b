<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SoundEffect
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
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.pnlAudioEffect = New System.Windows.Forms.Panel()
        Me.pnlDGPLSelect = New System.Windows.Forms.Panel()
        Me.lblMask = New System.Windows.Forms.Label()
        Me.dgSoundEffect = New System.Windows.Forms.DataGridView()
        Me.pnlAudioEffect.SuspendLayout()
        Me.pnlDGPLSelect.SuspendLayout()
        CType(Me.dgSoundEffect, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnlAudioEffect
        '
        Me.pnlAudioEffect.BackColor = System.Drawing.SystemColors.ControlDarkDark
        Me.pnlAudioEffect.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pnlAudioEffect.Controls.Add(Me.pnlDGPLSelect)
        Me.pnlAudioEffect.Controls.Add(Me.dgSoundEffect)
        Me.pnlAudioEffect.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlAudioEffect.Location = New System.Drawing.Point(0, 0)
        Me.pnlAudioEffect.Name = "pnlAudioEffect"
        Me.pnlAudioEffect.Size = New System.Drawing.Size(300, 350)
        Me.pnlAudioEffect.TabIndex = 1
        '
        'pnlDGPLSelect
        '
        Me.pnlDGPLSelect.BackColor = System.Drawing.Color.Silver
        Me.pnlDGPLSelect.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pnlDGPLSelect.Controls.Add(Me.lblMask)
        Me.pnlDGPLSelect.Enabled = False
        Me.pnlDGPLSelect.ForeColor = System.Drawing.Color.DarkGoldenrod
        Me.pnlDGPLSelect.Location = New System.Drawing.Point(20, 20)
        Me.pnlDGPLSelect.Name = "pnlDGPLSelect"
        Me.pnlDGPLSelect.Size = New System.Drawing.Size(260, 44)
        Me.pnlDGPLSelect.TabIndex = 2
        '
        'lblMask
        '
        Me.lblMask.BackColor = System.Drawing.Color.Transparent
        Me.lblMask.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblMask.ForeColor = System.Drawing.Color.White
        Me.lblMask.Location = New System.Drawing.Point(0, 0)
        Me.lblMask.Name = "lblMask"
        Me.lblMask.Size = New System.Drawing.Size(260, 44)
        Me.lblMask.TabIndex = 0
        Me.lblMask.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'dgSoundEffect
        '
        Me.dgSoundEffect.AllowUserToAddRows = False
        Me.dgSoundEffect.AllowUserToDeleteRows = False
        Me.dgSoundEffect.AllowUserToResizeColumns = False
        Me.dgSoundEffect.AllowUserToResizeRows = False
        Me.dgSoundEffect.BackgroundColor = System.Drawing.Color.Black
        Me.dgSoundEffect.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.dgSoundEffect.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgSoundEffect.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgSoundEffect.ColumnHeadersVisible = False
        Me.dgSoundEffect.Cursor = System.Windows.Forms.Cursors.Hand
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.Black
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Stencil", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.Black
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgSoundEffect.DefaultCellStyle = DataGridViewCellStyle2
        Me.dgSoundEffect.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.dgSoundEffect.Location = New System.Drawing.Point(20, 20)
        Me.dgSoundEffect.Name = "dgSoundEffect"
        Me.dgSoundEffect.RowHeadersVisible = False
        Me.dgSoundEffect.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.dgSoundEffect.Size = New System.Drawing.Size(260, 310)
        Me.dgSoundEffect.TabIndex = 0
        '
        'SoundEffect
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.ControlDarkDark
        Me.ClientSize = New System.Drawing.Size(300, 350)
        Me.Controls.Add(Me.pnlAudioEffect)
        Me.Font = New System.Drawing.Font("Stencil", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.White
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "SoundEffect"
        Me.Opacity = 0R
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.Text = "SoundEffect"
        Me.TransparencyKey = System.Drawing.SystemColors.ControlDarkDark
        Me.pnlAudioEffect.ResumeLayout(False)
        Me.pnlDGPLSelect.ResumeLayout(False)
        CType(Me.dgSoundEffect, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents dgSoundEffect As System.Windows.Forms.DataGridView
    Friend WithEvents pnlAudioEffect As System.Windows.Forms.Panel
    Friend WithEvents pnlDGPLSelect As System.Windows.Forms.Panel
    Friend WithEvents lblMask As System.Windows.Forms.Label
End Class
