' Turns JSON text chunks into compact price lines, one for each station market, for two fixed
' block slots, 12 and 13. Each sub clears its PP_Prices_BlockReady flag and reads its chunk from
' ProcStrings. It parses the chunk with Json.NET and walks the stations listed directly on the
' system, then those under each body. For each non-carrier market with kept commodities, it
' appends one line to its own list in PriceArr. The two subs differ only in Index, and the ready
' flag stays False while a sub works and becomes True once it is done.
Imports Newtonsoft.Json

Partial Module Paralell
    ''' <summary>
    ''' Handles block 12. ProcStrings and PriceArr are read at Index - 1 (slot 11), while
    ''' PP_Prices_BlockReady is indexed by Index itself (slot 12).
    ''' </summary>
    Public Sub C32_ExtractPrices_Block12()

        Dim Index As Integer = 12

        ' The flag is cleared first, so anything polling it sees the block as busy until the final
        ' assignment at the end of the sub.
        PP_Prices_BlockReady(Index) = False
        Dim JsonString As String = ProcStrings(Index - 1)
        ' A missing chunk is treated as an empty block: the flag is raised at once and nothing is
        ' added to PriceArr.
        If IsNothing(JsonString) Then
            PP_Prices_BlockReady(Index) = True
            Exit Sub
        End If

        ' Chunks without "id64" are skipped without parsing, yet still end with the flag set to
        ' True.
        If JsonString.Contains("id64") Then
            ' One trailing comma is cut off before parsing, so "{...}," becomes "{...}" and parses
            ' as a single object.
            If Right(JsonString, 1) = "," Then JsonString = Left(JsonString, Len(JsonString) - 1)

            ' Deserializing to Object gives a Json.NET token that is indexed by key, late-bound,
            ' below.
            JsonObject = JsonConvert.DeserializeObject(Of Object)(JsonString)

            Dim Bodies = JsonObject("bodies")
            Dim Stations = JsonObject("stations")

            ' This first pass covers stations listed directly on the system object. The loop after
            ' it applies the same steps to stations nested under bodies.
            For Each Station In Stations
                Dim JsonLine As String = ""

                'ok the system has stations
                Dim StationType As String = GetSystem("type"":", "", Station.ToString)
                ' Type, id, update time and commodities are read with GetSystem from the JSON
                ' text, not through the parsed object. Stations whose type contains "Carrier" are
                ' left out, and so are stations without a market.
                If IsNothing(StationType) = False Then
                    If StationType.Contains("Carrier") = False Then

                        Dim Market = Station("market")
                        If IsNothing(Market) = False Then

                            ' MarketId is the value GetSystem finds for the quoted key id in the
                            ' station text, defaulting to 0.
                            Dim MarketId As Long = GetSystem("""id", 0, Station.ToString)
                            Dim MarketNameRaw As String = Market("updateTime")
                            ' The update time falls back to Now when the key is absent. Double
                            ' quotes are stripped before ConvertDate sees the value.
                            Dim MarketUpdateTime As Date = ConvertDate(Replace(GetSystem("updateTime", Now, Market.ToString), Chr(34), ""))
                            ' The commodities text is cut from the market at the "]," terminator
                            ' passed in, then split on "}" so each piece holds one commodity's
                            ' fields. The piece after the last "}" has no commodityId, so it gets
                            ' the default 0 and is dropped below.
                            Dim CommoditiesRaw As String = GetSystem("commodities", "", Market.ToString, True, "],")

                            Dim Commodities() As String = CommoditiesRaw.Split("}")
                            If IsNothing(Commodities) = False Then

                                Dim CommoditiesLine As String = ""
                                For Each Commodity In Commodities
                                    Dim CommodityId As Long = GetSystem("commodityId", 0, Commodity, False)

                                    Dim BuyPrice As Integer = GetSystem("buyPrice", 0, Commodity)
                                    ' The split removed each closing brace, so a field at the end
                                    ' of a piece has no character after its value. Appending a
                                    ' comma gives sellPrice one.
                                    Dim SellPrice As Integer = GetSystem("sellPrice", 0, Commodity & ",")
                                    Dim Supply As Integer = GetSystem("supply", 0, Commodity)

                                    ' Only entries with a positive id are kept. Buy price, sell
                                    ' price and supply default to 0 when missing.
                                    If CommodityId > 0 Then
                                        ' Entries are joined with ";" and fields with ",", so ids
                                        ' 1 and 2 give "1,100,90,500;2,0,50,0".
                                        If CommoditiesLine <> "" Then CommoditiesLine &= ";"
                                        CommoditiesLine &= CommodityId & "," & BuyPrice & "," & SellPrice & "," & Supply
                                    End If
                                Next

                                If CommoditiesLine <> "" Then

                                    ' The update time is stored as an OLE Automation date (days as
                                    ' a Double), so a line reads like
                                    ' "128:1,100,90,500;2,0,50,0:45000.5". The Double is turned
                                    ' into text using the current culture.
                                    Dim CommodityDate As Double = MarketUpdateTime.ToOADate
                                    JsonLine = MarketId & ":" & CommoditiesLine & ":" & CommodityDate
                                End If
                            End If
                        End If
                    End If

                    ' A market with no kept commodities leaves JsonLine empty and adds nothing.
                    If JsonLine <> "" Then PriceArr(Index - 1).Add(JsonLine)
                End If
            Next

            ' The second pass repeats the station handling for every body, reusing Stations for
            ' each body's list.
            For Each body In Bodies
                Stations = body("stations")
                For Each Station In Stations
                    Dim JsonLine As String = ""

                    'ok the system has stations
                    Dim StationType As String = GetSystem("type"":", "", Station.ToString)
                    If IsNothing(StationType) = False Then
                        If StationType.Contains("Carrier") = False Then

                            Dim Market = Station("market")
                            If IsNothing(Market) = False Then

                                Dim MarketId As Long = GetSystem("""id", 0, Station.ToString)
                                Dim MarketNameRaw As String = Market("updateTime")
                                Dim MarketUpdateTime As Date = ConvertDate(Replace(GetSystem("updateTime", Now, Market.ToString), Chr(34), ""))
                                Dim CommoditiesRaw As String = GetSystem("commodities", "", Market.ToString, True, "],")

                                Dim Commodities() As String = CommoditiesRaw.Split("}")
                                If IsNothing(Commodities) = False Then

                                    Dim CommoditiesLine As String = ""
                                    For Each Commodity In Commodities
                                        Dim CommodityId As Long = GetSystem("commodityId", 0, Commodity, False)

                                        Dim BuyPrice As Integer = GetSystem("buyPrice", 0, Commodity)
                                        Dim SellPrice As Integer = GetSystem("sellPrice", 0, Commodity & ",")
                                        Dim Supply As Integer = GetSystem("supply", 0, Commodity)

                                        If CommodityId > 0 Then
                                            If CommoditiesLine <> "" Then CommoditiesLine &= ";"
                                            CommoditiesLine &= CommodityId & "," & BuyPrice & "," & SellPrice & "," & Supply
                                        End If
                                    Next

                                    If CommoditiesLine <> "" Then

                                        Dim CommodityDate As Double = MarketUpdateTime.ToOADate
                                        JsonLine = MarketId & ":" & CommoditiesLine & ":" & CommodityDate
                                    End If
                                End If
                            End If
                        End If

                        If JsonLine <> "" Then PriceArr(Index - 1).Add(JsonLine)
                    End If
                Next
            Next
        End If

        ' Reached on every path that does not throw, marking slot 12 done even when no line was
        ' added.
        PP_Prices_BlockReady(Index) = True
    End Sub
    ''' <summary>
    ''' Block 13 follows the same steps as block 12. Index 13 reads ProcStrings(12), appends to
    ''' PriceArr(12) and flags PP_Prices_BlockReady(13).
    ''' </summary>
    Public Sub C32_ExtractPrices_Block13()

        Dim Index As Integer = 13

        PP_Prices_BlockReady(Index) = False
        Dim JsonString As String = ProcStrings(Index - 1)
        If IsNothing(JsonString) Then
            PP_Prices_BlockReady(Index) = True
            Exit Sub
        End If

        If JsonString.Contains("id64") Then
            If Right(JsonString, 1) = "," Then JsonString = Left(JsonString, Len(JsonString) - 1)

            ' Parsing assigns the same JsonObject that block 12 assigns, since neither sub
            ' declares it locally.
            JsonObject = JsonConvert.DeserializeObject(Of Object)(JsonString)

            Dim Bodies = JsonObject("bodies")
            Dim Stations = JsonObject("stations")

            ' System-level stations come first, then each body's stations in the loop below. Both
            ' passes produce MarketId:entries:date lines.
            For Each Station In Stations
                Dim JsonLine As String = ""

                'ok the system has stations
                Dim StationType As String = GetSystem("type"":", "", Station.ToString)
                If IsNothing(StationType) = False Then
                    If StationType.Contains("Carrier") = False Then

                        Dim Market = Station("market")
                        If IsNothing(Market) = False Then

                            Dim MarketId As Long = GetSystem("""id", 0, Station.ToString)
                            Dim MarketNameRaw As String = Market("updateTime")
                            Dim MarketUpdateTime As Date = ConvertDate(Replace(GetSystem("updateTime", Now, Market.ToString), Chr(34), ""))
                            Dim CommoditiesRaw As String = GetSystem("commodities", "", Market.ToString, True, "],")

                            Dim Commodities() As String = CommoditiesRaw.Split("}")
                            If IsNothing(Commodities) = False Then

                                Dim CommoditiesLine As String = ""
                                For Each Commodity In Commodities
                                    Dim CommodityId As Long = GetSystem("commodityId", 0, Commodity, False)

                                    Dim BuyPrice As Integer = GetSystem("buyPrice", 0, Commodity)
                                    Dim SellPrice As Integer = GetSystem("sellPrice", 0, Commodity & ",")
                                    Dim Supply As Integer = GetSystem("supply", 0, Commodity)

                                    If CommodityId > 0 Then
                                        If CommoditiesLine <> "" Then CommoditiesLine &= ";"
                                        CommoditiesLine &= CommodityId & "," & BuyPrice & "," & SellPrice & "," & Supply
                                    End If
                                Next

                                If CommoditiesLine <> "" Then

                                    Dim CommodityDate As Double = MarketUpdateTime.ToOADate
                                    JsonLine = MarketId & ":" & CommoditiesLine & ":" & CommodityDate
                                End If
                            End If
                        End If
                    End If

                    ' Lines from both passes go to the same list in order, with system stations
                    ' before body stations.
                    If JsonLine <> "" Then PriceArr(Index - 1).Add(JsonLine)
                End If
            Next

            For Each body In Bodies
                Stations = body("stations")
                For Each Station In Stations
                    Dim JsonLine As String = ""

                    'ok the system has stations
                    Dim StationType As String = GetSystem("type"":", "", Station.ToString)
                    If IsNothing(StationType) = False Then
                        If StationType.Contains("Carrier") = False Then

                            Dim Market = Station("market")
                            If IsNothing(Market) = False Then

                                Dim MarketId As Long = GetSystem("""id", 0, Station.ToString)
                                Dim MarketNameRaw As String = Market("updateTime")
                                Dim MarketUpdateTime As Date = ConvertDate(Replace(GetSystem("updateTime", Now, Market.ToString), Chr(34), ""))
                                Dim CommoditiesRaw As String = GetSystem("commodities", "", Market.ToString, True, "],")

                                Dim Commodities() As String = CommoditiesRaw.Split("}")
                                If IsNothing(Commodities) = False Then

                                    Dim CommoditiesLine As String = ""
                                    For Each Commodity In Commodities
                                        Dim CommodityId As Long = GetSystem("commodityId", 0, Commodity, False)

                                        Dim BuyPrice As Integer = GetSystem("buyPrice", 0, Commodity)
                                        Dim SellPrice As Integer = GetSystem("sellPrice", 0, Commodity & ",")
                                        Dim Supply As Integer = GetSystem("supply", 0, Commodity)

                                        If CommodityId > 0 Then
                                            If CommoditiesLine <> "" Then CommoditiesLine &= ";"
                                            CommoditiesLine &= CommodityId & "," & BuyPrice & "," & SellPrice & "," & Supply
                                        End If
                                    Next

                                    If CommoditiesLine <> "" Then

                                        Dim CommodityDate As Double = MarketUpdateTime.ToOADate
                                        JsonLine = MarketId & ":" & CommoditiesLine & ":" & CommodityDate
                                    End If
                                End If
                            End If
                        End If

                        If JsonLine <> "" Then PriceArr(Index - 1).Add(JsonLine)
                    End If
                Next
            Next
        End If

        ' Marks slot 13 complete. On the null-chunk path, the earlier exit has already set the
        ' flag.
        PP_Prices_BlockReady(Index) = True
    End Sub
End Module
