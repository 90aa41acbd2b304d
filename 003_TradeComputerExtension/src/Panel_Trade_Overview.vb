' Declares the controls and private state of a Windows Forms window. The controls are held in
' Friend WithEvents fields (labels, two vertical scroll bars, a group box and picture boxes), so
' event handlers can bind to them through Handles clauses. The private fields that follow hold
' state: DataTables, market IDs, ready flags, sort flags, counters and selection strings. None of
' these fields has an initializer, so every DataTable, Object and String starts as Nothing, every
' Boolean as False and every Integer as 0 until something assigns it. The DesignerGenerated
' attribute marks the class for the Windows Forms designer, which regenerates the declarations it
' owns.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Panel_Trade_Overview
    Inherits System.Windows.Forms.Form

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Balance and Price labels exist only for DES_Export 1 and 2, while the Name and Back labels
    ''' run from 1 to 10, so code that loops over these by number cannot use one count for every
    ''' kind.
    ''' </summary>
    Friend WithEvents DES_Export_Balance2 As Label
    Friend WithEvents DES_Export_Price2 As Label
    Friend WithEvents DES_Export_Balance1 As Label
    Friend WithEvents DES_Export_Price1 As Label
    ''' <summary>
    ''' Because the field is WithEvents, assigning a different VScrollBar to it moves any
    ''' Handles-bound handlers from the old control to the new one. The same holds for every
    ''' WithEvents field in this class.
    ''' </summary>
    Friend WithEvents DES_SB_Export As VScrollBar
    Friend WithEvents DES_Export_Name10 As Label
    Friend WithEvents DES_Export_Name9 As Label
    Friend WithEvents DES_Export_Name8 As Label
    Friend WithEvents DES_Export_Name7 As Label
    Friend WithEvents DES_Export_Name6 As Label
    Friend WithEvents DES_Export_Name5 As Label
    Friend WithEvents DES_Export_Name4 As Label
    Friend WithEvents DES_Export_Name3 As Label
    Friend WithEvents DES_Export_Name2 As Label
    Friend WithEvents DES_Export_Name1 As Label
    Friend WithEvents DES_Export_Back10 As Label
    Friend WithEvents DES_Export_Back9 As Label
    Friend WithEvents DES_Export_Back8 As Label
    Friend WithEvents DES_Export_Back7 As Label
    Friend WithEvents DES_Export_Back6 As Label
    Friend WithEvents DES_Export_Back5 As Label
    Friend WithEvents DES_Export_Back4 As Label
    Friend WithEvents DES_Export_Back3 As Label
    Friend WithEvents DES_Export_Back2 As Label
    Friend WithEvents DES_Export_Back1 As Label
    Friend WithEvents DES_Exports_Highlight As Label
    Friend WithEvents FRM_TA As GroupBox
    Friend WithEvents BTN_TA_Switch_Icon As Label
    Friend WithEvents TA_SRT_Balance As Label
    Friend WithEvents TA_SRT_Price As Label
    ''' <summary>
    ''' There are ten icon PictureBoxes, numbered 1 to 10 like the DES_Export Name and Back labels.
    ''' </summary>
    Friend WithEvents TA_Icon10 As PictureBox
    Friend WithEvents TA_Icon9 As PictureBox
    Friend WithEvents TA_Icon8 As PictureBox
    Friend WithEvents TA_Icon7 As PictureBox
    Friend WithEvents TA_Icon6 As PictureBox
    Friend WithEvents TA_Icon5 As PictureBox
    Friend WithEvents TA_Icon4 As PictureBox
    Friend WithEvents TA_Icon3 As PictureBox
    Friend WithEvents TA_Icon2 As PictureBox
    Friend WithEvents TA_Icon1 As PictureBox
    Friend WithEvents Label23 As Label
    Friend WithEvents TA_TypeIcon As PictureBox
    Friend WithEvents TA_SRT_Stock As Label
    ''' <summary>
    ''' FC_Age labels are declared only for 1, 2, 3 and 10. By contrast, FC_Name, FC_Price,
    ''' FC_Distance, FC_Stock and FC_Back each run from 1 to 10.
    ''' </summary>
    Friend WithEvents FC_Age3 As Label
    Friend WithEvents FC_Age2 As Label
    Friend WithEvents FC_Age1 As Label
    Friend WithEvents FC_SRT_Distance As Label
    Friend WithEvents FC_SRT_Price As Label
    Friend WithEvents Label59 As Label
    Friend WithEvents FC_SRT_Stock As Label
    Friend WithEvents FC_SRT_Name As Label
    Friend WithEvents FC_Stock9 As Label
    Friend WithEvents FC_Stock8 As Label
    Friend WithEvents FC_Stock7 As Label
    Friend WithEvents FC_Stock6 As Label
    Friend WithEvents FC_Stock5 As Label
    Friend WithEvents FC_Stock4 As Label
    Friend WithEvents FC_Stock3 As Label
    Friend WithEvents FC_Stock2 As Label
    Friend WithEvents FC_Stock1 As Label
    Friend WithEvents FC_Distance9 As Label
    Friend WithEvents FC_Price9 As Label
    Friend WithEvents FC_Distance8 As Label
    Friend WithEvents FC_Price8 As Label
    Friend WithEvents FC_Distance7 As Label
    Friend WithEvents FC_Price7 As Label
    Friend WithEvents FC_Distance6 As Label
    Friend WithEvents FC_Price6 As Label
    Friend WithEvents FC_Distance5 As Label
    Friend WithEvents FC_Price5 As Label
    Friend WithEvents FC_Distance4 As Label
    Friend WithEvents FC_Price4 As Label
    Friend WithEvents FC_Distance3 As Label
    Friend WithEvents FC_Price3 As Label
    Friend WithEvents FC_Distance2 As Label
    Friend WithEvents FC_Price2 As Label
    Friend WithEvents FC_Distance1 As Label
    Friend WithEvents FC_Price1 As Label
    Friend WithEvents FC_ScrollBar As VScrollBar
    Friend WithEvents FC_Name9 As Label
    Friend WithEvents FC_Name8 As Label
    Friend WithEvents FC_Name7 As Label
    Friend WithEvents FC_Name6 As Label
    Friend WithEvents FC_Name5 As Label
    Friend WithEvents FC_Name4 As Label
    Friend WithEvents FC_Name3 As Label
    Friend WithEvents FC_Name2 As Label
    Friend WithEvents FC_Name1 As Label
    Friend WithEvents FC_Back9 As Label
    Friend WithEvents FC_Back8 As Label
    Friend WithEvents FC_Back7 As Label
    Friend WithEvents FC_Back6 As Label
    Friend WithEvents FC_Back5 As Label
    Friend WithEvents FC_Back4 As Label
    Friend WithEvents FC_Back3 As Label
    Friend WithEvents FC_Back2 As Label
    Friend WithEvents FC_Back1 As Label
    Friend WithEvents FC_Highlight As Label
    ''' <summary>
    ''' These number-10 FC fields are declared apart from 1 to 9, but they complete each of those
    ''' series to ten.
    ''' </summary>
    Friend WithEvents FC_Age10 As Label
    Friend WithEvents FC_Stock10 As Label
    Friend WithEvents FC_Distance10 As Label
    Friend WithEvents FC_Price10 As Label
    Friend WithEvents FC_Name10 As Label
    Friend WithEvents FC_Back10 As Label
    Friend WithEvents WaitForCalc As PictureBox

    ''' <summary>
    ''' Each DataTable field is Nothing until it is assigned, so reading rows or columns from it
    ''' before then throws a NullReferenceException.
    ''' </summary>
    Private Table_POS_Exports As DataTable
    Private Table_POS_Imports As DataTable
    ''' <summary>
    ''' Market ID fields are Integers and read as 0 until they are set.
    ''' </summary>
    Private Current_MarketID As Integer
    ''' <summary>
    ''' Every *_ready flag starts as False.
    ''' </summary>
    Private POS_Export_ready As Boolean
    Private POS_Import_ready As Boolean
    Private CL_SelectCategory As String
    ''' <summary>
    ''' Each list keeps its sort flags as separate Booleans, so the types do not stop more than one
    ''' flag from being True at once; any code that sets one must clear the others itself.
    ''' </summary>
    Private POS_SRT_Export_Name As Boolean
    Private POS_SRT_Export_Price As Boolean
    Private POS_SRT_Export_Stock As Boolean
    Private POS_SRT_Export_Balance As Boolean
    ''' <summary>
    ''' The *_Dir fields are plain Integers that start at 0. Their type does not limit them to any
    ''' fixed set of values.
    ''' </summary>
    Private POS_SRT_Export_Dir As Integer
    Private POS_SRT_Import_Name As Boolean
    Private POS_SRT_Import_Price As Boolean
    Private POS_SRT_Import_Stock As Boolean
    Private POS_SRT_Import_Balance As Boolean
    Private POS_SRT_Import_Dir As Integer
    Private Table_DES_Exports As DataTable
    Private Table_DES_Imports As DataTable
    Private Destination_MarketID As Integer
    Private DES_Export_ready As Boolean
    Private DES_Import_ready As Boolean
    Private DES_Outfitting_ready As Boolean
    Private DES_Shipyard_ready As Boolean
    Private DES_Note_ready As Boolean
    Private DES_SRT_Export_Name As Boolean
    Private DES_SRT_Export_Price As Boolean
    Private DES_SRT_Export_Stock As Boolean
    Private DES_SRT_Export_Balance As Boolean
    Private DES_SRT_Export_Dir As Integer
    Private DES_SRT_Import_Name As Boolean
    Private DES_SRT_Import_Price As Boolean
    Private DES_SRT_Import_Stock As Boolean
    Private DES_SRT_Import_Balance As Boolean
    Private DES_SRT_Import_Dir As Integer
    Private Table_Advisor As DataTable
    Private AzTA As Integer
    ''' <summary>
    ''' Ar_TA, Ar_FM and Ar_FC are typed Object. Indexing them or calling members on them is late
    ''' bound: it compiles only with Option Strict Off, and it fails at run time rather than at
    ''' compile time if the held value does not support the operation.
    ''' </summary>
    Private Ar_TA As Object
    Private TA_Way As Boolean
    Private TA_POS_MarketID As Integer
    Private TA_DES_MarketID As Integer
    Private TA_SORT_Name As Boolean
    Private TA_SORT_Price As Boolean
    Private TA_SORT_Stock As Boolean
    Private TA_SORT_Profit As Boolean
    Private TA_SORT_Dir As Integer
    Private Table_FMarket As DataTable
    Private Table_FCommodity As DataTable
    Private AzFM As Integer
    Private AzFC As Integer
    Private Ar_FM As Object
    Private Ar_FC As Object
    Private FM_SORT_Name As Boolean
    Private FC_SORT_Name As Boolean
    Private FM_SORT_Price As Boolean
    Private FM_SORT_Stock As Boolean
    Private FM_SORT_Age As Boolean
    Private FM_SORT_Distance As Boolean
    Private FM_SORT_Dir As Integer
    Private FC_SORT_Dir As Integer
    ''' <summary>
    ''' FM_Buy, FM_Sell, FM_Outfit, FM_Shipyard and FM_Rares are independent Booleans, all False
    ''' when the form is constructed, so any combination of them can be True.
    ''' </summary>
    Private FM_Buy As Boolean
    Private FM_Sell As Boolean
    Private FM_Outfit As Boolean
    Private FM_Shipyard As Boolean
    Private FM_Rares As Boolean
    Private CL_SelectItem As String
    Private AddToShop As Boolean
    Private Calc_ready As Boolean
    ''' <summary>
    ''' cCatName, CL_SelectItem and CL_SelectCategory are Strings that start as Nothing. Calling a
    ''' String method on any of them before it is assigned throws a NullReferenceException.
    ''' </summary>
    Private cCatName As String
End Class
