' Handles one group of game journal events, with one sub per event type, each reading its fields
' from the shared current entry JEntry. Each sub acts only when CheckNewEvent accepts the entry's
' Timestamp, except that two of them also run while FinalLoadJD is set. Sale and reward events add
' the amount to the commander's total balance and post it to a category balance and a session
' counter. Organic analyse scans rewrite the stored biological signal text for the current body in
' the cartography array, its database row, the FSS signal list and the active exploration record.
' The remaining handlers adjust material counts, ship names and shipyard reserve flags, and report
' to the event panel when the matching EveRep option is on.
Imports System.Data.SQLite

Imports TradeDangerous
Imports Newtonsoft.Json


Partial Module MD_Journal
#Region "Variables"
#End Region

#Region "EDJournal Variables"
#End Region

#Region "ED Journal Events"

    Public Sub Event_ScanOrganic()
        ' Only new events count, and nothing runs during VELRELIN startup.
        If CheckNewEvent(Timestamp, False) = True And MD_VELRELIN_Vars.VELRELIN_start = False Then

            ' The body number arrives via CStr and is converted implicitly to Integer, so the
            ' comparison with column 23 of the carto array below is numeric.
            Dim ID As Integer = CStr(JEntry("Body"))
            Dim SysAddress As Long = Convert.ToInt64(CStr(JEntry("SystemAddress")))
            Dim Scantype As String = JEntry("ScanType")
            Dim Genus As String = JEntry("Genus_Localised")
            Dim Species As String = JEntry("Species_Localised")
            Dim [Variant] As String = JEntry("Variant_Localised")

            Dim lnFind As Boolean
            Dim ExploreData As Object
            Dim lnData() As String = {}

            If Scantype.Contains("Analyse") = True Then

                'SAVE TEMP NAME
                MD_VELRELIN_Vars.BodyNameOld = MD_VELRELIN_Vars.Current.BodyName

                'CARTOGRAPHY------------------------------------------------------------------------------
                If MD_VELRELIN_Vars.EveRep.Scan = True Then
                    Panel_EventReporter.EventBar(CheckLang("BIOLOGICAL") & " " & CheckLang("IDENTIFICATION"), 3, 0, 1000)
                    Panel_EventReporter.EventBar([Variant], 3, 0, 1000)
                End If

                ' The search runs from the newest row down to row 1, and the first row matching
                ' both the current star name and the body ID is the only one updated.
                For arn As Integer = MD_VELRELIN_Vars.AzCartoBodies To 1 Step -1
                    If MD_VELRELIN_Vars.Ar_CartoBodies(arn, 2).ToString = MD_VELRELIN_Vars.Current.StarName And MD_VELRELIN_Vars.Ar_CartoBodies(arn, 23) = ID Then

                        ' This call comes before the Replace because the next lines read and write
                        ' CartoBodyData(33). Replace swaps every occurrence of the genus text, so
                        ' if column 33 held "Bacterium" with Genus "Bacterium" and Variant
                        ' "Bacterium Aurasus - Teal", it becomes "Bacterium Aurasus - Teal".
                        MD_SQLite_Database_Access.AddData_CartoBodyData(arn)
                        'replace pure scan type with scantype/scanvariant_localized
                        MD_VELRELIN_Vars.CartoBodyData(33) = Replace(MD_VELRELIN_Vars.CartoBodyData(33), Genus, [Variant])
                        ' The array cell is kept equal to CartoBodyData(33) so the in-memory table
                        ' matches what DB_CartoBodies_ModEntry writes to the database.
                        MD_VELRELIN_Vars.Ar_CartoBodies(arn, 33) = MD_VELRELIN_Vars.CartoBodyData(33)

                        'WRITE TEMP NAME
                        MD_VELRELIN_Vars.BodyNameOld = MD_VELRELIN_Vars.Current.BodyName
                        MD_SQLite_Database_Access.DB_CartoBodies_ModEntry()

                        'update fsssignals
                        If FSSSignals.Count > 0 AndAlso CInt(FSSSignals(FSSSignals.Count - 1).Terraformable) <> MD_VELRELIN_Vars.Current.StarID Then
                            FSSSignals.Clear()
                            FSSSignals.Add(New CartoInfoClass)
                            FSSSignals(FSSSignals.Count - 1).BodyName = MD_VELRELIN_Vars.Current.BodyName
                            FSSSignals(FSSSignals.Count - 1).Terraformable = MD_VELRELIN_Vars.Current.StarID
                        End If
                        ' Only the first entry whose BodyName equals the current body gets the new
                        ' signal text. If the list is empty or has no such body, nothing is
                        ' written.
                        For i As Integer = 0 To FSSSignals.Count - 1
                            If FSSSignals(i).BodyName = MD_VELRELIN_Vars.Current.BodyName Then
                                FSSSignals(i).Signals = MD_VELRELIN_Vars.CartoBodyData(33)
                                Exit For
                            End If
                        Next

                        Exit For
                    End If
                Next

                'EXPLORATION------------------------------------------------------------------------------
                If MD_VELRELIN_Vars.Player.ExplorationActive = True Then

                    ' The exploration table is scanned from its last row down to find the row
                    ' whose column 2 is the current StarID. That row's columns 1 to UBound are
                    ' copied into the shared ExploreData, and column 18 is split into its
                    ' newline-separated lines.
                    ExploreData = Get_ExplorationData(MD_VELRELIN_Vars.Player.ExplorationName)
                    For en As Integer = UBound(ExploreData) To 1 Step -1

                        If ExploreData(en, 2) = MD_VELRELIN_Vars.Current.StarID Then

                            For e As Integer = 1 To UBound(MD_VELRELIN_Vars.ExploreData)
                                MD_VELRELIN_Vars.ExploreData(e) = ExploreData(en, e)
                            Next
                            lnData = MD_VELRELIN_Vars.ExploreData(18).ToString.Split({Environment.NewLine}, StringSplitOptions.None)
                            Exit For
                        End If
                    Next

                    ' lnData stays an empty array only when no row matched, so the sub ends
                    ' without a database write. A matched row with empty column 18 still yields
                    ' one empty line and continues.
                    If lnData.Length = 0 Then Exit Sub
                    MD_VELRELIN_Vars.ExploreData(18) = ""
                    ' Column 18 is rebuilt line by line. lnFind turns on at a line containing
                    ' "BodyName:" and stays on until the first line, possibly the same one, that
                    ' contains the genus. Only that line gets the variant text, so genus entries
                    ' listed under other bodies are left alone.
                    For arn As Integer = 0 To lnData.Length - 1
                        If IsNothing(lnData(arn)) = False Then
                            If lnData(arn).Contains(MD_VELRELIN_Vars.Current.BodyName & ":") Then lnFind = True
                            If lnFind = True Then
                                If lnData(arn).Contains(Genus) = True Then
                                    'replace pure scan type with scantype/scanvariant_localized
                                    lnData(arn) = Replace(lnData(arn), Genus, [Variant])
                                    lnFind = False
                                End If
                            End If
                            ' While the rebuilt text is still empty, a line is assigned without a
                            ' leading newline, so leading empty lines are not kept.
                            If MD_VELRELIN_Vars.ExploreData(18) = "" Then
                                MD_VELRELIN_Vars.ExploreData(18) = lnData(arn)
                            Else
                                MD_VELRELIN_Vars.ExploreData(18) &= Environment.NewLine & lnData(arn)
                            End If
                        End If
                    Next

                    ' This writes the rebuilt ExploreData back to the database and is reached only
                    ' when an exploration run is active and a matching row was found.
                    MD_SQLite_Database_Access.DB_Exploration_ModEntry()
                End If

            End If

        End If
    End Sub

    ''' <summary>
    ''' Unlike most handlers here, this one also runs during FinalLoadJD. It subtracts the journal
    ''' Count from the stock in column 3 of the first material whose column 1 equals the looked-up
    ''' good ID, and clamps the result at zero. For example, a stock of 2 with a Count of 5 becomes
    ''' 0.
    ''' </summary>
    Public Sub Event_ScientificResearch()
        If CheckNewEvent(Timestamp, False) = True Or MD_VELRELIN_Vars.FinalLoadJD = True Then
            Try
                Dim cc As Integer = JEntry("Count")
                Dim gId As Object = Cargo_FindGoodID(TranslateNames_EDtoVELRELIN(UCase(JEntry("Name"))))

                ' The material array is walked from index 0 to AzCargoMats - 1, unlike the 1-based
                ' loops over the other tables in this module.
                For ce As Integer = 0 To MD_VELRELIN_Vars.AzCargoMats - 1
                    If MD_VELRELIN_Vars.Ar_CargoMats(ce, 1) = gId Then
                        MD_VELRELIN_Vars.Ar_CargoMats(ce, 3) -= cc
                        If MD_VELRELIN_Vars.Ar_CargoMats(ce, 3) <= 0 Then
                            MD_VELRELIN_Vars.Ar_CargoMats(ce, 3) = 0
                        End If
                        Exit For
                    End If
                Next

                'SHOW MODIFIED MATS
                If MD_VELRELIN_Vars.VELRELIN_start = False Then
                    ' The cargo panel is refiltered and redrawn only outside startup, so a bulk
                    ' load does not refresh it once per event.
                    Panel_Cargo.Filter_MATERIAL()
                    Panel_Cargo.Show_MATERIAL()
                End If
            Catch ex As Exception
                ' The message box appears only for the first failure. The flag is set after it, so
                ' later failures of this event are silent.
                If ErrorReported_ScientificResearch = False Then
                    MsgBox("The last game event caused VELRELIN to produce an error!" & vbCrLf &
                           vbCrLf &
                           "Please create an error report (OPTIONS PANEL > Report A Bug), attach the ErrorReportFiles.7z and send it to me." & vbCrLf &
                           vbCrLf &
                           "THANKS FOR YOUR HELP!",
                           MsgBoxStyle.Information + MsgBoxStyle.MsgBoxSetForeground,
                           "ERROR DETECTED")
                End If
                ErrorReported_ScientificResearch = True
            End Try
        End If
    End Sub

    ''' <summary>
    ''' The reward is added to the total balance, the mission balance and the session mission
    ''' counter. This handler also runs during FinalLoadJD.
    ''' </summary>
    Public Sub Event_SearchAndRescue()
        If CheckNewEvent(Timestamp, False) = True Or MD_VELRELIN_Vars.FinalLoadJD = True Then

            Dim gn As String = TranslateNames_EDtoVELRELIN(UCase(JEntry("Name")))
            Dim ic As Integer = JEntry("Count")
            Dim br As Decimal = JEntry("Reward")

            'EVENT REPORTER
            If MD_VELRELIN_Vars.EveRep.Cargo = True Then Panel_EventReporter.EventBar(CheckLang("CARGO UNLOADED"), 3, 2, 1000)

            MD_VELRELIN_Vars.Player.BalanceTotal += br
            MD_VELRELIN_Vars.Player.BalanceMission += br
            MD_VELRELIN_Vars.Session_Mission += br

        End If
    End Sub

    ''' <summary>
    ''' TotalSell raises the total balance and lowers the restock balance and session restock
    ''' counter by the same amount. For example, a TotalSell of 300 adds 300 to BalanceTotal and
    ''' subtracts 300 from BalanceRestock.
    ''' </summary>
    Public Sub Event_SellDrones()
        If CheckNewEvent(Timestamp, False) = True Then

            Dim DroneCount As Integer = JEntry("Count")
            Dim DroneTotal As Decimal = JEntry("TotalSell")

            MD_VELRELIN_Vars.Player.BalanceTotal += DroneTotal
            MD_VELRELIN_Vars.Player.BalanceRestock -= DroneTotal
            MD_VELRELIN_Vars.Session_Restock -= DroneTotal

            If MD_VELRELIN_Vars.EveRep.SellItems = True Then
                ' A count of 1 or less, including 0, uses the singular label.
                If DroneCount > 1 Then
                    Panel_EventReporter.EventBar(DroneCount & " " & CheckLang("DRONES SOLD"), 3, 0, 1000)
                Else
                    Panel_EventReporter.EventBar(DroneCount & " " & CheckLang("DRONE SOLD"), 3, 0, 1000)
                End If
            End If

        End If
    End Sub

    ''' <summary>
    ''' The credits earned raise the total and exploration balances. Player.ExplorationData, the
    ''' value of held data, drops by the same amount and is clamped at zero, so holding 500,000 and
    ''' selling for 600,000 leaves 0.
    ''' </summary>
    Public Sub Event_SellExplorationData()
        If CheckNewEvent(Timestamp, False) = True Then

            Dim Ba As Decimal = JEntry("BaseValue")
            Dim Bo As Decimal = JEntry("Bonus")
            Dim Tt As Decimal = JEntry("TotalEarnings")

            MD_VELRELIN_Vars.Player.BalanceTotal += Tt
            MD_VELRELIN_Vars.Player.BalanceExplore += Tt
            MD_VELRELIN_Vars.Session_Exploration += Tt

            MD_VELRELIN_Vars.Player.ExplorationData -= Tt
            If MD_VELRELIN_Vars.Player.ExplorationData < 0 Then MD_VELRELIN_Vars.Player.ExplorationData = 0

            If MD_VELRELIN_Vars.PanelState.Cartography_Loaded = True Then
                ' The label is updated only when the cartography panel is loaded. The format
                ' "#,##0" shows 1234567 as 1,234,567.
                Panel_Cartography.TXT_ExploreDataValue.Text = CheckLang("SELL PRICE") & ": " & Format(MD_VELRELIN_Vars.Player.ExplorationData, "#,##0") & " CR."
            End If

            If MD_VELRELIN_Vars.EveRep.SellItems = True Then Panel_EventReporter.EventBar(CheckLang("EXPLORATION DATA SOLD"), 3, 2, 1000)

        End If
    End Sub

    Public Sub Event_SellShipOnRebuy()
        If CheckNewEvent(Timestamp, False) = True Then

            Dim ShipName As String = UCase(JEntry("ShipType"))
            Dim SysName As String = UCase(JEntry("System"))
            Dim SystemID As Long
            Dim ShipMarketName As String
            Dim Price As Decimal = JEntry("ShipPrice")

            'EVENT REPORTER
            If MD_VELRELIN_Vars.EveRep.SellItems = True Then Panel_EventReporter.EventBar(CheckLang("OLD SHIP SOLD"), 3, 0, 1000)

            ' An empty system name falls back to the current star, and otherwise the star ID is
            ' looked up by name.
            If SysName = "" Then
                SystemID = MD_VELRELIN_Vars.Current.StarID
            Else
                SystemID = Stars_FindID(SysName, 0)
            End If

            ' The sold ship's type, found by the journal's ship type name.
            Dim SellTypeID As Long = -1
            ' Column 6 of the ship table is matched against the uppercase journal ship type, and
            ' column 1 of the first match gives the type ID used as a bit position below.
            For i = 1 To MD_VELRELIN_Vars.AzShips
                If MD_VELRELIN_Vars.Ar_DBShips(i, 6) = ShipName Then SellTypeID = MD_VELRELIN_Vars.Ar_DBShips(i, 1) : Exit For
            Next i

            'REMOVE SHIP FROM RESERVE TABLE
            If IsNothing(MD_VELRELIN_Vars.Ar_StationBubble) = False Then
                For r As Integer = 0 To MD_VELRELIN_Vars.Ar_StationBubble.Count - 1
                    Dim lcStationID As Integer = MD_VELRELIN_Vars.Ar_StationBubble(r)

                    ' Column 21 of a market row is treated as a bit set of reserve ship types. For
                    ' a value of 10 and a type ID of 3, 10 >= 8 and 10 And 8 is nonzero, so the
                    ' subtraction clears that bit and leaves 2. Only the first station in the
                    ' bubble list that matches is changed and saved.
                    If SystemID = MD_VELRELIN_Vars.Ar_DBRegMarkets(lcStationID, 3) _
                    And MD_VELRELIN_Vars.Ar_DBRegMarkets(lcStationID, 21) >= 2 ^ SellTypeID _
                    AndAlso (Val(MD_VELRELIN_Vars.Ar_DBRegMarkets(lcStationID, 21)) And 2 ^ SellTypeID) Then

                        MD_VELRELIN_Vars.Ar_DBRegMarkets(lcStationID, 21) -= 2 ^ SellTypeID

                        ' AddData_MarketData is called for the station before
                        ' DB_RegMarkets_ModEntry, the same load-then-save order used for the carto
                        ' and exploration writes.
                        MD_SQLite_Database_Access.AddData_MarketData(lcStationID)
                        MD_SQLite_Database_Access.DB_RegMarkets_ModEntry()
                        Exit For
                    End If
                Next
            End If

            ' Spaces, hyphens and dots are stripped so the journal type can be found as a
            ' substring of the normalised display names in column 2. "ASP" is contained in both
            ' "ASPEXPLORER" and "ASPSCOUT", and the earlier row in the table wins.
            ShipMarketName = Replace(Replace(Replace(ShipName, " ", ""), "-", ""), ".", "")

            'EVENT REPORTER
            For n As Long = 1 To MD_VELRELIN_Vars.AzShips
                If UCase(Replace(Replace(Replace(MD_VELRELIN_Vars.Ar_DBShips(n, 2), " ", ""), "-", ""), ".", "")).Contains(ShipMarketName) Then
                    If MD_VELRELIN_Vars.EveRep.SellItems = True Then Panel_EventReporter.EventBar(MD_VELRELIN_Vars.CL_Type & ": " & MD_VELRELIN_Vars.Ar_DBShips(n, 2), 3, 0, 1000)
                    Exit For
                End If
            Next

            'BALANCE
            MD_VELRELIN_Vars.Player.BalanceTotal += Price
            ' The sale price raises the total balance and lowers the shipyard balance and session
            ' counter.
            MD_VELRELIN_Vars.Player.BalanceShipyard -= Price
            MD_VELRELIN_Vars.Session_Shipyard -= Price

        End If
    End Sub

    Public Sub Event_SellMicroResources()
        If CheckNewEvent(Timestamp, False) = True Then

            'COMMANDER
            Dim Price As Decimal = JEntry("Price")

            'BALANCE
            MD_VELRELIN_Vars.Player.BalanceTotal += Price
            ' This is the gear pattern shared with SellSuit and SellWeapon: the price is added to
            ' the total and subtracted from the gear balance and session gear counter.
            MD_VELRELIN_Vars.Player.BalanceGear -= Price
            MD_VELRELIN_Vars.Session_Gear -= Price

        End If
    End Sub

    Public Sub Event_SellOrganicData()
        If CheckNewEvent(Timestamp, False) = True Then

            'DATA SCAN
            Dim Sample As Object = JEntry("BioData")
            ' BioData is read late-bound. Each element's Price is added to the total, trade and
            ' session trade figures, and a missing list adds nothing.
            If IsNothing(Sample) = False Then '- OMIT EMPTY RECORDS
                For n As Integer = 0 To Sample.count - 1
                    Dim Price As Decimal = Sample(n)("Price")
                    'COMMANDER'S BALANCE
                    MD_VELRELIN_Vars.Player.BalanceTotal += Price
                    MD_VELRELIN_Vars.Player.BalanceTrade += Price
                    MD_VELRELIN_Vars.Session_Trade += Price
                Next
            End If

        End If
    End Sub

    Public Sub Event_SellSuit()
        If CheckNewEvent(Timestamp, False) = True Then

            'COMMANDER
            Dim Price As Decimal = JEntry("Price")

            'BALANCE
            MD_VELRELIN_Vars.Player.BalanceTotal += Price
            ' Same gear bookkeeping as for micro-resource sales.
            MD_VELRELIN_Vars.Player.BalanceGear -= Price
            MD_VELRELIN_Vars.Session_Gear -= Price

        End If
    End Sub

    Public Sub Event_SellWeapon()
        If CheckNewEvent(Timestamp, False) = True Then

            'COMMANDER
            Dim Price As Decimal = JEntry("Price")

            'BALANCE
            MD_VELRELIN_Vars.Player.BalanceTotal += Price
            ' Same gear bookkeeping as for micro-resource and suit sales.
            MD_VELRELIN_Vars.Player.BalanceGear -= Price
            MD_VELRELIN_Vars.Session_Gear -= Price

        End If
    End Sub

    Public Sub Event_SetUserShipName()
        If CheckNewEvent(Timestamp, False) = True Then

            Dim SA As Long = Convert.ToInt64(JEntry("ShipID"))
            Dim SN As String = UCase(JEntry("UserShipName"))
            Dim SV As String = UCase(JEntry("UserShipId"))

            ' All three ship fields are set before Update_ShipData_Json and UpdatePlayerShip(0)
            ' are called, so both calls see the new uppercase name and ident.
            MD_VELRELIN_Vars.CurrentShip.ShipName = SN
            MD_VELRELIN_Vars.CurrentShip.ShipID = SA
            MD_VELRELIN_Vars.CurrentShip.ShipIdent = SV
            MD_Player_Data.Update_ShipData_Json()
            MD_VELRELIN_Subs.UpdatePlayerShip(0)

        End If
    End Sub

    Public Sub Event_ShieldState()
        If CheckNewEvent(Timestamp, False) = True Then

            ' A raised shield is reported under the Flight option and a dropped one under the
            ' Warning option, so each can be switched off on its own.
            If JEntry("ShieldsUp") = True Then
                If MD_VELRELIN_Vars.EveRep.Flight = True Then
                    Panel_EventReporter.EventBar(CheckLang("SHIELDS RESTORED"), 2, 0, 100)
                End If
            Else
                If MD_VELRELIN_Vars.EveRep.Warning = True Then
                    Panel_EventReporter.EventBar(CheckLang("SHIELDS DOWN"), 0, 3, 100)
                End If
            End If

        End If
    End Sub

    Public Sub Event_Shipyard()
        If CheckNewEvent(Timestamp, False) = True Then
            ' The shipyard file is not reread during startup or journal processing, or once
            ' Shipyard_Updated is already set.
            If MD_VELRELIN_Vars.VELRELIN_start = True Or MD_VELRELIN_Vars.ProcessJournals = True Then Exit Sub
            If MD_VELRELIN_Vars.Shipyard_Updated = True Then Exit Sub
            Scan_Elite.Shipyard_ReadFile()
            Panel_EventReporter.EventBar(MD_VELRELIN_Vars.CL_Shipyard & " " & CheckLang("UPDATED"), 3, 0, 1000)
        End If
    End Sub

#End Region

End Module
