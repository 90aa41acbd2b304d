Imports Newtonsoft.Json

Partial Module Paralell

    ''' <summary>
    ''' Parses the sixth block of raw input text into packed price strings and appends them to the
    ''' sixth PriceArr list. Stations are read first from the object's top-level "stations" array
    ''' and then from each body's "stations" array. The ready flag for the block is cleared on entry
    ''' and set again on every way out, so code watching the flag only sees True once this block is
    ''' finished.
    ''' </summary>
    Public Sub C32_ExtractPrices_Block6()
        ' The ready flag is indexed by BlockNumber itself, while ProcStrings and PriceArr use
        ' BlockNumber - 1, so block 6 pairs flag 6 with ProcStrings(5) and PriceArr(5).
        Dim BlockNumber As Integer = 6
        PP_Prices_BlockReady(BlockNumber) = False
        Dim LocalString As String = ProcStrings(BlockNumber - 1)
        ' With no input string the block is marked ready at once and nothing is added to PriceArr.
        If IsNothing(LocalString) Then PP_Prices_BlockReady(BlockNumber) = True : Exit Sub

        ' Text without "id64" is not parsed at all, but it still falls through to the final line,
        ' so the block is marked ready with no entries.
        If LocalString.Contains("id64") Then
            ' Removes one trailing comma so the deserializer does not see a comma after the JSON
            ' value, for example "{...}," becomes "{...}".
            If Right(LocalString, 1) = "," Then LocalString = Left(LocalString, Len(LocalString) - 1)
            ' JsonObject is held outside this method, so each call replaces whatever the previous
            ' parse left in it.
            JsonObject = JsonConvert.DeserializeObject(Of Object)(LocalString)

            Dim Bodies As Object = JsonObject("bodies")
            ' Systems first holds the top-level station list and is later reassigned to each
            ' body's station list in the second loop.
            Dim Systems As Object = JsonObject("stations")
            For Each system As Object In Systems
                Dim OneEDDBPrice As String = ""
                ' GetSystem searches the station's JSON text for the key text "type": and its
                ' result is used only to skip stations whose type contains "Carrier".
                Dim SystemType As String = GetSystem("type"":", "", system.ToString, False, "")
                If Not IsNothing(SystemType) Then
                    If Not SystemType.Contains("Carrier") Then
                        ' A station whose market is missing is skipped and adds nothing to
                        ' PriceArr.
                        Dim Market As Object = system("market")

                        If Not IsNothing(Market) Then
                            ' The search key is a quote followed by id, run against the whole
                            ' station text rather than the market.
                            Dim MarketId As Long = GetSystem("""id", 0, system.ToString, False, "")
                            Dim time As String = Market("updateTime")
                            ' Now is passed as the fallback value for a missing updateTime, and
                            ' quotes are removed from the result before ConvertDate receives it.
                            Dim UpdateTime As Date = ConvertDate(Replace(GetSystem("updateTime", Now, Market.ToString, False, ""), """", ""))
                            ' The commodities text is taken from the market's JSON with "],"
                            ' passed as the terminator, so the result is a flat string of
                            ' commodity objects rather than a parsed array.
                            Dim Commodities As String = GetSystem("commodities", "", Market.ToString, True, "],")

                            ' Splitting on "}" leaves one piece per commodity object, plus a tail
                            ' after the last brace that has no commodityId in it.
                            Dim CommoditiesArr() As String = Commodities.Split("}")
                            If Not IsNothing(CommoditiesArr) Then
                                Dim AllProms As String = ""
                                For Each commodity As Object In CommoditiesArr
                                    Dim CommodityId As Long = GetSystem("commodityId", 0, commodity, False, "")
                                    Dim BuyPrice As Integer = GetSystem("buyPrice", 0, commodity, False, "")
                                    ' A comma is appended only for sellPrice, so the lookup has a
                                    ' delimiter after that value even where the split cut the text
                                    ' off at the closing brace.
                                    Dim SellPrice As Integer = GetSystem("sellPrice", 0, commodity & ",", False, "")
                                    Dim Supply As Integer = GetSystem("supply", 0, commodity, False, "")
                                    ' Pieces whose id comes back as 0 or less, such as the tail
                                    ' after the last brace, are left out of the entry.
                                    If CommodityId > 0 Then
                                        ' Records are separated by ";" and their fields by ",", so
                                        ' ids 5 and 9 give "5,100,90,20;9,50,40,0".
                                        If Not AllProms = "" Then AllProms &= ";"
                                        AllProms = AllProms & CommodityId & "," & BuyPrice & "," & SellPrice & "," & Supply
                                    End If
                                Next commodity
                                ' A market with no usable commodity produces no entry.
                                If Not AllProms = "" Then
                                    Dim OADate As Double = UpdateTime.ToOADate
                                    ' The entry is the market id, then the records, then the
                                    ' update time as an OLE Automation day count, for example
                                    ' "128:5,100,90,20;9,50,40,0:45123.5".
                                    OneEDDBPrice = MarketId & ":" & AllProms & ":" & OADate
                                End If
                            End If
                        End If
                    End If
                End If
                ' Each station that produced an entry adds exactly one string to this block's
                ' list.
                If Not OneEDDBPrice = "" Then PriceArr(BlockNumber - 1).Add(OneEDDBPrice)
            Next system

            ' The second pass repeats the same per-station steps for stations nested under each
            ' body.
            For Each body As Object In Bodies
                ' Systems is overwritten here, so it no longer refers to the top-level station
                ' list after the first body.
                Systems = body("stations")

                For Each system As Object In Systems
                    Dim OneEDDBPrice As String = ""
                    Dim SystemType As String = GetSystem("type"":", "", system.ToString, False, "")
                    If Not IsNothing(SystemType) Then
                        If Not SystemType.Contains("Carrier") Then
                            Dim Market As Object = system("market")
                            If Not IsNothing(Market) Then
                                Dim MarketId As Long = GetSystem("""id", 0, system.ToString, False, "")
                                Dim time As String = Market("updateTime")
                                Dim UpdateTime As Date = ConvertDate(Replace(GetSystem("updateTime", Now, Market.ToString, False, ""), """", ""))
                                Dim Commodities As String = GetSystem("commodities", "", Market.ToString, True, "],")

                                Dim CommoditiesArr() As String = Commodities.Split("}")
                                If Not IsNothing(CommoditiesArr) Then
                                    Dim AllProms As String = ""
                                    For Each commodity As Object In CommoditiesArr
                                        Dim CommodityId As Long = GetSystem("commodityId", 0, commodity, False, "")
                                        Dim BuyPrice As Integer = GetSystem("buyPrice", 0, commodity, False, "")
                                        Dim SellPrice As Integer = GetSystem("sellPrice", 0, commodity & ",", False, "")
                                        Dim Supply As Integer = GetSystem("supply", 0, commodity, False, "")
                                        If CommodityId > 0 Then
                                            If Not AllProms = "" Then AllProms &= ";"
                                            AllProms = AllProms & CommodityId & "," & BuyPrice & "," & SellPrice & "," & Supply
                                        End If
                                    Next commodity
                                    If Not AllProms = "" Then
                                        Dim OADate As Double = UpdateTime.ToOADate
                                        OneEDDBPrice = MarketId & ":" & AllProms & ":" & OADate
                                    End If
                                End If
                            End If
                        End If
                    End If
                    ' Entries from body stations go into the same list, after all entries from the
                    ' top-level stations.
                    If Not OneEDDBPrice = "" Then PriceArr(BlockNumber - 1).Add(OneEDDBPrice)
                Next system
            Next body
        End If
        ' The block is marked ready here both after a parse and when the text lacked "id64".
        PP_Prices_BlockReady(BlockNumber) = True
    End Sub

    ''' <summary>
    ''' Follows the same steps as block 6 for the seventh block, reading ProcStrings(6), writing
    ''' PriceArr(6) and setting ready flag 7.
    ''' </summary>
    Public Sub C32_ExtractPrices_Block7()
        Dim BlockNumber As Integer = 7
        PP_Prices_BlockReady(BlockNumber) = False
        ' Reads the seventh input string, because ProcStrings is indexed from 0 while BlockNumber
        ' starts at 1.
        Dim LocalString As String = ProcStrings(BlockNumber - 1)
        ' A missing string ends the method with the block already marked ready.
        If IsNothing(LocalString) Then PP_Prices_BlockReady(BlockNumber) = True : Exit Sub

        ' Only text containing "id64" is parsed; any other text leaves PriceArr(6) unchanged.
        If LocalString.Contains("id64") Then
            If Right(LocalString, 1) = "," Then LocalString = Left(LocalString, Len(LocalString) - 1)
            ' Assigns the same outside JsonObject that block 6 uses, replacing its previous value.
            JsonObject = JsonConvert.DeserializeObject(Of Object)(LocalString)

            Dim Bodies As Object = JsonObject("bodies")
            Dim Systems As Object = JsonObject("stations")
            For Each system As Object In Systems
                Dim OneEDDBPrice As String = ""
                Dim SystemType As String = GetSystem("type"":", "", system.ToString, False, "")
                If Not IsNothing(SystemType) Then
                    If Not SystemType.Contains("Carrier") Then
                        Dim Market As Object = system("market")

                        If Not IsNothing(Market) Then
                            Dim MarketId As Long = GetSystem("""id", 0, system.ToString, False, "")
                            Dim time As String = Market("updateTime")
                            Dim UpdateTime As Date = ConvertDate(Replace(GetSystem("updateTime", Now, Market.ToString, False, ""), """", ""))
                            Dim Commodities As String = GetSystem("commodities", "", Market.ToString, True, "],")

                            ' Each piece after splitting on "}" is one commodity object, and the
                            ' final tail piece is dropped later by the id check.
                            Dim CommoditiesArr() As String = Commodities.Split("}")
                            If Not IsNothing(CommoditiesArr) Then
                                Dim AllProms As String = ""
                                For Each commodity As Object In CommoditiesArr
                                    Dim CommodityId As Long = GetSystem("commodityId", 0, commodity, False, "")
                                    Dim BuyPrice As Integer = GetSystem("buyPrice", 0, commodity, False, "")
                                    Dim SellPrice As Integer = GetSystem("sellPrice", 0, commodity & ",", False, "")
                                    Dim Supply As Integer = GetSystem("supply", 0, commodity, False, "")
                                    If CommodityId > 0 Then
                                        If Not AllProms = "" Then AllProms &= ";"
                                        AllProms = AllProms & CommodityId & "," & BuyPrice & "," & SellPrice & "," & Supply
                                    End If
                                Next commodity
                                If Not AllProms = "" Then
                                    Dim OADate As Double = UpdateTime.ToOADate
                                    ' Builds the same market:records:daycount string as block 6,
                                    ' with ";" between the records.
                                    OneEDDBPrice = MarketId & ":" & AllProms & ":" & OADate
                                End If
                            End If
                        End If
                    End If
                End If
                If Not OneEDDBPrice = "" Then PriceArr(BlockNumber - 1).Add(OneEDDBPrice)
            Next system

            For Each body As Object In Bodies
                ' Each body's own station list is walked with the same per-station steps as the
                ' top-level list.
                Systems = body("stations")

                For Each system As Object In Systems
                    Dim OneEDDBPrice As String = ""
                    Dim SystemType As String = GetSystem("type"":", "", system.ToString, False, "")
                    If Not IsNothing(SystemType) Then
                        If Not SystemType.Contains("Carrier") Then
                            Dim Market As Object = system("market")
                            If Not IsNothing(Market) Then
                                Dim MarketId As Long = GetSystem("""id", 0, system.ToString, False, "")
                                Dim time As String = Market("updateTime")
                                Dim UpdateTime As Date = ConvertDate(Replace(GetSystem("updateTime", Now, Market.ToString, False, ""), """", ""))
                                Dim Commodities As String = GetSystem("commodities", "", Market.ToString, True, "],")

                                Dim CommoditiesArr() As String = Commodities.Split("}")
                                If Not IsNothing(CommoditiesArr) Then
                                    Dim AllProms As String = ""
                                    For Each commodity As Object In CommoditiesArr
                                        Dim CommodityId As Long = GetSystem("commodityId", 0, commodity, False, "")
                                        Dim BuyPrice As Integer = GetSystem("buyPrice", 0, commodity, False, "")
                                        Dim SellPrice As Integer = GetSystem("sellPrice", 0, commodity & ",", False, "")
                                        Dim Supply As Integer = GetSystem("supply", 0, commodity, False, "")
                                        If CommodityId > 0 Then
                                            If Not AllProms = "" Then AllProms &= ";"
                                            AllProms = AllProms & CommodityId & "," & BuyPrice & "," & SellPrice & "," & Supply
                                        End If
                                    Next commodity
                                    If Not AllProms = "" Then
                                        Dim OADate As Double = UpdateTime.ToOADate
                                        OneEDDBPrice = MarketId & ":" & AllProms & ":" & OADate
                                    End If
                                End If
                            End If
                        End If
                    End If
                    ' Adds at most one entry per station to the seventh block's list.
                    If Not OneEDDBPrice = "" Then PriceArr(BlockNumber - 1).Add(OneEDDBPrice)
                Next system
            Next body
        End If
        ' Setting flag 7 here is the only signal that this block's entries are complete.
        PP_Prices_BlockReady(BlockNumber) = True
    End Sub

End Module
