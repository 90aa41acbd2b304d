' Declares part of a designer-generated Windows Forms form: two parallel sets of market, profit,
' eco, distance and picture controls (suffixes 1 and 2), plus list boxes, a tooltip and private
' fields holding display flags, identifiers and top-market state.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Panel_Commodities
    Inherits System.Windows.Forms.Form

    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' Declared WithEvents so that event handlers elsewhere in the class can attach to these
    ''' controls with Handles clauses.
    ''' </summary>
    Friend WithEvents Value_Distance2 As Label
    Friend WithEvents Value_Eco2 As Label
    Friend WithEvents Value_Profit2 As Label
    Friend WithEvents PIC2 As PictureBox
    Friend WithEvents Value_Market2 As Label
    Friend WithEvents Value_Distance1 As Label
    Friend WithEvents Value_Eco1 As Label
    Friend WithEvents Value_Profit1 As Label
    Friend WithEvents PIC1 As PictureBox
    Friend WithEvents Value_Market1 As Label
    Friend WithEvents Label187 As Label
    Friend WithEvents TXT_StationRank As Label
    Friend WithEvents BTN_ExpandList As PictureBox
    Friend WithEvents Panel_ToolTip As ToolTip
    Friend WithEvents LB_Markets As ListBox
    Friend WithEvents LB_Categories As ListBox
    Friend WithEvents Station_Highlight As Label
    Friend WithEvents TXT_ComMarket As Label

    'Local Variables
    Private DisplayAllGoods As Boolean 'Display all commodities instead of the list of top or leased commodities
    Private DisplayCatID As Integer 'Current Display Category ID
    Private DisplayOCR As Boolean 'Display OCR Information
    Private GID As Integer
    Private VID As Integer
    Private HovID As Integer
    Private CL_AllCategories As String
    Private CL_Average As String

    'TradePartners - Top Markets Refresh
    Private Ar_TOPMarkets As Object
    ''' <summary>
    ''' Like the other Integer fields, this starts at zero until code assigns it.
    ''' </summary>
    Private AzTOPMarkets As Integer

End Class
