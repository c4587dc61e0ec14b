' Prepares the temporary folder the player runs from. On construction it writes embedded resources
' there and starts some of them as hidden processes, skipping each step whose target output
' already exists. Executables go through WriteResourceFile, which writes only missing or changed
' bytes; the video, image, font and CSV resources are written once and never refreshed. The
' constructor handles the player, converter and data files first, then iisCopy and hostConfigCopy,
' and after a half-second pause, webHostCopy; the started processes are not awaited.
Imports System.IO
Imports System.Linq

Public Class LangitMplayer

    ' Langit MPlayer V 1.0.0.1
    Sub New()
        ' Set before every other step, so the rest of construction runs under the en-US culture.
        My.Application.ChangeCulture("en-US")

        ' GetTempPath ends with a directory separator, so names are appended by plain
        ' concatenation.
        Dim dirTemp As String = Path.GetTempPath
        Dim strSilangit As String = Path.GetTempPath + "silangit.flv"
        Dim strFileNotFound As String = Path.GetTempPath + "FileNotFound.wmv"
        Dim subFontTemp As String = Path.GetTempPath + "mplayer\subfont.ttf"
        Dim MPlDirTemp As String = Path.GetTempPath + "mplayer"
        Dim dbFileTemp As String = Path.GetTempPath + "langitDB.csv"

        ' Each step has its own Try, so a failure shows the exception text in a message box and
        ' the remaining steps still run.
        Try
            ' The check is for LangitMplayer.exe while LMP.exe is what gets written and run, so
            ' this step repeats on every construction until that file appears.
            If File.Exists(dirTemp + "LangitMplayer.exe") = False Then
                WriteResourceFile(dirTemp + "LMP.exe", My.Resources.LMP)
                Dim commandPlayerCopy As New Process
                commandPlayerCopy.StartInfo.FileName = dirTemp + "LMP.exe"
                commandPlayerCopy.StartInfo.UseShellExecute = False
                commandPlayerCopy.StartInfo.CreateNoWindow = True
                commandPlayerCopy.StartInfo.Arguments = "-y"
                commandPlayerCopy.Start()
                ' The unpacking goes on after its handle is released.
                commandPlayerCopy.Dispose()

            End If
        Catch ex As Exception
            MsgBox("Gagal Mengcopy LangitMplayer" + ex.ToString)
        End Try
        Try
            If File.Exists(dirTemp + "langitff.exe") = False Then
                WriteResourceFile(dirTemp + "lff.exe", My.Resources.lff)

                Dim commandffConverterCopy As New Process
                commandffConverterCopy.StartInfo.FileName = dirTemp + "lff.exe"
                commandffConverterCopy.StartInfo.UseShellExecute = False
                commandffConverterCopy.StartInfo.CreateNoWindow = True
                commandffConverterCopy.StartInfo.Arguments = "-y"
                commandffConverterCopy.Start()
                commandffConverterCopy.Dispose()
            End If
        Catch ex As Exception
            MsgBox("Gagal Mengcopy LangitMplayer" + ex.ToString)
        End Try
        Try
            If File.Exists(dirTemp + "logoRec.png") = False Then
                My.Resources.logoRec.Save(dirTemp + "logoRec.png")
            End If
        Catch ex As Exception
            MsgBox("Gagal Mengcopy logoRec.png converter" + ex.ToString)
        End Try

        Try
            If File.Exists(strSilangit) = False Then
                File.WriteAllBytes(strSilangit, My.Resources.silangit)
            End If
        Catch ex As Exception
            MsgBox("Gagal Mengcopy Video Start ke temporary path" + ex.ToString)
        End Try
        Try
            If File.Exists(strFileNotFound) = False Then
                File.WriteAllBytes(strFileNotFound, My.Resources.FileNotFound)
            End If
        Catch ex As Exception
            MsgBox("Gagal Mengcopy Video Start ke temporary path" + ex.ToString)
        End Try
        ' Failures in this step and the next two are swallowed silently, with no message.
        Try
            ' This must come before the font write below, since File.WriteAllBytes does not create
            ' missing folders.
            If Directory.Exists(MPlDirTemp) = False Then
                Directory.CreateDirectory(MPlDirTemp)
            End If
        Catch ex As Exception

        End Try
        Try
            If File.Exists(subFontTemp) = False Then
                File.WriteAllBytes(subFontTemp, My.Resources.subfont)
            End If
        Catch ex As Exception

        End Try
        Try
            If File.Exists(dbFileTemp) = False Then
                File.WriteAllBytes(dbFileTemp, My.Resources.langitDB)
            End If
        Catch ex As Exception

        End Try


        ' These calls are not wrapped in Try, so an exception here escapes the constructor.
        iisCopy()
        hostConfigCopy()
        ' The processes started earlier are not awaited; this fixed pause is the only delay before
        ' webHostCopy.
        Threading.Thread.Sleep(500)
        webHostCopy()
    End Sub
    Sub iisCopy()
        ' The extractor runs only while iisexpress.exe is absent from the IIS Express subfolder.
        If File.Exists(Path.GetTempPath + "IIS Express\iisexpress.exe") = False Then
            Dim iisPath = Path.GetTempPath + "langitIISE.exe"
            WriteResourceFile(iisPath, My.Resources.langitIISE)

            Dim langitIISE As New Process

            langitIISE.StartInfo.FileName = iisPath
            langitIISE.StartInfo.UseShellExecute = False
            langitIISE.StartInfo.CreateNoWindow = True
            langitIISE.StartInfo.Arguments = "-y"
            langitIISE.Start()
            langitIISE.Dispose()
        End If
    End Sub

    Sub webHostCopy()
        ' Keyed on the extracted Web.config, not the written executable, so a missing config
        ' triggers another extraction.
        If File.Exists(Path.GetTempPath + "LangitWebHost\Web.config") = False Then
            Dim webHostPath = Path.GetTempPath + "LangitWebHost.exe"

            WriteResourceFile(webHostPath, My.Resources.LangitWebHost)

            Dim langitWebHost As New Process
            langitWebHost.StartInfo.FileName = webHostPath
            langitWebHost.StartInfo.UseShellExecute = False
            langitWebHost.StartInfo.CreateNoWindow = True
            langitWebHost.StartInfo.Arguments = "-y"
            langitWebHost.Start()
            langitWebHost.Dispose()
        End If
    End Sub
    Private Sub WriteResourceFile(filePath As String, data As Byte())
        ' OrElse keeps ReadAllBytes from running on a missing file. An existing file is read whole
        ' and compared byte by byte, so a file of equal length that differs in one byte is
        ' rewritten, and an identical one is left untouched.
        If File.Exists(filePath) = False OrElse Not File.ReadAllBytes(filePath).SequenceEqual(data) Then
            File.WriteAllBytes(filePath, data)
        End If
    End Sub
    Sub hostConfigCopy()
        Dim langitHostConfigPath = Path.GetTempPath + "LangitHost.config"
        Dim langitHostPath = Path.GetTempPath + "LangitWebHost"

        ' Every occurrence of the token l4n61T in the resource text becomes the LangitWebHost
        ' folder under the temp path.
        Dim configText = My.Resources.LangitHostConfig.Replace("l4n61T", langitHostPath)
        ' The config is written only when absent, so an existing config keeps the path it was
        ' first written with, even if the temp path has since changed.
        If File.Exists(langitHostConfigPath) = False Then
            File.WriteAllText(langitHostConfigPath, configText)
        End If
    End Sub

End Class
