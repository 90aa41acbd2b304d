' Declares the controls and state fields of a Windows Forms form class built as a partial class:
' labels, picture boxes and two list views as event-capable Friend fields, plus private fields for
' a result table, a data view, a tooltip, caption strings, flags and per-list sort settings.
Imports System.Data
Imports System.Data.SQLite
Imports System.Math
Imports System.Threading
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Panel_Route_Finder
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods attach to these controls with Handles clauses, and assigning a new
    ''' control to the field moves those handlers to it. Friend makes them reachable from anywhere
    ''' in the assembly.
    ''' </summary>
    Friend WithEvents BTN_AutoExclude As System.Windows.Forms.Label
    Friend WithEvents BTN_ExcludeNone As System.Windows.Forms.Label
    Friend WithEvents BTN_ExcludeAll As System.Windows.Forms.Label
    Friend WithEvents BTN_IncludeNone As System.Windows.Forms.Label
    Friend WithEvents BTN_IncludeAll As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents TXT_Excluded As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents TXT_Selected As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents TXT_Filter_Commodities As System.Windows.Forms.Label
    Friend WithEvents TF_MiningResources As System.Windows.Forms.Label
    Friend WithEvents TXT_MiningResources As System.Windows.Forms.Label
    Friend WithEvents TF_Contraband As System.Windows.Forms.Label
    Friend WithEvents TXT_Contraband As System.Windows.Forms.Label
    ''' <summary>
    ''' These picture boxes are declared WithEvents just like the labels, so they can raise click
    ''' and hover events.
    ''' </summary>
    Friend WithEvents Info_SearchRange As System.Windows.Forms.PictureBox
    Friend WithEvents Info_DataAge As System.Windows.Forms.PictureBox
    Friend WithEvents Info_Stock As System.Windows.Forms.PictureBox
    Friend WithEvents Info_ProfitRoute As System.Windows.Forms.PictureBox
    Friend WithEvents Info_ProfitUnit As System.Windows.Forms.PictureBox
    Friend WithEvents Info_StarDistance As System.Windows.Forms.PictureBox
    Friend WithEvents Info_MarketDistance As System.Windows.Forms.PictureBox
    Friend WithEvents BTN_MoveToSelected As System.Windows.Forms.PictureBox
    Friend WithEvents BTN_MoveToExcluded As System.Windows.Forms.PictureBox
    Friend WithEvents TF_Salvage As System.Windows.Forms.Label
    Friend WithEvents TXT_Salvage As System.Windows.Forms.Label
    ''' <summary>
    ''' Each list view has its own column and order fields further down, so sorting one list does
    ''' not change the other.
    ''' </summary>
    Friend WithEvents LV_ExcludedCommodities As System.Windows.Forms.ListView
    Friend WithEvents LV_IncludedCommodities As System.Windows.Forms.ListView
    Friend WithEvents Info_Commodity As System.Windows.Forms.PictureBox
    Friend WithEvents Info_Pad As System.Windows.Forms.PictureBox
    Friend WithEvents Info_AllegianceFilter As System.Windows.Forms.PictureBox
    Friend WithEvents Info_MarketFilter As System.Windows.Forms.PictureBox

    ''' <summary>
    ''' Dim at class level makes the field Private; until it is assigned it stays Nothing.
    ''' </summary>
    Dim RF_ResultTable As DataTable
    ''' <summary>
    ''' Starts as False, the default for a Boolean field.
    ''' </summary>
    Dim NewSearch As Boolean
#Region "    Variables"
    Dim TT As ToolTip
    ''' <summary>
    ''' These strings start as Nothing, not as empty strings.
    ''' </summary>
    Dim CL_Units As String
    Dim CL_Unlimited As String
    Dim CL_Days As String
    Dim CL_SelComs As String
    Dim CL_ExComs As String
    Dim CL_Profit As String
    Dim CL_StartTradeRoute As String
    Dim dv_stand As DataView
    Dim FromTo_Mod As Integer
    Dim SearchProcessFinished As Boolean
    Dim CL_Actual As String
    Dim CL_Day As String
    ''' <summary>
    ''' The column index starts at 0, the first column, and the SortOrder starts at SortOrder.None,
    ''' its zero value, so no direction applies until one is set.
    ''' </summary>
    Dim IC_SortColumn As Integer
    Dim IC_SortOrder As SortOrder
    Dim EC_SortColumn As Integer
    Dim EC_SortOrder As SortOrder
#End Region
End Class
