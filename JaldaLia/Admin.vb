''' <summary>
''' Contributes no members, fields or behaviour; the class body is empty.
''' </summary>
Public Class Admin

End Class
