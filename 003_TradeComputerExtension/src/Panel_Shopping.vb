' A Windows Forms form whose constructor runs the designer's InitializeComponent and which keeps
' its state in private fields: strings, a DataView, Boolean flags, integer values and Object-typed
' fields. Every field is declared without an initializer, so each starts at its type's default
' until other code assigns it.
Imports System.Data.SQLite
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Panel_Shopping
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Starts as Nothing because it is declared without an initializer.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' InitializeComponent must run first; until it does every WithEvents control field is
    ''' Nothing.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' These strings start as Nothing, and Visual Basic treats Nothing as an empty string in
    ''' concatenation and in = comparisons.
    ''' </summary>
    Private CL_Shopping As String
    Private CL_Price As String
    Private CL_NoDestination As String
    Private CL_Rare As String
    Private CL_Common As String
    Private CL_All As String
    Private CL_Hardpoint As String
    Private CL_Internal As String
    Private CL_Standard As String
    Private CL_Utility As String
    Private CL_Small As String
    Private CL_Medium As String
    Private CL_Large As String
    Private CL_Units As String
    Private CL_Average As String
    Private CL_Stock As String
    Private CL_Days As String

    ''' <summary>
    ''' Stays Nothing until assigned, so any member access before that throws.
    ''' </summary>
    Private dv_stand As DataView
    ''' <summary>
    ''' These flags start False and SortDir starts at 0.
    ''' </summary>
    Private Sort_ShopName As Boolean
    Private Sort_ShopType As Boolean
    Private Sort_ShopPrice As Boolean
    Private Sort_ShopLocation As Boolean
    Private Sort_ShopDistance As Boolean
    Private SortDir As Integer
    Private HovID As Integer

    Private Sort_SLOC_Price As Boolean
    Private Sort_SLOC_Location As Boolean
    Private Sort_SLOC_Distance As Boolean
    Private Sort_SLOC_Date As Boolean
    Private Sort_SLOCDir As Integer

    ''' <summary>
    ''' Declared as Object, so any indexing or member access on it is late-bound and checked only at
    ''' run time.
    ''' </summary>
    Private Ar_FTRShopping As Object
    Private AzFTRShopping As Integer

    ''' <summary>
    ''' These integers start at 0 and the Booleans start False.
    ''' </summary>
    Private RowID As Integer
    Private IsCommodity As Boolean
    Private IsOutfitting As Boolean
    Private IsShipType As Boolean
    Private IsElement As Boolean
    Private IsSub1 As Boolean
    Private IsSub2 As Boolean
    Private IsSub3 As Boolean
    Private IsSub4 As Boolean

    Private Ar_ItemLoc As Object
    Private AzItemLoc As Integer

    Private SLOC_RowID As Integer

    Private AzFTRItemLoc As Integer
    Private Ar_FTRItemLoc As Object

    Private FindID As Integer
    Private SearchFinished As Boolean
    Private LoadError As Boolean


End Class
