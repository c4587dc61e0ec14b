Imports System.Collections.Generic
Imports System.Threading
Imports System.Threading.Thread
Imports System.Diagnostics
Imports langitRsc2
Imports System.Data.SqlClient
Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging
Imports System.Drawing.Text
Imports System.ComponentModel
Imports System.Runtime.InteropServices
Imports LangitMplayer

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class fmData
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents mnDisableHelp As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnDisableFB As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnDisableCall As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnWInOsk As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator17 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnRemoteDB As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnRemoteDBLoc As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnPathRemoteDB As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnRecording As System.Windows.Forms.Button
    Friend WithEvents tmrRecording As System.Windows.Forms.Timer
    ''' <summary>
    ''' Same threading and IsBusy rules as the other workers, so a second recording job cannot start
    ''' on this worker until the first completes.
    ''' </summary>
    Friend WithEvents bgwRecording As System.ComponentModel.BackgroundWorker
    Friend WithEvents mnVolMax10 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnVolMax50 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnVolMax100 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnVolMax200 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnVolMax300 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnVolMax500 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnVolMax1000 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnSamplingRate As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnSR441 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnSR480 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnSR960 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnSR1920 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator18 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnSROri As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnSR3200 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnVSubWoofer As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator19 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnExtraStereo As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnRemoveNoise As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnHeadphoneImprove As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnHeadphoneDefault As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnHeadphoneCmoy As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnHeadphoneJMeier As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator20 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnVocalRemover As System.Windows.Forms.ToolStripMenuItem

    Public lbrTombol As Integer

    ''' <summary>
    ''' Nothing until assigned, and a zero-length array is a different case from Nothing. Both must
    ''' be ruled out before reading element 0.
    ''' </summary>
    Public lagiRun As DataRow()

    ''RECORDING'
    Private fileDirekam As String
    ''' <summary>
    ''' Strings start as Nothing, not "". In VB, s = "" is True for Nothing, but s.Length or
    ''' s.Trim() on Nothing throws NullReferenceException.
    ''' </summary>
    Private nmPenyanyiRekam As String
    Private jdlRekam As String
    Private bahasaRekam As String

    ''' <summary>
    ''' Nothing until assigned. HasExited and ExitCode throw InvalidOperationException when no
    ''' process is associated with this object, and ExitCode also throws while the process is still
    ''' running.
    ''' </summary>
    Private recProcess As Process

    ''' <summary>
    ''' Dim at class level makes these Private fields, and they start as Nothing.
    ''' </summary>
    Dim srcRecording As String
    Dim dstRecording As String
    Dim teksRecording As String
    ''' <summary>
    ''' Double keeps fractional values, so comparing it with = against a computed value can fail on
    ''' rounding; compare ranges instead.
    ''' </summary>
    Private waktuRecording As Double
End Class
