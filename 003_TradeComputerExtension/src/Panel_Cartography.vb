' Declares the controls and form-level state of a designer-built Windows Forms window; the class
' is Partial, so these members combine with any other declarations of the same class. The controls
' are held WithEvents, so methods of the class can attach handlers to them with Handles clauses.
' The plain fields hold counters, PictureBox arrays, data tables, filter arrays and flags that the
' class's methods share. Every field starts at its type's default value, so arrays and object
' references must be sized or assigned before use.
Imports System.ComponentModel
Imports System.Data
Imports System.Math
Imports System.Threading


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Panel_Cartography
    Inherits System.Windows.Forms.Form

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend makes these controls reachable from any code in the same assembly. Several carry BTN_
    ''' names but are declared as Label or PictureBox, so they raise only the events those control
    ''' types define.
    ''' </summary>
    Friend WithEvents BTN_GetRoute_WD3 As Label
    Friend WithEvents Label45 As Label
    Friend WithEvents TXT_NHRF As Label
    Friend WithEvents Value_RouteEff As Label
    Friend WithEvents TXT_RouteEff As Label
    Friend WithEvents FullPanelPic As PictureBox
    Friend WithEvents BTN_UpdateExploration As Label
    Friend WithEvents BTN_SignalData As PictureBox
    Friend WithEvents BTN_RingData As PictureBox
    Friend WithEvents BTN_CompositionData As PictureBox
    Friend WithEvents BTN_AtmosphereData As PictureBox
    Friend WithEvents INFOB_BTN_SignalData As PictureBox
    Friend WithEvents INFOB_BTN_PlanetRings2 As PictureBox
    Friend WithEvents INFOB_BTN_PlanetComposition2 As PictureBox
    Friend WithEvents INFOB_BTN_PlanetAtmosphere2 As PictureBox

    ''' <summary>
    ''' This is the Win32 message WM_SETREDRAW, value 0x000B, which turns a window's redraw flag off
    ''' or on when sent with wParam 0 or 1.
    ''' </summary>
    Private Const WM_SETREDRAW As Integer = &HB

#Region "Variables"
    ''' <summary>
    ''' Dim at class level declares Private fields. The Integer and Long fields start at 0, and the
    ''' Boolean fields start at False.
    ''' </summary>
    Dim cnt1 As Integer
    Dim cnt2 As Integer
    Dim cnt3 As Integer
    Dim cnt4 As Integer
    Dim RowCnt As Integer
    Dim ColCnt As Integer
    Dim ColMax As Integer
    ''' <summary>
    ''' These PictureBox arrays are Nothing until they are sized with ReDim or assigned, so indexing
    ''' them before that throws a NullReferenceException.
    ''' </summary>
    Dim BodyPics7() As PictureBox
    Dim BodyPics8() As PictureBox
    ''' <summary>
    ''' Typed as Object, so any array can be assigned here. Indexing it is resolved at run time
    ''' rather than checked by the compiler.
    ''' </summary>
    Dim Ar_SVStars As Object
    Dim AzSVStars As Long
    Dim Ar_SVBodies As Object
    Dim AzSVBodies As Integer
    Dim BodyPics5() As PictureBox
    Dim BodyPics6() As PictureBox
    Dim StarCnt1 As Integer
    Dim StarCnt2 As Integer
    Dim StarCnt3 As Integer
    Dim StarCnt4 As Integer
    Dim StarCnt5 As Integer
    Dim StarCnt6 As Integer
    Dim CreateTV As Boolean
    Dim CL_SystemData As String
    Dim CL_Earth As String
    Dim CL_Star As String
    Dim CL_Planet As String
    Dim CL_Connecting As String
    Dim CL_Rings As String
    Dim CL_Connected As String
    Dim CL_Processing As String
    Dim CL_Complete As String
    Dim CL_Failed As String
    Dim CL_ServerDown As String
    Dim CL_DataIncomplete As String
    Dim CL_Explorations As String
    Dim CL_Exploration As String
    Dim CL_Statistics As String
    Dim CL_Summary As String
    Dim CL_MillYears As String
    Dim CL_Signals As String
    Dim CL_Signal As String
    Dim CL_Day As String
    Dim CL_Hour As String
    Dim CL_Minute As String
    Dim CL_StarSystemName As String
    Dim CL_ExplorationName As String
    Dim CL_ActExploration As String
    Dim CL_DeactExploration As String
    Dim CL_Confirm As String
    Dim CL_Pending As String
    Dim CL_SolarMass As String
    Dim ctrlName As String
    Dim CL_Sol As String
    Dim CL_Days As String
    Dim CL_Characteristics As String
    Dim CL_Select As String
    Dim CL_NotEnoughData As String
    Dim CL_ConnectEDSM As String
    Dim CL_Hours As String
    Dim CL_CoreInternal As String
    Dim CL_OptionalInternal As String
    Dim CL_Hardpoint As String
    Dim CL_UtilityMount As String
    Dim CL_Huge As String
    Dim CL_Large As String
    Dim CL_Small As String
    Dim CL_Magazine As String
    Dim CL_Storage As String
    Dim CL_Priority As String
    Dim CL_Active As String
    Dim CL_Inactive As String
    Dim CL_NoExperimental As String
    Dim CL_Quality As String
    Dim CL_Level As String
    Dim CL_Cabins As String
    Dim CL_Capacity As String
    Dim CL_Waypoint As String
    Dim CL_Waypoints As String
    Dim FTR_NameUsed As Boolean
    Dim FTR_ClassUsed As Boolean
    Dim FTR_AtmosphereUsed As Boolean
    Dim FTR_CompositionUsed As Boolean
    Dim FTR_RangeUsed As Boolean
    Dim FTR_RingsUsed As Boolean
    Dim FTR_ReserveUsed As Boolean
    Dim dv_stand As DataView
    Dim BodyPics1() As PictureBox
    Dim BodyPics2() As PictureBox
    Dim BodyPics3() As PictureBox
    Dim BodyPics4() As PictureBox
    Dim StarPics() As PictureBox
    Dim StarSearch As String
    Dim BodySearch As String
    Dim BTNID As String
    Dim Ar_StarSystem As Object
    Dim AzStarSystem As Integer
    Dim CL_StarSystems As String
    Dim LastCtrl As String
    ''' <summary>
    ''' These String arrays are also Nothing until sized, and each is paired with an Integer that
    ''' starts at 0.
    ''' </summary>
    Dim ClassFilter() As String
    Dim AzClassFilter As Integer
    Dim AtmosFilter() As String
    Dim AzAtmosFilter As Integer
    Dim ViewDatabase As Boolean
    Dim Ar_SystemData As Object
    Dim AzSystemData As Integer
    Dim ScrolX As Integer
    Dim ScrolY As Integer
    Dim XRAdd As Integer
    Dim BC_cnt As Integer
    ''' <summary>
    ''' Point is a structure, so this field starts at (0, 0) rather than Nothing.
    ''' </summary>
    Dim _StartPoint As Point
    Dim BodyIDSelected As Integer
    ''' <summary>
    ''' These Control references start as Nothing, and BlinkColor starts as Color.Empty.
    ''' </summary>
    Dim CrossControl As Control
    Dim ScrollID As Integer
    Dim SystemMapVisible As Boolean
    Dim NotEnoughData As Boolean
    Dim LastEDSMID As Integer
    Dim EDSM_Abort As Boolean
    Dim CtrlBlink As Control
    Dim BlinkColor As Color
    Dim BlinkChange As Boolean
    ''' <summary>
    ''' Public, so other classes can read or replace this list. It is Nothing until a List is
    ''' created and assigned.
    ''' </summary>
    Public TMP_FlightPlan As List(Of Integer) 'temporary buffer
    Public EDNF_Eff As Decimal
    Public EX_SystemViewID As Integer
    ''' <summary>
    ''' These DataTable and DataView references are Nothing until a table is assigned to them.
    ''' </summary>
    Dim StarTable As DataTable
    Dim BodyTable As DataTable
    Dim SystemContentTable As DataTable
    Dim ContentPics() As PictureBox
    Dim EX_StarClasses As Object
    Dim EX_PlanetClasses As Object
    Dim AzStarClasses As Integer
    Dim AzPlanetClasses As Integer
    Dim EX_SystemContent As Object
    Dim AzExSystemcontent As Integer
    Dim Ar_Modules As Object
    Dim AzModules As Integer
    ''' <summary>
    ''' Unlike the Object fields, this array is typed Integer, so the compiler checks its elements.
    ''' </summary>
    Dim Ar_ModuleCat() As Integer
#End Region

End Class
