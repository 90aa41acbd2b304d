' Refreshes block 20's slice of the station table from the per-station text records in StationStr
' and writes the parsed fields back into Ar_DBRegMarkets. The slice comes from BR and the block
' number, and the last block runs on to AzArr. A station is skipped unless its updated_at value is
' newer than column 34 or RenewData is set. A changed station is copied into row y of Mdata,
' overwritten field by field through GetSystem and direct text scans, then copied back.
' PP_Station_BlockReady(20) is cleared on entry and set on exit, and per-station time and count go
' into ProcTicks and AzProcessed through Interlocked calls.
Partial Module MD_Parallel
    Public Sub C32_Station_Block20()
        Dim y As Integer
        y = 20
        ' Cleared first so the flag reads False for the whole time this block runs; it is set True
        ' again only after the loop ends, and that includes after an abort.
        PP_Station_BlockReady(y) = False

        Dim mT1 As DateTime
        Dim mT2 As DateTime
        Dim mTS As TimeSpan
        Dim x As Integer
        Dim q As Integer

        Dim i As Integer
        Dim k As Integer
        Dim v As Integer
        Dim rIdx As Long
        Dim z As Integer

        Dim paArr() As String

        Dim ts As String
        Dim nts As String = ""

        Dim UpdateX As Integer
        Dim sysAllegiance As Integer
        Dim factionAllegiance As String
        Dim Allegiance As Integer = 0

        Dim Mkt_Bm As Boolean
        Dim Mkt_Rf As Boolean
        Dim Mkt_Rr As Boolean
        Dim Mkt_Ry As Boolean
        Dim Mkt_Mt As Boolean
        Dim Mkt_Tb As Boolean
        Dim Mkt_If As Boolean
        Dim Mkt_HasOutfitting As Boolean
        Dim Mkt_SellsShips As Boolean

        Dim ShipyardMaxPadSize As Long

        Dim ModuleList As String

        Dim Ownership As String
        Dim PowerState As String = ""

        Dim BasicEconomy_1 As String
        Dim BasicEconomy_2 As String

        Dim ProhibitedItems As String = ""

        ' Each block covers BR rows. For example, with BR = 50 this block covers rows 951 to 1000,
        ' but if it is the last core it runs on to AzArr so the leftover rows are still processed.
        If UsedCPUCores = y Then
            q = AzArr
        Else
            q = BR * y
        End If
        For x = (BR * (y - 1)) + 1 To q
            mT1 = Now()
            ' StationStr is zero-based while market rows start at 1, hence x - 1.
            Dim pStr As String = StationStr(x - 1)
            If IsNothing(pStr) = False Then

                ' NoUpdate and Mdata are indexed by block number, so each block uses its own flag
                ' and its own scratch row.
                NoUpdate(y) = False
                UpdateX = Ar_DBRegMarkets(x, 34)

                '***** Check to see if data change occured
                ts = "updated_at"
                sysAllegiance = 0
                ' Here sysAllegiance holds the record's updated_at value, not an allegiance;
                ' GetSystem is given the key, a typed default and the record text.
                sysAllegiance = GetSystem(ts, sysAllegiance, pStr)
                Dim usAl As Integer = sysAllegiance
                ' Skips the station when the stored column 34 value is at least the record's
                ' value, unless RenewData forces a refresh; otherwise the new value is saved
                ' first, so it is part of the row copied below.
                If UpdateX >= usAl And RenewData = False Then
                    NoUpdate(y) = True
                Else
                    Ar_DBRegMarkets(x, 34) = sysAllegiance
                End If

                If NoUpdate(y) = False Then

                    ' Copies the whole row into the scratch row so that columns not re-parsed
                    ' below keep their current values on write-back.
                    For i = 1 To UBound(Ar_DBRegMarkets, 2)
                        Mdata(y, i) = Ar_DBRegMarkets(x, i)
                    Next i

                    DoUpdate = True
                    ' Unlike the other keys, this key carries a trailing quote mark; nts is
                    ' cleared and passed as a fourth argument.
                    ts = "government"""
                    factionAllegiance = ""
                    nts = ""
                    factionAllegiance = GetSystem(ts, factionAllegiance, pStr, nts)
                    Mdata(y, 28) = factionAllegiance
                    '***** By the time we get here we have
                    '***** 1 - A non-zero Station ID
                    '***** 2 - NEW STATION INFORMATION
                    '*****
                    '***** NEW STATION POSSIBLY
                    '***** NEEDS TO BE ADDED
                    '*****
                    ts = "allegiance"
                    sysAllegiance = 0
                    sysAllegiance = GetSystem(ts, sysAllegiance, pStr)
                    Mdata(y, 6) = sysAllegiance

                    ' Column 12 is filled from "type" only while it is still zero, so an existing
                    ' value is kept.
                    If Mdata(y, 12) = 0 Then
                        ts = "type"
                        Allegiance = 0
                        Allegiance = GetSystem(ts, Allegiance, pStr)
                        Mdata(y, 12) = Allegiance
                    End If
                    ts = "has_blackmarket"
                    Mkt_Bm = False
                    ' Quotes are stripped from GetSystem's result, which is then converted to
                    ' Boolean on assignment and stored as 1 or 0 in column 18; the has_ keys that
                    ' follow use the same pattern with columns 13, 15, 14, 36, 35 and 31.
                    Mkt_Bm = Replace(GetSystem(ts, Mkt_Bm, pStr), """", "")
                    If Mkt_Bm = True Then
                        Mdata(y, 18) = 1
                    Else
                        Mdata(y, 18) = 0
                    End If
                    ts = "has_refuel"
                    Mkt_Rf = False
                    Mkt_Rf = Replace(GetSystem(ts, Mkt_Rf, pStr), """", "")
                    If Mkt_Rf = True Then
                        Mdata(y, 13) = 1
                    Else
                        Mdata(y, 13) = 0
                    End If
                    ts = "has_rearm"
                    Mkt_Rr = False
                    Mkt_Rr = Replace(GetSystem(ts, Mkt_Rr, pStr), """", "")
                    If Mkt_Rr = True Then
                        Mdata(y, 15) = 1
                    Else
                        Mdata(y, 15) = 0
                    End If
                    ts = "has_repair"
                    Mkt_Ry = False
                    Mkt_Ry = Replace(GetSystem(ts, Mkt_Ry, pStr), """", "")
                    If Mkt_Ry = True Then
                        Mdata(y, 14) = 1
                    Else
                        Mdata(y, 14) = 0
                    End If
                    ts = "has_material_trader"
                    Mkt_Mt = False
                    Mkt_Mt = Replace(GetSystem(ts, Mkt_Mt, pStr), """", "")
                    If Mkt_Mt = True Then
                        Mdata(y, 36) = 1
                    Else
                        Mdata(y, 36) = 0
                    End If
                    ts = "has_technology_broker"
                    Mkt_Tb = False
                    Mkt_Tb = Replace(GetSystem(ts, Mkt_Tb, pStr), """", "")
                    If Mkt_Tb = True Then
                        Mdata(y, 35) = 1
                    Else
                        Mdata(y, 35) = 0
                    End If
                    ts = "has_interstellar_factors"
                    Mkt_If = False
                    Mkt_If = Replace(GetSystem(ts, Mkt_If, pStr), """", "")
                    If Mkt_If = True Then
                        Mdata(y, 31) = 1
                    Else
                        Mdata(y, 31) = 0
                    End If


                    ts = "has_outfitting"
                    Mkt_HasOutfitting = False
                    nts = "selling_modules"
                    Mkt_HasOutfitting = Replace(GetSystem(ts, Mkt_HasOutfitting, pStr), """", "")
                    If Mkt_HasOutfitting = True Then
                        Mdata(y, 16) = 1
                        '*** Read in Module list...'
                        i = InStr(pStr, nts, CompareMethod.Binary) + Len(nts) + 3
                        k = InStr(Mid(pStr, i), "]", CompareMethod.Binary) + i
                        ModuleList = Mid(pStr, i, k - i - 1)
                        ' An empty module list clears the outfitting flag in column 16 even though
                        ' has_outfitting was true.
                        If ModuleList = "" Then
                            Mdata(y, 16) = 0
                            '*** Indicate No list...'
                            Mdata(y, 39) = ""
                        Else
                            Mdata(y, 16) = 1
                            Mdata(y, 39) = ModuleList
                        End If
                    Else
                        Mdata(y, 16) = 0
                        '*** No mdules available...'
                        Mdata(y, 39) = ""
                    End If

                    ts = "has_shipyard"
                    Mkt_SellsShips = False
                    nts = "selling_ships"
                    ShipyardMaxPadSize = 0
                    Mkt_SellsShips = Replace(GetSystem(ts, Mkt_SellsShips, pStr), """", "")
                    If Mkt_SellsShips = True Then
                        Mdata(y, 17) = 1
                        '*** Extract Max Pad Size ***'
                        ShipyardMaxPadSize = GetSystem(nts, ShipyardMaxPadSize, pStr)
                        Mdata(y, 21) = ShipyardMaxPadSize
                    Else
                        Mdata(y, 17) = 0
                        '*** No ships available...'
                        Mdata(y, 21) = 0
                    End If
                    ts = "economies"
                    ' This is the same scan as for the module list, but k is one less, so the Mid
                    ' length k - i is the offset of "]" minus one. For the text 1,4] the result is
                    ' "1,4", which gives economies 1 and 4.
                    i = InStr(pStr, ts, CompareMethod.Binary) + Len(ts) + 3
                    k = InStr(Mid(pStr, i), "]", CompareMethod.Binary) - 1 + i
                    ts = Replace(Mid(pStr, i, k - i), """", "")
                    If IsNothing(ts) = False Then
                        paArr = ts.Split(","c)

                        '*** Parse
                        If paArr(0) = "" Then
                            BasicEconomy_1 = "0"
                            BasicEconomy_2 = "0"
                        Else
                            BasicEconomy_1 = paArr(0)
                            If paArr.Length > 1 Then
                                BasicEconomy_2 = paArr(1)
                            Else
                                BasicEconomy_2 = "0"
                            End If
                        End If
                    Else
                        BasicEconomy_1 = "0"
                        BasicEconomy_2 = "0"
                    End If

                    ' CInt raises an exception for any entry that is not numeric text, and nothing
                    ' in this method handles it.
                    Mdata(y, 7) = CInt(BasicEconomy_1)
                    Mdata(y, 8) = CInt(BasicEconomy_2)

                    ts = "controllingFaction"
                    Ownership = ""
                    nts = "states"
                    PowerState = ""

                    Ownership = GetSystem(ts, Ownership, pStr)

                    ' The states value is read and uppercased only when a controlling faction was
                    ' found; otherwise columns 26 and 27 are both emptied.
                    If Ownership <> "" Then
                        Mdata(y, 26) = Ownership
                        PowerState = UCase(GetSystem(nts, PowerState, pStr))
                        Mdata(y, 27) = PowerState
                    Else
                        Mdata(y, 26) = ""
                        Mdata(y, 27) = ""
                    End If

                    '*********************************************
                    '*** PLAYER OWNERSHIP ***
                    '*********************************************
                    Dim PGOwnerID As Object
                    ' Starts at zero, so a station with no matching ship gets 0 in column 19.
                    PGOwnerID = 0
                    For v = 1 To AzPlayerShips
                        If Ar_PlayerShips(v, 4) = Ar_DBRegMarkets(x, 4) And Ar_PlayerShips(v, 5) = Ar_DBRegMarkets(x, 2) Then '*** match...'
                            ' Each matching ship sets 2 to the power of its column 2 value, so the
                            ' column is a bitmask. For example, values 1 and 3 give 2 + 8 = 10. A
                            ' station matches on market columns 4 and 2 against ship columns 4 and
                            ' 5.
                            PGOwnerID = PGOwnerID Or CLng(2 ^ CDbl(Ar_PlayerShips(v, 2)))
                        End If
                    Next v
                    Mdata(y, 19) = PGOwnerID

                    '*********************************************
                    '*** RARES OWNERSHIP ***
                    '*********************************************
                    For rIdx = 1 To AzRares
                        ' Only the first rare whose column 8 equals market column 38 is used; with
                        ' no match, column 20 keeps the value copied from the row.
                        If Ar_DBRares(rIdx, 8) = Ar_DBRegMarkets(x, 38) Then '*** Found match...'
                            Mdata(y, 20) = Ar_DBRares(rIdx, 1)
                            Exit For
                        End If
                    Next rIdx

                    ts = "prohibitedCommodities"
                    nts = ""
                    i = InStr(pStr, ts, CompareMethod.Binary) + Len(ts) + 3
                    k = InStr(Mid(pStr, i), "]", CompareMethod.Binary) - 1 + i
                    ' k > i means at least one character lies before "]". An empty list stores
                    ' nts, just cleared, into column 37.
                    If k > i Then
                        ProhibitedItems = Replace(Mid(pStr, i, k - i), """", "")
                        Mdata(y, 37) = ProhibitedItems
                    Else
                        Mdata(y, 37) = nts
                    End If

                    '*********************************************
                    '*** DONE WITH NEW STATION INFO...UPDATE ANY MISSING INFO ***
                    '*********************************************
                    Mdata(y, 34) = Ar_DBRegMarkets(x, 34)
                    For z = 1 To UBound(Ar_DBRegMarkets, 2)
                        Ar_DBRegMarkets(x, z) = Mdata(y, z)
                    Next z

                End If
            End If

            ' An abort stops this block after the current station, and that station's time and
            ' count are not added.
            If AbortUpdate = True Then Exit For
            mT2 = Now()
            mTS = mT2.Subtract(mT1)
            ' Interlocked keeps the shared totals consistent when several calls add at once;
            ' skipped stations are still timed and counted.
            Threading.Interlocked.Add(ProcTicks, mTS.Ticks)
            Threading.Interlocked.Increment(AzProcessed)
        Next x
        PP_Station_BlockReady(y) = True
    End Sub

End Module
