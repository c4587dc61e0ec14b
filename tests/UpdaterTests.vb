Imports System.IO
Imports Xunit

Public Class UpdaterTests
    ' Runs ngupdate.exe in a folder of its own; the program it should start is a script that leaves a marker.
    Private Shared Function RunUpdater(withUpdate As Boolean) As Process
        ' A GUID-named folder per run keeps the two parallel runs apart.
        Dim dir = Path.Combine(Path.GetTempPath(), "ngupdate-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(dir)
        ' The assembly holding ngupdate.update is copied in as ngupdate.exe.
        File.Copy(GetType(ngupdate.update).Assembly.Location, Path.Combine(dir, "ngupdate.exe"))
        File.WriteAllText(Path.Combine(dir, "JaldaLia.exe"), "old")
        If withUpdate Then
            ' The update is a shell script that creates "started" beside itself when run; chmod
            ' makes it executable.
            File.WriteAllText(Path.Combine(dir, "JaldaLiaUpdate.exe"), "#!/bin/sh" & vbLf & "touch ""$(dirname ""$0"")/started""" & vbLf)
            Process.Start("chmod", "+x """ & Path.Combine(dir, "JaldaLiaUpdate.exe") & """").WaitForExit()
        End If
        Dim info As New ProcessStartInfo("mono", "ngupdate.exe") With {.WorkingDirectory = dir, .UseShellExecute = False}
        ' MONO_IOMAP=all lets Mono match file paths despite case and separator differences.
        info.EnvironmentVariables("MONO_IOMAP") = "all"
        Return Process.Start(info)
    End Function

    <Fact>
    Public Sub ReplacesJaldaLiaWithTheUpdateAndStartsIt_OrJustExits()
        Dim updating = RunUpdater(True), idle = RunUpdater(False)
        Assert.True(updating.WaitForExit(60000) And idle.WaitForExit(60000))
        Assert.Equal(0, updating.ExitCode + idle.ExitCode)
        Dim dir = updating.StartInfo.WorkingDirectory
        ' A one-second pause gives the started script time to leave its marker after the updater
        ' exits.
        Threading.Thread.Sleep(1000)
        Assert.False(File.Exists(Path.Combine(dir, "JaldaLiaUpdate.exe")))
        Assert.StartsWith("#!/bin/sh", File.ReadAllText(Path.Combine(dir, "JaldaLia.exe")))
        Assert.True(File.Exists(Path.Combine(dir, "started")))
        ' Without an update, JaldaLia.exe keeps its "old" text.
        Assert.Equal("old", File.ReadAllText(Path.Combine(idle.StartInfo.WorkingDirectory, "JaldaLia.exe")))
    End Sub
End Class
