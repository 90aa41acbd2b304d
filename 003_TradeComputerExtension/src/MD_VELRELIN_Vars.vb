' Holds the program's shared state as public module members: singleton state objects, timers,
' Win32 hotkey, window and volume imports, lookup arrays, flags, sort and filter settings,
' localized strings and hotkey bindings. Any form or routine in the project reads and writes these
' same instances without qualifying them. Field initializers run once, in declaration order,
' before the module is first used. An exception in any initializer surfaces as a
' TypeInitializationException on every later access to any member. No locking is declared here, so
' code that touches these fields from other threads must coordinate itself.
Imports System.Runtime.InteropServices
Imports System.Security.Principal

Module MD_VELRELIN_Vars
    ''' <summary>
    ''' VB array bounds are upper indices, so each of these two arrays holds 12 slots, 0 through 11.
    ''' Code that indexes one by a button position can use the same index in the other.
    ''' </summary>
    Public CommandButtons(11) As String
    Public LANG_CommandButtons(11) As String
    ''' <summary>
    ''' Each "As New" field is created once during module initialization and shared. Assigning a new
    ''' instance to one of these fields swaps the object for every reader at once.
    ''' </summary>
    Public POSData As New POSState
    Public DESData As New DESState
    Public ShipState As New ShipState_Data
    ''' <summary>
    ''' The integer lists and the string lists below are independent. If an index in one is meant to
    ''' match an index in another, the code that adds to them must keep their counts in step.
    ''' </summary>
    Public StarScans As New List(Of Int32)
    Public BodyScans As New List(Of Int32)
    Public StarScanType As New List(Of String)
    Public BodyScanType As New List(Of String)

    Public PanelState As New PanelStates
    Public DatabaseOpen As New IsOpen_Database
    Public Stats As New Statistics
    Public EveRep As New EventReports
    Public CurrentShip As New CurrentShipData
    Public RouteFinderManager As New RouteFinderManagerClass
    Public Player As New Player_Data
    Public ShipDestination As New ShipDestinationClass
    Public NAV_Filter As New NAVFilter
    Public Current As New Current_Data

    ''' <summary>
    ''' Holds DateTime.MinValue until something assigns it.
    ''' </summary>
    Public TargetDT As DateTime
    ''' <summary>
    ''' The setting is multiplied by 1000 to give milliseconds, so a ShowDelay of 2 gives 2000 ms.
    ''' It is read only once, at module initialization, so changing the setting later does not
    ''' change this timer unless Interval is set again. A zero or negative setting makes the
    ''' Interval assignment throw, which fails the whole module's initialization.
    ''' </summary>
    Public SummaryOpenDelay As New Timer With {.Interval = My.Settings.ShowDelay * 1000}
    ''' <summary>
    ''' Converted from HideDelay the same way as the open delay, for example 3 becomes 3000 ms. It
    ''' is likewise fixed at initialization.
    ''' </summary>
    Public SummaryCloseDelay As New Timer With {.Interval = My.Settings.HideDelay * 1000}
    ''' <summary>
    ''' These timers are created stopped, with intervals of 5 s, 3 s, 60 s, 0.1 s, 10 s and 3 s in
    ''' order. Something must enable each one and attach its Tick handler before it fires.
    ''' </summary>
    Public JournalCheckDelay As New Timer With {.Interval = 5000}
    Public Timer_RealPosData As New Timer With {.Interval = 3000}
    Public ClockUpdateDelay As New Timer With {.Interval = 60000}
    Public ShowBarDelay As New Timer With {.Interval = 100}
    Public UIActiveCheck As New Timer With {.Interval = 10000}
    Public MiniMap_Controller As New Timer With {.Interval = 3000}

    ''' <summary>
    ''' 3,600,000 ms is one hour.
    ''' </summary>
    Public VELRELIN_CheckForUpdate_Timer As New Timer With {.Interval = 3600000}
    ''' <summary>
    ''' Ticks once per second when enabled.
    ''' </summary>
    Public SRV_Timer As New Timer With {.Interval = 1000}


    ''' <summary>
    ''' Five slots, indices 0 to 4.
    ''' </summary>
    Public Auto_DES_Secs(4) As Int64

    ''' <summary>
    ''' None of these declarations has an As clause, so each is an Object array. That compiles only
    ''' with Option Strict Off, and element access is late bound. Two-dimensional bounds add one to
    ''' each side, so ArScanPos(1000, 4) has 1001 × 5 slots.
    ''' </summary>
    Public LogData(7), CargoData(7), ArScanPos(1000, 4), MissionData(27), ArLog(1000, 6), MissionHistoryData(28),
           CartoBodyData(33), CartoStarData(24), StarData(19), FactionData(10), OutfitData(10),
           ExploreData(18), RouteData(8), HistoryData(20), MarketData(40), LangData(16), ArSGoods(128, 3), ArDGoods(128, 3),
           ArTmpEco(64, 2), BookmarkData(6), LocationData(15)
    ''' <summary>
    ''' Also untyped Object arrays, allocated eagerly at initialization. Ar_SStatus alone holds
    ''' 100001 × 8 = 800,008 references, and Ar_DBLogbook_Temp holds 700,007, whether or not they
    ''' are ever filled.
    ''' </summary>
    Public OufitListData(9), PanelData(7), WareData(7), Ar_SStatus(100000, 7), Ar_DBLogbook_Temp(100000, 6)
    ''' <summary>
    ''' Only this declaration carries As String, so Ar_ShipData is a 100,001-element String array.
    ''' </summary>
    Public Ar_ShipData(100000) As String
    Public Waypoints As New List(Of WaypointClass)
    ''' <summary>
    ''' Nineteen Integer slots, 0 to 18.
    ''' </summary>
    Public Ar_EntryPos(18) As Integer
    Public Ar_StationPool As New List(Of Integer)
    ''' <summary>
    ''' Zähler has 101 Long slots (0–100) and Spalte has 100 (0–99). The two bounds differ, so a
    ''' shared index must stay below 100.
    ''' </summary>
    Public Zähler(100) As Long
    Public Spalte(99) As Long
    ''' <summary>
    ''' These have no As clause, so they are Object and start as Nothing.
    ''' </summary>
    Public ArProfit, ArPrices, ArGoods, ArCL_Full, ArCL_Min
    ''' <summary>
    ''' The trailing As Decimal applies to all three names, so each is a two-dimensional Decimal
    ''' array. None is allocated, so each needs ReDim before its first element access.
    ''' </summary>
    Public ArData_Buy(,), ArData_Sell(,), ArData_Stock(,) As Decimal
    Public ArData_Stations
    ''' <summary>
    ''' A single trailing As clause types every name in the list, so all four are Integer.
    ''' </summary>
    Public cnt_cat, EDLog_AzGesamt, EDLog_AzVerarbeitet, EDLog_AzStatus As Integer

    ''' <summary>
    ''' Captured once at initialization. Element 0 is the program path, and arguments the user
    ''' passes start at index 1.
    ''' </summary>
    Public args As String() = Environment.GetCommandLineArgs()

    Public AppExit As Boolean
    Public Ar_Changelog
    Public VELRELIN_Status As String
    Public DL_File As String
    ''' <summary>
    ''' Both are Boolean and start False.
    ''' </summary>
    Public ErrCont, ErrTerm As Boolean
    Public AppPath, AppLocalPath, AppConfig_Path, NetLog_Path As String
    ''' <summary>
    ''' The function returns an HRESULT, where 0 is success. On success, path points to a Unicode
    ''' string allocated by the shell. The caller reads it with Marshal.PtrToStringUni and must
    ''' release it with Marshal.FreeCoTaskMem. The folder GUID is passed ByRef to match the native
    ''' pointer parameter.
    ''' </summary>
    Public Declare Function SHGetKnownFolderPath Lib "shell32" (ByRef knownFolder As Guid, ByVal flags As UInteger,
                                                                ByVal htoken As IntPtr, ByRef path As IntPtr) As Integer
    Public NetLog_DataCheck As Boolean
    Public Game_Path As String

    Public ErrorFilesReady As Boolean

    Public DatabasePath As String

    Public HKey As String
    ''' <summary>
    ''' Returns nonzero on success and zero if the key combination cannot be registered, for example
    ''' when another program already holds it. When the combination is pressed, the window hWnd
    ''' receives WM_HOTKEY with the given id.
    ''' </summary>
    Public Declare Function RegisterHotKey Lib "user32" (ByVal hWnd As IntPtr,
                                                            ByVal id As Integer, ByVal fsModifier As Integer, ByVal vk As Integer) As Integer
    ''' <summary>
    ''' Declared as a Sub, so the native success result is discarded. It must be called with the
    ''' same hWnd and id that were used to register.
    ''' </summary>
    Public Declare Sub UnregisterHotKey Lib "user32" (ByVal hWnd As IntPtr, ByVal id As Integer)
    ''' <summary>
    ''' Returns the active window attached to the calling thread's message queue, or IntPtr.Zero if
    ''' that thread has none.
    ''' </summary>
    Public Declare Function GetActiveWindow Lib "user32" () As IntPtr
    ''' <summary>
    ''' dwVolume packs two 16-bit channel levels: the low word is the left channel and the high word
    ''' is the right channel. Full volume on both is &amp;HFFFFFFFF, and about half on both is
    ''' &amp;H7FFF7FFF. A return of 0 means success.
    ''' </summary>
    Public Declare Function waveOutSetVolume Lib "winmm.dll" (ByVal hwo As IntPtr, ByVal dwVolume As UInt32) As Integer

    Public Const Key_NONE = 0
    ''' <summary>
    ''' The message id that a window's WndProc must match to detect a registered hotkey press.
    ''' </summary>
    Public Const WM_HOTKEY = &H312
    ''' <summary>
    ''' These are Win32 fsModifier flags and are combined with Or. Alt plus Shift is 1 Or 4 = 5. The
    ''' value &amp;H2 is the Win32 control-key flag.
    ''' </summary>
    Public Const MOD_ALT = &H1
    Public Const MOD_STRG = &H2
    Public Const MOD_SHIFT = &H4
    Public HotKey As Int64

    Public ScreenSize As Rectangle
    ''' <summary>
    ''' Read once at initialization from the current user's registry. The string default "96"
    ''' applies when the value is missing and converts to 96. A stored 144 gives 144.
    ''' </summary>
    Public DPI As Integer = CType(Microsoft.Win32.Registry.GetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\ThemeManager", "LastLoadedDPI", "96"), Integer)
    ''' <summary>
    ''' Runs after DPI because initializers follow declaration order. The "/" operator divides as
    ''' Double, so 120 / 96 gives 1.25 rather than a truncated 1. The result is not recomputed if
    ''' DPI changes later.
    ''' </summary>
    Public ScreenScaling As Double = DPI / 96

    Public AbortUpdate As Boolean
    Public HUD_Size, HUD_BaseHeight As Integer
    Public VELRELIN_run As Boolean
    Public ini_found, EDRun_last, EDRun As Boolean
    Public IsBorderless, UIButtonsRemoval As Boolean

    Public VELRELIN_start As Boolean
    Public NewVersionInstalled As Boolean

    ''' <summary>
    ''' Holds Date.MinValue until assigned.
    ''' </summary>
    Public VELRELINStartTime As Date

    Public RemoteDBVersion As Integer
    Public RemoteDBVersionText As String


    Public SGPath As String
    Public CartoPicsPath As String

    Public VELRELIN_Beta As Boolean
    Public VELRELIN_ImpVersion As String

    Public ShipTime As Date
    Public UsedCPUCores, MaxCPUCores, SelectedCPUCores, AvailCPUCores, DynCores As Integer

    Public SystemViewID As Integer

    Public ED_Bit As String
    Public ED_Build As String

    Public EDMC As New EDMCClass
    Public EDMCRun, EDMCUpdateing As Boolean

    Public BypassKeybind As Boolean

    Public WorkPath As String

    Public StarScanMod, PlanetScanMod As Decimal

    Public CPUCores As Integer

    Public HiddenError As Boolean

    ''' <summary>
    ''' All seven share the trailing As String.
    ''' </summary>
    Public POSType_TopLeft, POSType_TopMid, POSType_TopRight, POSType_Center, POSType_BottomLeft, POSType_BottomMid, POSType_BottomRight As String

    ''' <summary>
    ''' Rectangle is a structure, so each of these starts as an empty rectangle at (0, 0) with size
    ''' 0 × 0, not Nothing.
    ''' </summary>
    Public HeaderRegion, Line1Region, Line2Region, Line3Region, Back1Region, Back2Region, Back3Region, Back4Region As Rectangle
    Public IsOdyssey As Boolean

    Public TotalTimeMS As Int64
    ''' <summary>
    ''' All fourteen counters are Int64 and start at 0.
    ''' </summary>
    Public Status_Stars, Status_Markets, Status_UMarkets, Status_Locations, Status_Factions, Status_Missions, Status_Logbook,
           Status_Personal, Status_Bookmarks, Status_Wares, Status_History, Status_Explorations, Status_Panel, Status_Cartography As Int64

    Public Log_Data_available As Boolean
    Public JournalPath As String
    Public ErrorCode_Details

    ''' <summary>
    ''' The Bitmap fields are Nothing until loaded. Drawing code must load them before use.
    ''' </summary>
    Public GFX_ShipState_SuperCruise, GFX_ShipState_ChargingFSD, GFX_ShipState_FSD, GFX_ShipState_Flight, GFX_ShipState_Planet, GFX_ShipState_SRV,
        GFX_ShipState_Location, GFX_ShipState_Launch, GFX_ShipState_Land, GFX_Ace_Logo As Bitmap

    ''' <summary>
    ''' These array fields are declared but not allocated. Their sizes come from whatever assigns
    ''' them.
    ''' </summary>
    Public GFX_StationTypes(), GFX_Locations(), GFX_AllegianceTypes(),
        ICO_AllegianceTypes(), ICO_Locations(), ICO_Locations_Shadow() As Bitmap
    Public LocationTypes() As String

    ''' <summary>
    ''' Color is a structure, so each field starts as Color.Empty until assigned.
    ''' </summary>
    Public VELRELIN_Color, VELRELIN_Color_Dark, VELRELIN_Color_old, VELRELIN_Color_dark_old, NavColorVisited, NavColorScanned, NavColorExplored As Color

    Public POS_Loc_Cat As String

    Public ElementColor() As Color

    Public AzTranslations_Goods, AzTranslations_Mats, AzTranslations_Rares, VELRELIN_LanguageID As Int64
    Public OCR_LanguageID As Int64
    Public VELRELIN_LanguageType() As String
    Public TranslationDataReady As Boolean

    ''' <summary>
    ''' Typed as Object, so each can hold any array or value, and member or index access on it is
    ''' resolved at run time.
    ''' </summary>
    Public Ar_LANG_Goods, Ar_LANG_UI, Ar_LANG_Category, Ar_LANG_Economy, Ar_LANG_Faction, Ar_LANG_Allegiance, Ar_LANG_Minables,
            Ar_LANG_Role, Ar_LANG_Rares As Object
    Public AzLangUI As Int64
    Public Ar_LangUI As Object
    Public Ar_LANG_Salvage, Ar_LANG_Stations As Object
    Public VELRELIN_AddLang As Boolean

    Public Ar_LANG_Elements, Ar_LANG_StarTypes, Ar_LANG_Atmosphere, Ar_LANG_Volcanism, Ar_LANG_PlanetClass, Ar_LANG_SecurityStates, Ar_LANG_FactionStates, Ar_LANG_Mats As Object

    ''' <summary>
    ''' The single As String at the end of this list types every CL_ name as String. Each is Nothing
    ''' until assigned.
    ''' </summary>
    Public CL_Database, CL_Cartography, CL_Navigation, CL_Factions, CL_Personal, CL_Notes, CL_Commodities, CL_OuterRadius, CL_Profit, CL_Expenses,
        CL_Station, CL_InnerRadius, CL_ls, CL_ly, CL_AU, CL_NoData, CL_Unknown, CL_Visited, CL_Scanned, CL_Explored, CL_Sector, CL_ReserveLevel, CL_Mapped, CL_Minutes, CL_Left,
        CL_Class, CL_Mass, CL_Value, CL_USS, CL_SSE, CL_UR, CL_Connect, CL_Cur_Market, CL_CZ, CL_POI, CL_RES, CL_SC, CL_Composition, CL_cStatus, CL_StartED, CL_WaitingED, CL_HGW, CL_NotScanned, CL_Docked, CL_Landed, CL_Approach, CL_Leaving, CL_LastShipState, CL_History, CL_FSDJump, CL_SuperCruise, CL_Init, CL_AutoDES, CL_NoDES, CL_ManualDES,
        CL_NoDESSelected, CL_Terraformable, CL_NormalFlight, CL_UnDocked, CL_Type, CL_None, CL_SRV, CL_Yes, CL_No, CL_Anarchy, CL_Low, CL_AutoExplore, CL_Mission, CL_Gravity,
        CL_Markets, CL_StopRoute, CL_Med, CL_High, CL_Refuel, CL_Rearm, CL_Repair, CL_Outfit, CL_Shipyard, CL_BMarket, CL_State, CL_Stage, CL_FuelAt, CL_Distance, CL_Duration,
        CL_Name, CL_Visits, CL_StarClass, CL_Installation, CL_Installations, CL_SpaceBased, CL_PlanetBased, CL_StoredLocs, CL_Government, CL_Course, CL_Locations,
        CL_Liftoff, CL_Completed, CL_Security, CL_Faction, CL_Eco, CL_Space, CL_EntryPoint, CL_UpdateReq, CL_Control, CL_FactionState, CL_GRuins, CL_Cache, CL_INRABase, CL_Geological,
        CL_FungalLife, CL_ThargoidStructure, CL_LastUpdate, CL_LastVisit, CL_Recorded, CL_Landable, CL_Atmosphere, CL_Allegiance, CL_Destination, CL_Temperature, CL_Waypoint, CL_Level,
        CL_WPReady, CL_Discount, CL_Delete, CL_Hide, CL_Broker, CL_BodyClass, CL_Minimap, CL_Routes, CL_TradeOverview, CL_Millions, CL_Billions, CL_Normal, CL_Services,
        CL_ClipboardUpdated, CL_NewEntry, CL_ModEntry, CL_DelEntry, CL_TouristBeacon, CL_StarSystem, CL_Missions, CL_Shopping, CL_Available, CL_PleaseWait, CL_Info As String
    Public CL_GOV_Colony, CL_GOV_Communism, CL_GOV_Confederacy, CL_GOV_Cooperation,
           CL_GOV_Corporate, CL_GOV_Democracy, CL_GOV_Dictatorship, CL_Planet, CL_ReplaceDatabase, CL_ProcessNewData, CL_GOV_Feudal, CL_GOV_Imperial, CL_GOV_PrisonColony, CL_GOV_Theocracy,
           CL_Landmark, CL_CrashSite, CL_TechBroker, CL_MatBroker, CL_Total, CL_Actual, CL_Basic, CL_AsteroidBelt, CL_GOV_DetentionCenter, CL_LawLess As String
    Public CL_NPS As String
    Public CL_Scoopable As String
    Public CL_BuyShort As String
    Public CL_SellShort As String

    Public LastRelayDownload As Double

    Public Relay_TempRadius, VELRELIN_TempTradeRadius As Integer
    Public EDDB_Breaker As Boolean

    Public EDDB_Service_Ready As Boolean

    Public EDDB_Status As String


    Public EDDB_ManualRadius As Boolean

    Public Relay_Timestamp As Single
    Public Init_RelayUpdate As Boolean

    Public DL_Processed, DL_Blocked As Boolean

    Public NewVersionAvailable As Boolean = False
    Public NewFullDownload, NewUpdateDownload, ReleaseVersion, DL_Link, DL_Version As String
    Public DL_Full As Boolean
    Public DynamicCores As Boolean
    ''' <summary>
    ''' Typed as a one-dimensional Int64 array, but not allocated.
    ''' </summary>
    Public Ar_REF_Stars() As Int64
    Public Ar_RES, EDDB_SystemFactions, Ar_REF_Stationdata, Ar_REF_Stations As Object
    Public ProcessJournals As Boolean
    Public AzRES, AzEDDBSystemFactions As Int32
    Public AzEDLogs, AzEDJournals As Int64
    Public JournalHeader As Boolean
    Public LastObjectScanned As String
    Public FinalLoadJD, FPlanetary, FSpace As Boolean
    Public AzMissions As Int32
    Public Ar_Missions As Object
    Public HotKeystroke, JournalScan As Boolean
    Public LastFileScanned, JournalScanJSON As String
    Public Commodities_Updated, Outfitting_Updated, Shipyard_Updated As Boolean
    Public AzPanel, DataCount As Int64
    Public Ar_DBPanel, Ar_DBPanelDefault, Ar_CtrlData As Object
    Public CHK_Opa, CHK_Zoom, CHK_Font, CHK_Pos As Boolean
    Public Ar_TMPanel As Object
    Public IsMinimapVisible As Boolean
    Public CTRPanel As Form
    Public CTRPN As Long
    Public CTRString As String
    Public blocked, Overlap, NewSummaryPanel As Boolean
    Public Edit_Table, Edit_Entry As Boolean
    Public SortByID, AzSummary, AzEDDB As Int32
    Public AzCargo, AzCrew As Int64
    Public DB_Schema As Int32

    Public AzSummarySpace, AzSummaryPlanet, AzSummaryLocs, AzSummaryURegs, AzSummaryBodies, AzSummaryStars As Int32

    Public Nav_StarSystems, Nav_Locations, Nav_Markets, Nav_Region, Nav_Log As Boolean
    Public SS_RowID, SS_StarID, SSD_RowID As Long
    Public CameraObject As String
    Public SummaryFilter_Markets, SummaryFilter_Bodies, SummaryFilter_Locs As Boolean
    Public Filter_Name_Active As Boolean
    Public Filter_Name_Value As String
    Public Filter_Status_Active As Boolean
    Public Filter_Status_Value As Integer
    Public Filter_StarClass_Active As Boolean
    Public Filter_StarClass_Value As String
    Public Filter_PlanetClass_Active As Boolean
    Public Filter_PlanetClass_Value As String
    Public Filter_Composition_Active As Boolean
    Public Filter_Composition_Value As String
    Public Filter_Reserve_Active As Boolean
    Public Filter_Reserve_Value As String
    Public Filter_RingType_Active As Boolean
    Public Filter_RingType_Value As String
    Public Filter_HasLandable_Active, Filter_Scoopable_Active As Boolean
    Public PositionDisplayMode As String
    Public Filter_JumpRange_Active As Boolean
    Public Filter_JumpRange_Value As Integer
    Public Filter_PopulatedOnly_Active As Boolean
    Public CameraPanelUsedBy As String
    Public EDSM_Readout As String
    Public Ar_TDMStars, AzTDMStars As Object

    Public Ar_EDDB, Ar_SystemContent, Ar_DBFactionRank, Ar_Cargo, Ar_Crew As Object
    Public Ar_DBSecurityStates, Ar_Summary As Object

    Public Ar_Elements As Object
    Public AzElements As Integer
    Public StarNameOld, OldExplName As String
    Public AzAtmosphere As Integer
    Public Ar_Atmosphere As Object
    Public AzVolcanism As Integer
    Public Ar_Volcanism As Object
    Public AzPlanetClass As Integer
    Public Ar_PlanetClass As Object
    Public BodyNameOld As String
    Public Ar_StarDistance, Ar_RegionDistance, Ar_SystemFactions As Object
    Public AzSystemFactions As Integer
    Public Ar_DBFactions As Object
    Public AzDBFactions As Integer

    Public AzTrackFaction, AzIMPFactions, AzIMPFactionsHistory As Integer
    ''' <summary>
    ''' One hundred Object slots, 0 to 99, allocated at initialization.
    ''' </summary>
    Public Ar_TrackFaction(99) As Object
    Public Ar_IMPFactions, Ar_IMPFactionsHistory As Object
    Public Ar_MissionHistory As Object
    Public AzMissionHistory As Integer
    Public Ar_Materials As Object
    Public AzMaterials, AzCargoMats As Integer
    Public Ar_CargoMats As Object

    Public Ar_Routes, Ar_DBFactionStates As Object
    ''' <summary>
    ''' Every name in this list is Boolean and starts False.
    ''' </summary>
    Public Ready_DBAllegiance, Ready_DBAtmospheres, Ready_DBBookmarks, Ready_DBBounties, Ready_DBEDDB,
        Ready_DBCartoBodies, Ready_DBCartoStars, Ready_DBCategory, Ready_DBDuplicates,
        Ready_DBEconomy, Ready_DBElements, Ready_DBFactions, Ready_DBFactionHistory, Ready_DBFactionRanks, Ready_DBGoods,
        Ready_DBHistoryCash, Ready_DBHistoryCommodity, Ready_DBLOCAllegiance, Ready_DBLOCAtmospheres, Ready_DBLOCCategory,
        Ready_DBLOCEconomy, Ready_DBLOCElements, Ready_DBLOCFactionRanks, Ready_DBLOCInterface, Ready_DBLOCGoods,
        Ready_DBLOCMats, Ready_DBLOCPlanetClass, Ready_DBLOCRoleRanks, Ready_DBLOCStations, Ready_DBLOCStarTypes,
        Ready_DBLOCVolcanism, Ready_DBLogbook, Ready_DBCommodities, Ready_DBLOCTrade,
        Ready_DBMarketTypes, Ready_DBRMarkets, Ready_DBMissions, Ready_DBPowers, Ready_DBUMarkets, Ready_DBMissionHistory,
        Ready_DBOutfittingTypes, Ready_DBPanel, Ready_DBPersonal, Ready_DBPlanetClass, Ready_DBRares, Ready_DBRoleRanks, Ready_DBRouteData, Ready_DBShipTypes,
        Ready_DBStars, Ready_DBLOCRares, Ready_DBStarTypes, Ready_DBLocations, Ready_DBVolcanism, Ready_DBMaterials As Boolean

    Public AzShopping As Int32
    Public Ar_Shopping, Ar_EDDB_Stations, Ar_EDDB_Stars, Ar_EDDB_Factions As Object

    Public Az_EDDB_Factions As Int32
    Public HK_keys As New List(Of String)
    Public Ar_Exploration As Object
    Public Ar_ExploreStages() As Double
    ''' <summary>
    ''' Instantiated here, so it can be added to at once. The Integer list declared next has no New
    ''' and stays Nothing until assigned.
    ''' </summary>
    Public Ar_ExFlightPlan As New List(Of String)
    Public Ar_FlightPlan As List(Of Integer)

    Public Show_Clock, Show_ClipBTNs As Boolean
    Public Clock_Type, Clock_Format As Integer
    Public Auto_Cam, Show_Minimap As Boolean
    Public MultiMonitor As Boolean
    Public MonitorID As Integer
    Public Auto_ScanProtocol As Boolean
    Public ER_Delay As Integer
    Public Quickstart As Boolean
    Public ExportStars2ED As Boolean
    Public SpeechOn As Boolean
    Public AutoHide_UI As Boolean
    Public Show_Summary, Fade_Summary As Boolean
    Public Show_Waypoint, Auto_Waypoint As Boolean
    Public ShowLocNames As Boolean
    Public ShowLocFilter As Integer
    Public Show_ToolTips As Boolean
    Public Text2Speech As Boolean
    Public Backup As Boolean
    Public SoundOn As Boolean
    Public Color_Nav As Boolean
    Public EventReporter, EventLog, RelayLog, RemoveSumBTN, RemoveCargoBTN, RemoveWaypointBTN, AutoLog As Boolean
    Public ClockVisible As Boolean
    Public EventReporterID As Decimal
    Public NoPlanetaries As Boolean

    Public Show_NoteTabID As Int64

    Public AzPlayerShips As Integer
    Public Ar_PlayerShips As Object

    Public StarsReady As Boolean

    Public Ar_UModules, Ar_Core, Ar_OInternal As Object
    Public AzUModules, AzCore, AzOInternals As Int64
    Public IsSavingFile As Boolean

    Public Search_FinderRange, Search_PlannerRange, Station2Station, Distance2Star As Long
    Public All_Ana, All_All, All_Emp, All_Fed, Preset_Fastest, Preset_Balanced, Preset_Profitable,
           Security_Anarchy, Security_Low, Security_Medium, Security_High, All_Ind, Pad_sml, Pad_med, Pad_lrg As Boolean
    Public PUnit, PRoute, PStock As Long
    Public PAge As Integer
    Public Auto_DES_Ecos() As Long
    Public PCargo As Integer
    Public Filter_Contraband, Filter_Salvage, Filter_MiningResources, AutoSelect_Commodities As Boolean
    ''' <summary>
    ''' No New, so this list is Nothing until assigned. Calling Add before that throws a
    ''' NullReferenceException.
    ''' </summary>
    Public Manual_Commodities As List(Of Long)
    Public Auto_DES_Alleg(), Auto_DES_Factions() As Long
    Public GameDES_StarID, DES_GoodID, DES_GoodProfit As Integer
    Public Ar_NHRF_Mod, Ar_NHRF_Add As Object
    Public AzNHRF_Mod, AzNHRF_Add As Integer
    Public POS_Loc_Mode, POS_Filter, ClassicUI, ManualFocus, ManualOverride As Boolean

    ''' <summary>
    ''' Four unallocated Int32 arrays sharing one As clause.
    ''' </summary>
    Public Ar_StarBubble(), Ar_RegionBubble(), Ar_StationBubble(), Ar_LocationBubble() As Int32
    Public EffReady, UMarketsReady, StarDistanceReady, MatrixDataReady, StarBubbleReady, RegionDistanceReady, RegionBubbleReady, StarSystemVisitsReady, StationBubbleReady,
           StationDiscountsReady, StationProfitsReady, ShipTypesReady, QueryReady As Boolean
    Public Ar_FTRStarSystems, Ar_Bounty, Ar_MarketProfits, Ar_MarketDiscount As Object
    Public AzFTRStarSystems, AzBounty As Int64
    Public GlobalCounter, GlobalMax As Int32
    Public PP_StarName As String
    Public PPBlockReady() As Boolean
    Public AzProcessed As Int64
    Public StarID_Found As Boolean
    ''' <summary>
    ''' Seven Boolean arrays, all unallocated until assigned.
    ''' </summary>
    Public PP_EDDB_REF_Stations_BlockReady(), PP_MarketIDs_BlockReady(), PP_Station_BlockReady(),
           PP_Prices_BlockReady(), PP_Stars_BlockReady(), PP_Initial_BlockReady(), PP_Find_EDDB_Entry_BlockReady() As Boolean

    Public MaxID_EDDBStationData As Integer

    Public Ar_Hardpoints As Object
    Public AzHardpoints As Int64
    Public PriceStr() As String
    Public StationStr() As String
    Public FactionStr() As String

    Public Ar_TmpWares As Object
    Public Prices_Update, Prices_Reset, Prices_SReset As Boolean
    Public Ar_POS_Import, Ar_DES_Import, Ar_POS_Export, Ar_DES_Export As Object
    Public AzPOS_Import, AzDES_Import, AzPOS_Export, AzDES_Export As Int64
    Public AzGoods, AzCategory As Int64
    Public AzPrices, AzEconomy As Int64
    Public Carto_StarID As Int64
    Public AzType As Int64
    Public SCR_Counter As Int64

    Public Station_Visits As Int64
    Public Station_Visits_HUD As Int64

    Public Ar_DBPrices, Ar_DBGoods, Ar_DBEconomy, Ar_DBCategory, Ar_DBType As Object

    Public Last_Station_visit As Int64
    Public VersionNr, BetaNr, BuildNr As String
    Public MC_Commodities, MC_Outfitting, MC_Shipyard As Object
    Public AzMC_Commodities, AzMC_Outfitting, AzMC_Shipyard As Int64
    Public EDMC_StationIDfound, EDMC_ErrStation, EDMC_used As Boolean

    Public Ar_DBOutfit, MC_Player, MC_Hangar, MC_ShipOutfit As Object
    Public AzOutfit, AzMarketOutfit, AzMC_Hangar, AzMC_ShipOutfit As Int64
    Public Ar_MarketOutfit As Object

    Public ShipInSupercruise As Boolean

    Public BMStarState, BMLocState, BMMarketState, FVStarState, FVLocState, FVMarketState As Boolean

    Public AzHistoryCom As Int64

    Public Ar_HistoryCom, Ar_HistoryBounty As Object
    Public AzHistoryBounty As Integer
    Public Ar_History As Object

    Public AzHistory As Int64
    Public Session_Bounty, Session_Mission, Session_Exploration, Session_Trade, Session_Combat, Session_Smuggling, Session_Powerplay,
        Session_Shipyard, Session_Module, Session_Restock, Session_Repair, Session_Refuel, Session_Fine, Session_Loan, Session_Crew As Decimal
    Public IsMaterial As Boolean
    Public Session_Donation, Session_Gear, Session_Travel As Decimal

    Public Cargo_Loaded As Int64

    Public AzCartoStars, AzCartoBodies As Int64
    Public Ar_CartoStars, Ar_CartoBodies As Object

    Public ShotID As Int64

    Public Ar_StarBodies As Object
    Public AzStarBodies As Int64

    Public AzObjects As Int32
    Public Ar_Objects As Object
    Public Ar_Powers As Object
    Public AzPowers As Int32

    Public Main_Hide, Auto_Main_hide As Boolean
    ''' <summary>
    ''' All eleven sort and mode fields are Long and start at 0.
    ''' </summary>
    Public FCB_SortID, FCS_SortID, FCB_Sort_Dir, FCS_Sort_Dir, TA_SortID, TA_Sort_Dir,
           POS_Ex_SortID, POS_Ex_Sort_Dir, POS_Im_SortID, POS_IM_Sort_Dir, FC_Mode As Long
    Public TRP_Preview, TRP_Locked, PM_Marker, Lock_visible As Boolean
    Public ED_Lang_Versions() As String
    Public Cash_view, Nav_view, Summary_view As Long
    Public drag As Boolean
    Public MouseX, MouseY As Integer
    Public StartMoney, CashperHour As Decimal
    ''' <summary>
    ''' All Boolean, defaulting to False.
    ''' </summary>
    Public OptionWasVisible, CartographyWasVisible, DatabaseWasVisible, ScanProtocolWasVisible, NavWasVisible, TradeWasVisible,
           PersonalWasVisible, MiniMapVisible, NotesWasVisible, MiniMapHidden, MapWasVisible, FactionWasVisible, CommWasVisible,
           RFWasVisible, RPWasVisible, CamWasVisible As Boolean
    Public Tab1Name, Tab2Name, Tab3Name, Tab4Name, Tab5Name As String
    Public VolLevel As Integer
    Public rV, gV, bV As Long
    Public BlinkDir As Boolean
    Public Blinkcounter As Long
    Public DiaBlinkDir, FreePanelPos, PanelAnimationOff, AppConfig_found, NetLog_found As Boolean
    ''' <summary>
    ''' All fifteen share the trailing As Boolean.
    ''' </summary>
    Public NewMarket, DelPrices_Ware, DelPrices_All, DelPrices_Null, DelPrices_market, UnknownStar, Shell_Error, JR_Changed,
           VerLog, OCR_Installed, Saving, PanelOpen, Template, ExploreUpdate, CheckMarket As Boolean
    Public EDLogPath As String
    Public ArNetLog As Object
    Public UpdFound As Boolean

    ''' <summary>
    ''' Unlike the plain Object fields, this one is typed as a two-dimensional Object array. It can
    ''' only take such an array, and it starts as Nothing.
    ''' </summary>
    Public Ar_ToReg As Object(,)

    Public Ar_GoodsHistory As Object

    Public Ar_Journal As Object
    Public AzJournal, AzJournal_Processed As Int64
    Public TimeMarker As String
    Public ActualJournalFile As String
    Public JournalSize As Decimal
    Public Ship_JDistance As Double

    Public Ar_DBStars As Object
    Public AzDBStars As Integer
    Public Stars_Add, Stars_Mod, Stars_Del As Boolean
    Public Ar_DBBookmarks As Object
    Public AzDBBookmarks As Long
    Public Ar_FTRTS_Results As Object
    Public AzFTRTS_Results As Integer
    Public Ar_DBRegMarkets As Object
    Public AzDBRegMarkets As Long
    Public Ar_DBURegMarkets As Object
    Public AzDBURegMarkets As Long
    Public Market_Add, Market_Mod, Market_Reg, Market_Del As Boolean
    Public MarketID_UR As Long
    Public Ar_DBAllegiance As Object
    Public AzAllegiance As Long
    Public AzDBOutfitTypes As Long
    Public Ar_DBOutfitTypes As Object
    Public AzDuplicates As Integer
    Public Ar_Duplicates As Object
    Public AzDuplicateNames As Integer
    Public Ar_DuplicateNames As Object
    Public Ar_Bookmarks As Object
    Public AzBookmarks As Long
    Public Ar_Favorites As Object
    Public AzFavorites As Long
    Public VChk_EDMC As Boolean
    Public AzLocations As Integer
    Public Ar_Locations As Object
    Public Stations_Add, Stations_Mod, Stations_Reg, Stations_Del As Boolean
    Public Wares_Add, Wares_Mod, Wares_Del As Boolean
    Public Prices_Add, Prices_Mod As Boolean
    Public Ar_DBRanks As Object
    Public VELRELIN_Font_txt As String
    Public VELRELIN_Font As Font
    Public AzToReg As Long
    Public CurrentPosDistance, CurrentDesDistance As Double
    Public Ar_BuySellGood As Object
    Public BlinkInit As Boolean


    Public NoJournal, OldJournal As Boolean
    Public LastTimeStampProcessed As DateTime
    Public LastEDSessionStarted As DateTime

    Public AzStarTypes As Int64
    Public Ar_DBStarTypes As Object
    Public ModID As Int64

    Public Close_Waypoint_cancel As Boolean
    Public Ar_Unass As Object
    Public AzUnass As Int64
    Public ArSLoc As Object
    Public AzSLoc As Int64

    Public Summary_RowID As Int64

    Public MD_RowID As Int64
    Public MD_MarketID As Int64
    Public AzFTRMarkets As Int64
    Public Ar_FTRMarkets As Object
    Public MD_Sort_ID As Int64
    Public MD_Sort_Dir As Int64

    ''' <summary>
    ''' All seven share As Int64, including MDD_Market_ID.
    ''' </summary>
    Public AzMDD_Export, AzMDD_Import, MDD_Ex_SortID, MDD_Ex_Sort_Dir, MDD_Im_SortID, MDD_Im_Sort_Dir, MDD_Market_ID As Int64
    Public Ar_MDD_Export, Ar_MDD_Import As Object

    Public SL_LocID As Int64
    Public AzFTRLocations As Int64
    Public Ar_FTRLocations As Object
    Public SL_RowID As Int64
    ''' <summary>
    ''' Six Int64 fields, all starting at 0.
    ''' </summary>
    Public SL_FTR_Name_Level, SL_FTR_Type_Level, SL_FTR_Star_Level, SL_FTR_DistStar_Level, SL_FTR_Distance_Level, SL_FTR_Note_Level As Int64

    Public FL_RowID As Int64
    Public AzFTRLogbook As Int64
    Public Ar_FTRLogbook As Object
    Public FL_FTR_System_Level, FL_FTR_Date_Level, FL_FTR_Type_Level, FL_FTR_Time_Level, FL_FTR_Location_Level, FL_FTR_Distance_Level, FL_FTR_Note_Level As Int64
    Public Ar_Hangar As Object

    Public AzHangar As Int64

    Public AzFTRRegion As Int64
    Public Ar_FTRRegion As Object
    Public RG_RowID As Int64
    ''' <summary>
    ''' Declared As Long, which is the same 64-bit type as the Int64 fields nearby.
    ''' </summary>
    Public RG_FTR_Name_Level, RG_FTR_State_Level, RG_FTR_Class_Level, RG_FTR_Scoop_Level, RG_FTR_Loc_Level, RG_FTR_Market_Level, RG_FTR_Dist_Level, RG_FTR_Note_Level As Long

    Public CLB_StarID As Int64
    Public CLB_LocName As String

    Public WP_Set, WP_OffCourse, WP_Plot As Boolean
    Public ChkPool As Boolean
    Public WP_Overflow, WP_Unreachable As Boolean

    Public OCR_Mode As Int64
    Public Ar_MinMaxPrices As Object

    Public ViewMode As Int64
    Public GoodsCompact As Boolean
    Public MarketGoods, Ar_MarketGoods, Ar_MarketMinGoods, Catgoods As Object

    Public PR_SelectID As Int64
    Public Prices_MarketID As Int64
    Public SetCat, SetCatID As Int64

    Public Ar_MarketGoods_old, Ar_MarketMinGoods_old As Object
    Public Set_OldData As Boolean

    Public ArOCR_Data As Object
    Public AzOCR_Data, AzMinGoods, LastScrID As Int64

    Public Ar_MarketList As Object
    Public AzMarketList As Int64

    Public TMAz As Int64

    Public TS_SortID, TS_Sort_Dir, TP_SortID, TP_Sort_Dir As Int64
    Public Scout_Reset, RSearch As Boolean


    Public AzShips As Int64
    Public Ar_DBShips As Object
    Public Main_view As Int64

    Public Close_Summary_cancel, Show_Cargo, Show_Sum As Boolean
    Public SetPathMarker As Boolean
    Public AzSTA, STA_ID, AzLOC, LOC_ID As Int64
    Public ArSTA, ArLOC As Object

    Public Ar_DBPersonal As Object
    Public TL_SelectID As Int64
    Public Log_edit As Boolean
    Public TL_ScrBarID As Int64
    Public AzPersonal As Int64

    Public Cash_Start, Cash_End, Cash_Acts As Decimal

    Public PadSize As String

    Public AzLogbook As Int64
    Public Cash_Parts, Cash_Ships, Cash_Fines, Cash_Fuel, Cash_Ammo, Cash_Reps, Cash_Misc, Total_Acts As Decimal
    Public Ar_DBLogbook As Object
    Public Total_Parts, Total_Ships, Total_Fines, Total_Fuel, Total_Ammo, Total_Reps, Total_Misc, Total_end As Decimal

    Public AzStore As Int64
    Public Ar_DBStore As Object

    Public LogID As Int64
    Public AzAct As Int64
    Public Ar_DBAct As Object
    Public Cash_Unass, Cash_Donation, Total_Donation, Cash_Crew, Total_Crew As Decimal

    Public AzBM As Int64
    Public Ar_DBBM As Object
    Public AzSY As Int64
    Public Ar_DBSY As Object
    Public AzOF As Int64
    Public Ar_DBOF As Object
    Public StoreCat, ST_SelectID As Int64

    Public AzRares As Int64
    Public Ar_DBRares As Object

    Public POS_Loc_ID As Int64
    Public POS_Loc_CatID As Int64

    ''' <summary>
    ''' Keys is an enum, so each binding starts as Keys.None, whose value is 0, the same as
    ''' Key_NONE.
    ''' </summary>
    Public HK_Hide, HK_Options, HK_Navigation, HK_Trade, HK_Commodity, HK_Personal, HK_Summary, HK_Cargo,
           HK_Waypoints, HK_Finder, HK_Planner, HK_EDMC, HK_Cartography, HK_ScanProt, HK_Locations, HK_Wares, HK_Camera_Picture As Keys
    Public HK_Notes, HK_Camera_Mod, HK_Camera, HK_Focus, HK_Favorites, HK_Bookmarks, HK_Factions, HK_Exit As Keys
    Public HK_ChangeHUD, HK_Clock, HK_NavLocations, HK_NavLog, HK_NavMarkets, HK_NavRegion, HK_NavSystems, HK_PersoCommander, HK_PersoCredits, HK_PersoBounties,
        HK_PersoCrew, HK_PersoHangar, HK_PersoMissions, HK_PersoShip, HK_PersoNote1, HK_PersoNote2, HK_PersoNote3, HK_PersoNote4, HK_PersoNote5, HK_Missions,
        HK_Shopping, HK_ERLog, HK_Database, HK_Minimap, HK_Camera_Zin, HK_Camera_Zout As Keys
    Public AzHK As Int64
    Public HK_Mod As Integer
    Public AzHK_Mod As Int64
    ''' <summary>
    ''' The trailing As Keys types every _Mod field as Keys. The Keys modifier flags (Shift
    ''' &amp;H10000, Control &amp;H20000, Alt &amp;H40000) are not the MOD_ values above. A modifier
    ''' held here must therefore be converted before it is passed as RegisterHotKey's fsModifier.
    ''' </summary>
    Public HK_Hide_Mod, HK_Options_Mod, HK_Navigation_Mod, HK_Trade_Mod, HK_Commodity_Mod, HK_Personal_Mod, HK_Summary_Mod, HK_Cargo_Mod,
        HK_Waypoints_Mod, HK_Finder_Mod, HK_Planner_Mod, HK_EDMC_Mod, HK_Cartography_mod, HK_ScanProt_mod, HK_Locations_mod, HK_Wares_mod, HK_Camera_Picture_mod,
        HK_Notes_mod, HK_Focus_mod, HK_Bookmarks_mod, HK_Favorites_mod, HK_Factions_Mod, HK_Exit_mod, HK_ChangeHUD_mod, HK_Camera_Zin_Mod, HK_Camera_Zout_Mod, HK_Clock_Mod,
        HK_NavLocations_Mod, HK_NavLog_Mod, HK_NavMarkets_Mod, HK_NavRegion_Mod, HK_NavSystems_Mod, HK_PersoCommander_Mod, HK_PersoCredits_Mod, HK_PersoBounties_Mod, HK_PersoCrew_Mod,
        HK_PersoHangar_Mod, HK_PersoMissions_Mod, HK_PersoShip_Mod, HK_PersoNote1_Mod, HK_PersoNote2_Mod, HK_PersoNote3_Mod, HK_PersoNote4_Mod,
        HK_PersoNote5_Mod, HK_Missions_Mod, HK_Shopping_Mod, HK_ERLog_Mod, HK_Database_Mod, HK_Minimap_Mod As Keys

    Public Ar_Station_IMP, Ar_Station_EXP As Object
    Public AzStation_EXP, AzStation_IMP As Int64
    Public IM_SelectID, EX_SelectID, TS_SelectID, TR_SelectID As Int64
    Public AzTradeReg As Int64
    Public Ar_StEff, Ar_TradeReg As Object
    Public NoChange As Boolean

    Public AzExclude As Int64
    Public Ar_Exclude() As Integer
    Public RouteName As String
    Public RouteReady As Boolean
    Public PreviewID As Int64
    Public SetLoop As Boolean

    Public TMP_MarketID As Int64

    Public AzChkPool As Int64
    ''' <summary>
    ''' Int64 array, unallocated until assigned.
    ''' </summary>
    Public Ar_ChkPool() As Int64

    Public AzStarPool As Int64
    Public Ar_StarPool() As Int64
    Public Ar_Main_List As Object
    Public AzMain_List As Int64
    ''' <summary>
    ''' These explicit initializers set the same values the defaults would give.
    ''' </summary>
    Public reached As Boolean = False
    Public lvl As Int64
    Public zeile As Int64 = 0
    Public Abbruch As Int64 = 0
    Public Ar_JumpPool As Object
    Public AzJumpPool, DeadEnd, PIdx As Int64
    Public TotalDist As Double
    Public MaxDist As Double
    Public abort, VELRELINStopScan, activ As Boolean
    Public ID_Start, ID_Ziel As Int64
    Public Ar_RefStars As Object
    ''' <summary>
    ''' ArX, ArY and ArZ are separate two-dimensional Double arrays, none allocated. Code indexing
    ''' one by the same pair as another must size them alike.
    ''' </summary>
    Public ArX(,) As Double
    Public ArY(,) As Double
    Public ArZ(,) As Double
    ''' <summary>
    ''' A String array, unallocated until assigned.
    ''' </summary>
    Public ArName() As String
    Public MD_FTR_Type_Level, MD_FTR_Eco_ID, MD_FTR_All_ID, MD_FTR_Update_Level, MD_FTR_Name_Level, MD_FTR_DistStar_Level, MD_FTR_Distance_Level As Int64

    Public Ar_IMPStars As Object
    Public AzIMPStars As Int32
    Public Ar_IMPDuplicates As Object
    Public AzIMPDuplicates As Int32
    Public Ar_IMPCartoStars As Object
    Public AzIMPCartoStars As Int32
    Public Ar_IMPCartoBodies As Object
    Public AzIMPCartoBodies As Int32
    Public Ar_IMPMarkets As Object
    Public AzIMPMarkets As Int32
    Public Ar_IMPPrices As Object
    Public AzIMPPrices As Int32
    Public Ar_IMPLogbook As Object
    Public AzIMPLogbook As Int32
    Public Ar_IMPOutfitTypes As Object
    Public AzIMPOutfitTypes As Object
    Public Ar_IMPStore As Object
    Public AzIMPStore As Int32

    Public Ar_IMPPersonal As Object
    Public AzIMPPersonal As Int32
    Public Ar_IMPGoods As Object
    Public AzIMPGoods As Int32
    Public AzIMPBookmarks As Integer
    Public Ar_IMPMarketsUR As Object
    Public AzIMPMarketsUR As Integer
    Public Ar_COVPanel As Object
    Public Ar_IMPPanel As Object
    Public AzIMPEconomy As Integer
    Public Ar_IMPEconomy As Object

    Public Ar_IMPBookmarks As Object

    Public Upgrade_required As Boolean


    Public Loc_Add As Boolean

    Public RemoveUR As Boolean
    Public Loc_Mod As Boolean
    Public Loc_Del As Boolean

    Public WaitForOutfit As Boolean

    Public EditMode As Boolean
    Public DBProcess As Boolean

    Public VELRELIN_found, Log_found, Panel_found, Lang_found, Perso_found, TCEini_found, Route_found As Boolean


    Public PriceData As Object

    Public AzIMPActivities As Int32
    Public Ar_IMPActivities As Object
    Public AzIMPRares As Int32
    Public Ar_IMPRares As Object
    Public Ar_IMPLANG_Goods As Object
    Public AzIMPLANG As Integer
    Public Ar_IMPLANG_Rares As Object
    Public TempDir As String
    Public AverageChanged As Boolean

    Public NoSystems, NoGoods As Int32
    Public Transfer_Halted As Boolean

    Public ArData_PriceID As Object
    Public Prices_Alone As Boolean
    Public Temp_POS_StarID, Temp_POS_MarketID As Int32
    ''' <summary>
    ''' Declared Boolean and starting False, unlike the Int32 POS pair on the line before.
    ''' </summary>
    Public Temp_DES_StarID, Temp_DES_MarketID As Boolean

    Public TS_Preview As Boolean
    ''' <summary>
    ''' Both Int32 and starting at 0.
    ''' </summary>
    Public TR_RowID, SummaryID As Int32

    Public Chk_NL_File As Boolean
    Public ActualNetFile As String
    Public ChangedStar As Boolean
    Public RetCode As Int32
    Public ProcNetlog As Boolean

    Public TextString As String
    Public AzQuery As Int32
    Public Ar_Query As Object
    ''' <summary>
    ''' Boolean, False until assigned.
    ''' </summary>
    Public VELRELIN_Start_Completed As Boolean

End Module
