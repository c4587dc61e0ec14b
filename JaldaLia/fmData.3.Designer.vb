Partial Class fmData
    Inherits System.Windows.Forms.Form

    Friend WithEvents bt1 As System.Windows.Forms.Button
    Friend WithEvents btG As System.Windows.Forms.Button
    Friend WithEvents bt0 As System.Windows.Forms.Button
    Friend WithEvents btH As System.Windows.Forms.Button
    Friend WithEvents btZ As System.Windows.Forms.Button
    Friend WithEvents btI As System.Windows.Forms.Button
    Friend WithEvents btY As System.Windows.Forms.Button
    Friend WithEvents btJ As System.Windows.Forms.Button
    Friend WithEvents btX As System.Windows.Forms.Button
    Friend WithEvents btK As System.Windows.Forms.Button
    Friend WithEvents btW As System.Windows.Forms.Button
    Friend WithEvents btL As System.Windows.Forms.Button
    Friend WithEvents btM As System.Windows.Forms.Button
    Friend WithEvents btU As System.Windows.Forms.Button
    Friend WithEvents btGaris As System.Windows.Forms.Button
    Friend WithEvents btT As System.Windows.Forms.Button
    Friend WithEvents btKutip As System.Windows.Forms.Button
    Friend WithEvents btS As System.Windows.Forms.Button
    Friend WithEvents btSpasi As System.Windows.Forms.Button
    Friend WithEvents btR As System.Windows.Forms.Button
End Class
