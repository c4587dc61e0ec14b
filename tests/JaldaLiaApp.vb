Imports System.IO
Imports System.Threading
Imports System.Windows.Forms
Imports JaldaLia

' Runs JaldaLia in this process as its start does (main form Background) on a UI thread of its own, whose
' default forms are the program's. Application.StartupPath is this folder (the runner is copied here), so
' the program's data lives in JaldaLia\Data here.
Public Class JaldaLiaApp
    Implements IDisposable
    Private bg As Background
    Private ReadOnly ended As New ManualResetEventSlim

    Public Shared ReadOnly Folder As String = AppDomain.CurrentDomain.BaseDirectory
    Public Shared ReadOnly Clips As String = Path.Combine(Folder, "clips")

    ' One UI thread for every run: WinForms posts async events to the thread it first ran on.
    Private Shared ReadOnly runs As New Concurrent.BlockingCollection(Of Action)
    Private Shared ReadOnly uiThread As Thread = StartUiThread()

    Private Shared Function StartUiThread() As Thread
        Dim t As New Thread(Sub()
                                For Each run In runs.GetConsumingEnumerable()
                                    run()
                                Next
                            End Sub) With {.IsBackground = True}
        t.SetApartmentState(ApartmentState.STA)
        t.Start()
        Return t
    End Function

    ' A fresh start empties the data files first (the shipped header lines stay).
    Public Sub New(Optional fresh As Boolean = True)
        If fresh Then
            For Each dataFile In Directory.GetFiles(Path.Combine(Folder, "JaldaLia", "Data"))
                File.WriteAllText(dataFile, File.ReadLines(dataFile).First() & vbLf)
            Next
        End If
        Dim ready As New ManualResetEventSlim
        runs.Add(Sub()
                     bg = JaldaLia.My.MyProject.Forms.Background
                     AddHandler bg.Shown, Sub() ready.Set()
                     Application.Run(bg)
                     ended.Set()
                 End Sub)
        If Not ready.Wait(30000) OrElse Not WaitFor(Function() JaldaLia.My.MyProject.Forms.fmData.Visible And JaldaLia.My.MyProject.Forms.fmData.Opacity = 1) Then Throw New TimeoutException("JaldaLia did not start")
    End Sub

    ' Runs f on the UI thread, where Background, fmData and Player are the program's forms.
    Public Function Ui(Of T)(f As Func(Of T)) As T
        Return CType(bg.Invoke(f), T)
    End Function

    Public Sub Ui(a As Action)
        bg.Invoke(a)
    End Sub

    ' Waits until the condition, read on the UI thread, holds.
    Public Function WaitFor(condition As Func(Of Boolean), Optional seconds As Integer = 20) As Boolean
        Dim until = Now.AddSeconds(seconds)
        While Now < until
            If Ui(condition) Then Return True
            Thread.Sleep(200)
        End While
        Return False
    End Function

    ' Calls one of a form's own private event handlers.
    Public Shared Sub Raise(form As Object, handler As String, ParamArray args() As Object)
        form.GetType().GetMethod(handler, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance Or Reflection.BindingFlags.Public).Invoke(form, args)
    End Sub

    ' A short clip with picture and sound, made with ffmpeg.
    Public Shared Function Clip(name As String, Optional seconds As Integer = 20) As String
        Directory.CreateDirectory(Clips)
        Dim file = Path.Combine(Clips, name)
        If Not IO.File.Exists(file) Then
            Process.Start("ffmpeg", "-v error -f lavfi -i testsrc=d=" & seconds & ":s=320x240:r=10 -f lavfi -i sine=d=" & seconds & " -shortest -y """ & file & """").WaitForExit()
        End If
        Return file
    End Function

    ' The command lines of the running mplayer processes (the tool stand-in becomes mplayer itself).
    Public Shared Function Mplayers() As List(Of String)
        Dim found As New List(Of String)
        For Each procDir In Directory.GetDirectories("/proc")
            Try
                Dim commandLine = File.ReadAllText(Path.Combine(procDir, "cmdline")).TrimEnd(ChrW(0)).Replace(ChrW(0), " ")
                If commandLine.StartsWith("mplayer ") Then found.Add(commandLine)
            Catch ex As IOException
            End Try
        Next
        Return found
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        ' The songs end first, while Player still takes their exit on its own thread.
        Process.Start("pkill", "-x mplayer").WaitForExit()
        Thread.Sleep(500)
        Try
            Ui(Sub() JaldaLia.My.MyProject.Forms.fmData.Close())
        Catch ex As Exception
        End Try
        ended.Wait(20000)
    End Sub
End Class
