' Routes one journal event, named by the module-level EventName, to the Event_ handler that
' processes it, and records a debug log entry for the outcome. Check_EventList is the only routine
' here: one Select Case maps each recognised event name to its handler, and several names can
' share one handler. Some recognised names have no handler and are deliberately accepted as
' no-ops. EventName must be set before each call, because this routine only reads it. Any name the
' Select Case does not list is logged as missing and nothing else happens.
Option Explicit On
Option Strict On
Option Infer On

Imports Newtonsoft.Json


Partial Module MD_Journal

#Region "Public Enums"

#End Region

#Region "Public Subs"

    ''' <summary>
    ''' Handles one event per call. It returns after the single matching branch has run and never
    ''' loops or retries. A name that has a branch, even an empty one, ends with the "Event
    ''' completed" log entry. An unlisted name ends with "Event missing" instead, so the debug log
    ''' shows which events still lack a branch.
    ''' </summary>
    Public Sub Check_EventList()


        ' VB Select Case does not fall through: only the first Case that matches EventName runs,
        ' and a later Case with the same string is never reached. Matching is on the exact string,
        ' so a name spelled differently from these literals goes to Case Else.
        Select Case EventName
            Case "ApproachSettlement"
                Event_ApproachSettlement()
            Case "ApproachBody"
                Event_ApproachBody()
            Case "LeaveBody"
                Event_LeaveBody()
            ' The dropship and taxi booking events share one handler, so any change to
            ' Event_BookDropship affects both event names.
            Case "BookDropship", "BookTaxi"
                Event_BookDropship()
            Case "Bounty"
                Event_Bounty()
            Case "BuyAmmo"
                Event_BuyAmmo()
            Case "BuyDrones"
                Event_BuyDrones()
            Case "BuyExplorationData"
                Event_BuyExplorationData()
            Case "BuyMicroResources"
                Event_BuyMicroResources()
            Case "BuySuit"
                Event_BuySuit()
            Case "BuyTradeData"
                Event_BuyTradeData()
            Case "BuyWeapon"
                Event_BuyWeapon()
            ' Cancelling a dropship or a taxi uses the same shared handler, which mirrors the
            ' booking pair above.
            Case "CancelDropship", "CancelTaxi"
                Event_CancelDropship()
            Case "Cargo"
                Event_Cargo()
            Case "CapShipBond"
                Event_CapShipBond()
            ' The colon ends the Case header with an empty statement, so this name counts as
            ' recognised and does nothing. It avoids the "Event missing" log and still reaches the
            ' "Event completed" log.
            Case "CockpitBreached":   'Not currently in use.  Reserved for future.
            Case "CarrierJump"
                Event_CarrierJump()
            Case "CarrierShipPack"
                Event_CarrierShipPack()
            Case "CarrierStats"
                Event_CarrierStats()
            Case "CollectCargo"
                Event_CollectCargo()
            Case "Commander"
                Event_Commander()
            Case "CommitCrime":   'Not currently in use.  Reserved for future.
            ' The community goal names are accepted without a handler. Each empty Case still stops
            ' these events from being reported as missing.
            Case "CommunityGoalJoin"
            Case "CommunityGoalReward"
            Case "CrewAssign"
                Event_CrewAssign()
            Case "CrewFire"
                Event_CrewFire()
            Case "CrewHire"
                Event_CrewHire()
            Case "DatalinkScan":   'Not currently in use.  Reserved for future.
            Case "DatalinkVoucher"
                Event_DatalinkVoucher()
            Case "DataScanned"
                Event_DataScanned()
            Case "Died"
                Event_Died()
            Case "Disembark"
                Event_Disembark()
            Case "Docked"
                Event_Docked()
            Case "DockFighter":   'Not currently in use.  Reserved for future.

            ' Only SRV docking has a handler. Fighter docking, just above, is a recognised no-op.
            Case "DockSRV"
                Event_DockSRV()
            Case "DockingCancelled"
                Event_DockingCancelled()
            Case "DockingDenied"
                Event_DockingDenied()
            Case "DockingGranted"
                Event_DockingGranted()
            Case "DockingRequested"
                Event_DockingRequested()
            Case "DockingTimeout"
                Event_DockingTimeout()
            Case "DropShipDeploy"
                Event_DropShipDeploy()
            Case "EngineerCraft"
                Event_EngineerCraft()
            Case "EjectCargo"
                Event_EjectCargo()
            Case "Embark"
                Event_Embark()
            ' EngineerApply and EngineerProgress arrive here and are accepted as no-ops. Engineer
            ' contributions have their own handler below.
            Case "EngineerApply", "EngineerCraft", "EngineerProgress"
            Case "EngineerContribution"
                Event_EngineerContribution()
            Case "EscapeInterdiction"
                Event_EscapeInterdiction()
            Case "FactionKillBond"
                Event_FactionKillBond()
            Case "FetchRemoteModule"
                Event_FetchRemoteModule()
            Case "Fileheader"
                Event_Fileheader()
            Case "FSDJump"
                Event_FSDJump()
            Case "FSDTarget"
                Event_FSDTarget()
            Case "FSSAllBodiesFound"
                Event_FSSAllBodiesFound()
            Case "FSSBodySignals"
                Event_FSSBodySignals()
            Case "FSSDiscoveryScan"
                Event_FSSDiscoveryScan()
            Case "FuelScoop":   'Not currently in use.  Reserved for future.
            Case "HeatDamage"
                Event_HeatDamage()
            Case "HeatWarning"
                Event_HeatWarning()
            Case "HullDamage"
                Event_HullDamage()
            Case "Interdicted"
                Event_Interdicted()
            Case "Interdiction"
                Event_Interdiction()
            ' Launching a fighter is accepted without a handler, while drone and SRV launches
            ' below are processed.
            Case "LaunchFighter":
            Case "LaunchDrone"
                Event_LaunchDrone()
            Case "LaunchSRV"
                Event_LaunchSRV()
            Case "Liftoff"
                Event_Liftoff()
            Case "LoadGame"
                Event_LoadGame()
            Case "Location"
                Event_Location()
            Case "Loadout"
                Event_Loadout()
            Case "Market"
                Event_Market()
            Case "MarketBuy"
                Event_MarketBuy()
            Case "MarketSell"
                Event_MarketSell()
            Case "MaterialCollected"
                Event_MaterialCollected()
            Case "MaterialDiscarded"
                Event_MaterialDiscarded()
            Case "MaterialDiscovered":   'Not currently in use.  Reserved for future.
            Case "MaterialTrade"
                Event_MaterialTrade()
            Case "MiningRefined"
                Event_MiningRefined()
            Case "Missions"
                Event_Missions()
            Case "MissionAbandoned"
                Event_MissionAbandoned()
            Case "MissionAccepted"
                Event_MissionAccepted()
            Case "MissionCompleted"
                Event_MissionCompleted()
            Case "MissionFailed"
                Event_MissionFailed()
            Case "MissionRedirected"
                Event_MissionRedirected()
            Case "ModuleBuy"
                Event_ModuleBuy()
            Case "ModuleSell"
                Event_ModuleSell()
            Case "ModuleSellRemote"
                Event_ModuleSellRemote()
            Case "Music"
                Event_Music()
            Case "NavBeaconScan"
                Event_NavBeaconScan()
            Case "NavRoute"
                Event_NavRoute()
            Case "NavRouteClear"
                Event_NavRouteClear()
            Case "NpcCrewPaidWage"
                Event_NpcCrewPaidWage()
            Case "NpcCrewRank"
                Event_NpcCrewRank()
            Case "Outfitting"
                Event_Outfitting()
            Case "PayFines"
                Event_PayFines()
            Case "PayLegacyFines"
                Event_PayLegacyFines()
            Case "PowerplayCollect"
                Event_PowerPlayCollect()
            Case "PowerplayDefect":   'Not currently in use.  Reserved for future.
            Case "PowerplayFastTrack"
                Event_PowerPlayFastTrack()
            Case "PowerplayDeliver"
                Event_PowerPlayDeliver()
            Case "PowerplayJoin"
            ' PowerplayJoin, PowerplayLeave, PowerplayVote and PowerplayVoucher all have empty
            ' Case branches, so they are treated as handled no-ops.
            Case "PowerplayLeave"
            Case "PowerplaySalary"
                Event_PowerPlaySalary()
            Case "PowerplayVote"
            Case "PowerplayVoucher"
            Case "Progress"
                Event_Progress()
            Case "Promotion"
                Event_Promotion()
            Case "Rank"
                Event_Rank()
            Case "Reputation"
                Event_Reputation()
            ' Two unrelated names are grouped here only because neither has a handler. Listing
            ' them keeps them out of the missing-event log.
            Case "RebootRepair", "ReceiveText"
            Case "RedeemVoucher"
                Event_RedeemVoucher()
            Case "RefuelAll"
                Event_RefuelAll()
            Case "RefuelPartial"
                Event_RefuelPartial()
            ' Repair and RepairAll go through separate Case lines but call the same Event_Repair
            ' handler. That handler has to cope with both event shapes.
            Case "Repair"
                Event_Repair()
            Case "RepairAll"
                Event_Repair()
            Case "Resurrect"
                Event_Resurrect()
            Case "RestockVehicle"
                Event_RestockVehicle()
            Case "SAAScanComplete"
                Event_SAAScanComplete()
            Case "SAASignalsFound"
                Event_SAASignalsFound()
            Case "Scan"
                Event_Scan()
            Case "ScanOrganic"
                Event_ScanOrganic()
            Case "ScientificResearch"
                Event_ScientificResearch()
            Case "Screenshot":   'Not currently in use.  Reserved for future.
            Case "SearchAndRescue"
                Event_SearchAndRescue()
            ' SendText and SellDrones are recognised no-ops. SellDrones has no handler, even
            ' though BuyDrones above does.
            Case "SendText", "SellDrones"
            Case "SellMicroResources"
                Event_SellMicroResources()
            Case "SellOrganicData"
                Event_SellOrganicData()
            Case "SellShipOnRebuy"
                Event_SellShipOnRebuy()
            Case "SellSuit"
                Event_SellSuit()
            Case "SellWeapon"
                Event_SellWeapon()
            Case "SelfDestruct":   'Not currently in use.  Reserved for future.

            ' The single-sale and multi-sale exploration data events both go to one handler.
            ' Event_SellExplorationData therefore has to accept either event's payload.
            Case "MultiSellExplorationData", "SellExplorationData"
                Event_SellExplorationData()
            Case "SetUserShipName"
                Event_SetUserShipName()
            Case "ShieldState"
                Event_ShieldState()
            Case "ShipyardBuy"
                Event_ShipyardBuy()
            Case "Shipyard"
                Event_Shipyard()
            Case "ShipyardNew"
                Event_ShipyardNew()
            Case "ShipyardSell"
                Event_ShipyardSell()
            Case "ShipyardSwap"
                Event_ShipyardSwap()
            Case "ShipyardTransfer"
                Event_ShipyardTransfer()
            Case "Shutdown"
                Event_Shutdown()
            Case "SRVDestroyed"
                Event_SRVDestroyed()
            Case "StartJump"
                Event_StartJump()
            Case "Statistics"
                Event_Statistics()
            Case "SupercruiseEntry"
                Event_SupercruiseEntry()
            Case "SupercruiseExit"
                Event_SupercruiseExit()
            Case "SystemsShutdown"
                Event_SystemsShutdown()
            Case "Synthesis"
                Event_Synthesis()
            Case "TechnologyBroker"
                Event_TechnologyBroker()
            Case "Touchdown"
                Event_Touchdown()
            Case "UnderAttack"
                Event_UnderAttack()
            Case "Undocked"
                Event_Undocked()
            Case "UpgradeSuit"
                Event_UpgradeSuit()
            Case "UpgradeWeapon"
                Event_UpgradeWeapon()
            Case "USSDrop"
                Event_USS_Drop()
            ' Vehicle switching and wing membership changes are accepted without a handler. They
            ' end with the "Event completed" log like any other matched name.
            Case "VehicleSwitch", "WingAdd", "WingJoin", "WingLeave"
            ' This branch is reached only when EventName matches none of the listed strings. That
            ' includes an empty or unexpected name.
            Case Else
                Call Debug_Eventlog("Event missing")
                ' Leaving here skips the "Event completed" entry, so an unknown event produces
                ' exactly one log line, "Event missing".
                Exit Sub
        End Select

        ' Runs after every matched branch, including the empty ones. "Event completed" therefore
        ' means the name was recognised, not that a handler did any work.
        Call Debug_Eventlog("Event completed")

    End Sub

#End Region

End Module
