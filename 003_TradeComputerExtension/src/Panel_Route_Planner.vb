' Declares the per-instance state of a Windows Forms form and holds no logic of its own: integer
' sort and view-offset values, a block of strings grouped under localization, boolean mode flags,
' a rectangle array and two DataTables. Each field is declared with Dim at class level, so it is
' private to the class and starts at its type default of 0, False or Nothing.
Imports System.Math
Imports System.Data.SQLite

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Panel_Route_Planner
    Inherits System.Windows.Forms.Form

    'Erforderlich für den Windows Form-Designer
    Private components As System.ComponentModel.IContainer

#Region "    Variables"

#Region "Variables - Commodity lists"
    ''' <summary>
    ''' Both sort column indices start at 0 until assigned, so a read before then sees the first
    ''' column.
    ''' </summary>
    Dim IC_SortColumn As Integer
    Dim EC_SortColumn As Integer
#End Region

#Region "Variables - Localization"
    ''' <summary>
    ''' These strings stay Nothing until assigned; joining Nothing with the &amp; operator yields an
    ''' empty string rather than an error.
    ''' </summary>
    Dim CL_Medium As String
    Dim CL_Efficiency As String
    Dim CL_Units As String
    Dim CL_Unlimited As String
    Dim CL_Days As String
    Dim CL_SelComs As String
    Dim CL_ExComs As String
    Dim CL_Profit As String
    Dim CL_StartTradeRoute As String
    Dim CL_Actual As String
    Dim CL_Day As String
    Dim CL_StartStation As String
    Dim CL_EndStation As String
    Dim CL_Station As String

    Dim CL_SelCurStation As String
    Dim CL_SelStartStation As String
    Dim CL_SelNextStation As String
    Dim CL_SelEndStation As String
    Dim CL_Or As String
    Dim CL_FindRoute As String
    Dim CL_AutoCompleteRoute As String
    Dim CL_RemoveStation As String
    Dim CL_CancelSelection As String
    Dim CL_EnterStationName As String
    Dim CL_EnterStarSystemName As String
    Dim CL_TotalProfit As String
    Dim CL_TravelDistance As String
    Dim CL_TravelTime As String
    Dim CL_MinJumps As String
    Dim CL_NumberOfStations As String
    Dim CL_Unnamed As String
    Dim CL_RouteSummary As String
    Dim CL_StopAutoRoute As String

    Dim CL_CurrentDestination As String
#End Region

#Region "Variables - General usage"
    Dim SetSystemName As String
    Dim SetMarketName As String
    Dim AZMode As Boolean
    Dim ABMode As Boolean
    Dim ListUpdate As Boolean
    Dim ProcessStations As Boolean
    Dim SetCurrent As Boolean
    Dim SetDestination As Boolean
    ''' <summary>
    ''' Declared without bounds, this array is Nothing until sized by ReDim or assignment, so
    ''' indexing it first throws.
    ''' </summary>
    Dim Proc_busy() As Boolean
    Dim AutoComplete As Boolean
    Dim drag As Boolean
#End Region

#Region "Variables - Style Attribution"
    ''' <summary>
    ''' Like Proc_busy, this array has no size until one is given, so indexing it first throws.
    ''' </summary>
    Dim PointArea() As Rectangle
#End Region

#Region "Variables - Databases"
    ''' <summary>
    ''' Both tables are Nothing until assigned, so reading rows or columns before then throws a
    ''' NullReferenceException.
    ''' </summary>
    Dim sTable As System.Data.DataTable
    Dim Database_Markets As System.Data.DataTable
#End Region

#Region "Variables - Backgroundworker"
#End Region

#Region "Variables - Supportive"
    Dim SS_SortID As Integer
    Dim SS_SortDir As Integer
    Dim AC_LID As Integer
    Dim PP_SID As Integer
    Dim DeltaViewX As Integer
    Dim DeltaViewY As Integer
#End Region

#End Region

End Class
