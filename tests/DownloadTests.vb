Imports System.IO
Imports System.Net
Imports System.Threading
Imports JaldaLia.My
Imports Xunit

' The song server can't be had: a listener on 127.0.0.1 serves the download list's targets.
<Collection("JaldaLia")>
Public Class DownloadTests
    Private Shared Sub Serve(listener As HttpListener, song As Byte())
        While listener.IsListening
            Try
                Dim context = listener.GetContext()
                context.Response.ContentLength64 = song.Length
                Dim pause = If(context.Request.Url.AbsolutePath.Contains("slow"), 200, 0)
                For i = 0 To song.Length - 1 Step 4096
                    context.Response.OutputStream.Write(song, i, Math.Min(4096, song.Length - i))
                    Thread.Sleep(pause)
                Next
                context.Response.Close()
            Catch ex As Exception
            End Try
        End While
    End Sub

    <Fact>
    Public Sub ADownloadFetchesTheSong_ACancelLeavesItReadyWithNoFile()
        Dim song = File.ReadAllBytes(JaldaLiaApp.Clip("Lagu Satu_Penyanyi A_Indonesia_Pop.mp4"))
        Dim listener As New HttpListener
        listener.Prefixes.Add("http://127.0.0.1:18090/")
        listener.Start()
        Dim server As New Thread(Sub() Serve(listener, song)) With {.IsBackground = True}
        server.Start()
        Using New JaldaLiaApp()
        End Using
        Dim download = Path.Combine(JaldaLiaApp.Folder, "JaldaLia", "Download")
        For Each old In Directory.GetFiles(download)
            File.Delete(old)
        Next
        File.AppendAllText(Path.Combine(JaldaLiaApp.Folder, "JaldaLia", "Data", "download.jaldaLia"),
                           "Cepat_Penyanyi C_Jawa_Dangdut" & vbTab & "Ready" & vbTab & "http://127.0.0.1:18090/cepat" & vbLf &
                           "Lambat_Penyanyi D_Sunda_Pop" & vbTab & "Ready" & vbTab & "http://127.0.0.1:18090/slow" & vbLf)
        Using app As New JaldaLiaApp(fresh:=False)
            Assert.Contains("Jawa", app.Ui(Function() MyProject.Forms.fmData.cbBahasaD.Items.Cast(Of String).ToList()))
            app.Ui(Sub() MyProject.Forms.Background.ndonlodLagu("http://127.0.0.1:18090/cepat"))
            Assert.True(app.Ui(Function() MyProject.Forms.Background.donlodInprogress))
            Assert.True(app.WaitFor(Function() MyProject.Forms.Background.cfg.dtDownload.Rows(0)(1).ToString = "Complete"))
            Assert.Equal(song, File.ReadAllBytes(Path.Combine(download, "Cepat_Penyanyi C_Jawa_Dangdut.lvf")))

            app.Ui(Sub() MyProject.Forms.Background.ndonlodLagu("http://127.0.0.1:18090/slow"))
            Assert.True(app.WaitFor(Function() MyProject.Forms.Background.cfg.dtDownload.Rows(1)(1).ToString.EndsWith(" %")))
            app.Ui(Sub() MyProject.Forms.Background.dwc.CancelAsync())
            Assert.True(app.WaitFor(Function() Not MyProject.Forms.Background.donlodInprogress))
            Assert.Equal("Ready", app.Ui(Function() MyProject.Forms.Background.cfg.dtDownload.Rows(1)(1)))
            Assert.False(File.Exists(Path.Combine(download, "Lambat_Penyanyi D_Sunda_Pop.lvf")))
        End Using
        listener.Stop()
    End Sub
End Class
