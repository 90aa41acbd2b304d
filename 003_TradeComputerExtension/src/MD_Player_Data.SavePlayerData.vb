' Save_Player_Data gathers the player's profile, ranks, balances, note tab names, current ship,
' hangar, crew, tracked factions and navigation and summary filter settings from shared module
' state, and builds one XML document from them under a Player_Data root. The finished text goes to
' player.data in the player's folder. The IsSavingFile flag lets only one save run at a time, and
' a call made while it is set does nothing at all. The hangar, crew and faction sections come from
' arrays, so their counts are first clamped to the array bounds and each entry becomes a group of
' numbered attributes. After the file is written, DB_Personal_ModEntry runs only when AzPersonal
' is nonzero.
Imports System.IO


Partial Module MD_Player_Data

#Region "Player Data"

    'New 1.6
    Public Sub Save_Player_Data()
        ' The flag is set before any work starts and cleared only at the very end of this block.
        ' Every step in between, including the file write and the personal entry call, therefore
        ' runs with it True. A call that arrives meanwhile is dropped, not queued.
        If IsSavingFile = False Then
            IsSavingFile = True
            Dim PlayerName As String
            ' Every double quote in the name is replaced before the attribute is built. For
            ' example, Jo"X is stored as the attribute text Jo&quot;X.
            If Player.Name.Contains(Chr(34)) Then
                'Replace " with &quot; in PlayerName
                PlayerName = Replace(Player.Name, Chr(34), "&quot;")
            Else
                ' A name with no double quote is used exactly as it stands.
                PlayerName = Player.Name
            End If
            ' The XAttribute constructor throws on a Nothing value, so every Player property read
            ' here must hold a value. The attribute names are what end up in the file, and several
            ' differ from their properties. For example, LastEDDBUpdate is stored as
            ' LastRelayUpdate, Relay_Update_Sphere as Relay_Online and Relay_AddAttractions as
            ' Relay_Locations. Any reader of player.data must use the attribute names.
            Dim Xml_PlayerSubTree As New XElement("Player",
            New XAttribute("Name", PlayerName),
            New XAttribute("PicturePath", Player.PicPath),
            New XAttribute("VELRELIN", Player.VELRELINTime),
            New XAttribute("LastJournalTimeStamp", LastTimeStampProcessed),
            New XAttribute("LastSession", Player.LastSessionPlayed),
            New XAttribute("LastRelayUpdate", Player.LastEDDBUpdate),
            New XAttribute("Trade_Range", Player.Trade_Range),
            New XAttribute("Region_Star", Player.Region_StarID),
            New XAttribute("Region_Range", Player.Region_Range),
            New XAttribute("Exploration_Active", Player.ExplorationActive),
            New XAttribute("Exploration_Name", Player.ExplorationName),
            New XAttribute("Relay_Service", Player.Relay_Service),
            New XAttribute("Relay_AutoUpdate", Player.Relay_UpdateManagement),
            New XAttribute("Relay_Online", Player.Relay_Update_Sphere),
            New XAttribute("InformationSphere_Radius", Player.InformationSphere_Radius),
            New XAttribute("Relay_ManualRadius", Player.Relay_ManualRadius),
            New XAttribute("Relay_CenterID", Player.Relay_SSCenterID),
            New XAttribute("Relay_EfficiencyThreshold", Player.Relay_TradeEfficiencyThreshold),
            New XAttribute("Relay_Activated", Player.Relay_Activated),
            New XAttribute("Relay_Locations", Player.Relay_AddAttractions),
            New XAttribute("Relay_UnknownStations", Player.Relay_UnknownStations),
            New XAttribute("Relay_MiningSites", Player.Relay_MiningSites),
            New XAttribute("DestinationToFile", Player.DestinationToFile))

            ' Each faction's reputation is paired with a numeric value attribute. Empire and
            ' Federation also get rank, level and value. Alliance gets only reputation and its
            ' value, with no rank attributes.
            Dim Xml_PlayerRanks As New XElement("Ranks",
            New XAttribute("CombatRank", Player.CombatRank),
            New XAttribute("CombatRankLevel", Player.CombatRankLevel),
            New XAttribute("CombatRankValue", Player.CombatRankValue),
            New XAttribute("TradeRank", Player.TradeRank),
            New XAttribute("TradeRankLevel", Player.TradeRankLevel),
            New XAttribute("TradeRankValue", Player.TradeRankValue),
            New XAttribute("ExplorationRank", Player.ExploreRank),
            New XAttribute("ExplorationRankLevel", Player.ExploreRankLevel),
            New XAttribute("ExplorationRankValue", Player.ExploreRankValue),
            New XAttribute("EmpireReputation", Player.EmpireReputation),
            New XAttribute("EmpireReputationValue", Player.EmpireRepValue),
            New XAttribute("EmpireRank", Player.EmpireRank),
            New XAttribute("EmpireRankLevel", Player.EmpireRankLevel),
            New XAttribute("EmpireRankValue", Player.EmpireRankValue),
            New XAttribute("FederationReputation", Player.FederationReputation),
            New XAttribute("FederationReputationValue", Player.FederationRepValue),
            New XAttribute("FederationRank", Player.FederationRank),
            New XAttribute("FederationRankLevel", Player.FederationRankLevel),
            New XAttribute("FederationRankValue", Player.FederationRankValue),
            New XAttribute("AllianceReputation", Player.AllianceReputation),
            New XAttribute("AllianceReputationValue", Player.AllianceRepValue))

            ' Most attributes come from Balance properties, but two do not. Crews takes
            ' Player.CrewPayment and ExplorationData takes Player.ExplorationData.
            Dim Xml_PlayerBalance As New XElement("Balance",
            New XAttribute("Total", Player.BalanceTotal),
            New XAttribute("Bounty", Player.BalanceBounty),
            New XAttribute("Mission", Player.BalanceMission),
            New XAttribute("Exploration", Player.BalanceExplore),
            New XAttribute("Trade", Player.BalanceTrade),
            New XAttribute("Combat", Player.BalanceCombat),
            New XAttribute("Smuggling", Player.BalanceSmuggling),
            New XAttribute("Powerplay", Player.BalancePowerplay),
            New XAttribute("Shipyard", Player.BalanceShipyard),
            New XAttribute("Module", Player.BalanceModule),
            New XAttribute("Restock", Player.BalanceRestock),
            New XAttribute("Refuel", Player.BalanceRefuel),
            New XAttribute("Repair", Player.BalanceRepair),
            New XAttribute("Fine", Player.BalanceFine),
            New XAttribute("Loan", Player.BalanceLoan),
            New XAttribute("Crews", Player.CrewPayment),
            New XAttribute("Donation", Player.BalanceDonation),
            New XAttribute("Travel", Player.BalanceTravel),
            New XAttribute("Gear", Player.BalanceGear),
            New XAttribute("ExplorationData", Player.ExplorationData))

            ' Only the five tab names are stored in this element, not any note text.
            Dim Xml_PlayerNotes As New XElement("Notes",
            New XAttribute("Tab1Name", Player.Note1Name),
            New XAttribute("Tab2Name", Player.Note2Name),
            New XAttribute("Tab3Name", Player.Note3Name),
            New XAttribute("Tab4Name", Player.Note4Name),
            New XAttribute("Tab5Name", Player.Note5Name))

            ' The labels do not follow the property names. JumpLimit holds JumpRange, Laden holds
            ' JumpMinRange, Unladen holds JumpMaxRange and MaxCargo holds CargoSize.
            Dim Xml_CurrentShip As New XElement("Ship",
            New XAttribute("ShipType", CurrentShip.ShipType),
            New XAttribute("ShipID", CurrentShip.ShipID),
            New XAttribute("ShipName", CurrentShip.ShipName),
            New XAttribute("ShipTypeID", CurrentShip.ShipTypeID),
            New XAttribute("JumpLimit", CurrentShip.JumpRange),
            New XAttribute("Laden", CurrentShip.JumpMinRange),
            New XAttribute("Unladen", CurrentShip.JumpMaxRange),
            New XAttribute("MaxCargo", CurrentShip.CargoSize),
            New XAttribute("FuelCapacity", CurrentShip.MaxFuelCapacity),
            New XAttribute("CurrentFuelCapacity", CurrentShip.CurrentFuelCapacity))

            ' The four NavFilter elements have the same shape and differ only by their prefix:
            ' SSF, RGF, TMF or SLF. For jump range, the bare _JumpRange attribute holds the filter
            ' value. The _JumpRangeOnly attribute holds whether that filter is active.
            Dim origFilterSS As New XElement("NavFilter_StarSystems",
            New XAttribute("SSF_Name", NAV_Filter.SSF_StarNameValue),
            New XAttribute("SSF_State", NAV_Filter.SSF_SystemStateValue),
            New XAttribute("SSF_Class", NAV_Filter.SSF_StarClassValue),
            New XAttribute("SSF_Faction", NAV_Filter.SSF_FactionValue),
            New XAttribute("SSF_FactionState", NAV_Filter.SSF_FactionStateValue),
            New XAttribute("SSF_Economy", NAV_Filter.SSF_EconomyValue),
            New XAttribute("SSF_Government", NAV_Filter.SSF_GovernmentValue),
            New XAttribute("SSF_Security", NAV_Filter.SSF_SecurityValue),
            New XAttribute("SSF_Allegiance", NAV_Filter.SSF_AllegianceValue),
            New XAttribute("SSF_InnerSystemLocs", NAV_Filter.SSF_InnerSystemLocsValue),
            New XAttribute("SSF_Notes", NAV_Filter.SSF_StarNoteValue),
            New XAttribute("SSF_Services", NAV_Filter.SSF_ServicesValue),
            New XAttribute("SSF_JumpRange", NAV_Filter.SSF_JumpRangeOnlyValue),
            New XAttribute("SSF_JumpRangeOnly", NAV_Filter.SSF_JumpRangeOnlyActive),
            New XAttribute("SSF_HasExplored", NAV_Filter.SSF_HasExploredActive),
            New XAttribute("SSF_HasLandables", NAV_Filter.SSF_HasLandablesActive),
            New XAttribute("SSF_HasNotes", NAV_Filter.SSF_HasNotesActive),
            New XAttribute("SSF_HasRegistered", NAV_Filter.SSF_HasRegisteredActive),
            New XAttribute("SSF_HasUnregistered", NAV_Filter.SSF_HasUnregisteredActive))

            ' This element mirrors the star system filter, reading the RGF_ fields of NAV_Filter
            ' instead.
            Dim origFilterRegion As New XElement("NavFilter_Region",
            New XAttribute("RGF_Name", NAV_Filter.RGF_StarNameValue),
            New XAttribute("RGF_State", NAV_Filter.RGF_SystemStateValue),
            New XAttribute("RGF_Class", NAV_Filter.RGF_StarClassValue),
            New XAttribute("RGF_Faction", NAV_Filter.RGF_FactionValue),
            New XAttribute("RGF_FactionState", NAV_Filter.RGF_FactionStateValue),
            New XAttribute("RGF_Economy", NAV_Filter.RGF_EconomyValue),
            New XAttribute("RGF_Government", NAV_Filter.RGF_GovernmentValue),
            New XAttribute("RGF_Security", NAV_Filter.RGF_SecurityValue),
            New XAttribute("RGF_Allegiance", NAV_Filter.RGF_AllegianceValue),
            New XAttribute("RGF_InnerSystemLocs", NAV_Filter.RGF_InnerSystemLocsValue),
            New XAttribute("RGF_Notes", NAV_Filter.RGF_StarNoteValue),
            New XAttribute("RGF_Services", NAV_Filter.RGF_ServicesValue),
            New XAttribute("RGF_JumpRange", NAV_Filter.RGF_JumpRangeOnlyValue),
            New XAttribute("RGF_JumpRangeOnly", NAV_Filter.RGF_JumpRangeOnlyActive),
            New XAttribute("RGF_HasExplored", NAV_Filter.RGF_HasExploredActive),
            New XAttribute("RGF_HasLandables", NAV_Filter.RGF_HasLandablesActive),
            New XAttribute("RGF_HasNotes", NAV_Filter.RGF_HasNotesActive),
            New XAttribute("RGF_HasRegistered", NAV_Filter.RGF_HasRegisteredActive),
            New XAttribute("RGF_HasUnregistered", NAV_Filter.RGF_HasUnregisteredActive))

            ' The market filter has its own set of fields. These include station type, distance in
            ' LS, last update, and hangar, rare and visited flags.
            Dim origFilterTM As New XElement("NavFilter_TradeMarkets",
            New XAttribute("TMF_Name", NAV_Filter.TMF_MarketNameValue),
            New XAttribute("TMF_SystemName", NAV_Filter.TMF_StarNameValue),
            New XAttribute("TMF_Type", NAV_Filter.TMF_StationTypeValue),
            New XAttribute("TMF_Faction", NAV_Filter.TMF_FactionValue),
            New XAttribute("TMF_FactionState", NAV_Filter.TMF_FactionStateValue),
            New XAttribute("TMF_Services", NAV_Filter.TMF_ServicesValue),
            New XAttribute("TMF_Economy", NAV_Filter.TMF_EconomyValue),
            New XAttribute("TMF_DistanceLS", NAV_Filter.TMF_DistanceLSValue),
            New XAttribute("TMF_LastUpdate", NAV_Filter.TMF_LUpdateValue),
            New XAttribute("TMF_Allegiance", NAV_Filter.TMF_AllegianceValue),
            New XAttribute("TMF_Notes", NAV_Filter.TMF_MarketNoteValue),
            New XAttribute("TMF_JumpRange", NAV_Filter.TMF_JumpRangeOnlyValue),
            New XAttribute("TMF_JumpRangeOnly", NAV_Filter.TMF_JumpRangeOnlyActive),
            New XAttribute("TMF_HasHangar", NAV_Filter.TMF_HasHangarActive),
            New XAttribute("TMF_HasRare", NAV_Filter.TMF_HasRareActive),
            New XAttribute("TMF_HasNotes", NAV_Filter.TMF_HasNotesActive),
            New XAttribute("TMF_VisitedOnly", NAV_Filter.TMF_VisitedOnlyActive))

            ' The location filter adds planet name and type. It also has the space-only and
            ' planet-only flags.
            Dim origFilterLocs As New XElement("NavFilter_Locations",
            New XAttribute("SLF_Name", NAV_Filter.SLF_LocNameValue),
            New XAttribute("SLF_SystemName", NAV_Filter.SLF_StarNameValue),
            New XAttribute("SLF_PlanetName", NAV_Filter.SLF_PlanetNameValue),
            New XAttribute("SLF_Type", NAV_Filter.SLF_TypeValue),
            New XAttribute("SLF_Security", NAV_Filter.SLF_SecurityValue),
            New XAttribute("SLF_Notes", NAV_Filter.SLF_NoteValue),
            New XAttribute("SLF_JumpRange", NAV_Filter.SLF_JumpRangeOnlyValue),
            New XAttribute("SLF_JumpRangeOnly", NAV_Filter.SLF_JumpRangeOnlyActive),
            New XAttribute("SLF_HasNotes", NAV_Filter.SLF_HasNotesActive),
            New XAttribute("SLF_SpaceOnly", NAV_Filter.SLF_SpaceOnlyActive),
            New XAttribute("SLF_PlanetOnly", NAV_Filter.SLF_PlanetOnlyActive))

            ' The three summary flags are module-level values, not NAV_Filter fields.
            Dim origFilterSummary As New XElement("SummaryFilter",
            New XAttribute("Markets", SummaryFilter_Markets),
            New XAttribute("Bodies", SummaryFilter_Bodies),
            New XAttribute("Locations", SummaryFilter_Locs))

            ' The count is clamped to the upper bound of the array's first dimension, so the loop
            ' below cannot index past the array. For example, with AzPlayerShips at 12 and the
            ' array sized to 10, the count becomes 10 and ten ships are written. The clamp writes
            ' back to the shared AzPlayerShips itself. When the array is Nothing the count is left
            ' unchanged, so it must be 0 for the loop to skip the array.
            If Not IsNothing(Ar_PlayerShips) Then
                If AzPlayerShips > UBound(Ar_PlayerShips) Then
                    AzPlayerShips = UBound(Ar_PlayerShips)
                End If
            End If
            ' ShipCount is taken after clamping, so it always matches the number of numbered ship
            ' groups that follow. CarrierID comes from Stats and is written even when there are no
            ' ships.
            Dim Xml_PlayerShipHangar As New XElement("Hangar", New XAttribute("ShipCount", AzPlayerShips))
            Xml_PlayerShipHangar.Add(New XAttribute("CarrierID", Stats.CarrierID))
            ' Rows are 1-based, and row 0 is never read. Row i becomes eight attributes with the
            ' suffix i, taken from columns 1 to 8. For example, i = 2 yields ShipID2, ShipTypeID2
            ' and so on through PlayTime2. A count of 0 skips the loop and leaves only ShipCount
            ' and CarrierID.
            For i As Integer = 1 To AzPlayerShips
                Xml_PlayerShipHangar.Add(New XAttribute("ShipID" & i, Ar_PlayerShips(i, 1)))
                Xml_PlayerShipHangar.Add(New XAttribute("ShipTypeID" & i, Ar_PlayerShips(i, 2)))
                Xml_PlayerShipHangar.Add(New XAttribute("ShipName" & i, Ar_PlayerShips(i, 3)))
                Xml_PlayerShipHangar.Add(New XAttribute("ShipLocStar" & i, Ar_PlayerShips(i, 4)))
                Xml_PlayerShipHangar.Add(New XAttribute("ShipLocStation" & i, Ar_PlayerShips(i, 5)))
                Xml_PlayerShipHangar.Add(New XAttribute("ShipValue" & i, Ar_PlayerShips(i, 6)))
                Xml_PlayerShipHangar.Add(New XAttribute("Mileage" & i, Ar_PlayerShips(i, 7)))
                Xml_PlayerShipHangar.Add(New XAttribute("PlayTime" & i, Ar_PlayerShips(i, 8)))
            Next

            ' The crew count is clamped against the crew array in the same way as the ships above.
            If Not IsNothing(Ar_Crew) Then
                If AzCrew > UBound(Ar_Crew) Then
                    AzCrew = UBound(Ar_Crew)
                End If
            End If
            ' Hired records the clamped count, which is the number of numbered crew groups written
            ' below.
            Dim Xml_PlayerCrew As New XElement("Crew", New XAttribute("Hired", AzCrew))
            ' Columns are not read in order. CrewID and CrewWage come from columns 5 and 6, Active
            ' comes from column 4, and Allegiance from column 7. A reader must match values by
            ' attribute name, not by column position.
            For i As Integer = 1 To AzCrew
                Xml_PlayerCrew.Add(New XAttribute("Name" & i, Ar_Crew(i, 1)))
                Xml_PlayerCrew.Add(New XAttribute("Faction" & i, Ar_Crew(i, 2)))
                Xml_PlayerCrew.Add(New XAttribute("Rank" & i, Ar_Crew(i, 3)))
                Xml_PlayerCrew.Add(New XAttribute("CrewID" & i, Ar_Crew(i, 5)))
                Xml_PlayerCrew.Add(New XAttribute("CrewWage" & i, Ar_Crew(i, 6)))
                Xml_PlayerCrew.Add(New XAttribute("Active" & i, Ar_Crew(i, 4)))
                Xml_PlayerCrew.Add(New XAttribute("Allegiance" & i, Ar_Crew(i, 7)))
            Next

            ' The faction count is clamped the same way. Ar_TrackFaction has one dimension, so
            ' UBound gives its length minus one.
            If Not IsNothing(Ar_TrackFaction) Then
                If AzTrackFaction > UBound(Ar_TrackFaction) Then
                    AzTrackFaction = UBound(Ar_TrackFaction)
                End If
            End If
            Dim Xml_FactionTracker As New XElement("Factions", New XAttribute("Tracked", AzTrackFaction))
            ' Each tracked faction becomes FactionName1, FactionName2 and so on, starting from
            ' index 1.
            For i As Integer = 1 To AzTrackFaction
                Xml_FactionTracker.Add(New XAttribute("FactionName" & i, Ar_TrackFaction(i)))
            Next

            ' The sections are added under the root in a fixed order. Player, Ranks, Balance,
            ' Notes and Ship come first, then Hangar, Crew and Factions, and finally the four
            ' NavFilter elements and SummaryFilter.
            Dim curDoc As New XDocument(New XElement("Player_Data"))
            curDoc.Root.Add(Xml_PlayerSubTree)
            curDoc.Root.Add(Xml_PlayerRanks)
            curDoc.Root.Add(Xml_PlayerBalance)
            curDoc.Root.Add(Xml_PlayerNotes)
            curDoc.Root.Add(Xml_CurrentShip)
            curDoc.Root.Add(Xml_PlayerShipHangar)
            curDoc.Root.Add(Xml_PlayerCrew)
            curDoc.Root.Add(Xml_FactionTracker)
            curDoc.Root.Add(origFilterSS)
            curDoc.Root.Add(origFilterRegion)
            curDoc.Root.Add(origFilterTM)
            curDoc.Root.Add(origFilterLocs)
            curDoc.Root.Add(origFilterSummary)

            ' The document is serialized to a string with ToString and then passed through
            ' PrettyXml. The text written to disk is whatever PrettyXml returns.
            Dim XmlString As String = PrettyXml(curDoc.ToString)
            ' WriteAllText creates player.data if it is missing and replaces the whole file
            ' otherwise. The path is built by appending a backslash and the file name to
            ' Player.Folder.
            File.WriteAllText(Player.Folder & "\player.data", XmlString)

            ' The personal entry update runs only after the file has been written, and still while
            ' IsSavingFile is set.
            If AzPersonal <> 0 Then
                DB_Personal_ModEntry()
            End If
            ' Clearing the flag here lets the next call to Save_Player_Data run a full save again.
            IsSavingFile = False
        End If
    End Sub


#End Region

End Module
