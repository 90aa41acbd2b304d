' Extracts commodity market prices from one JSON system record per block number and turns each
' station's market into a compact text line. Each sub reads ProcStrings at index block minus one
' and parses it with Newtonsoft. It walks the stations listed on the system, then the stations on
' each body, skipping carrier-type stations and stations without a market. Finished lines go into
' PriceArr at the same zero-based index. PP_Prices_BlockReady, indexed by the block number itself,
' is cleared on entry and set on exit, so it reads True once the block's output is complete.
Imports EDDBClass
Imports NorriVan.Types
Imports System.Data.SQLite
Imports Newtonsoft.Json
Imports System.Web

Partial Module Paralell

    ''' <summary>
    ''' Block 14 worker. It reads ProcStrings(13), appends to PriceArr(13) and reports through
    ''' PP_Prices_BlockReady(14). The data arrays are zero-based, while the flag array uses the
    ''' block number directly.
    ''' </summary>
    Public Sub C32_ExtractPrices_Block14()
        Dim BlockNum As Integer = 14
        ' The flag is cleared first, so it reads False for the whole run and turns True only at
        ' one of the two exits below.
        PP_Prices_BlockReady(BlockNum) = False
        Dim jsonString As String = ProcStrings(BlockNum - 1)

        ' A missing string still counts as done. The flag is set before leaving, and PriceArr(13)
        ' receives nothing.
        If IsNothing(jsonString) Then
            PP_Prices_BlockReady(BlockNum) = True
            Exit Sub
        End If
        ' Only text containing "id64" is parsed. Any other string adds no lines, but the flag is
        ' still set at the end.
        If jsonString.Contains("id64") = True Then

            ' A single trailing comma is trimmed so that DeserializeObject sees one JSON object.
            ' For example, "{...}," becomes "{...}".
            If Right(jsonString, 1) = "," Then jsonString = Left(jsonString, Len(jsonString) - 1)
            ' JsonObject is not declared in this sub, so the parsed record is stored in a variable
            ' held outside the method rather than in a local.
            JsonObject = JsonConvert.DeserializeObject(jsonString)
            Dim Star As Object = JsonObject("bodies")
            Dim stationArr As Object = JsonObject("stations")

            ' Stations attached directly to the system are handled first. The stations of each
            ' body follow in the next loop, and both loops add to the same list.
            For Each Station In stationArr
                Dim outstring As String = ""
                ' The station's type is read from its serialized JSON. A type containing "Carrier"
                ' drops the station, and so does a missing market object.
                Dim systemname As String = GetSystem("type"":", "", Station.ToString, False, "")
                If IsNothing(systemname) = False Then
                    If systemname.Contains("Carrier") = False Then
                        Dim StationInfo As Object = Station("market")
                        If IsNothing(StationInfo) = False Then
                            ' The station id falls back to 0 when absent. Unlike commodity ids, it
                            ' is not checked, so a station id of 0 can still produce a line.
                            Dim StationID As Long = GetSystem("""id", 0L, Station.ToString, False, "")

                            Dim updateTime As String = StationInfo("updateTime")
                            ' Quotes are stripped from the extracted timestamp before ConvertDate,
                            ' with Now passed as the fallback value.
                            Dim UpdTime As Date = ConvertDate(Replace(GetSystem("updateTime", Now, StationInfo.ToString, False, ""), """", ""))
                            ' The commodities text is taken up to "]," and cut at each "}", so
                            ' each piece holds at most one commodity. The piece left after the
                            ' last "}" has no commodityId, reads as 0 and is dropped by the id
                            ' check below.
                            Dim commodityString As String = GetSystem("commodities", "", StationInfo.ToString, True, "],")
                            Dim commoditySplit() As String = commodityString.Split("}")
                            If IsNothing(commoditySplit) = False Then
                                Dim commodityOutstring As String = ""
                                For Each commodity In commoditySplit

                                    Dim commodityID As Long = GetSystem("commodityId", 0L, commodity, False, "")
                                    Dim buyPrice As Integer = GetSystem("buyPrice", 0, commodity, False, "")
                                    Dim sellPrice As Integer = GetSystem("sellPrice", 0, commodity & ",", False, "")
                                    Dim supply As Integer = GetSystem("supply", 0, commodity, False, "")

                                    ' A commodity id of 0 marks a piece without a commodity.
                                    ' Missing prices or supply stay 0, and the entry is still
                                    ' kept.
                                    If commodityID > 0 Then
                                        ' Entries are separated by ";" and their fields by ",", in
                                        ' the order id, buy, sell, supply.
                                        If commodityOutstring <> "" Then commodityOutstring = commodityOutstring & ";"
                                        commodityOutstring =
                                        commodityOutstring & commodityID & "," &
                                        buyPrice & "," &
                                        sellPrice & "," &
                                        supply

                                    End If

                                Next
                                ' A market with no valid commodity entry produces no line at all.
                                If commodityOutstring <> "" Then
                                    Dim UpdTimeDec As Double = UpdTime.ToOADate
                                    ' The line layout is station:entries:time, with time given as
                                    ' an OLE Automation day count. For example, station 3228 with
                                    ' commodity 5 (buy 100, sell 90, supply 2000) and commodity 7
                                    ' (0, 300, 0), updated at noon on day 45000, gives
                                    ' "3228:5,100,90,2000;7,0,300,0:45000.5".
                                    outstring = StationID & ":" & commodityOutstring & ":" & UpdTimeDec
                                End If
                            End If
                        End If
                    End If
                End If

                ' Each block appends only to its own slot, PriceArr(BlockNum - 1), so blocks 14
                ' and 15 never write to the same list.
                If outstring <> "" Then PriceArr(BlockNum - 1).Add(outstring)


            Next

            ' Star holds the bodies array. Each body's "stations" array is scanned with the same
            ' rules as the system-level stations.
            For Each body In Star
                stationArr = body("stations")

                For Each Station In stationArr
                    Dim outstring As String = ""
                    Dim systemname As String = GetSystem("type"":", "", Station.ToString, False, "")
                    If IsNothing(systemname) = False Then
                        If systemname.Contains("Carrier") = False Then
                            Dim StationInfo As Object = Station("market")
                            If IsNothing(StationInfo) = False Then
                                Dim StationID As Long = GetSystem("""id", 0L, Station.ToString, False, "")

                                Dim updateTime As String = StationInfo("updateTime")
                                Dim UpdTime As Date = ConvertDate(Replace(GetSystem("updateTime", Now, StationInfo.ToString, False, ""), """", ""))
                                Dim commodityString As String = GetSystem("commodities", "", StationInfo.ToString, True, "],")
                                Dim commoditySplit() As String = commodityString.Split("}")
                                If IsNothing(commoditySplit) = False Then
                                    Dim commodityOutstring As String = ""
                                    For Each commodity In commoditySplit

                                        Dim commodityID As Long = GetSystem("commodityId", 0L, commodity, False, "")
                                        Dim buyPrice As Integer = GetSystem("buyPrice", 0, commodity, False, "")
                                        Dim sellPrice As Integer = GetSystem("sellPrice", 0, commodity & ",", False, "")
                                        Dim supply As Integer = GetSystem("supply", 0, commodity, False, "")

                                        If commodityID > 0 Then
                                            If commodityOutstring <> "" Then commodityOutstring = commodityOutstring & ";"
                                            commodityOutstring =
                                        commodityOutstring & commodityID & "," &
                                        buyPrice & "," &
                                        sellPrice & "," &
                                        supply

                                        End If

                                    Next
                                    If commodityOutstring <> "" Then
                                        Dim UpdTimeDec As Double = UpdTime.ToOADate
                                        outstring = StationID & ":" & commodityOutstring & ":" & UpdTimeDec
                                    End If
                                End If
                            End If
                        End If
                    End If

                    ' Body-level stations produce lines in the same format, placed after all
                    ' system-level lines for this block.
                    If outstring <> "" Then PriceArr(BlockNum - 1).Add(outstring)

                Next
            Next
        End If
        ' The flag is set only after both loops finish, marking PriceArr(13) as complete for block
        ' 14.
        PP_Prices_BlockReady(BlockNum) = True
    End Sub

    ''' <summary>
    ''' Block 15 repeats block 14 step for step. It reads ProcStrings(14), appends to PriceArr(14)
    ''' and reports through PP_Prices_BlockReady(15). A change to the parsing has to be made in both
    ''' subs to keep their output formats identical.
    ''' </summary>
    Public Sub C32_ExtractPrices_Block15()
        Dim BlockNum As Integer = 15
        PP_Prices_BlockReady(BlockNum) = False
        Dim jsonString As String = ProcStrings(BlockNum - 1)

        ' A missing string still sets flag 15 to True, leaving PriceArr(14) empty.
        If IsNothing(jsonString) Then
            PP_Prices_BlockReady(BlockNum) = True
            Exit Sub
        End If
        If jsonString.Contains("id64") = True Then

            If Right(jsonString, 1) = "," Then jsonString = Left(jsonString, Len(jsonString) - 1)
            ' The parse writes into the same outer JsonObject variable that block 14 assigns.
            JsonObject = JsonConvert.DeserializeObject(jsonString)
            Dim Star As Object = JsonObject("bodies")
            Dim stationArr As Object = JsonObject("stations")

            For Each Station In stationArr
                Dim outstring As String = ""
                Dim systemname As String = GetSystem("type"":", "", Station.ToString, False, "")
                If IsNothing(systemname) = False Then
                    ' Carrier-type stations and stations without a "market" object are skipped, so
                    ' only fixed stations with price data produce lines.
                    If systemname.Contains("Carrier") = False Then
                        Dim StationInfo As Object = Station("market")
                        If IsNothing(StationInfo) = False Then
                            Dim StationID As Long = GetSystem("""id", 0L, Station.ToString, False, "")

                            Dim updateTime As String = StationInfo("updateTime")
                            Dim UpdTime As Date = ConvertDate(Replace(GetSystem("updateTime", Now, StationInfo.ToString, False, ""), """", ""))
                            ' As in block 14, pieces cut at "}" each carry one commodity, and the
                            ' empty tail piece is filtered out by its zero id.
                            Dim commodityString As String = GetSystem("commodities", "", StationInfo.ToString, True, "],")
                            Dim commoditySplit() As String = commodityString.Split("}")
                            If IsNothing(commoditySplit) = False Then
                                Dim commodityOutstring As String = ""
                                For Each commodity In commoditySplit

                                    Dim commodityID As Long = GetSystem("commodityId", 0L, commodity, False, "")
                                    Dim buyPrice As Integer = GetSystem("buyPrice", 0, commodity, False, "")
                                    ' Only sellPrice is read from the piece with a comma appended.
                                    ' The other three fields read the piece unchanged.
                                    Dim sellPrice As Integer = GetSystem("sellPrice", 0, commodity & ",", False, "")
                                    Dim supply As Integer = GetSystem("supply", 0, commodity, False, "")

                                    If commodityID > 0 Then
                                        If commodityOutstring <> "" Then commodityOutstring = commodityOutstring & ";"
                                        commodityOutstring =
                                        commodityOutstring & commodityID & "," &
                                        buyPrice & "," &
                                        sellPrice & "," &
                                        supply

                                    End If

                                Next
                                If commodityOutstring <> "" Then
                                    Dim UpdTimeDec As Double = UpdTime.ToOADate
                                    ' The line format is station id, then the ";"-joined entries,
                                    ' then the update time as an OLE Automation date, all
                                    ' separated by ":".
                                    outstring = StationID & ":" & commodityOutstring & ":" & UpdTimeDec
                                End If
                            End If
                        End If
                    End If
                End If

                If outstring <> "" Then PriceArr(BlockNum - 1).Add(outstring)


            Next

            For Each body In Star
                ' The loop variable stationArr is reused for each body's stations, replacing the
                ' system-level array already consumed above.
                stationArr = body("stations")

                For Each Station In stationArr
                    Dim outstring As String = ""
                    Dim systemname As String = GetSystem("type"":", "", Station.ToString, False, "")
                    If IsNothing(systemname) = False Then
                        If systemname.Contains("Carrier") = False Then
                            Dim StationInfo As Object = Station("market")
                            If IsNothing(StationInfo) = False Then
                                Dim StationID As Long = GetSystem("""id", 0L, Station.ToString, False, "")

                                Dim updateTime As String = StationInfo("updateTime")
                                Dim UpdTime As Date = ConvertDate(Replace(GetSystem("updateTime", Now, StationInfo.ToString, False, ""), """", ""))
                                Dim commodityString As String = GetSystem("commodities", "", StationInfo.ToString, True, "],")
                                Dim commoditySplit() As String = commodityString.Split("}")
                                If IsNothing(commoditySplit) = False Then
                                    Dim commodityOutstring As String = ""
                                    For Each commodity In commoditySplit

                                        Dim commodityID As Long = GetSystem("commodityId", 0L, commodity, False, "")
                                        Dim buyPrice As Integer = GetSystem("buyPrice", 0, commodity, False, "")
                                        Dim sellPrice As Integer = GetSystem("sellPrice", 0, commodity & ",", False, "")
                                        Dim supply As Integer = GetSystem("supply", 0, commodity, False, "")

                                        If commodityID > 0 Then
                                            If commodityOutstring <> "" Then commodityOutstring = commodityOutstring & ";"
                                            commodityOutstring =
                                        commodityOutstring & commodityID & "," &
                                        buyPrice & "," &
                                        sellPrice & "," &
                                        supply

                                        End If

                                    Next
                                    If commodityOutstring <> "" Then
                                        Dim UpdTimeDec As Double = UpdTime.ToOADate
                                        outstring = StationID & ":" & commodityOutstring & ":" & UpdTimeDec
                                    End If
                                End If
                            End If
                        End If
                    End If

                    ' A station that was skipped, or that yielded no commodity, leaves outstring
                    ' empty and adds nothing.
                    If outstring <> "" Then PriceArr(BlockNum - 1).Add(outstring)

                Next
            Next
        End If
        ' Set after all system and body stations are processed, signalling that PriceArr(14) holds
        ' this block's full output.
        PP_Prices_BlockReady(BlockNum) = True
    End Sub

End Module
