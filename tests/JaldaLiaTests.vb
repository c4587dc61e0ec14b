Imports System.IO
Imports System.Windows.Forms
Imports Xunit
Imports JaldaLia.My

<Collection("JaldaLia")>
Public Class JaldaLiaTests

    <Fact>
    Public Sub AddedSongsAreListed_DoubleClickQueuesOne_PlayerPlaysIt()
        Dim one = JaldaLiaApp.Clip("Lagu Satu_Penyanyi A_Indonesia_Pop.mp4"), two = JaldaLiaApp.Clip("Song Two_Singer B_English_Rock.avi")
        Using app As New JaldaLiaApp()
            app.Ui(Sub()
                       MyProject.Forms.fmData.parseFile(one)
                       MyProject.Forms.fmData.parseFile(two)
                   End Sub)
            Assert.Equal(2, app.Ui(Function() MyProject.Forms.fmData.dgAll.RowCount))
            Dim row = app.Ui(Function() MyProject.Forms.fmData.dgAll.Rows.Cast(Of DataGridViewRow).First(Function(r) r.Cells(6).Value = two).Index)
            app.Ui(Sub() JaldaLiaApp.Raise(MyProject.Forms.fmData, "dgAll_CellContentDoubleClick", MyProject.Forms.fmData.dgAll, New DataGridViewCellEventArgs(1, row)))
            Assert.True(app.WaitFor(Function() MyProject.Forms.Player.playerRun AndAlso MyProject.Forms.Player.nowPlayPath = two))
            Assert.Equal("Song Two - Singer B", app.Ui(Function() MyProject.Forms.fmData.lagiRun(0)(1) & " - " & MyProject.Forms.fmData.lagiRun(0)(2)))
            Assert.Contains(JaldaLiaApp.Mplayers(), Function(commandLine) commandLine.StartsWith("mplayer -wid") And commandLine.EndsWith(two))
        End Using
    End Sub
End Class
