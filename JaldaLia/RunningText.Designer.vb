<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RunningText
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
        Me.lblRunningText = New System.Windows.Forms.Label()
        Me.pnlMask1 = New System.Windows.Forms.Panel()
        Me.tmrAwal = New System.Windows.Forms.Timer(Me.components)
        Me.pnlMask2 = New System.Windows.Forms.Panel()
        Me.lblNowPlay = New System.Windows.Forms.Label()
        Me.lblNextPlay = New System.Windows.Forms.Label()
        Me.tmrNextVideo = New System.Windows.Forms.Timer(Me.components)
        Me.tmrRunningText = New System.Windows.Forms.Timer(Me.components)
        Me.tmrRT2 = New System.Windows.Forms.Timer(Me.components)
        Me.lblRunTMAsk = New System.Windows.Forms.Label()
        Me.tmrGrad = New System.Windows.Forms.Timer(Me.components)
        Me.SuspendLayout()
        '
        'lblRunningText
        '
        Me.lblRunningText.AutoEllipsis = True
        Me.lblRunningText.Font = New System.Drawing.Font("Arial", 36.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRunningText.ForeColor = System.Drawing.Color.White
        Me.lblRunningText.Location = New System.Drawing.Point(12, 30)
        Me.lblRunningText.Name = "lblRunningText"
        Me.lblRunningText.Size = New System.Drawing.Size(228, 60)
        Me.lblRunningText.TabIndex = 0
        Me.lblRunningText.Text = "RunningText"
        Me.lblRunningText.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pnlMask1
        '
        Me.pnlMask1.Location = New System.Drawing.Point(509, 0)
        Me.pnlMask1.Name = "pnlMask1"
        Me.pnlMask1.Size = New System.Drawing.Size(130, 40)
        Me.pnlMask1.TabIndex = 1
        '
        'tmrAwal
        '
        '
        'pnlMask2
        '
        Me.pnlMask2.Location = New System.Drawing.Point(362, 0)
        Me.pnlMask2.Name = "pnlMask2"
        Me.pnlMask2.Size = New System.Drawing.Size(141, 27)
        Me.pnlMask2.TabIndex = 1
        '
        'lblNowPlay
        '
        Me.lblNowPlay.AutoEllipsis = True
        Me.lblNowPlay.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNowPlay.ForeColor = System.Drawing.Color.White
        Me.lblNowPlay.Location = New System.Drawing.Point(0, 0)
        Me.lblNowPlay.Name = "lblNowPlay"
        Me.lblNowPlay.Size = New System.Drawing.Size(200, 30)
        Me.lblNowPlay.TabIndex = 2
        Me.lblNowPlay.Text = "Label1"
        Me.lblNowPlay.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblNextPlay
        '
        Me.lblNextPlay.AutoEllipsis = True
        Me.lblNextPlay.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNextPlay.ForeColor = System.Drawing.Color.White
        Me.lblNextPlay.Location = New System.Drawing.Point(81, 0)
        Me.lblNextPlay.Name = "lblNextPlay"
        Me.lblNextPlay.Size = New System.Drawing.Size(200, 30)
        Me.lblNextPlay.TabIndex = 2
        Me.lblNextPlay.Text = "Label1"
        Me.lblNextPlay.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tmrNextVideo
        '
        '
        'tmrRunningText
        '
        '
        'tmrRT2
        '
        '
        'lblRunTMAsk
        '
        Me.lblRunTMAsk.AutoEllipsis = True
        Me.lblRunTMAsk.Font = New System.Drawing.Font("Arial", 36.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRunTMAsk.ForeColor = System.Drawing.Color.White
        Me.lblRunTMAsk.Location = New System.Drawing.Point(222, 30)
        Me.lblRunTMAsk.Name = "lblRunTMAsk"
        Me.lblRunTMAsk.Size = New System.Drawing.Size(228, 60)
        Me.lblRunTMAsk.TabIndex = 0
        Me.lblRunTMAsk.Text = "RunningText"
        Me.lblRunTMAsk.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblRunTMAsk.Visible = False
        '
        'tmrGrad
        '
        Me.tmrGrad.Interval = 15
        '
        'RunningText
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(648, 100)
        Me.Controls.Add(Me.pnlMask2)
        Me.Controls.Add(Me.pnlMask1)
        Me.Controls.Add(Me.lblNextPlay)
        Me.Controls.Add(Me.lblNowPlay)
        Me.Controls.Add(Me.lblRunTMAsk)
        Me.Controls.Add(Me.lblRunningText)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "RunningText"
        Me.Opacity = 0R
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "RuningText"
        Me.TransparencyKey = System.Drawing.Color.Black
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblRunningText As System.Windows.Forms.Label
    Friend WithEvents pnlMask1 As System.Windows.Forms.Panel
    Friend WithEvents tmrAwal As System.Windows.Forms.Timer
    Friend WithEvents pnlMask2 As System.Windows.Forms.Panel
    Friend WithEvents lblNowPlay As System.Windows.Forms.Label
    Friend WithEvents lblNextPlay As System.Windows.Forms.Label
    Friend WithEvents tmrNextVideo As System.Windows.Forms.Timer
    Friend WithEvents tmrRunningText As System.Windows.Forms.Timer
    Friend WithEvents tmrRT2 As System.Windows.Forms.Timer
    Friend WithEvents lblRunTMAsk As System.Windows.Forms.Label
    Friend WithEvents tmrGrad As System.Windows.Forms.Timer
End Class
