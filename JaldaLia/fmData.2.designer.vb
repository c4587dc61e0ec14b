Partial Class fmData
    Inherits System.Windows.Forms.Form

    Friend WithEvents tbSearch As System.Windows.Forms.TextBox
    Friend WithEvents dgAll As System.Windows.Forms.DataGridView
    Friend WithEvents btnAdmin As System.Windows.Forms.Button
    Friend WithEvents pnlBawah As System.Windows.Forms.Panel
    Friend WithEvents btnRewind As System.Windows.Forms.Button
    Friend WithEvents pnlToolBar As System.Windows.Forms.Panel
    Friend WithEvents dgPlayList As System.Windows.Forms.DataGridView
    Friend WithEvents pnlKibod As System.Windows.Forms.Panel
    Friend WithEvents bt9 As System.Windows.Forms.Button
    Friend WithEvents bt8 As System.Windows.Forms.Button
    Friend WithEvents btV As System.Windows.Forms.Button
    Friend WithEvents bt7 As System.Windows.Forms.Button
    Friend WithEvents btA As System.Windows.Forms.Button
    Friend WithEvents bt6 As System.Windows.Forms.Button
    Friend WithEvents btB As System.Windows.Forms.Button
    Friend WithEvents bt5 As System.Windows.Forms.Button
    Friend WithEvents btC As System.Windows.Forms.Button
    Friend WithEvents bt4 As System.Windows.Forms.Button
    Friend WithEvents btD As System.Windows.Forms.Button
    Friend WithEvents bt3 As System.Windows.Forms.Button
    Friend WithEvents btE As System.Windows.Forms.Button
    Friend WithEvents bt2 As System.Windows.Forms.Button
    Friend WithEvents btF As System.Windows.Forms.Button

End Class
