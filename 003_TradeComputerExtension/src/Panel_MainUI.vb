' Partial Windows Forms class for the main window: the constructor builds its controls through
' InitializeComponent, and Dispose releases the designer's component container before the base
' form. The class-level fields hold UI state for the form's other members, including two sets of
' boolean panel flags, a list of integers with a control reference for button ordering, twelve
' public button visibility flags and strings obtained from CheckLang. The timer and the string
' fields are initialised when the form is created, before InitializeComponent runs.
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports System.Data.SQLite
Imports System.Diagnostics
Imports System.Drawing.Drawing2D
Imports System.Drawing.Text
Imports System.Linq.Expressions
Imports System.Net.NetworkInformation
Imports System.Runtime.ConstrainedExecution
Imports System.Runtime.Serialization.Formatters.Binary
Imports System.Security.Permissions
Imports System.Threading
Imports System.Windows.Forms.VisualStyles.VisualStyleElement.Window
Imports Microsoft.Win32
Imports Newtonsoft.Json
Imports System.Windows.Forms.DataVisualization.Charting

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class Panel_MainUI
    Inherits System.Windows.Forms.Form

    Public Sub New()
        InitializeComponent()
    End Sub

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' Components are released only on an explicit Dispose (disposing is True) and only
            ' when the designer created the container; during finalization the managed objects are
            ' left alone.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Runs in Finally so the base form still releases its own resources if disposing the
            ' components throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    Friend WithEvents POS_ClipStation As PictureBox
    Friend WithEvents POS_ClipSystem As PictureBox

    'OCR_TIME_CNTR Stuff;
    Dim CountDownFrom As TimeSpan = TimeSpan.FromMinutes(1)

    ' Blinking Feature
    Dim OBlockReady() As Boolean
    Dim CL_ClipStar As String
    Dim CL_ClipStation As String
    Dim CL_Signals As String

    'EDMC Relay Register
    Dim LastRelayMessage As String
    Dim BR As Integer
    Dim EditButtonID As Integer

    ' Global Fonts
    Dim aFont As Drawing.Font

    'Position/Destination Panel Flipflop
    Dim POS_SystemInfos As Boolean
    Dim POS_MarketInfos As Boolean
    Dim POS_PlanetInfos As Boolean
    Dim POS_LocationInfos As Boolean
    Dim POS_SRVInfos As Boolean
    Dim POS_InitInfos As Boolean
    Dim POS_cStatusInfos As Boolean
    Dim FlipFlop As Boolean

    Dim DES_SystemInfos As Boolean
    Dim DES_MarketInfos As Boolean
    Dim DES_LocationInfos As Boolean
    Dim DES_InitInfos As Boolean
    Dim DES_NoInfos As Boolean
    Dim DES_cStatusInfos As Boolean
    Dim DES_PlanetInfos As Boolean

    'UI Order Button System
    Dim OID As New List(Of Integer)
    Dim BTN_Ctrl As System.Windows.Forms.Control

    ' EDMC Datarelay Function
    Public RelayTimer As New System.Windows.Forms.Timer With {.Interval = 1000}
    Public BTN1Visible As Boolean
    Public BTN2Visible As Boolean
    Public BTN3Visible As Boolean
    Public BTN4Visible As Boolean
    Public BTN5Visible As Boolean
    Public BTN6Visible As Boolean
    Public BTN7Visible As Boolean
    Public BTN8Visible As Boolean
    Public BTN9Visible As Boolean
    Public BTN10Visible As Boolean
    Public BTN11Visible As Boolean
    Public BTN12Visible As Boolean

    ''' <summary>
    ''' Field initializers run before the constructor body, so these CheckLang lookups happen before
    ''' InitializeComponent creates any control.
    ''' </summary>
    Dim CL_Bio As String = CheckLang("BIOLOGICAL")
    Dim CL_Geo As String = CheckLang("GEOLOGICAL")

End Class
