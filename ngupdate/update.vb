''' <summary>
''' Scrolls a label for 200 timer ticks, then replaces JaldaLia.exe in the startup folder with
''' JaldaLiaUpdate.exe, starts it and exits. The load handler starts the timer, and each tick either
''' advances the shared counter hitung or, once it reaches 200, stops the timer and performs the
''' swap.
''' </summary>
Public Class update

    Dim hitung As Integer = 0

    Private Sub update_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        tmrUpdate.Start()
    End Sub

    Private Sub tmrUpdate_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrUpdate.Tick
        If hitung < 200 Then
            hitung += 1
            ' Rotates the text left by one character, so "abc" becomes "bca".
            Label1.Text = Microsoft.VisualBasic.Right(Label1.Text, Label1.Text.Length - 1) + Microsoft.VisualBasic.Left(Label1.Text, 1)
        Else
            Try
                ' Stopped first so the swap runs only once, since hitung stays at 200.
                tmrUpdate.Stop()
                If System.IO.File.Exists(Application.StartupPath + "\JaldaLiaUpdate.exe") Then
                    If System.IO.File.Exists(Application.StartupPath + "\JaldaLia.exe") Then
                        System.IO.File.Delete(Application.StartupPath + "\JaldaLia.exe")
                        System.Threading.Thread.Sleep(100)
                    End If
                    ' RenameFile takes a bare name and fails if JaldaLia.exe exists, hence the
                    ' delete above.
                    My.Computer.FileSystem.RenameFile(Application.StartupPath + "\JaldaLiaUpdate.exe", "JaldaLia.exe")
                    System.Threading.Thread.Sleep(100)
                    System.IO.File.Delete(Application.StartupPath + "\JaldaLiaUpdate.exe")
                    System.Threading.Thread.Sleep(100)
                    Process.Start(Application.StartupPath + "\JaldaLia.exe")
                    Application.Exit()
                Else
                    ' With no update file present there is nothing to swap, so the program just
                    ' exits.
                    Application.Exit()
                End If
            Catch ex As Exception
                MsgBox(ex.ToString())
                Application.Exit()
            End Try
        End If
    End Sub
End Class
