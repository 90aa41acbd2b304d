' Refreshes one slice of the station rows in Ar_RelayRegMarkets from their raw text records in
' StationStr, as block 22 of a set of parallel workers. Each row whose stored updated_at value is
' older than the text's, or every row when RenewData is set, is copied into this block's own
' scratch row Mdata(22, …). It is then overwritten with flags, lists and codes parsed from the
' text, and copied back. PP_Station_BlockReady(22) is False while the block runs and True once it
' ends or aborts, so callers can wait on it. Time spent and rows handled go into shared counters
' that other blocks also update.
Partial Module MD_Parallel

    Sub C32_Relay_Station_Block22()
        Dim BLOCKNR As Integer = 22
        Dim CX As Integer
        PP_Station_BlockReady(BLOCKNR) = False

        Dim PStartTime As Date
        Dim PEndTime As Date
        Dim TimeDiff As TimeSpan

        Dim SLen As Integer
        Dim SPos As Integer
        Dim Slice As String
        Dim upper As String
        Dim down As String
        Dim array() As String
        Dim zeile() As String

        Dim tcount As Integer
        Dim SStr As String

        ' The last block in use runs to AzArr so it picks up any leftover rows; other blocks stop
        ' at their own BR-sized end, e.g. BR = 100 gives rows 2101 to 2200.
        If UsedCPUCores = BLOCKNR Then
            tcount = AzArr
        Else
            tcount = BR * BLOCKNR
        End If

        For z = BR * (BLOCKNR - 1) + 1 To tcount
            PStartTime = Now
            ' Rows are 1-based but StationStr is 0-based, so row z reads string z - 1.
            SStr = StationStr(z - 1)
            If Not IsNothing(SStr) Then '23.02.2022
                NoUpdate(BLOCKNR) = False

                Dim NewUpdated As Integer = CInt(Ar_RelayRegMarkets(z, 34))
                Dim OldUpdated As Integer = 0
                Dim SKey As String
                SKey = "updated_at"
                OldUpdated = CInt(GetSystem(SKey, OldUpdated, SStr, ""))
                ' A row is skipped when its stored value in column 34 is at least the one parsed
                ' from the text, unless RenewData forces a refresh; otherwise the parsed value is
                ' kept in column 34 before the row is copied out below.
                If NewUpdated >= OldUpdated And RenewData = False Then
                    NoUpdate(BLOCKNR) = True
                Else
                    Ar_RelayRegMarkets(z, 34) = OldUpdated
                End If

                If NoUpdate(BLOCKNR) = False Then
                    ' Mdata is indexed by block number, so each parallel block edits only its own
                    ' scratch row and never another block's.
                    For SC = 1 To UBound(Ar_RelayRegMarkets, 2)
                        Mdata(BLOCKNR, SC) = Ar_RelayRegMarkets(z, SC)
                    Next
                    DoUpdate = True

                    SKey = "government"""
                    Dim sgov As String = ""
                    sgov = GetSystem(SKey, sgov, SStr, "")
                    Mdata(BLOCKNR, 28) = sgov

                    SKey = "allegiance"
                    Dim allegiance As Integer = 0
                    allegiance = CInt(GetSystem(SKey, allegiance, SStr, ""))
                    Mdata(BLOCKNR, 6) = allegiance

                    ' A nonzero type already in column 12 is kept; the text is only read when the
                    ' column is still 0.
                    If Mdata(BLOCKNR, 12) = 0 Then
                        SKey = "type"
                        Dim ntype As Integer = 0
                        ntype = CInt(GetSystem(SKey, ntype, SStr, ""))
                        Mdata(BLOCKNR, 12) = ntype
                    End If

                    SKey = "has_blackmarket"
                    Dim HasBlackmarket As Boolean = False
                    ' Quote characters are stripped before CBool, and the result is stored as 1 or
                    ' 0. The same pattern repeats for each has_ flag below.
                    HasBlackmarket = CBool(Replace(GetSystem(SKey, HasBlackmarket, SStr, ""), Chr(34), ""))
                    If HasBlackmarket = True Then
                        Mdata(BLOCKNR, 18) = 1I
                    Else
                        Mdata(BLOCKNR, 18) = 0I
                    End If

                    SKey = "has_refuel"
                    Dim HasRefuel As Boolean = False
                    HasRefuel = CBool(Replace(GetSystem(SKey, HasRefuel, SStr, ""), Chr(34), ""))
                    If HasRefuel = True Then
                        Mdata(BLOCKNR, 13) = 1I
                    Else
                        Mdata(BLOCKNR, 13) = 0I
                    End If

                    SKey = "has_rearm"
                    Dim HasRearm As Boolean = False
                    HasRearm = CBool(Replace(GetSystem(SKey, HasRearm, SStr, ""), Chr(34), ""))
                    If HasRearm = True Then
                        Mdata(BLOCKNR, 15) = 1I
                    Else
                        Mdata(BLOCKNR, 15) = 0I
                    End If

                    SKey = "has_repair"
                    Dim HasRepair As Boolean = False
                    HasRepair = CBool(Replace(GetSystem(SKey, HasRepair, SStr, ""), Chr(34), ""))
                    If HasRepair = True Then
                        Mdata(BLOCKNR, 14) = 1I
                    Else
                        Mdata(BLOCKNR, 14) = 0I
                    End If

                    SKey = "has_material_trader"
                    Dim HasMaterialTrader As Boolean = False
                    HasMaterialTrader = CBool(Replace(GetSystem(SKey, HasMaterialTrader, SStr, ""), Chr(34), ""))
                    If HasMaterialTrader = True Then
                        Mdata(BLOCKNR, 36) = 1I
                    Else
                        Mdata(BLOCKNR, 36) = 0I
                    End If

                    SKey = "has_technology_broker"
                    Dim HasTechnologyTrader As Boolean = False
                    HasTechnologyTrader = CBool(Replace(GetSystem(SKey, HasTechnologyTrader, SStr, ""), Chr(34), ""))
                    If HasTechnologyTrader = True Then
                        Mdata(BLOCKNR, 35) = 1I
                    Else
                        Mdata(BLOCKNR, 35) = 0I
                    End If

                    '                        has_interstellar_factors
                    SKey = "has_interstellar_factors"
                    Dim HasFactor As Boolean = False
                    HasFactor = CBool(Replace(GetSystem(SKey, HasFactor, SStr, ""), Chr(34), ""))
                    If HasFactor = True Then
                        Mdata(BLOCKNR, 31) = 1I
                    Else
                        Mdata(BLOCKNR, 31) = 0I
                    End If

                    SKey = "has_outfitting"
                    Dim HasMOT As Boolean = False
                    Dim ModName As String = "selling_modules"
                    HasMOT = CBool(Replace(GetSystem(SKey, HasMOT, SStr, ""), Chr(34), ""))
                    If HasMOT = True Then
                        Mdata(BLOCKNR, 16) = 1I
                        ' The 3 added to the name's end skips the closing quote, the colon and the
                        ' opening bracket. For example, in "selling_modules":[12,34] SLen points
                        ' at the 1, the next "]" is 6 characters on, and Mid takes 5 characters,
                        ' giving "12,34".
                        SLen = InStr(SStr, ModName) + Len(ModName) + 3
                        SPos = InStr(Mid(SStr, SLen), "]") + SLen
                        Slice = Mid(SStr, SLen, SPos - SLen - 1)
                        ' An empty module list clears the outfitting flag even though
                        ' has_outfitting was true.
                        If Slice = "" Then
                            Mdata(BLOCKNR, 16) = 0I
                            Mdata(BLOCKNR, 39) = ""
                        Else
                            Mdata(BLOCKNR, 16) = 1I
                            Mdata(BLOCKNR, 39) = Slice
                        End If
                    Else
                        Mdata(BLOCKNR, 16) = 0I
                        Mdata(BLOCKNR, 39) = ""
                    End If

                    SKey = "has_shipyard"
                    Dim HasShipYard As Boolean = False
                    Dim ShipsName As String = "selling_ships"
                    Dim LShip As Long = 0
                    HasShipYard = CBool(Replace(GetSystem(SKey, HasShipYard, SStr, ""), Chr(34), ""))
                    If HasShipYard = True Then
                        Mdata(BLOCKNR, 17) = 1I
                        ' selling_ships is read through GetSystem and converted with CLng, unlike
                        ' the bracketed module list above.
                        LShip = CLng(GetSystem(ShipsName, LShip, SStr, ""))
                        Mdata(BLOCKNR, 21) = LShip
                    Else
                        Mdata(BLOCKNR, 17) = 0I
                        Mdata(BLOCKNR, 21) = 0I
                    End If

                    Dim Slen1 As Integer

                    '23.02.2022 Need to check economies[] // The Next Block was Changed
                    SLen = InStr(SStr, "economies") + Len("economies") + 3
                    ' Slen1 is the position just before the closing bracket, so the slice length
                    ' is the list's inner length.
                    Slen1 = InStr(Mid(SStr, SLen), "]") - 1 + SLen
                    Slice = Replace(Mid(SStr, SLen, Slen1 - SLen), Chr(34), "")
                    If Not IsNothing(Slice) Then '23.02.2022
                        ' Only the first two entries are used: [3,5] sets columns 7 and 8 to 3 and
                        ' 5, [3] gives 3 and 0, and [] gives 0 and 0. CInt needs each entry to be
                        ' numeric.
                        array = Slice.Split(","c)
                        If array(0) = "" Then
                            upper = "0"
                            down = "0"
                        Else
                            upper = array(0)
                            If array.Length > 1 Then down = array(1) Else down = "0"
                        End If
                    Else
                        upper = "0"
                        down = "0"
                    End If
                    Mdata(BLOCKNR, 7) = CInt(upper)
                    Mdata(BLOCKNR, 8) = CInt(down)

                    Dim controlFac As String = ""
                    SKey = "controllingFaction"
                    controlFac = GetSystem(SKey, controlFac, SStr, "")
                    ' Without a controlling faction, both the faction and its uppercased states
                    ' are cleared, so stale values are not left in the row.
                    If Not controlFac = "" Then
                        Mdata(BLOCKNR, 26) = controlFac
                        Dim StatesStr As String = ""
                        SKey = "states"
                        StatesStr = UCase(GetSystem(SKey, StatesStr, SStr, ""))
                        Mdata(BLOCKNR, 27) = StatesStr
                    Else
                        Mdata(BLOCKNR, 26) = ""
                        Mdata(BLOCKNR, 27) = ""
                    End If

                    Dim SPorts As Object = 0
                    ' Builds a bitmask of the ship values in column 2 for player ships whose
                    ' columns 4 and 5 match this row's columns 4 and 2. For example, matches with
                    ' values 1 and 3 give 2 + 8 = 10.
                    For I = 1 To AzPlayerShips
                        If Ar_PlayerShips(I, 4) = Ar_RelayRegMarkets(z, 4) And Ar_PlayerShips(I, 5) = Ar_RelayRegMarkets(z, 2) Then
                            SPorts = SPorts Or CLng(2 ^ Ar_PlayerShips(I, 2))
                        End If
                    Next
                    Mdata(BLOCKNR, 19) = SPorts

                    For I = 1 To AzRares
                        ' Only the first rare whose column 8 matches the row's column 38 is used;
                        ' with no match, column 20 keeps the value copied from the row.
                        If Ar_DBRares(I, 8) = Ar_RelayRegMarkets(z, 38) Then
                            Mdata(BLOCKNR, 20) = Ar_DBRares(I, 1)
                            Exit For
                        End If
                    Next

                    '14.11.2023 additional Data to transfer
                    Dim CommName As String = "prohibitedCommodities"
                    Dim mstring As String = ""
                    SLen = InStr(SStr, CommName) + Len(CommName) + 3
                    Slen1 = InStr(Mid(SStr, SLen), "]") - 1 + SLen

                    ' Slen1 > SLen only when there is text between the brackets; an empty list
                    ' stores an empty string.
                    If Slen1 > SLen Then
                        Slice = Replace(Mid(SStr, SLen, Slen1 - SLen), Chr(34), "")
                        Mdata(BLOCKNR, 37) = Slice
                    Else
                        Mdata(BLOCKNR, 37) = mstring
                    End If

                    '14.11.2023
                    Mdata(BLOCKNR, 34) = Ar_RelayRegMarkets(z, 34)

                    For I = 1 To UBound(Ar_RelayRegMarkets, 2)
                        Ar_RelayRegMarkets(z, I) = Mdata(BLOCKNR, I)
                    Next

                End If
            End If

            ' An abort is checked after each row, and leaving the loop still reaches the line that
            ' marks the block ready.
            If AbortUpdate = True Then Exit For

            PEndTime = Now
            TimeDiff = PEndTime.Subtract(PStartTime)
            ' Interlocked is used because every block adds to the same ProcTicks and AzProcessed.
            ' Skipped rows are counted and timed too, so AzProcessed tracks rows visited rather
            ' than rows changed.
            Threading.Interlocked.Add(ProcTicks, TimeDiff.Ticks)
            Threading.Interlocked.Increment(AzProcessed)

        Next
        PP_Station_BlockReady(BLOCKNR) = True
    End Sub

End Module
