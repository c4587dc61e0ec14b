Imports System.Reflection
Imports System.Runtime.InteropServices

''' <summary>
''' Mono-only mends for what Mono does unlike Windows (each seen here); on Windows they do what the code did.
''' </summary>
Friend Module BantuanMono
    ' True where the program runs on Mono, whose mends below and in fmDataMono run only there.
    Public ReadOnly diMono As Boolean = Type.GetType("Mono.Runtime") IsNot Nothing

    <DllImport("libXext.so.6")>
    Private Function XShapeCombineRectangles(ByVal display As IntPtr, ByVal window As IntPtr, ByVal kind As Integer, ByVal x As Integer, ByVal y As Integer, ByVal rectangles As IntPtr, ByVal n As Integer, ByVal op As Integer, ByVal ordering As Integer) As Integer
    End Function

    ' Mono ignores TransparencyKey: iklan and RunningText, see-through on Windows, lay an opaque band over the song
    ' list that takes the mouse. On Mono their X window gets an empty input shape, so that clicks and moves reach the
    ' window beneath, as they do on Windows; the picture stays as it is.
    Public Sub tembusMouse(ByVal form As Form)
        If Not diMono Then Return
        Dim swf = GetType(Form).Assembly, dalam = BindingFlags.NonPublic Or BindingFlags.Static Or BindingFlags.Instance
        Dim hwnd = swf.GetType("System.Windows.Forms.Hwnd").GetMethod("ObjectFromHandle").Invoke(Nothing, {form.Handle})
        Dim display = swf.GetType("System.Windows.Forms.XplatUIX11").GetField("DisplayHandle", dalam).GetValue(Nothing)
        ' ShapeInput (2) set (0) to no rectangles.
        XShapeCombineRectangles(display, hwnd.GetType().GetField("whole_window", dalam).GetValue(hwnd), 2, 0, 0, IntPtr.Zero, 0, 0, 0)
    End Sub

    ' Mono's Process.Start of a URL throws Win32Exception "Cannot find the specified file", which ended the program:
    ' on Mono the desktop's opener, xdg-open, takes the URL.
    Public Sub bukaAlamat(ByVal alamat As String)
        If diMono Then Process.Start("xdg-open", alamat) Else Process.Start(alamat)
    End Sub
End Module
