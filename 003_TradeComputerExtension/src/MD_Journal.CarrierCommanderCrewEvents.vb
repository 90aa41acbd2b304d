' Handles journal entries that have already been parsed into the shared JEntry object: a fleet
' carrier status snapshot, ship pack purchases and refunds, cargo pickup, commander identity, and
' crew assign, fire and hire. Each handler reads fields from JEntry, and the event handlers also
' read the shared Timestamp, so both must be set before a handler is called. Results go into
' shared state (Stats, Player, the 1-based crew table Ar_Crew with its row count AzCrew) rather
' than return values. Most crew and cargo handlers first ask CheckNewEvent whether the entry is
' new and leave if it is not. The carrier and ship pack handlers end with Save_Player_Data.
Imports Newtonsoft.Json.Linq

Partial Module MD_Journal
#Region "SubRoutines"
    Public Sub Event_CarrierStats()
        ' Jump ranges and tax figures pass through TryCDec with a fallback of 0, while the other
        ' fields are converted implicitly from their JSON tokens.
        Dim CarrierID As Decimal = JEntry("CarrierID")
        Dim CarrierName As String = JEntry("Name")
        Dim CarrierCallsign As String = JEntry("Callsign")
        Dim CarrierDocking As String = JEntry("DockingAccess")
        Dim CarrierNotorious As Boolean = JEntry("AllowNotorious")
        Dim CarrierFuelLevel As Integer = JEntry("FuelLevel")
        Dim CarrierJumpRangeActual As Double = TryCDec(JEntry("JumpRangeCurr"), 0)
        Dim CarrierJumpRangeMax As Double = TryCDec(JEntry("JumpRangeMax"), 0)
        Dim CarrierdDecommission As Boolean = JEntry("PendingDecommission")

        ' Overwrites the previous carrier snapshot in Stats field by field, so the latest
        ' CarrierStats entry wins.
        Stats.CarrierID = CarrierID
        Stats.CarrierCallsign = CarrierCallsign
        Stats.CarrierName = CarrierName
        Stats.CarrierDocking = CarrierDocking
        Stats.CarrierNotorious = CarrierNotorious
        Stats.CarrierFuelLevel = CarrierFuelLevel
        Stats.CarrierJumpRangeActual = CarrierJumpRangeActual
        Stats.CarrierJumpRangeMax = CarrierJumpRangeMax
        Stats.CarrierDecommission = CarrierdDecommission

        ' SpaceUsage is optional; only TotalCapacity is kept, and when the block is absent
        ' CarrierStorageSpace keeps its earlier value.
        Dim ovSpaceUsage = JEntry("SpaceUsage")
        If IsNothing(ovSpaceUsage) = False Then
            Dim CarrierSpaceTotal As Integer = ovSpaceUsage("TotalCapacity")
            Dim CarrierSpaceCrew As Integer = ovSpaceUsage("Crew")
            Dim CarrierSpaceCargo As Integer = ovSpaceUsage("Cargo")
            Dim CarrierSpaceReserved As Integer = ovSpaceUsage("CargoSpaceReserved")
            Dim CarrierSpaceShipPacks As Integer = ovSpaceUsage("ShipPacks")
            Dim CarrierSpaceModulePacks As Integer = ovSpaceUsage("ModulePacks")
            Dim CarrierSpaceFree As Integer = ovSpaceUsage("FreeSpace")
            Stats.CarrierStorageSpace = CarrierSpaceTotal
        End If

        ' Finance is optional in the same way; only CarrierBalance reaches Stats, and the other
        ' figures are read but not stored.
        Dim ovFinance = JEntry("Finance")
        If IsNothing(ovFinance) = False Then
            Dim CarrierBalance As Decimal = ovFinance("CarrierBalance")
            Dim CarrierReserve As Decimal = ovFinance("ReserveBalance")
            Dim CarrierAvailable As Decimal = ovFinance("AvailableBalance")
            Dim CarrierReservePercentTax As Double = TryCDec(ovFinance("ReservePercent"), 0)
            Dim CarrierTaxRate As Double = TryCDec(ovFinance("TaxRate"), 0)

            Stats.CarrierBalance = CarrierBalance
        End If

        ' Each crew entry is matched by its CrewRole text to one group of Stats fields. A role not
        ' listed below changes nothing, and if a role appears twice the later entry wins.
        Dim ovCrew = JEntry("Crew")
        If IsNothing(ovCrew) = False Then
            For rc As Integer = 0 To ovCrew.count - 1
                Dim CrewActivated As Boolean = ovCrew(rc)("Activated")
                Dim CrewEnabled As Boolean = False
                Dim CrewMemberName As String = ""
                ' For an inactive crew member, Enabled stays False and the name stays empty, so
                ' the matching Stats fields are cleared rather than keeping an older name.
                If CrewActivated = True Then
                    CrewEnabled = ovCrew(rc)("Enabled")
                    CrewMemberName = UCase(CStr(ovCrew(rc)("CrewName")))
                End If
                If CStr(ovCrew(rc)("CrewRole")) = "Captain" Then
                    Stats.CarrierCP_Activated = CrewActivated
                    Stats.CarrierCP_Enabled = CrewEnabled
                    Stats.CarrierCP_CrewName = CrewMemberName
                End If
                If CStr(ovCrew(rc)("CrewRole")) = "BlackMarket" Then
                    Stats.CarrierBM_Activated = CrewActivated
                    Stats.CarrierBM_Enabled = CrewEnabled
                    Stats.CarrierBM_CrewName = CrewMemberName
                End If
                If CStr(ovCrew(rc)("CrewRole")) = "Refuel" Then
                    Stats.CarrierRF_Activated = CrewActivated
                    Stats.CarrierRF_Enabled = CrewEnabled
                    Stats.CarrierRF_CrewName = CrewMemberName
                End If
                If CStr(ovCrew(rc)("CrewRole")) = "Repair" Then
                    Stats.CarrierRP_Activated = CrewActivated
                    Stats.CarrierRP_Enabled = CrewEnabled
                    Stats.CarrierRP_CrewName = CrewMemberName
                End If
                If CStr(ovCrew(rc)("CrewRole")) = "Rearm" Then
                    Stats.CarrierRA_Activated = CrewActivated
                    Stats.CarrierRA_Enabled = CrewEnabled
                    Stats.CarrierRA_CrewName = CrewMemberName
                End If
                If CStr(ovCrew(rc)("CrewRole")) = "Commodities" Then
                    Stats.CarrierCM_Activated = CrewActivated
                    Stats.CarrierCM_Enabled = CrewEnabled
                    Stats.CarrierCM_CrewName = CrewMemberName
                End If
                If CStr(ovCrew(rc)("CrewRole")) = "VoucherRedemption" Then
                    Stats.CarrierVo_Activated = CrewActivated
                    Stats.CarrierVo_Enabled = CrewEnabled
                    Stats.CarrierVo_CrewName = CrewMemberName
                End If
                If CStr(ovCrew(rc)("CrewRole")) = "Exploration" Then
                    Stats.CarrierEx_Activated = CrewActivated
                    Stats.CarrierEx_Enabled = CrewEnabled
                    Stats.CarrierEx_CrewName = CrewMemberName
                End If
                If CStr(ovCrew(rc)("CrewRole")) = "Shipyard" Then
                    Stats.CarrierSY_Activated = CrewActivated
                    Stats.CarrierSY_Enabled = CrewEnabled
                    Stats.CarrierSY_CrewName = CrewMemberName
                End If
                If CStr(ovCrew(rc)("CrewRole")) = "Outfitting" Then
                    Stats.CarrierOF_Activated = CrewActivated
                    Stats.CarrierOF_Enabled = CrewEnabled
                    Stats.CarrierOF_CrewName = CrewMemberName
                End If
                If CStr(ovCrew(rc)("CrewRole")) = "CarrierFuel" Then
                    Stats.CarrierCF_Activated = CrewActivated
                    Stats.CarrierCF_Enabled = CrewEnabled
                    Stats.CarrierCF_CrewName = CrewMemberName
                End If

            Next
        End If

        ' Persists the updated Stats once all optional blocks have been applied.
        Save_Player_Data()
    End Sub
    Public Sub Event_CarrierShipPack()
        Dim CostSP As Integer = JEntry("Cost")
        Dim RefundSP As Integer = JEntry("Refund")

        ' Balances move in opposite directions: a purchase with Cost 1000 and Refund 0 lowers
        ' BalanceTotal by 1000 and raises BalanceModule by 1000, and a refund of 400 with Cost 0
        ' does the reverse.
        Player.BalanceTotal -= CostSP
        Player.BalanceTotal += RefundSP
        Player.BalanceModule += CostSP
        Player.BalanceModule -= RefundSP

        Save_Player_Data()
    End Sub
    Public Sub Event_CollectCargo()
        Dim [Type] As String
        Dim Stolen As String
        ' Leaves early when the entry is not new or when VELRELIN_start is set. The only visible
        ' effect otherwise is the optional event bar message.
        If CheckNewEvent(Timestamp, False) = False Or VELRELIN_start = True Then Return
        [Type] = JEntry("Type")
        Stolen = CBool(JEntry("Stolen"))
        If EveRep.Cargo = True Then Panel_EventReporter.EventBar(CheckLang("CARGO LOADED"), 3, 2, 1000)
    End Sub
    Public Sub Event_Commander()
        Dim CMDR As String
        ' Moves LastTimeStampProcessed forward only, so an older entry never rewinds it.
        If Date.Compare(Timestamp, LastTimeStampProcessed) >= 0 Then
            LastTimeStampProcessed = Timestamp
        End If
        CMDR = UCase(CStr(JEntry("Name")))

        ' The first Commander entry claims the session name and exits without touching NoJournal.
        If Player.Name = Nothing Then
            Player.Name = CMDR
            VELRELINStopScan = False
            Exit Sub
        End If
        ' A different commander name suppresses further processing by setting NoJournal and
        ' VELRELINStopScan; a matching name clears NoJournal below.
        If Player.Name <> CMDR Then
            VELRELINStopScan = True
            NoJournal = True
            Exit Sub
        End If
        NoJournal = False
    End Sub
    Public Sub Event_CrewAssign()
        Dim CrewAsgn As String
        Dim CrewID As Integer
        Dim zCrewAsgn As String

        If CheckNewEvent(Timestamp, False) = False Then Return
        CrewAsgn = UCase(CStr(JEntry("Name")))
        zCrewAsgn = UCase(CStr(JEntry("Role")))
        CrewID = JEntry("CrewID")

        ' CheckCrewID runs on the name and ID before the lookup below.
        CheckCrewID(CrewAsgn, CrewID)

        For x = 1 To AzCrew
            ' A row matches on name (column 1) or crew ID (column 5), and only the first match is
            ' updated.
            If Ar_Crew(x, 1) = CrewAsgn Or Ar_Crew(x, 5) = CrewID Then
                ' Both sides are upper-cased, so a role of "Active" in any case sets the active
                ' flag in column 4, and any other role clears it.
                If UCase(zCrewAsgn) = "ACTIVE" Then Ar_Crew(x, 4) = True Else Ar_Crew(x, 4) = False
                Exit For
            End If
        Next

        If EveRep.Crew = True Then Panel_EventReporter.EventBar(CheckLang("CREW MEMBER ASSIGNED"), 3, 0, 1000)
    End Sub
    Public Sub Event_CrewFire()
        Dim CrewFire As String
        Dim CrewID As Integer
        If CheckNewEvent(Timestamp, False) = False Then Return
        CrewFire = UCase(CStr(JEntry("Name")))
        CrewID = JEntry("CrewID")

        For x = 1 To AzCrew
            If Ar_Crew(x, 1) = CrewFire Or Ar_Crew(x, 5) = CrewID Then
                ' The matched row is renamed with a high-sorting marker and the table is sorted on
                ' column 1. Shrinking by one row then drops the last row, which is the marked one
                ' only if the sort orders column 1 ascending.
                Ar_Crew(x, 1) = "ZZZZZZZZ"
                If AzCrew > 1 Then ArrSort(1, Ar_Crew, AzCrew)
                AzCrew -= 1
                ' When the count falls to zero (for example from 1 to 0, where no sort is done),
                ' the comparison with Nothing is false and the whole table is released.
                If AzCrew <> Nothing Then ReDimEx(Ar_Crew, AzCrew, 7) Else Ar_Crew = Nothing
                ' Leaves at once because the table has just been resized.
                Exit For
            End If
        Next

        If EveRep.Crew = True Then Panel_EventReporter.EventBar(CheckLang("CREW MEMBER DISMISSED"), 3, 0, 1000)

    End Sub
    Public Sub Event_CrewHire()
        Dim CrewHire As String
        Dim Faction As String
        Dim Cost As Decimal
        Dim Rank As Integer
        Dim CrewID As Integer
        If CheckNewEvent(Timestamp, False) = False Then Return
        CrewHire = UCase(CStr(JEntry("Name")))
        Faction = UCase(CStr(JEntry("Faction")))
        Cost = JEntry("Cost")
        Rank = JEntry("CombatRank")
        CrewID = JEntry("CrewID")

        ' The hiring cost is deducted from the total balance and added to both the lifetime and
        ' the session crew totals.
        Player.BalanceTotal -= Cost
        Player.CrewPayment += Cost
        Session_Crew += Cost

        AzCrew += 1
        ' The first hire creates the table with ReDim, and later hires grow it with ReDimEx. Rows
        ' run from 1 to AzCrew over columns 1 to 7, and index 0 is not used.
        If AzCrew = 1 Then
            ReDim Ar_Crew(AzCrew, 7)
        Else
            ReDimEx(Ar_Crew, AzCrew, 7)
        End If
        Ar_Crew(AzCrew, 1) = CrewHire
        Ar_Crew(AzCrew, 2) = Faction
        Ar_Crew(AzCrew, 3) = Rank
        ' A new hire starts inactive (column 4 False) until a CrewAssign entry marks it active.
        Ar_Crew(AzCrew, 4) = False
        Ar_Crew(AzCrew, 5) = CrewID
        Ar_Crew(AzCrew, 6) = Cost

        ' Column 7 takes column 7 of the first faction row whose name equals the hire's faction,
        ' and stays empty if none matches.
        Ar_Crew(AzCrew, 7) = ""
        For x = 1 To AzDBFactions
            ' Pumps the Windows message queue on every pass, so other UI events can run during the
            ' scan.
            System.Windows.Forms.Application.DoEvents()
            If Ar_DBFactions(x, 1) = Faction Then
                Ar_Crew(AzCrew, 7) = Ar_DBFactions(x, 7)
                Exit For
            End If
        Next

        ' Re-sorts on column 1 after appending, keeping the name order that the removal in
        ' Event_CrewFire depends on.
        ArrSort(1, Ar_Crew, AzCrew)
        If EveRep.Crew = True Then Panel_EventReporter.EventBar(CheckLang("CREW MEMBER HIRED"), 3, 0, 1000)
    End Sub
#End Region
End Module
