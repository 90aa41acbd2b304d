' Declares the controls and a few working fields of a Windows Forms window that presents summary
' details through labels, picture boxes, a panel and a tooltip. The constructor runs
' InitializeComponent for each new instance. Two text fields are filled from CheckLang as part of
' construction, before InitializeComponent runs. Disposal releases the components container first
' and then always passes control to the base form's Dispose.
Imports System.Collections.Generic

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Panel_SummaryInfo
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Every control field is declared WithEvents, so methods with Handles clauses on these fields
    ''' are attached whenever a control is assigned to them. Until then each field holds Nothing, so
    ''' code must not use a control before it has been assigned.
    ''' </summary>
    Friend WithEvents Value_MarketType As Label
    Friend WithEvents TXT_MarketType As Label
    Friend WithEvents TXT_MarketName As Label
    Friend WithEvents Value_MarketDistance As Label
    Friend WithEvents Value_MarketLastVisit As Label
    Friend WithEvents Value_MarketFaction As Label
    Friend WithEvents Value_MarketGovernment As Label
    Friend WithEvents Value_LastUpdate As Label
    Friend WithEvents TXT_MarketAllegiance As Label
    Friend WithEvents Value_MarketVisits As Label
    Friend WithEvents Value_MarketAllegiance As Label
    Friend WithEvents TXT_MarketDistance As Label
    Friend WithEvents Value_MarketFactionState As Label
    Friend WithEvents TXT_MarketGovernment As Label
    Friend WithEvents TXT_MarketVisits As Label
    Friend WithEvents TXT_MarketFactionState As Label
    Friend WithEvents Value_MarketEconomy As Label
    Friend WithEvents TXT_MarketFaction As Label
    Friend WithEvents TXT_MarketEconomy As Label
    Friend WithEvents TXT_MarketLastVisit As Label
    Friend WithEvents TXT_MarketServices As Label
    Friend WithEvents TXT_LastUpdate As Label

    Friend WithEvents PIC_Service3 As PictureBox
    Friend WithEvents PIC_Service4 As PictureBox
    Friend WithEvents PIC_Service5 As PictureBox
    Friend WithEvents PIC_Service6 As PictureBox
    Friend WithEvents PIC_Service7 As PictureBox
    Friend WithEvents PIC_Service8 As PictureBox
    Friend WithEvents FRM_Locations As Panel
    Friend WithEvents Value_LocType As Label
    Friend WithEvents TXT_LocType As Label
    Friend WithEvents TXT_LocationName As Label
    Friend WithEvents Value_LocDistance As Label
    Friend WithEvents Value_LocLastVist As Label
    Friend WithEvents Value_Latitude As Label
    Friend WithEvents Value_LocPlanetName As Label
    Friend WithEvents TXT_LocPlanetary As Label
    Friend WithEvents Value_LocVisits As Label
    Friend WithEvents Value_LocPlanetary As Label
    Friend WithEvents TXT_LocDistance As Label
    Friend WithEvents Value_Longitude As Label
    Friend WithEvents TXT_LocPlanetName As Label
    Friend WithEvents TXT_LocVisits As Label

    Friend WithEvents TXT_Longitude As Label
    Friend WithEvents TXT_Latitude As Label
    Friend WithEvents TXT_LocLastVisit As Label
    Friend WithEvents Panel_Tooltip As ToolTip
    Friend WithEvents Value_Population As Label
    Friend WithEvents TXT_Population As Label
    Friend WithEvents Value_Recorded As Label
    Friend WithEvents TXT_Recorded As Label
    Friend WithEvents Value_BestSellWare As Label
    Friend WithEvents Value_BestSellCat As Label
    Friend WithEvents TXT_BestSell As Label
    Friend WithEvents Value_BestSellPic As PictureBox
    Friend WithEvents Value_BestBuyWare As Label
    Friend WithEvents Value_BestBuyCat As Label
    Friend WithEvents TXT_BestBuy As Label
    Friend WithEvents Value_BestBuyPic As PictureBox
    Friend WithEvents Value_CargoHint As Label
    Friend WithEvents PIC_Service2 As PictureBox
    Friend WithEvents PIC_Service1 As PictureBox
    Friend WithEvents PIC_Service9 As PictureBox
    Friend WithEvents BTN_Save As Label
    Friend WithEvents Value_GeoSignals As Label
    Friend WithEvents Value_BioSignals As Label
    Friend WithEvents TXT_GeoSignals As Label
    Friend WithEvents TXT_BioSignals As Label

    ''' <summary>
    ''' These two fields have no As clause, so they are typed Object and may hold values of any
    ''' type.
    ''' </summary>
    Dim BestBuyGood, BestSellGood
    ''' <summary>
    ''' This field has no initializer, so it stays Nothing until code assigns it.
    ''' </summary>
    Dim CL_Summary As String

    ''' <summary>
    ''' Visual Basic runs field initializers after the base constructor and before the statements in
    ''' New, so both of these values are already set when InitializeComponent runs.
    ''' </summary>
    Dim CL_Bio As String = CheckLang("BIOLOGICAL")
    Dim CL_Geo As String = CheckLang("GEOLOGICAL")

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes sure the base form is disposed even if disposing the container throws.
        Try
            ' When disposing is False, the call comes from finalization, and other managed objects
            ' are left alone. The null check covers a form that never created a container.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
