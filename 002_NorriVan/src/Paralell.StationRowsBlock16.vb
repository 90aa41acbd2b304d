''' <summary>
''' Refreshes one slice of the station-market table Ar_DBRegMarkets from the raw station record
''' strings in Files.StationStr; the slice is numbered 16 in a set of blocks that share Interlocked
''' counters. A row is refreshed only when the record's updated_at is newer than the value stored in
''' column 34. That row is copied into this block's own row of Files.Mdata, where the service flags,
''' economies, faction, states, player-ship bitmask, rare and prohibited commodities are rewritten,
''' and it is then copied back. Files.PP_Stations_BlockReady(16) is cleared on entry and set on exit
''' so callers can tell when the block has finished.
''' </summary>
Module Paralell

    Sub C32_Station_Block16()
        Dim I, J As Integer
        Dim Item As String
        Dim TestName As String
        Dim SearchName As String
        Dim NewName As String
        Dim SearchStr As String
        Dim TStr As String
        Dim TStartDate As Date
        Dim TEndDate As Date
        Dim TElaspedTime As TimeSpan
        Dim Temp1 As Integer
        Dim Temp2 As Integer
        Dim TStr1 As String
        Dim TStr2 As String
        Dim s() As String
        Dim UpdatedAt As Integer
        Dim ProcID As Integer
        Dim ProcBlock As Integer
        Dim StartBlock As Integer
        Dim B1 As Boolean
        Dim B2 As Boolean
        Dim B3 As Boolean
        Dim B4 As Boolean
        Dim B5 As Boolean
        Dim B6 As Boolean
        Dim B7 As Boolean
        Dim B16 As Boolean
        Dim B17 As Boolean
        Dim GrabID As Integer

        ' ProcID selects this block's slot in every per-block array (PP_Stations_BlockReady,
        ' NoUpdate, Mdata) and fixes its row range.
        ProcID = 16

        Files.PP_Stations_BlockReady(ProcID) = False

        ' The block numbered UsedCPUCores is the last one and runs to AzDBRegMarkets, so it picks
        ' up any rows left after the BR-sized blocks; every other block ends at BR * 16.
        If UsedCPUCores = ProcID Then
            ProcBlock = AzDBRegMarkets
        Else
            ProcBlock = BR * ProcID
        End If

        ' Example: with BR = 100 this block starts at row 1501 and, unless it is the last block,
        ' ends at row 1600.
        StartBlock = BR * (ProcID - 1) + 1

        For I = StartBlock To ProcBlock

            TStartDate = Now()

            ' Table rows are one-based but StationStr is indexed from zero, hence I - 1. A Nothing
            ' entry leaves the row untouched.
            Item = Files.StationStr(I - 1)

            If IsNothing(Item) = False Then
                Files.NoUpdate(ProcID) = False

                GrabID = Ar_DBRegMarkets(I, 34)
                UpdatedAt = Files.GetSystem("updated_at", 0, Item, False, "")
                ' Column 34 holds the last updated_at applied to the row. A stored value that is
                ' equal or greater means the record is not newer, so the row is skipped. Otherwise
                ' the new value is stored at once, before the row copy below picks it up.
                If GrabID >= UpdatedAt Then
                    Files.NoUpdate(ProcID) = True
                Else
                    Ar_DBRegMarkets(I, 34) = UpdatedAt
                End If

                ' Load records for current ID from DBRegMarkets into data array

                If Files.NoUpdate(ProcID) = False Then

                    ' The whole row is copied, so fields that are not rewritten below keep their
                    ' current values when Mdata is copied back.
                    For J = 1 To UBound(Ar_DBRegMarkets, 2)
                        Files.Mdata(ProcID, J) = Ar_DBRegMarkets(I, J)
                    Next J

                    ' DoUpdate is set here but not cleared, so it only records that some row was
                    ' refreshed.
                    Files.DoUpdate = True

                    Files.Mdata(ProcID, 28) = Files.GetSystem("government""", "", Item, False, "")
                    Files.Mdata(ProcID, 6) = CInt(Files.GetSystem("allegiance", 0, Item, False, ""))

                    ' The station type in column 12 is read only while it is still 0, so a type
                    ' that is already set is kept.
                    If Files.Mdata(ProcID, 12) = 0 Then
                        Files.Mdata(ProcID, 12) = CInt(Files.GetSystem("type", 0, Item, False, ""))
                    End If

                    ' With its quotes stripped, the string converts implicitly to Boolean. Each
                    ' service flag is stored as 1 or 0 in its own column: 18 here, then 13, 15,
                    ' 14, 36, 35 and 31.
                    B1 = Replace(Files.GetSystem("has_blackmarket", False, Item, False, ""), """", "")
                    If B1 = True Then
                        Files.Mdata(ProcID, 18) = 1
                    Else
                        Files.Mdata(ProcID, 18) = 0
                    End If

                    B2 = Replace(Files.GetSystem("has_refuel", False, Item, False, ""), """", "")
                    If B2 = True Then
                        Files.Mdata(ProcID, 13) = 1
                    Else
                        Files.Mdata(ProcID, 13) = 0
                    End If

                    B4 = Replace(Files.GetSystem("has_rearm", False, Item, False, ""), """", "")
                    If B4 = True Then
                        Files.Mdata(ProcID, 15) = 1
                    Else
                        Files.Mdata(ProcID, 15) = 0
                    End If

                    B5 = Replace(Files.GetSystem("has_repair", False, Item, False, ""), """", "")
                    If B5 = True Then
                        Files.Mdata(ProcID, 14) = 1
                    Else
                        Files.Mdata(ProcID, 14) = 0
                    End If

                    B16 = Replace(Files.GetSystem("has_material_trader", False, Item, False, ""), """", "")
                    If B16 = True Then
                        Files.Mdata(ProcID, 36) = 1
                    Else
                        Files.Mdata(ProcID, 36) = 0
                    End If

                    B17 = Replace(Files.GetSystem("has_technology_broker", False, Item, False, ""), """", "")
                    If B17 = True Then
                        Files.Mdata(ProcID, 35) = 1
                    Else
                        Files.Mdata(ProcID, 35) = 0
                    End If

                    B3 = Replace(Files.GetSystem("has_interstellar_factors", False, Item, False, ""), """", "")
                    If B3 = True Then
                        Files.Mdata(ProcID, 31) = 1
                    Else
                        Files.Mdata(ProcID, 31) = 0
                    End If

                    B6 = Replace(Files.GetSystem("has_outfitting", False, Item, False, ""), """", "")
                    If B6 = True Then
                        Files.Mdata(ProcID, 16) = 1

                        ' Parse outfitting for modules

                        SearchStr = "selling_modules"
                        ' Skips the key plus three characters to reach the first list item. For
                        ' selling_modules":[1,2], Temp1 lands on the 1 and Temp2 is one past the
                        ' ], so TStr becomes 1,2.
                        Temp1 = InStr(Item, SearchStr) + Len(SearchStr) + 3
                        Temp2 = InStr(Mid(Item, Temp1), "]") + Temp1

                        TStr = Mid(Item, Temp1, Temp2 - Temp1 - 1)
                        ' An empty module list clears the outfitting flag even though
                        ' has_outfitting was true.
                        If TStr = "" Then
                            Files.Mdata(ProcID, 16) = 0
                            Files.Mdata(ProcID, 39) = ""
                        Else
                            Files.Mdata(ProcID, 16) = 1
                            Files.Mdata(ProcID, 39) = TStr
                        End If
                    Else
                        Files.Mdata(ProcID, 16) = 0
                        Files.Mdata(ProcID, 39) = ""
                    End If

                    B7 = Replace(Files.GetSystem("has_shipyard", False, Item, False, ""), """", "")
                    If B7 = True Then
                        Files.Mdata(ProcID, 17) = 1
                        ' Column 21 takes selling_ships as a Long; a station without a shipyard
                        ' gets 0.
                        Files.Mdata(ProcID, 21) = CLng(Files.GetSystem("selling_ships", CLng(0), Item, False, ""))
                    Else
                        Files.Mdata(ProcID, 17) = 0
                        Files.Mdata(ProcID, 21) = 0
                    End If

                    ' Parse Primary and secondary economy

                    SearchStr = "economies"
                    Temp1 = InStr(Item, SearchStr) + Len(SearchStr) + 3
                    ' Here Temp2 sits on the ] itself, so the length Temp2 - Temp1 covers just the
                    ' list contents. For economies":["4","2"], columns 7 and 8 become 4 and 2.
                    Temp2 = InStr(Mid(Item, Temp1), "]") - 1 + Temp1

                    ' Quotes are stripped so each entry converts with CInt. A list with a single
                    ' entry leaves the secondary economy at 0.
                    TStr1 = Replace(Mid(Item, Temp1, Temp2 - Temp1), """", "")
                    If IsNothing(TStr1) = False Then
                        s = TStr1.Split(New Char() {","c})
                        If s(0) = "" Then
                            TStr1 = "0"
                            TStr2 = "0"
                        Else
                            TStr1 = s(0)
                            If s.Length > 1 Then TStr2 = s(1) Else TStr2 = "0"
                        End If
                    Else
                        TStr1 = "0"
                        TStr2 = "0"
                    End If

                    Files.Mdata(ProcID, 7) = CInt(TStr1)
                    Files.Mdata(ProcID, 8) = CInt(TStr2)

                    ' Extract controllingFaction and state values from station record

                    NewName = "controllingFaction"
                    SearchName = ""
                    TestName = "states"
                    SearchStr = ""
                    SearchName = Files.GetSystem(NewName, SearchName, Item, False, "")
                    ' States are read only when a controlling faction is present, and they are
                    ' stored upper-cased; otherwise both columns are blanked.
                    If SearchName <> "" Then
                        Files.Mdata(ProcID, 26) = SearchName
                        SearchStr = UCase(Files.GetSystem(TestName, SearchStr, Item, False, ""))
                        Files.Mdata(ProcID, 27) = SearchStr
                    Else
                        Files.Mdata(ProcID, 26) = ""
                        Files.Mdata(ProcID, 27) = ""
                    End If

                    ' Recompute players present

                    Dim XVal As Long = 0

                    For J = 1 To Files.AzPlayerShips

                        ' A ship counts for this station when its columns 4 and 5 match this row's
                        ' columns 4 and 2.
                        If Files.Ar_PlayerShips(J, 4) = Ar_DBRegMarkets(I, 4) And Files.Ar_PlayerShips(J, 5) = Ar_DBRegMarkets(I, 2) Then
                            ' Each matching ship sets the bit numbered by its column 2. Ships with
                            ' values 0 and 3 give 1 Or 8 = 9. These values must stay below 63 for
                            ' the bit to fit in a Long.
                            XVal = XVal Or CLng(2 ^ CDbl(Files.Ar_PlayerShips(J, 2)))
                        End If

                    Next J
                    Files.Mdata(ProcID, 19) = XVal

                    ' Look for valuable rares at this station. If multiple valuable rares are
                    ' present, use the first found rare.

                    For J = 1 To Launch.AzRares

                        ' The rare is matched on column 38. If no rare matches, column 20 keeps
                        ' the value loaded from the row.
                        If Ar_DBRares(J, 7) = Ar_DBRegMarkets(I, 38) Then
                            Files.Mdata(ProcID, 20) = Ar_DBRares(J, 1)
                            Exit For
                        End If

                    Next J

                    ' Parse prohibitedCommodities from record

                    TestName = "prohibitedCommodities"
                    SearchStr = ""
                    Temp1 = InStr(Item, TestName) + Len(TestName) + 3
                    Temp2 = InStr(Mid(Item, Temp1), "]") - 1 + Temp1

                    ' Temp2 exceeds Temp1 only when the list is non-empty. Quotes are removed but
                    ' commas are kept, so column 37 holds a comma-separated list.
                    If Temp2 > Temp1 Then
                        TStr1 = Replace(Mid(Item, Temp1, Temp2 - Temp1), """", "")
                        Files.Mdata(ProcID, 37) = TStr1
                    Else
                        Files.Mdata(ProcID, 37) = SearchStr
                    End If

                    ' Writes the updated_at value set above into column 34 again, so the copy back
                    ' keeps it.
                    Files.Mdata(ProcID, 34) = Ar_DBRegMarkets(I, 34)

                    ' Restore records to DBRegMarkets based on any changes.

                    For J = 1 To UBound(Ar_DBRegMarkets, 2)
                        ' Every column is written back to the shared table row, including the ones
                        ' left untouched.
                        Ar_DBRegMarkets(I, J) = Files.Mdata(ProcID, J)
                    Next J

                End If

            End If

            ' The abort flag is checked after every row, whether it was skipped or not. Leaving
            ' here skips the timing for that row, and the ready flag below is still set.
            If Files.AbortUpdate = True Then
                Exit For
            End If

            TEndDate = Now()

            TElaspedTime = TEndDate.Subtract(TStartDate)

            ' ProcTicks and AzProcessed are shared with the other blocks, so they are updated with
            ' Interlocked operations rather than plain addition.
            Threading.Interlocked.Add(Files.ProcTicks, TElaspedTime.Ticks)

            Threading.Interlocked.Increment(AzProcessed)

        Next I

        ' This is set even after an abort, so anything waiting on the block sees it as finished
        ' either way.
        Files.PP_Stations_BlockReady(ProcID) = True

    End Sub

End Module
