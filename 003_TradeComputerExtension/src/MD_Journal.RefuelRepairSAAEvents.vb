' Handles station-service and exploration journal events by reading fields of the current journal
' entry JEntry. Every handler except the SAA scan-complete one first asks CheckNewEvent whether
' its Timestamp is new. The refuel, repair, resurrect and restock handlers subtract the Cost from
' BalanceTotal and add it to a category balance and its session total. Voucher redemption credits
' the net payout and copies matching bounty rows into history, and signal scans write a text
' summary into the carto body row and the active exploration record. The resurrect handler pauses
' JournalCheckDelay, animates the HUD, then re-reads the journal and restarts the timer.
Partial Module MD_Journal

    ''' <summary>
    ''' The Select Case has only Case Else, so every voucher type takes the same path: collect
    ''' faction rewards, archive bounties, then credit the payout.
    ''' </summary>
    Public Sub Event_RedeemVoucher()

        If CheckNewEvent(Timestamp, False) = False Then

            Exit Sub

        End If

        ' c counts the rows filled in Entry and bounds the archive loop below; Payout is an
        ' Integer, so each Amount is converted as it is summed.
        Dim c As Integer = 0
        Dim Faction As String
        Dim Reward As Decimal
        Dim BrokerPerc As Decimal
        Dim Payout As Integer = 0
        Dim Entry As Object
        Dim lEntry As Object
        Dim FactionList = New List(Of String)
        Dim DataExist As Boolean = False
        Dim RewardList = New List(Of Decimal)

        ' Entry has rows 0 to 50; column 1 holds the upper-cased faction and column 2 its amount,
        ' and column 0 is unused.
        Entry = New Object(50, 2) {}

        ' if rewardspaid then show voucher
        Select Case UCase(JEntry("Type"))

            Case Else

                lEntry = JEntry("Factions")
                BrokerPerc = JEntry("BrokerPercentage")

                If IsNothing(lEntry) = False Then

                    ' Each faction appends to both lists at the same index i, so FactionList(i)
                    ' and RewardList(i) always stay paired with Entry row c.
                    For i As Integer = 0 To lEntry.count - 1

                        FactionList.Add(UCase(lEntry(i)("Faction")))
                        RewardList.Add(lEntry(i)("Amount"))
                        Entry(c, 1) = FactionList(i)
                        Entry(c, 2) = RewardList(i)
                        Payout = Payout + RewardList(i)
                        c = c + 1

                    Next

                End If

                If EveRep.RewardsPaid = True Then

                    Panel_EventReporter.EventBar(CheckLang("BOUNTY COLLECTED"), 1, 2, 1000)

                End If

                ' For each redeemed faction, the newest matching bounty row is looked for in
                ' Ar_Bounty, which runs from 1 to AzBounty.
                For i = 0 To (c - 1)

                    If Entry(i, 1) <> "" Then

                        Current.RedeemFaction = Entry(i, 1)

                        For l As Long = 1 To AzBounty

                            If Current.RedeemFaction = Ar_Bounty(l, 2) Then

                                Dim newEntry(6) As Object

                                ' newEntry(1) to newEntry(5) take bounty columns 2 to 6, and slot
                                ' 6 gets the redemption time in UTC.
                                For i2 = 1 To 5

                                    newEntry(i2) = Ar_Bounty(l, i2 + 1)

                                Next

                                newEntry(6) = Date.UtcNow.ToString

                                DB_BountiesHistory_AddEntry(newEntry)
                                Exit For

                            End If

                        Next

                        ' This runs once for each non-empty faction, whether or not a bounty row
                        ' matched.
                        DB_Bounties_DelEntry(0)

                    End If

                Next

                ' Bounties are reloaded after the deletions, and the personal panel is refiltered
                ' only when it is loaded and shown.
                IMP_Bounty()

                If PanelState.Personal_Loaded = True AndAlso Panel_Personal.Visible = True Then

                    Panel_Personal.Filter_Bounties()
                    Panel_Personal.Show_Bounties()

                End If

                ' The broker's cut is taken off before crediting: for Payout 10000 and BrokerPerc
                ' 25, 10000 - 2500 = 7500 is added to each of the three totals.
                Player.BalanceTotal += Payout - (Payout * BrokerPerc / 100)
                Player.BalanceBounty += Payout - (Payout * BrokerPerc / 100)
                Session_Bounty += Payout - (Payout * BrokerPerc / 100)

        End Select

    End Sub

    Public Sub Event_RefuelAll()

        If CheckNewEvent(Timestamp, False) = False Then

            Exit Sub

        End If

        Dim Price As Decimal = JEntry("Cost")
        Player.BalanceTotal -= Price
        Player.BalanceRefuel += Price
        Session_Refuel += Price

        ' A full refuel sets current fuel straight to the maximum, so the reported level is always
        ' 100%.
        CurrentShip.CurrentFuelCapacity = CurrentShip.MaxFuelCapacity

        If EveRep.BuyItems = True Then Panel_EventReporter.EventBar(CheckLang("FUEL TANK AT") & " 100%", 3, 0, 1000)

    End Sub

    Public Sub Event_RefuelPartial()

        If CheckNewEvent(Timestamp, False) = False Then

            Exit Sub

        End If

        Dim Price As Decimal = JEntry("Cost")
        ' A missing or non-numeric Amount falls back to 0, so only the cost is booked and the fuel
        ' level is left unchanged.
        Dim Amount As Decimal = TryCDec(JEntry("Amount"), 0)
        Player.BalanceTotal -= Price
        Player.BalanceRefuel += Price
        Session_Refuel += Price


        CurrentShip.CurrentFuelCapacity += Amount

        ' This guards the division below against a zero maximum, which would otherwise give an
        ' infinite or undefined percentage.
        If CurrentShip.MaxFuelCapacity = 0 Then CurrentShip.MaxFuelCapacity = 10

        ' For example, 8 tons in a 32-ton tank gives 8 / 32 * 100 = 25, rounded to two decimals.
        Dim FuelLeft As Double = Math.Round((CurrentShip.CurrentFuelCapacity / CurrentShip.MaxFuelCapacity) * 100, 2)

        If EveRep.BuyItems = True Then Panel_EventReporter.EventBar(CheckLang("FUEL TANK AT") & " " & FuelLeft & "%", 3, 0, 1000)

    End Sub

    Public Sub Event_Repair()

        If CheckNewEvent(Timestamp, False) = False Then

            Exit Sub

        End If

        Dim Price As Decimal = JEntry("Cost")
        Player.BalanceTotal -= Price
        Player.BalanceRepair += Price
        Session_Repair += Price

        If EveRep.BuyItems = True Then Panel_EventReporter.EventBar(CheckLang("SHIP REPAIRED"), 3, 0, 1000)

    End Sub

    Public Sub Event_Resurrect()

        If CheckNewEvent(Timestamp, False) = False Then

            Exit Sub

        End If

        Dim randomNr As New Random
        Dim Price As Decimal = JEntry("Cost")
        Player.BalanceTotal -= Price
        Player.BalanceShipyard += Price
        Session_Shipyard += Price

        ' At start-up the cost is still booked, but the animation and journal re-read are skipped.
        If VELRELIN_start = True Then Exit Sub

        If EveRep.Died = True Then Panel_EventReporter.EventBar("VELRELIN V" & VersionNr, 3, 0, 1000)
        If EveRep.Died = True Then Panel_EventReporter.EventBar(CheckLang("EMERGENCY BACKUP DETECTED") & "...", 2, 0, 1000)

        ' The journal timer is stopped so that no other event is processed while the loop below
        ' blocks for about three seconds.
        JournalCheckDelay.Stop()

        ' Fresh POS and DES states replace the current ones, and both show the backup message in
        ' gold until the journal re-read refills them.
        POSData = New POSState
        DESData = New DESState

        POSData.ShipState = CL_Init
        POSData.StarSystem.Content = (CheckLang("EMERGENCY BACKUP DETECTED"))
        POSData.StarSystem.FontSize = 14
        POSData.StarSystem.FontColor = Color.Gold
        POSData.Economy.Content = CL_PleaseWait
        DESData.Mode = CL_Init
        DESData.StarSystem.Content = POSData.StarSystem.Content
        DESData.StarSystem.FontSize = 14
        DESData.StarSystem.FontColor = Color.Gold
        DESData.Economy.Content = CL_PleaseWait

        ' abort stays True only for the length of the animation.
        abort = True

        If ClassicUI = True Then

            Panel_Classic.POS_Note.Visible = POSData.NoteAvailable
            Panel_Classic.DES_Note.Visible = POSData.NoteAvailable
            If Auto_Main_hide = True And Panel_Classic.Opacity = 0 Then Show_MainUI()

        Else

            Panel_MainUI.POS_Note.Visible = POSData.NoteAvailable
            Panel_MainUI.DES_Note.Visible = POSData.NoteAvailable
            If Auto_Main_hide = True And Panel_MainUI.Opacity = 0 Then Show_MainUI()

        End If

        ' The loop runs 30 frames of 100 ms; each frame fills the price, allegiance and timing
        ' fields with ten random digits, each 0 or 1.
        For i As Integer = 1 To 30

            Dim RndString As String = ""

            For i2 As Integer = 1 To 10

                RndString &= randomNr.Next(0, 2)

            Next

            POSData.LastUpdate.Content = RndString
            POSData.BuyPrice.Content = RndString
            POSData.SellPrice.Content = RndString
            POSData.Allegiance.Content = RndString
            DESData.Distance.Content = RndString
            DESData.BuyPrice.Content = RndString
            DESData.SellPrice.Content = RndString
            DESData.Allegiance.Content = RndString

            SendPOSDataToHUD()

            ' DoEvents lets the HUD repaint between frames, because Sleep holds the UI thread.
            Application.DoEvents()
            Threading.Thread.Sleep(100)

        Next

        abort = False

        If EveRep.Died = True Then Panel_EventReporter.EventBar(CheckLang("BACKUP INSTALLED AND READY"), 1, 0, 1000)
        If EveRep.Died = True Then Panel_EventReporter.EventBar(CheckLang("WELCOME BACK COMMANDER"), 3, 0, 1000)

        ' The journal is re-read before the timer restarts, so the cleared position data is
        ' rebuilt from it.
        Check_Journal()

        JournalCheckDelay.Start()

    End Sub

    Public Sub Event_RestockVehicle()

        If CheckNewEvent(Timestamp, False) = False Then

            Exit Sub

        End If

        Dim Price As Decimal = JEntry("Cost")
        Dim Count As Integer = JEntry("Count")
        Player.BalanceTotal -= Price
        Player.BalanceRestock += Price
        Session_Restock += Price

        If EveRep.BuyItems = True Then

            ' The message uses the plural wording only when Count is above 1, so a count of 0 or 1
            ' gets the singular text.
            If Count > 1 Then
                Panel_EventReporter.EventBar(Count & " " & CheckLang("VEHICLES RESTOCKED"), 3, 0, 1000)
            Else

                Panel_EventReporter.EventBar(Count & " " & CheckLang("VEHICLE RESTOCKED"), 3, 0, 1000)

            End If

        End If

    End Sub

    ''' <summary>
    ''' This only sets a flag, without the CheckNewEvent gate, and does nothing while exploration is
    ''' off or during start-up.
    ''' </summary>
    Public Sub Event_SAAScanComplete()

        If Player.ExplorationActive = True And VELRELIN_start = False Then

            SAAComplete = True

        End If

    End Sub

    Public Sub Event_SAASignalsFound()

        If CheckNewEvent(Timestamp, False) = False Or VELRELIN_start = True Then

            Exit Sub

        End If

        Dim signalarray As Object
        Dim BodyName As String = UCase(JEntry("BodyName"))
        ' BodyID and SystemAddress are converted through CStr, so a missing field makes these
        ' conversions throw.
        Dim BodyID As Integer = CInt(CStr(JEntry("BodyID")))
        Dim SystemAddress As Long = Convert.ToInt64(CStr(JEntry("SystemAddress")))
        Dim Signals As Object = JEntry("Signals")
        Dim Genuses As Object = JEntry("Genuses")
        Dim CartoString() As String = {}
        Dim iEntry As Integer

        BodyNameOld = BodyName

        ' Bodies are searched from the newest row back, and that row is copied into CartoBodyData;
        ' if nothing matches, iEntry stays 0, so the row-33 write below targets row 0.
        For i As Integer = AzCartoBodies To 1 Step -1

            If Ar_CartoBodies(i, 3) = BodyName Then

                iEntry = i

                For i2 = 0 To UBound(CartoBodyData)

                    CartoBodyData(i2) = Ar_CartoBodies(i, i2)

                Next

                Exit For

            End If

        Next

        If Player.ExplorationActive = True Then
            If FSSSignals.Count > 0 Then
                ' Terraformable on the last FSSSignals item holds a star ID; when it differs from
                ' the current star, the list is reset to one item for this body and star.
                If CInt(FSSSignals.Item(FSSSignals.Count - 1).Terraformable) <> Current.StarID Then
                    FSSSignals.Clear()
                    FSSSignals.Add(New CartoInfoClass)
                    FSSSignals.Item(FSSSignals.Count - 1).BodyName = BodyName
                    FSSSignals.Item(FSSSignals.Count - 1).Terraformable = Current.StarID
                End If
            End If

            ' The newest exploration row for the current star is copied into ExploreData, and its
            ' column 18 is split into one string per line for editing.
            signalarray = Get_ExplorationData(Player.ExplorationName)

            For si = UBound(signalarray) To 1 Step -1

                If signalarray(si, 2) = Current.StarID Then

                    For se = 1 To UBound(ExploreData)

                        ExploreData(se) = signalarray(si, se)

                    Next

                    CartoString = ExploreData(18).ToString.Split({Environment.NewLine}, StringSplitOptions.None)

                    Exit For

                End If

            Next

        End If

        If IsNothing(Signals) = False Then

            If EveRep.Scan = True Then

                Panel_EventReporter.EventBar(CheckLang("SIGNAL CONTACTS DETECTED"), 3, 0, 1000)
                Panel_EventReporter.EventBar(BodyName, 3, 0, 1000)

            End If

            ' cString collects one line per signal as count and localised type, for example "3
            ' Geological"; genus names follow as extra lines after each biological signal.
            Dim cString As String = ""

            For Each S As Object In Signals

                Dim SType As String = UCase(S("Type"))
                Dim SType_Local As String = S("Type_Localised")
                Dim SCount As Integer = CInt(CStr(S("Count")))

                If EveRep.Scan = True Then

                    Panel_EventReporter.EventBar(SCount & " " & SType_Local, 3, 0, 1000)

                End If


                If cString = "" Then
                    cString &= SCount & " " & SType_Local
                Else
                    cString &= Environment.NewLine & SCount & " " & SType_Local
                End If

                ' Genuses covers the whole body, so its names are appended after every signal
                ' whose type contains BIOLOGICAL.
                If SType.Contains("BIOLOGICAL") = True AndAlso IsNothing(Genuses) = False Then

                    For Each G In Genuses

                        Dim Genus As String = G("Genus_Localised")
                        cString &= Environment.NewLine & Genus
                        If EveRep.Scan = True Then Panel_EventReporter.EventBar(Genus, 3, 0, 1000)

                    Next

                End If

            Next

            ' The summary is saved to column 33 of both the working copy and the matched carto row
            ' before the database update.
            CartoBodyData(33) = cString
            Ar_CartoBodies(iEntry, 33) = CartoBodyData(33)
            DB_CartoBodies_ModEntry()

            ' add signal to a list for signal display
            For i As Integer = 0 To FSSSignals.Count - 1

                If FSSSignals(i).BodyName = BodyName Then

                    FSSSignals(i).Signals = cString

                    Exit For

                End If

            Next

            If Player.ExplorationActive = True Then

                ' The first line containing "BODYNAME:" gets the summary appended below it, and
                ' the lines are then joined back with newlines into column 18.
                For z = 0 To CartoString.Length - 1

                    CartoString(z) = Replace(CartoString(z), Environment.NewLine, String.Empty)

                    If IsNothing(CartoString(z)) = True Then

                        CartoString(z) = ""

                    End If

                    If CartoString(z).Contains(BodyName & ":") Then

                        CartoString(z) &= Environment.NewLine & cString

                        Exit For

                    End If

                Next

                ExploreData(18) = ""

                For z = 0 To CartoString.Length - 1

                    If ExploreData(18) = "" Then
                        ExploreData(18) = CartoString(z)
                    Else
                        ExploreData(18) &= Environment.NewLine & CartoString(z)
                    End If

                Next

                ' The exploration record is saved only when exploration is active, and CartoString
                ' is empty when no row matched the current star.
                DB_Exploration_ModEntry()

            End If

        End If

    End Sub

End Module
