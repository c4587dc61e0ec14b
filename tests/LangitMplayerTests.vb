Imports System.IO
Imports Xunit

''' <summary>
''' These tests are outside the JaldaLia collection: they start Example.exe in their own mono
''' processes and share nothing with the program's forms.
''' </summary>
Public Class LangitMplayerTests
    ' Runs the library's example (New LangitMplayer.LangitMplayer()) with the given temp folder.
    Private Shared Function Run(program As String, args As String, temp As String) As String
        Dim info As New ProcessStartInfo(program, args) With {.UseShellExecute = False, .RedirectStandardOutput = True, .RedirectStandardError = True}
        ' TMPDIR makes the child's temp folder the given one, so each run unpacks there.
        info.EnvironmentVariables("TMPDIR") = temp
        ' MONO_IOMAP=all lets Mono match paths without regard to case or backslashes.
        info.EnvironmentVariables("MONO_IOMAP") = "all"
        Using p = Process.Start(info)
            ' Standard error is read in the background while standard output is read to its end,
            ' so neither full pipe can stall the child.
            Dim err = p.StandardError.ReadToEndAsync()
            Dim output = p.StandardOutput.ReadToEnd()
            p.WaitForExit()
            Return output & err.Result
        End Using
    End Function

    Private Shared Function FreshTemp() As String
        ' A new folder named by a GUID means no files from an earlier run are already there.
        Dim dir = Path.Combine(Path.GetTempPath(), "lmp-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(dir)
        Return dir
    End Function

    Private Shared ReadOnly Example As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Example.exe")

    <Fact>
    Public Sub UnpacksTheToolsAndTheWebHostIntoTheTempFolder()
        Dim temp = FreshTemp()
        Run("mono", Example, temp)
        For Each name In {"LangitMplayer.exe", "langitff.exe", "LangitWebHost/Web.config", "LangitWebHost/bin/WebApplication1.dll", "IIS Express/iisexpress.exe", "logoRec.png", "silangit.flv", "FileNotFound.wmv", "mplayer/subfont.ttf", "langitDB.csv"}
            Assert.True(File.Exists(Path.Combine(temp, name)), name)
        Next
        ' The host config points its physicalPath at the LangitWebHost folder unpacked into this
        ' temp folder.
        Assert.Contains("physicalPath=""" & temp & "/LangitWebHost""", File.ReadAllText(Path.Combine(temp, "LangitHost.config")))
        Dim clip = Path.Combine(temp, "clip.avi")
        ' The unpacked langitff.exe makes a 1-second test clip, and the unpacked LangitMplayer.exe
        ' must then report its length.
        Run("mono", Path.Combine(temp, "langitff.exe") & " -v error -f lavfi -i testsrc=d=1:s=160x120 -y " & clip, temp)
        Assert.Contains("ID_LENGTH=1", Run("mono", Path.Combine(temp, "LangitMplayer.exe") & " -identify -frames 0 -vo null -ao null " & clip, temp))
    End Sub

    <Fact>
    Public Sub ASecondConstructionLeavesTheExistingFilesAlone()
        Dim temp = FreshTemp()
        Run("mono", Example, temp)
        ' Three unpacked files are overwritten with "mine"; after a second run each must still
        ' read "mine".
        File.WriteAllText(Path.Combine(temp, "LangitHost.config"), "mine")
        File.WriteAllText(Path.Combine(temp, "silangit.flv"), "mine")
        File.WriteAllText(Path.Combine(temp, "LangitWebHost", "Default.aspx"), "mine")
        Run("mono", Example, temp)
        For Each name In {"LangitHost.config", "silangit.flv", "LangitWebHost/Default.aspx"}
            Assert.Equal("mine", File.ReadAllText(Path.Combine(temp, name)))
        Next
    End Sub
End Class
