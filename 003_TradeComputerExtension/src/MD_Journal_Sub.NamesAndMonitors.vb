' Normalizes commodity and item names, and runs monitors that post messages to the event reporter
' panel. The monitors cover shopping list matches at the current star, ship data refresh from
' EDMC, fuel level warnings and relay information sphere efficiency. All of them read module-level
' state such as Current, CurrentShip, Player and the EveRep flags. WaitForAPI_Shipdata turns
' WaitForAPI off while it imports and turns it back on when EDMC.APICheck is still set, so the
' import is repeated on a later call.
Imports Trade_Computer_Extension.MD_VELRELIN_Functions

Partial Module MD_Journal_Sub

    ''' <summary>
    ''' Upper-cases first, so every key comparison below is case-insensitive, and an empty input
    ''' comes back as-is. For example, "$TG_ThargoidHeart_Name;" becomes "$TG_THARGOIDHEART_NAME;",
    ''' then "TG_THARGOIDHEART" after "_NAME;" and "$" are removed, then "THARGOIDHEART" after
    ''' "TG_", and the alias check turns that into "THARGOID HEART".
    ''' </summary>
    Public Function TranslateNames_EDtoVELRELIN(ByVal txt As String) As String
        Dim tmp As String
        tmp = UCase(txt)
        If tmp = "" Then
            TranslateNames_EDtoVELRELIN = tmp
            Exit Function
        End If

        ' Spaces, dots and hyphens go first, so the token removals and alias keys below only have
        ' to match the joined form. "USSCARGO" is removed wherever it appears in the string, not
        ' just at the start.
        tmp = Replace(tmp, " ", "")
        tmp = Replace(tmp, ".", "")
        tmp = Replace(tmp, "-", "")
        tmp = Replace(tmp, "USSCARGO", "")
        tmp = Replace(tmp, "_NAME;", "")
        tmp = Replace(tmp, "$", "")
        tmp = Replace(tmp, "TG_", "")

        ' These are plain If blocks rather than ElseIf, so every check runs. No replacement value
        ' equals a later key, so each name is rewritten at most once.
        If tmp = UCase("AgriculturalMedicines") Then
            tmp = UCase("AgriMedicines")
        End If
        If tmp = UCase("AtmosphericExtractors") Then
            tmp = UCase("AtmosphericProcessors")
        End If
        If tmp = UCase("BasicNarcotics") Then
            tmp = UCase("Narcotics")
        End If
        If tmp = UCase("CoolingHoses") Then
            tmp = UCase("MICROWEAVECOOLINGHOSES")
        End If
        If tmp = UCase("DiagnosticSensor") Then
            tmp = UCase("HardwareDiagnosticSensor")
        End If
        If tmp = UCase("Drones") Then
            tmp = UCase("Limpet")
        End If
        If tmp = UCase("EncriptedDataStorage") Then
            tmp = UCase("EncryptedDataStorage")
        End If
        If tmp = UCase("HazardousEnvironmentSuits") Then
            tmp = UCase("HESuits")
        End If
        If tmp = UCase("HeliostaticFurnaces") Then
            tmp = UCase("MicrobialFurnaces")
        End If
        If tmp = UCase("LowTemperatureDiamond") Then
            tmp = UCase("LowTemperatureDiamonds")
        End If
        If tmp = UCase("MarineSupplies") Then
            tmp = UCase("MarineEquipment")
        End If
        If tmp = UCase("MethanolMonohydrateCrystals") Then
            tmp = UCase("MethanolMonohydrate")
        End If
        If tmp = UCase("MuTomImager") Then
            tmp = UCase("MuonImager")
        End If
        If tmp = UCase("PowerGridAssembly") Then
            tmp = UCase("EnergyGridAssembly")
        End If
        If tmp = UCase("PowerTransferConduits") Then
            tmp = UCase("PowerTransferBus")
        End If
        If tmp = UCase("SkimerComponents") Then
            tmp = UCase("SkimmerComponents")
        End If
        If tmp = UCase("TerrainEnrichmentSystems") Then
            tmp = UCase("LandEnrichmentSystems")
        End If
        If tmp = UCase("TrinketsOfFortune") Then
            tmp = UCase("TrinketsOfHiddenFortune")
        End If
        ' Unlike the other replacements, these results contain spaces even though spaces were
        ' stripped from the input, so callers get a mix of joined and spaced names.
        If tmp = UCase("Pilotsfederation") Then
            tmp = UCase("Pilots Federation")
        End If
        If tmp = UCase("Metalrich") Then
            tmp = UCase("metal rich")
        End If
        If tmp = UCase("unknownresin") Then
            tmp = UCase("THARGOID RESIN")
        End If
        If tmp = UCase("unknowntechnologysamples") Then
            tmp = UCase("THARGOID TECHNOLOGY SAMPLES")
        End If
        If tmp = UCase("unknownbiologicalmatter") Then
            tmp = UCase("THARGOID BIOLOGICAL MATTER")
        End If
        If tmp = UCase("ThargoidHeart") Then
            tmp = UCase("THARGOID HEART")
        End If
        If tmp = UCase("ThargoidTissueSampleType3") Then
            tmp = UCase("THARGOID MEDUSA TISSUE SAMPLE")
        End If
        If tmp = UCase("ThargoidTissueSampleType2") Then
            tmp = UCase("THARGOID BASILISK TISSUE SAMPLE")
        End If
        If tmp = UCase("ThargoidTissueSampleType1") Then
            tmp = UCase("THARGOID CYCLOPS TISSUE SAMPLE")
        End If
        If tmp = UCase("ThargoidScoutTissueSample") Then
            tmp = UCase("THARGOID SCOUT TISSUE SAMPLE")
        End If
        If tmp = UCase("UnknownArtifact") Then
            tmp = UCase("THARGOID SENSOR")
        End If
        If tmp = UCase("UnknownArtifact2") Then 'not sure about the name
            tmp = UCase("THARGOID PROBE")
        End If
        If tmp = UCase("unknownArtifact3") Then 'not sure about the name
            tmp = UCase("THARGOID LINK")
        End If
        'fdev please make up your mind on the correct spelling and don't introduce naming variations anymore...

        TranslateNames_EDtoVELRELIN = tmp
    End Function

    Public Sub Check_EventSlider()

    End Sub
    ''' <summary>
    ''' Collects the markets and bodies at the current star into StationArr, then tests each
    ''' shopping list row against them and logs every match. Column 1 of a row picks the search: 1
    ''' is commodity, 2 is outfitting, 3 is shipyard and 4 is material trader.
    ''' </summary>
    Public Sub ShoppingAlertCheck()
        If EveRep.ShoppingAlert = False Then Exit Sub

        Dim j As Integer
        Dim chk As Integer
        Dim Ct_SBCB As Integer
        Dim b As Integer
        Dim c As Integer
        Dim i As Integer
        Dim n As Long
        Dim tablename As Integer
        Dim ShoppingAlert As Boolean = False
        Dim ShoppingMessage(1000) As String
        Dim ShoppingMessage2(1000) As String
        ' Sized to hold every bubble entry plus every carto body. Slot 0 stays unused because the
        ' counter is incremented before each store. Column 1 holds the kind (1 for a market, 2 for
        ' a body) and column 2 holds its index.
        Dim StationArr As Object = New Object(If(IsNothing(Ar_StationBubble), 0, Ar_StationBubble.Count) + AzCartoBodies, 2) {}

        If Not IsNothing(Ar_StationBubble) Then
            For i = 0 To Ar_StationBubble.Count - 1
                b = Ar_StationBubble(i)
                ' Column 3 of a market row holds its star ID, so only markets in the current
                ' system are kept.
                If Ar_DBRegMarkets(b, 3) = Current.StarID Then
                    Ct_SBCB += 1
                    StationArr(Ct_SBCB, 1) = 1
                    StationArr(Ct_SBCB, 2) = Ar_StationBubble(i)
                End If
            Next
        End If

        For n = 1 To AzCartoBodies
            If Ar_CartoBodies(n, 1) = Current.StarID Then
                Ct_SBCB += 1
                StationArr(Ct_SBCB, 1) = 2
                StationArr(Ct_SBCB, 2) = n
            End If
        Next

        ' chk keeps the number of places found. Ct_SBCB is then reused as the 0-based index of the
        ' next message pair.
        chk = Ct_SBCB
        Ct_SBCB = 0

        For j = 1 To AzShopping
            tablename = Ar_Shopping(j, 1)
            b = Ar_Shopping(j, 2)

            'find Commodity
            If tablename = 1 Then
                For c = 1 To chk
                    If StationArr(c, 1) = 1 Then
                        ' Commodity IDs below 1000 index ArData_Buy by commodity and market, and a
                        ' price above zero counts as available. IDs from 1000 up are rares offset
                        ' by 1000. For example, b = 1003 reads Ar_DBRares row 3, matches its star
                        ' name in column 5 and its station name in column 6, and shows the price
                        ' from column 4.
                        If b < 1000 Then
                            If ArData_Buy(b, StationArr(c, 2)) > 0 Then
                                ShoppingAlert = True
                                ShoppingMessage(Ct_SBCB) = Ar_Shopping(j, 3) & " " & CL_Available
                                ShoppingMessage2(Ct_SBCB) = Ar_DBRegMarkets(StationArr(c, 2), 2) & " [" & Format(ArData_Buy(b, StationArr(c, 2)), "#,##0") & " CR.]"
                                Ct_SBCB += 1
                            End If
                        Else
                            If Current.StarName = Ar_DBRares(b - 1000, 5) AndAlso Ar_DBRegMarkets(StationArr(c, 2), 2) = Ar_DBRares(b - 1000, 6) Then
                                ShoppingAlert = True
                                ShoppingMessage(Ct_SBCB) = Ar_Shopping(j, 3) & " " & CL_Available
                                ShoppingMessage2(Ct_SBCB) = Ar_DBRegMarkets(StationArr(c, 2), 2) & " [" & Format(Ar_DBRares(b - 1000, 4), "#,##0") & " CR.]"
                                Ct_SBCB += 1
                            End If
                        End If
                        If Ct_SBCB > 1000 Then Exit For
                    End If
                Next
            End If

            'search Outfitting
            If tablename = 2 Then
                ' The loop below compares each local market's column 1 with Ar_DBOutfit entries 1
                ' to AzOutfit. Those entries are looked up by this call for the outfit type in row
                ' b.
                FindOutfitItem(Ar_DBOutfitTypes(b, 1))
                For c = 1 To chk
                    If StationArr(c, 1) = 1 Then
                        For n = 1 To AzOutfit
                            If Ar_DBRegMarkets(StationArr(c, 2), 1) = Ar_DBOutfit(n) Then
                                ShoppingAlert = True
                                ShoppingMessage(Ct_SBCB) = Ar_Shopping(j, 3) & " " & CL_Available
                                ShoppingMessage2(Ct_SBCB) = Ar_DBRegMarkets(StationArr(c, 2), 2)
                                Ct_SBCB += 1
                            End If
                            If Ct_SBCB > 1000 Then Exit For
                        Next
                    End If
                    If Ct_SBCB > 1000 Then Exit For
                Next
            End If

            'search Shipyard
            If tablename = 3 Then
                For c = 1 To chk
                    If StationArr(c, 1) = 1 Then
                        ' Market column 21 is read as a bit mask, and ship b counts as present
                        ' when bit b is set. For example, b = 3 tests the value And 8, and any
                        ' nonzero result is treated as True.
                        If (Val(Ar_DBRegMarkets(StationArr(c, 2), 21)) And (2 ^ b)) Then
                            ShoppingAlert = True
                            ShoppingMessage(Ct_SBCB) = Ar_Shopping(j, 3) & " " & CL_Available
                            ShoppingMessage2(Ct_SBCB) = Ar_DBRegMarkets(StationArr(c, 2), 2)
                            Ct_SBCB += 1
                        End If
                    End If
                    If Ct_SBCB > 1000 Then Exit For
                Next
            End If

            'search Material Trader
            If tablename = 4 Then
                For c = 1 To chk
                    If StationArr(c, 1) = 2 Then
                        Dim s As String
                        ' The element name is searched for as a substring of body column 19, and a
                        ' match reports the body name from column 3.
                        s = UCase(Ar_Elements(b, 2))
                        If Ar_CartoBodies(StationArr(c, 2), 19).ToString.Contains(s) Then
                            ShoppingAlert = True
                            ShoppingMessage(Ct_SBCB) = Ar_Shopping(j, 3) & " " & CL_Available
                            ShoppingMessage2(Ct_SBCB) = Ar_CartoBodies(StationArr(c, 2), 3)
                            Ct_SBCB += 1
                        End If
                    End If
                    If Ct_SBCB > 1000 Then Exit For
                Next
            End If
        Next

        If ShoppingAlert Then
            Panel_EventReporter.EventBar(CheckLang("SHOPPING ALERT"), 1, 3, 500)
            Panel_EventReporter.EventBar(CheckLang("CHECK") & " " & CheckLang("EVENT REPORTER LOG"), 1, 3, 500)

            Dim v As String = ""
            ' The location line is written only when it differs from the previous message's
            ' location. For example, two items found at the same station one after the other give
            ' one station line and two item lines.
            For j = 0 To Ct_SBCB - 1
                If v <> ShoppingMessage2(j) Then
                    Panel_EventReporter.Event_Log.Items.Add(DateTime.Now.ToString("T") & ": " & ShoppingMessage2(j))
                End If
                Panel_EventReporter.Event_Log.Items.Add(DateTime.Now.ToString("T") & ": " & ShoppingMessage(j))
                ' Selecting the last entry keeps the log scrolled to the newest line.
                Panel_EventReporter.Event_Log.SelectedIndex = Panel_EventReporter.Event_Log.Items.Count - 1
                v = ShoppingMessage2(j)
            Next
        End If
    End Sub

    ''' <summary>
    ''' While EDMC is still processing, the method returns and leaves WaitForAPI as it is, so a
    ''' later call retries. WaitForAPI is turned off before the import so that only this pass runs
    ''' until the result is known.
    ''' </summary>
    Public Sub WaitForAPI_Shipdata()
        If EDMC.IsProcessing Then Exit Sub
        WaitForAPI.Enabled = False

        EXT_EDMC.EDMC_Import_ShipOutfit() 'reimports from EDMC if there are newer data in EDMC
        EXT_EDMC.Get_EDMC_Shipoutfit()
        ' Still set when the export shows another ship than the current one.
        Dim Mustfinish As Object = EDMC.APICheck
        If Mustfinish Then  'EDMC has to finish first
            WaitForAPI.Enabled = True
        Else
            If EveRep.Flight Then
                Panel_EventReporter.EventBar(CheckLang("SHIP DATA UPDATED"), 3, 0, 1000)
            End If
            If PanelState.Personal_Loaded Then
                If Panel_Personal.Visible Then
                    Panel_Personal.Show_Ship2()
                End If
            End If
        End If
    End Sub

    Public Sub Fuel_Monitor()
        ' Two bands of the maximum: below 30% but at least 15% gives the medium warning, and below
        ' 15% gives the low one. For example, with a maximum of 32, a level of 9 is medium (below
        ' 9.6 and at least 4.8) and 4 is low. A level of exactly 30% triggers neither.
        If CurrentShip.CurrentFuelCapacity < CurrentShip.MaxFuelCapacity * 0.3 And CurrentShip.CurrentFuelCapacity >= CurrentShip.MaxFuelCapacity * 0.15 Then
            FuelWarning_Med()
        End If

        If CurrentShip.CurrentFuelCapacity < CurrentShip.MaxFuelCapacity * 0.15 Then
            FuelWarning_Low()
        End If
    End Sub
    Public Sub FuelWarning_Low()
        ' Both warnings post only when EveRep.Warning is on. They differ only in the second
        ' EventBar argument (0 here, 1 in FuelWarning_Med).
        If EveRep.Warning = True Then Panel_EventReporter.EventBar(CheckLang("FUEL WARNING"), 0, 3, 1000)
    End Sub
    Public Sub FuelWarning_Med()
        If EveRep.Warning = True Then Panel_EventReporter.EventBar(CheckLang("FUEL WARNING"), 1, 3, 1000)
    End Sub

    Public Sub Relay_Sphere_Monitor()
        Dim Efficiency As Double

        'check player existing
        'check player relays
        'check relay updating or active
        'check player information sphere

        If _
            Player.Relay_Service = False Or
            Player.Relay_Update_Sphere = False Or
            Player.Relay_SSCenterID = 0 Or
            Current.StarID = 0 Or
            VELRELIN_start = True Or
            EDDB_Updating = True _
        Then
            Exit Sub
        End If

        Dim dist As Double = GetStarDistance(Current.StarID, Player.Relay_SSCenterID)
        ' The trade range is added to what is left of the sphere radius after the distance, and
        ' the result is taken as a fraction of the radius, rounded to 2 decimals and scaled to a
        ' percentage. For example, radius 100, distance 80 and range 20 give (100 - 80 + 20) / 100
        ' = 0.4, which is 40. The result is then clamped to 0–100.
        Efficiency = Math.Round((Player.InformationSphere_Radius - dist + Player.Trade_Range) / Player.InformationSphere_Radius, 2) * 100

        'report efficiency
        If Efficiency < 0 Then Efficiency = 0
        If Efficiency > 100 Then Efficiency = 100

        ' The efficiency message is posted only when the value is below 100.
        If Efficiency < 100 Then
            Panel_EventReporter.EventBar(CheckLang("TRADE EFFICIENCY BY " & Efficiency & "%"), 1, 2, 1000)
        End If

        'checkefficiency, update if necessary
        If Relay_Updating = False AndAlso Efficiency < Player.Relay_TradeEfficiencyThreshold Then
            ' The threshold check is skipped while Relay_Updating is set, so no second update
            ' starts while one is running.
            Panel_EventReporter.EventBar(CheckLang("LEAVING INFORMATION SPHERE"), 0, 2, 1000)
            'force update
            If Player.Relay_UpdateManagement = True And Player.Relay_Activated = True Then
                'report update reason
                If Config_File.RelayLimitedExtraction = True Then
                    ' Relay_ForceUpdate is set only when RelayLimitedExtraction is enabled in the
                    ' config. The update itself starts either way.
                    Relay_ForceUpdate = True
                End If
                Panel_EventReporter.EventBar(CheckLang("INITIALIZING NEW UPDATE"), 3, 2, 1000)

                ' The update runs on a delegate thread so the monitor returns without waiting.
                ' Then RelayTimer is started on whichever panel is active, Classic or Main.
                Dim updateAction As Action = AddressOf Check_NorriVan_Update
                updateAction.BeginInvoke(Nothing, Nothing)
                If ClassicUI Then
                    Panel_Classic.RelayTimer.Start()
                Else
                    Panel_MainUI.RelayTimer.Start()
                End If
            End If
        End If
    End Sub

End Module
