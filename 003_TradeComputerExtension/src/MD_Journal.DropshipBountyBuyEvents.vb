Partial Module MD_Journal

    ' The events from BookDropship to CarrierJump, between the approach events and CarrierStats.
    ' Like their siblings, each changes the balances only for an entry that CheckNewEvent accepts.

    ''' <summary>
    ''' BookDropship and BookTaxi: the fare is a travel cost.
    ''' </summary>
    Public Sub Event_BookDropship()
        '{ "timestamp":"2021-05-20T19:03:20Z", "event":"BookTaxi", "Cost":23200, "DestinationSystem":"Opala", "DestinationLocation":"Onizuka's Claim" }
        If CheckNewEvent(Timestamp, False) = False Then Exit Sub

        Dim Cost As Decimal = TryCDec(JEntry("Cost"), 0)
        Player.BalanceTotal -= Cost
        Player.BalanceTravel += Cost
        Session_Travel += Cost

        If EveRep.Flight = True Then
            If EventName = "BookTaxi" Then
                Panel_EventReporter.EventBar(CheckLang("TAXI BOOKED") & ": " & UCase(CStr(JEntry("DestinationSystem"))), 3, 0, 1000)
            Else
                Panel_EventReporter.EventBar(CheckLang("DROPSHIP BOOKED") & ": " & UCase(CStr(JEntry("DestinationSystem"))), 3, 0, 1000)
            End If
        End If
    End Sub

    ''' <summary>
    ''' CancelDropship and CancelTaxi: the refund comes off the travel costs again.
    ''' </summary>
    Public Sub Event_CancelDropship()
        '{ "timestamp":"2021-05-20T19:05:10Z", "event":"CancelTaxi", "Refund":23200 }
        If CheckNewEvent(Timestamp, False) = False Then Exit Sub

        Dim Refund As Decimal = TryCDec(JEntry("Refund"), 0)
        Player.BalanceTotal += Refund
        Player.BalanceTravel -= Refund
        Session_Travel -= Refund

        If EveRep.Flight = True Then
            If EventName = "CancelTaxi" Then
                Panel_EventReporter.EventBar(CheckLang("TAXI CANCELLED"), 1, 0, 1000)
            Else
                Panel_EventReporter.EventBar(CheckLang("DROPSHIP CANCELLED"), 1, 0, 1000)
            End If
        End If
    End Sub

    ''' <summary>
    ''' A bounty is a voucher: it goes to the bounty table, one row per awarding faction, and is
    ''' paid into the balances only when RedeemVoucher hands it in.
    ''' </summary>
    Public Sub Event_Bounty()
        '{ "timestamp":"2022-08-29T04:41:12Z", "event":"Bounty", "Rewards":[ { "Faction":"Jet Corp.", "Reward":54210 } ], "Target":"python", "Target_Localised":"Python", "TotalReward":54210, "VictimFaction":"Bee Scouts" }
        '{ "timestamp":"2022-08-29T04:43:50Z", "event":"Bounty", "Target":"Skimmer", "Faction":"Jet Corp.", "Reward":1000 }
        If CheckNewEvent(Timestamp, False) = False Then Exit Sub

        Dim Victim As String = UCase(CStr(JEntry("VictimFaction")))
        Dim Target As String = UCase(CStr(JEntry("Target_Localised")))
        If Target = "" Then Target = UCase(CStr(JEntry("Target")))
        Dim Total As Decimal = 0

        Dim lEntry As Object = JEntry("Rewards")
        If IsNothing(lEntry) = False Then
            For i As Integer = 0 To lEntry.count - 1
                Dim newEntry(5) As Object
                newEntry(1) = UCase(CStr(lEntry(i)("Faction")))
                newEntry(2) = Victim
                newEntry(3) = Target
                newEntry(4) = TryCDec(lEntry(i)("Reward"), 0)
                newEntry(5) = Current.StarID
                DB_Bounties_AddEntry(newEntry)
                Total += newEntry(4)
            Next
        Else
            ' A bounty on a skimmer or a similar target names one faction and one reward.
            Dim newEntry(5) As Object
            newEntry(1) = UCase(CStr(JEntry("Faction")))
            newEntry(2) = Victim
            newEntry(3) = Target
            newEntry(4) = TryCDec(JEntry("Reward"), 0)
            newEntry(5) = Current.StarID
            DB_Bounties_AddEntry(newEntry)
            Total += newEntry(4)
        End If

        IMP_Bounty()

        If PanelState.Personal_Loaded = True AndAlso Panel_Personal.Visible = True Then
            Panel_Personal.Filter_Bounties()
            Panel_Personal.Show_Bounties()
        End If

        If EveRep.BountyEarned = True Then Panel_EventReporter.EventBar(CheckLang("BOUNTY EARNED") & ": " & Format(Total, "#,##0") & " CR.", 2, 2, 1000)
    End Sub

    ''' <summary>
    ''' Ammunition bought at a station is a restock cost.
    ''' </summary>
    Public Sub Event_BuyAmmo()
        '{ "timestamp":"2022-08-29T05:01:40Z", "event":"BuyAmmo", "Cost":1200 }
        If CheckNewEvent(Timestamp, False) = False Then Exit Sub

        Dim Cost As Decimal = TryCDec(JEntry("Cost"), 0)
        Player.BalanceTotal -= Cost
        Player.BalanceRestock += Cost
        Session_Restock += Cost

        If EveRep.BuyItems = True Then Panel_EventReporter.EventBar(CheckLang("AMMUNITION RESTOCKED"), 3, 0, 1000)
    End Sub

    ''' <summary>
    ''' Limpet drones are a restock cost; the counterpart of SellDrones.
    ''' </summary>
    Public Sub Event_BuyDrones()
        '{ "timestamp":"2022-08-29T05:02:10Z", "event":"BuyDrones", "Type":"Drones", "Count":8, "BuyPrice":101, "TotalCost":808 }
        If CheckNewEvent(Timestamp, False) = False Then Exit Sub

        Dim DroneCount As Integer = JEntry("Count")
        Dim DroneTotal As Decimal = TryCDec(JEntry("TotalCost"), 0)

        Player.BalanceTotal -= DroneTotal
        Player.BalanceRestock += DroneTotal
        Session_Restock += DroneTotal

        If EveRep.BuyItems = True Then
            ' The label is singular only for a count of 1 or less.
            If DroneCount > 1 Then
                Panel_EventReporter.EventBar(DroneCount & " " & CheckLang("DRONES BOUGHT"), 3, 0, 1000)
            Else
                Panel_EventReporter.EventBar(DroneCount & " " & CheckLang("DRONE BOUGHT"), 3, 0, 1000)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Bought system data is an exploration cost, so it lowers the exploration earnings.
    ''' </summary>
    Public Sub Event_BuyExplorationData()
        '{ "timestamp":"2022-08-29T05:03:00Z", "event":"BuyExplorationData", "System":"Sol", "Cost":1500 }
        If CheckNewEvent(Timestamp, False) = False Then Exit Sub

        Dim Cost As Decimal = TryCDec(JEntry("Cost"), 0)
        Player.BalanceTotal -= Cost
        Player.BalanceExplore -= Cost
        Session_Exploration -= Cost

        If EveRep.BuyItems = True Then Panel_EventReporter.EventBar(CheckLang("EXPLORATION DATA BOUGHT") & ": " & UCase(CStr(JEntry("System"))), 3, 2, 1000)
    End Sub

    ''' <summary>
    ''' Micro resources bought from a bartender or shop are gear; the counterpart of
    ''' SellMicroResources.
    ''' </summary>
    Public Sub Event_BuyMicroResources()
        '{ "timestamp":"2022-08-29T05:04:00Z", "event":"BuyMicroResources", "Name":"healthpack", "Name_Localised":"Medkit", "Category":"Consumable", "Count":2, "Price":2000, "MarketID":3221524992 }
        If CheckNewEvent(Timestamp, False) = False Then Exit Sub

        'COMMANDER
        Dim Price As Decimal = TryCDec(JEntry("Price"), 0)

        'BALANCE
        Player.BalanceTotal -= Price
        Player.BalanceGear += Price
        Session_Gear += Price
    End Sub

    ''' <summary>
    ''' A suit is gear; the counterpart of SellSuit.
    ''' </summary>
    Public Sub Event_BuySuit()
        '{ "timestamp":"2022-08-29T05:05:00Z", "event":"BuySuit", "Name":"UtilitySuit_Class1", "Name_Localised":"Maverick Suit", "Price":150000, "SuitID":1700217809818876, "SuitMods":[ ] }
        If CheckNewEvent(Timestamp, False) = False Then Exit Sub

        'COMMANDER
        Dim Price As Decimal = TryCDec(JEntry("Price"), 0)

        'BALANCE
        Player.BalanceTotal -= Price
        Player.BalanceGear += Price
        Session_Gear += Price

        If EveRep.BuyItems = True Then Panel_EventReporter.EventBar(CheckLang("SUIT BOUGHT"), 3, 0, 1000)
    End Sub

    ''' <summary>
    ''' Bought trade data is a trading cost, so it lowers the trade earnings.
    ''' </summary>
    Public Sub Event_BuyTradeData()
        '{ "timestamp":"2022-08-29T05:06:00Z", "event":"BuyTradeData", "System":"Sol", "Cost":100 }
        If CheckNewEvent(Timestamp, False) = False Then Exit Sub

        Dim Cost As Decimal = TryCDec(JEntry("Cost"), 0)
        Player.BalanceTotal -= Cost
        Player.BalanceTrade -= Cost
        Session_Trade -= Cost

        If EveRep.BuyItems = True Then Panel_EventReporter.EventBar(CheckLang("TRADE DATA BOUGHT") & ": " & UCase(CStr(JEntry("System"))), 3, 2, 1000)
    End Sub

    ''' <summary>
    ''' A hand weapon is gear; the counterpart of SellWeapon.
    ''' </summary>
    Public Sub Event_BuyWeapon()
        '{ "timestamp":"2022-08-29T05:07:00Z", "event":"BuyWeapon", "Name":"wpn_m_assaultrifle_kinetic_fauto", "Name_Localised":"Karma AR-50", "Price":125000, "SuitModuleID":1700217863661544, "Class":1, "WeaponMods":[ ] }
        If CheckNewEvent(Timestamp, False) = False Then Exit Sub

        'COMMANDER
        Dim Price As Decimal = TryCDec(JEntry("Price"), 0)

        'BALANCE
        Player.BalanceTotal -= Price
        Player.BalanceGear += Price
        Session_Gear += Price

        If EveRep.BuyItems = True Then Panel_EventReporter.EventBar(CheckLang("WEAPON BOUGHT"), 3, 0, 1000)
    End Sub

    ''' <summary>
    ''' The entry holds only the count; the content of the hold is in Cargo.json, which is read
    ''' again and shown on the cargo panel. The SRV's hold is not tracked.
    ''' </summary>
    Public Sub Event_Cargo()
        '{ "timestamp":"2022-08-29T05:08:00Z", "event":"Cargo", "Vessel":"Ship", "Count":4 }
        If CheckNewEvent(Timestamp, False) = False Then Exit Sub
        If UCase(CStr(JEntry("Vessel"))) = "SRV" Then Exit Sub

        Cargo_ReadFile()

        If Show_Cargo = True Then
            Panel_Cargo.Filter_Cargo()
            Panel_Cargo.Show_Cargo()
        End If
    End Sub

    ''' <summary>
    ''' A combat bond from a capital ship fight is paid like a faction kill bond.
    ''' </summary>
    Public Sub Event_CapShipBond()
        '{ "timestamp":"2022-08-29T05:09:00Z", "event":"CapShipBond", "Reward":1000000, "AwardingFaction":"Federation", "VictimFaction":"Empire" }
        If CheckNewEvent(Timestamp, False) = False Then Exit Sub

        Dim JReward As Decimal = TryCDec(JEntry("Reward"), 0)
        Player.BalanceTotal += JReward
        Player.BalanceCombat += JReward
        Session_Combat += JReward

        If EveRep.RewardsPaid = True Then Panel_EventReporter.EventBar(CheckLang("COMBAT BOND EARNED") & ": " & Format(JReward, "#,##0") & " CR.", 2, 2, 1000)
    End Sub

    ''' <summary>
    ''' The fleet carrier took the docked commander to another system. The entry carries the same
    ''' fields as Location (system, position, factions, station), and is read the same way.
    ''' </summary>
    Public Sub Event_CarrierJump()
        '{ "timestamp":"2022-08-29T05:10:00Z", "event":"CarrierJump", "Docked":true, "StationName":"X9Z-B0B", "StationType":"FleetCarrier", "MarketID":3700000000, "StarSystem":"Sol", "SystemAddress":10477373803, "StarPos":[0.0,0.0,0.0], ... }
        Event_Location()

        If EveRep.Flight = True Then Panel_EventReporter.EventBar(CheckLang("CARRIER JUMP COMPLETED") & ": " & UCase(CStr(JEntry("StarSystem"))), 3, 0, 1000)
    End Sub

End Module
