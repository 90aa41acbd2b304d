' Prepares the navigation panel the first time it loads. It attaches the panel to whichever main
' form matches ClassicUI and runs the shared panel setup and colouring. It marks the panel as
' loaded in PanelState, then caches a set of CheckLang results in CL_ fields and writes captions
' into the star system, market, location, flight log and region summary views. Along the way it
' raises any zero jump-range filter value to 1 and turns on one default sort flag per list. A
' single Paint handler draws a solid border around the navigation buttons, the options border and
' the title picture.
Partial Public Class Panel_Navigation
    Inherits Form

    ''' <summary>
    ''' Captions are filled in a fixed order that later lines depend on. CL_ fields are assigned
    ''' before any control reads them, and several captions are copied from the Text of controls set
    ''' earlier, so moving a block upward can copy an empty or stale caption.
    ''' </summary>
    Private Sub Panel_Navigation_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load

        ' Owner in WinForms keeps an owned form above its owner and minimizes it along with the
        ' owner, so the panel follows Panel_Classic or Panel_MainUI depending on which interface
        ' is active.
        If ClassicUI Then
            Owner = Panel_Classic
        Else
            Owner = Panel_MainUI
        End If


        ' Setup_Panel and ChangeColor both run before any caption is assigned, so whatever they
        ' apply to the form is already in place when the texts are written.
        Call Setup_Panel(Me, 14, False, 0)
        ChangeColor(Me)
        ' The loaded flag is raised here, before the rest of this method runs, so anything that
        ' reads it during the remaining steps already sees True.
        PanelState.Navigation_Loaded = True

        ' The three CHK_ flags go back to False on every load, whatever values they held before.
        CHK_Zoom = False
        CHK_Opa = False
        CHK_Font = False
        ' Each CheckLang result is kept in a CL_ field so later captions and tooltips reuse one
        ' lookup instead of calling CheckLang again for the same key.
        CL_FuelScoop = CheckLang("SCOOPABLE")
        CL_RegionCenter = CheckLang("REGION CENTER")
        CL_System = CheckLang("SYSTEM")
        CL_SetBookmark = CheckLang("SET BOOKMARK")
        CL_Select = CheckLang("SELECT")

        CL_Type = CheckLang("TYPE")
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
        ' CL_Distance must be assigned here because the star system, market, location and flight
        ' log headers read it further down.
        CL_Distance = CheckLang("DISTANCE")
        CL_Population = CheckLang("POPULATION")
        CL_Day = CheckLang("DAY")
        CL_Days = CheckLang("DAYS")

        CL_Human = CheckLang("HUMAN")
        CL_Guardian = CheckLang("GUARDIAN")

        CL_Raw = CheckLang("RAW")
        CL_Manufactured = CheckLang("MANUFACTURED")
        CL_Data = CheckLang("DATA")

        CL_Jump = CheckLang("JUMP")
        CL_Market = CheckLang("MARKET")
        CL_Location = CheckLang("LOCATION")
        CL_Space = CheckLang("SPACE")
        CL_All = CheckLang("ALL")
        CL_TradeRange = CheckLang("TRADE RANGE")

        ' The path is written with backslashes and every one is then replaced by the platform's
        ' directory separator. Image.FromFile throws if the GIF is missing and keeps the file open
        ' for as long as the image exists.
        PictureNavigation.Image = Image.FromFile((AppPath & "\GFX\Gifs\Navigation.gif").Replace("\"c, IO.Path.DirectorySeparatorChar))
        Panel_Info.Text = CheckLang("NAVIGATION")
        BTN_Hide.Text = CL_Hide
        BTN_Control.Text = CL_Control
        TXT_DisplayMode.Text = CheckLang("DISPLAY MODE")

        BTN_StarSystems.Text = CheckLang("STAR SYSTEMS")
        BTN_MarketPlaces.Text = CheckLang("MARKET PLACES")
        BTN_Locations.Text = CheckLang("LOCATIONS")
        BTN_Region.Text = CheckLang("REGION SUMMARY")
        ' BTN_Summary is hidden but stays in the Paint handler's Handles list below.
        BTN_Summary.Visible = False
        SRT_SS_StarName.Text = CheckLang("STAR SYSTEM NAME")
        SRT_SS_Exploration.Text = CheckLang("EXPLORATION")
        SRT_SS_StarClass.Text = CL_StarClass
        SRT_SS_Distance.Text = CL_Distance
        SRT_SS_Economy.Text = CL_Eco
        ' Combined captions join two cached strings with one space. For example, if CL_System is
        ' "A" and CL_State is "B", the header reads "A B".
        SRT_SS_FState.Text = CL_System & " " & CL_State
        SRT_SS_Population.Text = CL_Population
        SRT_SS_Security.Text = CL_Security
        SRT_SS_Visits.Text = CL_Visits

        '// Detail Fields 

        SSD_TXT_StarClass.Text = CheckLang("STAR CLASS")
        SSD_TXT_SOK.Text = CheckLang("STATE OF KNOWLEDGE")
        SSD_TXT_NoVisits.Text = CheckLang("VISITS")
        SSD_TXT_Scoopable.Text = CheckLang("SCOOPABLE")
        SSD_TXT_LVisit.Text = CheckLang("LAST VISIT")
        SSD_TXT_SystemAllegiance.Text = CL_System & " " & CL_Allegiance
        SSD_TXT_SystemGov.Text = CL_System & " " & CL_Government
        SSD_TXT_SystemEco.Text = CL_System & " " & CL_Eco
        SSD_TXT_SystemFaction.Text = CL_System & " " & CL_Faction
        SSD_TXT_SystemFState.Text = CL_FactionState
        SSD_TXT_SystemSec.Text = CL_Security
        SSD_TXT_Population.Text = CheckLang("POPULATION")
        SSD_BTN_InnerLocs.Text = CheckLang("LOCATIONS")
        SSD_Head_Notes.Text = CheckLang("STAR SYSTEM NOTES")
        SSD_BTN_SSNSave.Text = CL_SC
        SSD_BTN_LNSave.Text = CheckLang("SAVE")
        SSD_Head_Loc_Notes.Text = CheckLang("NOTES")
        ' Filter Star Systems

        If NAV_Filter.SSF_JumpRangeOnlyValue = 0 Then NAV_Filter.SSF_JumpRangeOnlyValue = 1
        If NAV_Filter.RGF_JumpRangeOnlyValue = 0 Then NAV_Filter.RGF_JumpRangeOnlyValue = 1

        ' Sorting
        Sort_SS_Distance = True

        '// Stations

        SRT_MD_StationName.Text = CheckLang("STATION NAME")
        SRT_MD_Type.Text = CheckLang("STATION TYPE")
        SRT_MD_DistanceLS.Text = CL_Distance
        SRT_MD_DistanceLY.Text = CL_Distance
        SRT_MD_Economy.Text = CL_Eco
        SRT_MD_State.Text = CL_State
        SRT_MD_Profit.Text = CheckLang("PROFIT")
        SRT_MD_Discount.Text = CheckLang("DISCOUNT")
        SRT_MD_Visits.Text = CL_Visits
        SRT_MD_Age.Text = CheckLang("DATA AGE")

        '// filter Settings

        TXT_SSF_Allegiance.Text = CheckLang("ALLEGIANCE")
        TXT_SSF_Economy.Text = CheckLang("PRIMARY ECONOMY")
        TXT_SSF_Faction.Text = CheckLang("CONTROLLING FACTION NAME")
        TXT_SSF_FactionState.Text = CheckLang("CONTROLLING FACTION STATE")
        TXT_SSF_Government.Text = CheckLang("GOVERNMENT TYPE")
        TXT_SSF_InnerSystemLocs.Text = CheckLang("INNER SYSTEM LOCATIONS")
        TXT_SSF_StarNote.Text = CheckLang("STAR SYSTEM NOTE")
        TXT_SSF_Security.Text = CheckLang("SECURITY STATE")
        TXT_SSF_Services.Text = CheckLang("LOCATION SERVICES")
        TXT_SSF_StarClass.Text = CheckLang("PRIMARY STAR CLASS")
        TXT_SSF_StarName.Text = CheckLang("STAR SYSTEM NAME")
        TXT_SSF_SystemState.Text = CheckLang("EXPLORATION STATUS")
        TXT_SSF_HasExplored.Text = CheckLang("HAS EXPLORED PLANETS")
        TXT_SSF_HasLandables.Text = CheckLang("HAS LANDABLE PLANETS")
        TXT_SSF_HasNotes.Text = CheckLang("HAS STORED NOTES")
        TXT_SSF_JumpRangeOnly.Text = CheckLang("ONLY IN JUMP RANGE")
        TXT_SSF_PopulatedOnly.Text = CheckLang("ONLY POPULATED STAR SYSTEMS")
        TXT_SSF_ScoopableOnly.Text = CheckLang("ONLY SCOOPABLE PRIMARY STARS")
        TXT_SSF_JumpRange.Text = CheckLang("CURRENT JUMP RANGE")
        TXT_SSF_TradeRange.Text = CheckLang("CURRENT") & " " & CL_TradeRange
        TXT_SSF_HasUnregistered.Text = CheckLang("HAS UNREGISTERED MARKETS")
        TXT_SSF_HasRegistered.Text = CheckLang("HAS REGISTERED MARKETS")
        BTN_SS_ClearFilter.Text = CheckLang("CLEAR ALL FILTER")

        '// Market Place 

        SRT_MD_StationName.Text = CheckLang("TRADE STATION")
        SRT_MD_Age.Text = CheckLang("DATA AGE")
        SRT_MD_Discount.Text = CheckLang("DISCOUNT")
        SRT_MD_DistanceLS.Text = CL_Distance
        SRT_MD_DistanceLY.Text = CL_Distance
        SRT_MD_Economy.Text = CL_Eco
        SRT_MD_Profit.Text = CheckLang("PROFIT")
        SRT_MD_State.Text = CheckLang("STATE")
        SRT_MD_Type.Text = CL_Type
        SRT_MD_Visits.Text = CL_Visits

        MDD_TXT_System.Text = CL_StarSystem
        MDD_TXT_MarketName.Text = CheckLang("MARKET")
        MDD_TXT_Economy.Text = CL_Eco
        MDD_TXT_Faction.Text = CheckLang("FACTION NAME")
        MDD_TXT_FactionState.Text = CL_FactionState
        MDD_TXT_Government.Text = CL_Government
        MDD_TXT_Security.Text = CL_Security
        MDD_TXT_Distance.Text = CL_Distance
        MDD_TXT_Allegiance.Text = CL_Allegiance
        MDD_TXT_MarketType.Text = CheckLang("MARKET TYPE")
        MDD_TXT_Padsize.Text = CheckLang("PAD SIZE")
        MDD_TXT_Update.Text = CheckLang("LAST UPDATE")
        MDD_TXT_Services.Text = CheckLang("SERVICES")
        MDD_BTN_Exports.Text = CheckLang("EXPORTS")
        MDD_BTN_Imports.Text = CheckLang("IMPORTS")

        MDD_BTN_Outfitting.Text = CL_Outfit
        MDD_BTN_Shipyard.Text = CL_Shipyard
        MDD_BTN_Notes.Text = CheckLang("NOTES")

        MDD_Ex_Balance_Sort.Text = CheckLang("BALANCE")
        MDD_Ex_Goods_Sort.Text = CheckLang("COMMODITY")
        MDD_Ex_Price_Sort.Text = CheckLang("PRICE")
        ' The import sort headers copy the export headers' Text, so they must stay after the three
        ' export assignments or they would pick up the designer defaults.
        MDD_Im_Balance_Sort.Text = MDD_Ex_Balance_Sort.Text
        MDD_Im_Goods_Sort.Text = MDD_Ex_Goods_Sort.Text
        MDD_Im_Price_Sort.Text = MDD_Ex_Price_Sort.Text
        MDD_BTN_SaveNotes.Text = CL_SC


        '// Pic Illegal

        MDD_Pic_Illegal.Image = My.Resources.stop_hand

        ' Filter Market Places

        If NAV_Filter.TMF_JumpRangeOnlyValue = 0 Then NAV_Filter.TMF_JumpRangeOnlyValue = 1

        ' Sorting
        Sort_MD_Profit = True

        ' Filters Market Place

        TXT_TMF_Allegiance.Text = TXT_SSF_Allegiance.Text
        TXT_TMF_Economy.Text = TXT_SSF_Economy.Text
        TXT_TMF_FactionName.Text = TXT_SSF_Faction.Text
        TXT_TMF_FactionState.Text = TXT_SSF_FactionState.Text
        TXT_TMF_StationType.Text = CheckLang("STATION TYPE")
        TXT_TMF_Note.Text = CheckLang("STATION NOTE")
        TXT_TMF_DistanceLS.Text = CheckLang("MAXIMUM DISTANCE FROM PRIMARY STAR")
        TXT_TMF_Service.Text = TXT_SSF_Services.Text
        TXT_TMF_Update.Text = CheckLang("COMMODITY DATA AGE")
        TXT_TMF_StarName.Text = CheckLang("STAR SYSTEM NAME")
        TXT_TMF_MarketName.Text = CheckLang("TRADE STATION NAME")
        TXT_TMF_HasHangar.Text = CheckLang("HAS SHIP IN HANGAR")
        TXT_TMF_HasRare.Text = CheckLang("HAS RARE COMMODITY")
        TXT_TMF_HasNote.Text = TXT_SSF_HasNotes.Text
        TXT_TMF_JumpRangeOnly.Text = CheckLang("ONLY IN JUMP RANGE")
        TXT_TMF_JumpRange.Text = CheckLang("CURRENT JUMP RANGE")
        TXT_TMF_VisitedOnly.Text = CheckLang("ONLY VISITED STATIONS")
        TXT_TMF_TradeRange.Text = TXT_SSF_TradeRange.Text
        BTN_TM_ClearFilter.Text = BTN_SS_ClearFilter.Text

        '//Sub Locations

        SL_SRT_Name.Text = CheckLang("LOCATION NAME")
        SL_SRT_System.Text = CL_StarSystem
        SL_SRT_Type.Text = CheckLang("LOCATION TYPE")
        SL_SRT_DStar.Text = CL_Distance
        SL_SRT_Security.Text = CL_Security
        SL_SRT_Planetary.Text = CheckLang("PLANETARY")
        SL_SRT_Visits.Text = CL_Visits
        SL_SRT_Distance.Text = CL_Distance

        SLD_TXT_Distance.Text = CL_Distance
        SLD_TXT_LVisit.Text = CL_LastVisit
        SLD_TXT_Name.Text = SL_SRT_Name.Text
        SLD_TXT_Sector.Text = CheckLang("SECTOR")
        SLD_TXT_Stored.Text = CheckLang("STORED")
        SLD_TXT_System.Text = CL_StarSystem
        SLD_TXT_Type.Text = CL_Type
        SLD_TXT_Visits.Text = CL_Visits

        BTN_Log.Text = CheckLang("FLIGHT LOG")
        SLD_TXT_Notes.Text = CheckLang("LOCATION NOTES")

        ' Filter Sub Locations 

        If NAV_Filter.SLF_JumpRangeOnlyValue = 0 Then NAV_Filter.SLF_JumpRangeOnlyValue = 1
        ' Sorting
        Sort_SL_DistanceLY = True
        ' Location filter captions copy texts from both the market and star system filter blocks,
        ' so this block has to stay after both of them.
        TXT_SLF_LocName.Text = SL_SRT_Name.Text
        TXT_SLF_SystemName.Text = TXT_TMF_StarName.Text
        TXT_SLF_PlanetName.Text = CheckLang("PLANET NAME")
        TXT_SLF_Type.Text = CL_Type
        TXT_SLF_Security.Text = CL_Security
        TXT_SLF_LocNote.Text = CheckLang("LOCATION NOTE")
        TXT_SLF_JumpRange.Text = TXT_TMF_JumpRange.Text
        TXT_SLF_TradeRange.Text = TXT_SSF_TradeRange.Text
        TXT_SLF_JumpRangeOnly.Text = TXT_TMF_JumpRangeOnly.Text
        TXT_SLF_HasNotes.Text = TXT_SSF_HasNotes.Text
        TXT_SLF_PlanetaryOnly.Text = CheckLang("ONLY PLANETARY-BASED")
        TXT_SLF_SpaceOnly.Text = CheckLang("ONLY SPACE-BASED")
        BTN_SLF_ClearFilter.Text = BTN_SS_ClearFilter.Text

        '//Flight Logs

        FL_TXT_Date.Text = CheckLang("DATE")
        FL_TXT_Time.Text = CheckLang("TIME")
        FL_TXT_System.Text = CL_StarSystem
        FL_TXT_Location.Text = CheckLang("INNER SYSTEM LOCATION")
        FL_TXT_Distance.Text = CL_Distance
        FL_TXT_Note.Text = CL_Notes
        FL_FTR_Date.Text = CheckLang("DATE")
        FL_FTR_Distance.Text = CL_Distance
        FL_FTR_Location.Text = CheckLang("INNER SYSTEM LOCATION")
        FL_FTR_Notes.Text = CL_Notes
        FL_FTR_System.Text = CL_StarSystem
        FL_FTR_Time.Text = CheckLang("TIME")
        FLD_TXT_LogNotes.Text = CheckLang("LOGBOOK NOTES")
        ' The flight log save button shares the location notes save caption set on SSD_BTN_LNSave.
        FLD_BTN_SaveNote.Text = SSD_BTN_LNSave.Text

        '//Set LY
        TXT_Set_LY.Text = CL_ly

        ' The trade range button is coloured red on every load, independent of the VELRELIN_Color
        ' used for the Hide button and title bar.
        BTN_TradeRange.BackColor = Color.Red
        BTN_TradeRange.Text = CL_TradeRange

        BTN_Hide.BackColor = VELRELIN_Color
        Panel_Info.BackColor = VELRELIN_Color

        '// Region Summary

        RGD_System_Label.Text = CheckLang("STAR SYSTEM SUMMARY")
        RGD_SOK_Label.Text = CheckLang("STATE OF KNOWLEDGE")
        RGD_All_Label.Text = CL_Allegiance
        RGD_Location_Label.Text = CheckLang("STORED LOCATIONS") & " " & CheckLang("SUMMARY")
        RGD_Market_Label.Text = CheckLang("TRADE MARKET SUMMARY")
        RGD_Eco_Label.Text = CL_Eco
        RGD_Type_Label.Text = CheckLang("LOCATION TYPE")

        ' Economy and allegiance labels read column 2 of the Ar_DBEconomy and Ar_DBAllegiance
        ' arrays at fixed row indices (economy rows 1 to 10, allegiance rows 1 to 5). Both arrays
        ' must already be filled and large enough, or an IndexOutOfRangeException stops the load
        ' before the tooltips are set.
        RGD_TXT_Agri.Text = Ar_DBEconomy(1, 2)
        RGD_TXT_All.Text = Ar_DBAllegiance(3, 2)
        RGD_TXT_Ana.Text = Ar_DBAllegiance(1, 2)
        RGD_TXT_Black.Text = CL_BMarket
        RGD_TXT_Col.Text = Ar_DBEconomy(10, 2)
        RGD_TXT_CZ.Text = CL_CZ
        RGD_TXT_Emp.Text = Ar_DBAllegiance(2, 2)
        RGD_TXT_Explored.Text = CL_Explored

        RGD_TXT_Extract.Text = Ar_DBEconomy(2, 2)
        RGD_TXT_Fed.Text = Ar_DBAllegiance(5, 2)
        RGD_TXT_High.Text = Ar_DBEconomy(3, 2)
        RGD_TXT_Ind.Text = Ar_DBAllegiance(4, 2)
        RGD_TXT_Indust.Text = Ar_DBEconomy(4, 2)
        RGD_TXT_Locations.Text = CheckLang("STORED LOCATIONS")
        RGD_TXT_LPlanet.Text = CheckLang("PLANETARY")
        RGD_TXT_Markets.Text = CheckLang("TRADE MARKETS")
        RGD_TXT_Mil.Text = Ar_DBEconomy(5, 2)
        RGD_TXT_Outf.Text = CL_Outfit
        RGD_TXT_Planet.Text = CheckLang("PLANETARY")
        RGD_TXT_POI.Text = CL_POI
        RGD_TXT_Range.Text = CheckLang("REGION RANGE")
        RGD_TXT_RE.Text = CheckLang("RESOURCE EXTRACTION")
        RGD_TXT_BR.Text = CL_Broker
        RGD_TXT_Refinery.Text = Ar_DBEconomy(6, 2)
        RGD_TXT_Registered.Text = CheckLang("REGISTERED")
        RGD_TXT_Scanned.Text = CL_Scanned
        RGD_TXT_Service.Text = Ar_DBEconomy(7, 2)
        RGD_TXT_Ship.Text = CL_Shipyard
        RGD_TXT_Space.Text = CL_Space
        RGD_TXT_Stations.Text = CheckLang("SPACE STATIONS")
        RGD_TXT_Systems.Text = CheckLang("STAR SYSTEMS")
        RGD_TXT_Terra.Text = Ar_DBEconomy(8, 2)
        RGD_TXT_Tour.Text = Ar_DBEconomy(9, 2)

        RGD_TXT_Unknown.Text = CL_Unknown
        RGD_TXT_Unregistered.Text = CL_UR
        RGD_TXT_Visited.Text = CL_Visited

        RGD_TXT_Mapped.Text = CL_Mapped

        ' Tooltips are set last, so texts copied from controls, such as BTN_Locations.Text and
        ' TXT_SSF_SystemState.Text, already hold their final captions.
        Panel_ToolTip.SetToolTip(Panel_Info, CheckLang("CLICK AND HOLD TO MOVE PANEL"))
        Panel_ToolTip.SetToolTip(SSD_Value_StarClass, CheckLang("CHANGE CLASS"))
        Panel_ToolTip.SetToolTip(SSD_Value_SOK, CheckLang("CHANGE STATE"))
        Panel_ToolTip.SetToolTip(SSD_BTN_DeleteUnregistered, CL_Delete)
        Panel_ToolTip.SetToolTip(SSD_BTN_SetDestination, CL_Destination)
        Panel_ToolTip.SetToolTip(SSD_BTN_SetBookmark, CL_SetBookmark)
        Panel_ToolTip.SetToolTip(MDD_BTN_SetDestination, CL_Destination)
        Panel_ToolTip.SetToolTip(MDD_BTN_SetBookmark, CL_SetBookmark)
        Panel_ToolTip.SetToolTip(SLD_BTN_SetDestination, CL_Destination)
        Panel_ToolTip.SetToolTip(SLD_BTN_SetBookmark, CL_SetBookmark)
        Panel_ToolTip.SetToolTip(SS_PIC_Allegiance, CL_Allegiance)
        Panel_ToolTip.SetToolTip(SRT_SS_Locations, BTN_Locations.Text)
        Panel_ToolTip.SetToolTip(SRT_SS_Exploration, TXT_SSF_SystemState.Text)
        Panel_ToolTip.SetToolTip(BTN_FilterSystems, CL_StarSystem & " " & CheckLang("FILTER"))

        ' Setting AutomaticDelay to 100 ms also derives the other delays: the initial delay
        ' becomes 100, the reshow delay 20 and the auto-pop delay 1000. AutoPopDelay is therefore
        ' set afterwards to keep tips visible for 10 seconds, and swapping these two lines would
        ' cut that back to 1 second.
        Panel_ToolTip.AutomaticDelay = 100
        Panel_ToolTip.AutoPopDelay = 10000

    End Sub


    ''' <summary>
    ''' One handler serves every control in the Handles list. The sender is cast to Control and its
    ''' ClientRectangle is outlined, so the border is drawn inside each control's own client area,
    ''' and any control added to the list must derive from Control for the cast to succeed.
    ''' </summary>
    Private Sub Options_Border_Paint(ByVal sender As Object, ByVal e As PaintEventArgs) Handles Options_Border.Paint, BTN_MarketPlaces.Paint, BTN_StarSystems.Paint, BTN_Locations.Paint, BTN_Log.Paint, BTN_Region.Paint, BTN_Summary.Paint, PictureNavigation.Paint

        ' The border uses VELRELIN_Color, the same colour given to the Hide button and the title bar.
        ' Changing that value recolours all of them together.
        ControlPaint.DrawBorder(e.Graphics, CType(sender, Control).ClientRectangle, VELRELIN_Color, ButtonBorderStyle.Solid)

    End Sub


End Class
