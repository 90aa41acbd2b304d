' Declares the shared state of a Windows Forms window that works with an SQLite database. The
' state covers which action and which of four tables is selected, the integer IDs of current
' records, and Boolean option flags. It also holds language strings and four in-memory DataTables
' with a DataView. Public fields can be set by code outside the form, while the rest stay private
' to it.
Imports System.Data.SQLite

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Panel_Database
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents IMG22 As PictureBox
    Friend WithEvents BTN21 As Label
    Friend WithEvents IMG21 As PictureBox

    'Setup Variables.
    Public Selected_NewEntry As Boolean
    ''' <summary>
    ''' Like Selected_NewEntry above, these Public flags can be set by code outside the form to
    ''' choose the action and the target table.
    ''' </summary>
    Public Selected_ModifyEntry As Boolean
    Public Selected_DeleteEntry As Boolean
    Public Selected_StarSystems As Boolean
    Public Selected_TradeMarkets As Boolean
    Public Selected_Locations As Boolean
    Public Selected_Commodities As Boolean
    ''' <summary>
    ''' Both IDs are Integers, so they read as 0 until they are assigned.
    ''' </summary>
    Public Market_MainID As Integer
    Public Location_MainID As Integer
    ''' <summary>
    ''' These private Booleans start as False in Visual Basic until the form sets them.
    ''' </summary>
    Dim HasRefuel As Boolean
    Dim HasRepair As Boolean
    Dim HasRearm As Boolean
    Dim HasOutfit As Boolean
    Dim HasShipyard As Boolean
    Dim HasBMarket As Boolean
    Dim HasBroker As Boolean
    Dim MarketTypesCreated As Boolean
    Dim HasPlanet As Boolean
    Dim HasTBroker As Boolean
    Dim HasMBroker As Boolean
    Dim ManualEdit As Boolean
    Dim InsertEntry As Boolean 'Used to Trigger activation of KeyDown event for the Valid Variable when Inserting Text from a Database.
    Dim Star_MainID As Integer
    Dim Commodity_MainID As Integer
    Dim IsRare As Boolean
    'Temporary Variable to Identify Template being used.
    Dim Selected_Temp As String

    'Establish Language Variables.
    Dim CL_Select As String
    Dim CL_EnterName As String
    Dim CL_Save As String
    Dim CL_EnterPopulation As String
    Dim CL_Power As String
    Dim CL_SuperPower As String
    Dim CL_TradeMarket As String
    Dim CL_Location As String
    Dim CL_Actual As String
    Dim CL_Boom As String
    Dim CL_Outbreak As String
    Dim CL_Lockdown As String
    Dim CL_CivilUnrest As String
    Dim CL_War As String
    Dim CL_Infuence As String
    Dim CL_CivilWar As String
    Dim CL_Election As String
    Dim CL_Expansion As String
    Dim CL_Retreat As String
    Dim CL_Famine As String
    Dim CL_Bust As String
    Dim CL_Investment As String
    Dim CL_Lawless As String
    Dim CL_LowSecurity As String
    Dim CL_MedSecurity As String
    Dim CL_HighSecurity As String
    Dim CL_Data As String
    Dim CL_Name As String
    Dim CL_Commodity As String
    Dim CL_Referrence As String
    Dim CL_Translation As String

    ''' <summary>
    ''' These tables are Nothing until they are assigned, so reading them before then raises a
    ''' NullReferenceException.
    ''' </summary>
    Dim Database_StarSystems As DataTable
    Dim Database_Markets As DataTable
    Dim Database_Locations As DataTable
    Dim Database_Commodity As DataTable

    ''' <summary>
    ''' Like the tables, this view is Nothing until it is created.
    ''' </summary>
    Dim dv_stand As DataView
End Class
