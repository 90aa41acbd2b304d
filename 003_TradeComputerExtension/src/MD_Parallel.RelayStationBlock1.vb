' Refreshes one slice of the relay market table from raw station text, as worker block 1 of a
' parallel update. The routine picks its row range from the block number and core count. For each
' row it compares the stored update stamp with the station's updated_at and skips the row unless
' the station is newer or RenewData is set. When a row is refreshed, it is copied into the block's
' own Mdata row, parsed fields overwrite columns there, and the row is copied back. Elapsed time
' and a processed count go into shared counters, and PP_Station_BlockReady(c) marks when the block
' is finished.
Imports System.Data.SQLite
Imports System.Security.Cryptography
Imports System.Windows.Forms.DataVisualization.Charting
Imports Newtonsoft.Json
Imports System.Math

Partial Module MD_Parallel
    Sub C32_Relay_Station_Block1()
        ' Block number. It selects this worker's slice, its NoUpdate and Mdata rows, and its ready
        ' flag.
        Dim c As Integer = 1

        ' Cleared at entry and set again only after the loop ends, so the flag is True only once
        ' the block has finished.
        PP_Station_BlockReady(c) = False
        Dim NowTicks As DateTime
        Dim StopTicks As DateTime
        Dim TotTicks As TimeSpan

        Dim StartIndex As Integer
        Dim EndIndex As Integer
        ' With one core this block covers rows 1 to AzArr. Otherwise it covers rows BR*(c-1)+1 to
        ' BR*c; for example BR = 500 and c = 1 gives rows 1 to 500.
        If UsedCPUCores = 1 Then
            EndIndex = EXT_NorriVan.AzArr
        Else
            EndIndex = EXT_NorriVan.BR * c
        End If

        StartIndex = EXT_NorriVan.BR * (c - 1) + 1


        For a = StartIndex To EndIndex
            NowTicks = Now
            ' StationStr is zero-based and the market rows are one-based, hence a - 1.
            Dim A_Station = StationStr(a - 1)
            If Not IsNothing(A_Station) Then
                EXT_NorriVan.NoUpdate(c) = False

                Dim OldUpdate As Integer = EXT_NorriVan.Ar_RelayRegMarkets(a, 34)
                Dim NewUpdate As Integer = 0
                NewUpdate = GetSystem("updated_at", NewUpdate, A_Station, "")
                ' Column 34 holds the last seen updated_at. Stored 1000 with new 1000 skips the
                ' row; new 1200 stores 1200 and goes on. RenewData forces the refresh even when
                ' the stamp has not changed.
                If (OldUpdate >= NewUpdate) And (Not EXT_NorriVan.RenewData) Then
                    EXT_NorriVan.NoUpdate(c) = True
                Else
                    EXT_NorriVan.Ar_RelayRegMarkets(a, 34) = NewUpdate
                End If

                If Not EXT_NorriVan.NoUpdate(c) Then
                    ' Mdata(c, *) starts as a copy of the row, so columns that are not parsed
                    ' below keep their current values.
                    For b = 1 To UBound(EXT_NorriVan.Ar_RelayRegMarkets, 2)
                        EXT_NorriVan.Mdata(c, b) = EXT_NorriVan.Ar_RelayRegMarkets(a, b)
                    Next b
                    EXT_NorriVan.DoUpdate = True

                    Dim S_government As String = ""
                    S_government = GetSystem("government""", S_government, A_Station, "")
                    EXT_NorriVan.Mdata(c, 28) = S_government

                    Dim S_allegiance As Integer = 0
                    S_allegiance = GetSystem("allegiance", S_allegiance, A_Station, "")
                    EXT_NorriVan.Mdata(c, 6) = S_allegiance

                    ' The type is read only when column 12 is still 0, so a type already stored is
                    ' kept.
                    If EXT_NorriVan.Mdata(c, 12) = 0 Then
                        Dim S_type As Integer = 0
                        S_type = GetSystem("type", S_type, A_Station, "")
                        EXT_NorriVan.Mdata(c, 12) = S_type
                    End If

                    Dim S_blackmarket As Boolean = False
                    ' Quotes are stripped from the returned text before it is converted to
                    ' Boolean, then stored as 1 or 0.
                    S_blackmarket = Replace(GetSystem("has_blackmarket", S_blackmarket, A_Station, ""), """", "")
                    If S_blackmarket Then EXT_NorriVan.Mdata(c, 18) = 1 Else EXT_NorriVan.Mdata(c, 18) = 0

                    Dim S_refuel As Boolean = False
                    S_refuel = Replace(GetSystem("has_refuel", S_refuel, A_Station, ""), """", "")
                    If S_refuel Then EXT_NorriVan.Mdata(c, 13) = 1 Else EXT_NorriVan.Mdata(c, 13) = 0

                    Dim S_rearm As Boolean = False
                    S_rearm = Replace(GetSystem("has_rearm", S_rearm, A_Station, ""), """", "")
                    If S_rearm Then EXT_NorriVan.Mdata(c, 15) = 1 Else EXT_NorriVan.Mdata(c, 15) = 0

                    Dim S_repair As Boolean = False
                    S_repair = Replace(GetSystem("has_repair", S_repair, A_Station, ""), """", "")
                    If S_repair Then EXT_NorriVan.Mdata(c, 14) = 1 Else EXT_NorriVan.Mdata(c, 14) = 0

                    Dim S_material_trader As Boolean = False
                    S_material_trader = Replace(GetSystem("has_material_trader", S_material_trader, A_Station, ""), """", "")
                    If S_material_trader Then EXT_NorriVan.Mdata(c, 36) = 1 Else EXT_NorriVan.Mdata(c, 36) = 0

                    Dim S_technology_broker As Boolean = False
                    S_technology_broker = Replace(GetSystem("has_technology_broker", S_technology_broker, A_Station, ""), """", "")
                    If S_technology_broker Then EXT_NorriVan.Mdata(c, 35) = 1 Else EXT_NorriVan.Mdata(c, 35) = 0

                    Dim S_interstellar_factors As Boolean = False
                    S_interstellar_factors = Replace(GetSystem("has_interstellar_factors", S_interstellar_factors, A_Station, ""), """", "")
                    If S_interstellar_factors Then EXT_NorriVan.Mdata(c, 31) = 1 Else EXT_NorriVan.Mdata(c, 31) = 0

                    Dim S_outfitting As Boolean = False
                    Dim S_modules As String = "selling_modules"
                    S_outfitting = Replace(GetSystem("has_outfitting", S_outfitting, A_Station, ""), """", "")
                    If S_outfitting Then
                        EXT_NorriVan.Mdata(c, 16) = 1
                        ' The +3 moves past the key's closing quote, the colon and the opening
                        ' bracket, so iBeg points at the first character inside the list.
                        Dim iBeg = InStr(A_Station, S_modules) + Len(S_modules) + 3
                        Dim iEnd = InStr(Mid(A_Station, iBeg), "]") + iBeg
                        ' The length is the offset of "]" minus one. When "]" comes straight after
                        ' "[", the length is 0, which gives an empty string and clears the
                        ' outfitting flag.
                        Dim StringModules As String = Mid(A_Station, iBeg, iEnd - iBeg - 1)
                        If StringModules = "" Then
                            EXT_NorriVan.Mdata(c, 16) = 0
                            EXT_NorriVan.Mdata(c, 39) = ""
                        Else
                            EXT_NorriVan.Mdata(c, 16) = 1
                            EXT_NorriVan.Mdata(c, 39) = StringModules
                        End If
                    Else
                        EXT_NorriVan.Mdata(c, 16) = 0
                        EXT_NorriVan.Mdata(c, 39) = ""
                    End If

                    Dim S_shipyard As Boolean = False
                    Dim S_selling_ships As String = "selling_ships"
                    Dim S_shipyardPrice As Long = 0
                    S_shipyard = Replace(GetSystem("has_shipyard", S_shipyard, A_Station, ""), """", "")
                    If S_shipyard Then
                        EXT_NorriVan.Mdata(c, 17) = 1
                        ' The selling_ships value is stored in column 21 only when the shipyard
                        ' flag is true; otherwise column 21 is 0.
                        S_shipyardPrice = GetSystem(S_selling_ships, S_shipyardPrice, A_Station, "")
                        EXT_NorriVan.Mdata(c, 21) = S_shipyardPrice
                    Else
                        EXT_NorriVan.Mdata(c, 17) = 0
                        EXT_NorriVan.Mdata(c, 21) = 0
                    End If

                    Dim S_economies As String = "economies"

                    ' Same bracket arithmetic as the modules list. Quotes are removed and the
                    ' first two comma-separated entries become economies 1 and 2.
                    Dim begin = InStr(A_Station, S_economies) + Len(S_economies) + 3
                    Dim eend = InStr(Mid(A_Station, begin), "]") - 1 + begin
                    Dim StringEco As String = Replace(Mid(A_Station, begin, eend - begin), """", "")
                    Dim splitEco() As String
                    Dim Economy1, Economy2 As String
                    If Not IsNothing(StringEco) Then
                        splitEco = StringEco.Split(",")

                        ' An empty list gives "0" for both economies, and a single entry gives "0"
                        ' for the second, so CInt below always gets a value.
                        If splitEco(0) = "" Then
                            Economy1 = "0"
                            Economy2 = "0"
                        Else
                            Economy1 = splitEco(0)
                            If splitEco.Length > 1 Then Economy2 = splitEco(1) Else Economy2 = "0"
                        End If
                    Else
                        Economy1 = "0"
                        Economy2 = "0"
                    End If
                    EXT_NorriVan.Mdata(c, 7) = CInt(Economy1)
                    EXT_NorriVan.Mdata(c, 8) = CInt(Economy2)


                    Dim S_controllingFaction As String = "controllingFaction"
                    Dim S_contFac As String = ""
                    Dim S_statecont As String = "states"
                    Dim S_stateStr As String = ""
                    S_contFac = GetSystem(S_controllingFaction, S_contFac, A_Station, "")
                    If S_contFac <> "" Then
                        EXT_NorriVan.Mdata(c, 26) = S_contFac
                        ' The states text is stored upper-cased, and only when a controlling
                        ' faction was found; otherwise both columns are emptied.
                        S_stateStr = UCase(GetSystem(S_statecont, S_stateStr, A_Station, ""))
                        EXT_NorriVan.Mdata(c, 27) = S_stateStr
                    Else
                        EXT_NorriVan.Mdata(c, 26) = ""
                        EXT_NorriVan.Mdata(c, 27) = ""
                    End If

                    ' Builds a bit mask of the player ships whose columns 4 and 5 match this row's
                    ' columns 4 and 2. Each match sets bit Ar_PlayerShips(b, 2), so ships with
                    ' values 0 and 3 give 1 Or 8 = 9.
                    Dim JoinedByte As Object = 0
                    For b = 1 To AzPlayerShips
                        If (Ar_PlayerShips(b, 4) = EXT_NorriVan.Ar_RelayRegMarkets(a, 4)) And
                                (Ar_PlayerShips(b, 5) = EXT_NorriVan.Ar_RelayRegMarkets(a, 2)) Then
                            JoinedByte = JoinedByte Or CLng(2 ^ CDbl(Ar_PlayerShips(b, 2)))
                        End If
                    Next b
                    EXT_NorriVan.Mdata(c, 19) = JoinedByte

                    ' Takes column 1 of the first rare whose column 8 equals this row's column 38.
                    ' With no match, column 20 keeps its copied value.
                    For b = 1 To AzRares
                        If Ar_DBRares(b, 8) = EXT_NorriVan.Ar_RelayRegMarkets(a, 38) Then
                            EXT_NorriVan.Mdata(c, 20) = Ar_DBRares(b, 1)
                            Exit For
                        End If
                    Next b

                    Dim S_prohibitedCommodities = "prohibitedCommodities"
                    Dim S_prohibCommodities = ""
                    begin = InStr(A_Station, S_prohibitedCommodities) + Len(S_prohibitedCommodities) + 3
                    eend = InStr(Mid(A_Station, begin), "]") - 1 + begin
                    ' An empty list leaves eend equal to begin, so an empty string is stored.
                    If eend > begin Then
                        StringEco = Replace(Mid(A_Station, begin, eend - begin), """", "")
                        EXT_NorriVan.Mdata(c, 37) = StringEco
                    Else
                        EXT_NorriVan.Mdata(c, 37) = S_prohibCommodities
                    End If

                    ' Carries the new update stamp written at the top of the loop into the row
                    ' that is copied back.
                    EXT_NorriVan.Mdata(c, 34) = EXT_NorriVan.Ar_RelayRegMarkets(a, 34)

                    ' Writes the finished block row back into the shared table, so only this row a
                    ' is changed.
                    For b = 1 To UBound(EXT_NorriVan.Ar_RelayRegMarkets, 2)
                        EXT_NorriVan.Ar_RelayRegMarkets(a, b) = EXT_NorriVan.Mdata(c, b)
                    Next

                End If
            End If
            ' The abort check comes before the timing step, so a station that ends the loop is not
            ' added to the time total or the processed count.
            If AbortUpdate Then Exit For
            StopTicks = Now
            TotTicks = StopTicks.Subtract(NowTicks)
            ' Interlocked keeps the shared tick total and processed count consistent when other
            ' threads add to them at the same time.
            Threading.Interlocked.Add(EXT_NorriVan.ProcTicks, TotTicks.Ticks)
            Threading.Interlocked.Increment(AzProcessed)

        Next

        PP_Station_BlockReady(c) = True

    End Sub

End Module
