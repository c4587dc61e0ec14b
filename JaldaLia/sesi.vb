''' <summary>
''' Gates a song download behind a four-digit session code. ceksesi draws the code, keeps it with
''' the download target, and opens a web page whose query string carries the code; the confirm
''' button compares the typed text against it. While shown, the form covers fmData and disables
''' Background, fmData and Player, and closing re-enables them.
''' </summary>
Public Class sesi

    Dim sesinya As String = ""
    Dim target As String = ""

    Private Sub sesi_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        My.Forms.Background.Enabled = True
        My.Forms.fmData.Enabled = True
        My.Forms.Player.Enabled = True
    End Sub

    Sub ceksesi(ByVal alamatna As String)
        tbSesi.Text = ""
        '<<< Session generator
        Dim randomBytes(0) As Byte
        Dim randomChars As Char()
        Dim ranchar As String
        Dim i As Integer
        randomChars = {"0"c, "1"c, "2"c, "3"c, "4"c, "5"c, "6"c, "7"c, "8"c, "9"c}
        ranchar = ""

        Using randomNumber As System.Security.Cryptography.RandomNumberGenerator = System.Security.Cryptography.RandomNumberGenerator.Create()
            ' Builds four digits, one random byte each, e.g. bytes 3, 17, 42, 249 give "3729".
            For i = 0 To 3
                Do
                    randomNumber.GetBytes(randomBytes)
                Loop While randomBytes(0) >= 256 - (256 Mod randomChars.Length)
                ranchar &= randomChars(randomBytes(0) Mod randomChars.Length)
            Next
        End Using
        sesinya = ranchar
        target = alamatna
        Try
            wbWin.ScriptErrorsSuppressed = True
            wbWin.Url = New Uri("http://adf.ly/ADFLY_ACCOUNT_ID/session-host.example/sesi.php?sesi=" & sesinya)
        Catch : End Try
    End Sub

    Private Sub btnConfirmSesi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnConfirmSesi.Click
        ' Compares against the code from the latest ceksesi call.
        If tbSesi.Text = sesinya Then
            My.Forms.Background.ndonlodLagu(target)
        Else
            MsgBox("Session not valid or already expired." & vbCrLf & "Get personal licensi to avoid session check...")
        End If
        ' Closes on either outcome, which runs FormClosing and re-enables the other forms.
        Me.Close()
    End Sub

    Private Sub sesi_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Shown
        Me.Left = My.Forms.fmData.Left
        Me.Top = My.Forms.fmData.Top
        Me.Height = My.Forms.fmData.Height
        Me.Width = My.Forms.fmData.Width
        lblPetunjuk.Left = btnConfirmSesi.Right + 10
        lblPetunjuk.Width = Me.Width - Label1.Width - tbSesi.Width - btnConfirmSesi.Width - 50
        lblPetunjuk.Top = 5
        wbWin.Top = lblPetunjuk.Bottom + 5
        wbWin.Left = 10
        wbWin.Width = Me.Width - 20
        wbWin.Height = Me.Height - lblPetunjuk.Height - 20
        My.Forms.Background.Enabled = False
        My.Forms.fmData.Enabled = False
        My.Forms.Player.Enabled = False
        Me.Opacity = 1
    End Sub
End Class
