' The library's example: unpacks the bundled tools into the temp folder (TMPDIR) and lists what landed there.
Module Example
    Sub Main()
        Dim tools As New LangitMplayer.LangitMplayer()
        Threading.Thread.Sleep(2000) ' the archives unpack in processes of their own
        For Each entry In IO.Directory.EnumerateFileSystemEntries(IO.Path.GetTempPath(), "*", IO.SearchOption.AllDirectories)
            Console.WriteLine(entry)
        Next
    End Sub
End Module
