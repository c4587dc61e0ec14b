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

    <DllImport("libXext.so.6")>
    Private Function XShapeCombineMask(ByVal display As IntPtr, ByVal window As IntPtr, ByVal kind As Integer, ByVal x As Integer, ByVal y As Integer, ByVal mask As IntPtr, ByVal op As Integer) As Integer
    End Function

    ' Mono ignores TransparencyKey: iklan and RunningText, see-through on Windows, lay an opaque band over the song
    ' list that takes the mouse. On Mono their X window gets an empty input shape, so that clicks and moves reach the
    ' window beneath, as they do on Windows; the picture stays as it is. The same serves a window of opacity 0 (which
    ' still takes the mouse under X) and a disabled control (whose click Mono gives to its parent, not to the control
    ' beneath it); tembus False gives the window its whole area back.
    Public Sub tembusMouse(ByVal kontrol As Control, Optional ByVal tembus As Boolean = True)
        If Not diMono Then Return
        Dim swf = GetType(Form).Assembly, dalam = BindingFlags.NonPublic Or BindingFlags.Static Or BindingFlags.Instance
        Dim hwnd = swf.GetType("System.Windows.Forms.Hwnd").GetMethod("ObjectFromHandle").Invoke(Nothing, {kontrol.Handle})
        Dim display = swf.GetType("System.Windows.Forms.XplatUIX11").GetField("DisplayHandle", dalam).GetValue(Nothing)
        Dim jendela = hwnd.GetType().GetField("whole_window", dalam).GetValue(hwnd)
        ' ShapeInput (2) set (0) to no rectangles, or to no mask: the whole window.
        If tembus Then XShapeCombineRectangles(display, jendela, 2, 0, 0, IntPtr.Zero, 0, 0, 0) Else XShapeCombineMask(display, jendela, 2, 0, 0, IntPtr.Zero, 0)
    End Sub

    ' Mono's Process.Start of a URL throws Win32Exception "Cannot find the specified file", which ended the program:
    ' on Mono the desktop's opener, xdg-open, takes the URL.
    Public Sub bukaAlamat(ByVal alamat As String)
        If diMono Then Process.Start("xdg-open", alamat) Else Process.Start(alamat)
    End Sub
End Module
