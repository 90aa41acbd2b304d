' Declares one part of a partial Windows Forms window: its Label, PictureBox, ListBox, GroupBox
' and Chart controls, plus private sort, chart-range and faction fields. The constructor must call
' InitializeComponent before any of these controls are used.
Imports System.Data.SQLite
Imports System.Windows.Forms.VisualStyles.VisualStyleElement.ToolBar
Imports Newtonsoft.Json.Linq

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Panel_Factions
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' InitializeComponent must run first; until it does every WithEvents control field is
    ''' Nothing.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Friend WithEvents lets other code in the same assembly reach these controls, and lets event
    ''' handlers attach to them through Handles clauses.
    ''' </summary>
    Friend WithEvents Influence9 As Label
    Friend WithEvents Gov10 As Label
    Friend WithEvents State10 As Label
    Friend WithEvents All10 As Label
    Friend WithEvents Influence10 As Label
    Friend WithEvents Info2 As PictureBox
    Friend WithEvents FactionChart As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents FRM_Factions As GroupBox
    Friend WithEvents BTN_AddFaction As PictureBox
    Friend WithEvents BTN_Faction As Label
    Friend WithEvents BTN_Faction_Selected_WD3 As Label
    Friend WithEvents LB_Faction As ListBox
    Friend WithEvents Label2 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents BTN_28Days As Label
    Friend WithEvents BTN_7Days As Label
    Friend WithEvents BTN_14Days As Label
    Friend WithEvents WaitForCalc As PictureBox

    ''' <summary>
    ''' Dim at class level makes these fields Private to the form. Numeric fields start at 0 and
    ''' String fields start as Nothing until assigned.
    ''' </summary>
    Dim StarID As Integer
    Dim CL_Unselected As String
    Dim EditID As Integer

    Dim CL_Boom As String
    Dim CL_Outbreak As String
    Dim CL_Lockdown As String
    Dim CL_CivilUnrest As String
    Dim CL_War As String
    Dim CL_Infuence As String
    Dim CL_Population As String

    Dim ChartMin As Integer
    Dim ChartMax As Integer
    Dim CurFactionInf As Decimal

    Dim CL_System As String
    Dim CL_CivilWar As String
    Dim CL_Election As String
    Dim CL_Expansion As String
    Dim CL_Retreat As String
    Dim CL_Famine As String
    Dim CL_Bust As String
    Dim CL_Investment As String
    Dim BTN_AddRow As Integer

    Dim FacNameEnter As Boolean

    Dim CL_Days As String

    Dim Sort_SS_Name As Boolean
    Dim Sort_SS_Influence As Boolean
    Dim Sort_SS_Dir As Integer

    Dim Sort_Fac_Name As Boolean
    Dim Sort_Fac_Influence As Boolean
    Dim Sort_Fac_Dir As Integer
    Dim Sort_Fac_State As Boolean

    Dim TimeFrame As Integer
    Public FactionID As Integer
    ''' <summary>
    ''' FactionSubID(99) declares 100 slots, indices 0 through 99, all starting at 0. Being Public,
    ''' it can be filled or read from outside the form.
    ''' </summary>
    Public FactionSubID(99) As Integer
    Public AzFactionSystems As Integer
    Public AzFactionList As Integer
    ''' <summary>
    ''' With no As clause, this field is typed Object, so the value it holds and any member access
    ''' on it are resolved only at run time.
    ''' </summary>
    Dim Ar_FactionsInDB
    Dim AzFactionsInDB As Integer

    ''' <summary>
    ''' Like the other Boolean fields here, this starts as False until code sets it.
    ''' </summary>
    Dim ChartUpdate As Boolean


End Class
