' Prepares the cartography form when it loads: it picks the owning window, runs the shared panel
' setup and colouring, and fills every caption, label and tooltip with localised text. Phrases are
' translated through CheckLang once and kept in CL_ fields or in an earlier label's Text, then
' copied to later labels, so the statement order carries the dependencies. It also loads the
' animated gif and background image from AppPath, hooks the SSV and EXV Tick events to their
' pre-calculation routines, and sets a few starting values. Double-buffered painting styles are
' switched on last.
Imports System.Data.SQLite
Imports System.Drawing.Drawing2D
Imports System.Drawing.Text
Imports System.IO
Imports System.Math
Imports System.Reflection

Partial Public Class Panel_Cartography
    Inherits Form

#Region "Load"

    ''' <summary>
    ''' Runs once for each Load of the form, in order: owner and panel setup, then localisation
    ''' caches, then captions built from them. It reads CL_Control, CL_Hide, CL_Info, CL_StarClass,
    ''' CL_Composition, CL_Type, CL_ReserveLevel, CL_StarSystem, CL_Recorded, CL_Atmosphere and
    ''' similar fields without setting them here, so those values must already exist when Load runs.
    ''' </summary>
    Private Sub Panel_Main_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' The owner decides which main window this panel stays above and is minimised or closed
        ' with; classic mode ties it to Panel_Classic, otherwise to Panel_MainUI.
        If ClassicUI = True Then
            Owner = Panel_Classic
        Else
            Owner = Panel_MainUI
        End If

        ' Setup_Panel and ChangeColor run before any text is assigned, so the captions set below
        ' are applied to a panel that is already set up.
        Setup_Panel(Me, 5, False, 0)
        ChangeColor(Me)
        ' The loaded flag is raised before the captions, tooltips and Tick handlers below are in
        ' place.
        PanelState.Cartography_Loaded = True
        ' The zoom, opacity and font check flags start False on every load, whatever they were
        ' before.
        CHK_Zoom = False
        CHK_Opa = False
        CHK_Font = False

        '### CREATE LOCALISATIONS START ###

        CL_StarSystems = CheckLang("STAR SYSTEMS")
        CL_Sol = CheckLang("SOL")
        CL_Days = CheckLang("DAYS")
        CL_Day = CheckLang("DAY")
        CL_Hours = CheckLang("HOURS")
        CL_Hour = CheckLang("HOUR")
        CL_Minute = CheckLang("MINUTE")
        CL_SolarMass = CheckLang("SOLAR MASSES")
        CL_Characteristics = CheckLang("CHARACTERISTICS")
        CL_Earth = CheckLang("EARTH")
        CL_Star = CheckLang("STAR")
        CL_Planet = CheckLang("PLANET")
        CL_Select = CheckLang("SELECT")
        CL_NotEnoughData = CheckLang("SYSTEM MAP UNAVAILABLE, MISSING STAR SYSTEM DATA DETECTED!")
        CL_ConnectEDSM = CheckLang("CONNECTING TO EDSM TO RECEIVE MISSING DATA")
        CL_Connecting = CheckLang("CONNECTING")
        CL_Connected = CheckLang("CONNECTED")
        CL_Processing = CheckLang("PROCESSING")
        CL_Complete = CheckLang("COMPLETE")
        CL_Failed = CheckLang("FAILED")
        CL_ServerDown = CheckLang("SERVER DOWN")
        CL_DataIncomplete = CheckLang("DATA INCOMPLETE")
        CL_Exploration = CheckLang("EXPLORATION")
        CL_Explorations = CheckLang("EXPLORATIONS")
        CL_Statistics = CheckLang("STATISTICS")
        CL_Summary = CheckLang("SUMMARY")
        ' Built from two separate lookups joined by one space, so "MILL." and "YEARS" are each
        ' translated and then placed side by side.
        CL_MillYears = CheckLang("MILL.") & " " & CheckLang("YEARS")
        CL_StarSystemName = CheckLang("ENTER STAR SYSTEM NAME")
        CL_ExplorationName = CheckLang("ENTER EXPLORATION NAME")
        CL_ActExploration = CheckLang("ACTIVATE EXPLORATION")
        CL_DeactExploration = CheckLang("DEACTIVATE EXPLORATION")
        CL_Confirm = CheckLang("CONFIRM")
        CL_CoreInternal = CheckLang("CORE INTERNAL")
        CL_OptionalInternal = CheckLang("OPTIONAL INTERNAL")
        CL_Hardpoint = CheckLang("HARDPOINT")
        CL_UtilityMount = CheckLang("UTILITY MOUNT")
        CL_Huge = CheckLang("HUGE")
        CL_Large = CheckLang("LARGE")
        CL_Small = CheckLang("SMALL")
        CL_Magazine = CheckLang("MAGAZINE")
        CL_Storage = CheckLang("STORAGE")
        CL_Priority = CheckLang("PRIORITY")
        CL_Active = CheckLang("ACTIVE")
        CL_Inactive = CheckLang("INACTIVE")
        CL_NoExperimental = CheckLang("NO EXPERIMENTAL EFFECT")
        CL_Quality = CheckLang("QUALITY")
        CL_Cabins = CheckLang("CABINS")
        CL_Capacity = CheckLang("CAPACITY")
        CL_Waypoint = CheckLang("WAYPOINT")
        CL_Waypoints = CheckLang("WAYPOINTS")
        CL_Pending = CheckLang("PENDING")
        CL_Signal = CheckLang("SIGNAL SOURCE")
        CL_Signals = CheckLang("SIGNAL SOURCES")
        CL_Rings = CheckLang("RINGS")

        '### CREATE LOCALISATIONS END ###

        '### PRE-SET NON QUANTIFIABLE TEXT START ###

        Panel_Info.Text = CheckLang("CARTOGRAPHY")
        ' These buttons reuse cached phrases, so their captions match every other place that shows
        ' CL_Control, CL_Hide, CL_Explorations, CL_StarSystems and CL_Info.
        BTN_Control.Text = CL_Control
        BTN_Hide.Text = CL_Hide
        TXT_Header.Text = CheckLang("CARTOGRAPHY DATABASE")
        BTN_ViewDatabase.Text = CheckLang("VIEW DATABASE")
        BTN_SystemMap.Text = CheckLang("STAR SYSTEM MAP")
        BTN_Explorations.Text = CL_Explorations
        BTN_ScanProtocol.Text = CheckLang("SCAN PROTOCOL")
        BTN_StarCatalog.Text = CL_StarSystems
        BTN_SystemInfo.Text = CL_Info

        ' The header strip takes the shared VELRELIN_Color rather than a colour of its own.
        Panel_Info.BackColor = VELRELIN_Color

        'LOADING ANIMATIONS
        PictureCartography.Image = Image.FromFile((AppPath & "\GFX\Gifs\Cartography.gif").Replace("\"c, IO.Path.DirectorySeparatorChar))

        'DB UI INITIALIZATION -----------------------------------------------------------------
        BTN_ForceEDSM.Text = CheckLang("FORCE EDSM UPDATE")

        ' Each Tick raised by SSV or EXV runs the matching PreCalcs routine, and the event
        ' arguments are ignored. The handlers are anonymous lambdas, so a later RemoveHandler
        ' would need these same delegate instances to detach them.
        AddHandler SSV.Tick, Sub(sender2, e2) SSV_PreCalcs()
        AddHandler EXV.Tick, Sub(sender2, e2) EXV_PreCalcs()


        '### FILTER TEXT START ###
        TXT_FLT_ObjectName.Text = CheckLang("STAR SYSTEM NAME")
        TXT_FLT_SystemState.Text = CheckLang("EXPLORATION STATUS")
        TXT_FLT_StarClass.Text = CL_StarClass

        TXT_FLT_PlanetClass.Text = CheckLang("PLANET CLASS")
        ' Composite labels join separately translated words with a single space, here the word for
        ' planet followed by CL_Composition.
        TXT_FLT_Composition.Text = CheckLang("PLANET") & " " & CL_Composition
        TXT_FLT_ReserveLevel.Text = CL_ReserveLevel

        TXT_FLT_RingType.Text = CheckLang("RINGS") & " " & CL_Type

        TXT_FLT_HasLandables.Text = CheckLang("HAS LANDABLE PLANETS")
        TXT_FLT_PopulatedOnly.Text = CheckLang("ONLY POPULATED STAR SYSTEMS")
        TXT_FLT_ScoopableOnly.Text = CheckLang("ONLY SCOOPABLE PRIMARY STARS")
        TXT_FLT_JumpRangeOnly.Text = CheckLang("ONLY IN JUMP RANGE")
        TXT_FLT_JumpRange.Text = CheckLang("CURRENT JUMP RANGE")
        BTN_ClearFilter2.Text = CheckLang("CLEAR ALL FILTER")

        BTN_SortByDistance.Text = CheckLang("DISTANCE")
        BTN_SortByName.Text = CheckLang("NAME")
        BTN_ForceEDSM.Text = CheckLang("FORCE EDSM UPDATE")
        '### FILTER TEXT END ###


        '### INFOS TEXT START ###

        TXT_Luminosity.Text = CheckLang("LUMINOSITY CLASS")
        ' TXT_AbsMagitude is spelled this way in the control name, and the INFOS mirror below uses
        ' the same spelling.
        TXT_AbsMagitude.Text = CheckLang("ABSOLUTE MAGNITUDE")
        TXT_StarClass.Text = CheckLang("STELLAR CLASSIFICATION")

        ' Prefixing CL_StarSystem keeps this label consistent with other star-system captions
        ' while only "COORDINATES" is translated here.
        TXT_Coordinates.Text = CL_StarSystem & " " & CheckLang("COORDINATES")
        TXT_StarDistanceLS.Text = CheckLang("DISTANCE FROM ARRIVAL POINT")
        TXT_StarRecorded.Text = CheckLang("STAR") & " " & CL_Recorded

        'BUTTONS
        BTN_StarImageData.Text = CheckLang("NEW IMAGE DATA")
        BTN_StarSetDestination.Text = CheckLang("SET AS DESTINATION")

        'STAR MAIN SECTION
        TXT_StarPhysical.Text = CheckLang("PHYSICAL") & " " & CL_Characteristics
        TXT_StarRadius.Text = CheckLang("SOLAR RADIUS")
        TXT_StarVolume.Text = CheckLang("STAR VOLUME")
        TXT_StarMass.Text = CL_SolarMass
        TXT_StarTemp.Text = CheckLang("SURFACE TEMPERATURE")
        TXT_StarGravity.Text = CheckLang("GRAVITY")
        TXT_StarDensity.Text = CheckLang("AVERAGE DENSITY")
        TXT_StarAge.Text = CheckLang("STAR AGE")

        'STAR ORBITAL SECTION
        TXT_StarOrbital.Text = CheckLang("ORBITAL") & " " & CL_Characteristics
        TXT_StarOrbitPeriod.Text = CheckLang("ORBIT PEROID")
        TXT_StarAxis.Text = CheckLang("SEMI MAJOR AXIS")
        TXT_StarEccentricity.Text = CheckLang("ECCENTRICITY")
        TXT_StarInclination.Text = CheckLang("ORBITAL INCLINATION")
        TXT_StarPeriapsis.Text = CheckLang("ARC OF PERIAPSIS")
        TXT_StarDistanceSol.Text = CheckLang("DISTANCE TO SOL")
        ' The INFOS mirror copies this text further down before TXT_DistanceCore is reassigned to
        ' "GALACTIC CORE" in the exploration block. As a result, INFOS_TXT_StarDistanceCore shows
        ' the "DISTANCE TO GAL. CORE" phrase, while TXT_DistanceGalCore gets the later one.
        TXT_DistanceCore.Text = CheckLang("DISTANCE TO GAL. CORE")

        'STAR ROTATION SECTION
        TXT_StarRotation.Text = CheckLang("ROTATION") & " " & CL_Characteristics
        TXT_StarRotationPeriod.Text = CheckLang("ROTATION PERIOD")
        TXT_StarTilt.Text = CheckLang("AXIAL TILT")

        'PLANET RING SECTION
        TXT_Ring.Text = CheckLang("RING") & " " & CL_Characteristics

        'STAR INFOS MIRRORING
        INFOS_TXT_Luminosity.Text = TXT_Luminosity.Text
        INFOS_TXT_AbsMagitude.Text = TXT_AbsMagitude.Text
        INFOS_TXT_StarClass.Text = TXT_StarClass.Text

        ' This mirror gets its own shorter phrase rather than copying TXT_StarDistanceLS.
        INFOS_TXT_StarDistanceLS.Text = CheckLang("DISTANCE FROM ARRIVAL")
        INFOS_TXT_StarPhysical.Text = TXT_StarPhysical.Text
        INFOS_TXT_StarRadius.Text = TXT_StarRadius.Text
        INFOS_TXT_StarVolume.Text = TXT_StarVolume.Text
        INFOS_TXT_StarMass.Text = TXT_StarMass.Text
        INFOS_TXT_StarTemp.Text = TXT_StarTemp.Text
        INFOS_TXT_StarGravity.Text = TXT_StarGravity.Text
        INFOS_TXT_StarDensity.Text = TXT_StarDensity.Text
        INFOS_TXT_StarAge.Text = TXT_StarAge.Text

        INFOS_TXT_StarOrbital.Text = TXT_StarOrbital.Text
        INFOS_TXT_StarOrbitPeriod.Text = TXT_StarOrbitPeriod.Text
        INFOS_TXT_StarAxis.Text = TXT_StarAxis.Text
        INFOS_TXT_StarEccentricity.Text = TXT_StarEccentricity.Text
        INFOS_TXT_StarInclination.Text = TXT_StarInclination.Text
        INFOS_TXT_StarPeriapsis.Text = TXT_StarPeriapsis.Text
        INFOS_TXT_StardistanceSol.Text = TXT_StarDistanceSol.Text
        INFOS_TXT_StarDistanceCore.Text = TXT_DistanceCore.Text

        INFOS_TXT_StarRotation.Text = TXT_StarRotation.Text
        INFOS_TXT_StarRotationPeriod.Text = TXT_StarRotationPeriod.Text
        INFOS_TXT_StarTilt.Text = TXT_StarTilt.Text

        INFOS_TXT_StarRing.Text = TXT_Ring.Text

        '### STAR INFOS END ###

        '### PLANET INFOS START ###

        TXT_PlanetClass.Text = CheckLang("PLANET CLASSIFICATION")
        TXT_TerraformState.Text = CheckLang("TERRAFORM STATE")
        TXT_PlanetaryAtmosphere.Text = CheckLang("PLANET ATMOSPHERE")
        TXT_PlanetVolcanism.Text = CheckLang("PLANETARY VOLCANISM")

        'MAIN SECTION
        TXT_PlanetDistanceLS.Text = TXT_StarDistanceLS.Text
        TXT_PlanetRecorded.Text = CheckLang("PLANET") & " " & CL_Recorded

        'PLANET PHYSICAL SECTION
        TXT_PlanetPhysical.Text = TXT_StarPhysical.Text
        TXT_PlanetRadius.Text = CheckLang("PLANET RADIUS")
        TXT_PlanetVolume.Text = CheckLang("PLANET VOLUME")
        TXT_PlanetMass.Text = CheckLang("PLANET MASS")
        TXT_PlanetTemp.Text = TXT_StarTemp.Text
        TXT_PlanetGravity.Text = TXT_StarGravity.Text
        TXT_PlanetAtmosphere.Text = CL_Atmosphere
        TXT_PlanetPressure.Text = CheckLang("PRESSURE")

        'PLANET ORBITAL SECTION
        TXT_PlanetOrbital.Text = TXT_StarOrbital.Text
        TXT_PlanetOrbitPeriod.Text = TXT_StarOrbitPeriod.Text
        TXT_PlanetAxis.Text = TXT_StarAxis.Text
        TXT_PlanetEccentricity.Text = TXT_StarEccentricity.Text
        TXT_PlanetInclination.Text = TXT_StarInclination.Text
        TXT_PlanetPeriapsis.Text = TXT_StarPeriapsis.Text
        TXT_PlanetTidalLock.Text = CheckLang("TIDALLY LOCKED")
        TXT_PlanetDistanceSol.Text = TXT_StarDistanceSol.Text


        'PLANET ROTATION SECTION
        TXT_PlanetRotation.Text = TXT_StarRotation.Text
        TXT_PlanetRotationPeriod.Text = TXT_StarRotationPeriod.Text
        TXT_PlanetAxis.Text = TXT_StarAxis.Text

        'SET TEXTS PER LOCALISATION

        'PLANET MAIN SECTION
        INFOB_TXT_PlanetClass.Text = TXT_PlanetClass.Text
        INFOB_TXT_PlanetTerraformState.Text = TXT_TerraformState.Text
        INFOB_TXT_PlanetaryAtmosphere.Text = TXT_PlanetaryAtmosphere.Text
        INFOB_TXT_PlanetaryVolcanism.Text = TXT_PlanetVolcanism.Text

        INFOB_TXT_PlanetDistanceLS.Text = TXT_PlanetDistanceLS.Text

        'PLANET PHYSICAL
        INFOB_TXT_PlanetPhysical.Text = TXT_PlanetPhysical.Text
        INFOB_TXT_PlanetRadius.Text = TXT_PlanetRadius.Text
        INFOB_TXT_PlanetVolume.Text = TXT_PlanetVolume.Text
        INFOB_TXT_PlanetMass.Text = TXT_PlanetMass.Text
        ' The temperature and gravity captions copy from the star labels directly; they carry the
        ' same text as TXT_PlanetTemp and TXT_PlanetGravity.
        INFOB_TXT_PlanetTemp.Text = TXT_StarTemp.Text
        INFOB_TXT_PlanetGravity.Text = TXT_StarGravity.Text
        INFOB_TXT_PlanetAtmosphere.Text = CL_Atmosphere
        INFOB_TXT_PlanetPressure.Text = TXT_PlanetPressure.Text

        INFOB_TXT_PlanetOrbital.Text = TXT_StarOrbital.Text
        INFOB_TXT_PlanetOrbitPeriod.Text = TXT_StarOrbitPeriod.Text
        INFOB_TXT_PlanetAxis.Text = TXT_StarAxis.Text
        INFOB_TXT_PlanetEccentricity.Text = TXT_StarEccentricity.Text
        INFOB_TXT_PlanetInclination.Text = TXT_StarInclination.Text
        INFOB_TXT_PlanetPeriapsis.Text = TXT_StarPeriapsis.Text
        INFOB_TXT_PlanetTidalLock.Text = TXT_PlanetTidalLock.Text
        INFOB_TXT_PlanetDistanceSol.Text = TXT_StarDistanceSol.Text

        INFOB_TXT_PlanetRotation.Text = TXT_StarRotation.Text
        INFOB_TXT_PlanetRotationPeriod.Text = TXT_StarRotationPeriod.Text
        INFOB_TXT_PlanetAxis.Text = TXT_StarAxis.Text

        '### PLANET INFOS END ###

        '### MARKET DATA DISPLAY START ###
        MDD_TXT_System.Text = CL_StarSystems
        MDD_TXT_MarketName.Text = CheckLang("MARKET")
        ' The two economy captions put "1." and "2." straight in front of CL_Eco with no space
        ' between the number and the word.
        MDD_TXT_EconomyA.Text = "1." & CL_Eco
        MDD_TXT_EconomyB.Text = "2." & CL_Eco
        MDD_TXT_Faction.Text = CheckLang("FACTION NAME")
        MDD_TXT_FactionState.Text = CL_FactionState
        MDD_TXT_Government.Text = CL_Government
        MDD_TXT_Security.Text = CL_Security
        ' The market distance caption reuses the star "distance from arrival point" wording.
        MDD_TXT_Distance.Text = TXT_StarDistanceLS.Text
        MDD_TXT_Allegiance.Text = CL_Allegiance
        MDD_TXT_MarketType.Text = CheckLang("MARKET TYPE")
        MDD_TXT_Padsize.Text = CheckLang("PAD SIZE")
        MDD_TXT_Update.Text = CheckLang("LAST UPDATE")
        MDD_TXT_Services.Text = CheckLang("SERVICES")

        TXT_NoteMarket.Text = CheckLang("NOTES")
        '### MARKET DATA DISPLAY END ###

        Filter_JumpRange_Value = 1

        '### EXPLORATION DATABASE START ###

        TXT_FLT_ObjectName.Text = CheckLang("STELLAR OBJECT NAME")
        TXT_FLT_SystemState.Text = CheckLang("EXPLORATION STATUS")
        TXT_FLT_StarClass.Text = CheckLang("STAR CLASS")
        TXT_FLT_PlanetClass.Text = CheckLang("PLANET CLASS")
        TXT_FLT_Composition.Text = CL_Planet & " " & CL_Composition
        ' The ring filters prefix the translated word "RING" to the cached phrases. Because this
        ' line runs later, it replaces the unprefixed CL_ReserveLevel caption set in the filter
        ' block.
        TXT_FLT_ReserveLevel.Text = CheckLang("RING") & " " & CL_ReserveLevel
        TXT_FLT_RingType.Text = CheckLang("RING") & " " & CL_Type
        TXT_FLT_HasLandables.Text = CheckLang("HAS LANDABLE PLANETS")
        TXT_FLT_PopulatedOnly.Text = CheckLang("ONLY POPULATED STAR SYSTEMS")
        TXT_FLT_ScoopableOnly.Text = CheckLang("ONLY SCOOPABLE PRIMARY STARS")
        TXT_FLT_JumpRangeOnly.Text = CheckLang("ONLY IN JUMP RANGE")
        TXT_FLT_JumpRange.Text = CheckLang("CURRENT JUMP RANGE")
        BTN_ClearFilter2.Text = CheckLang("CLEAR ALL FILTER")

        BTN_CreateExplorationEntry.Text = CheckLang("CREATE EXPLORATION")
        BTN_DeleteExploration.Text = CheckLang("DELETE EXPLORATION")
        BTN_ExplorationData.Text = CheckLang("EXPLORATION DATA")
        BTN_ExplorationSummary.Text = CheckLang("EXPLORATION SUMMARY")
        BTN_ShipSummary.Text = CheckLang("SHIP SUMMARY")
        BTN_SystemSummary.Text = CheckLang("SYSTEM SUMMARY")

        TXT_SystemValue.Text = CheckLang("STAR SYSTEM VALUE")

        TXT_SystemExtent.Text = CheckLang("STAR SYSTEM EXTENT")
        ' These two labels each show a pair of separately translated phrases joined by " / ". For
        ' the first label, that is scanned stars followed by scanned planets.
        TXT_NumberStars.Text = CheckLang("SCANNED STARS") & " / " & CheckLang("SCANNED PLANETS")
        TXT_NumberPlanets.Text = CheckLang("BIO SIGNALS") & " / " & CheckLang("GEO SIGNALS")
        TXT_NumberTerra.Text = CheckLang("SCANNED TERRAFORMABLE/EARTH-LIKE WORLDS")
        TXT_NumberEarth.Text = CheckLang("SCANNED WATER/AMMONIA WORLDS")
        BTN_AddSystemMap.Text = CheckLang("ADD STAR SYSTEM MAP PICTURE")

        TXT_SystemContent.Text = CheckLang("LIST OF SCANNED OBJECTS")

        TXT_DestinationBoard.Text = CheckLang("DESTINATION BOARD")

        TXT_DistanceStart.Text = CheckLang("START STAR SYSTEM")
        TXT_DistanceLastWP.Text = CheckLang("LAST WAYPOINT")
        TXT_DistanceNextWP.Text = CheckLang("NEXT WAYPOINT")
        TXT_DistanceEnd.Text = CheckLang("END STAR SYSTEM")
        TXT_DistanceSol.Text = CheckLang("SOL STAR SYSTEM")
        ' Reassigning TXT_DistanceCore here replaces the "DISTANCE TO GAL. CORE" text it held
        ' earlier. TXT_DistanceGalCore then copies the new value on the next line.
        TXT_DistanceCore.Text = CheckLang("GALACTIC CORE")
        TXT_DistanceGalCore.Text = TXT_DistanceCore.Text

        TXT_DistanceJumped.Text = CheckLang("TRAVEL DISTANCE")

        TXT_SystemVisited.Text = CheckLang("STAR SYSTEM VISITED")
        TXT_SystemTime.Text = CheckLang("INVESTIGATION TIME")

        TXT_SystemNotes.Text = CL_Notes
        ' The save-notes button reuses the cached CL_SC caption.
        BTN_SaveNotes.Text = CL_SC

        TXT_TravelStats.Text = CheckLang("TRAVEL STATISTICS")
        TXT_ScanStats.Text = CheckLang("SCAN STATISTICS")
        TXT_TimeStats.Text = CheckLang("TIME STATISTICS")
        ' The second time-statistics heading copies the first, so both show the same phrase.
        TXT_TimeStats2.Text = TXT_TimeStats.Text
        TXT_HLStarStats.Text = CheckLang("HIGH / LOW STAR CHARACTERISTICS")
        TXT_HLPlanetStats.Text = CheckLang("HIGH / LOW PLANET CHARACTERISTICS")
        TXT_ShipStats.Text = CheckLang("SHIP DATA")


        BTN_StarClasses.Text = CheckLang("STAR CLASSES")
        BTN_PlanetClasses.Text = CheckLang("PLANET CLASSES")

        TXT_TotalVisitedSystems.Text = CheckLang("TOTAL VISITED SYSTEMS")
        TXT_TotalJumps.Text = CheckLang("TOTAL FSD JUMPS")
        TXT_TotalDistance.Text = CheckLang("TOTAL JUMP DISTANCE")
        TXT_TotalFuel.Text = CheckLang("TOTAL FUEL USED")
        TXT_Efficiency.Text = CheckLang("TRAVEL EFFICIENCY")
        TXT_TotalProfit.Text = CheckLang("TOTAL PROFIT")

        TXT_ScanBasic.Text = CheckLang("BASIC")
        TXT_ScanDetailed.Text = CheckLang("DETAILED")
        TXT_NavBasic.Text = CheckLang("NAV BEACON BASIC")
        TXT_NavDetailed.Text = CheckLang("NAV BEACON DETAILED")
        TXT_TotalStarsPlanets.Text = CheckLang("TOTAL STARS / PLANETS")
        TXT_TotalTerra.Text = CheckLang("TOTAL TERRAFORMABLES")


        ' The high/low star and planet captions each get their own lookup; none are copied from
        ' the detail labels above.
        TXT_HLStarRadius.Text = CheckLang("STAR RADIUS")
        TXT_HLStarMass.Text = CheckLang("STAR MASS")
        TXT_HLStarAge.Text = CheckLang("STAR AGE")
        TXT_HLStarMag.Text = CheckLang("STAR MAGNITUDE")
        TXT_HLStarTemp.Text = CheckLang("STAR TEMPRATURE")
        TXT_HLStarCount.Text = CheckLang("STAR COUNT")
        TXT_HLStarValue.Text = CheckLang("STAR VALUE")

        TXT_HLPlanetRadius.Text = CheckLang("PLANET RADIUS")
        TXT_HLPlanetMass.Text = CheckLang("PLANET MASS")
        TXT_HLPlanetGravity.Text = CheckLang("PLANET GRAVITY")
        TXT_HLPlanetTemp.Text = CheckLang("PLANET TEMPERATURE")
        TXT_HLPlanetPressure.Text = CheckLang("PLANET PRESSURE")
        TXT_HLPlanetDistance.Text = CheckLang("PLANET DISTANCE")
        TXT_HLPlanetCount.Text = CheckLang("PLANET COUNT")
        TXT_HLPlanetValue.Text = CheckLang("PLANET VALUE")

        TXT_ShipName.Text = CheckLang("SHIP NAME")
        ' The ship type labels reuse CL_Type, the same phrase used in the ring-type filter
        ' caption.
        TXT_ShipType.Text = CL_Type
        TXT_ShipMaxJump.Text = CheckLang("MAXIMUM JUMP RANGE")
        TXT_ShipAvgJump.Text = CheckLang("AVERAGE JUMP DISTANCE")

        TXT_StartDate.Text = CheckLang("START DATE")
        TXT_EndDate.Text = CheckLang("END DATE")
        TXT_TimeSpend.Text = CheckLang("EXPLORATION DURATION")

        TXT_ExplorationData.Text = CheckLang("EXPLORATION BASE DATA")

        TXT_ExplorationName.Text = CheckLang("EXPLORATION NAME")
        TXT_StartSystem.Text = CheckLang("EXPLORATION STARTS AT")
        TXT_EndSystem.Text = CheckLang("EXPLORATION ENDS AT")

        TXT_AddWaypoints.Text = CheckLang("ADD WAYPOINTS")
        TXT_SystemWaypoint.Text = CheckLang("WAYPOINT AT")

        TXT_StarSystemDB.Text = CheckLang("STAR SYSTEM DATABASE")
        TXT_DB_StarSystemName.Text = CheckLang("STAR SYSTEM NAME")
        BTN_AddSystemToDatabase.Text = CheckLang("ADD STAR SYSTEM TO DATABASE")

        BTN_CreateExploration.Text = CheckLang("CREATE EXPLORATION")

        TXT_FlightPlan.Text = CheckLang("EXPLORATION FLIGHT PLAN")
        TXT_RouteEff.Text = CheckLang("ROUTE EFFICIENCY")
        TXT_NHRF.Text = CheckLang("NEUTRON HIGWAY ROUTE FINDER")

        ' The name and identification phrases are translated separately and joined with " / ".
        TXT_ShipNameID.Text = CheckLang("NAME") & " / " & CheckLang("IDENTIFICATION")
        TXT_ShipTypeName.Text = CL_Type
        TXT_ShipMass.Text = CheckLang("TONNAGE")
        TXT_ShipPad.Text = CheckLang("MIN. PAD SIZE")
        TXT_ShipCargo.Text = CheckLang("CARGO BAY SIZE")
        TXT_ShipFuel.Text = CheckLang("FUEL CAPACITY")
        TXT_ShipRanges.Text = CheckLang("MINIMUM / MAXIMUM JUMP RANGE")
        TXT_ShipValues.Text = CheckLang("TOTAL VALUE / REBUY COST")

        BTN_AllModules.Text = CheckLang("ALL MODULES")
        BTN_CoreInternal.Text = CL_CoreInternal
        BTN_OptionalInternal.Text = CL_OptionalInternal
        BTN_Hardpoints.Text = CheckLang("HARDPOINTS")
        BTN_UtilityMounts.Text = CheckLang("UTILITY MOUNTS")

        '### EXPLORATION DATABASE END ###


        Panel_ToolTip.AutomaticDelay = 100
        Panel_ToolTip.AutoPopDelay = 10000

        Panel_ToolTip.SetToolTip(Panel_Info, CheckLang("CLICK AND HOLD TO MOVE PANEL"))
        Panel_ToolTip.SetToolTip(BTN_ClearFilter, CheckLang("CLEAR ALL FILTER"))
        Panel_ToolTip.SetToolTip(BTN_Filter, CheckLang("SHOW/HIDE FILTER"))
        Panel_ToolTip.SetToolTip(TXT_ExploreDataValue, CheckLang("DOUBLE-CLICK TO RESET VALUE"))

        ' The time tooltips read as the three translated unit words joined by colons, describing
        ' the days:hours:minutes layout of these values.
        Panel_ToolTip.SetToolTip(Value_TimeSpend, CL_Days & ":" & CL_Hours & ":" & CL_Minutes)
        Panel_ToolTip.SetToolTip(Value_SystemTime, CL_Days & ":" & CL_Hours & ":" & CL_Minutes)

        Panel_ToolTip.SetToolTip(BTN_SelectRoute_WD3, CheckLang("PRE-DEFINED ROUTE SELECTION"))

        Panel_ToolTip.SetToolTip(BTN_Import, CheckLang("IMPORT FLIGHT PLAN"))
        Panel_ToolTip.SetToolTip(BTN_Export, CheckLang("EXPORT FLIGHT PLAN"))

        ' This tooltip is a fixed English literal that is not passed through CheckLang, so it
        ' reads the same in every language. The vbCrLf breaks split it into three lines.
        Panel_ToolTip.SetToolTip(TXT_Info, "Increase this to reduce how far off the direct route the system will plot to get to a neutron star" & vbCrLf & "(An efficiency of 100 will not deviate from the direct route" & vbCrLf & "in order to plot from A to B and will most likely break down the journey into 20000 LY blocks).")

        ' All three move buttons share one "ADD STAR SYSTEM" tooltip.
        Panel_ToolTip.SetToolTip(BTN_MoveStartSystemToFlightPlan_WD3, CheckLang("ADD STAR SYSTEM"))
        Panel_ToolTip.SetToolTip(BTN_MoveEndSystemToFlightPlan_WD3, CheckLang("ADD STAR SYSTEM"))
        Panel_ToolTip.SetToolTip(BTN_MoveWaypointToFlightPlan_WD3, CheckLang("ADD STAR SYSTEM"))

        Panel_ToolTip.SetToolTip(BTN_GetRoute_WD3, CheckLang("AUTOMATIC WAYPOINT CALCULATION"))

        ' The detail buttons use the cached CL_ phrases as tooltips rather than new lookups.
        Panel_ToolTip.SetToolTip(BTN_AtmosphereData, CL_Atmosphere)
        Panel_ToolTip.SetToolTip(BTN_CompositionData, CL_Composition)

        Panel_ToolTip.SetToolTip(BTN_RingData, CL_Rings)
        Panel_ToolTip.SetToolTip(BTN_SignalData, CL_Signals)

        ' When the sky image is absent, the expanded system map keeps whatever background it
        ' already had, and Load continues.
        If IO.File.Exists(AppPath & "\GFX\Misc\BG_Sky.jpg") Then

            ' As with the gif, the path is loaded with backslashes swapped for the platform
            ' separator.
            Dim BG_Map As Bitmap = Bitmap.FromFile((AppPath & "\GFX\Misc\BG_Sky.jpg").Replace("\"c, IO.Path.DirectorySeparatorChar))
            ' The panel gets a new Bitmap drawn from the loaded image rather than the file-backed
            ' image itself. GDI+ keeps the source file open for as long as an image loaded by
            ' FromFile is alive, which this copy avoids.
            Panel_SystemMap_Expanded.BackgroundImage = New Bitmap(BG_Map)

        End If

        ' The array order follows the numbering: index 0 is PIC_Body1 and index 9 is PIC_Body10,
        ' ten picture boxes in all.
        ContentPics = {PIC_Body1, PIC_Body2, PIC_Body3, PIC_Body4, PIC_Body5, PIC_Body6, PIC_Body7, PIC_Body8, PIC_Body9, PIC_Body10}

        ' EDNF_Eff starts at 80 on load.
        EDNF_Eff = 80

        ' Together these styles make the form paint only in WM_PAINT, draw itself instead of
        ' leaving it to the system, and render through an off-screen buffer, which cuts flicker on
        ' redraws. UpdateStyles pushes the changed flags to the window so they take effect at
        ' once.
        SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.UserPaint Or ControlStyles.DoubleBuffer, True)
        UpdateStyles()

    End Sub

#End Region

End Class
