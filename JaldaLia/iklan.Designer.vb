<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class iklan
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(iklan))
        Me.tmrIklan = New System.Windows.Forms.Timer(Me.components)
        Me.lblUrl = New System.Windows.Forms.Label
        Me.lblIklan = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'tmrIklan
        '
        '
        'lblUrl
        '
        Me.lblUrl.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUrl.ForeColor = System.Drawing.Color.White
        Me.lblUrl.Location = New System.Drawing.Point(142, 147)
        Me.lblUrl.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.lblUrl.Name = "lblUrl"
        Me.lblUrl.Size = New System.Drawing.Size(416, 32)
        Me.lblUrl.TabIndex = 2
        Me.lblUrl.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblIklan
        '
        Me.lblIklan.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblIklan.ForeColor = System.Drawing.Color.White
        Me.lblIklan.Location = New System.Drawing.Point(142, 82)
        Me.lblIklan.Margin = New System.Windows.Forms.Padding(7, 0, 7, 0)
        Me.lblIklan.Name = "lblIklan"
        Me.lblIklan.Size = New System.Drawing.Size(416, 32)
        Me.lblIklan.TabIndex = 2
        Me.lblIklan.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'iklan
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(13.0!, 25.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.ControlDarkDark
        Me.ClientSize = New System.Drawing.Size(652, 188)
        Me.Controls.Add(Me.lblIklan)
        Me.Controls.Add(Me.lblUrl)
        Me.Font = New System.Drawing.Font("Stencil", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(7, 6, 7, 6)
        Me.Name = "iklan"
        Me.Opacity = 0
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.Text = "iklan"
        Me.TransparencyKey = System.Drawing.SystemColors.ControlDarkDark
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents tmrIklan As System.Windows.Forms.Timer
    Friend WithEvents lblUrl As System.Windows.Forms.Label
    Friend WithEvents lblIklan As System.Windows.Forms.Label
End Class
