' Refreshes slices of the shared station table Ar_RelayRegMarkets from the per-station text
' records in StationStr, one slice per block, so that several blocks can run side by side. Each
' block takes rows BR * (c - 1) + 1 to BR * c and skips rows whose stored update time is not older
' than the record's. For each remaining row it copies the row into its own scratch row Mdata(c,
' ...), overwrites the service, economy, faction, ship and commodity columns parsed from the text,
' and writes the whole scratch row back. PP_Station_BlockReady(c) is False while a block runs and
' True once it ends, and after each row the shared counters ProcTicks and AzProcessed are updated
' with Interlocked calls. The two routines differ only in their block id.
Imports Newtonsoft.Json.Linq
Imports Newtonsoft.Json
Imports System.Data.SQLite


Partial Module MD_Parallel

    ''' <summary>
    ''' Handles block 19. The block id c selects both the row slice and the slot of NoUpdate, Mdata
    ''' and PP_Station_BlockReady this routine writes, so two blocks never share a scratch row.
    ''' </summary>
    Public Sub C32_Relay_Station_Block19()
        Dim c As Integer ' Block id
        Dim Mvolume As Object
        c = 19
        ' The flag stays False for the whole loop, including when AbortUpdate cuts it short, and
        ' is set True only after the loop.
        PP_Station_BlockReady(c) = False
        Dim i, iL, iR, iT, iU As Integer
        Dim a, b, d, e, h, n, o As String
        Dim f As Boolean
        Dim g, k, m As Integer
        Dim j As Long
        Dim lShips As Long
        Dim p() As String
        Dim BeginTime, EndTime As DateTime
        Dim ProcTime As TimeSpan


        If UsedCPUCores = c Then
            iR = AzArr
        Else
            iR = BR * c
        End If

        ' Rows are one-based, so block 19 starts at BR * 18 + 1; with BR = 100 that is row 1801.
        iL = BR * (c - 1) + 1

        For i = iL To iR
            BeginTime = Now()
            ' StationStr is zero-based while table rows start at 1, hence i - 1: row 1801 reads
            ' StationStr(1800). A Nothing entry skips the parse, but the row is still timed and
            ' counted below.
            n = StationStr(i - 1)
            If Not IsNothing(n) Then
                NoUpdate(c) = False
                iT = Ar_RelayRegMarkets(i, 34)
                a = "updated_at"
                iU = 0
                iU = GetSystem(a, iU, n, "")

                ' The row is left alone when its stored time in column 34 is at least the record's
                ' updated_at, unless RenewData forces a refresh: with 1600 stored, a record of
                ' 1500 is skipped and a record of 1700 is parsed.
                If iT >= iU And RenewData = False Then

                    NoUpdate(c) = True
                Else
                    ' The new time goes into the table before the row is copied to Mdata, so the
                    ' copy below already carries it.
                    Ar_RelayRegMarkets(i, 34) = iU
                End If
                If NoUpdate(c) = False Then
                    ' The scratch row starts as a copy of the whole table row, so any column the
                    ' parse below does not set keeps its previous value.
                    For g = 1 To UBound(Ar_RelayRegMarkets, 2)
                        Mdata(c, g) = Ar_RelayRegMarkets(i, g)
                    Next

                    ' DoUpdate is shared by all blocks and is set only to True here, marking that
                    ' at least one row was refreshed.
                    DoUpdate = True


                    ' Unlike the other keys, this one carries its closing double quote, so the
                    ' search text covers the whole quoted name.
                    b = "government" & Chr(34)
                    e = ""
                    e = GetSystem(b, e, n, "")
                    Mdata(c, 28) = e
                    a = "allegiance"
                    g = 0
                    g = GetSystem(a, g, n, "")
                    Mdata(c, 6) = g
                    ' Game update may remove type info from system data
                    If Mdata(c, 12) = 0 Then
                        a = "type"
                        k = 0
                        k = GetSystem(a, k, n, "")
                        Mdata(c, 12) = k
                    End If
                    a = "has_blackmarket"
                    f = False
                    ' The value comes back as text. Stripping double quotes lets the implicit
                    ' conversion to Boolean read it, and the flag is then stored as 1 or 0.
                    f = Replace(GetSystem(a, f, n, ""), Chr(34), "")
                    If f = True Then
                        Mdata(c, 18) = 1
                    Else
                        Mdata(c, 18) = 0
                    End If

                    a = "has_refuel"
                    f = False
                    f = Replace(GetSystem(a, f, n, ""), Chr(34), "")
                    If f = True Then
                        Mdata(c, 13) = 1
                    Else
                        Mdata(c, 13) = 0
                    End If

                    a = "has_rearm"
                    f = False
                    f = Replace(GetSystem(a, f, n, ""), Chr(34), "")
                    If f = True Then
                        Mdata(c, 15) = 1
                    Else
                        Mdata(c, 15) = 0
                    End If

                    a = "has_repair"
                    f = False
                    f = Replace(GetSystem(a, f, n, ""), Chr(34), "")
                    If f = True Then
                        Mdata(c, 14) = 1
                    Else
                        Mdata(c, 14) = 0
                    End If

                    a = "has_material_trader"
                    f = False
                    f = Replace(GetSystem(a, f, n, ""), Chr(34), "")
                    If f = True Then
                        Mdata(c, 36) = 1
                    Else
                        Mdata(c, 36) = 0
                    End If

                    a = "has_technology_broker"
                    f = False
                    f = Replace(GetSystem(a, f, n, ""), Chr(34), "")
                    If f = True Then
                        Mdata(c, 35) = 1
                    Else
                        Mdata(c, 35) = 0
                    End If

                    a = "has_interstellar_factors"
                    f = False
                    f = Replace(GetSystem(a, f, n, ""), Chr(34), "")
                    If f = True Then
                        Mdata(c, 31) = 1
                    Else
                        Mdata(c, 31) = 0
                    End If

                    a = "has_outfitting"
                    f = False
                    d = "selling_modules"
                    f = Replace(GetSystem(a, f, n, ""), Chr(34), "")
                    If f = True Then
                        Mdata(c, 16) = 1
                        ' The module list is located by position: skipping the key plus three
                        ' characters (closing quote, colon and opening bracket, with no spaces)
                        ' lands on the first item. For "selling_modules":[12,34] with the key at
                        ' position 2, g = 20, the ] is at 25, m = 26 and o = "12,34".
                        g = InStr(n, d) + Len(d) + 3
                        m = InStr(Mid(n, g), "]") + g
                        o = Mid(n, g, m - g - 1)
                        ' An empty list clears column 16 even when has_outfitting is true, so
                        ' column 16 is 1 only when modules are actually listed.
                        If o = "" Then
                            Mdata(c, 16) = 0
                            Mdata(c, 39) = ""
                        Else
                            Mdata(c, 16) = 1
                            Mdata(c, 39) = o
                        End If
                    Else
                        Mdata(c, 16) = 0
                        Mdata(c, 39) = ""
                    End If

                    a = "has_shipyard"
                    f = False
                    d = "selling_ships"
                    lShips = 0
                    f = Replace(GetSystem(a, f, n, ""), Chr(34), "")
                    If f = True Then
                        Mdata(c, 17) = 1
                        ' Column 21 takes whatever GetSystem returns for selling_ships when the
                        ' station has a shipyard, and 0 otherwise.
                        lShips = GetSystem(d, lShips, n, "")
                        Mdata(c, 21) = lShips
                    Else
                        Mdata(c, 17) = 0
                        Mdata(c, 21) = 0
                    End If
                    a = "economies"
                    g = InStr(n, a) + Len(a) + 3
                    ' Here m is the position of the ] itself, one less than in the module parse,
                    ' so Mid takes m - g characters. For [4,7], o = "4,7", putting 4 in column 7
                    ' and 7 in column 8. An empty list gives 0 and 0, and a single entry gives
                    ' that entry and 0.
                    m = InStr(Mid(n, g), "]") - 1 + g
                    o = Replace(Mid(n, g, m - g), Chr(34), "")
                    If Not IsNothing(o) Then
                        p = o.Split(",")
                        If p(0) = "" Then
                            d = "0"
                            e = "0"
                        Else
                            d = p(0)
                            If UBound(p) > 0 Then
                                e = p(1)
                            Else
                                e = "0"
                            End If
                        End If
                    Else
                        d = "0"
                        e = "0"
                    End If
                    ' CInt needs each entry to be numeric text; any entries after the second are
                    ' ignored.
                    Mdata(c, 7) = CInt(d)
                    Mdata(c, 8) = CInt(e)
                    a = "controllingFaction"
                    d = ""
                    e = "states"
                    h = ""

                    d = GetSystem(a, d, n, "")
                    ' The faction's states are read only when a controlling faction was found, and
                    ' are stored in upper case; without a faction both columns are emptied.
                    If d <> "" Then
                        Mdata(c, 26) = d
                        h = UCase(GetSystem(e, h, n, ""))
                        Mdata(c, 27) = h
                    Else
                        Mdata(c, 26) = ""
                        Mdata(c, 27) = ""
                    End If

                    Mvolume = 0

                    ' The mask is rebuilt from 0 on each refresh rather than merged with the old
                    ' column 19. It counts ships whose column 4 equals the row's column 4 and
                    ' whose column 5 equals the row's column 2.
                    For m = 1 To AzPlayerShips
                        If Ar_PlayerShips(m, 4) = Ar_RelayRegMarkets(i, 4) And Ar_PlayerShips(m, 5) = Ar_RelayRegMarkets(i, 2) Then
                            ' Player ships docked here form a mask of powers of two keyed by column
                            ' 2. Ships of types 3 and 5 give 8 + 32 = 40.
                            Mvolume = Mvolume Or CLng(2 ^ Ar_PlayerShips(m, 2))
                        End If
                    Next
                    Mdata(c, 19) = Mvolume

                    ' This is a linear search for the first rare whose column 8 equals the row's
                    ' column 38; its column 1 goes into column 20 and later matches are ignored.
                    For j = 1 To AzRares
                        If Ar_DBRares(j, 8) = Ar_RelayRegMarkets(i, 38) Then
                            Mdata(c, 20) = Ar_DBRares(j, 1)
                            Exit For
                        End If
                    Next
                    ' Prohibited commodities
                    a = "prohibitedCommodities"
                    b = ""
                    g = InStr(n, a) + Len(a) + 3
                    m = InStr(Mid(n, g), "]") - 1 + g
                    ' m > g holds only when something lies between the brackets; [] gives m = g
                    ' and stores an empty string.
                    If m > g Then
                        o = Replace(Mid(n, g, m - g), Chr(34), "")
                        Mdata(c, 37) = o
                    Else
                        Mdata(c, 37) = b
                    End If
                    ' Column 34 already holds the new time in both places. The whole scratch row
                    ' then replaces the table row in one pass over every column.
                    Mdata(c, 34) = Ar_RelayRegMarkets(i, 34)
                    For m = 1 To UBound(Ar_RelayRegMarkets, 2)
                        Ar_RelayRegMarkets(i, m) = Mdata(c, m)
                    Next
                End If
            End If
            ' The abort check comes before the timing, so the row during which AbortUpdate was
            ' seen is not added to ProcTicks or AzProcessed.
            If AbortUpdate = True Then
                Exit For
            End If
            EndTime = Now()
            ProcTime = EndTime.Subtract(BeginTime)
            ' Interlocked keeps the totals exact when several blocks add to them at once. Rows
            ' skipped as unchanged or empty still count.
            Threading.Interlocked.Add(ProcTicks, ProcTime.Ticks)
            Threading.Interlocked.Increment(AzProcessed)

        Next
        PP_Station_BlockReady(c) = True
    End Sub

    ''' <summary>
    ''' Follows the same steps as block 19 with c = 20, so it reads and writes only its own slice,
    ''' NoUpdate(20) and scratch row Mdata(20, ...).
    ''' </summary>
    Public Sub C32_Relay_Station_Block20()
        Dim c As Integer ' Block id
        Dim Mvolume As Object
        c = 20
        PP_Station_BlockReady(c) = False
        Dim i, iL, iR, iT, iU As Integer
        Dim a, b, d, e, h, n, o As String
        Dim f As Boolean
        Dim g, k, m As Integer
        Dim j As Long
        Dim lShips As Long
        Dim p() As String
        Dim BeginTime, EndTime As DateTime
        Dim ProcTime As TimeSpan


        ' The last block (UsedCPUCores = c) runs to AzArr to take the remainder; other blocks end
        ' at BR * c. With BR = 100, block 20 covers rows 1901 to 2000.
        If UsedCPUCores = c Then
            iR = AzArr
        Else
            iR = BR * c
        End If

        ' Block 20 starts at BR * 19 + 1. When UsedCPUCores is 20 it also takes every row past BR
        ' * 20 up to AzArr.
        iL = BR * (c - 1) + 1

        For i = iL To iR
            BeginTime = Now()
            n = StationStr(i - 1)
            If Not IsNothing(n) Then
                ' NoUpdate(c) is reset for each row and alone decides whether the parse below runs
                ' for that row.
                NoUpdate(c) = False
                iT = Ar_RelayRegMarkets(i, 34)
                a = "updated_at"
                iU = 0
                iU = GetSystem(a, iU, n, "")

                ' A record whose updated_at equals the stored value counts as unchanged; only a
                ' strictly newer value, or RenewData, leads to a parse.
                If iT >= iU And RenewData = False Then

                    NoUpdate(c) = True
                Else
                    Ar_RelayRegMarkets(i, 34) = iU
                End If
                If NoUpdate(c) = False Then
                    For g = 1 To UBound(Ar_RelayRegMarkets, 2)
                        Mdata(c, g) = Ar_RelayRegMarkets(i, g)
                    Next

                    DoUpdate = True


                    b = "government" & Chr(34)
                    e = ""
                    e = GetSystem(b, e, n, "")
                    Mdata(c, 28) = e
                    a = "allegiance"
                    g = 0
                    g = GetSystem(a, g, n, "")
                    Mdata(c, 6) = g
                    ' Game update may remove type info from system data
                    If Mdata(c, 12) = 0 Then
                        a = "type"
                        k = 0
                        k = GetSystem(a, k, n, "")
                        Mdata(c, 12) = k
                    End If
                    a = "has_blackmarket"
                    f = False
                    ' The yes/no services share one pattern, each landing in a fixed column:
                    ' refuel 13, repair 14, rearm 15, black market 18, interstellar factors 31,
                    ' technology broker 35 and material trader 36.
                    f = Replace(GetSystem(a, f, n, ""), Chr(34), "")
                    If f = True Then
                        Mdata(c, 18) = 1
                    Else
                        Mdata(c, 18) = 0
                    End If

                    a = "has_refuel"
                    f = False
                    f = Replace(GetSystem(a, f, n, ""), Chr(34), "")
                    If f = True Then
                        Mdata(c, 13) = 1
                    Else
                        Mdata(c, 13) = 0
                    End If

                    a = "has_rearm"
                    f = False
                    f = Replace(GetSystem(a, f, n, ""), Chr(34), "")
                    If f = True Then
                        Mdata(c, 15) = 1
                    Else
                        Mdata(c, 15) = 0
                    End If

                    a = "has_repair"
                    f = False
                    f = Replace(GetSystem(a, f, n, ""), Chr(34), "")
                    If f = True Then
                        Mdata(c, 14) = 1
                    Else
                        Mdata(c, 14) = 0
                    End If

                    a = "has_material_trader"
                    f = False
                    f = Replace(GetSystem(a, f, n, ""), Chr(34), "")
                    If f = True Then
                        Mdata(c, 36) = 1
                    Else
                        Mdata(c, 36) = 0
                    End If

                    a = "has_technology_broker"
                    f = False
                    f = Replace(GetSystem(a, f, n, ""), Chr(34), "")
                    If f = True Then
                        Mdata(c, 35) = 1
                    Else
                        Mdata(c, 35) = 0
                    End If

                    a = "has_interstellar_factors"
                    f = False
                    f = Replace(GetSystem(a, f, n, ""), Chr(34), "")
                    If f = True Then
                        Mdata(c, 31) = 1
                    Else
                        Mdata(c, 31) = 0
                    End If

                    a = "has_outfitting"
                    f = False
                    d = "selling_modules"
                    f = Replace(GetSystem(a, f, n, ""), Chr(34), "")
                    If f = True Then
                        Mdata(c, 16) = 1
                        g = InStr(n, d) + Len(d) + 3
                        m = InStr(Mid(n, g), "]") + g
                        ' m sits one past the ], so the length m - g - 1 excludes the bracket and
                        ' [] yields an empty o.
                        o = Mid(n, g, m - g - 1)
                        If o = "" Then
                            Mdata(c, 16) = 0
                            Mdata(c, 39) = ""
                        Else
                            Mdata(c, 16) = 1
                            Mdata(c, 39) = o
                        End If
                    Else
                        Mdata(c, 16) = 0
                        Mdata(c, 39) = ""
                    End If

                    a = "has_shipyard"
                    f = False
                    d = "selling_ships"
                    lShips = 0
                    f = Replace(GetSystem(a, f, n, ""), Chr(34), "")
                    If f = True Then
                        Mdata(c, 17) = 1
                        lShips = GetSystem(d, lShips, n, "")
                        Mdata(c, 21) = lShips
                    Else
                        Mdata(c, 17) = 0
                        Mdata(c, 21) = 0
                    End If
                    a = "economies"
                    g = InStr(n, a) + Len(a) + 3
                    m = InStr(Mid(n, g), "]") - 1 + g
                    ' Quotes are stripped before splitting on commas, so ["3","9"] also yields 3
                    ' and 9.
                    o = Replace(Mid(n, g, m - g), Chr(34), "")
                    If Not IsNothing(o) Then
                        p = o.Split(",")
                        If p(0) = "" Then
                            d = "0"
                            e = "0"
                        Else
                            d = p(0)
                            If UBound(p) > 0 Then
                                e = p(1)
                            Else
                                e = "0"
                            End If
                        End If
                    Else
                        d = "0"
                        e = "0"
                    End If
                    Mdata(c, 7) = CInt(d)
                    Mdata(c, 8) = CInt(e)
                    a = "controllingFaction"
                    d = ""
                    e = "states"
                    h = ""

                    d = GetSystem(a, d, n, "")
                    If d <> "" Then
                        Mdata(c, 26) = d
                        h = UCase(GetSystem(e, h, n, ""))
                        Mdata(c, 27) = h
                    Else
                        Mdata(c, 26) = ""
                        Mdata(c, 27) = ""
                    End If

                    Mvolume = 0

                    ' Bit positions come from ship column 2, so type 5 gives 2 ^ 5 = 32. CLng
                    ' turns the Double power into a whole number for Or.
                    For m = 1 To AzPlayerShips
                        If Ar_PlayerShips(m, 4) = Ar_RelayRegMarkets(i, 4) And Ar_PlayerShips(m, 5) = Ar_RelayRegMarkets(i, 2) Then
                            ' Player ships docked here form a mask of powers of two keyed by column
                            ' 2. Ships of types 3 and 5 give 8 + 32 = 40.
                            Mvolume = Mvolume Or CLng(2 ^ Ar_PlayerShips(m, 2))
                        End If
                    Next
                    Mdata(c, 19) = Mvolume

                    ' If no rare matches, column 20 keeps the value copied from the table row.
                    For j = 1 To AzRares
                        If Ar_DBRares(j, 8) = Ar_RelayRegMarkets(i, 38) Then
                            Mdata(c, 20) = Ar_DBRares(j, 1)
                            Exit For
                        End If
                    Next
                    ' Prohibited commodities
                    a = "prohibitedCommodities"
                    b = ""
                    g = InStr(n, a) + Len(a) + 3
                    m = InStr(Mid(n, g), "]") - 1 + g
                    If m > g Then
                        ' For prohibitedCommodities":["A","B"], o becomes A,B once quotes are
                        ' removed, and it is stored as one comma-separated string in column 37.
                        o = Replace(Mid(n, g, m - g), Chr(34), "")
                        Mdata(c, 37) = o
                    Else
                        Mdata(c, 37) = b
                    End If
                    Mdata(c, 34) = Ar_RelayRegMarkets(i, 34)
                    ' The table row changes only here, after every parsed column has been set in
                    ' the scratch row.
                    For m = 1 To UBound(Ar_RelayRegMarkets, 2)
                        Ar_RelayRegMarkets(i, m) = Mdata(c, m)
                    Next
                End If
            End If
            ' An abort leaves the rows after this one untouched and still sets the ready flag to
            ' True, as a normal finish does.
            If AbortUpdate = True Then
                Exit For
            End If
            EndTime = Now()
            ProcTime = EndTime.Subtract(BeginTime)
            Threading.Interlocked.Add(ProcTicks, ProcTime.Ticks)
            ' Each row's time is measured with Now(), so ProcTicks holds wall-clock time summed
            ' over all blocks.
            Threading.Interlocked.Increment(AzProcessed)

        Next
        ' This flag is set on both normal completion and abort, since nothing in the loop leaves
        ' the routine before this line.
        PP_Station_BlockReady(c) = True
    End Sub

End Module
