' STAND-IN for the maker's Windows builds of MPlayer and ffmpeg (LangitMplayer.exe, DorrezaMplayer.exe,
' langitff.exe). It replaces itself (execvp) with Debian's mplayer, or with ffmpeg when its own file
' name holds "ff", so the caller's process, arguments, standard input and output go on to the real tool.
' The Windows-only MPlayer drivers and Windows paths are mapped to ones that work here.
Imports System.Runtime.InteropServices

Module Tool
    <DllImport("libc", SetLastError:=True)>
    Private Function execvp(file As String, argv As String()) As Integer
    End Function

    Function Main(args As String()) As Integer
        Dim self = IO.Path.GetFileNameWithoutExtension(Reflection.Assembly.GetEntryAssembly().Location).ToLowerInvariant()
        Dim program = If(self.Contains("ff"), "ffmpeg", "mplayer")
        Dim argv As New List(Of String) From {program}
        For i = 0 To args.Length - 1
            Dim a = args(i)
            If program = "mplayer" AndAlso i > 0 AndAlso args(i - 1) = "-vo" AndAlso (a.StartsWith("direct3d") OrElse a.StartsWith("directx")) Then
                a = "xv,x11,"
            ElseIf program = "mplayer" AndAlso i > 0 AndAlso args(i - 1) = "-ao" AndAlso a.StartsWith("dsound") Then
                a = "pulse,alsa,null,"
            End If
            ' A Windows path (backslashes) becomes this system's where its folder is here.
            Dim unix = a.Replace("\"c, "/"c)
            If unix <> a AndAlso IO.Directory.Exists(IO.Path.GetDirectoryName(unix)) Then a = unix
            argv.Add(a)
        Next
        argv.Add(Nothing)
        execvp(program, argv.ToArray())
        Console.Error.WriteLine(self & ": cannot start " & program & " (error " & Marshal.GetLastWin32Error() & ")")
        Return 127
    End Function
End Module
