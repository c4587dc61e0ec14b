Option Strict Off
Option Explicit On

Partial Public Class fmData
    Inherits System.Windows.Forms.Form

#Region "Designer Events"

    Private Sub fmData_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Ends the whole application, so any other open forms close along with this window. Mono's
        ' Application.Exit raises this event again, hence not from inside Application.Exit.
        If e.CloseReason <> CloseReason.ApplicationExitCall Then Application.Exit()
    End Sub

    Private Sub fmData_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Sets the culture for this thread, so number and date formatting after this follows US
        ' rules whatever the Windows settings are.
        My.Application.ChangeCulture("en-US")
    End Sub

#End Region

    Private Sub fmData_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        Me.SetStyle(ControlStyles.OptimizedDoubleBuffer, True)
        ' Width / 20 gives a Double here, and Option Strict Off converts it to Integer with
        ' banker's rounding: 1030 gives 51.5 and then 52, while 1010 gives 50.5 and then 50.
        lbrTombol = Me.Width / 20

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdmin.Click
        If mnPasswordProtected.Checked Then
            ' The typed word is compared with the password in config row 19, both upper-cased, so
            ' any casing of it opens the menu; a wrong word does nothing and shows no message.
            If tbSearch.Text.ToUpper = Background.cfg.dtConfig.Rows(19)(1).ToString.ToUpper Then mnUtama.Show(Me.Left + pnlAdmin.Left + lblAdmin.Left, pnlAdmin.Top + lblAdmin.Top - mnUtama.Height)
        Else
            mnUtama.Show(Me.Left + pnlAdmin.Left + lblAdmin.Left, pnlAdmin.Top + lblAdmin.Top - mnUtama.Height)
        End If
    End Sub
End Class
