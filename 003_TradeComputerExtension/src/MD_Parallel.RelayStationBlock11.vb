' Refreshes the rows of block 11 in the relay market table from raw station text, where each block
' covers BR rows. For each row it compares the stored update timestamp with the one in the text.
' When the text is newer, or RenewData is set, it copies the row into this block's own Mdata
' scratch row, overwrites the fields parsed from the text, and writes the whole row back. The
' player ship and rare tables are read to fill two extra columns. Elapsed ticks and a row count
' are added through Interlocked calls, and PP_Station_BlockReady(11) stays false while the loop
' runs.
Partial Module MD_Parallel
    Public Sub C32_Relay_Station_Block11()

        Dim Stime As Date, Etime As Date
        Dim HwStartPos As Integer, HwEndPos As Integer
        Dim HwStr As String
        Dim n As Integer
        Dim temp

        ' b indexes all per-block state used here: the row range, the Mdata scratch row, the
        ' NoUpdate flag and the ready flag.
        Dim b As Integer = 11   'current block number to process
        Dim LandingPadsKey As String

        ' Cleared before any row is touched, so the flag reads false for as long as this block is
        ' still writing rows.
        PP_Station_BlockReady(b) = False

        Dim ToRow As Integer
        ' The block whose number equals UsedCPUCores runs to AzArr and takes any remainder rows,
        ' while other blocks stop at BR*b. With BR = 100, block 11 covers rows 1001 to 1100 unless
        ' it is the last block.
        If UsedCPUCores = b Then
            ToRow = EXT_NorriVan.AzArr
        Else
            ToRow = EXT_NorriVan.BR * b
        End If

        Dim procinfo As TimeSpan

        For i = (EXT_NorriVan.BR * (b - 1)) + 1 To ToRow
            Stime = Now()
            ' StationStr is zero-based while table rows start at 1, so row i reads entry i-1. A
            ' Nothing entry skips all parsing but is still timed and counted.
            Dim item As String = StationStr(i - 1)
            If Not IsNothing(item) Then
                EXT_NorriVan.NoUpdate(b) = False
                Dim OldTimeStamp As Integer = EXT_NorriVan.Ar_RelayRegMarkets(i, 34)
                Dim Key As String = "updated_at"
                Dim NewTimeStamp As Integer = 0
                NewTimeStamp = GetSystem(Key, NewTimeStamp, item, "") ' get last update TimeStamp
                ' A row is skipped when its stored stamp is at least as new as the text's.
                ' RenewData forces a rewrite. Otherwise the new stamp is stored first, so the copy
                ' into Mdata below already carries it.
                If OldTimeStamp >= NewTimeStamp And EXT_NorriVan.RenewData = False Then
                    EXT_NorriVan.NoUpdate(b) = True
                Else
                    EXT_NorriVan.Ar_RelayRegMarkets(i, 34) = NewTimeStamp
                End If
                If EXT_NorriVan.NoUpdate(b) = False Then
                    ' The whole row is copied first, so any column not parsed below keeps its
                    ' current value when Mdata is written back at the end.
                    For c As Integer = 1 To UBound(EXT_NorriVan.Ar_RelayRegMarkets, 2)
                        EXT_NorriVan.Mdata(b, c) = EXT_NorriVan.Ar_RelayRegMarkets(i, c)
                    Next
                    EXT_NorriVan.DoUpdate = True
                    ' Appending a double quote makes the key include the closing quote of the
                    ' field name.
                    Key = "government" & Chr(34)  '188
                    Dim StrItem As String = ""
                    StrItem = GetSystem(Key, StrItem, item, "")
                    EXT_NorriVan.Mdata(b, 28) = StrItem

                    Key = "allegiance"
                    Dim AItem As Integer = 0
                    AItem = GetSystem(Key, AItem, item, "")
                    EXT_NorriVan.Mdata(b, 6) = AItem
                    ' The type is read only while column 12 is still 0, so a nonzero type already
                    ' in the row is kept.
                    If EXT_NorriVan.Mdata(b, 12) = 0 Then
                        Key = "type"
                        Dim xItem As Integer = 0
                        xItem = GetSystem(Key, xItem, item, "")
                        EXT_NorriVan.Mdata(b, 12) = xItem
                    End If

                    Key = "has_blackmarket"
                    Dim ItemBlackMarket As Boolean = False '188
                    ' Quotes are stripped and the string is converted implicitly to Boolean, then
                    ' mapped to 1 or 0. The flags below follow the same pattern, each in its own
                    ' column.
                    ItemBlackMarket = Replace(GetSystem(Key, ItemBlackMarket, item, ""), Chr(34), "")

                    If ItemBlackMarket = True Then
                        EXT_NorriVan.Mdata(b, 18) = 1
                    Else
                        EXT_NorriVan.Mdata(b, 18) = 0
                    End If

                    Key = "has_refuel" '177
                    Dim ItemHasRefuel As Boolean = False
                    ItemHasRefuel = Replace(GetSystem(Key, ItemHasRefuel, item, ""), Chr(34), "")

                    If ItemHasRefuel = True Then
                        EXT_NorriVan.Mdata(b, 13) = 1
                    Else
                        EXT_NorriVan.Mdata(b, 13) = 0
                    End If

                    Key = "has_rearm" '177
                    Dim ItemHasRearm As Boolean = False
                    ItemHasRearm = Replace(GetSystem(Key, ItemHasRearm, item, ""), Chr(34), "")

                    If ItemHasRearm = True Then
                        EXT_NorriVan.Mdata(b, 15) = 1
                    Else
                        EXT_NorriVan.Mdata(b, 15) = 0
                    End If

                    Key = "has_repair" '177
                    Dim ItemHasRepair As Boolean = False
                    ItemHasRepair = Replace(GetSystem(Key, ItemHasRepair, item, ""), Chr(34), "")
                    If ItemHasRepair = True Then               ' to show a repair icon in sell orders grid
                        EXT_NorriVan.Mdata(b, 14) = 1
                    Else
                        EXT_NorriVan.Mdata(b, 14) = 0
                    End If

                    Key = "has_material_trader"  '188
                    Dim ItemMaterialTrader As Boolean = False
                    ItemMaterialTrader = Replace(GetSystem(Key, ItemMaterialTrader, item, ""), Chr(34), "")
                    If ItemMaterialTrader = True Then
                        EXT_NorriVan.Mdata(b, 36) = 1
                    Else
                        EXT_NorriVan.Mdata(b, 36) = 0
                    End If

                    Key = "has_technology_broker"    '206
                    Dim ItemTechBroker As Boolean = False
                    ItemTechBroker = Replace(GetSystem(Key, ItemTechBroker, item, ""), Chr(34), "")

                    If ItemTechBroker = True Then
                        EXT_NorriVan.Mdata(b, 35) = 1
                    Else
                        EXT_NorriVan.Mdata(b, 35) = 0
                    End If

                    Key = "has_interstellar_factors" 'Interstellar factories 257
                    Dim ItemHasInterstellar As Boolean = False
                    ItemHasInterstellar = Replace(GetSystem(Key, ItemHasInterstellar, item, ""), Chr(34), "")

                    If ItemHasInterstellar = True Then
                        EXT_NorriVan.Mdata(b, 31) = 1
                    Else
                        EXT_NorriVan.Mdata(b, 31) = 0
                    End If

                    Key = "has_outfitting" '177
                    Dim ItemHasOutfitting As Boolean = False
                    Dim SKey As String = "selling_modules"
                    ItemHasOutfitting = Replace(GetSystem(Key, ItemHasOutfitting, item, ""), Chr(34), "")
                    If ItemHasOutfitting = True Then
                        EXT_NorriVan.Mdata(b, 16) = 1
                        ' The start skips the key plus the three characters that follow it. The
                        ' end lands one past the first "]" from there, so Mid takes only the text
                        ' before the bracket. If "]" is the fourth character of the remainder,
                        ' HwEndPos is start+4 and the length is 3. An empty list clears the
                        ' outfitting flag even when has_outfitting is true.
                        HwStartPos = InStr(item, SKey) + Len(SKey) + 3
                        HwEndPos = InStr(Mid(item, HwStartPos), "]") + HwStartPos
                        HwStr = Mid(item, HwStartPos, HwEndPos - HwStartPos - 1)
                        If HwStr = "" Then
                            EXT_NorriVan.Mdata(b, 16) = 0
                            EXT_NorriVan.Mdata(b, 39) = ""
                        Else
                            EXT_NorriVan.Mdata(b, 16) = 1
                            EXT_NorriVan.Mdata(b, 39) = HwStr
                        End If
                    Else
                        EXT_NorriVan.Mdata(b, 16) = 0
                        EXT_NorriVan.Mdata(b, 39) = ""
                    End If

                    Key = "has_shipyard" '177
                    Dim ItemHasShipyard As Boolean = False
                    Dim HKey As String = "selling_ships"
                    Dim HWAmount As Long = 0
                    ItemHasShipyard = Replace(GetSystem(Key, ItemHasShipyard, item, ""), Chr(34), "")
                    If ItemHasShipyard = True Then
                        EXT_NorriVan.Mdata(b, 17) = 1
                        ' Column 21 is filled only for shipyard stations and is zeroed otherwise.
                        HWAmount = GetSystem(HKey, HWAmount, item, "")
                        EXT_NorriVan.Mdata(b, 21) = HWAmount
                    Else
                        EXT_NorriVan.Mdata(b, 17) = 0
                        EXT_NorriVan.Mdata(b, 21) = 0
                    End If

                    LandingPadsKey = "economies"   '242
                    ' This uses the same bracket scan, but the end is computed one lower, so the
                    ' length needs no -1. The quotes are removed and the list is split on commas.
                    ' Only the first two entries go to columns 7 and 8. A missing entry, or an
                    ' empty list, becomes 0.
                    HwStartPos = InStr(item, LandingPadsKey) + Len(LandingPadsKey) + 3
                    HwEndPos = InStr(Mid(item, HwStartPos), "]") - 1 + HwStartPos
                    HwStr = Replace(Mid(item, HwStartPos, HwEndPos - HwStartPos), Chr(34), "")
                    Dim PMLarge As String
                    Dim PMSmall As String
                    If Not IsNothing(HwStr) Then
                        Dim Econ() As String = HwStr.Split(",")
                        If Econ(0) = "" Then
                            PMLarge = "0"
                            PMSmall = "0"
                        Else
                            PMLarge = Econ(0)
                            If Econ.Length > 1 Then PMSmall = Econ(1) Else PMSmall = "0"
                        End If
                    Else
                        PMLarge = "0"
                        PMSmall = "0"
                    End If
                    EXT_NorriVan.Mdata(b, 7) = CInt(PMLarge)
                    EXT_NorriVan.Mdata(b, 8) = CInt(PMSmall)

                    'controllingFaction
                    Key = "controllingFaction"
                    Dim CntrlFaction As String = ""
                    Dim CFKey As String = "states"
                    Dim CFaction As String = ""
                    CntrlFaction = GetSystem(Key, CntrlFaction, item, "")
                    ' The faction states are read only when a controlling faction was found.
                    ' Otherwise both columns are cleared, so no stale values from the copied row
                    ' remain.
                    If CntrlFaction <> "" Then
                        EXT_NorriVan.Mdata(b, 26) = CntrlFaction
                        CFaction = UCase(GetSystem(CFKey, CFaction, item, ""))
                        EXT_NorriVan.Mdata(b, 27) = CFaction
                    Else
                        EXT_NorriVan.Mdata(b, 26) = ""
                        EXT_NorriVan.Mdata(b, 27) = ""
                    End If

                    ' temp is reset for each row, so bits from the previous station do not carry
                    ' over.
                    temp = 0
                    For n = 1 To AzPlayerShips ' search for any own ship at this station
                        ' Each of the player's ships here sets bit 2 to the power of its column 2
                        ' value, so the result is a bit set; values 0 and 3 give 1 + 8 = 9.
                        If Ar_PlayerShips(n, 4) = EXT_NorriVan.Ar_RelayRegMarkets(i, 4) And Ar_PlayerShips(n, 5) = EXT_NorriVan.Ar_RelayRegMarkets(i, 2) Then
                            temp = temp Or CLng(Math.Pow(2, Ar_PlayerShips(n, 2)))
                        End If
                    Next
                    EXT_NorriVan.Mdata(b, 19) = temp   ' bit number for player ships list

                    ' The first rare row whose column 8 matches the row's column 38 wins. If there
                    ' is no match, column 20 keeps the value copied from the row.
                    For r As Long = 1 To AzRares   ' rare name
                        If Ar_DBRares(r, 8) = EXT_NorriVan.Ar_RelayRegMarkets(i, 38) Then
                            EXT_NorriVan.Mdata(b, 20) = Ar_DBRares(r, 1)
                            Exit For
                        End If
                    Next

                    Dim ProhibKey As String = "prohibitedCommodities"
                    Dim HwProhib As String = ""
                    HwStartPos = InStr(item, ProhibKey) + Len(ProhibKey) + 3
                    HwEndPos = InStr(Mid(item, HwStartPos), "]") - 1 + HwStartPos
                    ' HwEndPos exceeds HwStartPos only when at least one character precedes "]".
                    ' An empty list therefore stores an empty string.
                    If HwEndPos > HwStartPos Then
                        HwStr = Replace(Mid(item, HwStartPos, HwEndPos - HwStartPos), Chr(34), "")
                        EXT_NorriVan.Mdata(b, 37) = HwStr
                    Else
                        EXT_NorriVan.Mdata(b, 37) = HwProhib
                    End If

                    EXT_NorriVan.Mdata(b, 34) = EXT_NorriVan.Ar_RelayRegMarkets(i, 34)
                    ' Writing the full scratch row back into row i completes the update. Table
                    ' columns not set above are rewritten with their own copied values.
                    For k As Integer = 1 To UBound(EXT_NorriVan.Ar_RelayRegMarkets, 2)
                        EXT_NorriVan.Ar_RelayRegMarkets(i, k) = EXT_NorriVan.Mdata(b, k)
                    Next
                End If
            End If
            ' On abort, the loop exits before this row's time and count are added. The ready flag
            ' is still set true below.
            If AbortUpdate = True Then Exit For
            Etime = Now()
            procinfo = Etime.Subtract(Stime)
            ' Interlocked updates keep the shared tick and row totals exact when other callers
            ' update them at the same time.
            Threading.Interlocked.Add(EXT_NorriVan.ProcTicks, procinfo.Ticks)
            Threading.Interlocked.Increment(AzProcessed)
        Next i

        ' Reached both when the loop ends normally and after an abort.
        PP_Station_BlockReady(b) = True
    End Sub

End Module
