' Converts one raw JSON system record per block into compact station price strings. Block8 and
' Block9 do identical work on different slots. Each sub reads its input from ProcStrings at index
' BlockID - 1 and appends results to PriceArr at the same index. It brackets the work with
' PP_Prices_BlockReady(BlockID) so other code can tell when that block has finished. Stations
' listed directly under the system are handled first, then the stations under each body, and every
' station goes through the same filter and record-building steps.
Imports Newtonsoft.Json

Partial Module Paralell

    ''' <summary>
    ''' Handles slot 8. The ready flag uses index 8, while the input string and output list use
    ''' index 7, so the flag array is offset by one from the data arrays.
    ''' </summary>
    Public Sub C32_ExtractPrices_Block8()
        Dim BlockID As Integer = 8
        ' Cleared before any work, so code polling the flag sees the block as busy until the final
        ' assignment sets it back to True.
        PP_Prices_BlockReady(BlockID) = False
        Dim myStr = ProcStrings(BlockID - 1)
        ' A missing input still marks the block ready, so nothing waits on an empty slot, and
        ' PriceArr(7) gets no entries.
        If IsNothing(myStr) Then
            PP_Prices_BlockReady(BlockID) = True
            Exit Sub
        End If
        Dim jpSystemCata As Object, jpCatalog As Object
        Dim jpStations As Object, JsonStation As Object
        Dim stationData As String, testSystem As String
        Dim x As String, jsonMarket As Object
        Dim updateTime As Date
        Dim stationRecords As String, arrCommodities() As String, arrCommodity As Object
        Dim commodityID As Long, buyPrice As Integer, sellPrice As Integer, supply As Integer
        Dim idStation As Long, updateDate As Double
        ' Only text containing id64 is parsed; any other string skips straight to the final ready
        ' flag and adds no output.
        If myStr.Contains("id64") Then
            ' The input may be one element of a comma-separated list, e.g. "{...},". Dropping the
            ' trailing comma leaves "{...}", a single JSON object that DeserializeObject can
            ' parse.
            If Right(myStr, 1) = "," Then
                myStr = Left(myStr, Len(myStr) - 1)
            End If
            ' Deserializing to Object gives late-bound tokens, so lookups such as
            ' JsonObject("bodies") are resolved at run time. JsonObject is not declared in this
            ' sub and is overwritten on every call.
            JsonObject = JsonConvert.DeserializeObject(Of Object)(myStr)
            jpSystemCata = JsonObject("bodies")
            jpStations = JsonObject("stations")

            ' First pass: stations attached directly to the system.
            For Each JsonStation In jpStations
                stationData = ""
                ' The station's serialized text is searched for its type. A station whose type
                ' contains Carrier is skipped, and so is one with no market object.
                testSystem = GetSystem("type"":", "", JsonStation.ToString, False, "")
                If Not IsNothing(testSystem) Then
                    If Not testSystem.Contains("Carrier") Then

                        jsonMarket = JsonStation("market")

                        If Not IsNothing(jsonMarket) Then
                            ' The id and updateTime are read by GetSystem from the serialized
                            ' text, not through the token indexer. Quotes are stripped from the
                            ' time text before ConvertDate turns it into a Date.
                            idStation = GetSystem("""id", 0L, JsonStation.ToString, False, "")
                            x = jsonMarket("updateTime")
                            updateTime = ConvertDate(Replace(GetSystem("updateTime", Now, jsonMarket.ToString, False, ""), """", ""))
                            ' The commodities section is pulled out as text and split at each
                            ' closing brace, so each piece holds the fields of one commodity
                            ' object. A piece with no commodityId, such as the remainder after the
                            ' last brace, gives an ID of 0 and is dropped by the check below.
                            testSystem = GetSystem("commodities", "", jsonMarket.ToString, True, "],")
                            arrCommodities = testSystem.Split("}")

                            If Not IsNothing(arrCommodities) Then

                                stationRecords = ""
                                For Each arrCommodity In arrCommodities
                                    commodityID = GetSystem("commodityId", 0L, arrCommodity, False, "")
                                    buyPrice = GetSystem("buyPrice", 0, arrCommodity, False, "")
                                    ' Only the sellPrice lookup gets a comma appended to its
                                    ' piece. This ensures a comma follows the value even when
                                    ' sellPrice is the last field before the brace that the split
                                    ' removed.
                                    sellPrice = GetSystem("sellPrice", 0, arrCommodity & ",", False, "")
                                    supply = GetSystem("supply", 0, arrCommodity, False, "")
                                    ' The commodityID > 0 test is the only filter on pieces; zero
                                    ' buy, sell or supply values are kept. For example,
                                    ' commodities (5, 100, 90, 20) and (7, 0, 150, 0) build
                                    ' "5,100,90,20;7,0,150,0", with semicolons only between
                                    ' entries.
                                    If commodityID > 0 Then
                                        If stationRecords <> "" Then
                                            stationRecords &= ";"
                                        End If
                                        stationRecords &= commodityID & "," & buyPrice & "," & sellPrice & "," & supply
                                    End If
                                Next
                                ' A station with no valid commodity produces no record. The date
                                ' is stored as an OLE Automation number: days since 30 Dec 1899,
                                ' with the time as a fraction. So station 123 updated at noon on
                                ' day 45000 yields "123:5,100,90,20;7,0,150,0:45000.5".
                                If stationRecords <> "" Then
                                    updateDate = updateTime.ToOADate
                                    stationData = idStation & ":" & stationRecords & ":" & updateDate
                                End If
                            End If
                        End If
                    End If
                End If
                ' stationData is reset at the top of each station, so a skipped station adds
                ' nothing and records from different stations never merge.
                If stationData <> "" Then PriceArr(BlockID - 1).Add(stationData)
            Next

            ' Second pass: each body may carry its own stations list, processed with the same
            ' steps. These records follow the system-level ones in PriceArr.
            For Each jpCatalog In jpSystemCata
                jpStations = jpCatalog("stations")

                For Each JsonStation In jpStations
                    stationData = ""
                    testSystem = GetSystem("type"":", "", JsonStation.ToString, False, "")
                    If Not IsNothing(testSystem) Then
                        If Not testSystem.Contains("Carrier") Then

                            jsonMarket = JsonStation("market")

                            If Not IsNothing(jsonMarket) Then
                                idStation = GetSystem("""id", 0L, JsonStation.ToString, False, "")
                                x = jsonMarket("updateTime")
                                updateTime = ConvertDate(Replace(GetSystem("updateTime", Now, jsonMarket.ToString, False, ""), """", ""))
                                testSystem = GetSystem("commodities", "", jsonMarket.ToString, True, "],")
                                arrCommodities = testSystem.Split("}")

                                If Not IsNothing(arrCommodities) Then

                                    stationRecords = ""
                                    For Each arrCommodity In arrCommodities
                                        commodityID = GetSystem("commodityId", 0L, arrCommodity, False, "")
                                        buyPrice = GetSystem("buyPrice", 0, arrCommodity, False, "")
                                        sellPrice = GetSystem("sellPrice", 0, arrCommodity & ",", False, "")
                                        supply = GetSystem("supply", 0, arrCommodity, False, "")
                                        If commodityID > 0 Then
                                            If stationRecords <> "" Then
                                                stationRecords &= ";"
                                            End If
                                            stationRecords &= commodityID & "," & buyPrice & "," & sellPrice & "," & supply
                                        End If
                                    Next
                                    If stationRecords <> "" Then
                                        updateDate = updateTime.ToOADate
                                        stationData = idStation & ":" & stationRecords & ":" & updateDate
                                    End If
                                End If
                            End If
                        End If
                    End If
                    If stationData <> "" Then PriceArr(BlockID - 1).Add(stationData)
                Next
            Next
        End If
        ' Reached on both the parsed path and the non-id64 path, closing the busy state opened at
        ' the start.
        PP_Prices_BlockReady(BlockID) = True
    End Sub

    ''' <summary>
    ''' Same steps as Block8, on slot 9: input ProcStrings(8), output PriceArr(8), flag
    ''' PP_Prices_BlockReady(9). Any change to the parsing has to be made in both subs, or the two
    ''' blocks will emit records in different formats.
    ''' </summary>
    Public Sub C32_ExtractPrices_Block9()
        Dim BlockID As Integer = 9
        PP_Prices_BlockReady(BlockID) = False
        Dim myStr = ProcStrings(BlockID - 1)
        ' As in Block8, an empty slot is reported ready immediately, with no output.
        If IsNothing(myStr) Then
            PP_Prices_BlockReady(BlockID) = True
            Exit Sub
        End If
        Dim jpSystemCata As Object, jpCatalog As Object
        Dim jpStations As Object, JsonStation As Object
        Dim stationData As String, testSystem As String
        Dim x As String, jsonMarket As Object
        Dim updateTime As Date
        Dim stationRecords As String, arrCommodities() As String, arrCommodity As Object
        Dim commodityID As Long, buyPrice As Integer, sellPrice As Integer, supply As Integer
        Dim idStation As Long, updateDate As Double
        If myStr.Contains("id64") Then
            If Right(myStr, 1) = "," Then
                myStr = Left(myStr, Len(myStr) - 1)
            End If
            ' Writes the same JsonObject variable that Block8 writes, then reads bodies and
            ' stations from it straight away.
            JsonObject = JsonConvert.DeserializeObject(Of Object)(myStr)
            jpSystemCata = JsonObject("bodies")
            jpStations = JsonObject("stations")

            For Each JsonStation In jpStations
                stationData = ""
                testSystem = GetSystem("type"":", "", JsonStation.ToString, False, "")
                If Not IsNothing(testSystem) Then
                    ' A Carrier-type station, or one without a market, leaves stationData empty,
                    ' so the check at the end of the loop skips it.
                    If Not testSystem.Contains("Carrier") Then

                        jsonMarket = JsonStation("market")

                        If Not IsNothing(jsonMarket) Then
                            idStation = GetSystem("""id", 0L, JsonStation.ToString, False, "")
                            x = jsonMarket("updateTime")
                            updateTime = ConvertDate(Replace(GetSystem("updateTime", Now, jsonMarket.ToString, False, ""), """", ""))
                            testSystem = GetSystem("commodities", "", jsonMarket.ToString, True, "],")
                            ' Each piece after the split is one commodity's field text, and the
                            ' loop below reads four numbers from it.
                            arrCommodities = testSystem.Split("}")

                            If Not IsNothing(arrCommodities) Then

                                stationRecords = ""
                                For Each arrCommodity In arrCommodities
                                    commodityID = GetSystem("commodityId", 0L, arrCommodity, False, "")
                                    buyPrice = GetSystem("buyPrice", 0, arrCommodity, False, "")
                                    sellPrice = GetSystem("sellPrice", 0, arrCommodity & ",", False, "")
                                    supply = GetSystem("supply", 0, arrCommodity, False, "")
                                    If commodityID > 0 Then
                                        If stationRecords <> "" Then
                                            stationRecords &= ";"
                                        End If
                                        stationRecords &= commodityID & "," & buyPrice & "," & sellPrice & "," & supply
                                    End If
                                Next
                                If stationRecords <> "" Then
                                    updateDate = updateTime.ToOADate
                                    ' The record layout is id, colon, semicolon-separated
                                    ' commodity tuples, colon, OADate. Any code that reads
                                    ' PriceArr depends on these separators.
                                    stationData = idStation & ":" & stationRecords & ":" & updateDate
                                End If
                            End If
                        End If
                    End If
                End If
                If stationData <> "" Then PriceArr(BlockID - 1).Add(stationData)
            Next

            ' Body-level stations for block 9, appended after the system-level ones.
            For Each jpCatalog In jpSystemCata
                jpStations = jpCatalog("stations")

                For Each JsonStation In jpStations
                    stationData = ""
                    testSystem = GetSystem("type"":", "", JsonStation.ToString, False, "")
                    If Not IsNothing(testSystem) Then
                        If Not testSystem.Contains("Carrier") Then

                            jsonMarket = JsonStation("market")

                            If Not IsNothing(jsonMarket) Then
                                idStation = GetSystem("""id", 0L, JsonStation.ToString, False, "")
                                x = jsonMarket("updateTime")
                                updateTime = ConvertDate(Replace(GetSystem("updateTime", Now, jsonMarket.ToString, False, ""), """", ""))
                                testSystem = GetSystem("commodities", "", jsonMarket.ToString, True, "],")
                                arrCommodities = testSystem.Split("}")

                                If Not IsNothing(arrCommodities) Then

                                    stationRecords = ""
                                    For Each arrCommodity In arrCommodities
                                        commodityID = GetSystem("commodityId", 0L, arrCommodity, False, "")
                                        buyPrice = GetSystem("buyPrice", 0, arrCommodity, False, "")
                                        sellPrice = GetSystem("sellPrice", 0, arrCommodity & ",", False, "")
                                        supply = GetSystem("supply", 0, arrCommodity, False, "")
                                        If commodityID > 0 Then
                                            If stationRecords <> "" Then
                                                stationRecords &= ";"
                                            End If
                                            stationRecords &= commodityID & "," & buyPrice & "," & sellPrice & "," & supply
                                        End If
                                    Next
                                    If stationRecords <> "" Then
                                        updateDate = updateTime.ToOADate
                                        stationData = idStation & ":" & stationRecords & ":" & updateDate
                                    End If
                                End If
                            End If
                        End If
                    End If
                    ' Adds at most one string per station, so PriceArr(8) gets one entry per
                    ' station that has a market and at least one commodity with a positive ID.
                    If stationData <> "" Then PriceArr(BlockID - 1).Add(stationData)
                Next
            Next
        End If
        ' Set only after both passes finish, so a reader that waits for True sees the complete
        ' PriceArr(8).
        PP_Prices_BlockReady(BlockID) = True
    End Sub

End Module
