''' <summary>
''' Refreshes slice 14 of the market table Ar_DBRegMarkets from per-station text records, so that
''' each slice can be handled by its own worker. A row is updated only when its record's updated_at
''' value is newer than the stored timestamp, or when RenewData is set. The row is then copied into
''' this block's scratch row Mdata(14, ...), filled from GetSystem lookups, bracketed lists, player
''' ships and rares, and copied back. PP_Station_BlockReady(14) is False while the loop runs and
''' True once it ends. Row timings and a processed count are added to shared totals with
''' Interlocked, and AbortUpdate stops the loop after the current row.
''' </summary>
Module MD_Parallel

    Public Sub C32_Station_Block14()
        ' Block number; it selects this slice's row range and its own entries in
        ' PP_Station_BlockReady, NoUpdate and the Mdata scratch row.
        Dim c As Integer = 14
        PP_Station_BlockReady(c) = False
        Dim StartTime As DateTime
        Dim EndTime As DateTime
        Dim Deltas As TimeSpan
        Dim StationArray() As String
        Dim PreStr As String
        Dim Pre1 As Object
        Dim startpos As Integer
        Dim endpos As Integer
        Dim ModuleStr As String
        Dim OLDtimestamp As Integer
        Dim CompStr As String
        Dim CompStr2 As String
        Dim CompStr3 As String
        Dim CompStr4 As String
        Dim CompNum As Integer
        Dim CompBool As Boolean
        Dim CompLng As Long
        Dim PrimEco As String
        Dim SecoEco As String


        Dim SBlock As Integer
        ' The block with the highest core number runs to AzArr so that leftover rows are covered.
        ' With BR = 100, block 14 covers rows 1301 to 1400, or 1301 to AzArr if it is the last
        ' block.
        If UsedCPUCores = c Then
            SBlock = AzArr
        Else
            SBlock = (BR * c)
        End If
        Dim SICount As Integer = (BR * (c - 1)) + 1
        For y = SICount To SBlock
            StartTime = Now
            ' StationStr is zero-based while the table rows start at 1, hence y - 1.
            Dim Station As String = StationStr(y - 1)
            If Not IsNothing(Station) Then
                NoUpdate(c) = False
                OLDtimestamp = Ar_DBRegMarkets(y, 34)
                CompStr = "updated_at"
                CompNum = 0
                CompNum = GetSystem(CompStr, CompNum, Station, "")
                ' Column 34 holds the stored updated_at value. A record that is not newer is
                ' skipped unless RenewData forces a refresh.
                If OLDtimestamp >= CompNum And RenewData = False Then
                    NoUpdate(c) = True
                Else
                    Ar_DBRegMarkets(y, 34) = CompNum
                End If

                If NoUpdate(c) = False Then
                    ' Work is done on this block's own Mdata row, so blocks do not write into each
                    ' other's scratch data; columns not touched below keep their stored values.
                    For z = 1 To UBound(Ar_DBRegMarkets, 2) Step +1
                        Mdata(c, z) = Ar_DBRegMarkets(y, z)
                    Next
                    DoUpdate = True
                    CompStr = "government" & Chr(34)
                    CompStr2 = ""
                    CompStr2 = GetSystem(CompStr, CompStr2, Station, "")
                    Mdata(c, 28) = CompStr2
                    CompStr = "allegiance"
                    CompNum = 0
                    CompNum = GetSystem(CompStr, CompNum, Station, "")
                    Mdata(c, 6) = CompNum
                    ' The station type is only looked up when none is stored, so an existing
                    ' nonzero type is kept.
                    If Mdata(c, 12) = 0 Then
                        CompStr = "type"
                        CompNum = 0
                        CompNum = GetSystem(CompStr, CompNum, Station, "")
                        Mdata(c, 12) = CompNum
                    End If
                    CompStr = "has_blackmarket"
                    CompBool = False
                    ' Quotes are stripped from the returned text before it is converted to
                    ' Boolean. Each has_ flag below becomes 1 or 0 in its column.
                    CompBool = Replace(GetSystem(CompStr, CompBool, Station, ""), Chr(34), "")
                    If CompBool = True Then
                        Mdata(c, 18) = 1
                    Else
                        Mdata(c, 18) = 0
                    End If
                    CompStr = "has_refuel"
                    CompBool = False
                    CompBool = Replace(GetSystem(CompStr, CompBool, Station, ""), Chr(34), "")
                    If CompBool = True Then
                        Mdata(c, 13) = 1
                    Else
                        Mdata(c, 13) = 0
                    End If
                    CompStr = "has_rearm"
                    CompBool = False
                    CompBool = Replace(GetSystem(CompStr, CompBool, Station, ""), Chr(34), "")
                    If CompBool = True Then
                        Mdata(c, 15) = 1
                    Else
                        Mdata(c, 15) = 0
                    End If
                    CompStr = "has_repair"
                    CompBool = False
                    CompBool = Replace(GetSystem(CompStr, CompBool, Station, ""), Chr(34), "")
                    If CompBool = True Then
                        Mdata(c, 14) = 1
                    Else
                        Mdata(c, 14) = 0
                    End If
                    CompStr = "has_material_trader"
                    CompBool = False
                    CompBool = Replace(GetSystem(CompStr, CompBool, Station, ""), Chr(34), "")
                    If CompBool = True Then
                        Mdata(c, 36) = 1
                    Else
                        Mdata(c, 36) = 0
                    End If
                    CompStr = "has_technology_broker"
                    CompBool = False
                    CompBool = Replace(GetSystem(CompStr, CompBool, Station, ""), Chr(34), "")
                    If CompBool = True Then
                        Mdata(c, 35) = 1
                    Else
                        Mdata(c, 35) = 0
                    End If
                    CompStr = "has_interstellar_factors"
                    CompBool = False
                    CompBool = Replace(GetSystem(CompStr, CompBool, Station, ""), Chr(34), "")
                    If CompBool = True Then
                        Mdata(c, 31) = 1
                    Else
                        Mdata(c, 31) = 0
                    End If
                    CompStr = "has_outfitting"
                    CompBool = False
                    CompStr2 = "selling_modules"
                    CompBool = Replace(GetSystem(CompStr, CompBool, Station, ""), Chr(34), "")
                    If CompBool = True Then
                        Mdata(c, 16) = 1
                        ' The three characters after the key are skipped, and the text up to the
                        ' next "]" is taken. If "]" comes right at startpos, InStr gives 1, endpos
                        ' is startpos + 1, the length is 0, and the outfitting flag is cleared.
                        startpos = InStr(Station, CompStr2) + Len(CompStr2) + 3
                        endpos = InStr(Mid$(Station, startpos), "]") + startpos
                        ModuleStr = Mid$(Station, startpos, (endpos - startpos - 1))
                        If ModuleStr = "" Then
                            Mdata(c, 16) = 0
                            Mdata(c, 39) = ""
                        Else
                            Mdata(c, 16) = 1
                            Mdata(c, 39) = ModuleStr
                        End If
                    Else
                        Mdata(c, 16) = 0
                        Mdata(c, 39) = ""
                    End If
                    CompStr = "has_shipyard"
                    CompBool = False
                    CompStr2 = "selling_ships"
                    CompLng = 0
                    CompBool = Replace(GetSystem(CompStr, CompBool, Station, ""), Chr(34), "")
                    If CompBool = True Then
                        Mdata(c, 17) = 1
                        ' The shipyard count column 21 is only read when has_shipyard is true,
                        ' otherwise it is 0.
                        CompLng = GetSystem(CompStr2, CompLng, Station, "")
                        Mdata(c, 21) = CompLng
                    Else
                        Mdata(c, 17) = 0
                        Mdata(c, 21) = 0
                    End If
                    CompStr2 = "economies"
                    startpos = InStr(Station, CompStr2) + Len(CompStr2) + 3
                    ' This gives the same span as the outfitting list, up to just before "]".
                    ' After quotes are removed, the text 4,7 splits into primary 4 and secondary
                    ' 7. A single entry gives secondary "0", and an empty list gives "0" for both.
                    endpos = InStr(Mid$(Station, startpos), "]") - 1 + startpos
                    ModuleStr = Replace(Mid$(Station, startpos, (endpos - startpos)), Chr(34), "")
                    If Not IsNothing(ModuleStr) Then
                        StationArray = ModuleStr.Split(","c)
                        If StationArray(0) = "" Then
                            PrimEco = "0"
                            SecoEco = "0"
                        Else
                            PrimEco = StationArray(0)
                            If UBound(StationArray) >= 1 Then
                                SecoEco = StationArray(1)
                            Else
                                SecoEco = "0"
                            End If
                        End If
                    Else
                        PrimEco = "0"
                        SecoEco = "0"
                    End If
                    ' CInt requires each economy entry to be numeric text.
                    Mdata(c, 7) = CInt(PrimEco)
                    Mdata(c, 8) = CInt(SecoEco)
                    CompStr = "controllingFaction"
                    CompStr2 = ""
                    CompStr3 = "states"
                    CompStr4 = ""
                    CompStr2 = GetSystem(CompStr, CompStr2, Station, "")
                    ' The faction states in column 27 are only read when a controlling faction is
                    ' present, and they are stored in upper case.
                    If CompStr2 <> "" Then
                        Mdata(c, 26) = CompStr2
                        CompStr4 = UCase(GetSystem(CompStr3, CompStr4, Station, ""))
                        Mdata(c, 27) = CompStr4
                    Else
                        Mdata(c, 26) = ""
                        Mdata(c, 27) = ""
                    End If
                    Pre1 = 0
                    ' Each matching ship sets 2 raised to its type number, so ships of types 3 and
                    ' 5 give 8 + 32 = 40.
                    For dp = 1 To AzPlayerShips
                        ' A ship matches when its column 4 equals the market's column 4 and its
                        ' column 5 equals the market's column 2.
                        If Ar_PlayerShips(dp, 4) = Ar_DBRegMarkets(y, 4) And Ar_PlayerShips(dp, 5) = Ar_DBRegMarkets(y, 2) Then
                            ' OR sets each bit once, so two ships of the same type still add 2
                            ' raised to that type only once.
                            Pre1 = Pre1 Or CLng(2 ^ CDbl(Ar_PlayerShips(dp, 2)))
                        End If
                    Next
                    Mdata(c, 19) = Pre1

                    ' Only the first rare whose column 8 matches the market's column 38 is used.
                    ' With no match, column 20 keeps its copied value.
                    For g = 1 To AzRares
                        If Ar_DBRares(g, 8) = Ar_DBRegMarkets(y, 38) Then
                            Mdata(c, 20) = Ar_DBRares(g, 1)
                            Exit For
                        End If
                    Next


                    CompStr = "prohibitedCommodities"
                    PreStr = ""
                    startpos = InStr(Station, CompStr) + Len(CompStr) + 3
                    endpos = InStr(Mid$(Station, startpos), "]") - 1 + startpos
                    ' The list is only stored when at least one character lies before "]";
                    ' otherwise column 37 is set to the empty PreStr.
                    If endpos > startpos Then
                        ModuleStr = Replace(Mid$(Station, startpos, (endpos - startpos)), Chr(34), "")
                        Mdata(c, 37) = ModuleStr
                    Else
                        Mdata(c, 37) = PreStr
                    End If

                    ' This keeps the refreshed timestamp from column 34 in the scratch row that is
                    ' written back below.
                    Mdata(c, 34) = Ar_DBRegMarkets(y, 34)


                    ' Writes every column of the scratch row back to the table row, which makes
                    ' the update visible as one step per row.
                    For x = 1 To UBound(Ar_DBRegMarkets, 2) Step +1
                        Ar_DBRegMarkets(y, x) = Mdata(c, x)
                    Next

                End If
            End If
            ' Checked after each row, whether it was updated or not. Rows after the abort are
            ' neither processed nor counted.
            If AbortUpdate = True Then
                Exit For
            End If
            EndTime = Now
            Deltas = EndTime.Subtract(StartTime)
            ' Interlocked makes the add and increment atomic, so concurrent workers adding to
            ' ProcTicks and AzProcessed do not lose counts.
            Threading.Interlocked.Add(ProcTicks, Deltas.Ticks)
            Threading.Interlocked.Increment(AzProcessed)
        Next
        ' Set after a normal finish and after an abort, so anything waiting on this flag is
        ' released in both cases.
        PP_Station_BlockReady(c) = True
    End Sub

End Module
