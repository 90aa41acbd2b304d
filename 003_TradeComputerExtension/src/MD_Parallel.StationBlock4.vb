' Refreshes the fourth slice of the station table from per-station text records, one row at a
' time. Each row is copied into this block's scratch row of Mdata, patched with values read from
' its text, then copied back into Ar_DBRegMarkets. A row is skipped when its stored timestamp is
' current and RenewData is off. PP_Station_BlockReady(4) is False while the loop runs and True
' once it ends, even after AbortUpdate stops it early. Elapsed time and row count go into shared
' totals through Interlocked.
Partial Module MD_Parallel

    Public Sub C32_Station_Block4()

        Dim t1 As DateTime
        Dim t2 As DateTime
        Const CoreNr As Integer = 4
        PP_Station_BlockReady(CoreNr) = False

        Dim TmpEnd As Integer
        ' Block 4 normally covers rows BR*3+1 to BR*4, but when it is the last core in use it runs
        ' to AzArr so leftover rows are covered. For example, with BR=100 and AzArr=450, four
        ' cores give rows 301 to 450, while five cores give 301 to 400.
        If UsedCPUCores = CoreNr Then TmpEnd = AzArr Else TmpEnd = (BR * (CoreNr))
        For i As Integer = (BR * (CoreNr - 1) + 1) To TmpEnd
            t1 = Now
            ' StationStr is indexed from zero, so row i reads entry i-1. Rows whose entry is
            ' Nothing change no data but are still timed and counted.
            Dim tst As String = StationStr(i - 1)
            If Not IsNothing(tst) Then
                NoUpdate(CoreNr) = False
                Dim DBUp As Integer = Ar_DBRegMarkets(i, 34)
                Dim tmp2 As Integer = 0
                ' The stored timestamp in column 34 is compared with the record's updated_at. If
                ' the stored one is the same or newer and RenewData is off, the row is skipped.
                ' Otherwise the new timestamp is written into column 34 before the row is copied.
                tmp2 = GetSystem("updated_at", tmp2, tst, "")
                'updated_at
                If DBUp >= tmp2 And Not RenewData Then
                    NoUpdate(CoreNr) = True
                Else
                    Ar_DBRegMarkets(i, 34) = tmp2
                End If

                If Not NoUpdate(CoreNr) Then
                    ' The whole row is copied first, so any column not set below keeps its stored
                    ' value when the row is written back.
                    For M As Integer = 1 To UBound(Ar_DBRegMarkets, 2)
                        Mdata(CoreNr, M) = Ar_DBRegMarkets(i, M)
                    Next
                    DoUpdate = True

                    Dim tmp = GetSystem("government""", "", tst, "")
                    Mdata(CoreNr, 28) = tmp
                    tmp2 = 0
                    tmp2 = GetSystem("allegiance", tmp2, tst, "")
                    Mdata(CoreNr, 6) = tmp2

                    ' The type is fetched only when column 12 is 0, so a stored type is never
                    ' overwritten.
                    If Mdata(CoreNr, 12) = 0 Then
                        Dim tmp1 As Integer = 0
                        tmp1 = GetSystem("type", tmp1, tst, "")
                        Mdata(CoreNr, 12) = tmp1
                    End If

                    ' =6 = Sb M station_has_blackmarket
                    Dim tmp11 As Boolean = False
                    ' Quotes are stripped and the remaining text is converted to Boolean, then
                    ' stored as 1 or 0. The same pattern fills columns 13, 14, 15, 31, 35 and 36.
                    tmp11 = Replace(GetSystem("has_blackmarket", tmp11, tst, ""), """", "")

                    If tmp11 Then Mdata(CoreNr, 18) = 1 Else Mdata(CoreNr, 18) = 0

                    ' =7 = Sb N station_has_refuel
                    Dim tmp12 As Boolean = False
                    tmp12 = Replace(GetSystem("has_refuel", tmp12, tst, ""), """", "")

                    If tmp12 Then Mdata(CoreNr, 13) = 1 Else Mdata(CoreNr, 13) = 0

                    '  =8 = Sb O station_has_rearm
                    Dim tmp13 As Boolean = False
                    tmp13 = Replace(GetSystem("has_rearm", tmp13, tst, ""), """", "")

                    If tmp13 Then Mdata(CoreNr, 15) = 1 Else Mdata(CoreNr, 15) = 0

                    ' =9 = Sb P station_has_repair
                    Dim tmp14 As Boolean = False
                    tmp14 = Replace(GetSystem("has_repair", tmp14, tst, ""), """", "")

                    If tmp14 Then Mdata(CoreNr, 14) = 1 Else Mdata(CoreNr, 14) = 0

                    ' =10 = Sb Q station_has_materials_trader

                    Dim tmp15 As Boolean = False
                    tmp15 = Replace(GetSystem("has_material_trader", tmp15, tst, ""), """", "")
                    If tmp15 Then Mdata(CoreNr, 36) = 1 Else Mdata(CoreNr, 36) = 0

                    ' =11 = Sb R station_has_technology_broker SELECT1 Big
                    Dim tmp16 As Boolean = False
                    tmp16 = Replace(GetSystem("has_technology_broker", tmp16, tst, ""), """", "")

                    If tmp16 Then Mdata(CoreNr, 35) = 1 Else Mdata(CoreNr, 35) = 0

                    ' =12 = Sb S station_has_interstellar_factors
                    Dim tmp17 As Boolean = False
                    tmp17 = Replace(GetSystem("has_interstellar_factors", tmp17, tst, ""), """", "")

                    If tmp17 Then Mdata(CoreNr, 31) = 1 Else Mdata(CoreNr, 31) = 0

                    ' =13 = Sb T station_has_outfitting
                    Dim tmp18 As Boolean = False
                    Dim srch As String
                    srch = "selling_modules"
                    tmp18 = Replace(GetSystem("has_outfitting", tmp18, tst, ""), """", "")

                    If tmp18 Then
                        '  =13 = Sb T station_has_outfitting
                        Mdata(CoreNr, 16) = 1
                        ' The start skips the key plus three delimiter characters. The end is the
                        ' first "]" after that start. With "]" as the 5th character from sPos,
                        ' ePos is sPos+5 and four characters are taken. An empty list yields "",
                        ' which clears both columns.
                        Dim sPos As Integer = InStr(tst, srch) + Len(srch) + 3
                        Dim ePos As Integer = InStr(Mid(tst, sPos), "]") + sPos
                        Dim tmp20 As String = Mid(tst, sPos, ePos - sPos - 1)
                        If tmp20 = "" Then
                            Mdata(CoreNr, 16) = 0
                            Mdata(CoreNr, 39) = ""
                        Else
                            Mdata(CoreNr, 16) = 1
                            Mdata(CoreNr, 39) = tmp20
                        End If
                    Else
                        Mdata(CoreNr, 16) = 0
                        Mdata(CoreNr, 39) = ""
                    End If

                    ' =14 = Sb U station_has_shipyard ' Later for Ships
                    Dim tmp19 As Boolean = False
                    srch = "selling_ships"
                    Dim tmp30 As Long = 0

                    tmp19 = Replace(GetSystem("has_shipyard", tmp19, tst, ""), """", "")
                    If tmp19 Then
                        Mdata(CoreNr, 17) = 1

                        ' The selling_ships value is read as a Long and is cleared to 0 when the
                        ' station has no shipyard.
                        tmp30 = GetSystem(srch, tmp30, tst, "")
                        Mdata(CoreNr, 21) = tmp30

                    Else
                        Mdata(CoreNr, 17) = 0
                        Mdata(CoreNr, 21) = 0
                    End If

                    'get Economie #01
                    srch = "economies"
                    ' Here the end position subtracts 1 inside ePos1, so the length ePos1-sPos1
                    ' selects the same span as the outfitting parse.
                    Dim sPos1 As Integer = InStr(tst, srch) + Len(srch) + 3
                    Dim ePos1 As Integer = InStr(Mid(tst, sPos1), "]") - 1 + sPos1
                    Dim tmp21 As String = Replace(Mid(tst, sPos1, ePos1 - sPos1), Chr(34), "")
                    Dim tmp40 As Object

                    Dim ArEco() As String
                    Dim Eco1Str As String
                    Dim Eco2Str As String
                    ' The first two comma-separated entries become columns 7 and 8, defaulting to
                    ' "0". For example, ["3","5"] gives 3 and 5. Any entry that is not numeric
                    ' makes CInt throw.
                    If Not IsNothing(tmp21) Then
                        ArEco = tmp21.Split(",")
                        If ArEco(0) = "" Then
                            Eco1Str = "0"
                            Eco2Str = "0"
                        Else
                            Eco1Str = ArEco(0)
                            If ArEco.Length > 1 Then Eco2Str = ArEco(1) Else Eco2Str = "0"
                        End If
                    Else
                        Eco1Str = "0"
                        Eco2Str = "0"
                    End If

                    Mdata(CoreNr, 7) = CInt(Eco1Str)
                    Mdata(CoreNr, 8) = CInt(Eco2Str)

                    Dim FactionSearch As String = "controllingFaction"
                    Dim SearchResult As String = ""
                    Dim StateSearch As String = "states"
                    Dim StateResult As String = ""
                    ' States are fetched only when a controlling faction is found and are stored
                    ' in upper case. Otherwise both columns are cleared.
                    SearchResult = GetSystem(FactionSearch, SearchResult, tst, "")
                    If SearchResult <> "" Then
                        Mdata(CoreNr, 26) = SearchResult
                        StateResult = UCase(GetSystem(StateSearch, StateResult, tst, ""))
                        Mdata(CoreNr, 27) = StateResult
                    Else
                        Mdata(CoreNr, 26) = ""
                        Mdata(CoreNr, 27) = ""

                    End If

                    tmp40 = 0
                    ' A player ship matches when its column 4 equals the market's column 4 and its
                    ' column 5 equals the market's column 2.
                    For j = 1 To AzPlayerShips
                        If Ar_PlayerShips(j, 4) = Ar_DBRegMarkets(i, 4) And Ar_PlayerShips(j, 5) = Ar_DBRegMarkets(i, 2) Then
                            ' For each ship matched on both columns, bit 2 raised to its column 2
                            ' value is set. For example, values 1 and 3 give 2 + 8 = 10.
                            tmp40 = tmp40 Or CLng(2 ^ Ar_PlayerShips(j, 2))
                        End If
                    Next
                    Mdata(CoreNr, 19) = tmp40

                    'Get Rares
                    For k = 1 To AzRares
                        ' The first rare whose column 8 equals market column 38 sets column 20. If
                        ' none matches, the copied value stays.
                        If Ar_DBRares(k, 8) = Ar_DBRegMarkets(i, 38) Then
                            Mdata(CoreNr, 20) = Ar_DBRares(k, 1)
                            Exit For
                        End If
                    Next

                    'Get prohibitedCommodities
                    Dim srch6 As String = "prohibitedCommodities"
                    Dim tmp25 As String = ""

                    sPos1 = InStr(tst, srch6) + Len(srch6) + 3

                    ePos1 = InStr(Mid(tst, sPos1), "]") - 1 + sPos1

                    ' Content is taken only when the end lies past the start, so an empty list
                    ' stores an empty string.
                    If ePos1 > sPos1 Then
                        tmp21 = Replace(Mid(tst, sPos1, ePos1 - sPos1), Chr(34), "")
                        Mdata(CoreNr, 37) = tmp21
                    Else
                        Mdata(CoreNr, 37) = tmp25

                    End If

                    ' Column 34 already holds the new timestamp set before the copy, so the row is
                    ' written back with it.
                    Mdata(CoreNr, 34) = Ar_DBRegMarkets(i, 34)

                    For pp = 1 To UBound(Ar_DBRegMarkets, 2)
                        Ar_DBRegMarkets(i, pp) = Mdata(CoreNr, pp)
                    Next

                End If
            End If

            ' Abort is checked after every row, including skipped ones. The rows that remain are
            ' left untouched.
            If AbortUpdate Then
                Exit For
            End If

            t2 = Now
            Dim Tds As TimeSpan = t2.Subtract(t1)
            ' Interlocked keeps the shared totals correct when several blocks add to them at once.
            Threading.Interlocked.Add(ProcTicks, Tds.Ticks)
            Threading.Interlocked.Increment(AzProcessed)
        Next
        ' Set even after an abort, so anything waiting on this flag is not left blocked.
        PP_Station_BlockReady(CoreNr) = True

    End Sub

End Module
