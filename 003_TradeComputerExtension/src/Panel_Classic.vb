' A Windows form that sets up a HUD-style panel when it loads. It scales and places the position
' and destination displays. It fills button and tooltip texts through CheckLang and shows or hides
' controls from shared settings. It attaches the clock and relay timer handlers. Relay status
' changes are reported through the event reporter. The form can be dragged by its route text while
' Panel_Cont is visible.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class Panel_Classic
    Inherits System.Windows.Forms.Form

    Dim CountDownFrom As TimeSpan = TimeSpan.FromMinutes(1)
    Dim OBlockReady() As Boolean
    ''' <summary>
    ''' Localized strings are fetched once in Load so the four clipboard tooltips can share them.
    ''' </summary>
    Dim CL_ClipStar As String
    Dim CL_ClipStation As String
    ''' <summary>
    ''' Holds the last relay status passed to the event reporter. It starts as Nothing, which VB
    ''' compares as an empty string, so the first non-empty status always counts as new.
    ''' </summary>
    Dim LastRelayMessage As String
    Dim OID As New List(Of Integer)
    Private aFont As Font
    Private BR As Integer
    Dim CL_Mission As String
    ''' <summary>
    ''' Fires once per second while running. Load attaches RelayUpdate to its Tick.
    ''' </summary>
    Public RelayTimer As New Timer With {.Interval = 1000}

    Private components As System.ComponentModel.IContainer

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub Panel_Main_Load(sender As Object, e As EventArgs) Handles Me.Load
        WorkSpace.Owner = Me
        Setup_Panel(Me, 1, False, 0)
        ChangeColor(Me)

        PanelState.Classic_Loaded = True
        CHK_Zoom = False
        CHK_Opa = False
        CHK_Font = False

        ' The height is saved before any scaling, so the unscaled value is kept.
        HUD_BaseHeight = Panel_PositionDisplay.Height
        ' The sign of HUD_Size picks the scale and zero leaves the heights alone. For example, a
        ' height of 50 becomes 30 when the size is negative and 75 when it is positive.
        If HUD_Size <> 0 Then
            If HUD_Size < 0 Then
                Panel_PositionDisplay.Height *= 0.6
                Panel_DestinationDisplay.Height *= 0.6
            Else
                Panel_PositionDisplay.Height *= 1.5
                Panel_DestinationDisplay.Height *= 1.5
            End If
        End If
        ' When Ar_DBPanel(1, 4) lies above the screen's vertical midpoint, the displays keep their
        ' tops and the bottom lines move under them. Otherwise the displays are anchored to their
        ' bottom lines, so extra height grows upward and the top lines move above.
        If Ar_DBPanel(1, 4) < ScreenSize.Y + ScreenSize.Height / 2 Then
            POS_BottomLine.Top = Panel_PositionDisplay.Top + Panel_PositionDisplay.Height
            DES_BottomLine.Top = Panel_PositionDisplay.Top + Panel_PositionDisplay.Height
        Else
            Panel_PositionDisplay.Top = POS_BottomLine.Top - Panel_PositionDisplay.Height
            Panel_DestinationDisplay.Top = DES_BottomLine.Top - Panel_DestinationDisplay.Height
            POS_TopLine.Top = Panel_PositionDisplay.Top - POS_TopLine.Height
            DES_TopLine.Top = Panel_DestinationDisplay.Top - DES_TopLine.Height
        End If
        PositionDisplayMode = ""

        AddHandler RelayTimer.Tick, AddressOf RelayUpdate

        MD_HUD.POS_Data_Update()
        MD_HUD.DES_Data_Update()

        ' Double buffering with all painting done in WM_PAINT cuts flicker when the form redraws.
        SetStyle(ControlStyles.DoubleBuffer, True)
        SetStyle(ControlStyles.ResizeRedraw, True)
        SetStyle(ControlStyles.AllPaintingInWmPaint, True)
        SetStyle(ControlStyles.UserPaint, True)

        Register_Hotkeys()

        Reset_Main_Buttons()

        CL_Mission = CheckLang("MISSION")
        CL_ClipStar = CheckLang("SEND STAR SYSTEM NAME TO CLIPBOARD")
        CL_ClipStation = CheckLang("SEND STATION NAME TO CLIPBOARD")

        BTN_ShipDestination_Mode.ForeColor = VELRELIN_Color
        POS_State.ForeColor = VELRELIN_Color

        POS_ClipStation.Visible = Show_ClipBTNs
        POS_ClipSystem.Visible = Show_ClipBTNs
        DES_ClipStation.Visible = Show_ClipBTNs
        DES_ClipSystem.Visible = Show_ClipBTNs

        BTN_Control.Text = CL_Control
        BTN_Options.Text = CheckLang("OPTIONS")
        BTN_Quit.Text = CheckLang("EXIT")

        BTN_Commodities.Text = CheckLang("COMMODITIES")
        BTN_Database.Text = CheckLang("DATABASE")

        BTN_DB_Wares.Text = CheckLang("WARES")
        BTN_Cartography.Text = CheckLang("CARTOGRAPHY")
        BTN_DB_Stations.Text = CheckLang("MARKETS")
        BTN_DB_Locations.Text = CheckLang("LOCATIONS")

        BTN_Finder.Text = CheckLang("FINDER")
        BTN_Planner.Text = CheckLang("PLANNER")
        BTN_Routes.Text = CheckLang("ROUTES")

        BTN_Personal.Text = CheckLang("PERSONAL")
        BTN_Trade.Text = CheckLang("TRADE")
        BTN_Notes.Text = CheckLang("NOTES")
        BTN_View.Text = CheckLang("VIEW PRICES")
        BTN_Factions.Text = CheckLang("FACTIONS")
        BTN_Shopping.Text = CheckLang("SHOPPING")
        BTN_EDMC.Text = CL_Connect

        TXT_Standby.Text = CL_PleaseWait

        BTN_Navigation.Text = CheckLang("NAVIGATION")
        BTN_Scan.Text = CheckLang("SCAN PRICES")

        POS_Note.Text = CheckLang("NOTE")
        DES_Note.Text = POS_Note.Text

        BTN_DB_Option1.Visible = False
        BTN_DB_Option2.Visible = False
        TXT_Standby.Visible = False

        BTN_Missions.Visible = False

        Menu_POS_TopLine.Visible = False
        Menu_POS_BotLine.Visible = False

        BTN_Missions_TopLine.Visible = False
        BTN_Missions_BotLine.Visible = False

        POS_Note.Visible = False
        DES_Note.Visible = False

        TXT_Time.Visible = False
        TXT_Date.Visible = False

        ' The connect button and its two frame lines appear only when the service is activated and
        ' Current is registered. In every other case all three are hidden.
        If EDMC.ServiceActivated Then
            If Current.Registered Then
                BTN_EDMC.Visible = True
                BTN_EDMC_TopLine.Visible = True
                BTN_EDMC_BotLine.Visible = True
            Else
                BTN_EDMC.Visible = False
                BTN_EDMC_TopLine.Visible = False
                BTN_EDMC_BotLine.Visible = False
            End If
        Else
            BTN_EDMC.Visible = False
            BTN_EDMC_TopLine.Visible = False
            BTN_EDMC_BotLine.Visible = False
        End If

        ' The handler is attached even when the clock is off, but the timer starts only when
        ' Show_Clock is set. Display_Clock runs at once so the time shows before the first tick.
        AddHandler ClockUpdateDelay.Tick, AddressOf TXT_Time_Tick
        If Show_Clock Then
            ClockUpdateDelay.Start()
            Display_Clock()
        End If

        UI_ToolTip.SetToolTip(POS_ClipSystem, CL_ClipStar)
        UI_ToolTip.SetToolTip(POS_ClipStation, CL_ClipStation)
        UI_ToolTip.SetToolTip(DES_ClipSystem, CL_ClipStar)
        UI_ToolTip.SetToolTip(DES_ClipStation, CL_ClipStation)
        UI_ToolTip.SetToolTip(TXT_Fuel, CL_FuelAt)
        UI_ToolTip.SetToolTip(PIC_Fuel, CL_FuelAt)
    End Sub

    Private Sub TXT_Time_Tick(sender As Object, e As EventArgs)
        Display_Clock()
    End Sub

    ''' <summary>
    ''' Nothing is reported while the event reporter is hidden or the status is empty or unchanged.
    ''' LastRelayMessage is updated only after a report, so a status that arrives while the reporter
    ''' is hidden is shown once it becomes visible. Under a forced update, "STANDBY" is replaced
    ''' with a completion message.
    ''' </summary>
    Public Sub RelayUpdate()
        If Panel_EventReporter.Visible Then
            If LastRelayMessage <> EDDB_Status And EDDB_Status <> "" Then
                If Relay_ForceUpdate Then
                    If EDDB_Status = "STANDBY" Then
                        Panel_EventReporter.EventBar("RELAY: PREPROCESSING COMPLETED", 1, 0, 1000)
                    Else
                        Panel_EventReporter.EventBar("RELAY: " & EDDB_Status, 1, 0, 1000)
                    End If
                Else
                    Panel_EventReporter.EventBar("RELAY: " & EDDB_Status, 1, 0, 1000)
                End If
                LastRelayMessage = EDDB_Status
            End If
        End If
    End Sub

    ''' <summary>
    ''' Stores the cursor's offset from the form's corner. For example, with Left at 100 and the
    ''' cursor at 130, MouseX becomes 30. The window is set back to Normal state so that later
    ''' position changes take effect.
    ''' </summary>
    Private Sub Panel_info_MouseDown(sender As Object, e As MouseEventArgs) Handles TXT_Route.MouseDown
        If Panel_Cont.Visible Then
            WindowState = FormWindowState.Normal
            drag = True
            MouseX = Cursor.Position.X - Me.Left
            MouseY = Cursor.Position.Y - Me.Top
        End If
    End Sub

    ''' <summary>
    ''' Keeps the stored offset constant. With MouseX at 30 and the cursor at 200, Left becomes 170.
    ''' </summary>
    Private Sub Panel_info_MouseMove(sender As Object, e As MouseEventArgs) Handles TXT_Route.MouseMove
        If Panel_Cont.Visible Then
            If drag = True Then
                Me.Top = Cursor.Position.Y - MouseY
                Me.Left = Cursor.Position.X - MouseX
            End If
        End If
    End Sub

End Class
