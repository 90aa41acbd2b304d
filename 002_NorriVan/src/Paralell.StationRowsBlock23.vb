''' <summary>
''' Refreshes the rows of partition 23 in the shared table Ar_DBRegMarkets from per-station text
''' records in StationStr; it is one of a set of numbered block routines shaped to run side by side.
''' It clears its ready flag and walks its slice of rows. For each row whose source updated_at is
''' newer than the stored one, it copies the row into a scratch row of Mdata, overwrites service
''' flags, economies, faction, ship access, rare goods and prohibited goods, and then copies the row
''' back. Elapsed ticks and the processed count go into shared counters through interlocked calls,
''' and the ready flag is set once the loop ends, whether it ran out or was aborted.
''' </summary>
Module Paralell
    Public Sub C32_Station_Block23()
        Dim BlockNo As Integer
        BlockNo = 23
        ' Cleared first so that anything polling this flag sees the block as busy until the end of
        ' the routine.
        PP_Stations_BlockReady(BlockNo) = False
        Dim CC_Time, SS_Time As Date
        Dim CC_Result As TimeSpan
        Dim XEndBlock As Integer
        Dim XStartBlock As Integer
        ' When this is the last used block, it runs to the table's final row, so a remainder that
        ' does not fill BR rows is still covered; other blocks stop at BR times the block number.
        If UsedCPUCores = BlockNo Then
            XEndBlock = AzDBRegMarkets
        Else
            XEndBlock = BR * BlockNo
        End If
        ' With BR = 100 this gives rows 2201 to 2300 for block 23.
        XStartBlock = BR * (BlockNo - 1) + 1
        Dim X_Government As String
        Dim X_STN_has_refuel As Boolean
        Dim X_STN_has_rearm As Boolean
        Dim X_STN_has_repair As Boolean
        Dim X_STN_has_outfitting As Boolean
        Dim X_STN_has_shipyard As Boolean
        Dim X_STN_has_blackmarket As Boolean
        Dim X_STN_has_techbroker As Boolean
        Dim X_STN_has_interstellar_facts As Boolean
        Dim X_STN_SellShips As String
        Dim SS_StnUpdated As Integer
        Dim X_UpdateSeqVal As Integer
        Dim X_PrimaryEconomy As String
        Dim X As Integer
        Dim XStationString As String
        Dim X_Controlling_Faction As String
        Dim X_States As String
        Dim X_has_material_trader As Boolean
        Dim X_ProhibitedGoods As String
        For X = XStartBlock To XEndBlock
            CC_Time = Now
            ' Table rows are 1-based while StationStr is 0-based, so row X reads element X - 1.
            XStationString = StationStr(X - 1)
            If Not IsNothing(XStationString) Then
                ' The NoUpdate and Mdata slots are indexed by block number, so parallel blocks do
                ' not overwrite each other's per-row state.
                NoUpdate(BlockNo) = False     'preset
                'Use System Updated_At to determine updates to reduce calculations
                SS_StnUpdated = Ar_DBRegMarkets(X, 34)
                X_UpdateSeqVal = GetSystem("updated_at", 0, XStationString)
                ' An equal or older updated_at leaves the whole row untouched; only a strictly
                ' newer value triggers the rebuild.
                If SS_StnUpdated >= X_UpdateSeqVal Then
                    NoUpdate(BlockNo) = True        'stale contents, not updated
                Else    'Update updated_at, then we perform the update
                    ' Storing the new value before the copy below puts it in the scratch row, so
                    ' it is written back with the rest of the row.
                    Ar_DBRegMarkets(X, 34) = X_UpdateSeqVal
                End If

                If NoUpdate(BlockNo) = False Then
                    'Do the update of the station database for this system
                    For AR = 1 To UBound(Ar_DBRegMarkets, 2)
                        ' The scratch row starts as a full copy, so any column not set below keeps
                        ' its old value when written back.
                        Mdata(BlockNo, AR) = Ar_DBRegMarkets(X, AR)
                    Next
                    ' Shared flag that marks that at least one row was rebuilt.
                    DoUpdate = True
                    'official values
                    X_Government = GetSystem("government""", "", XStationString)
                    Mdata(BlockNo, 28) = X_Government
                    Mdata(BlockNo, 6) = CInt(GetSystem("allegiance", 0, XStationString))
                    ' The station type is filled only when the stored value is 0; a type already
                    ' set is never replaced.
                    If Mdata(BlockNo, 12) = 0 Then
                        Mdata(BlockNo, 12) = CInt(GetSystem("type", 0, XStationString))
                    End If

                    ' Quotes are stripped, then the text is converted to Boolean on assignment and
                    ' stored as 1 or 0; the same pattern repeats for each service flag below.
                    X_STN_has_blackmarket = Replace(GetSystem("has_blackmarket", False, XStationString), """", "")
                    If X_STN_has_blackmarket = True Then
                        Mdata(BlockNo, 18) = 1
                    Else
                        Mdata(BlockNo, 18) = 0
                    End If
                    X_STN_has_refuel = Replace(GetSystem("has_refuel", False, XStationString), """", "")
                    If X_STN_has_refuel = True Then
                        Mdata(BlockNo, 13) = 1
                    Else
                        Mdata(BlockNo, 13) = 0
                    End If
                    X_STN_has_rearm = Replace(GetSystem("has_rearm", False, XStationString), """", "")
                    If X_STN_has_rearm = True Then
                        Mdata(BlockNo, 15) = 1
                    Else
                        Mdata(BlockNo, 15) = 0
                    End If
                    X_STN_has_repair = Replace(GetSystem("has_repair", False, XStationString), """", "")
                    If X_STN_has_repair = True Then
                        Mdata(BlockNo, 14) = 1
                    Else
                        Mdata(BlockNo, 14) = 0
                    End If
                    X_has_material_trader = Replace(GetSystem("has_material_trader", False, XStationString), """", "")
                    If X_has_material_trader = True Then
                        Mdata(BlockNo, 36) = 1
                    Else
                        Mdata(BlockNo, 36) = 0
                    End If
                    X_STN_has_techbroker = Replace(GetSystem("has_technology_broker", False, XStationString), """", "")
                    If X_STN_has_techbroker = True Then
                        Mdata(BlockNo, 35) = 1
                    Else
                        Mdata(BlockNo, 35) = 0
                    End If
                    X_STN_has_interstellar_facts = Replace(GetSystem("has_interstellar_factors", False, XStationString), """", "")
                    If X_STN_has_interstellar_facts = True Then
                        Mdata(BlockNo, 31) = 1
                    Else
                        Mdata(BlockNo, 31) = 0
                    End If

                    X_STN_has_outfitting = Replace(GetSystem("has_outfitting", False, XStationString), """", "")
                    Dim Xsell As String = "selling_modules"
                    If X_STN_has_outfitting = True Then
                        Mdata(BlockNo, 16) = 1
                        X_STN_SellShips = Xsell
                        ' The start skips the key and the next three characters. If the key starts
                        ' at 10, X1 = 10 + 15 + 3 = 28.
                        Dim X1 = InStr(XStationString, X_STN_SellShips) + Len(X_STN_SellShips) + 3
                        ' With the next "]" at absolute position 33, InStr on the tail gives 6, so
                        ' X2 = 34 and the length is 34 - 28 - 1 = 5, covering characters 28 to 32.
                        Dim X2 = InStr(Mid(XStationString, X1), "]") + X1
                        Dim XData As String = Mid(XStationString, X1, (X2 - X1 - 1))
                        ' Even when outfitting is reported, an empty module list sets column 16
                        ' back to 0.
                        If XData = "" Then
                            Mdata(BlockNo, 16) = 0
                            Mdata(BlockNo, 39) = ""
                        Else
                            Mdata(BlockNo, 16) = 1
                            Mdata(BlockNo, 39) = XData
                        End If
                    Else
                        Mdata(BlockNo, 16) = 0
                        Mdata(BlockNo, 39) = ""
                    End If
                    X_STN_has_shipyard = Replace(GetSystem("has_shipyard", False, XStationString), """", "")
                    Dim Xships As String = "selling_ships"
                    Dim XShipCount As Long = 0
                    If X_STN_has_shipyard = True Then
                        Mdata(BlockNo, 17) = 1
                        ' Column 21 gets the value read under the selling_ships key, which starts
                        ' at 0 when passed in.
                        XShipCount = GetSystem(Xships, XShipCount, XStationString)
                        Mdata(BlockNo, 21) = XShipCount
                    Else
                        Mdata(BlockNo, 17) = 0
                        Mdata(BlockNo, 21) = 0
                    End If
                    X_PrimaryEconomy = "economies"
                    Dim P1 = InStr(XStationString, X_PrimaryEconomy) + Len(X_PrimaryEconomy) + 3
                    ' Same offset scheme as for modules: the length P2 - P1 stops just before the
                    ' closing bracket.
                    Dim P2 = InStr(Mid(XStationString, P1), "]") - 1 + P1
                    Dim PData As String = Replace(Mid(XStationString, P1, P2 - P1), """", "")
                    Dim XArry() As String
                    Dim XPrimaryEcon As String
                    Dim XSecondaryEcon As String
                    If IsNothing(PData) = False Then
                        ' The first comma-separated entry becomes the primary economy and the
                        ' second becomes the secondary one. An empty list, or a missing second
                        ' entry, gives "0".
                        XArry = PData.Split(CType(",", Char))
                        If XArry(0) = "" Then
                            XPrimaryEcon = "0"
                            XSecondaryEcon = "0"
                        Else
                            XPrimaryEcon = XArry(0)
                            If XArry.Length > 1 Then
                                XSecondaryEcon = XArry(1)
                            Else
                                XSecondaryEcon = "0"
                            End If
                        End If
                    Else
                        XPrimaryEcon = "0"
                        XSecondaryEcon = "0"
                    End If
                    ' CInt needs each entry to be numeric text once the quotes are removed.
                    Mdata(BlockNo, 7) = CInt(XPrimaryEcon)
                    Mdata(BlockNo, 8) = CInt(XSecondaryEcon)

                    X_Controlling_Faction = GetSystem("controllingFaction", "", XStationString)
                    ' Without a controlling faction, both the faction and states columns are
                    ' blanked instead of keeping stale values.
                    If X_Controlling_Faction <> "" Then
                        Mdata(BlockNo, 26) = X_Controlling_Faction
                        X_States = GetSystem("states", "", XStationString)
                        Mdata(BlockNo, 27) = UCase(X_States)
                    Else
                        Mdata(BlockNo, 26) = ""
                        Mdata(BlockNo, 27) = ""
                    End If
                    'get ship access
                    Dim XVal As Long = 0
                    ' XVal starts at 0 for each station, so the mask in column 19 holds only bits
                    ' from ships that match this row.
                    For Z = 1 To AzPlayerShips
                        If (Ar_PlayerShips(Z, 4) = Ar_DBRegMarkets(X, 4)) And (Ar_PlayerShips(Z, 5) = Ar_DBRegMarkets(X, 2)) Then
                            ' Each player ship whose columns 4 and 5 match this station's columns
                            ' 4 and 2 sets bit 2^(ship column 2), so sizes 1 and 3 give 2 + 8 =
                            ' 10.
                            XVal = XVal Or CLng(2 ^ CDbl(Ar_PlayerShips(Z, 2)))
                        End If
                    Next
                    Mdata(BlockNo, 19) = XVal

                    ' The first rare whose column 7 matches station column 38 wins. With no match,
                    ' column 20 keeps its copied value.
                    For K = 1 To AzRares
                        If Ar_DBRares(K, 7) = Ar_DBRegMarkets(X, 38) Then
                            Mdata(BlockNo, 20) = Ar_DBRares(K, 1)
                            Exit For
                        End If
                    Next

                    X_ProhibitedGoods = "prohibitedCommodities"
                    Dim ZZZ = ""
                    ' Same three-character skip after the key as the other list fields.
                    Dim Xq = InStr(XStationString, X_ProhibitedGoods) + Len(X_ProhibitedGoods) + 3
                    Dim Xr = InStr(Mid(XStationString, Xq), "]") - 1 + Xq
                    ' A list with no characters before "]" gives Xr = Xq and stores an empty
                    ' string.
                    If Xr > Xq Then
                        Dim Xp As String = Replace(Mid(XStationString, Xq, (Xr - Xq)), """", "")
                        Mdata(BlockNo, 37) = Xp
                    Else
                        Mdata(BlockNo, 37) = ZZZ
                    End If
                    ' Keeps the newly stored updated_at in the scratch row before it is written
                    ' back.
                    Mdata(BlockNo, 34) = Ar_DBRegMarkets(X, 34)
                    ' Writes every column back at once, so a row is replaced only after all of its
                    ' fields are built.
                    For AR = 1 To UBound(Ar_DBRegMarkets, 2)
                        Ar_DBRegMarkets(X, AR) = Mdata(BlockNo, AR)
                    Next
                End If

            End If
            ' The abort check comes before the timing lines, so the row being handled when an
            ' abort is seen is not added to the counters.
            If AbortUpdate = True Then Exit For
            SS_Time = Now
            CC_Result = SS_Time.Subtract(CC_Time)
            ' ProcTicks and AzProcessed are shared by all blocks, so interlocked adds keep
            ' concurrent updates from being lost.
            Threading.Interlocked.Add(ProcTicks, CC_Result.Ticks)
            Threading.Interlocked.Increment(AzProcessed)
        Next
        ' Reached after a normal finish and after an abort, so waiters are released in both cases.
        PP_Stations_BlockReady(BlockNo) = True
    End Sub

End Module
