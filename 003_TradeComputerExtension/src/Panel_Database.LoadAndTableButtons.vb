' Builds and runs the database panel. On load it attaches the window to the active UI shell,
' localizes every caption and tooltip through CheckLang, and assigns icons. Each time the panel
' becomes visible, Panel_Init resets it. The four category buttons work as exclusive toggles: a
' click updates the shared Selected_* flags, SubLine_Action then decides whether a sub line is
' shown, and from that either one data frame is initialized and raised or the whole panel is reset
' again. The info bar lets the user drag the window, and the final position is written into row 4
' of Ar_DBPanel.
Imports System.ComponentModel

Partial Public Class Panel_Database
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs once when the form loads. The order matters because several captions further down copy
    ''' text from labels that are set earlier in this method.
    ''' </summary>
    Private Sub Panel_Database_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        'Set Panel Position
        If ClassicUI = True Then Me.Owner = Panel_Classic Else Me.Owner = Panel_MainUI
        ' The index 4 passed here is the same one used for CTRPN and for the Ar_DBPanel row
        ' elsewhere in this file, so these places must stay in step.
        Setup_Panel(Me, 4, False, 0)

        'Change Colors
        ChangeColor(Me)

        'Set Window Load State
        PanelState.Database_Loaded = True

        ' Language Checker
        CHK_Zoom = False
        ' Resets these checker flags before the language lookups below.
        CHK_Opa = False
        CHK_Font = False

        ' Each lookup is cached in a CL_ field so later captions can be built from pieces; for
        ' example, TXT_MarketName becomes CL_TradeMarket & " " & CL_Name.
        CL_Select = CheckLang("SELECT")
        CL_EnterName = CheckLang("ENTER NAME")
        CL_Save = CheckLang("SAVE")
        CL_Boom = CheckLang("BOOM")
        CL_Outbreak = CheckLang("OUTBREAK")
        CL_Lockdown = CheckLang("LOCKDOWN")
        CL_CivilUnrest = CheckLang("CIVIL UNREST")
        CL_War = CheckLang("WAR")
        CL_CivilWar = CheckLang("CIVIL WAR")
        CL_Election = CheckLang("ELECTION")
        CL_Retreat = CheckLang("RETREAT")
        CL_Famine = CheckLang("FAMINE")
        CL_Bust = CheckLang("BUST")
        CL_Investment = CheckLang("INVESTMENT")
        CL_Expansion = CheckLang("EXPANSION")
        CL_Lawless = CheckLang("LAWLESS")
        CL_LowSecurity = CheckLang("LOW SECURITY")
        CL_MedSecurity = CheckLang("MEDIUM SECURITY")
        CL_HighSecurity = CheckLang("HIGH SECURITY")
        CL_EnterPopulation = CheckLang("ENTER POPULATION")
        CL_Power = CheckLang("POWER")
        CL_SuperPower = CheckLang("SUPERPOWER")
        CL_TradeMarket = CheckLang("TRADE MARKET")
        CL_Location = CheckLang("LOCATION")
        CL_Actual = CheckLang("ACTUAL")
        CL_Data = CheckLang("DATA")
        CL_Name = CheckLang("NAME")
        CL_Commodity = CheckLang("COMMODITY")
        CL_Referrence = CheckLang("REFERENCE")
        CL_Translation = CheckLang("TRANSLATION")

        ' PDB -----------------------------------------------------------------------------------

        ' Settings
        BTN_Hide.Text = CL_Hide
        ' CL_Hide, CL_Control and CL_Database are not assigned in this method, so they must
        ' already hold localized text when the form loads.
        BTN_Control.Text = CL_Control
        BTN_Save.Text = CL_Save
        Panel_Info.Text = CL_Database
        ' Colors
        BTN_Hide.BackColor = VELRELIN_Color
        Panel_Info.BackColor = VELRELIN_Color
        ' The save button starts red, but Panel_Init and every category click keep it hidden until
        ' something else reveals it.
        BTN_Save.BackColor = Color.Red
        ' Text
        TXT_Help1.Text = CheckLang("ALL FIELDS, WHICH REQUIRE DATA ARE COLORED IN RED.")
        TXT_Help2.Text = CheckLang("IT TURNS GREEN AFTER YOU HIT ENTER WHEN THE DATA IS ACCEPTED BY VELRELIN.")
        TXT_Help3.Text = CheckLang("WHEN ALL FIELDS ARE GREEN, A SAVE BUTTON WILL SHOW UP NEXT TO THE HIDE BUTTON.")

        ' Raises LB_Data above its sibling controls in the z-order so that frames shown later do
        ' not cover it.
        LB_Data.BringToFront()

        ' GIF
        PictureDatabase.Image = Image.FromFile((AppPath & "\GFX\Gifs\Database.gif").Replace("\"c, IO.Path.DirectorySeparatorChar))

        ' ---------------------------------------------------------------------------------------
        ' STAR SYSTEM
        ' Language
        BTN_StarSystems.Text = CheckLang("STAR SYSTEMS")
        ' The four category buttons get their localized captions here; their click handlers below
        ' decide which frame each one opens.
        BTN_TradeMarkets.Text = CheckLang("TRADE MARKETS")
        BTN_Locations.Text = CheckLang("LOCATIONS")
        BTN_Commodities.Text = CheckLang("COMMODITIES")
        BTN_SystemData.Text = CheckLang("STAR SYSTEM DATA")
        BTN_SystemNotes.Text = CheckLang("STAR SYSTEM NOTES")
        TXT_StarSystem.Text = CheckLang("STAR SYSTEM NAME")
        TXT_X.Text = CheckLang("X-COORDINATE")
        TXT_Y.Text = CheckLang("Y-COORDINATE")
        TXT_Z.Text = CheckLang("Z-COORDINATE")
        TXT_Cartography.Text = CheckLang("STATE OF KNOWLEDGE")
        TXT_StarClass.Text = CheckLang("STAR CLASS")
        TXT_Population.Text = CheckLang("POPULATION")
        ' Builds the caption from two separate lookups joined by a space instead of one combined
        ' key.
        TXT_Power.Text = CheckLang("POWERPLAY") & " " & CheckLang("INFLUENCE")
        TXT_SystemAllegiance.Text = CL_Allegiance
        TXT_SystemFaction.Text = CheckLang("CONTROLLING FACTION")
        TXT_SystemState.Text = CheckLang("CONTROLLING FACTION STATE")
        TXT_SystemGov.Text = CL_Government
        TXT_SystemEconomy.Text = CL_Eco
        TXT_SystemSecurity.Text = CL_Security

        ' Pictures
        PIC_StarSystem.Image = My.Resources.Star
        PIC_Coordinates.Image = My.Resources.xyz
        PIC_Cartography.Image = My.Resources.StarSystem_Icon
        PIC_StarClass.Image = My.Resources.Icon_Star
        PIC_Population.Image = My.Resources.Icon_Pop
        PIC_SystemFaction.Image = My.Resources.Faction_Icon
        PIC_SystemState.Image = My.Resources.FactionState
        PIC_SystemGov.Image = My.Resources.Government

        ' ---------------------------------------------------------------------------------------
        ' TRADE MARKETS
        ' Language
        BTN_MarketData.Text = CL_TradeMarket & " " & CL_Data
        BTN_MarketNotes.Text = CL_TradeMarket & " " & CheckLang("NOTES")
        TXT_MarketName.Text = CL_TradeMarket & " " & CL_Name
        TXT_MarketVisits.Text = CL_Visits
        ' Copies the caption already set on TXT_StarSystem, so that assignment must run first or
        ' this label would receive the designer's text.
        TXT_MarketSystem.Text = TXT_StarSystem.Text
        TXT_MarketSectorID.Text = CL_Sector & " ID"
        TXT_MarketType.Text = CL_TradeMarket & " " & CL_Type
        TXT_MarketDistance.Text = CheckLang("DISTANCE")
        TXT_MarketPEco.Text = CheckLang("PRIMARY ECONOMY")
        TXT_MarketSEco.Text = CheckLang("SECONDARY ECONOMY")
        TXT_MarketRare.Text = CheckLang("RARE COMMODITY") & " " & CheckLang("AVAILABLE")
        TXT_MarketAllegiance.Text = CL_Allegiance
        ' Reuses the faction and state captions from the star system section; moving the star
        ' system block below this one would break the copy.
        TXT_MarketFaction.Text = TXT_SystemFaction.Text
        TXT_MarketState.Text = TXT_SystemState.Text
        TXT_MarketGov.Text = CL_Government
        TXT_MarketPlanet.Text = CheckLang("PLANET NAME")
        ' The unit suffix is appended as literal text and is not passed through CheckLang.
        TXT_MarketRadius.Text = CheckLang("RADIUS") & " [KM]"
        TXT_MarketLatitude.Text = CheckLang("LATITUDE")
        TXT_MarketLongitude.Text = CheckLang("LONGITUDE")

        ' Pictures
        PIC_MarketName.Image = My.Resources.Location
        PIC_MarketSystem.Image = My.Resources.Star
        PIC_MarketServices.Image = My.Resources.Service_Icon
        PIC_MarketFaction.Image = My.Resources.Faction_Icon
        PIC_MarketState.Image = My.Resources.FactionState
        PIC_MarketGov.Image = My.Resources.Government
        PIC_MarketPlanet.Image = My.Resources.Icon_Planet
        PIC_MarketLatLng.Image = My.Resources.Globe_LatLng

        ' The service icons get matching tooltips further down, so adding a service means adding
        ' both an image and a SetToolTip call.
        PIC_Refuel.Image = My.Resources.Service_Refuel
        PIC_Repair.Image = My.Resources.Service_Repair
        PIC_Rearm.Image = My.Resources.Service_Rearm
        PIC_Outiftting.Image = My.Resources.Service_Outfit
        PIC_Outiftting.BackColor = Color.Silver
        PIC_Shipyard.Image = My.Resources.Shipyard_dark
        PIC_BlackMarket.Image = My.Resources.Service_BMarket
        PIC_Broker.Image = My.Resources.Service_Broker
        PIC_TBroker.Image = My.Resources.Service_TBroker
        PIC_MBroker.Image = My.Resources.Service_MBroker

        ' ---------------------------------------------------------------------------------------
        ' LOCATIONS
        ' Language
        TXT_LocationData.Text = CL_Location & " " & CL_Data
        TXT_LocationNotes.Text = CL_Location & " " & CheckLang("NOTES")
        TXT_LocationName.Text = CL_Location & " " & CL_Name
        TXT_LocationVisits.Text = CL_Visits
        ' The location labels borrow the star system and market captions set above, so both
        ' sections must load first.
        TXT_LocationSystem.Text = TXT_StarSystem.Text
        TXT_LocationSectorID.Text = CL_Sector & " ID"
        TXT_LocationType.Text = CL_Location & " " & CL_Type
        TXT_LocationDistance.Text = TXT_MarketDistance.Text
        TXT_LocationPlanet.Text = TXT_MarketPlanet.Text
        ' Unlike the market radius label, this one uses the "PLANET RADIUS" key.
        TXT_LocationRadius.Text = CheckLang("PLANET RADIUS") & " [KM]"
        TXT_LocationLatitude.Text = TXT_MarketLatitude.Text
        TXT_LocationLongitude.Text = TXT_MarketLongitude.Text

        ' Pictures
        PIC_LocationName.Image = My.Resources.Location
        PIC_LocationSystem.Image = My.Resources.Star
        PIC_LocationRadius.Image = My.Resources.Icon_Radius
        PIC_LocationPlanet.Image = My.Resources.Icon_Planet
        PIC_LocationLatLng.Image = My.Resources.Globe_LatLng

        ' -------------------------------------------------------------------------------------
        ' COMMODITIES
        ' Language
        TXT_CommodityData.Text = CL_Commodity & " " & CL_Data
        TXT_Translations.Text = CheckLang("TRANSLATIONS")
        TXT_CommodityName.Text = CL_Commodity & " " & CL_Name
        TXT_CommodityCategory.Text = CL_Commodity & " " & CheckLang("CATEGORY")
        TXT_CommodityAverage.Text = CheckLang("AVERAGE PRICE")
        ' The words "FRONTIER" and the language names are literal English and stay untranslated;
        ' only the suffix comes from the cached lookups.
        TXT_CommodityFrontierID.Text = "FRONTIER " & CL_Referrence & " ID"
        TXT_CommodityGER.Text = "GERMAN " & CL_Translation
        TXT_CommodityFRA.Text = "FRENCH " & CL_Translation
        TXT_CommodityRUS.Text = "RUSSIAN " & CL_Translation
        TXT_CommoditySPA.Text = "SPANISH " & CL_Translation

        'Tooltips
        Panel_ToolTip.SetToolTip(PIC_Refuel, CL_Refuel)
        ' Each service icon shows its localized service name when the pointer hovers over it.
        Panel_ToolTip.SetToolTip(PIC_Repair, CL_Repair)
        Panel_ToolTip.SetToolTip(PIC_Rearm, CL_Rearm)
        Panel_ToolTip.SetToolTip(PIC_Outiftting, CL_Outfit)
        Panel_ToolTip.SetToolTip(PIC_Shipyard, CL_Shipyard)
        Panel_ToolTip.SetToolTip(PIC_BlackMarket, CL_BMarket)
        Panel_ToolTip.SetToolTip(PIC_Broker, CL_Broker)
        Panel_ToolTip.SetToolTip(PIC_TBroker, CL_TechBroker)
        Panel_ToolTip.SetToolTip(PIC_MBroker, CL_MatBroker)

        ' Tooltips for the "actual" buttons join CL_Actual with the field name; for example,
        ' BTN_ActualSector shows CL_Actual, a space, then CL_Sector.
        Panel_ToolTip.SetToolTip(BTN_ActualSystem, CL_Actual & " " & CL_StarSystem)
        Panel_ToolTip.SetToolTip(BTN_ActualSector, CL_Actual & " " & CL_Sector)
        Panel_ToolTip.SetToolTip(BTN_ActualPlanet, CL_Actual & " " & CheckLang("PLANET NAME"))
        Panel_ToolTip.SetToolTip(BTN_ActualRadius, CL_Actual & " " & CheckLang("PLANET RADIUS"))
        Panel_ToolTip.SetToolTip(BTN_ActualLat, CL_Actual & " " & CheckLang("LATITUDE"))
        Panel_ToolTip.SetToolTip(BTN_ActualLong, CL_Actual & " " & CheckLang("LONGITUDE"))

    End Sub

    ''' <summary>
    ''' One handler serves all ten listed controls and draws a solid VELRELIN_Color border around the
    ''' painted control.
    ''' </summary>
    Private Sub Options_Border_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Options_Border.Paint, PictureDatabase.Paint, BTN_StarSystems.Paint, BTN_TradeMarkets.Paint, BTN_Locations.Paint, BTN_Commodities.Paint, FRM_StarSystems.Paint, FRM_Markets.Paint, FRM_Locations.Paint, FRM_Commodities.Paint
        ' The rectangle comes from each sender's own client area, so the border follows that
        ' control's current size on every repaint.
        ControlPaint.DrawBorder(e.Graphics, CType(sender, Control).ClientRectangle, VELRELIN_Color, ButtonBorderStyle.Solid)
    End Sub

    'Set Database Entry
    Private Sub Panel_DB_market_VisibleChanged(sender As Object, e As EventArgs) Handles Me.VisibleChanged

        ' Showing the panel always starts from a clean state through Panel_Init. Hiding it,
        ' whether through BTN_Hide or elsewhere, goes through Close_Click.
        If Me.Visible = True Then

            ' Panel_Init clears the category and entry flags before PanelOpen is set.
            Call Panel_Init()
            BTN_Save.Visible = False
            PanelOpen = True

        Else

            Call Close_Click()

        End If

    End Sub

    ' Open Ctr MD
    Private Sub BTN_Control_Click(sender As Object, e As EventArgs) Handles BTN_Control.Click

        ' The control panel opens only if it is not already showing, so a second click cannot
        ' reassign the CTR fields while it is open.
        If Panel_Cont.Visible = False Then

            Call Play_Click()
            ' CTRPanel, CTRPN and CTRString identify this panel to Panel_Cont. They are set before
            ' Show, so they are already in place when it becomes visible.
            CTRPanel = Me
            CTRPN = 4
            CTRString = Panel_Info.Text
            Panel_Cont.Show()

        End If

    End Sub

    Private Sub Panel_info_MouseDown(sender As Object, e As MouseEventArgs) Handles Panel_Info.MouseDown

        'On Mouse Down Save Previous Mouse X and Y
        drag = True
        ' Stores the cursor's offset from the window's top-left corner in screen coordinates. For
        ' example, a cursor at (500,300) over a window at left 450, top 280 gives MouseX 50 and
        ' MouseY 20.
        MouseX = Cursor.Position.X - Me.Left
        MouseY = Cursor.Position.Y - Me.Top

    End Sub
    Private Sub Panel_info_MouseMove(sender As Object, e As MouseEventArgs) Handles Panel_Info.MouseMove

        If drag = True Then

            ' Keeps that offset while dragging. Moving the cursor to (600,350) with the offsets
            ' above puts the window at top 330 and left 550.
            Me.Top = Cursor.Position.Y - MouseY
            Me.Left = Cursor.Position.X - MouseX

        End If

    End Sub
    Private Sub Panel_info_MouseUp(sender As Object, e As MouseEventArgs) Handles Panel_Info.MouseUp

        ' Ends the drag so that later mouse moves no longer move the window.
        drag = False

        ' Adjustment to monitor bounds happens only when free positioning is off; otherwise the
        ' window stays exactly where it was dropped.
        If FreePanelPos = False Then

            ' Set X to lower or upper border
            Call SetPanelBounds(MonitorID, False)

        End If

        ' The position is recorded after any bounds adjustment, so row 4, columns 3 and 4, hold
        ' the window's final left and top.
        Ar_DBPanel(4, 3) = Me.Left
        Ar_DBPanel(4, 4) = Me.Top

        ' Called after the array update so that it sees the new coordinates.
        Call DB_Panels_ModEntry()

        If Panel_Cont.Visible Then

            ' Mirrors the new position into the control panel's X and Y fields so they match the
            ' window.
            Panel_Cont.ValueX.Text = Me.Left
            Panel_Cont.ValueY.Text = Me.Top

        End If

    End Sub

    ' Hide DB MD
    Private Sub BTN_Hide_Click(sender As Object, e As EventArgs) Handles BTN_Hide.Click

        If Panel_Cont.Visible = True Then
            ' Panel_Cont's values are saved only when its title equals this panel's title plus the
            ' control caption, which means it is currently controlling this panel.
            If Panel_Cont.Panel_info.Text = Panel_Info.Text & " " & CL_Control Then Call Panel_Cont.Save_Values()
        End If

        ' Removes the highlight from whichever launcher opened the panel: the classic button or
        ' the main UI icon.
        If ClassicUI = True Then
            Call Button_Dehighlight(Panel_Classic.BTN_Database)
        Else
            Call Icon_DeHighlight(CL_Database)
        End If

        ' Hiding raises VisibleChanged, which runs Close_Click.
        Me.Hide()

    End Sub

    ''' <summary>
    ''' Returns the panel to its neutral state. It hides the list, text box, every frame and the
    ''' action buttons, clears all category and entry-mode flags, restores the default captions, and
    ''' rebuilds the data tables. It runs on every show and whenever a category is toggled off.
    ''' </summary>
    Public Sub Panel_Init()

        LB_Data.Visible = False
        TB_Data.Visible = False
        FRM_StarSystems.Visible = False
        FRM_Markets.Visible = False
        FRM_Locations.Visible = False
        FRM_Commodities.Visible = False
        FRM_MarketTypes.Visible = False
        FRM_Notes.Visible = False
        BTN_Save.Visible = False
        SubLine.Visible = False
        BTN_New.Visible = False
        BTN_Modify.Visible = False
        BTN_Delete.Visible = False

        Selected_StarSystems = False
        Selected_TradeMarkets = False
        Selected_Locations = False
        Selected_Commodities = False

        Call Button_Dehighlight(BTN_StarSystems)
        Call Button_Dehighlight(BTN_TradeMarkets)
        Call Button_Dehighlight(BTN_Locations)
        Call Button_Dehighlight(BTN_Commodities)

        Selected_NewEntry = False
        Selected_ModifyEntry = False
        Selected_DeleteEntry = False

        Call Button_Dehighlight(BTN_New)
        Call Button_Dehighlight(BTN_Modify)
        Call Button_Dehighlight(BTN_Delete)

        BTN_New.Text = CL_NewEntry
        BTN_Modify.Text = CL_ModEntry
        BTN_Delete.Text = CL_DelEntry

        ' Points the star system data at Table_StarSystems, while the other three sources are
        ' rebuilt by the calls below.
        Database_StarSystems = Table_StarSystems

        ' These tables are rebuilt on every reset, so frames opened afterwards work from freshly
        ' built data.
        Call Create_Database_Market_Table()
        Call Create_Database_Location_Table()
        Call Create_Database_Commodity_Table()

        ' Forces an immediate repaint so the hidden controls and cleared highlights show at once.
        Me.Refresh()

    End Sub

    ''' <summary>
    ''' Toggles the star system view. The same pattern is repeated in the three handlers below,
    ''' differing only in the flag, the init routine and the frame they use.
    ''' </summary>
    Private Sub BTN_StarSystems_Click(sender As Object, e As EventArgs) Handles BTN_StarSystems.Click

        ' Category clicks are ignored while a new, modify or delete entry is in progress.
        If Selected_NewEntry = True Or Selected_ModifyEntry = True Or Selected_DeleteEntry = True Then Exit Sub
        ' A click is also ignored while another category is selected. For example, with Trade
        ' Markets active this click exits, so the user must first toggle Trade Markets off.
        If Selected_Commodities = True Or Selected_Locations = True Or Selected_TradeMarkets = True Then Exit Sub

        Call Play_Click()

        BTN_Save.Visible = False

        ' Toggles instead of setting, so a second click on the active category switches it off.
        Selected_StarSystems = Not Selected_StarSystems
        Selected_TradeMarkets = False
        Selected_Locations = False
        Selected_Commodities = False

        Call Button_Dehighlight(BTN_TradeMarkets)
        Call Button_Dehighlight(BTN_Locations)
        Call Button_Dehighlight(BTN_Commodities)

        Selected_NewEntry = False
        Selected_ModifyEntry = False
        Selected_DeleteEntry = False

        Call Button_Dehighlight(BTN_New)
        Call Button_Dehighlight(BTN_Modify)
        Call Button_Dehighlight(BTN_Delete)

        ' The branch below depends on SubLine.Visible as SubLine_Action leaves it.
        Call SubLine_Action()

        If SubLine.Visible = True Then

            ' The frame is initialized before it is made visible and raised, so it never appears
            ' with stale contents.
            Call FRM_StarSystem_Init()
            FRM_StarSystems.Visible = True
            FRM_StarSystems.BringToFront()
            FRM_Markets.Visible = False
            FRM_Locations.Visible = False
            FRM_Commodities.Visible = False
            FRM_MarketTypes.Visible = False
            FRM_Notes.Visible = False

            ' Resets the Save button and the action captions in case a previous entry mode changed
            ' them.
            BTN_Save.Visible = False
            BTN_New.Text = CL_NewEntry
            BTN_Modify.Text = CL_ModEntry

        Else

            ' When the sub line is hidden, a full reset follows; Panel_Init also clears the flag
            ' that was just toggled.
            Call Panel_Init()

        End If

        Me.Refresh()

    End Sub

    ''' <summary>
    ''' Trade market counterpart of the star system toggle.
    ''' </summary>
    Private Sub BTN_TradeMarkets_Click(sender As Object, e As EventArgs) Handles BTN_TradeMarkets.Click

        If Selected_NewEntry = True Or Selected_ModifyEntry = True Or Selected_DeleteEntry = True Then Exit Sub
        ' Blocks the click while any other category is selected, so only one frame can be open at
        ' a time.
        If Selected_Commodities = True Or Selected_Locations = True Or Selected_StarSystems = True Then Exit Sub

        Call Play_Click()

        BTN_Save.Visible = False

        Selected_StarSystems = False
        ' A second click on this button switches the market view off again.
        Selected_TradeMarkets = Not Selected_TradeMarkets
        Selected_Locations = False
        Selected_Commodities = False

        Call Button_Dehighlight(BTN_StarSystems)
        Call Button_Dehighlight(BTN_Locations)
        Call Button_Dehighlight(BTN_Commodities)

        Selected_NewEntry = False
        Selected_ModifyEntry = False
        Selected_DeleteEntry = False

        Call Button_Dehighlight(BTN_New)
        Call Button_Dehighlight(BTN_Modify)
        Call Button_Dehighlight(BTN_Delete)

        Call SubLine_Action()

        If SubLine.Visible = True Then

            ' Initializes the market frame before it becomes visible and is raised above the
            ' others.
            Call FRM_TradeMarket_Init()
            FRM_StarSystems.Visible = False
            FRM_Markets.Visible = True
            FRM_Markets.BringToFront()
            FRM_Locations.Visible = False
            FRM_Commodities.Visible = False
            FRM_MarketTypes.Visible = False
            FRM_Notes.Visible = False

            BTN_Save.Visible = False
            BTN_New.Text = CL_NewEntry
            BTN_Modify.Text = CL_ModEntry

        Else

            ' When the sub line is hidden, all flags and frames are reset.
            Call Panel_Init()

        End If

        Me.Refresh()

    End Sub

    ''' <summary>
    ''' Location counterpart of the star system toggle.
    ''' </summary>
    Private Sub BTN_Locations_Click(sender As Object, e As EventArgs) Handles BTN_Locations.Click

        If Selected_NewEntry = True Or Selected_ModifyEntry = True Or Selected_DeleteEntry = True Then Exit Sub
        ' Blocks the click while commodities, star systems or markets are selected.
        If Selected_Commodities = True Or Selected_StarSystems = True Or Selected_TradeMarkets = True Then Exit Sub

        Call Play_Click()

        BTN_Save.Visible = False

        Selected_StarSystems = False
        Selected_TradeMarkets = False
        ' A second click on this button switches the location view off again.
        Selected_Locations = Not Selected_Locations
        Selected_Commodities = False

        Call Button_Dehighlight(BTN_StarSystems)
        Call Button_Dehighlight(BTN_TradeMarkets)
        Call Button_Dehighlight(BTN_Commodities)

        Selected_NewEntry = False
        Selected_ModifyEntry = False
        Selected_DeleteEntry = False

        Call Button_Dehighlight(BTN_New)
        Call Button_Dehighlight(BTN_Modify)
        Call Button_Dehighlight(BTN_Delete)

        Call SubLine_Action()

        If SubLine.Visible = True Then

            ' Initializes the location frame before it becomes visible and is raised above the
            ' others.
            Call FRM_Location_Init()
            FRM_StarSystems.Visible = False
            FRM_Markets.Visible = False
            FRM_Locations.Visible = True
            FRM_Locations.BringToFront()
            FRM_Commodities.Visible = False
            FRM_MarketTypes.Visible = False
            FRM_Notes.Visible = False

            BTN_Save.Visible = False
            BTN_New.Text = CL_NewEntry
            BTN_Modify.Text = CL_ModEntry

        Else

            ' When the sub line is hidden, all flags and frames are reset.
            Call Panel_Init()


        End If

        Me.Refresh()

    End Sub

    ''' <summary>
    ''' Commodity counterpart of the star system toggle.
    ''' </summary>
    Private Sub BTN_Commodities_Click(sender As Object, e As EventArgs) Handles BTN_Commodities.Click

        If Selected_NewEntry = True Or Selected_ModifyEntry = True Or Selected_DeleteEntry = True Then Exit Sub
        ' Blocks the click while star systems, locations or markets are selected.
        If Selected_StarSystems = True Or Selected_Locations = True Or Selected_TradeMarkets = True Then Exit Sub

        Call Play_Click()

        BTN_Save.Visible = False

        Selected_StarSystems = False
        Selected_TradeMarkets = False
        Selected_Locations = False
        ' A second click on this button switches the commodity view off again.
        Selected_Commodities = Not Selected_Commodities

        Call Button_Dehighlight(BTN_StarSystems)
        Call Button_Dehighlight(BTN_TradeMarkets)
        Call Button_Dehighlight(BTN_Locations)

        Selected_NewEntry = False
        Selected_ModifyEntry = False
        Selected_DeleteEntry = False

        Call Button_Dehighlight(BTN_New)
        Call Button_Dehighlight(BTN_Modify)
        Call Button_Dehighlight(BTN_Delete)

        Call SubLine_Action()

        If SubLine.Visible = True Then

            ' Initializes the commodity frame before it becomes visible and is raised above the
            ' others.
            Call FRM_Commodity_Init()
            FRM_StarSystems.Visible = False
            FRM_Markets.Visible = False
            FRM_Locations.Visible = False
            FRM_Commodities.Visible = True
            FRM_Commodities.BringToFront()
            FRM_MarketTypes.Visible = False
            FRM_Notes.Visible = False

            BTN_Save.Visible = False
            BTN_New.Text = CL_NewEntry
            BTN_Modify.Text = CL_ModEntry

        Else

            ' When the sub line is hidden, all flags and frames are reset.
            Call Panel_Init()

        End If

        ' Repaints at once so the frame swap or reset shows without waiting for the next paint.
        Me.Refresh()

    End Sub

End Class
