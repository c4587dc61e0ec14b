Imports System.Runtime.InteropServices

Partial Public Class fmData
    Inherits System.Windows.Forms.Form

#Region "HitCur"
    Private Sub mnVocalRemover_Click(sender As Object, e As EventArgs) Handles mnVocalRemover.Click
        ' Checked removes the singer's voice; unchecked restores the original sound.
        If mnVocalRemover.Checked = True Then
            Player.vocRemover()
        Else
            Player.vocRemoverReset()
        End If
    End Sub
#End Region

    Friend NotInheritable Class NativeMethods
        ' mciSendString sends a command string to an MCI (Media Control Interface) device

        Private Sub New()
        End Sub

        ''' <summary>
        ''' CharSet.Unicode makes the marshaller bind mciSendStringW and pass UTF-16 strings; a
        ''' nonzero return is an MCI error code.
        ''' </summary>
        <DllImport("winmm.dll", EntryPoint:="mciSendString", CharSet:=CharSet.Unicode)>
        Friend Shared Function mciSendString(command As String, buffer As String, bufferSize As Integer, hwndCallback As IntPtr) As Integer
        End Function
    End Class
End Class
