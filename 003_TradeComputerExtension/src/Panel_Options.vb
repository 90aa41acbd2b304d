' Declares the fields of an options form. They include designer-style controls for an on/off
' switch and a destination option, caption strings built through CheckLang, and benchmark,
' key-category, key-list, sort-option and timer state. CL_ShowHide, CL_Navigation and CL_Panel are
' filled when an instance is constructed. Every other CL_ string is Nothing until something
' assigns it.
Imports System.ComponentModel
Imports System.Data.Common
Imports System.Data.SQLite
Imports System.Diagnostics.Eventing
Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging
Imports System.Net.NetworkInformation
Imports System.Threading
Imports System.Windows.Forms.VisualStyles.VisualStyleElement
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Panel_Options
    Inherits System.Windows.Forms.Form

    'Erforderlich für den Windows Form-Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents TXT_UnknownStations_No As System.Windows.Forms.Label
    Friend WithEvents Label_UnknownStations As System.Windows.Forms.Label
    ''' <summary>
    ''' The switch panel is declared next to one label for the switch and one label each for its On
    ''' and Off text.
    ''' </summary>
    Friend WithEvents Switchpanel_Relay_RESOnOff As System.Windows.Forms.Panel
    Friend WithEvents Switch_Relay_RESOnOff As System.Windows.Forms.Label
    Friend WithEvents TXT_RES_On As System.Windows.Forms.Label
    Friend WithEvents TXT_RES_Off As System.Windows.Forms.Label
    Friend WithEvents Label_RES As System.Windows.Forms.Label
    Friend WithEvents Label_AD_DestinationToFile As System.Windows.Forms.Label
    Friend WithEvents OPT_AD_DestinationToFile As System.Windows.Forms.Label

#Region "Declarations"

    'Global Class CL (Multi-Language) -> Needs to be CLASS BASED, not CASE BASED (no ENG_CL("..."), nor GER_CL("")!!!
    Dim CL_Monitor As String
    Dim CL_ShowHide As String = CheckLang("SHOW") & "/" & CheckLang("HIDE") ' the launcher's key rows read it before Load
    ''' <summary>
    ''' Like CL_ShowHide, this calls CheckLang again each time a Panel_Options instance is created.
    ''' </summary>
    Dim CL_Navigation As String = CheckLang("NAVIGATION")
    Dim CL_Panel As String = CheckLang("PANEL")
    Dim CL_Show As String
    Dim CL_Excluded As String
    Dim CL_StopService As String
    Dim CL_StartService As String
    Dim CL_Standby As String
    Dim CL_Working As String
    Dim CL_Options As String
    Dim CL_Avg As String
    Dim CL_Select As String

    Dim CL_Reset As String
    Dim CL_Seconds As String
    Dim CTRLName As String
    Dim Speedtest As Boolean
    Dim CL_RemoveBtn As String
    Dim CL_Key As String
    Dim CL_Unassigned As String
    Dim CL_ManualFocus As String
    Dim CL_On As String
    Dim CL_Off As String

    'System Benchmark
    Private BenchRun As Boolean
    ''' <summary>
    ''' Both benchmark results default to 0 and BenchRun to False until code stores values in them.
    ''' </summary>
    Private BResultCPURAM As Double
    Private BResultHDDSSD As Double

    'Key Category
    Private PID As Integer
    Private KeySel As String
    Private KeyCat As String

    'Keys
    Private ActionString() As String
    ''' <summary>
    ''' Both key arrays are Nothing until they are allocated, so indexing them earlier throws a
    ''' NullReferenceException.
    ''' </summary>
    Private KeyString() As String

    'Tasks
    Private SortByOptions() As String

    ''' <summary>
    ''' A WinForms Timer is created disabled and raises Tick on the UI thread once it is enabled.
    ''' </summary>
    Private VELRELIN_StatusTimer As New System.Windows.Forms.Timer

#End Region

End Class
