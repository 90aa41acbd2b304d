' Sets up and decorates the options form: it paints colored borders around the frame and the RGB
' input boxes, handles the form's Load event and lets the user drag the form by its caption panel.
' The Load handler picks the owner form, calls the shared panel setup and color routines, and
' fills nearly every caption with a translated string from CheckLang. Several captions are built
' from others set earlier in Load, so the order of those lines matters. Load also sets the tooltip
' delays and texts and hooks Set_VELRELINStatus to VELRELIN_StatusTimer. The two mouse handlers
' share the drag flag and the MouseX/MouseY offset.
Imports System.Windows.Forms.DataVisualization.Charting
Imports Newtonsoft.Json
Imports System.Runtime.CompilerServices

Partial Public Class Panel_Options
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Draws a solid border in the current VELRELIN_Color around the options frame. The rectangle comes
    ''' from the frame itself, so a partial repaint still draws the border on its edge.
    ''' </summary>
    Private Sub Panel_Paint(sender As Object, e As PaintEventArgs) Handles Options_Border.Paint

        ControlPaint.DrawBorder(e.Graphics, CType(sender, Control).ClientRectangle, VELRELIN_Color, ButtonBorderStyle.Solid)

    End Sub

    ''' <summary>
    ''' This handler and the two after it draw a border in one channel color around each RGB input
    ''' box: red around the _R boxes, green around _G and blue around _B. Each handler covers the
    ''' same five color groups (Scanned, Visited, Explored, P and S), so each group's three boxes
    ''' are marked red, green and blue. The client rectangle comes from the sender, so one handler
    ''' serves all five controls.
    ''' </summary>
    Private Sub ColorRed_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) _
        Handles Value_ColorScanned_R.Paint, Value_ColorVisited_R.Paint, Value_ColorExplored_R.Paint, Value_PColor_R.Paint, Value_SColor_R.Paint
        ControlPaint.DrawBorder(e.Graphics, CType(sender, Control).ClientRectangle, Color.Red, ButtonBorderStyle.Solid)

    End Sub
    Private Sub ColorGreen_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) _
        Handles Value_ColorScanned_G.Paint, Value_ColorVisited_G.Paint, Value_ColorExplored_G.Paint, Value_PColor_G.Paint, Value_SColor_G.Paint
        ControlPaint.DrawBorder(e.Graphics, CType(sender, Control).ClientRectangle, Color.Green, ButtonBorderStyle.Solid)

    End Sub
    Private Sub ColorBlue_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) _
        Handles Value_ColorScanned_B.Paint, Value_ColorVisited_B.Paint, Value_ColorExplored_B.Paint, Value_PColor_B.Paint, Value_SColor_B.Paint
        ControlPaint.DrawBorder(e.Graphics, CType(sender, Control).ClientRectangle, Color.Blue, ButtonBorderStyle.Solid)

    End Sub

    ''' <summary>
    ''' Runs each time the form loads. It rebuilds every caption in the current language, so the
    ''' texts follow the language active at load time.
    ''' </summary>
    Private Sub Panel_Main_Load(sender As Object, e As EventArgs) Handles MyBase.Load


        ' An owned form stays in front of its owner and is minimized and closed along with it. The
        ' form therefore attaches to whichever main window matches the ClassicUI setting.
        If ClassicUI = True Then Me.Owner = Panel_Classic Else Me.Owner = Panel_MainUI

        Setup_Panel(Me, 2, False, 0)
        ChangeColor(Me)
        PanelState.Options_Loaded = True

        ' These three flags are cleared to False on every load, whatever values they held from an
        ' earlier session of the form.
        CHK_Zoom = False : CHK_Opa = False : CHK_Font = False

        'Check Language
        CL_Monitor = CheckLang("MONITOR")
        CL_Avg = CheckLang("AVERAGE")
        CL_Select = CheckLang("SELECT")
        CL_Reset = CheckLang("RESET")
        CL_Seconds = CheckLang("SECONDS")
        CL_Navigation = CheckLang("NAVIGATION")
        CL_Panel = CheckLang("PANEL")
        CL_RemoveBtn = CheckLang("REMOVE BUTTON FROM INTERFACE")
        CL_Key = CheckLang("KEY")
        CL_Unassigned = CheckLang("UNASSIGNED")
        CL_ManualFocus = CheckLang("MANUAL FOCUS")
        CL_Show = CheckLang("SHOW")
        ' This line depends on CL_Show being assigned just above it. If the lines were swapped,
        ' the combined text would use the old or empty value of CL_Show.
        CL_ShowHide = CL_Show & "/" & CL_Hide
        CL_Excluded = CheckLang("EXCLUDED")
        CL_StopService = CheckLang("STOP SERVICE")
        CL_StartService = CheckLang("START SERVICE")
        CL_Standby = CheckLang("STANDBY")
        CL_Working = CheckLang("WORKING")

        CL_Options = CheckLang("OPTIONS")
        CL_On = CheckLang("ON")
        CL_Off = CheckLang("OFF")

        ' Builds the sort choices in a fixed order: distance, position, visited, visits, CL_UR and
        ' updated. The array is rebuilt on every load, so the entries are always in the current
        ' language.
        SortByOptions = {CheckLang("DISTANCE"), CheckLang("POSITION"), CheckLang("VISITED"), CheckLang("VISITS"), CL_UR, CheckLang("UPDATED")}
        BTN_Hide.Text = CL_Hide : BTN_Control.Text = CL_Control : Panel_info.Text = CL_Options

        ' The beta suffix is added only when BetaNr is not empty. For example, a VersionNr of "A"
        ' and a BetaNr of "3" give "A - BETA 3", while an empty BetaNr leaves just "A".
        Label_VELRELINVersion.Text = VersionNr : If BetaNr <> "" Then Label_VELRELINVersion.Text &= " - BETA " & BetaNr

        BTN_General.Text = CheckLang("GENERAL")
        BTN_Sound.Text = CheckLang("SOUND")
        BTN_Color.Text = CheckLang("COLOR")
        BTN_Online.Text = CheckLang("ONLINE")
        BTN_System.Text = CheckLang("SYSTEM")
        BTN_ConfigPanel.Text = CheckLang("PANEL CONFIGURATION")
        BTN_AutoDestination.Text = CheckLang("AUTO DESTINATION")
        BTN_EventReporter.Text = CheckLang("EVENT REPORTER")
        BTN_Keybinds.Text = CheckLang("KEYBOARD")
        ' Each frame caption reuses its menu button's text, padded with one space on each side.
        ' The button texts must therefore be set before the frame captions, as they are here.
        BTN_Donate.Text = CheckLang("DONATE") : FRM_General.Text = " " & BTN_General.Text & " "
        Label_ClockDisplay.Text = CL_Show & " " & CheckLang("CLOCK")
        Label_ClockLocal.Text = CheckLang("LOCAL")
        ' "12H" and "24H" are literal strings and do not go through CheckLang, so they look the
        ' same in every language.
        Label_ClockUTC.Text = CheckLang("UTC") : Label_Clock12H.Text = "12H" : Label_Clock24H.Text = "24H"
        Label_Tooltip.Text = CheckLang("DISPLAY TOOLTIPS")
        Label_ExportStars.Text = CheckLang("EXPORT VISITED STAR SYSTEMS TO ELITE DANGEROUS ON EXIT")
        Label_AutoConnect.Text = CheckLang("AUTO CONNECT WHEN DOCKED")
        Label_AutoHideUI.Text = CheckLang("AUTO HIDE UI ON INTERDICTIONS")
        Label_DailyBackup.Text = CheckLang("DAILY LOCAL BACKUP")
        Label_RemoveBTNs.Text = CheckLang("REMOVE UI BUTTONS ON FOCUS LOSS")
        Label_ClockVisible.Text = CheckLang("ALWAYS VISIBLE")
        Label_Quickstart.Text = CheckLang("BYPASS LAUNCHER ON START")
        Label_ManualFocus.Text = CheckLang("MANUAL FOCUS")
        Label_ClipboardBTNs.Text = CheckLang("DISPLAY CLIPBOARD BUTTONS")

        FRM_Sound.Text = " " & BTN_Sound.Text & " "
        Label_SoundFX.Text = CheckLang("SOUND EFFECTS")
        Label_Volume.Text = CheckLang("VOLUME LEVEL")
        Label_Text2Speech.Text = CheckLang("TEXT-TO-SPEECH")

        FRM_Color.Text = " " & BTN_Color.Text & " "
        Label_PColor.Text = CheckLang("PRIMARY COLOR")
        Label_SColor.Text = CheckLang("SECONDARY COLOR")
        Label_ColorVisited.Text = CheckLang("VISITED")
        Label_ColorScanned.Text = CheckLang("SCANNED")
        Label_ColorExplored.Text = CheckLang("EXPLORED")
        Label_StateColor.Text = CheckLang("COLORING STATE AT NAVIGATION PANEL")
        ' RGB2 to RGB5 copy Label_RGB's text, so they need Label_RGB to be set first. The same
        ' shared strings, CL_Select and CL_Reset, fill all five select buttons and all five reset
        ' buttons.
        Label_RGB.Text = CheckLang("RGB") : Label_RGB2.Text = Label_RGB.Text : Label_RGB3.Text = Label_RGB.Text
        Label_RGB4.Text = Label_RGB.Text : Label_RGB5.Text = Label_RGB.Text : BTN_PColor.Text = CL_Select
        BTN_SColor.Text = CL_Select : BTN_ColorVisited.Text = CL_Select : BTN_ColorScanned.Text = CL_Select
        BTN_ColorExplored.Text = CL_Select : BTN_ResetPColor.Text = CL_Reset : BTN_ResetSColor.Text = CL_Reset
        BTN_ResetColorVisited.Text = CL_Reset : BTN_ResetColorScanned.Text = CL_Reset : BTN_ResetColorExplored.Text = CL_Reset

        FRM_Online.Text = " " & BTN_Online.Text & " "
        Label_EDDN.Text = CheckLang("SEND COMMODITY DATA TO EDDN")
        Label_LastEDDBUpdate.Text = CheckLang("LAST VELRELIN-RELAY DATA UPDATE") : TXT_Service_On.Text = CheckLang("ON") : TXT_Service_Off.Text = CheckLang("OFF")
        Label_UpdateManagement.Text = CheckLang("UPDATE MANAGEMENT") : TXT_Update_Manual.Text = CheckLang("MANUAL")
        TXT_Update_Automatic.Text = CheckLang("AUTOMATIC") : Label_UpdateMarkets.Text = CheckLang("UPDATE TRADE MARKETS")
        Label_TradeRange.Text = CheckLang("TRADE RANGE") : TXT_Update_VisitedOnly.Text = CheckLang("VISITED ONLY")
        TXT_UpdateAllInSphere.Text = CheckLang("ALL IN RANGE")
        Label_DynamicCores.Text = CheckLang("DYNAMIC CPU CORE USAGE")
        Label_POI.Text = CheckLang("ADD PLANETARY ATTRACTIONS")
        Label_Efficiency.Text = CheckLang("TRADE") & " " & CheckLang("EFFICIENCY")
        Label_SphereRange.Text = CheckLang("SPHERE RANGE") : GroupBox_InfoSphere.Text = CheckLang("INFORMATION SPHERE")
        ' The Yes/No and On/Off option texts reuse shared strings instead of calling CheckLang
        ' again for each one.
        Label_SphereCenter.Text = CheckLang("SPHERE CENTER STAR SYSTEM") : TXT_POI_All.Text = CL_Yes : TXT_POI_Off.Text = CL_No
        TXT_RES_Off.Text = CL_No : TXT_RES_On.Text = CL_Yes
        TXT_UnknownStations_Yes.Text = CL_Yes : TXT_UnknownStations_No.Text = CL_No : TXT_DynCPU_On.Text = CL_On : TXT_DynCPU_Off.Text = CL_Off

        FRM_System.Text = " " & BTN_System.Text & " "
        Label_MMSetup.Text = CheckLang("MULTI-MONITOR SETUP")
        Label_MonitorsAll.Text = CheckLang("ALL MONITORS")
        Label_Monitor1.Text = CL_Monitor & " 1"
        Label_Monitor2.Text = CL_Monitor & " 2"
        Label_Monitor3.Text = CL_Monitor & " 3"
        Label_Monitor4.Text = CL_Monitor & " 4"
        Label_Monitor5.Text = CL_Monitor & " 5"
        Label_Benchmark.Text = CheckLang("BENCHMARK") : Label_BenchCPURAM.Text = CheckLang("CPU/RAM") : Label_BenchHDDSSD.Text = CheckLang("HDD/SSD")
        ' The HDD/SSD unit text is copied from the CPU/RAM unit text once that text has been
        ' built. For example, if "ENTRIES" translates to "ENTRIES", both labels show "ENTRIES/S".
        TXT_BenchCPURAM.Text = CheckLang("ENTRIES") & "/S" : TXT_BenchHDDSSD.Text = TXT_BenchCPURAM.Text : BTN_StartBenchmark.Text = CheckLang("START")
        Label_BenchOverall.Text = CheckLang("OVERALL RATING")

        ' Only the pictures for monitors 2 to 5 are hidden at load. The picture for monitor 1
        ' keeps the visibility it was given in the designer.
        PIC_Mon2.Visible = False : PIC_Mon3.Visible = False : PIC_Mon4.Visible = False : PIC_Mon5.Visible = False

        Label_Troubleshooting.Text = CheckLang("LOGS") : Label_EventTrackerLog.Text = CheckLang("EVENTS")
        ' This name is a literal and is not translated.
        Label_RelayLog.Text = "VELRELIN-RELAY"

        FRM_Panel.Text = " " & BTN_ConfigPanel.Text & " " : Label_Summary.Text = CheckLang("ACTIVATE STAR SYSTEM SUMMARY PANEL")
        Label_SummaryShow.Text = CheckLang("SHOW ON STAR SYSTEM CHANGE")
        Label_Waypoint.Text = CheckLang("ACTIVATE WAYPOINT PANEL")
        Label_Cargo.Text = CheckLang("ACTIVATE CARGO PANEL")
        Label_Minimap.Text = CheckLang("SHOW MINIMAP PANEL AT PLANETS")
        Label_Camera.Text = CheckLang("SHOW CAMERA PANEL AFTER SCAN")
        Label_Protocol.Text = CheckLang("SHOW SCAN PROTOCOL WHILE SCANNING")
        Label_PanelPosition.Text = CheckLang("PANEL") & " " & CheckLang("POSITION") : Label_X.Text = CheckLang("X") : Label_Y.Text = CheckLang("Y")
        Label_ShowDelay.Text = CL_Show & " " & CheckLang("DELAY") : Label_HideDelay.Text = CL_Hide & " " & CheckLang("DELAY")
        Label_Overlap.Text = CheckLang("ALLOW DISPLAY OF MULTIPLE PANELS SIMULTANEOUSLY")
        Label_SortBy.Text = CheckLang("SORT BY") & ":"
        Label_FreePlacement.Text = CheckLang("ALLOW FREE PANEL PLACEMENT")
        Label_DeactivateAnimations.Text = CheckLang("DEACTIVATE PANEL ANIMATION")
        Label_NoPlanetaries.Text = CheckLang("REMOVE PLANETARY SPOTS")

        FRM_AutoDestination.Text = " " & BTN_AutoDestination.Text & " "
        Label_AD_Trade.Text = CheckLang("AUTO-SELECT BEST PROFIT DESTINATION")
        Label_ADPad.Text = CheckLang("MARKET MINIMUM PAD SIZE")
        Label_ADStar.Text = CheckLang("MARKET DISTANCE FROM STAR")
        Label_ADLocation.Text = CheckLang("MARKET LOCATION")
        Label_ADStock.Text = CheckLang("MARKET MINIMUM STOCK")
        ' This caption is joined from three shared strings with single spaces between them, giving
        ' "excluded", "star system" and "security" in the current language.
        Label_ADSecurity.Text = CL_Excluded & " " & CL_StarSystem & " " & CL_Security
        Label_ADAllegiance.Text = CL_Excluded & " " & CheckLang("MARKET ALLEGIANCE")
        Label_ADEco.Text = CL_Excluded & " " & CheckLang("MARKET") & " " & CheckLang("ECONOMY")
        Label_ADFaction.Text = CheckLang("MARKET FACTIONS ONLY")
        BTN_ADEco.Text = CL_Show
        BTN_ADSecurity.Text = CL_Show
        BTN_ADAllegiance.Text = CL_Show
        BTN_ADFaction.Text = CL_Show
        ' The count is read once, at load. For example, if Manual_Commodities holds 3 items, the
        ' button reads "3 " followed by CL_Commodities, and this method does not update that text
        ' if the collection changes later.
        BTN_ADCommodityFilter.Text = Manual_Commodities.Count & " " & CL_Commodities
        Label_AD_Missions.Text = CheckLang("AUTO-SELECT MISSION DESTINATION")
        Label_AD_Exploration.Text = CheckLang("AUTO-SELECT EXPLORATION DESTINATION")
        Label_ADProfit.Text = CheckLang("MARKET MINIMUM PROFIT/UNIT")
        Label_ADDiscount.Text = CheckLang("MARKET MINIMUM DISCOUNT/UNIT")
        Label_ADCommodities.Text = CheckLang("APPLY MANUAL COMMODITY FILTER FROM ROUTES")
        Label_AD_DestinationToFile.Text = CheckLang("EXPORT SELECTED DESTINATION TO FILE")

        FRM_EventReporter.Text = " " & BTN_EventReporter.Text & " "
        Label_ERActivate.Text = CheckLang("ACTIVATE")
        Label_ERDelay.Text = CheckLang("DELAY UNTIL MESSAGE REMOVAL")
        Label_ER_Message_Error.Text = CheckLang("SHOPPING ALERT")
        Label_ER_Message_Bounty.Text = CheckLang("BOUNTY")
        Label_ER_Message_Buy.Text = CheckLang("BUY")
        Label_ER_Message_Cargo.Text = CheckLang("CARGO")
        Label_ER_Message_Crew.Text = CheckLang("CREW")
        Label_ER_Message_Damage.Text = CheckLang("DAMAGE")
        Label_ER_Message_Died.Text = CheckLang("DIED")
        Label_ER_Message_Error.Text = CheckLang("ERROR")
        Label_ER_Message_Missions.Text = CheckLang("MISSION")
        Label_ER_Message_Progress.Text = CheckLang("PROGRESS")
        Label_ER_Message_Restock.Text = CheckLang("RESTOCK")
        Label_ER_Message_Rewards.Text = CheckLang("REWARD")
        Label_ER_Message_Scan.Text = CheckLang("SCAN")
        Label_ER_Message_Sell.Text = CheckLang("SELL")
        Label_ER_Message_Shop.Text = CL_Shopping
        Label_ER_Message_Status.Text = CheckLang("STATUS")
        Label_ER_Message_Warnings.Text = CheckLang("WARNING")

        ' Binds the key list box directly to HK_keys, so the list box shows the entries of that
        ' collection.
        FRM_Keybinds.Text = " " & BTN_Keybinds.Text & " " : LB_KeySelect.DataSource = HK_keys
        TXT_Category.Text = CheckLang("CATEGORY") : TXT_Action.Text = CheckLang("ACTION") : TXT_Keys.Text = CheckLang("KEYS")
        CAT_Camera.Text = CheckLang("CAMERA") : CAT_Databases.Text = CL_Database : CAT_Interface.Text = CheckLang("INTERFACE")
        CAT_Navigation.Text = CL_Navigation : CAT_Personal.Text = CL_Personal
        CAT_Trade.Text = CheckLang("TRADE")

        'TOOL TIPS
        ToolTip1.AutomaticDelay = 100 : ToolTip1.AutoPopDelay = 10000

        ' Setting AutomaticDelay to 100 ms also sets the other tooltip delays from it, and
        ' AutoPopDelay is then raised to 10 s so that these long texts stay on screen. Unlike the
        ' captions above, the tooltip texts are fixed English strings and do not go through
        ' CheckLang.
        ToolTip1.SetToolTip(Label_UpdateManagement, "You can either update your stored trade markets by clicking the Start Service button manually or VELRELIN-Relay will do it for you automatically in game and on every start of VELRELIN.")
        ToolTip1.SetToolTip(Label_UpdateMarkets, "VELRELIN-Relay can update only visited stations or all stations within the information sphere.")
        ToolTip1.SetToolTip(Label_DynamicCores, "VELRELIN-Relay select dynamically the number of 'free' cores when performing an VELRELIN-Relay update." & vbNewLine & "When deactivated, VELRELIN using all available cores when Elite Dangerous is not running and only the half when the game is running.")
        ToolTip1.SetToolTip(Label_Efficiency, "Trading efficiency is the ratio of known to unknown trading information from markets that could potentially" & vbNewLine & "be added by traveling through space. If the calculated value falls below the selected value," & vbNewLine & "VELRELIN-Relay automatically updates the database with new trade informations.")
        ToolTip1.SetToolTip(Label_POI, "Planetary Attractions (Point of Interest) are objects and encounters found on the surface of landable planets and moons.")
        ToolTip1.SetToolTip(Info_Relay, "VELRELIN-Relay is a supportive tray tool for VELRELIN Mk.II to handle crowdsourced data of star systems, stations and trade informations." & vbNewLine & "Its purpose is to transfer these informations into the VELRELIN database schema to make them usable for VELRELIN Mk.II.")
        ToolTip1.SetToolTip(BTN_Relay_www, "Open the VELRELIN wiki page for more informations.")

        ' Once the timer is enabled, Set_VELRELINStatus runs every 500 ms, which is twice per second.
        AddHandler VELRELIN_StatusTimer.Tick, AddressOf Set_VELRELINStatus
        ' Load only hooks the handler and sets the interval. Load does not enable the timer.
        VELRELIN_StatusTimer.Interval = 500
    End Sub
    ''' <summary>
    ''' Stores where the cursor sits relative to the form's top-left corner, in screen coordinates.
    ''' For example, a cursor at (500, 300) over a form at Left 420 and Top 260 stores the offset
    ''' (80, 40).
    ''' </summary>
    Private Sub Panel_info_MouseDown(sender As Object, e As MouseEventArgs) Handles Panel_info.MouseDown
        drag = True
        MouseX = Cursor.Position.X - Me.Left
        MouseY = Cursor.Position.Y - Me.Top
    End Sub

    ''' <summary>
    ''' While drag is True, the form is moved so that the grabbed point stays under the cursor.
    ''' Continuing the example, moving the cursor to (600, 350) sets Left to 520 and Top to 310.
    ''' </summary>
    Private Sub Panel_info_MouseMove(sender As Object, e As MouseEventArgs) Handles Panel_info.MouseMove

        If drag = True Then
            Me.Top = Cursor.Position.Y - MouseY : Me.Left = Cursor.Position.X - MouseX
        End If
    End Sub

End Class
