' Declares part of a designer-attributed Windows Forms form for a map panel: five WithEvents
' controls, a component container, and private fields for mode and zoom flags, grid values, eleven
' panels, a timer and text strings.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Panel_Map
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods of this class bind to these controls' events with Handles clauses.
    ''' </summary>
    Friend WithEvents Opt13 As Label
    Friend WithEvents PICFilter_LocType12 As PictureBox
    Friend WithEvents PICFilter_LocType11 As PictureBox
    Friend WithEvents Add_Type12 As PictureBox
    Friend WithEvents Add_Type11 As PictureBox

    '=====================================================================================================
    ' CLASS-LEVEL PRIVATE FIELDS
    '=====================================================================================================
    Private CL_PlanetaryMap As String

    ''' <summary>
    ''' Boolean fields start False, so no mode is active until code sets one.
    ''' </summary>
    Private PlaceMode As Boolean
    Private LocType As String
    Private InsertLocation As Boolean
    Private starid As Long
    Private sd As Date
    Private cl_DelLoc As String
    Private DelMode As Boolean
    Private DisplayUpdate As Boolean

    Private MapRange As Double
    Private DelID As Integer

    Private Zoomed As Boolean
    Private HighZoomed As Boolean
    Private UltraZoomed As Boolean
    ''' <summary>
    ''' All four Double values start at 0.
    ''' </summary>
    Private XBlock As Double, YBlock As Double, XRest As Double, YRest As Double
    Private AzObj As Integer

    Private MapUpdateTimer As Timer

    ''' <summary>
    ''' These panels are declared without WithEvents, so Handles clauses cannot bind to their
    ''' events.
    ''' </summary>
    Private pZoom As Panel
    Private pTools As Panel
    Private pValues As Panel
    Private pInfo As Panel
    Private pConfirm As Panel
    Private pLegend As Panel
    Private pAdd As Panel
    Private pFilter As Panel
    Private pData As Panel
    Private pMouse As Panel
    Private pMeter As Panel

    ''' <summary>
    ''' String fields start as Nothing rather than an empty string.
    ''' </summary>
    Private CL_Latitude As String
    Private CL_Longitude As String
    Private CL_Radius As String
    Private CL_Heading As String
    Private CL_Altitude As String
    Private CL_EnterName As String
    Private CL_ResNote As String
    Private CL_ManualDestination As String
    Private CL_CreationDate As String
    Private CL_CurPos As String
    Private CL_ShowLocNames As String
    Private CL_HideLocNames As String
    ''' <summary>
    ''' LocSelectedID starts at 0 while LocSelected is False.
    ''' </summary>
    Private LocSelected As Boolean
    Private LocSelectedID As Integer

    Private UpdateMap As Boolean

End Class
