' Prepares the Panel_Personal form when it loads, and contains nothing else. It picks the owner
' form from ClassicUI, runs the shared panel setup and colouring, and records in PanelState that
' this panel is loaded. It then fills the CL_ caption fields from CheckLang and writes captions,
' images and tooltips into the controls of every section. The steps run top to bottom, and later
' captions reuse CL_ fields and label texts set earlier, so lines cannot be moved freely. Several
' captions read CL_ fields that are not assigned here, so those must already hold text when Load
' runs.
Partial Public Class Panel_Personal
    Inherits System.Windows.Forms.Form

#Region "Load"

    ''' <summary>
    ''' Runs once when the form raises Load. The owner is set before Setup_Panel and ChangeColor
    ''' run, so both see the form already attached to the main window that fits the current UI mode.
    ''' </summary>
    Private Sub Panel_Main_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' ClassicUI picks between the two main windows. An owned form stays in front of its owner
        ' and is minimized and closed with it, so this panel follows whichever main window is in
        ' use.
        If ClassicUI = True Then
            Me.Owner = Panel_Classic
        Else
            ' Every value other than True goes here, so Panel_MainUI is the default owner.
            Me.Owner = Panel_MainUI
        End If

        'Setup panel
        Setup_Panel(Me, 13, False, 0)

        'Set Panel colors
        ChangeColor(Me)

        'DB
        PanelState.Personal_Loaded = True

        'Misc
        CHK_Zoom = False
        ' These flags are reset on every load together with CHK_Zoom, so state left over from an
        ' earlier session of this form does not carry into a new one.
        CHK_Opa = False
        CHK_Font = False

        'Language
        CL_Hour = CheckLang("HOUR")
        ' The CL_ fields are filled here, before any control caption is set, because the sections
        ' below read them, for example CL_Rank for the recipe labels and CL_Stolen or CL_Trade for
        ' the fleet carrier labels. Moving this block lower would leave those captions built from
        ' whatever the fields held before.
        CL_Hours = CheckLang("HOURS")
        CL_Day = CheckLang("DAY")
        CL_Days = CheckLang("DAYS")
        CL_Minute = CheckLang("MINUTE")
        CL_Rank = CheckLang("RANK")
        CL_UnNamed = CheckLang("UNNAMED")
        ' Built from two separate lookups joined by a space, so the result is the PROFIT text, a
        ' space, then the SHARE text.
        CL_PShare = CheckLang("PROFIT") & " " & CheckLang("SHARE")
        CL_Status = CheckLang("STATUS")
        CL_Active = CheckLang("ACTIVE")
        CL_Inactive = CheckLang("INACTIVE")
        ' The trailing space is deliberate. Tooltip texts later append a word straight onto
        ' CL_Help, so for example CL_Help & CL_Faction reads "<help text> <faction text>" with no
        ' extra separator.
        CL_Help = CheckLang("DOUBLE-CLICK TO CHANGE THE VALUES FOR") & " "
        CL_Distance = CheckLang("DISTANCE")
        CL_Mileage = CheckLang("MILEAGE")
        CL_Station = CheckLang("STATION")
        CL_ShipSize = CheckLang("SHIP SIZE")
        ' Copied from CL_Value instead of being looked up, so CL_Price only has text if CL_Value
        ' was filled before this form loaded.
        CL_Price = CL_Value
        CL_Small = CheckLang("SMALL")
        CL_Large = CheckLang("LARGE")
        CL_Failed = CheckLang("FAILED")
        CL_Aborted = CheckLang("ABORTED")
        CL_End = CheckLang("END")
        CL_Start = CheckLang("START")
        CL_Last = CheckLang("LAST")
        CL_Session = CheckLang("SESSION")
        CL_Location = CheckLang("LOCATION")
        CL_Influence = CheckLang("INFLUENCE")
        CL_Reputation = CheckLang("REPUTATION")
        CL_Reward = CheckLang("REWARD")
        CL_Target = CheckLang("TARGET")
        CL_Cargo = CheckLang("CARGO")
        CL_Units = CheckLang("UNITS")
        CL_Passengers = CheckLang("PASSENGERS")
        CL_VIP = CheckLang("VIP")
        CL_Wanted = CheckLang("WANTED")
        CL_Client = CheckLang("CLIENT")
        CL_Clients = CheckLang("CLIENTS")
        CL_Targets = CheckLang("TARGETS")
        CL_Systems = CheckLang("STAR SYSTEMS")
        CL_FavShip = CheckLang("SPACE SHIP")
        CL_PlayTime = CheckLang("UTILIZATION")
        CL_NoShips = CheckLang("NUMBER OF SHIPS")
        CL_Ships = CheckLang("SHIPS")
        CL_ShipID = CheckLang("SHIP ID")
        CL_EnterName = CheckLang("ENTER NAME")
        CL_ImageDataMissing = CheckLang("IMAGE DATA MISSING")
        CL_Differ = CheckLang("VALUES MAY DIFFER, IF ENGINEERED")
        CL_Sales = CheckLang("SALES")
        CL_Stolen = CheckLang("STOLEN")
        CL_Enabled = CheckLang("ENABLED")
        CL_Disabled = CheckLang("DISABLED")
        CL_TakePic = CheckLang("TAKE PICTURE")
        CL_CoreInternal = CheckLang("CORE INTERNAL")
        CL_OptionalInternal = CheckLang("OPTIONAL INTERNAL")
        CL_Hardpoint = CheckLang("HARDPOINT")
        CL_UtilityMount = CheckLang("UTILITY MOUNT")
        CL_Huge = CheckLang("HUGE")
        CL_Magazine = CheckLang("MAGAZINE")
        CL_Storage = CheckLang("STORAGE")
        CL_Priority = CheckLang("PRIORITY")
        CL_Active = CheckLang("ACTIVE")
        CL_Inactive = CheckLang("INACTIVE")
        CL_NoExperimental = CheckLang("NO EXPERIMENTAL EFFECT")
        CL_Quality = CheckLang("QUALITY")
        CL_Cabins = CheckLang("CABINS")
        CL_Capacity = CheckLang("CAPACITY")
        CL_Trade = CheckLang("TRADE")

        'Delay
        AddHandler ShowBarDelay.Tick, AddressOf Show_Bars

        'Left buttons
        BTN_Hide.Text = CL_Hide
        ' CL_Hide, CL_Control and CL_Personal are not assigned in this method. The captions show
        ' whatever those fields hold at the moment Load runs.
        BTN_Control.Text = CL_Control
        Panel_info.Text = CL_Personal

        'Buttons
        BTN_Commander.Text = CheckLang("COMMANDER")
        ' These section button captions are looked up directly, and several are reused below as
        ' the section form titles. For example, FRM_HiredCrew gets BTN_HiredCrew's text padded
        ' with one space on each side.
        BTN_CurrentShip.Text = CheckLang("CURRENT SHIP")
        BTN_HiredCrew.Text = CheckLang("HIRED CREW")
        BTN_CreditBalance.Text = CheckLang("CREDIT BALANCE")
        BTN_Missions.Text = CL_Missions
        BTN_Hanger.Text = CheckLang("HANGAR")
        BTN_Notes.Text = CL_Notes
        BTN_Bounties.Text = CheckLang("ACTIVE BOUNTIES")
        BTN_Statistics.Text = CheckLang("STATISTICS")

        'For delayed events
        ShowBarDelay.Interval = 100

#Region "Commander"

        'Form title
        FRM_Commander.Text = " " & BTN_Commander.Text & " "

        'Assets
        TXT_Superpowers.Text = CheckLang("SUPERPOWERS")
        TXT_Federation.Text = CheckLang("FEDERATION")
        TXT_Empire.Text = CheckLang("EMPIRE")
        TXT_Alliance.Text = CheckLang("ALLIANCE")

        'Reputation
        TXT_Reputation1.Text = CL_Reputation
        TXT_Reputation2.Text = TXT_Reputation1.Text
        TXT_Reputation3.Text = TXT_Reputation1.Text

        'Select Picture
        BTN_Picture.Text = CheckLang("SELECT PICTURE")

        'Super Powers details

        TXT_Combat.Text = CheckLang("COMBAT")
        ' The combat statistics labels come first because the Active Bounties section later copies
        ' three of them (bounty profit, bounties claimed, highest reward).
        TXT_BountiesClaimed.Text = CheckLang("BOUNTIES CLAIMED")
        TXT_BountiesProfit.Text = CheckLang("BOUNTY HUNTING PROFIT")
        TXT_BondsClaimed.Text = CheckLang("BONDS CLAIMED")
        TXT_BondsProfit.Text = CheckLang("BONDS PROFITS")
        TXT_AssCount.Text = CheckLang("ASSASSINATIONS")
        TXT_AssProfit.Text = CheckLang("ASSASSINATION PROFIT")
        TXT_HightestReward.Text = CheckLang("HIGHEST SINGLE REWARD")
        TXT_SkimmerKilled.Text = CheckLang("SKIMMER KILLED")

        TXT_Crimes.Text = CheckLang("CRIME")
        TXT_Notoriety.Text = CheckLang("NOTORIETY")
        TXT_FinesCount.Text = CheckLang("FINES COUNT")
        TXT_FinesTotal.Text = CheckLang("FINES TOTAL")
        TXT_BountiesReceived.Text = CheckLang("BOUNTIES RECEIVED")
        TXT_BountiesTotal.Text = CheckLang("BOUNTIES TOTAL")
        TXT_HighestBounty.Text = CheckLang("HIGHEST BOUNTY ON YOUR HEAD")

        TXT_Smuggle.Text = CheckLang("SMUGGLING")
        TXT_BMTrades.Text = CheckLang("BLACK MARKET TRADES")
        TXT_BMProfits.Text = CheckLang("BLACK MARKET PROFITS")
        TXT_ResSmuggled.Text = CheckLang("RESOURCES SMUGGLED")
        TXT_BMAverage.Text = CheckLang("AVERAGE PROFIT")
        TXT_BMHighest.Text = CheckLang("HIGHTEST PROFIT")

        TXT_Trading.Text = CheckLang("TRADING")
        TXT_MTrades.Text = CheckLang("MARKETS TRADED WITH")
        TXT_MProfits.Text = CheckLang("MARKET PROFITS")
        TXT_ResTransported.Text = CheckLang("RESOURCES TRADED")
        ' Trading average and highest reuse the smuggling label texts from the two lines above, so
        ' those lines must run first or these labels stay empty.
        TXT_MAverage.Text = TXT_BMAverage.Text
        TXT_MHighest.Text = TXT_BMHighest.Text

        TXT_Mining.Text = CheckLang("MINING")
        TXT_MineProfit.Text = CheckLang("MINING PROFITS")
        TXT_MineQTY.Text = CheckLang("QUANTITY MINED")
        TXT_Materials.Text = CheckLang("MATERIALS COLLECTED")

        TXT_Explorations.Text = CheckLang("EXPLORATION")
        TXT_SystemsVisited.Text = CheckLang("SYSTEMS VISITED")
        TXT_EProfits.Text = CheckLang("EXPLORATION PROFITS")
        ' One lookup serves both scan labels. The level number is appended as plain text, giving
        ' "<text> 2" and "<text> 3".
        Dim Sc As String = CheckLang("PLANETS SCANNED TO LEVEL")
        TXT_Scan2.Text = Sc & " 2"
        TXT_Scan3.Text = Sc & " 3"
        TXT_EHighest.Text = CheckLang("HIGHEST PAYOUT")

        TXT_TotalHyperspace.Text = CheckLang("TOTAL HYPERSPACE DISTANCE")
        TXT_TotalJumps.Text = CheckLang("TOTAL FSD JUMPS")
        TXT_GreatestDistance.Text = CheckLang("GREATEST DISTANCE FROM START")
        TXT_TimePlayed.Text = CheckLang("TIME PLAYED")

        TXT_Passengers.Text = CheckLang("PASSENGER")
        TXT_PASSBulk.Text = CheckLang("BULK MISSIONS")
        TXT_PASSVIP.Text = CheckLang("VIP MISSIONS")
        TXT_PASSComplete.Text = CheckLang("MISSIONS DELIVERED")
        TXT_PASSEjected.Text = CheckLang("MISSIONS EJECTED")

        TXT_SAR.Text = CheckLang("SEARCH AND RESCUE")
        TXT_SARCount.Text = CheckLang("COUNT")
        TXT_SARProfit.Text = CL_Profit
        TXT_SARTraded.Text = CheckLang("TRADED")

        TXT_Crafting.Text = CheckLang("CRAFTING")
        TXT_Engineers.Text = CheckLang("COUNT OF ENGINEERS USED")
        Dim Recp As String = CheckLang("RECIPES GENERATED")
        TXT_Recipes.Text = Recp
        ' Each rank label joins three parts with spaces: the recipes text, CL_Rank from the
        ' language block above, and a digit. Rank 3 therefore reads "<recipes> <rank> 3". The
        ' digits 1 to 5 are literals and are not translated.
        TXT_RecipesR1.Text = Recp & " " & CL_Rank & " 1"
        TXT_RecipesR2.Text = Recp & " " & CL_Rank & " 2"
        TXT_RecipesR3.Text = Recp & " " & CL_Rank & " 3"
        TXT_RecipesR4.Text = Recp & " " & CL_Rank & " 4"
        TXT_RecipesR5.Text = Recp & " " & CL_Rank & " 5"

        'Crews
        TXT_Crews.Text = CheckLang("CREW")
        TXT_Hired.Text = CheckLang("HIRED")
        TXT_Fired.Text = CheckLang("FIRED")
        TXT_MCrew.Text = CheckLang("MULTI-CREW")
        TXT_TotalTime.Text = CheckLang("TOTAL TIME")
        TXT_Gunner.Text = CheckLang("TOTAL GUNNER TIME")
        TXT_Fighter.Text = CheckLang("TOTAL FIGHTER TIME")
        TXT_TotalCredits.Text = CheckLang("TOTAL CREDITS")
        TXT_TotalFines.Text = CheckLang("TOTAL FINES")

        'Commodity Trader
        TXT_MatTrader.Text = CheckLang("MATERIAL TRADER")
        TXT_MatsTraded.Text = CheckLang("MATERIALS TRADED")
        TXT_TradesCompleted.Text = CheckLang("TRADES COMPLETED")

        'Fleet Carrier
        TXT_FC.Text = CheckLang("FLEET CARRIER")
        ' These use the same keys as the commander's hyperspace distance and FSD jump labels, so
        ' the carrier labels read the same as the commander's.
        TXT_FC_DistanceTravelled.Text = CheckLang("TOTAL HYPERSPACE DISTANCE")
        ' The imports and exports captions are an extra lookup followed by CL_Total, which is not
        ' set in this method.
        TXT_FC_Export.Text = CheckLang("EXPORTS") & " " & CL_Total
        TXT_FC_Hyperjumps.Text = CheckLang("TOTAL FSD JUMPS")
        TXT_FC_Import.Text = CheckLang("IMPORTS") & " " & CL_Total
        TXT_FC_OutfitProfit.Text = CL_Outfit & " " & CL_Profit
        ' The sales, profit and expense captions pair a section word with a shared suffix, e.g.
        ' CL_Outfit & " " & CL_Sales. CL_Sales, CL_Stolen and CL_Trade are filled in the language
        ' block above, while CL_Outfit, CL_Profit, CL_Rearm, CL_Refuel, CL_Repair, CL_Shipyard and
        ' CL_Expenses come from outside this method.
        TXT_FC_OutfitSales.Text = CL_Outfit & " " & CL_Sales
        TXT_FC_RearmTotal.Text = CL_Rearm & " " & CL_Total
        TXT_FC_RefuelProfit.Text = CL_Refuel & " " & CL_Profit
        TXT_FC_RefuelTotal.Text = CL_Refuel & " " & CL_Total
        TXT_FC_RepairsTotal.Text = CL_Repair & " " & CL_Total
        TXT_FC_ShipyardProfit.Text = CL_Shipyard & " " & CL_Profit
        TXT_FC_ShipyardSales.Text = CL_Shipyard & " " & CL_Sales
        TXT_FC_StolenProfit.Text = CL_Stolen & " " & CL_Profit
        TXT_FC_StolenSpend.Text = CL_Stolen & " " & CL_Expenses
        TXT_FC_TradeProfit.Text = CL_Trade & " " & CL_Profit
        TXT_FC_TradeSpend.Text = CL_Trade & " " & CL_Expenses
        TXT_FC_VouchersProfit.Text = CheckLang("VOUCHERS PROFIT")
        TXT_FC_VouchersRedeemed.Text = CheckLang("VOUCHERS REDEEMED")

        'Thargoid encouters
        TXT_ThargoidEncounters.Text = "THARGOID " & CheckLang("ENCOUNTERS")
        TXT_TE_Imprint.Text = CheckLang("IMPRINT")
        TXT_TE_LastShip.Text = CheckLang("LAST SHIP")
        TXT_TE_LastSystem.Text = CheckLang("LAST SYSTEM")
        TXT_TE_LastTime.Text = CheckLang("LAST ENCOUNTER")
        ' Two lookups joined by a space. The scouts label reuses the generic COUNT key instead of
        ' a dedicated one.
        TXT_TE_Scouts.Text = CheckLang("SCOUT") & " " & CheckLang("COUNT")
        TXT_TE_Total.Text = CL_Total
        TXT_TE_Wakes.Text = CheckLang("WAKES")

        'Statistics update info
        TXT_StatsUpdateInfo.Text = "[" & CheckLang("ALL STATISTICS WILL UPDATE ONLY ON A RESTART OF ELITE DANGEROUS") & "]"

#End Region

#Region "Current Ship"

        'Detached labels
        TXT_ShipNameID.Text = CheckLang("NAME") & " / " & CheckLang("IDENTIFICATION")
        ' CL_Type is not assigned here and is also used for the hangar's type sort button, so both
        ' show the same word.
        TXT_ShipTypeName.Text = CL_Type
        TXT_ShipMass.Text = CheckLang("TONNAGE")
        TXT_ShipPad.Text = CheckLang("MIN. PAD SIZE")
        TXT_ShipCargo.Text = CheckLang("CARGO BAY SIZE")
        TXT_ShipFuel.Text = CheckLang("FUEL CAPACITY")
        ' The jump range label gets a tooltip below (CL_Differ), shown on both this label and its
        ' value control.
        TXT_ShipRanges.Text = CheckLang("MINIMUM / MAXIMUM JUMP RANGE")
        TXT_ShipValues.Text = CheckLang("TOTAL VALUE / REBUY COST")

        'Ship buttons
        BTN_AllModules.Text = CheckLang("ALL MODULES")
        BTN_CoreInternal.Text = CL_CoreInternal
        BTN_OptionalInternal.Text = CL_OptionalInternal
        BTN_Hardpoints.Text = CheckLang("HARDPOINTS")
        BTN_UtilityMounts.Text = CheckLang("UTILITY MOUNTS")

        'Ship summary
        TXT_ShipSummary.Text = CheckLang("CURRENT SHIP") & " " &
                               CheckLang("SUMMARY")

#End Region

#Region "Hired Crew"

        'Form title
        FRM_HiredCrew.Text = " " & BTN_HiredCrew.Text & " "

        'Details
        TXT_CrewPhoto.Text = CheckLang("PICTURE")
        TXT_CrewPower.Text = CL_Allegiance
        TXT_CrewStatus.Text = CL_Status
        TXT_CrewRank.Text = CheckLang("COMBAT RANK")
        TXT_CrewFaction.Text = CL_Faction
        TXT_CrewWage.Text = CheckLang("WAGE")

        'Picture
        PIC_CrewFaction.Image = My.Resources.Faction_Icon
        PIC_CrewWage.Image = My.Resources.Bank_of_Zaonce

#End Region

#Region "Credit Balance"

        'Form title
        FRM_Credits.Text = " " & BTN_CreditBalance.Text & " "

        'Select display
        BTN_SessionStats.Text = CheckLang("SESSION")
        ' Two buttons select what the credit section shows: session values or totals.
        BTN_TotalStats.Text = CheckLang("TOTAL VALUES")

        'Details
        TXT_SessionValues.Text = CheckLang("SESSION VALUES")
        TXT_Donation.Text = CheckLang("DONATION")
        TXT_Revs.Text = CheckLang("REVENUES")
        TXT_Exps.Text = CheckLang("EXPENSES")
        TXT_Balance.Text = CheckLang("BALANCE")

        TXT_Revenues.Text = TXT_Revs.Text
        TXT_Cash.Text = CheckLang("CASH")
        TXT_pHour.Text = CheckLang("PER HOUR")
        TXT_Bounty.Text = CheckLang("BOUNTY")
        TXT_Mission.Text = CL_Missions
        TXT_Exploration.Text = CheckLang("EXPLORATION")
        TXT_Trade.Text = CheckLang("TRADE")
        TXT_CombatZone.Text = CL_CZ
        TXT_Smuggling.Text = CheckLang("SMUGGLING")
        TXT_Powerplay.Text = CheckLang("POWERPLAY")

        TXT_Expenses.Text = TXT_Exps.Text
        TXT_Shipyard.Text = CL_Shipyard
        TXT_Module.Text = CheckLang("MODULE")
        TXT_Restock.Text = CL_Rearm
        TXT_Repair.Text = CL_Repair
        TXT_Refuel.Text = CL_Refuel
        TXT_Fine.Text = CheckLang("FINE")
        TXT_Loan.Text = CheckLang("LOAN")
        TXT_Crew.Text = CheckLang("CREW")

        TXT_CreditSummary.Text = CL_Total

        'Session load / save
        BTN_SessionLoad.Text = CheckLang("LOAD")
        BTN_SessionSave.Text = CheckLang("SAVE")
        TXT_Display.Text = CheckLang("CREDIT DISPLAY")

#End Region

#Region "Missions"

        'Form title
        FRM_Missions.Text = " " & BTN_Missions.Text & " "

        'Details
        Missions_TXT_Salary.Text = CheckLang("SALARY RECEIVED")
        Missions_TXT_CargoLoaded.Text = CheckLang("CARGO LOADED")
        Missions_TXT_PassTrans.Text = CheckLang("PASSENGERS TRANSPORTED")
        Missions_TXT_Wanted.Text = CheckLang("WANTED KILLED")
        ' The save button shows CL_SC, which is not set in this method. The notes save button
        ' below uses the same field.
        BTN_SaveNote.Text = CL_SC

        'Summary
        TXT_MissionsSummary.Text = CheckLang("MISSION SUMMARY")
        ' Same texts as the credit balance view: TOTAL VALUES here, and SESSION VALUES as the
        ' credits section header.
        BTN_MissionTotal.Text = CheckLang("TOTAL VALUES")
        BTN_MissionSession.Text = CheckLang("SESSION VALUES")

        'Mission display
        TXT_MissionDisplay.Text = CheckLang("MISSION DISPLAY")

#End Region

#Region "Active Bounties"

        'Form title
        TXT_ActveBounties.Text = CheckLang("ACTIVE BOUNTIES")

        'Details
        TXT_BountySummary.Text = CheckLang("BOUNTY SUMMARY")
        ' The bounty grouping buttons use CL_Factions and CL_Systems, whose values come from
        ' outside this method, and CL_Target from above.
        BTN_BFactions.Text = CL_Factions
        BTN_BTargets.Text = CL_Target
        BTN_BSystems.Text = CL_Systems

        TXT_ActiveBountyValue.Text = CheckLang("ACTIVE BOUNTY VALUE")
        ' These three bounty labels copy the commander combat labels set earlier, so both sections
        ' always show identical wording. This depends on the Commander region running first.
        TXT_BountyProfit.Text = TXT_BountiesProfit.Text
        TXT_TotalBountiesClaimed.Text = TXT_BountiesClaimed.Text
        TXT_TopBountyReward.Text = TXT_HightestReward.Text

#End Region

#Region "Hangar"

        'Form Title
        FRM_Hangar.Text = " " & BTN_Hanger.Text & " "

        'Summary
        TXT_Summary.Text = CheckLang("SUMMARY")
        TXT_Favorite.Text = CheckLang("FAVORITE")
        ' Built as "<total> <value>". The five hangar value labels below copy this label's text,
        ' so it must be set before them.
        TXT_TValue.Text = CL_Total & " " & CL_Value
        TXT_FavShip.Text = CL_FavShip
        TXT_ShipType.Text = CheckLang("SHIP TYPE")
        TXT_PlayTime.Text = CL_PlayTime
        TXT_NoShips.Text = CL_NoShips

        ' The size labels pair CL_Small, CL_Med or CL_Large with CL_Ships. CL_Med is not set in
        ' this method.
        TXT_Ships_S.Text = CL_Small & " " & CL_Ships
        TXT_Ships_M.Text = CL_Med & " " & CL_Ships
        TXT_Ships_L.Text = CL_Large & " " & CL_Ships
        BTN_ImageData.Text = CheckLang("IMAGE DATA")

        'Ship info
        HG_TXT_Distance1.Text = CL_Distance
        ' The hangar has five fixed ship slots, numbered 1 to 5, and each slot has its own label
        ' for every field, so each caption is assigned five times. A sixth slot would need its own
        ' set of assignments in every group.
        HG_TXT_Distance2.Text = CL_Distance
        HG_TXT_Distance3.Text = CL_Distance
        HG_TXT_Distance4.Text = CL_Distance
        HG_TXT_Distance5.Text = CL_Distance

        HG_TXT_Mileage1.Text = CL_Mileage
        HG_TXT_Mileage2.Text = CL_Mileage
        HG_TXT_Mileage3.Text = CL_Mileage
        HG_TXT_Mileage4.Text = CL_Mileage
        HG_TXT_Mileage5.Text = CL_Mileage

        HG_TXT_ShipID1.Text = CL_ShipID
        HG_TXT_ShipID2.Text = CL_ShipID
        HG_TXT_ShipID3.Text = CL_ShipID
        HG_TXT_ShipID4.Text = CL_ShipID
        HG_TXT_ShipID5.Text = CL_ShipID

        HG_TXT_Playtime1.Text = CL_PlayTime
        HG_TXT_Playtime2.Text = CL_PlayTime
        HG_TXT_Playtime3.Text = CL_PlayTime
        HG_TXT_Playtime4.Text = CL_PlayTime
        HG_TXT_Playtime5.Text = CL_PlayTime

        HG_TXT_ShipSize1.Text = CL_ShipSize
        HG_TXT_ShipSize2.Text = CL_ShipSize
        HG_TXT_ShipSize3.Text = CL_ShipSize
        HG_TXT_ShipSize4.Text = CL_ShipSize
        HG_TXT_ShipSize5.Text = CL_ShipSize

        ' CL_StarSystem is not assigned in this method, unlike the station label in the next
        ' group.
        HG_TXT_StarSystem1.Text = CL_StarSystem
        HG_TXT_StarSystem2.Text = CL_StarSystem
        HG_TXT_StarSystem3.Text = CL_StarSystem
        HG_TXT_StarSystem4.Text = CL_StarSystem
        HG_TXT_StarSystem5.Text = CL_StarSystem

        HG_TXT_Station1.Text = CL_Station
        HG_TXT_Station2.Text = CL_Station
        HG_TXT_Station3.Text = CL_Station
        HG_TXT_Station4.Text = CL_Station
        HG_TXT_Station5.Text = CL_Station

        ' Copies TXT_TValue from the summary instead of rebuilding "<total> <value>" for each
        ' slot.
        HG_TXT_Value1.Text = TXT_TValue.Text
        HG_TXT_Value2.Text = TXT_TValue.Text
        HG_TXT_Value3.Text = TXT_TValue.Text
        HG_TXT_Value4.Text = TXT_TValue.Text
        HG_TXT_Value5.Text = TXT_TValue.Text

        'Sort buttons
        SRT_Distance.Text = CL_Distance
        ' The sort buttons reuse the same CL_ fields as the slot labels, so column headers and
        ' sort buttons match. Only NAME, SIZE and TIME are looked up directly.
        SRT_Name.Text = CheckLang("NAME")
        SRT_Size.Text = CheckLang("SIZE")
        SRT_Type.Text = CL_Type
        SRT_Value.Text = CL_Value
        SRT_Mileage.Text = CL_Mileage
        SRT_PlayTime.Text = CheckLang("TIME")

#End Region

#Region "Notes"

        'Form title
        FRM_Notes.Text = " " & BTN_Notes.Text & " "

        'Tab names
        BTN_Note1.Text = Player.Note1Name
        ' The note tab captions come from the names stored in Player, not from CheckLang, so they
        ' show whatever the user named each note and are not translated.
        BTN_Note2.Text = Player.Note2Name
        BTN_Note3.Text = Player.Note3Name
        BTN_Note4.Text = Player.Note4Name
        BTN_Note5.Text = Player.Note5Name

        'Save Button
        BTN_NotesSave.Text = CL_SC

        'Tooltip
        Dim CLTooltip As String = CL_Help & CheckLang("NAME")
        ' Each text is CL_Help followed by a field name. With the trailing space in CL_Help this
        ' reads "<help text> <faction>". The picture text instead joins two lookups with a space.
        Dim CLTooltip1 As String = CL_Help & CL_Faction
        Dim CLTooltip2 As String = CL_Help & CL_Rank
        Dim CLTooltip3 As String = CL_Help & CL_PShare
        Dim CLTooltip4 As String = CL_Help & CL_Status
        Dim CLTooltip5 As String = CheckLang("SELECT") & " " & CheckLang("PICTURE")


#End Region

#Region "Personnel"
        ' The carrier personnel labels mix shared CL_ fields (several not set here) with direct
        ' lookups, so they match the wording of the fleet carrier statistics where the same field
        ' is used.
        TXT_CarrierCrewBackmarket.Text = CL_BMarket
        TXT_CarrierCrewCaptain.Text = CheckLang("Deck Officer")
        TXT_CarrierCrewCommodities.Text = CL_Commodities
        TXT_CarrierCrewExploration.Text = CheckLang("EXPLORATION")
        TXT_CarrierCrewFuel.Text = CheckLang("FUEL")
        TXT_CarrierCrewOutfitting.Text = CL_Outfit
        TXT_CarrierCrewRearm.Text = CL_Rearm
        TXT_CarrierCrewRepair.Text = CL_Repair
        TXT_CarrierCrewRefuel.Text = CL_Refuel
        TXT_CarrierCrewShipyard.Text = CL_Shipyard
        TXT_CarrierCrewVoucher.Text = CheckLang("VOUCHER")
#End Region

#Region "Tooltips"

        'Tooltips
        ToolTip1.AutomaticDelay = 100
        ' Setting AutomaticDelay to 100 also sets InitialDelay to 100, ReshowDelay to 20 and
        ' AutoPopDelay to 1000 ms. This line must come after it to raise the display time to 3000
        ' ms; in the reverse order the 1000 would win.
        ToolTip1.AutoPopDelay = 3000


        'Rest of the tooltips
        ToolTip1.SetToolTip(Panel_info, CheckLang("CLICK AND HOLD TO MOVE PANEL"))
        ' Each of these controls gets a tooltip with the text of its own category. Passengers
        ' reuses CL_Passengers from the language block.
        ToolTip1.SetToolTip(FTR_Ass, CheckLang("ASSASSINATION"))
        ToolTip1.SetToolTip(FTR_Base, CheckLang("BASE ASSAULT"))
        ToolTip1.SetToolTip(FTR_Char, CheckLang("CHARITY"))
        ToolTip1.SetToolTip(FTR_Coll, CheckLang("COLLECT"))
        ToolTip1.SetToolTip(FTR_Cour, CheckLang("COURIER"))
        ToolTip1.SetToolTip(FTR_Deliv, CheckLang("DELIVERY"))
        ToolTip1.SetToolTip(FTR_Ill, CheckLang("ILLEGAL ACTIVITY"))
        ToolTip1.SetToolTip(FTR_Merc, CheckLang("MERCENARY"))
        ToolTip1.SetToolTip(FTR_Mine, CheckLang("MINING"))
        ToolTip1.SetToolTip(FTR_Pass, CL_Passengers)
        ToolTip1.SetToolTip(FTR_Resc, CheckLang("RESCUE"))
        ToolTip1.SetToolTip(FTR_Scan, CheckLang("INSTALLATION SCAN"))
        ToolTip1.SetToolTip(FTR_Skim, CheckLang("SKIMMER HUNT"))
        ToolTip1.SetToolTip(BTN_Trash, CheckLang("DELETE MISSION AND OLDER MISSIONS"))
        ' The same note is set on the range value and on its label, so hovering over either one
        ' shows it.
        ToolTip1.SetToolTip(Value_ShipRanges, CL_Differ)
        ToolTip1.SetToolTip(TXT_ShipRanges, CL_Differ)
        ' The carrier picture and every crew picture share the CL_TakePic text. Each PictureBox
        ' needs its own SetToolTip call, since ToolTip tracks text per control.
        ToolTip1.SetToolTip(PIC_Carrier, CL_TakePic)
        ToolTip1.SetToolTip(PIC_CarrierCrewCaptain, CL_TakePic)
        ToolTip1.SetToolTip(PIC_CarrierCrewBlackmarket, CL_TakePic)
        ToolTip1.SetToolTip(PIC_CarrierCrewCommodities, CL_TakePic)
        ToolTip1.SetToolTip(PIC_CarrierCrewExploration, CL_TakePic)
        ToolTip1.SetToolTip(PIC_CarrierCrewFuel, CL_TakePic)
        ToolTip1.SetToolTip(PIC_CarrierCrewOutfitting, CL_TakePic)
        ToolTip1.SetToolTip(PIC_CarrierCrewRearm, CL_TakePic)
        ToolTip1.SetToolTip(PIC_CarrierCrewRefuel, CL_TakePic)
        ToolTip1.SetToolTip(PIC_CarrierCrewRepair, CL_TakePic)
        ToolTip1.SetToolTip(PIC_CarrierCrewShipyard, CL_TakePic)
        ToolTip1.SetToolTip(PIC_CarrierCrewVoucher, CL_TakePic)
#End Region

        ' Double buffering is turned on last, after all captions and images are in place. The form
        ' then paints into an off-screen buffer first, which reduces flicker when it redraws its
        ' many labels.
        DoubleBuffered = True

    End Sub

#End Region


End Class
