' STAND-IN for the maker's self-extracting archives (LMP.exe, lff.exe, langitIISE.exe, LangitWebHost.exe).
' An archive is this program with a zip file appended; run with -y, it unpacks that zip beside itself,
' overwriting what is there.
Imports System.IO
Imports System.IO.Compression

Module Extractor
    Function Main(args As String()) As Integer
        If Not args.Contains("-y") Then
            Console.Error.WriteLine("usage: " & AppDomain.CurrentDomain.FriendlyName & " -y")
            Return 2
        End If
        Dim self = Reflection.Assembly.GetEntryAssembly().Location
        Dim data = File.ReadAllBytes(self)
        ' The zip's end record (signature PK 5 6) gives the size and offset of its central directory,
        ' and so where the zip begins inside this file.
        Dim eocd = data.Length - 22
        While eocd >= 0 AndAlso BitConverter.ToUInt32(data, eocd) <> &H6054B50UI
            eocd -= 1
        End While
        If eocd < 0 Then
            Console.Error.WriteLine("no payload")
            Return 1
        End If
        Dim start = eocd - CInt(BitConverter.ToUInt32(data, eocd + 12)) - CInt(BitConverter.ToUInt32(data, eocd + 16))
        Dim target = Path.GetDirectoryName(self)
        Using zip As New ZipArchive(New MemoryStream(data, start, data.Length - start))
            For Each entry In zip.Entries
                Dim dest = Path.Combine(target, entry.FullName.Replace("\"c, "/"c))
                If entry.FullName.EndsWith("/") Then
                    Directory.CreateDirectory(dest)
                Else
                    Directory.CreateDirectory(Path.GetDirectoryName(dest))
                    entry.ExtractToFile(dest, True)
                End If
            Next
        End Using
        Return 0
    End Function
End Module
