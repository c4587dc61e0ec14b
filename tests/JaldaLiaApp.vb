Imports System.IO
Imports System.Threading
Imports System.Windows.Forms
Imports JaldaLia
Imports Xunit

' One test at a time: the program's tests end this process's mplayer children, and the tool test's mplayer is one.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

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

    ' A mouse move over the video, as the user makes, brings the faded song list back (its buttons act only when shown).
    Public Sub ShowList()
        Ui(Sub() Raise(JaldaLia.My.MyProject.Forms.Player.VideoPanel, "OnMouseMove", New MouseEventArgs(MouseButtons.None, 0, 100 + Environment.TickCount Mod 500, 100, 0)))
        WaitFor(Function() JaldaLia.My.MyProject.Forms.fmData.Visible And JaldaLia.My.MyProject.Forms.fmData.Opacity = 1)
    End Sub

    ' Calls one of a form's own private event handlers.
    Public Shared Sub Raise(form As Object, handler As String, ParamArray args() As Object)
        form.GetType().GetMethod(handler, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance Or Reflection.BindingFlags.Public).Invoke(form, args)
    End Sub

    ' A short clip with picture and sound, made with ffmpeg, in a folder for its length.
    Public Shared Function Clip(name As String, Optional seconds As Integer = 20) As String
        Directory.CreateDirectory(Path.Combine(Clips, seconds & "s"))
        Dim file = Path.Combine(Clips, seconds & "s", name)
        If Not IO.File.Exists(file) Then
            Process.Start("ffmpeg", "-v error -f lavfi -i testsrc=d=" & seconds & ":s=320x240:r=10 -f lavfi -i sine=d=" & seconds & " -shortest -y """ & file & """").WaitForExit()
        End If
        Return file
    End Function

    ' The middle of a control's area, such as a grid row's.
    Public Shared Function Center(r As Drawing.Rectangle) As Drawing.Point
        Return New Drawing.Point(r.X + r.Width \ 2, r.Y + r.Height \ 2)
    End Function

    ' The command lines of the mplayer processes that this process started (the tool stand-in becomes mplayer itself).
    Public Shared Function Mplayers() As List(Of String)
        Return Children("mplayer ").Values.ToList()
    End Function

    ' The children of this process whose command line starts so, by process id.
    Public Shared Function Children(start As String) As Dictionary(Of Integer, String)
        Dim found As New Dictionary(Of Integer, String), self = Process.GetCurrentProcess().Id.ToString
        For Each procDir In Directory.GetDirectories("/proc")
            Try
                Dim stat = File.ReadAllText(Path.Combine(procDir, "stat"))
                Dim commandLine = File.ReadAllText(Path.Combine(procDir, "cmdline")).TrimEnd(ChrW(0)).Replace(ChrW(0), " ")
                If stat.Substring(stat.LastIndexOf(")") + 2).Split(" "c)(1) = self And commandLine.StartsWith(start) Then found(Integer.Parse(Path.GetFileName(procDir))) = commandLine
            Catch ex As Exception
            End Try
        Next
        Return found
    End Function

    ' Ends the children of this process whose command line starts so.
    Public Shared Sub EndChildren(start As String)
        For Each child In Children(start).Keys
            Try
                Process.GetProcessById(child).Kill()
            Catch ex As Exception
                ' It had ended already.
            End Try
        Next
    End Sub

    ' Clicks on the UI thread and, while the modal dialog that the click opens runs, answers it.
    Public Sub Answer(click As Action, answerIt As Action(Of Form))
        Dim before = Ui(Function() Application.OpenForms.Cast(Of Form).ToList())
        bg.BeginInvoke(click)
        Dim dialog As Form = Nothing
        If Not WaitFor(Function()
                           dialog = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(f) f.Visible And Not before.Contains(f))
                           Return dialog IsNot Nothing
                       End Function) Then Throw New TimeoutException("no dialog")
        ' A moment, as a user takes: Mono's file dialog makes thumbnails of the folder's pictures on a thread of its
        ' own, and an Open pressed before they are made waits for that thread while it waits for the dialog.
        Thread.Sleep(1000)
        bg.BeginInvoke(answerIt, dialog)
        If Not WaitFor(Function() Not dialog.Visible) Then Throw New TimeoutException("the dialog stayed open")
    End Sub

    ' Presses the dialog's button of that text (a message box's OK, a file dialog's Open or Save).
    Public Shared Sub Press(dialog As Control, text As String)
        Controls(dialog).OfType(Of Button).First(Function(b) b.Text.Replace("&", "") = text).PerformClick()
    End Sub

    ' Types the file's path into a file dialog and presses its Open or Save button.
    ' Mono's file dialog starts in the Desktop folder unless it remembers another, and refuses a typed path while
    ' that folder is missing (a fresh machine's root has none).
    Public Shared Sub ChooseFile(dialog As Control, file As String)
        Directory.CreateDirectory(Environment.GetFolderPath(Environment.SpecialFolder.Desktop))
        Controls(dialog).OfType(Of ComboBox).First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = file
        Controls(dialog).OfType(Of Button).First(Function(b) b.Text.Replace("&", "") = "Open" Or b.Text.Replace("&", "") = "Save").PerformClick()
    End Sub

    ' From now on records the slave commands that Player writes to the playing song's two mplayers (picture and
    ' transposed sound), and passes them on.
    Public Function SlaveCommands() As Text.StringBuilder
        Dim log As New Text.StringBuilder
        Ui(Sub()
               Dim inside = Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance
               For Each song In {"_video", "_audio"}
                   Dim mplayer = CType(GetType(Player).GetField(song, inside).GetValue(JaldaLia.My.MyProject.Forms.Player), Process)
                   GetType(Process).GetField("standardInput", inside).SetValue(mplayer, New Recorder(mplayer.StandardInput, log))
               Next
           End Sub)
        Return log
    End Function

    Private Class Recorder
        Inherits StreamWriter
        Private ReadOnly log As Text.StringBuilder

        Public Sub New(input As StreamWriter, log As Text.StringBuilder)
            MyBase.New(input.BaseStream)
            AutoFlush = True
            Me.log = log
        End Sub

        Public Overrides Sub Write(value As String)
            log.Append(value)
            MyBase.Write(value)
        End Sub
    End Class

    Private Shared Function Controls(parent As Control) As IEnumerable(Of Control)
        Return parent.Controls.Cast(Of Control).SelectMany(Function(c) {c}.Concat(Controls(c)))
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        ' The songs end first, while Player still takes their exit on its own thread.
        EndChildren("mplayer ")
        Thread.Sleep(500)
        Try
            Ui(Sub() JaldaLia.My.MyProject.Forms.fmData.Close())
        Catch ex As Exception
        End Try
        ended.Wait(20000)
    End Sub
End Class
