Imports Newtonsoft.Json

Partial Module MD_Journal

    Public Sub Event_Embark()
        '{ "timestamp":"2021-08-15T11:39:34Z", "event":"Embark", "SRV":false, "Taxi":false, "Multicrew":false, "ID":3385, "StarSystem":"KHUN", "SystemAddress":3238296097546, "Body":"KHUN 4 E RING", "BodyID":19, "OnStation":true, "OnPlanet":false, "StationName":"STATION ALPHA-93", "StationType":"COLONISATIONSHIP", "MarketID":3223702528 }

        If Not CheckNewEvent(Timestamp, False) Then Exit Sub

        Dim JStarsystem As String = UCase(JEntry("StarSystem"))
        Dim JSystemAddress As Int64 = Convert.ToInt64(CStr(JEntry("SystemAddress")))
        Dim JStationName As String = UCase(JEntry("StationName"))
        Dim JStationType As String = UCase(JEntry("StationType"))
        Dim JMarketID As Int64 = Convert.ToInt64(CStr(JEntry("MarketID")))
        Dim JBody As String = UCase(JEntry("Body"))
        Dim JShipID As Int64 = Convert.ToInt64(CStr(JEntry("ID")))
        Dim JBodyID As Integer = JEntry("BodyID")
        Dim JOnStation As Boolean = JEntry("OnStation")
        Dim JOnPlanet As Boolean = JEntry("OnPlanet")
        Dim JLandingPad As Object = JEntry("LandingPads")

        If Not IsNothing(JStarsystem) Then Current.StarName = JStarsystem
        ' If the journal gives no system, the lookup uses the previous star name.
        Current.StarID = Stars_FindID(Current.StarName, 0)

        CurrentShip.ShipID = JShipID


        ' search in ShipDB and save ship data
        For i = 1 To UBound(Ar_ShipData)

            ' Entries start at index 1, and the first empty slot ends the search, so stored ships
            ' must be contiguous.
            If IsNothing(Ar_ShipData(i)) Then Exit For

            Dim IniShipData = JsonConvert.DeserializeObject(Of Object)(Ar_ShipData(i))

            Dim ShipID As Integer = IniShipData("ShipID")


            ' Compare Ship ID
            If ShipID = CurrentShip.ShipID Then

                ' -----------------------------------------------------
                ' Ship variables

                If Ar_ShipData(i).ToString.Contains("MinJump") Then ' Check for JSON entry

                    ' The ship's values and its name, ident and ID come from the stored ship JSON,
                    ' as the Embark entry has none of them; only the fuel comes from this journal
                    ' entry. The numbers fall back to 0.
                    Dim JMinJump As Decimal = TryCDec(IniShipData("MinJump"), 0)
                    Dim JUnladenMass As Decimal = TryCDec(IniShipData("UnladenMass"), 0)
                    Dim JMaxJumpRange As Decimal = TryCDec(IniShipData("MaxJumpRange"), 0)
                    Dim JCargoCapacity As Decimal = TryCDec(IniShipData("CargoCapacity"), 0)

                    Dim JFuelCapacity

                    Dim JShipType As String = UCase(IniShipData("ShipName"))
                    Dim JShipIdent As String = UCase(IniShipData("ShipIdent"))
                    Dim JEntryShipID As Int64 = Convert.ToInt64(IniShipData("ShipID"))

                    ' The raw value is used when it can be assigned, otherwise the converted value
                    ' with a default of 0.
                    Try : JFuelCapacity = JEntry("FuelCapacity") : Catch ex As Exception : JFuelCapacity = TryCDec(JEntry("FuelCapacity"), 0) : End Try

                    CurrentShip.ShipName = JShipType
                    CurrentShip.ShipID = JEntryShipID
                    CurrentShip.ShipIdent = JShipIdent

                    ' set values only if JSON data was empty
                    If CurrentShip.JumpMinRange = 0 Then CurrentShip.JumpMinRange = JMinJump
                    If CurrentShip.JumpMaxRange = 0 Then CurrentShip.JumpMaxRange = JMaxJumpRange

                    If CurrentShip.ShipSize = 0 Then CurrentShip.ShipSize = JUnladenMass
                    If CurrentShip.CargoSize = 0 Then CurrentShip.CargoSize = JCargoCapacity

                    If CurrentShip.CurrentFuelCapacity = 0 Then CurrentShip.CurrentFuelCapacity = JFuelCapacity

                End If

                ' The stored JSON is kept even when it has no MinJump entry.
                CurrentShip.ShipJsonData = Ar_ShipData(i) ' Save to current ship JSON Data

                Exit For
            End If

        Next

        If JOnStation = True Then

            Current.MarketName = JStationName

            If Not IsNothing(JStationType) Then
                ' check for station type if not set manually first
                If Current.MarketTypeID = Nothing Then

                    ' check for station type id
                    For i As Int64 = 1 To AzType
                        ' Spaces are stripped on both sides and matching is by substring, so the
                        ' first row from 1 to AzType whose name contains the journal type wins.
                        If Replace(Ar_DBType(i, 2), " ", "").ToString.Contains(Replace(JStationType, " ", "")) Then
                            Current.MarketTypeID = Ar_DBType(i, 1) ' set type ID
                            Debug_Eventlog("Station type found at ID " & i)
                            Exit For
                        End If
                    Next

                    ' else fallback station type
                    If JStationType = "BERNAL" Then Current.MarketTypeID = 19
                    ' Like the BERNAL line, these run after the search loop and replace any type
                    ' ID it found.
                    If JStationType = "SURFACESTATION" Then Current.MarketTypeID = 13 ' assign surface port
                    If JStationType = "CRATERPORT" Then Current.MarketTypeID = 13 ' assign surface port
                    If JStationType = "CRATEROUTPOST" Then Current.MarketTypeID = 14 ' assign outpost
                    If JStationType = "FLEETCARRIER" Then Current.MarketTypeID = 20 ' assign carrier
                    If JStationType = "ONFOOTSETTLEMENT" Then
                        If Not IsNothing(JLandingPad) Then

                            Dim LPsml As Integer = 0
                            Dim LPmed As Integer = 0
                            Dim LPlrg As Integer = 0

                            ' get value of sml med lrg
                            If JLandingPad.ToString.Contains("Small") Then LPsml = JLandingPad("Small")
                            If JLandingPad.ToString.Contains("Medium") Then LPmed = JLandingPad("Medium")
                            If JLandingPad.ToString.Contains("Large") Then LPlrg = JLandingPad("Large")

                            ' With no large pad, any medium pad gives 22 and small pads only give
                            ' 21; any large pad, or no pads at all, gives 23. For example, Small
                            ' 2, Medium 0, Large 0 gives 21.
                            If LPlrg = 0 And LPmed > 0 Then
                                Current.MarketTypeID = 22
                            ElseIf LPlrg = 0 And LPsml > 0 Then
                                Current.MarketTypeID = 21
                            Else
                                Current.MarketTypeID = 23 ' unknown
                            End If

                        Else
                            Current.MarketTypeID = 23 ' unknown
                        End If

                    End If

                End If

            End If

        End If

        If JOnPlanet = True Then
            Current.BodyName = JBody
        End If

        ' A missing BodyID converts to 0, which keeps the previous body ID.
        If JBodyID > 0 Then
            Current.BodyID = JBodyID
        End If


    End Sub

    Public Sub Event_EngineerContribution()

        ' Not binds tighter than And, so this exits only for an already seen event while
        ' FinalLoadJD is False; during the final load, old events still change the cargo.
        If Not CheckNewEvent(Timestamp, False) And FinalLoadJD = False Then Exit Sub

        'Convert event variables.

        Dim JType As String = UCase(JEntry("Type"))
        Dim JQty As Integer = JEntry("Quantity")

        '{ timestamp:"2018-05-28T07:48:30Z", event:"EngineerContribution", Engineer:"Jude Basinger", EngineerID:311282, Type:"Materials", Material:"Uranium", Quantity:11, TotalQuantity:11 }

        If JType = "MATERIALS" Then

            Dim JMatID As Integer = Cargo_FindGoodID(TranslateNames_EDtoVELRELIN(UCase(JEntry("Material"))))

            IsMaterial = False

            ' Here Ar_CargoMats is indexed from 0, with column 1 holding the good ID and column 3
            ' the count.
            For i As Integer = 0 To AzCargoMats - 1
                If Ar_CargoMats(i, 1) = JMatID Then
                    Ar_CargoMats(i, 3) -= JQty
                    ' Counts are clamped at zero, so spending more than was recorded cannot go
                    ' negative.
                    If Ar_CargoMats(i, 3) <= 0 Then Ar_CargoMats(i, 3) = 0
                    Exit For
                End If
            Next

            If Show_Cargo And VELRELIN_start = False Then
                Panel_Cargo.Filter_MATERIAL()
                Panel_Cargo.Show_MATERIAL()
            End If

        End If

        ' generate event bar
        If VELRELIN_start = True Then Exit Sub

        If JType = "COMMODITY" Then If EveRep.Cargo = True Then Panel_EventReporter.EventBar(CheckLang("CARGO UNLOADED"), 3, 2, 1000)
        ' Credits are only booked after startup, because the VELRELIN_start exit above returns first.
        If JType = "CREDITS" Then
            ' The donation lowers the balance and is added to both the donation total and the
            ' session total.
            Player.BalanceTotal -= JQty
            Player.BalanceDonation += JQty
            Session_Donation += JQty
        End If

    End Sub

    Public Sub Event_EngineerCraft()

        If Not CheckNewEvent(Timestamp, False) And FinalLoadJD = False Then Exit Sub

        'default generic event.

        'Convert event variables and add missing information.

        Dim JList As Object = JEntry("Ingredients")

        'JSON lists can only be accessed by number and not be name, therefore one would need to generate a custom list of names and then loop for material amount.
        Dim ListNames As New List(Of String)
        Dim ListAmount As New List(Of Decimal)
        Dim ListAmountSum As Integer = 0

        ' Any exception abandons the remaining ingredients, and also skips the event bar and the
        ' CargoUsed change, while deductions already made stay in place.
        Try

            For a As Integer = 0 To JList.count - 1

                ListNames.Add(UCase(JList(a)("Name")))
                ListAmount.Add(JList(a)("Count"))

                Dim MatID As Int64 = Cargo_FindGoodID(ListNames(a))

                ' Only ingredients for which IsMaterial is True after the lookup are deducted, and
                ' the flag is reset before the next ingredient. The others are summed as cargo.
                If IsMaterial = False Then ListAmountSum += ListAmount(a)
                If IsMaterial = True Then
                    IsMaterial = False
                    For b As Integer = 0 To AzCargoMats - 1
                        If Ar_CargoMats(b, 1) = MatID Then
                            Ar_CargoMats(b, 3) -= ListAmount(a)
                            If Ar_CargoMats(b, 3) <= 0 Then Ar_CargoMats(b, 3) = 0
                            Exit For
                        End If
                    Next
                    If VELRELIN_start = False Then
                        Panel_Cargo.Filter_MATERIAL()
                        Panel_Cargo.Show_MATERIAL()
                    End If
                End If

            Next

            If EveRep.Cargo = True Then Panel_EventReporter.EventBar(CheckLang("CARGO REMOVED"), 3, 2, 1000)
            ' The sum covers the ingredients that are no materials, as materials take no cargo
            ' space; for example, Iron 3 and Nickel 2 leave CargoUsed as it is.
            CurrentShip.CargoUsed -= ListAmountSum

        Catch ex As Exception
        End Try

    End Sub
    Public Sub Event_EjectCargo()

        If Not CheckNewEvent(Timestamp, False) And FinalLoadJD = False Then Exit Sub
        ' "timestamp":"+2123-03-01T16:30:40Z", "event":"EjectCargo", "Type":"bestops", "Count":1, "Abandoned":false, "PowerplayOrigin":"", "BountyHuntingOrigin":"", "MissionID":84009649 }
        If EveRep.Cargo = True Then Panel_EventReporter.EventBar(CheckLang("CARGO UNLOADED"), 3, 2, 1000)

    End Sub

    Public Sub Event_EscapeInterdiction()

        If Not CheckNewEvent(Timestamp, False) Then Exit Sub
        ' When AutoHide_UI is False, no event bar is shown either.
        If AutoHide_UI = False Then Exit Sub

        ' generate event bar
        If EveRep.Flight = True Then Panel_EventReporter.EventBar(CheckLang("ESCAPED INTERDICTION"), 2, 0, 1000)
        If Auto_Main_hide = True And EveRep.Flight = True Then Panel_EventReporter.EventBar(CheckLang("INTERFACE UNHIDDEN"), 3, 0, 1000)
        If VELRELIN_start = True Then Exit Sub
        If ClassicUI = True Then
            If Auto_Main_hide = True And Panel_Classic.Opacity = 0 Then Show_MainUI()
        Else
            If Auto_Main_hide = True And Panel_MainUI.Opacity = 0 Then Show_MainUI()
        End If

    End Sub

    Public Sub Event_FactionKillBond()
        '{ "timestamp":"2022-08-29T04:45:03Z", "event":"FactionKillBond", "Reward":30229, "AwardingFaction":"PILOTS FEDERATION", "VictimFaction":"$faction_PlutocraticDemocracy;" }
        If Not CheckNewEvent(Timestamp, False) Then Exit Sub
        Dim JReward As Decimal = JEntry("Reward")
        Player.BalanceTotal += JReward
        Player.BalanceCombat += JReward
        Session_Combat += JReward
    End Sub

    Public Sub Event_FetchRemoteModule()
        '{ timestamp:"2018-05-28T07:48:19Z", event:"FetchRemoteModule", StorageSlot:1, StoredItem:"$int_repairer_size1_class5_name;", TransferCost:346650 }
        If Not CheckNewEvent(Timestamp, False) Then Exit Sub
        ' The cost lowers the total balance and is added to module spending.
        Dim JCost As Decimal = JEntry("TransferCost")
        Player.BalanceTotal -= JCost
        Player.BalanceModule += JCost
        Session_Module += JCost
    End Sub

    Public Sub Event_Fileheader()
        ' Check for first LoadGame event to prevent save game upload. This event is called upon file change.
        ' { "timestamp":"2017-08-04T14:27:23Z", "event":"Fileheader", "part":1, "language":"English/UK", "gameversion":"1.6 Beta 4", "build":"r87321/r0 " }
        ' Will skip trigger loop 1x if old data
        If JournalHeader = False Then

            ' This is recorded even when the file turns out to be old.
            LastEDSessionStarted = Timestamp

            Dim JPart As Integer = JEntry("part")
            Dim JGVersion As String = UCase(JEntry("gameversion"))
            Dim JLang As String = UCase(JEntry("language"))

            ' ignore old file, if date already recorded
            If Timestamp <= LastTimeStampProcessed Then
                ' A timestamp equal to the last processed one also counts as old. JournalHeader
                ' stays False, so the next header is checked again.
                OldJournal = True
            Else
                JournalHeader = True
                OldJournal = False
                LastTimeStampProcessed = Timestamp
            End If

            ' The notice appears only for part 1 of a journal newer than the last processed
            ' timestamp.
            If JPart = 1 And JournalHeader = True Then Panel_EventReporter.EventBar(CheckLang("JOURNAL FEED ACTIVATED"), 2, 0, 1000)
        End If
    End Sub

End Module
