' Makes sure a desktop shortcut points at this program's executable, using late-bound
' WScript.Shell COM calls, and silently ignores any error.
Option Explicit On

Imports System.Windows.Forms


Module DesktopShortcut
    Sub CreateShortcut()
        Try
            Dim shl As Object
            Dim lnk As Object
            shl = CreateObject("WScript.Shell")
            lnk = shl.CreateShortcut(My.Computer.FileSystem.SpecialDirectories.Desktop + "\" + Application.ProductName + ".lnk")
            ' A newly created shortcut has an empty target, so it always fails this comparison and
            ' gets saved.
            If lnk.TargetPath <> Application.StartupPath + "\" + Application.ProductName + ".exe" Then
                lnk.TargetPath = Application.StartupPath + "\" + Application.ProductName + ".exe"
                lnk.WindowStyle = 1
                lnk.Save()
            End If
        Catch
        End Try
    End Sub
End Module
