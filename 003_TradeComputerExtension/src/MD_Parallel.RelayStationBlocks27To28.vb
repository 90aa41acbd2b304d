' Refreshes rows of the shared station table Ar_RelayRegMarkets from per-station text records in
' StationStr. Each block worker handles one contiguous slice of rows, so several workers can run
' on separate threads. A worker marks its PP_Station_BlockReady slot False and walks rows
' BR*(n-1)+1 to BR*n, or to AzArr on the last used core. For each row whose updated_at value is
' newer than column 34, or for every row when RenewData is set, it copies the row into its own
' Mdata scratch row, overwrites fields parsed from the text and copies the row back. Timing and
' row counts go to ProcTicks and AzProcessed through Interlocked calls, and the ready flag is set
' True when the loop ends, including after AbortUpdate stops it early.
Partial Module MD_Parallel

    ''' <summary>
    ''' Worker for slot 27. The same number indexes PP_Station_BlockReady, NoUpdate and the Mdata
    ''' scratch row, so each worker writes only its own slots of those shared arrays.
    ''' </summary>
    Public Sub C32_Relay_Station_Block27()
        Dim TS2 As Date
        Dim TS4 As Date
        Dim x As Integer
        Dim LC As Integer
        Dim u As Integer
        Dim ty As String
        Dim sa() As String
        Dim Number As Object
        Dim Threadnr As Integer
        Dim BlockLast As Integer
        Dim BlockFirst As Integer
        Dim Span As System.TimeSpan
        Dim x1 As Integer
        Dim x2 As Integer
        Dim Outfit As String
        Dim economy As String
        Dim PL As String
        Dim Eco1 As String
        Dim Eco2 As String
        Dim w1 As Long

        Threadnr = 27

        ' Cleared before any work, so a caller polling this flag sees the block as busy until the
        ' end of the sub sets it again.
        PP_Station_BlockReady(Threadnr) = False

        ' Only the last used core extends to AzArr and picks up any rows past BR * UsedCPUCores.
        ' With BR = 100 and 27 cores in use, this block covers rows 2601 to AzArr.
        If UsedCPUCores = Threadnr Then
            BlockLast = AzArr
        Else
            BlockLast = BR * Threadnr
        End If

        BlockFirst = BR * (Threadnr - 1) + 1


        For x = BlockFirst To BlockLast

            TS2 = Now
            ' StationStr is indexed from zero while table rows start at 1, hence x - 1.
            ty = StationStr(x - 1)

            ' Rows with no text record are skipped but are still timed and counted at the bottom
            ' of the loop.
            If Not IsNothing(ty) Then

                NoUpdate(Threadnr) = False

                ' Test if Stations are up to date
                LC = Ar_RelayRegMarkets(x, 34)
                ' Column 34 holds the updated_at value stored at the last refresh. A row is
                ' skipped when that stored value is not older than the fetched one, unless
                ' RenewData forces a refresh.
                Dim Info_LastUpdate As String = "updated_at"
                Dim LastUpdate As Integer = 0
                LastUpdate = GetSystem(Info_LastUpdate, LastUpdate, ty, "")

                ' Example: stored 500 and fetched 500 skips the row. Fetched 600 writes 600 into
                ' column 34 first, so the copy into Mdata below already carries the new stamp.
                If LC >= LastUpdate And Not RenewData Then
                    NoUpdate(Threadnr) = True
                Else
                    ' Set new Update date
                    Ar_RelayRegMarkets(x, 34) = LastUpdate
                End If

                ' update Station
                If Not NoUpdate(Threadnr) Then

                    ' Every column is loaded into the scratch row first, so columns not rewritten
                    ' below keep their current values when the row is saved back.
                    For u = 1 To UBound(Ar_RelayRegMarkets, 2)
                        Mdata(Threadnr, u) = Ar_RelayRegMarkets(x, u)
                    Next u
                    ' DoUpdate is shared by all workers and is only set to True here, marking that
                    ' at least one row changed.
                    DoUpdate = True

                    ' The key text is "government" followed by a double-quote character, unlike
                    ' the other keys. The result is stored in column 28 as text.
                    Dim Info_State As String = "government"""
                    Dim State As String = ""
                    State = GetSystem(Info_State, State, ty, "")
                    Mdata(Threadnr, 28) = State

                    Dim Info_Faction As String = "allegiance"
                    Dim Faction As Integer = 0
                    Faction = GetSystem(Info_Faction, Faction, ty, "")
                    Mdata(Threadnr, 6) = Faction

                    ' The station type in column 12 is fetched only while it is still 0, so a type
                    ' already stored is kept.
                    If Mdata(Threadnr, 12) = 0 Then
                        Dim Info_Type As String = "type"
                        Dim StationType As Integer = 0
                        StationType = GetSystem(Info_Type, StationType, ty, "")
                        Mdata(Threadnr, 12) = StationType
                    End If

                    Dim Info_Bmk As String = "has_blackmarket"
                    Dim Bmk As Boolean = False
                    ' Double quotes are stripped from GetSystem's result before CBool, so quoted
                    ' and bare true/false both convert, while non-Boolean text makes CBool throw.
                    ' Each service flag is stored as 1 or 0.
                    Bmk = CBool(Replace(GetSystem(Info_Bmk, Bmk, ty, ""), Chr(34), ""))
                    If Bmk Then
                        Mdata(Threadnr, 18) = 1
                    Else
                        Mdata(Threadnr, 18) = 0
                    End If

                    Dim Info_Refuel As String = "has_refuel"
                    Dim Refuel As Boolean = False
                    Refuel = CBool(Replace(GetSystem(Info_Refuel, Refuel, ty, ""), Chr(34), ""))
                    If Refuel Then
                        Mdata(Threadnr, 13) = 1
                    Else
                        Mdata(Threadnr, 13) = 0
                    End If

                    Dim Info_Rearm As String = "has_rearm"
                    Dim Rearm As Boolean = False
                    Rearm = CBool(Replace(GetSystem(Info_Rearm, Rearm, ty, ""), Chr(34), ""))
                    If Rearm Then
                        Mdata(Threadnr, 15) = 1
                    Else
                        Mdata(Threadnr, 15) = 0
                    End If

                    Dim Info_Repair As String = "has_repair"
                    Dim Repair As Boolean = False
                    Repair = CBool(Replace(GetSystem(Info_Repair, Repair, ty, ""), Chr(34), ""))
                    If Repair Then
                        Mdata(Threadnr, 14) = 1
                    Else
                        Mdata(Threadnr, 14) = 0
                    End If

                    Dim Info_Raw As String = "has_material_trader"
                    Dim Raw As Boolean = False
                    ' Material trader, technology broker and interstellar factors follow the same
                    ' pattern, landing in columns 36, 35 and 31.
                    Raw = CBool(Replace(GetSystem(Info_Raw, Raw, ty, ""), Chr(34), ""))
                    If Raw Then
                        Mdata(Threadnr, 36) = 1
                    Else
                        Mdata(Threadnr, 36) = 0
                    End If

                    Dim Info_Manu As String = "has_technology_broker"
                    Dim Manu As Boolean = False
                    Manu = CBool(Replace(GetSystem(Info_Manu, Manu, ty, ""), Chr(34), ""))
                    If Manu Then
                        Mdata(Threadnr, 35) = 1
                    Else
                        Mdata(Threadnr, 35) = 0
                    End If

                    Dim Info_Rec As String = "has_interstellar_factors"
                    Dim Rec As Boolean = False
                    Rec = CBool(Replace(GetSystem(Info_Rec, Rec, ty, ""), Chr(34), ""))
                    If Rec Then
                        Mdata(Threadnr, 31) = 1
                    Else
                        Mdata(Threadnr, 31) = 0
                    End If

                    Dim Info_HasOutfit As String = "has_outfitting"
                    Dim Has_Outfit As Boolean = False
                    Dim Info_Outfit As String = "selling_modules"
                    Has_Outfit = CBool(Replace(GetSystem(Info_HasOutfit, Has_Outfit, ty, ""), Chr(34), ""))
                    If Has_Outfit Then
                        Mdata(Threadnr, 16) = 1
                        ' The + 3 steps over the three characters after the key, assumed to be the
                        ' closing quote, the colon and the opening bracket, so x1 points at the
                        ' first character inside the list.
                        x1 = InStr(ty, Info_Outfit, vbBinaryCompare) + Len(Info_Outfit) + 3
                        ' x2 ends up one past the closing bracket. For list text 12,34] at x1,
                        ' InStr returns 6, so x2 = x1 + 6, and the length x2 - x1 - 1 = 5 yields
                        ' "12,34".
                        x2 = InStr(Mid(ty, x1), "]", vbBinaryCompare) + x1
                        Outfit = Mid(ty, x1, x2 - x1 - 1)
                        ' An empty list [] gives length 0, so the outfitting flag is turned back
                        ' off even though has_outfitting was true.
                        If Outfit = "" Then
                            Mdata(Threadnr, 16) = 0
                            Mdata(Threadnr, 39) = ""
                        Else
                            Mdata(Threadnr, 16) = 1
                            Mdata(Threadnr, 39) = Outfit
                        End If
                    Else
                        Mdata(Threadnr, 16) = 0
                        Mdata(Threadnr, 39) = ""
                    End If

                    Dim Info_HasShipyard As String = "has_shipyard"
                    Dim Has_Shipyard As Boolean = False
                    Dim Info_ShipyardUpd As String = "selling_ships"
                    Dim SHyardUP As Long = 0
                    Has_Shipyard = CBool(Replace(GetSystem(Info_HasShipyard, Has_Shipyard, ty, ""), Chr(34), ""))
                    If Has_Shipyard Then
                        Mdata(Threadnr, 17) = 1
                        ' selling_ships is read into column 21 only when there is a shipyard;
                        ' otherwise columns 17 and 21 are both 0.
                        SHyardUP = GetSystem(Info_ShipyardUpd, SHyardUP, ty, "")
                        Mdata(Threadnr, 21) = SHyardUP
                    Else
                        Mdata(Threadnr, 17) = 0
                        Mdata(Threadnr, 21) = 0
                    End If

                    Dim Info_economy As String = "economies"
                    x1 = InStr(ty, Info_economy, vbBinaryCompare) + Len(Info_economy) + 3
                    ' Here the - 1 is applied to x2 rather than to the length, giving the same
                    ' span as for modules. For 4,7] InStr returns 4, so x2 = x1 + 3 and the length
                    ' is 3.
                    x2 = InStr(Mid(ty, x1), "]", vbBinaryCompare) - 1 + x1
                    economy = Replace(Mid(ty, x1, x2 - x1), Chr(34), "")
                    If Not IsNothing(economy) Then
                        ' Only the first two entries are used, for columns 7 and 8. An empty list
                        ' gives "0" for both, and a single entry leaves the second as "0"; for
                        ' example, 4,7,9 gives 4 and 7. CInt then needs numeric text.
                        sa = economy.Split(",")
                        If sa(0) = "" Then
                            Eco1 = "0"
                            Eco2 = "0"
                        Else
                            Eco1 = sa(0)
                            If sa.Length > 1 Then Eco2 = sa(1) Else Eco2 = "0"
                        End If
                    Else
                        Eco1 = "0"
                        Eco2 = "0"
                    End If
                    Mdata(Threadnr, 7) = CInt(Eco1)
                    Mdata(Threadnr, 8) = CInt(Eco2)

                    Dim Info_ctrlf As String = "controllingFaction"
                    Dim ctrlf As String = ""
                    Dim Info_States As String = "states"
                    Dim StatesStr As String = ""
                    ctrlf = GetSystem(Info_ctrlf, ctrlf, ty, "")
                    ' The states text is read and upper-cased only when a controlling faction is
                    ' present; otherwise columns 26 and 27 are both cleared.
                    If ctrlf <> "" Then
                        Mdata(Threadnr, 26) = ctrlf
                        StatesStr = UCase(GetSystem(Info_States, StatesStr, ty, ""))
                        Mdata(Threadnr, 27) = StatesStr
                    Else
                        Mdata(Threadnr, 26) = ""
                        Mdata(Threadnr, 27) = ""
                    End If

                    ' Builds a bitmask for column 19 from player ships whose columns 4 and 5 match
                    ' this row's columns 4 and 2, setting bit Ar_PlayerShips(u, 2) for each. Ships
                    ' with values 1 and 3 give 2 + 8 = 10, and a repeated value sets the same bit
                    ' only once.
                    Number = 0
                    For u = 1 To AzPlayerShips
                        If Ar_PlayerShips(u, 4) = Ar_RelayRegMarkets(x, 4) And Ar_PlayerShips(u, 5) = Ar_RelayRegMarkets(x, 2) Then
                            Number = Number Or CLng(2 ^ Ar_PlayerShips(u, 2))
                        End If
                    Next u
                    Mdata(Threadnr, 19) = Number

                    ' get system rare commodity
                    For w1 = 1 To AzRares
                        ' The first rare whose column 8 equals this row's column 38 supplies
                        ' column 20. With no match, column 20 keeps the value copied from the row.
                        If Ar_DBRares(w1, 8) = Ar_RelayRegMarkets(x, 38) Then
                            Mdata(Threadnr, 20) = Ar_DBRares(w1, 1)
                            Exit For
                        End If
                    Next

                    'Prohibited commodities
                    Dim Info_Illegal As String = "prohibitedCommodities"
                    Dim illegal As String = ""
                    ' Uses the same offsets as the economies list. x2 > x1 holds only when the
                    ' brackets contain at least one character, so an empty list stores an empty
                    ' string in column 37.
                    x1 = InStr(ty, Info_Illegal, vbBinaryCompare) + Len(Info_Illegal) + 3
                    x2 = InStr(Mid(ty, x1), "]", vbBinaryCompare) - 1 + x1
                    If x2 > x1 Then
                        PL = Replace(Mid(ty, x1, x2 - x1), Chr(34), "")
                        Mdata(Threadnr, 37) = PL
                    Else
                        Mdata(Threadnr, 37) = illegal
                    End If

                    ' Re-copies the stamp written to the row above, so the saved row carries the
                    ' updated_at value that was just compared.
                    Mdata(Threadnr, 34) = Ar_RelayRegMarkets(x, 34)

                    ' Save Data To Relay Data
                    For u = 1 To UBound(Ar_RelayRegMarkets, 2)
                        ' Writes the whole scratch row back, including columns this pass left
                        ' untouched.
                        Ar_RelayRegMarkets(x, u) = Mdata(Threadnr, u)
                    Next u

                End If

            End If

            ' Test if cancel
            If AbortUpdate Then Exit For

            ' Per-row elapsed time accumulates in ProcTicks and the row count in AzProcessed
            ' through Interlocked calls, because every block worker adds to the same totals. A row
            ' that hits AbortUpdate leaves the loop before reaching here and is not counted.
            TS4 = Now
            Span = TS4.Subtract(TS2)
            Threading.Interlocked.Add(ProcTicks, Span.Ticks)
            Threading.Interlocked.Increment(AzProcessed)
        Next x

        ' Set even after an abort, so anything waiting on this flag is released.
        PP_Station_BlockReady(Threadnr) = True
    End Sub

    ''' <summary>
    ''' Worker for block 28 of the station table. It refreshes rows BlockFirst to BlockLast in place
    ''' and raises its ready flag when the loop ends.
    ''' </summary>
    Public Sub C32_Relay_Station_Block28()
        Dim TS2 As Date
        Dim TS4 As Date
        Dim x As Integer
        Dim LC As Integer
        Dim u As Integer
        Dim ty As String
        Dim sa() As String
        Dim Number As Object
        Dim Threadnr As Integer
        Dim BlockLast As Integer
        Dim BlockFirst As Integer
        Dim Span As System.TimeSpan
        Dim x1 As Integer
        Dim x2 As Integer
        Dim Outfit As String
        Dim economy As String
        Dim PL As String
        Dim Eco1 As String
        Dim Eco2 As String
        Dim w1 As Long

        ' Slot 28 keeps this worker's flags and scratch row apart from block 27's, so both can run
        ' at the same time.
        Threadnr = 28

        PP_Station_BlockReady(Threadnr) = False

        ' The last block runs to AzArr so it takes the remainder. For example, with BR = 100,
        ' block 28 covers rows 2701 to 2800 unless it is the last core.
        If UsedCPUCores = Threadnr Then
            BlockLast = AzArr
        Else
            BlockLast = BR * Threadnr
        End If

        ' This starts one row past block 27's BlockLast, because BR * 27 + 1 follows BR * 27.
        BlockFirst = BR * (Threadnr - 1) + 1


        For x = BlockFirst To BlockLast

            TS2 = Now
            ' As in block 27, the text array is zero-based while rows start at 1.
            ty = StationStr(x - 1)

            If Not IsNothing(ty) Then

                NoUpdate(Threadnr) = False

                ' Test if Stations are up to date
                LC = Ar_RelayRegMarkets(x, 34)
                Dim Info_LastUpdate As String = "updated_at"
                Dim LastUpdate As Integer = 0
                LastUpdate = GetSystem(Info_LastUpdate, LastUpdate, ty, "")

                ' Equal stamps count as current; only a newer updated_at value or RenewData leads
                ' to a rewrite.
                If LC >= LastUpdate And Not RenewData Then
                    NoUpdate(Threadnr) = True
                Else
                    ' Set new Update date
                    Ar_RelayRegMarkets(x, 34) = LastUpdate
                End If

                ' update Station
                If Not NoUpdate(Threadnr) Then

                    ' Scratch row 28 receives the full current row before any field is replaced.
                    For u = 1 To UBound(Ar_RelayRegMarkets, 2)
                        Mdata(Threadnr, u) = Ar_RelayRegMarkets(x, u)
                    Next u
                    DoUpdate = True

                    ' This key also carries a trailing double-quote character.
                    Dim Info_State As String = "government"""
                    Dim State As String = ""
                    State = GetSystem(Info_State, State, ty, "")
                    Mdata(Threadnr, 28) = State

                    Dim Info_Faction As String = "allegiance"
                    Dim Faction As Integer = 0
                    Faction = GetSystem(Info_Faction, Faction, ty, "")
                    Mdata(Threadnr, 6) = Faction

                    ' An existing non-zero station type is left as it is.
                    If Mdata(Threadnr, 12) = 0 Then
                        Dim Info_Type As String = "type"
                        Dim StationType As Integer = 0
                        StationType = GetSystem(Info_Type, StationType, ty, "")
                        Mdata(Threadnr, 12) = StationType
                    End If

                    Dim Info_Bmk As String = "has_blackmarket"
                    Dim Bmk As Boolean = False
                    ' The same quote stripping and CBool conversion to 1 or 0 applies to every
                    ' has_ flag in this block.
                    Bmk = CBool(Replace(GetSystem(Info_Bmk, Bmk, ty, ""), Chr(34), ""))
                    If Bmk Then
                        Mdata(Threadnr, 18) = 1
                    Else
                        Mdata(Threadnr, 18) = 0
                    End If

                    Dim Info_Refuel As String = "has_refuel"
                    Dim Refuel As Boolean = False
                    Refuel = CBool(Replace(GetSystem(Info_Refuel, Refuel, ty, ""), Chr(34), ""))
                    If Refuel Then
                        Mdata(Threadnr, 13) = 1
                    Else
                        Mdata(Threadnr, 13) = 0
                    End If

                    Dim Info_Rearm As String = "has_rearm"
                    Dim Rearm As Boolean = False
                    Rearm = CBool(Replace(GetSystem(Info_Rearm, Rearm, ty, ""), Chr(34), ""))
                    If Rearm Then
                        Mdata(Threadnr, 15) = 1
                    Else
                        Mdata(Threadnr, 15) = 0
                    End If

                    Dim Info_Repair As String = "has_repair"
                    Dim Repair As Boolean = False
                    Repair = CBool(Replace(GetSystem(Info_Repair, Repair, ty, ""), Chr(34), ""))
                    If Repair Then
                        Mdata(Threadnr, 14) = 1
                    Else
                        Mdata(Threadnr, 14) = 0
                    End If

                    Dim Info_Raw As String = "has_material_trader"
                    Dim Raw As Boolean = False
                    Raw = CBool(Replace(GetSystem(Info_Raw, Raw, ty, ""), Chr(34), ""))
                    If Raw Then
                        Mdata(Threadnr, 36) = 1
                    Else
                        Mdata(Threadnr, 36) = 0
                    End If

                    Dim Info_Manu As String = "has_technology_broker"
                    Dim Manu As Boolean = False
                    Manu = CBool(Replace(GetSystem(Info_Manu, Manu, ty, ""), Chr(34), ""))
                    If Manu Then
                        Mdata(Threadnr, 35) = 1
                    Else
                        Mdata(Threadnr, 35) = 0
                    End If

                    Dim Info_Rec As String = "has_interstellar_factors"
                    Dim Rec As Boolean = False
                    Rec = CBool(Replace(GetSystem(Info_Rec, Rec, ty, ""), Chr(34), ""))
                    If Rec Then
                        Mdata(Threadnr, 31) = 1
                    Else
                        Mdata(Threadnr, 31) = 0
                    End If

                    Dim Info_HasOutfit As String = "has_outfitting"
                    Dim Has_Outfit As Boolean = False
                    Dim Info_Outfit As String = "selling_modules"
                    Has_Outfit = CBool(Replace(GetSystem(Info_HasOutfit, Has_Outfit, ty, ""), Chr(34), ""))
                    If Has_Outfit Then
                        Mdata(Threadnr, 16) = 1
                        ' The key is assumed to be followed by quote, colon and bracket, so x1
                        ' lands on the first list character.
                        x1 = InStr(ty, Info_Outfit, vbBinaryCompare) + Len(Info_Outfit) + 3
                        x2 = InStr(Mid(ty, x1), "]", vbBinaryCompare) + x1
                        Outfit = Mid(ty, x1, x2 - x1 - 1)
                        ' An empty module list clears column 16 again and stores an empty string
                        ' in column 39.
                        If Outfit = "" Then
                            Mdata(Threadnr, 16) = 0
                            Mdata(Threadnr, 39) = ""
                        Else
                            Mdata(Threadnr, 16) = 1
                            Mdata(Threadnr, 39) = Outfit
                        End If
                    Else
                        Mdata(Threadnr, 16) = 0
                        Mdata(Threadnr, 39) = ""
                    End If

                    Dim Info_HasShipyard As String = "has_shipyard"
                    Dim Has_Shipyard As Boolean = False
                    Dim Info_ShipyardUpd As String = "selling_ships"
                    Dim SHyardUP As Long = 0
                    Has_Shipyard = CBool(Replace(GetSystem(Info_HasShipyard, Has_Shipyard, ty, ""), Chr(34), ""))
                    If Has_Shipyard Then
                        Mdata(Threadnr, 17) = 1
                        SHyardUP = GetSystem(Info_ShipyardUpd, SHyardUP, ty, "")
                        Mdata(Threadnr, 21) = SHyardUP
                    Else
                        Mdata(Threadnr, 17) = 0
                        Mdata(Threadnr, 21) = 0
                    End If

                    Dim Info_economy As String = "economies"
                    x1 = InStr(ty, Info_economy, vbBinaryCompare) + Len(Info_economy) + 3
                    ' x2 stops at the closing bracket itself, so Mid takes exactly the list
                    ' contents.
                    x2 = InStr(Mid(ty, x1), "]", vbBinaryCompare) - 1 + x1
                    economy = Replace(Mid(ty, x1, x2 - x1), Chr(34), "")
                    If Not IsNothing(economy) Then
                        sa = economy.Split(",")
                        If sa(0) = "" Then
                            Eco1 = "0"
                            Eco2 = "0"
                        Else
                            Eco1 = sa(0)
                            If sa.Length > 1 Then Eco2 = sa(1) Else Eco2 = "0"
                        End If
                    Else
                        Eco1 = "0"
                        Eco2 = "0"
                    End If
                    ' Missing economy entries have already become "0", so CInt sees numeric text
                    ' whenever the list holds numbers.
                    Mdata(Threadnr, 7) = CInt(Eco1)
                    Mdata(Threadnr, 8) = CInt(Eco2)

                    Dim Info_ctrlf As String = "controllingFaction"
                    Dim ctrlf As String = ""
                    Dim Info_States As String = "states"
                    Dim StatesStr As String = ""
                    ctrlf = GetSystem(Info_ctrlf, ctrlf, ty, "")
                    ' Without a controlling faction, the faction and states columns are blanked
                    ' rather than left from the previous data.
                    If ctrlf <> "" Then
                        Mdata(Threadnr, 26) = ctrlf
                        StatesStr = UCase(GetSystem(Info_States, StatesStr, ty, ""))
                        Mdata(Threadnr, 27) = StatesStr
                    Else
                        Mdata(Threadnr, 26) = ""
                        Mdata(Threadnr, 27) = ""
                    End If

                    ' Each matching ship sets bit 2 ^ Ar_PlayerShips(u, 2) in the mask, so the
                    ' mask records which values occur, not how many ships have them.
                    Number = 0
                    For u = 1 To AzPlayerShips
                        If Ar_PlayerShips(u, 4) = Ar_RelayRegMarkets(x, 4) And Ar_PlayerShips(u, 5) = Ar_RelayRegMarkets(x, 2) Then
                            Number = Number Or CLng(2 ^ Ar_PlayerShips(u, 2))
                        End If
                    Next u
                    Mdata(Threadnr, 19) = Number

                    ' get system rare commodity
                    For w1 = 1 To AzRares
                        ' Only the first matching rare is taken; later matches are ignored.
                        If Ar_DBRares(w1, 8) = Ar_RelayRegMarkets(x, 38) Then
                            Mdata(Threadnr, 20) = Ar_DBRares(w1, 1)
                            Exit For
                        End If
                    Next

                    'Prohibited commodities
                    Dim Info_Illegal As String = "prohibitedCommodities"
                    Dim illegal As String = ""
                    x1 = InStr(ty, Info_Illegal, vbBinaryCompare) + Len(Info_Illegal) + 3
                    x2 = InStr(Mid(ty, x1), "]", vbBinaryCompare) - 1 + x1
                    ' An empty prohibited list stores the empty string held in illegal.
                    If x2 > x1 Then
                        PL = Replace(Mid(ty, x1, x2 - x1), Chr(34), "")
                        Mdata(Threadnr, 37) = PL
                    Else
                        Mdata(Threadnr, 37) = illegal
                    End If

                    ' The row's update stamp is carried into the scratch row before saving.
                    Mdata(Threadnr, 34) = Ar_RelayRegMarkets(x, 34)

                    ' Save Data To Relay Data
                    For u = 1 To UBound(Ar_RelayRegMarkets, 2)
                        ' The copy back covers every column up to UBound(Ar_RelayRegMarkets, 2).
                        Ar_RelayRegMarkets(x, u) = Mdata(Threadnr, u)
                    Next u

                End If

            End If

            ' Test if cancel
            If AbortUpdate Then Exit For

            ' Shared totals are updated atomically because all block workers write to them
            ' concurrently.
            TS4 = Now
            Span = TS4.Subtract(TS2)
            Threading.Interlocked.Add(ProcTicks, Span.Ticks)
            Threading.Interlocked.Increment(AzProcessed)
        Next x

        ' Marks block 28 as done, whether the loop finished or stopped on AbortUpdate.
        PP_Station_BlockReady(Threadnr) = True
    End Sub

End Module
