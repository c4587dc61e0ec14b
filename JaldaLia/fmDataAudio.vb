' The Audio menu's filters (Volume MAX, resampling, sub-woofer, extra stereo, noise removal, headphone),
' its vocal remover and Remote DB Location. Each filter goes into Player's option fields and is applied to
' the playing song through Player.aplyFilter.
Partial Public Class fmData

    Private Sub mnVolMax_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnVolMax10.Click, mnVolMax50.Click, mnVolMax100.Click, mnVolMax200.Click, mnVolMax300.Click, mnVolMax500.Click, mnVolMax1000.Click
        mnVolMakTB.Text = Val(sender.Text).ToString
        Player.aplyFilter()
    End Sub

    Private Sub mnVolMakTB_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles mnVolMakTB.TextChanged
        ' Also raised by InitializeComponent, before the form exists.
        If Not Created OrElse Not IsNumeric(mnVolMakTB.Text) Then Return
        Player.softVolMax = "-softvol-max " & CInt(mnVolMakTB.Text) & " "
        For Each item In {mnVolMax10, mnVolMax50, mnVolMax100, mnVolMax200, mnVolMax300, mnVolMax500, mnVolMax1000}
            item.Checked = Val(item.Text) = CInt(mnVolMakTB.Text)
        Next
    End Sub

    Private Sub mnSR_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnSROri.Click, mnSR441.Click, mnSR480.Click, mnSR960.Click, mnSR1920.Click, mnSR3200.Click
        For Each item In {mnSROri, mnSR441, mnSR480, mnSR960, mnSR1920, mnSR3200}
            item.Checked = item Is sender
        Next
        Player.resampleRate = If(sender Is mnSROri, "", "-srate " & Val(sender.Text) & " ")
        Player.aplyFilter()
    End Sub

    Private Sub mnEfekAudio_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnVSubWoofer.Click, mnExtraStereo.Click, mnRemoveNoise.Click
        Player.subWofer = If(mnVSubWoofer.Checked, "-af-add sub ", "")
        Player.extraStereo = If(mnExtraStereo.Checked, "-af-add extrastereo ", "")
        Player.removeNoise = If(mnRemoveNoise.Checked, "-af-add sinesuppress ", "")
        Player.aplyFilter()
    End Sub

    ' One headphone profile at a time; unchecking the chosen one turns it off.
    Private Sub mnHeadphone_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnHeadphoneDefault.Click, mnHeadphoneCmoy.Click, mnHeadphoneJMeier.Click
        Dim menu = {mnHeadphoneDefault, mnHeadphoneCmoy, mnHeadphoneJMeier}
        For Each item In menu
            If item IsNot sender Then item.Checked = False
        Next
        Player.headphoneImprove = If(sender.Checked, "-af-add bs2b=profile=" & {"default", "cmoy", "jmeier"}(Array.IndexOf(menu, sender)) & " ", "")
        Player.aplyFilter()
    End Sub

    Private Sub mnRemoteDBLoc_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnRemoteDBLoc.Click
        Dim dlg As New OpenFileDialog With {.Filter = "JaldaLia DB|*.jaldaLia;*.JaldaLia|*.*|*.*", .InitialDirectory = Application.StartupPath & "\JaldaLia\Data"}
        If dlg.ShowDialog = DialogResult.OK Then
            Background.cfg.dtConfig.Rows(32)(1) = dlg.FileName
            mnPathRemoteDB.Text = Path.GetFileName(dlg.FileName)
            ' Remote DB on: its click handler loads the file (a click turns the checked item on again).
            If mnRemoteDB.Checked Then
                mnRemoteDB.Checked = False
                mnRemoteDB.PerformClick()
            End If
        End If
    End Sub

    Private Sub mnVocalRemover_Click(sender As Object, e As EventArgs) Handles mnVocalRemover.Click
        ' Checked removes the singer's voice; unchecked restores the original sound.
        If mnVocalRemover.Checked = True Then
            Player.vocRemover()
        Else
            Player.vocRemoverReset()
        End If
    End Sub
End Class
