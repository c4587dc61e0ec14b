Partial Public Class fmData
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer

    Public fileKEtabel As New fileKUtabel
    Public durasi As Integer = 0
    Dim lebar As Integer = 800
    Dim tinggi As Integer = 40
    Dim inclSubFolder As Boolean = False
    Dim folderInit As String = ""
    Dim fileKetemu As Integer = 0
    Dim counterCari As Integer = 0
    Dim listDirectori As New List(Of String)
    Dim listFileBaru As New List(Of String)
    Dim counterTimerLoadHdd As Integer = 0
    Dim pencarianselese As Boolean = False
    Dim pencarianselese2 As Boolean = False
    Dim listHDD As New List(Of String)
    Public nmFileRekaman As String = "Rekaman"
    Public sedangMerekam As Boolean = False
    Dim tVol As Int16 = 20
    Dim ctrRec As Integer = 0

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes the base Dispose run even if disposing the components throws.
        Try
            ' Components are released only on an explicit Dispose, not from the finalizer, and the
            ' container stays Nothing when the designer added none.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
