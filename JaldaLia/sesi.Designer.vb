<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class sesi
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
        Me.tbSesi = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btnConfirmSesi = New System.Windows.Forms.Button()
        Me.lblPetunjuk = New System.Windows.Forms.Label()
        Me.wbWin = New System.Windows.Forms.WebBrowser()
        Me.SuspendLayout()
        '
        'tbSesi
        '
        Me.tbSesi.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbSesi.Location = New System.Drawing.Point(105, 14)
        Me.tbSesi.Name = "tbSesi"
        Me.tbSesi.Size = New System.Drawing.Size(141, 26)
        Me.tbSesi.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(12, 14)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(87, 20)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Session ID"
        '
        'btnConfirmSesi
        '
        Me.btnConfirmSesi.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnConfirmSesi.Location = New System.Drawing.Point(264, 7)
        Me.btnConfirmSesi.Name = "btnConfirmSesi"
        Me.btnConfirmSesi.Size = New System.Drawing.Size(155, 41)
        Me.btnConfirmSesi.TabIndex = 2
        Me.btnConfirmSesi.Text = "Confirm"
        Me.btnConfirmSesi.UseVisualStyleBackColor = True
        '
        'lblPetunjuk
        '
        Me.lblPetunjuk.BackColor = System.Drawing.Color.Transparent
        Me.lblPetunjuk.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPetunjuk.ForeColor = System.Drawing.Color.White
        Me.lblPetunjuk.Location = New System.Drawing.Point(7, 51)
        Me.lblPetunjuk.Name = "lblPetunjuk"
        Me.lblPetunjuk.Size = New System.Drawing.Size(731, 54)
        Me.lblPetunjuk.TabIndex = 3
        Me.lblPetunjuk.Text = "(Pada jedela explorer yang terbuka, tunggu sampai sampai tombol ""SKIP ADD"" muncul" & _
            ". Kemudian klik tombol ""SKIP ADD"" dan masukkan nomor session id pada text box di " & _
            "atas dan klik tombol ""Confirm"")"
        Me.lblPetunjuk.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'wbWin
        '
        Me.wbWin.Location = New System.Drawing.Point(12, 192)
        Me.wbWin.MinimumSize = New System.Drawing.Size(20, 20)
        Me.wbWin.Name = "wbWin"
        Me.wbWin.Size = New System.Drawing.Size(726, 291)
        Me.wbWin.TabIndex = 4
        '
        'sesi
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.ControlDarkDark
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(750, 537)
        Me.Controls.Add(Me.wbWin)
        Me.Controls.Add(Me.lblPetunjuk)
        Me.Controls.Add(Me.btnConfirmSesi)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.tbSesi)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "sesi"
        Me.Opacity = 0R
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "sesi"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents tbSesi As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnConfirmSesi As System.Windows.Forms.Button
    Friend WithEvents lblPetunjuk As System.Windows.Forms.Label
    Friend WithEvents wbWin As System.Windows.Forms.WebBrowser
End Class
