' Applies three journal events (material trades, refined mining and abandoned missions) to the
' program's shared state: the material cargo table, the docked market's record, player balances
' and the ship destination. Each handler first asks CheckNewEvent whether the entry is new and
' skips its work while VELRELIN_start is set, except that a material trade still runs during
' FinalLoadJD, and an abandoned mission is always finalized. Cargo materials live in Ar_CargoMats
' (rows 0 to AzCargoMats - 1), keyed by the column 2 name of the matching row in Ar_Materials
' (rows 1 to AzMaterials). UI panels are refreshed only after the shared state has changed.
Partial Module MD_Journal

#Region "Journal Events"
    Sub Event_MaterialTrade()
        If CheckNewEvent(Timestamp, False) = False And FinalLoadJD = False Then Exit Sub
        If VELRELIN_start = True And FinalLoadJD = False Then Exit Sub
        Dim TraderType As String = UCase(JEntry("TraderType"))
        Dim Paid = JEntry("Paid") 'Lost
        Dim Received = JEntry("Received") 'Gained
        ' A trade is only recorded while docked at a known market; otherwise nothing in this
        ' handler runs, including the event bar and the cargo panel refresh.
        If Current.MarketID <> 0 Then
            AddData_MarketData(Current.MarketID)
            ' Column 36 of the market record stores the trader type: 1 raw, 2 manufactured, 3
            ' encoded. The system's counter in column 22 is raised only when a market goes from 0
            ' to a type, so a second trade at the same market does not count it again.
            If TraderType = "RAW" And MarketData(36) <> 1 Then
                If MarketData(36) = 0 Then Ar_SystemContent(Current.StarID, 22) += 1
                MarketData(36) = 1
                DB_RegMarkets_ModEntry()
                Ar_DBRegMarkets(Current.MarketID, 36) = 1
            End If
            If TraderType = "MANUFACTURED" Then
                If MarketData(36) = 0 Then Ar_SystemContent(Current.StarID, 22) += 1
                MarketData(36) = 2
                DB_RegMarkets_ModEntry()
                Ar_DBRegMarkets(Current.MarketID, 36) = 2
            End If
            If TraderType = "ENCODED" Then
                If MarketData(36) = 0 Then Ar_SystemContent(Current.StarID, 22) += 1
                MarketData(36) = 3
                DB_RegMarkets_ModEntry()
                Ar_DBRegMarkets(Current.MarketID, 36) = 3
            End If
            If IsNothing(Paid) = False Then
                ' The journal name is translated, then mapped from its column 3 form to the column
                ' 2 form of Ar_Materials, because cargo rows are matched on that column 2 name.
                Dim Material As String = TranslateNames_EDtoVELRELIN(UCase(Paid("Material")))
                Dim Quantity As Integer = Paid("Quantity")
                Dim CargoID As Long = Cargo_FindGoodID(Material)
                For i1 = 1 To AzMaterials
                    If Material = UCase(Ar_Materials(i1, 3)) Then
                        Material = UCase(Ar_Materials(i1, 2))
                        Exit For
                    End If
                Next
                For i1 = 0 To AzCargoMats - 1
                    If Material = Ar_CargoMats(i1, 2) Then
                        ' If the paid amount uses up the stock, the row is removed. For example,
                        ' holding 3 and paying 5 gives -2, so the row goes, while holding 10 and
                        ' paying 4 leaves 6.
                        If Ar_CargoMats(i1, 3) - Quantity <= 0 Then
                            ' The row is marked with 9999 in column 1 and the table is sorted on
                            ' that column; trimming the array by one row then relies on the marked
                            ' row sorting last.
                            Ar_CargoMats(i1, 1) = 9999
                            If AzCargoMats > 1 Then
                                ArrSort(1, Ar_CargoMats, AzCargoMats - 1)
                            End If
                            AzCargoMats -= 1
                            ' When the last row is removed, the table is reset to a single empty
                            ' row, because its size is kept as AzCargoMats - 1 and cannot go below
                            ' zero.
                            If AzCargoMats < 1 Then
                                ReDim Ar_CargoMats(0, 5)
                            Else
                                ReDimEx(Ar_CargoMats, AzCargoMats - 1, 5)
                            End If
                        Else
                            Ar_CargoMats(i1, 3) -= Quantity
                        End If
                        Exit For
                    End If
                Next
            End If
            If IsNothing(Received) = False Then
                Dim RegisterNewEntry As Boolean = False
                Dim Material As String = TranslateNames_EDtoVELRELIN(UCase(Received("Material")))
                Dim Quantity As Integer = Received("Quantity")
                Dim CargoID As Long = Cargo_FindGoodID(Material)
                For i1 = 1 To AzMaterials
                    If Material = UCase(Ar_Materials(i1, 3)) Then
                        Material = UCase(Ar_Materials(i1, 2))
                        Exit For
                    End If
                Next
                For i1 = 0 To AzCargoMats - 1
                    If Material = Ar_CargoMats(i1, 2) Then
                        Ar_CargoMats(i1, 3) += Quantity
                        RegisterNewEntry = True
                        Exit For
                    End If
                Next
                ' A material not yet held gets a new row copied from Ar_Materials columns 1, 2, 4
                ' and 5. If the name is not found there either, the received amount is dropped.
                If RegisterNewEntry = False Then
                    For i1 = 1 To AzMaterials
                        If Material = UCase(Ar_Materials(i1, 2)) Then
                            AzCargoMats += 1
                            ' The first entry replaces the placeholder row with ReDim; later
                            ' entries grow the table with ReDimEx, which keeps the existing rows.
                            If AzCargoMats = 1 Then
                                ReDim Ar_CargoMats(AzCargoMats - 1, 5)
                            Else
                                ReDimEx(Ar_CargoMats, AzCargoMats - 1, 5)
                            End If
                            Ar_CargoMats(AzCargoMats - 1, 1) = Ar_Materials(i1, 1)
                            Ar_CargoMats(AzCargoMats - 1, 2) = UCase(Ar_Materials(i1, 2))
                            Ar_CargoMats(AzCargoMats - 1, 3) = Quantity
                            Ar_CargoMats(AzCargoMats - 1, 4) = UCase(Ar_Materials(i1, 4))
                            Ar_CargoMats(AzCargoMats - 1, 5) = UCase(Ar_Materials(i1, 5))
                            Exit For
                        End If
                    Next
                End If
            End If
            If EveRep.Cargo = True Then Panel_EventReporter.EventBar(CheckLang("MATERIALS TRADED"), 3, 2, 1000)
            If Show_Cargo = True Then
                Panel_Cargo.Filter_MATERIAL()
                Panel_Cargo.Show_MATERIAL()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Only reports the event; cargo contents are not changed here.
    ''' </summary>
    Sub Event_MiningRefined()
        If CheckNewEvent(Timestamp, False) = False Then Exit Sub
        If VELRELIN_start = True Then Exit Sub
        If EveRep.Cargo = True Then Panel_EventReporter.EventBar(CheckLang("CARGO LOADED"), 3, 2, 1000)
    End Sub
    Sub Event_MissionAbandoned()
        If CheckNewEvent(Timestamp, False) = False Then Exit Sub
        Dim Title As String = UCase(JEntry("Name"))
        Dim ID As String = JEntry("MissionID")
        Dim Fine As Decimal = JEntry("Fine")
        Player.SessionFailed += 1
        ' The mission is finalized before the startup check, so missions abandoned during startup
        ' are removed too, while the destination, panels and fine handling below are skipped.
        MC_Finialize_Mission(ID, False, True)
        If VELRELIN_start = False Then
            ' The destination goes to the first remaining mission if mission targeting is on and
            ' no exploration is active. Otherwise it falls back to a trade route when one is
            ' enabled, or to manual mode with the destination cleared.
            If ShipDestination.Filter.Missions = True And Player.ExplorationActive = False Then
                If AzMissions > 0 Then
                    ShipDestination.Mode.Mission = True
                    ShipDestination.Set_Destination_Mission(1)
                Else
                    If ShipDestination.Enabled = True Then
                        ShipDestination.Mode.Trade = True
                        ShipDestination.Set_Destination_Trade()
                    Else
                        ShipDestination.Mode.Manual = True
                        ShipDestination.Clear_Destination()
                    End If
                End If
            Else
                If ShipDestination.Enabled = True Then
                    ShipDestination.Mode.Trade = True
                    ShipDestination.Set_Destination_Trade()
                Else
                    ShipDestination.Mode.Manual = True
                    ShipDestination.Clear_Destination()
                End If
            End If

            If ClassicUI = True Then
                Panel_Classic.Check_Missions_ClassicUI()
            Else
                Panel_MainUI.Check_Missions_IconUI()
            End If
            If PanelState.Missions_Loaded = True Then
                Panel_Missions.Sort_Missions()
                Panel_Missions.Show_Missions()
            End If
            If EveRep.Missions = True Then Panel_EventReporter.EventBar(CheckLang("MISSION") & " " & CheckLang("ABORTED"), 3, 2, 1000)
            ' The fine is taken off the total, mission and session balances alike, so the three
            ' figures stay consistent.
            Player.BalanceTotal -= Fine
            Player.BalanceMission -= Fine
            Session_Mission -= Fine
        End If
    End Sub
#End Region

End Module
