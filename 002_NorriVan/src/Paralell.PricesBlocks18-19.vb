' Turns one prepared line of system JSON into compact market price records, in two copies that
' differ only in block number, 18 or 19. Each sub reads its text from ProcStrings at index BlockID
' - 1 and parses it with Newtonsoft into the module-level JsonObject. It then walks the system's
' own stations, followed by the stations of each body. For every non-carrier station with a
' market, it builds one string of the form MarketID:entries:timestamp and appends it to PriceArr
' at index BlockID - 1. PP_Prices_BlockReady(BlockID) is cleared on entry and set again on both
' normal exits, so a caller can poll it to learn when the block's output is complete.
Imports System.Math
Imports System.Web
Imports System.Management
Imports Newtonsoft
Imports Newtonsoft.Json.JsonConvert

Partial Module Paralell

    ''' <summary>
    ''' Reads ProcStrings(17), writes PriceArr(17) and flags PP_Prices_BlockReady(18): the ready
    ''' array is indexed by BlockID itself, while the other two use BlockID - 1.
    ''' </summary>
    Public Sub C32_ExtractPrices_Block18()
        Dim BlockID As Integer = 18
        ' Cleared first so a poller never takes an in-progress block for a finished one; if
        ' parsing throws, the flag stays False because the reset at the end is never reached.
        PP_Prices_BlockReady(BlockID) = False

        Dim myString As String = ProcStrings(BlockID - 1)

        ' A Nothing entry means this block has no input, so it is marked ready with nothing added
        ' to PriceArr.
        If IsNothing(myString) Then
            PP_Prices_BlockReady(BlockID) = True
            Exit Sub
        End If

        ' Only text containing id64 is parsed; any other text falls through to the final ready
        ' flag with no output.
        If myString.Contains("id64") = True Then

            ' A trailing comma, as left on one element of a comma-separated list, would make the
            ' text invalid as a single JSON object, so exactly one final comma is removed.
            If Right(myString, 1) = "," Then
                myString = Left(myString, Len(myString) - 1)
            End If

            ' JsonObject is a module-level field, so Block18 and Block19 both write the same
            ' variable; the string-key lookups below on the deserialized Newtonsoft object are
            ' resolved at run time.
            JsonObject = DeserializeObject(Of Object)(myString)

            Dim oBodies As Object = JsonObject("bodies")
            Dim oStations As Object = JsonObject("stations")
            Dim oStation As Object

            ' Top-level stations of the system are handled first; stations belonging to bodies are
            ' handled by the second loop with identical per-station logic.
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
                ' Station fields are pulled from the station's JSON text with GetSystem rather
                ' than read from the parsed object; the key text includes the closing quote and
                ' colon after type.
                Dim StationType As String = GetSystem(OO, "", oStation.ToString, False, "")

                If IsNothing(StationType) = False Then
                    ' Stations whose type text contains Carrier (case-sensitive), and stations
                    ' with no type, add nothing.
                    If StationType.Contains("Carrier") = False Then

                        Dim StationMarket As Object = oStation("market")

                        If IsNothing(StationMarket) = False Then
                            OO = """id"
                            ' The search key is a quote followed by id, looked up in the station's
                            ' whole text, with 0 as the default.
                            MarketID = GetSystem(OO, 0L, oStation.ToString, False, "")

                            Raw = StationMarket("updateTime")
                            OO = "updateTime"
                            ' The updateTime text has its quote characters stripped before
                            ' ConvertDate; Now is passed as the default.
                            UpdateTime = ConvertDate(Replace(GetSystem(OO, Now, StationMarket.ToString, False, ""), """", ""))

                            OO = "commodities"
                            PC = GetSystem(OO, "", StationMarket.ToString, True, "],")
                            ' Splitting the commodities text at each closing brace leaves one
                            ' piece per commodity object, plus whatever text follows the last
                            ' brace.
                            PA = PC.Split("}")

                            If IsNothing(PA) = False Then

                                Raw = ""

                                For Each SID In PA

                                    OO = "commodityId"
                                    CommodityID = GetSystem(OO, 0L, SID, False, "")
                                    OO = "buyPrice"
                                    BuyPrice = GetSystem(OO, 0, SID, False, "")
                                    OO = "sellPrice"
                                    ' Only the sellPrice lookup gets a comma appended to the
                                    ' piece; the other three read the piece unchanged.
                                    SellPrice = GetSystem(OO, 0, SID & ",", False, "")
                                    OO = "supply"
                                    Supply = GetSystem(OO, 0, SID, False, "")

                                    ' Pieces whose commodityId resolves to 0, such as the fragment
                                    ' after the last brace, are dropped, so Raw holds only entries
                                    ' that carry an id.
                                    If CommodityID > 0 Then
                                        If Raw <> "" Then Raw &= ";"
                                        ' Entries are id,buy,sell,supply joined by semicolons; for
                                        ' example, commodityId 128049152, buyPrice 100, sellPrice
                                        ' 90 and supply 5 become 128049152,100,90,5.
                                        Raw &= CommodityID & "," & BuyPrice & "," & SellPrice & "," & Supply
                                    End If
                                Next

                                If Raw <> "" Then
                                    ' ToOADate gives a Double day count in which the fraction is
                                    ' the time of day, so an update at noon ends in .5.
                                    Dim aConvertDate As Double = UpdateTime.ToOADate
                                    ' For example, MarketID 3228 with two entries at noon gives
                                    ' 3228:128049152,100,90,5;128049153,40,0,0:45000.5. The Double
                                    ' is concatenated with current-culture formatting, so its
                                    ' decimal separator follows the machine's locale.
                                    out = MarketID & ":" & Raw & ":" & aConvertDate
                                End If
                            End If
                        End If
                    End If
                End If

                If out <> "" Then
                    ' At most one record per station is appended; PriceArr(17) is this block's
                    ' output list.
                    PriceArr(BlockID - 1).Add(out)
                End If
            Next

            ' Each body's stations array replaces oStations, and the same per-station extraction
            ' runs for each of them.
            For Each oBody As Object In oBodies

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
                                        SellPrice = GetSystem(OO, 0, SID & ",", False, "")
                                        OO = "supply"
                                        Supply = GetSystem(OO, 0, SID, False, "")

                                        If CommodityID > 0 Then
                                            If Raw <> "" Then Raw &= ";"
                                            Raw &= CommodityID & "," & BuyPrice & "," & SellPrice & "," & Supply
                                        End If

                                    Next
                                    If Raw <> "" Then
                                        Dim aConvertDate As Double = UpdateTime.ToOADate
                                        out = MarketID & ":" & Raw & ":" & aConvertDate
                                    End If

                                End If
                            End If
                        End If
                    End If
                    If out <> "" Then
                        PriceArr(BlockID - 1).Add(out)
                    End If
                Next
            Next
        End If
        PP_Prices_BlockReady(BlockID) = True
    End Sub

    ''' <summary>
    ''' Same steps as Block 18, for block 19: input ProcStrings(18), output PriceArr(18), flag
    ''' PP_Prices_BlockReady(19).
    ''' </summary>
    Public Sub C32_ExtractPrices_Block19()
        Dim BlockID As Integer = 19
        PP_Prices_BlockReady(BlockID) = False

        Dim myString As String = ProcStrings(BlockID - 1)

        ' Without this check, the Contains call below would fail on a Nothing string; the ready
        ' flag is set here because the end of the sub is skipped.
        If IsNothing(myString) Then
            PP_Prices_BlockReady(BlockID) = True
            Exit Sub
        End If

        If myString.Contains("id64") = True Then

            If Right(myString, 1) = "," Then
                myString = Left(myString, Len(myString) - 1)
            End If

            ' A deserialization error throws out of the sub, leaving PP_Prices_BlockReady(19)
            ' False and PriceArr(18) holding only what was added before.
            JsonObject = DeserializeObject(Of Object)(myString)

            Dim oBodies As Object = JsonObject("bodies")
            Dim oStations As Object = JsonObject("stations")
            Dim oStation As Object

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
                    ' Carrier filtering happens before the market lookup, so a carrier's market
                    ' data is never read.
                    If StationType.Contains("Carrier") = False Then

                        Dim StationMarket As Object = oStation("market")

                        If IsNothing(StationMarket) = False Then
                            OO = """id"
                            MarketID = GetSystem(OO, 0L, oStation.ToString, False, "")

                            Raw = StationMarket("updateTime")
                            OO = "updateTime"
                            UpdateTime = ConvertDate(Replace(GetSystem(OO, Now, StationMarket.ToString, False, ""), """", ""))

                            OO = "commodities"
                            PC = GetSystem(OO, "", StationMarket.ToString, True, "],")
                            PA = PC.Split("}")

                            If IsNothing(PA) = False Then

                                Raw = ""

                                ' Each piece is scanned on its own, so a field missing from one
                                ' commodity falls back to the 0 default passed here without
                                ' affecting the others.
                                For Each SID In PA

                                    OO = "commodityId"
                                    CommodityID = GetSystem(OO, 0L, SID, False, "")
                                    OO = "buyPrice"
                                    BuyPrice = GetSystem(OO, 0, SID, False, "")
                                    OO = "sellPrice"
                                    SellPrice = GetSystem(OO, 0, SID & ",", False, "")
                                    OO = "supply"
                                    Supply = GetSystem(OO, 0, SID, False, "")

                                    If CommodityID > 0 Then
                                        If Raw <> "" Then Raw &= ";"
                                        Raw &= CommodityID & "," & BuyPrice & "," & SellPrice & "," & Supply
                                    End If
                                Next

                                ' Raw was reset to empty above, so a record is emitted only when
                                ' at least one commodity passed the commodityId check.
                                If Raw <> "" Then
                                    Dim aConvertDate As Double = UpdateTime.ToOADate
                                    out = MarketID & ":" & Raw & ":" & aConvertDate
                                End If
                            End If
                        End If
                    End If
                End If

                If out <> "" Then
                    PriceArr(BlockID - 1).Add(out)
                End If
            Next

            ' Body stations are appended after all top-level stations, so PriceArr(18) lists them
            ' in that order.
            For Each oBody As Object In oBodies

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
                                        SellPrice = GetSystem(OO, 0, SID & ",", False, "")
                                        OO = "supply"
                                        Supply = GetSystem(OO, 0, SID, False, "")

                                        If CommodityID > 0 Then
                                            If Raw <> "" Then Raw &= ";"
                                            Raw &= CommodityID & "," & BuyPrice & "," & SellPrice & "," & Supply
                                        End If

                                    Next
                                    If Raw <> "" Then
                                        Dim aConvertDate As Double = UpdateTime.ToOADate
                                        out = MarketID & ":" & Raw & ":" & aConvertDate
                                    End If

                                End If
                            End If
                        End If
                    End If
                    If out <> "" Then
                        ' Body-station records share the output list with top-level ones; nothing
                        ' in a record marks which kind of station it came from.
                        PriceArr(BlockID - 1).Add(out)
                    End If
                Next
            Next
        End If
        ' Reached after both loops, or directly when the text lacks id64; the early Nothing exit
        ' sets the same flag itself.
        PP_Prices_BlockReady(BlockID) = True
    End Sub

End Module
