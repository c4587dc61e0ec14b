Imports System.IO
Imports System.Net
Imports System.Text.RegularExpressions
Imports Xunit

' Serves the built 001 site through the IIS Express stand-in (stubs/webhost/start), its temp folder a fresh one.
Public Class WebHostFixture
    Implements IDisposable
    ''' <summary>
    ''' A fresh folder per fixture; the host gets it as TMPDIR, and Command reads the command file
    ''' from it.
    ''' </summary>
    Public ReadOnly Temp As String = Path.Combine(Path.GetTempPath(), "web-" & Guid.NewGuid().ToString("N"))
    Public ReadOnly Root As String = "http://127.0.0.1:18080/"
    Private ReadOnly host As Process

    Public Sub New()
        Directory.CreateDirectory(Temp)
        ' The start script is found four folders above the test's base directory.
        Dim start = Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "../../../../stubs/webhost/start"))
        ' setsid gives the host its own session, whose id is the started process's id, so Dispose
        ' can end the whole session with pkill -s.
        Dim info As New ProcessStartInfo("setsid", start) With {.UseShellExecute = False}
        info.EnvironmentVariables("TMPDIR") = Temp
        info.EnvironmentVariables("JALDALIA_WEB_PORT") = "18080"
        host = Process.Start(info)
        ' Up to 60 attempts 500 ms apart, about 30 seconds; only WebException is retried, and
        ' after the last failure the constructor returns anyway.
        For i = 1 To 60
            Try
                Fetch("Default.aspx")
                Exit For
            Catch ex As WebException
                Threading.Thread.Sleep(500)
            End Try
        Next
    End Sub

    Public Function Fetch(page As String) As String
        Using client As New WebClient()
            Return client.DownloadString(Root & page)
        End Using
    End Function

    ' Posts the page's form back as a browser does when the named image button (or a changed text box) is used.
    Public Function Post(page As String, fields As String) As String
        ' Every hidden field whose name starts with two underscores is copied, escaped, from a
        ' fresh GET into the body; fields must come already encoded, as in
        ' "BTNext.x=3&BTNext.y=4".
        Dim form = Fetch(page)
        Dim body = fields
        For Each m As Match In Regex.Matches(form, "name=""(__\w+)"" id=""\w+"" value=""([^""]*)""")
            body &= "&" & m.Groups(1).Value & "=" & Uri.EscapeDataString(m.Groups(2).Value)
        Next
        Using client As New WebClient()
            client.Headers(HttpRequestHeader.ContentType) = "application/x-www-form-urlencoded"
            Return client.UploadString(Root & page, body)
        End Using
    End Function

    ''' <summary>
    ''' Throws if no command has been written yet.
    ''' </summary>
    Public Function Command() As String
        Return File.ReadAllText(Path.Combine(Temp, "langitInstruksi.txt"))
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        Process.Start("pkill", "-TERM -s " & host.Id).WaitForExit()
    End Sub
End Class

Public Class WebRemoteTests
    Implements IClassFixture(Of WebHostFixture)
    ''' <summary>
    ''' One host serves every test of this class, so each assertion reads the command the latest
    ''' request wrote.
    ''' </summary>
    Private ReadOnly web As WebHostFixture

    Public Sub New(fixture As WebHostFixture)
        web = fixture
    End Sub

    <Fact>
    Public Sub RemoteButtonsWriteTheirCommand_PlayPauseFlipsItsImage()
        web.Post("Default.aspx", "BTNext.x=3&BTNext.y=4")
        Assert.Equal("3", web.Command())
        Dim page = web.Post("Default.aspx", "BTPlayPause.x=1&BTPlayPause.y=1")
        Assert.Equal("2", web.Command())
        ' The returned page shows the play/pause button's image after the toggle.
        Assert.Matches("id=""BTPlayPause"" src=""Resources/Pause.png""", page)
        web.Post("Default.aspx", "BTSharp.x=1&BTSharp.y=1")
        Assert.Equal("12", web.Command())
    End Sub

    <Fact>
    Public Sub PlaylistListsCollectionAndQueue_AndALinkAddsItsSong()
        ' The collection file alternates title and path, comma-separated; the playlist file lists
        ' titles.
        File.WriteAllText(Path.Combine(web.Temp, "langitKoleksi.txt"), "Song One,/music/one.mp4,Rock & Roll #2,/music/rock & roll #2.avi")
        File.WriteAllText(Path.Combine(web.Temp, "langitPlaylist.txt"), "Queued A,Queued B")
        Dim page = web.Fetch("playlist.aspx")
        ' The href is HTML-encoded in the page, so it is decoded before being requested.
        Dim link = WebUtility.HtmlDecode(Regex.Match(page, "id=""hl2"" href=""([^""]+)"">Rock & Roll #2<").Groups(1).Value)
        Assert.StartsWith("?perintah=tambah", link)
        Assert.Contains(">Queued B<", page)
        ' Two collection entries give no third link.
        Assert.DoesNotContain("id=""hl3""", page)
        ' The ampersand, hash and spaces of the path and title reach the command whole.
        web.Fetch("playlist.aspx" & link)
        ' The command carries the path, then the title, comma-separated.
        Assert.Equal("/music/rock & roll #2.avi,Rock & Roll #2", web.Command())
    End Sub

    <Fact>
    Public Sub SearchShowsItsLabelAndWritesTheCommand_OtherButtonsWriteTheirCodes()
        Dim page = web.Post("playlist.aspx", "tbSearch=love")
        Assert.Equal("d4r4mlove", web.Command())
        Assert.Contains("Search : love", page)
        Assert.Contains("id=""ibHapusCari""", page)
        ' A search whose command can't be written (here a folder stands in the file's place) still shows its page.
        Dim command = Path.Combine(web.Temp, "langitInstruksi.txt")
        File.Delete(command)
        ' A folder with the command file's name makes the write fail.
        Directory.CreateDirectory(command)
        Assert.Contains("Search : hello", web.Post("playlist.aspx", "tbSearch=hello"))
        Directory.Delete(command)
        For Each button In {"ibHapusCari=1001", "ibPopular=200", "ibRecent=201", "ibKosong=1002"}
            Dim parts = button.Split("="c)
            ' Each image button is posted to a page whose query carries a search, and must write
            ' its own code.
            web.Post("playlist.aspx?perintah=carilove", parts(0) & ".x=1&" & parts(0) & ".y=1")
            Assert.Equal(parts(1), web.Command())
        Next
        ' The hLast link is read from the playlist page and followed.
        web.Fetch(Regex.Match(web.Fetch("playlist.aspx"), "id=""hLast"" href=""([^""]+)""").Groups(1).Value)
        Assert.Equal("304", web.Command())
    End Sub
End Class
