' A Windows Forms main window whose menu items hold audio settings (volume ceilings, sampling
' rates, headphone and stereo options) and remote database choices, and whose fields hold
' recording and folder-search state. Closing it ends the whole application. Loading it switches
' the culture to en-US. When it is first shown it turns on double buffering and sizes its buttons
' from its width. The admin button opens the main menu, behind a typed password when that option
' is checked.
Option Strict Off
Option Explicit On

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

    ''' <summary>
    ''' WithEvents lets Handles clauses in any part of this partial class bind to these items, and
    ''' assigning a new instance moves those handlers to it automatically.
    ''' </summary>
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

    ''' <summary>
    ''' Set only once, in the Shown handler, to a twentieth of the form width, so later resizing
    ''' leaves it unchanged.
    ''' </summary>
    Public lbrTombol As Integer

    Public lagiRun As DataRow()

    ''RECORDING'
    Private fileDirekam As String
    Private nmPenyanyiRekam As String
    Private jdlRekam As String
    Private bahasaRekam As String

    Private recProcess As Process

    Dim srcRecording As String
    Dim dstRecording As String
    Dim teksRecording As String
    Private waktuRecording As Double

    Public fileKEtabel As New fileKUtabel
    Public durasi As Integer = 0
    Dim lebar As Integer = 800
    Dim tinggi As Integer = 40
    Dim inclSubFolder As Boolean = False
    Dim folderInit As String = ""
    Dim fileKetemu As Integer = 0
    Dim counterCari As Integer = 0
    ''' <summary>
    ''' These lists are created with the form, so they are empty, not Nothing, until something
    ''' reassigns them.
    ''' </summary>
    Dim listDirectori As New List(Of String)
    Dim listFileBaru As New List(Of String)
    Dim counterTimerLoadHdd As Integer = 0
    Dim pencarianselese As Boolean = False
    Dim pencarianselese2 As Boolean = False
    Dim listHDD As New List(Of String)
    ''' <summary>
    ''' Default value of a public field that other code may read or overwrite.
    ''' </summary>
    Public nmFileRekaman As String = "Rekaman"
    Public sedangMerekam As Boolean = False
    Dim tVol As Int16 = 20
    Dim ctrRec As Integer = 0

    ''' <summary>
    ''' InitializeComponent has to run first, so the WithEvents controls exist before any handler
    ''' can touch them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes the base Dispose run even if disposing the components throws.
        Try
            ' Owned components are released only on an explicit Dispose; from a finalizer
            ' (disposing False) managed objects are left alone.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

#Region "Designer Events"

    Private Sub fmData_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Ends the whole application, so any other open forms close along with this window. Mono's
        ' Application.Exit raises this event again, hence not from inside Application.Exit.
        If e.CloseReason <> CloseReason.ApplicationExitCall Then Application.Exit()
    End Sub

    Private Sub fmData_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' This sets the current thread's culture, so formatting and parsing from here on use "."
        ' as the decimal point and month/day date order, whatever the machine's regional settings
        ' are.
        My.Application.ChangeCulture("en-US")
    End Sub

#End Region

    Private Sub fmData_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        Me.SetStyle(ControlStyles.OptimizedDoubleBuffer, True)
        ' With Option Strict Off, the Double quotient is converted to Integer with banker's
        ' rounding: a width of 1010 gives 50.5, which becomes 50, and 1030 gives 51.5, which
        ' becomes 52.
        lbrTombol = Me.Width / 20

    End Sub

    Private Sub btnAdmin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdmin.Click
        ' With protection off, no password is asked for. With it on, Rows(19) is the twentieth row
        ' of the config table, so a table with fewer rows throws here.
        If mnPasswordProtected.Checked Then
            ' The typed word is compared with the password in config row 19, both upper-cased, so
            ' any casing of it opens the menu; a wrong word does nothing and shows no message.
            If tbSearch.Text.ToUpper = Background.cfg.dtConfig.Rows(19)(1).ToString.ToUpper Then mnUtama.Show(Me.Left + pnlAdmin.Left + lblAdmin.Left, pnlAdmin.Top + lblAdmin.Top - mnUtama.Height)
        Else
            ' X adds the form, panel and label left offsets. Y subtracts the menu height from the
            ' label's top within the panel, so the menu opens above the label.
            mnUtama.Show(Me.Left + pnlAdmin.Left + lblAdmin.Left, pnlAdmin.Top + lblAdmin.Top - mnUtama.Height)
        End If
    End Sub
End Class
