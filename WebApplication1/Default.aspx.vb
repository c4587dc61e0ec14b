' Turns the page into a remote control whose twelve image buttons each write one numeric
' instruction code into langitInstruksi.txt in the server's temp folder. One shared click handler
' picks the code by comparing the sender against each button field, then overwrites the file so it
' holds only the latest code. The play/pause button also swaps its own image between the play and
' pause pictures. A Boolean flag makes a click do nothing while a previous write on the same page
' instance is still marked as running.
Imports System.IO
Imports System.Web.UI

Public Class _Default
    Inherits System.Web.UI.Page

    Protected WithEvents form1 As Global.System.Web.UI.HtmlControls.HtmlForm
    Protected WithEvents linkKoleksi As Global.System.Web.UI.WebControls.HyperLink
    Protected WithEvents linkKoleksi1 As Global.System.Web.UI.WebControls.HyperLink
    Protected WithEvents BTPrev As Global.System.Web.UI.WebControls.ImageButton
    Protected WithEvents BTPlayPause As Global.System.Web.UI.WebControls.ImageButton
    Protected WithEvents BTNext As Global.System.Web.UI.WebControls.ImageButton
    Protected WithEvents BTLeft As Global.System.Web.UI.WebControls.ImageButton
    Protected WithEvents BTCenter As Global.System.Web.UI.WebControls.ImageButton
    Protected WithEvents BTRight As Global.System.Web.UI.WebControls.ImageButton
    Protected WithEvents BTMute As Global.System.Web.UI.WebControls.ImageButton
    Protected WithEvents BTVolDec As Global.System.Web.UI.WebControls.ImageButton
    Protected WithEvents BTVolInc As Global.System.Web.UI.WebControls.ImageButton
    Protected WithEvents BTFlat As Global.System.Web.UI.WebControls.ImageButton
    Protected WithEvents BTNatural As Global.System.Web.UI.WebControls.ImageButton
    Protected WithEvents BTSharp As Global.System.Web.UI.WebControls.ImageButton

    ''' <summary>
    ''' Set to True just before the file is opened and back to False after it is closed;
    ''' RemoteButton_Click does nothing while it is True.
    ''' </summary>
    Private klikProses As Boolean = False

    Private Sub Page_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed

    End Sub

    Private Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

    End Sub

    ''' <summary>
    ''' Handles all twelve buttons; the sender is matched by reference against each field, so a
    ''' sender matching none of them still truncates the file but writes nothing.
    ''' </summary>
    Protected Sub RemoteButton_Click(sender As Object, e As ImageClickEventArgs) Handles BTPrev.Click, BTPlayPause.Click, BTNext.Click, BTLeft.Click, BTCenter.Click, BTRight.Click, BTMute.Click, BTVolDec.Click, BTVolInc.Click, BTFlat.Click, BTNatural.Click, BTSharp.Click
        If (klikProses = False) Then
            klikProses = True
            ' OpenOrCreate with ReadWrite sharing creates the file on first use and lets other
            ' processes keep it open while it is rewritten.
            Dim myFile = New FileStream(System.IO.Path.GetTempPath() & "langitInstruksi.txt", FileMode.OpenOrCreate, FileAccess.ReadWrite, FileShare.ReadWrite)
            ' Truncation is required because codes differ in length: writing "1" over an existing
            ' "12" without it would leave the file reading "12".
            myFile.SetLength(0)
            Dim writer As StreamWriter
            writer = New StreamWriter(myFile)

            If (sender Is BTPrev) Then
                writer.Write("1")
            ElseIf (sender Is BTPlayPause) Then
                writer.Write("2")
                ' Only the exact string "~/Resources/Pause.png" switches to Play; any other URL,
                ' including the initial one, switches to Pause.
                If (BTPlayPause.ImageUrl = "~/Resources/Pause.png") Then
                    BTPlayPause.ImageUrl = "~/Resources/Play.png"
                Else
                    BTPlayPause.ImageUrl = "~/Resources/Pause.png"
                End If
            ElseIf (sender Is BTNext) Then
                writer.Write("3")
            ElseIf (sender Is BTLeft) Then
                writer.Write("4")
            ElseIf (sender Is BTCenter) Then
                writer.Write("5")
            ElseIf (sender Is BTRight) Then
                writer.Write("6")
            ElseIf (sender Is BTMute) Then
                writer.Write("7")
            ElseIf (sender Is BTVolDec) Then
                writer.Write("8")
            ElseIf (sender Is BTVolInc) Then
                writer.Write("9")
            ElseIf (sender Is BTFlat) Then
                ' Codes 10 to 12 are two characters long, which is why the file must be emptied
                ' before each write.
                writer.Write("10")
            ElseIf (sender Is BTNatural) Then
                writer.Write("11")
            ElseIf (sender Is BTSharp) Then
                writer.Write("12")
            End If

            ' Flush pushes the buffered code into the stream before the writer and the file are
            ' closed, and the flag is reset only after that.
            writer.Flush()
            writer.Close()
            myFile.Close()
            klikProses = False

        End If

    End Sub


End Class
