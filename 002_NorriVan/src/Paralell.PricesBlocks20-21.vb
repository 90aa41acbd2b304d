Partial Module Paralell

    ''' <summary>
    ''' Same extraction for block 20: reads ProcStrings(19), adds to PriceArr(19) and uses flag
    ''' index 20.
    ''' </summary>
    Public Sub C32_ExtractPrices_Block20()
        Dim BlockID As Integer = 20
        ' Cleared first so the block reads as not ready until processing ends.
        PP_Prices_BlockReady(BlockID) = False

        ' BlockID feeds three indices with different bases: the input string and the output list
        ' sit at BlockID - 1, while the ready flag sits at BlockID itself. So block 20 reads
        ' ProcStrings(19), appends to PriceArr(19) and sets PP_Prices_BlockReady(20).
        Dim myString As String = ProcStrings(BlockID - 1)

        ' A missing string still marks the block ready, so waiters are released.
        If IsNothing(myString) Then
            PP_Prices_BlockReady(BlockID) = True
            Exit Sub
        End If

        ' Text without "id64" is never parsed and adds nothing, but it still falls through to the
        ' final ready flag.
        If myString.Contains("id64") = True Then

            ' Removes a trailing list comma so the text parses as one JSON object.
            If Right(myString, 1) = "," Then
                ' Only one trailing comma is removed, so "{...}," becomes "{...}" while "{...},,"
                ' would keep one comma.
                myString = Left(myString, Len(myString) - 1)
            End If

            ' Deserializing to Object gives a late-bound JSON tree, so the keyed reads below
            ' resolve at run time. JsonObject is not declared in this method, so the parsed tree
            ' is stored outside it.
            JsonObject = Newtonsoft.Json.JsonConvert.DeserializeObject(Of Object)(myString)

            ' Bodies are read here but walked only after every top-level station is done.
            Dim oBodies As Object = JsonObject("bodies")
            Dim oStations As Object = JsonObject("stations")
            Dim oStation As Object

            For Each oStation In oStations

                ' out stays empty unless the station passes every check and has at least one
                ' commodity with a positive ID, and an empty out is never added.
                Dim out As String = ""
                Dim OO As String
                Dim MarketID As Long
                Dim UpdateTime As Date

                Dim PC As String
                Dim PA() As String

                Dim Raw As String

                Dim CommodityID As Long

                Dim SID As Object
                Dim SellPrice As Integer
                Dim BuyPrice As Integer
                Dim Supply As Integer


                OO = "type"":"
                ' Values are read by passing the key text and a default to GetSystem along with
                ' the station turned back into JSON text, rather than by indexing the parsed
                ' object.
                Dim StationType As String = GetSystem(OO, "", oStation.ToString, False, "")

                ' A station whose type lookup returns Nothing is skipped without output.
                If IsNothing(StationType) = False Then
                    ' Stations whose type contains "Carrier" (case-sensitive) are skipped.
                    If StationType.Contains("Carrier") = False Then

                        ' Only the market is taken from the parsed object. A station without a
                        ' market key gives Nothing here and is skipped.
                        Dim StationMarket As Object = oStation("market")

                        If IsNothing(StationMarket) = False Then
                            OO = """id"
                            ' The market ID is looked up in the whole station text, not inside the
                            ' market, with 0 passed as the default.
                            MarketID = GetSystem(OO, 0L, oStation.ToString, False, "")

                            Raw = StationMarket("updateTime")
                            OO = "updateTime"
                            ' Now is passed as the default for the update time, and quote
                            ' characters are stripped before ConvertDate sees the text.
                            UpdateTime = ConvertDate(Replace(GetSystem(OO, Now, StationMarket.ToString, False, ""), """", ""))

                            OO = "commodities"
                            ' Split on "}" gives one commodity object per piece. Pieces without a
                            ' positive ID are dropped below.
                            PC = GetSystem(OO, "", StationMarket.ToString, True, "],")
                            ' Each piece is plain text, so the four lookups below each search
                            ' within a single commodity's piece.
                            PA = PC.Split("}")

                            If IsNothing(PA) = False Then

                                ' Raw is reset here so that it collects only this station's
                                ' commodities.
                                Raw = ""

                                For Each SID In PA

                                    OO = "commodityId"
                                    CommodityID = GetSystem(OO, 0L, SID, False, "")
                                    OO = "buyPrice"
                                    BuyPrice = GetSystem(OO, 0, SID, False, "")
                                    OO = "sellPrice"
                                    ' A comma is appended for the sell price lookup only, which
                                    ' gives a value at the very end of the piece a following
                                    ' separator.
                                    SellPrice = GetSystem(OO, 0, SID & ",", False, "")
                                    OO = "supply"
                                    Supply = GetSystem(OO, 0, SID, False, "")

                                    ' Example: pieces for commodities 5 (buy 100, sell 90, supply
                                    ' 40) and 7 (buy 0, sell 55, supply 0) build Raw as
                                    ' "5,100,90,40;7,0,55,0", with the semicolon only between
                                    ' entries.
                                    If CommodityID > 0 Then
                                        If Raw <> "" Then Raw &= ";"
                                        Raw &= CommodityID & "," & BuyPrice & "," & SellPrice & "," & Supply
                                    End If
                                Next

                                If Raw <> "" Then
                                    ' ToOADate puts whole days before the point and the time of
                                    ' day after it, so noon adds .5. With market 3228 and OA day
                                    ' 45000, the entry reads "3228:5,100,90,40;7,0,55,0:45000.5"
                                    ' where the culture uses a point.
                                    Dim aConvertDate As Double = UpdateTime.ToOADate
                                    ' Format is "MarketID:id,buy,sell,supply;...:OADate", with the
                                    ' date formatted in the current culture.
                                    out = MarketID & ":" & Raw & ":" & aConvertDate
                                End If
                            End If
                        End If
                    End If
                End If

                If out <> "" Then
                    ' Each block appends to its own PriceArr slot. The list is not cleared here,
                    ' so entries add to whatever it already holds.
                    PriceArr(BlockID - 1).Add(out)
                End If
            Next

            ' Stations attached to bodies are processed the same way and added to the same list.
            For Each oBody As Object In oBodies

                ' oStations is reassigned to each body's station list, replacing the top-level
                ' list that was already walked.
                oStations = oBody("stations")

                For Each oStation In oStations

                    ' The per-station variables are declared again inside this loop, so out starts
                    ' empty for every body station.
                    Dim out As String = ""
                    Dim OO As String
                    Dim MarketID As Long
                    Dim UpdateTime As Date

                    Dim PC As String
                    Dim PA() As String

                    Dim Raw As String

                    Dim CommodityID As Long

                    Dim SID As Object
                    Dim SellPrice As Integer
                    Dim BuyPrice As Integer
                    Dim Supply As Integer


                    OO = "type"":"

                    Dim StationType As String = GetSystem(OO, "", oStation.ToString, False, "")

                    If IsNothing(StationType) = False Then
                        If StationType.Contains("Carrier") = False Then

                            Dim StationMarket As Object = oStation("market")

                            If IsNothing(StationMarket) = False Then
                                OO = """id"
                                ' As in the first loop, the market ID comes from the full station
                                ' text with 0 as the default.
                                MarketID = GetSystem(OO, 0L, oStation.ToString, False, "")

                                Raw = StationMarket("updateTime")
                                OO = "updateTime"
                                UpdateTime = ConvertDate(Replace(GetSystem(OO, Now, StationMarket.ToString, False, ""), """", ""))

                                OO = "commodities"
                                ' The commodities section is cut from the market text and split
                                ' into per-commodity pieces, the same way as in the first loop.
                                PC = GetSystem(OO, "", StationMarket.ToString, True, "],")
                                PA = PC.Split("}")

                                If IsNothing(PA) = False Then

                                    Raw = ""

                                    For Each SID In PA

                                        OO = "commodityId"
                                        CommodityID = GetSystem(OO, 0L, SID, False, "")
                                        OO = "buyPrice"
                                        BuyPrice = GetSystem(OO, 0, SID, False, "")
                                        OO = "sellPrice"
                                        ' The same appended comma as in the first loop, for the
                                        ' sell price only.
                                        SellPrice = GetSystem(OO, 0, SID & ",", False, "")
                                        OO = "supply"
                                        Supply = GetSystem(OO, 0, SID, False, "")

                                        If CommodityID > 0 Then
                                            If Raw <> "" Then Raw &= ";"
                                            Raw &= CommodityID & "," & BuyPrice & "," & SellPrice & "," & Supply
                                        End If

                                    Next
                                    ' A station whose pieces all lack a positive ID leaves Raw
                                    ' empty, so no entry is built or added.
                                    If Raw <> "" Then
                                        Dim aConvertDate As Double = UpdateTime.ToOADate
                                        out = MarketID & ":" & Raw & ":" & aConvertDate
                                    End If

                                End If
                            End If
                        End If
                    End If
                    If out <> "" Then
                        ' Body stations land in the same list as top-level stations, after them
                        ' and in body order.
                        PriceArr(BlockID - 1).Add(out)
                    End If
                Next
            Next
        End If
        ' Always reached once the Nothing check passes, even when nothing was added.
        PP_Prices_BlockReady(BlockID) = True
    End Sub

    ''' <summary>
    ''' Same extraction for block 21: reads ProcStrings(20), adds to PriceArr(20) and uses flag
    ''' index 21.
    ''' </summary>
    Public Sub C32_ExtractPrices_Block21()
        ' Block 21 maps to ProcStrings(20), PriceArr(20) and PP_Prices_BlockReady(21), keeping the
        ' same offset of one between the flag index and the data indices.
        Dim BlockID As Integer = 21
        ' Cleared first so the block reads as not ready until processing ends.
        PP_Prices_BlockReady(BlockID) = False

        ' Only this block's own ProcStrings slot is read. Trimming works on the local copy, so the
        ' shared entry stays unchanged.
        Dim myString As String = ProcStrings(BlockID - 1)

        ' A missing string still marks the block ready, so waiters are released.
        If IsNothing(myString) Then
            PP_Prices_BlockReady(BlockID) = True
            Exit Sub
        End If

        ' As in block 20, input without "id64" produces no entries yet still ends with the flag
        ' set.
        If myString.Contains("id64") = True Then

            ' Removes a trailing list comma so the text parses as one JSON object.
            If Right(myString, 1) = "," Then
                myString = Left(myString, Len(myString) - 1)
            End If

            ' The parsed tree is again stored in JsonObject and read straight away for bodies and
            ' stations.
            JsonObject = Newtonsoft.Json.JsonConvert.DeserializeObject(Of Object)(myString)

            Dim oBodies As Object = JsonObject("bodies")
            Dim oStations As Object = JsonObject("stations")
            Dim oStation As Object

            ' Top-level stations are handled before any body station, so their entries come first
            ' in PriceArr(20).
            For Each oStation In oStations

                Dim out As String = ""
                Dim OO As String
                Dim MarketID As Long
                Dim UpdateTime As Date

                Dim PC As String
                Dim PA() As String

                Dim Raw As String

                Dim CommodityID As Long

                Dim SID As Object
                Dim SellPrice As Integer
                Dim BuyPrice As Integer
                Dim Supply As Integer


                OO = "type"":"
                Dim StationType As String = GetSystem(OO, "", oStation.ToString, False, "")

                If IsNothing(StationType) = False Then
                    ' Stations whose type contains "Carrier" (case-sensitive) are skipped.
                    If StationType.Contains("Carrier") = False Then

                        Dim StationMarket As Object = oStation("market")

                        If IsNothing(StationMarket) = False Then
                            OO = """id"
                            ' The ID lookup runs over the whole station text with 0 as the
                            ' default.
                            MarketID = GetSystem(OO, 0L, oStation.ToString, False, "")

                            Raw = StationMarket("updateTime")
                            OO = "updateTime"
                            ' Quotes are removed from the looked-up time before conversion, and
                            ' Now is the default passed.
                            UpdateTime = ConvertDate(Replace(GetSystem(OO, Now, StationMarket.ToString, False, ""), """", ""))

                            OO = "commodities"
                            ' Split on "}" gives one commodity object per piece. Pieces without a
                            ' positive ID are dropped below.
                            PC = GetSystem(OO, "", StationMarket.ToString, True, "],")
                            ' Each "}"-delimited piece is treated as one commodity in the loop
                            ' below.
                            PA = PC.Split("}")

                            If IsNothing(PA) = False Then

                                Raw = ""

                                For Each SID In PA

                                    OO = "commodityId"
                                    CommodityID = GetSystem(OO, 0L, SID, False, "")
                                    OO = "buyPrice"
                                    BuyPrice = GetSystem(OO, 0, SID, False, "")
                                    OO = "sellPrice"
                                    ' Only the sell price lookup appends a comma to the piece.
                                    SellPrice = GetSystem(OO, 0, SID & ",", False, "")
                                    OO = "supply"
                                    Supply = GetSystem(OO, 0, SID, False, "")

                                    ' Example: a piece for commodity 12 with buy 0, sell 0 and
                                    ' supply 0 still counts and adds "12,0,0,0", because only the
                                    ' ID must be positive.
                                    If CommodityID > 0 Then
                                        If Raw <> "" Then Raw &= ";"
                                        Raw &= CommodityID & "," & BuyPrice & "," & SellPrice & "," & Supply
                                    End If
                                Next

                                If Raw <> "" Then
                                    ' The entry joins the market ID, the commodity list and the OA
                                    ' date with colons.
                                    Dim aConvertDate As Double = UpdateTime.ToOADate
                                    ' Format is "MarketID:id,buy,sell,supply;...:OADate", with the
                                    ' date formatted in the current culture.
                                    out = MarketID & ":" & Raw & ":" & aConvertDate
                                End If
                            End If
                        End If
                    End If
                End If

                If out <> "" Then
                    ' Entries go to PriceArr(20), the list for this block.
                    PriceArr(BlockID - 1).Add(out)
                End If
            Next

            ' Stations attached to bodies are processed the same way and added to the same list.
            For Each oBody As Object In oBodies

                ' Each body's station list replaces oStations in turn.
                oStations = oBody("stations")

                For Each oStation In oStations

                    Dim out As String = ""
                    Dim OO As String
                    Dim MarketID As Long
                    Dim UpdateTime As Date

                    Dim PC As String
                    Dim PA() As String

                    Dim Raw As String

                    Dim CommodityID As Long

                    Dim SID As Object
                    Dim SellPrice As Integer
                    Dim BuyPrice As Integer
                    Dim Supply As Integer


                    OO = "type"":"

                    Dim StationType As String = GetSystem(OO, "", oStation.ToString, False, "")

                    If IsNothing(StationType) = False Then
                        If StationType.Contains("Carrier") = False Then

                            Dim StationMarket As Object = oStation("market")

                            If IsNothing(StationMarket) = False Then
                                OO = """id"
                                ' The market ID is again taken from the whole station text, not
                                ' from the market.
                                MarketID = GetSystem(OO, 0L, oStation.ToString, False, "")

                                Raw = StationMarket("updateTime")
                                OO = "updateTime"
                                UpdateTime = ConvertDate(Replace(GetSystem(OO, Now, StationMarket.ToString, False, ""), """", ""))

                                OO = "commodities"
                                PC = GetSystem(OO, "", StationMarket.ToString, True, "],")
                                PA = PC.Split("}")

                                If IsNothing(PA) = False Then

                                    Raw = ""

                                    For Each SID In PA

                                        OO = "commodityId"
                                        CommodityID = GetSystem(OO, 0L, SID, False, "")
                                        OO = "buyPrice"
                                        BuyPrice = GetSystem(OO, 0, SID, False, "")
                                        OO = "sellPrice"
                                        ' The appended comma applies to the sell price lookup
                                        ' only, as in every other loop.
                                        SellPrice = GetSystem(OO, 0, SID & ",", False, "")
                                        OO = "supply"
                                        Supply = GetSystem(OO, 0, SID, False, "")

                                        If CommodityID > 0 Then
                                            If Raw <> "" Then Raw &= ";"
                                            Raw &= CommodityID & "," & BuyPrice & "," & SellPrice & "," & Supply
                                        End If

                                    Next
                                    ' If no piece had a positive ID, no entry is built for this
                                    ' station.
                                    If Raw <> "" Then
                                        Dim aConvertDate As Double = UpdateTime.ToOADate
                                        out = MarketID & ":" & Raw & ":" & aConvertDate
                                    End If

                                End If
                            End If
                        End If
                    End If
                    If out <> "" Then
                        ' Body station entries follow the top-level ones in the same list.
                        PriceArr(BlockID - 1).Add(out)
                    End If
                Next
            Next
        End If
        ' Always reached once the Nothing check passes, even when nothing was added.
        PP_Prices_BlockReady(BlockID) = True
    End Sub

End Module
