' Turns the JSON text of one star system, held in a slot of ProcStrings, into compact price
' records for stations that have a market, and appends them to the matching list in PriceArr.
' Blocks 28 and 29 run the same steps and differ only in which slots they read and write. Each
' block clears its PP_Prices_BlockReady flag on entry and sets it again on the way out, so the
' flag shows when that block's records are complete. Stations directly under the system are
' handled first, then the stations nested under each body.
Imports Newtonsoft.Json

Partial Module Paralell
    ''' <summary>
    ''' Reads slot 27 of ProcStrings and fills PriceArr(27), but flags readiness at index 28, so the
    ''' ready array is indexed one higher than the data arrays.
    ''' </summary>
    Public Sub C32_ExtractPrices_Block28()
        Dim Block As Integer = 28
        PP_Prices_BlockReady(Block) = False

        Dim ProcString As String = ProcStrings(Block - 1)

        ' A missing string still ends with the block flagged ready, with no records added.
        If IsNothing(ProcString) Then
            PP_Prices_BlockReady(Block) = True
            Exit Sub
        End If

        ' Text without id64 is skipped, and the method only sets the ready flag.
        If ProcString.Contains("id64") Then

            ' A trailing comma is left when the text was one element of a larger JSON array.
            ' Dropping it leaves a single object, because Json.NET rejects extra content after the
            ' object.
            If Right(ProcString, 1) = "," Then
                ProcString = Left(ProcString, Len(ProcString) - 1)
            End If

            ' Deserializing to Object yields a JObject, so indexing by key returns tokens, or
            ' Nothing for an absent key. The result goes into the module-level JsonObject rather
            ' than a local.
            JsonObject = JsonConvert.DeserializeObject(Of Object)(ProcString)

            Dim Bodies As Object
            Bodies = JsonObject("bodies")
            Dim Stations As Object
            Stations = JsonObject("stations")

            ' Top-level stations come first, and each one yields at most one record.
            For Each r In Stations

                Dim ResultString As String = ""
                Dim Type As String = GetSystem("type"":", "", r.ToString)

                If IsNothing(Type) = False Then

                    ' Any type text containing Carrier excludes the station, so carrier markets
                    ' never reach PriceArr.
                    If Type.Contains("Carrier") = False Then

                        Dim Market As Object = r("market")

                        ' A station without a market key gives Nothing here and produces no
                        ' record.
                        If IsNothing(Market) = False Then

                            Dim marketid As Long = GetSystem("""id", 0, r.ToString)
                            Dim updateTime As String = Market("updateTime")
                            ' The update time is taken from the market's text with quotes stripped
                            ' before ConvertDate. Now is the fallback passed for when the key is
                            ' absent.
                            Dim updateDate As Date = ConvertDate(Replace(GetSystem("updateTime", Now, Market.ToString), """", ""))

                            Dim Commodities As String = GetSystem("commodities", "", Market.ToString, True, "],")
                            ' Splitting on the closing brace gives one piece per commodity object,
                            ' plus whatever remains after the last brace.
                            Dim Split1() As String = Commodities.Split("}")

                            If IsNothing(Split1) = False Then

                                Dim CommodityString As String = ""
                                For Each c As Object In Split1

                                    Dim commodityid As Long = GetSystem("commodityId", 0, c)
                                    Dim buyPrice As Integer = GetSystem("buyPrice", 0, c)
                                    ' Only sellPrice gets an appended comma, which gives its value
                                    ' a delimiter even when it is the last field of a piece whose
                                    ' closing brace the split removed.
                                    Dim sellPrice As Integer = GetSystem("sellPrice", 0, c & ",")
                                    Dim supply As Integer = GetSystem("supply", 0, c)

                                    ' A piece where no commodityId is found falls back to 0 and is
                                    ' dropped here, for example the remainder after the final
                                    ' brace.
                                    If commodityid > 0 Then
                                        If CommodityString <> "" Then
                                            CommodityString = CommodityString & ";"
                                        End If
                                        ' Entries are joined with semicolons and their fields with
                                        ' commas, in the order id, buy, sell, supply.
                                        CommodityString = CommodityString & commodityid & "," & buyPrice & "," & sellPrice & "," & supply
                                    End If

                                Next

                                If CommodityString <> "" Then
                                    Dim OADate As Double = updateDate.ToOADate
                                    ' The record is market id, commodity list and OLE Automation
                                    ' date, separated by colons. For example, market 3228 with
                                    ' commodity 5 (buy 0, sell 120, supply 40) and commodity 7
                                    ' (buy 90, sell 85, supply 0), updated at noon on OA day
                                    ' 45000, gives 3228:5,0,120,40;7,90,85,0:45000.5.
                                    ResultString = marketid & ":" & CommodityString & ":" & OADate

                                End If

                            End If

                        End If
                    End If

                End If

                ' A market whose commodity list produced nothing leaves ResultString empty, so
                ' nothing is added for it.
                If ResultString <> "" Then
                    PriceArr(Block - 1).Add(ResultString)
                End If

            Next

            ' Body stations reuse the Stations variable. Their records follow the top-level ones,
            ' in body order.
            For Each r In Bodies
                Stations = r("stations")
                For Each s In Stations

                    Dim ResultString As String = ""
                    Dim Type As String = GetSystem("type"":", "", s.ToString)

                    If IsNothing(Type) = False Then

                        If Type.Contains("Carrier") = False Then

                            Dim Market As Object = s("market")

                            If IsNothing(Market) = False Then

                                ' The market id is read from the station's text, not from the
                                ' market object, just as in the top-level loop.
                                Dim marketid As Long = GetSystem("""id", 0, s.ToString)
                                Dim updateTime As String = Market("updateTime")
                                Dim updateDate As Date = ConvertDate(Replace(GetSystem("updateTime", Now, Market.ToString), """", ""))

                                Dim Commodities As String = GetSystem("commodities", "", Market.ToString, True, "],")
                                Dim Split1() As String = Commodities.Split("}")

                                If IsNothing(Split1) = False Then

                                    Dim CommodityString As String = ""
                                    For Each c As Object In Split1

                                        Dim commodityid As Long = GetSystem("commodityId", 0, c)
                                        Dim buyPrice As Integer = GetSystem("buyPrice", 0, c)
                                        Dim sellPrice As Integer = GetSystem("sellPrice", 0, c & ",")
                                        Dim supply As Integer = GetSystem("supply", 0, c)

                                        ' The zero-id filter and the joining work exactly as in
                                        ' the top-level loop.
                                        If commodityid > 0 Then
                                            If CommodityString <> "" Then
                                                CommodityString = CommodityString & ";"
                                            End If
                                            CommodityString = CommodityString & commodityid & "," & buyPrice & "," & sellPrice & "," & supply
                                        End If

                                    Next

                                    If CommodityString <> "" Then

                                        Dim OADate As Double = updateDate.ToOADate
                                        ' This builds the same record format as the top-level
                                        ' loop, so PriceArr holds one uniform layout.
                                        ResultString = marketid & ":" & CommodityString & ":" & OADate

                                    End If

                                End If

                            End If
                        End If

                    End If

                    If ResultString <> "" Then
                        PriceArr(Block - 1).Add(ResultString)
                    End If

                Next
            Next

        End If
        ' The flag is set only when execution reaches this point, so an exception thrown earlier
        ' leaves it False.
        PP_Prices_BlockReady(Block) = True
    End Sub

    ''' <summary>
    ''' Same steps as block 28, but it reads ProcStrings(28), appends to PriceArr(28) and toggles
    ''' PP_Prices_BlockReady(29).
    ''' </summary>
    Public Sub C32_ExtractPrices_Block29()
        Dim Block As Integer = 29
        ' Cleared before any work, so the flag reads False while this block is running.
        PP_Prices_BlockReady(Block) = False

        Dim ProcString As String = ProcStrings(Block - 1)

        If IsNothing(ProcString) Then
            PP_Prices_BlockReady(Block) = True
            Exit Sub
        End If

        ' As in block 28, text lacking id64 adds nothing and only sets the ready flag.
        If ProcString.Contains("id64") Then

            If Right(ProcString, 1) = "," Then
                ProcString = Left(ProcString, Len(ProcString) - 1)
            End If

            ' This block writes the same module-level JsonObject that block 28 writes.
            JsonObject = JsonConvert.DeserializeObject(Of Object)(ProcString)

            Dim Bodies As Object
            Bodies = JsonObject("bodies")
            Dim Stations As Object
            Stations = JsonObject("stations")

            For Each r In Stations

                Dim ResultString As String = ""
                Dim Type As String = GetSystem("type"":", "", r.ToString)

                If IsNothing(Type) = False Then

                    ' Carrier stations are excluded here as well.
                    If Type.Contains("Carrier") = False Then

                        Dim Market As Object = r("market")

                        If IsNothing(Market) = False Then

                            Dim marketid As Long = GetSystem("""id", 0, r.ToString)
                            Dim updateTime As String = Market("updateTime")
                            Dim updateDate As Date = ConvertDate(Replace(GetSystem("updateTime", Now, Market.ToString), """", ""))

                            ' The commodities text is cut from the market's text and broken into
                            ' one piece per commodity by the split below.
                            Dim Commodities As String = GetSystem("commodities", "", Market.ToString, True, "],")
                            Dim Split1() As String = Commodities.Split("}")

                            If IsNothing(Split1) = False Then

                                Dim CommodityString As String = ""
                                For Each c As Object In Split1

                                    Dim commodityid As Long = GetSystem("commodityId", 0, c)
                                    Dim buyPrice As Integer = GetSystem("buyPrice", 0, c)
                                    Dim sellPrice As Integer = GetSystem("sellPrice", 0, c & ",")
                                    Dim supply As Integer = GetSystem("supply", 0, c)

                                    ' Pieces without a positive commodity id, including the
                                    ' remainder after the last brace, are not added to the list.
                                    If commodityid > 0 Then
                                        If CommodityString <> "" Then
                                            CommodityString = CommodityString & ";"
                                        End If
                                        CommodityString = CommodityString & commodityid & "," & buyPrice & "," & sellPrice & "," & supply
                                    End If

                                Next

                                If CommodityString <> "" Then
                                    Dim OADate As Double = updateDate.ToOADate
                                    ' The output for block 29 has the same colon-separated layout
                                    ' as block 28.
                                    ResultString = marketid & ":" & CommodityString & ":" & OADate

                                End If

                            End If

                        End If
                    End If

                End If

                If ResultString <> "" Then
                    PriceArr(Block - 1).Add(ResultString)
                End If

            Next

            ' Body stations are handled after the top-level ones, so their records come later in
            ' PriceArr(28).
            For Each r In Bodies
                Stations = r("stations")
                For Each s In Stations

                    Dim ResultString As String = ""
                    Dim Type As String = GetSystem("type"":", "", s.ToString)

                    If IsNothing(Type) = False Then

                        If Type.Contains("Carrier") = False Then

                            Dim Market As Object = s("market")

                            If IsNothing(Market) = False Then

                                Dim marketid As Long = GetSystem("""id", 0, s.ToString)
                                Dim updateTime As String = Market("updateTime")
                                Dim updateDate As Date = ConvertDate(Replace(GetSystem("updateTime", Now, Market.ToString), """", ""))

                                Dim Commodities As String = GetSystem("commodities", "", Market.ToString, True, "],")
                                Dim Split1() As String = Commodities.Split("}")

                                If IsNothing(Split1) = False Then

                                    Dim CommodityString As String = ""
                                    For Each c As Object In Split1

                                        Dim commodityid As Long = GetSystem("commodityId", 0, c)
                                        Dim buyPrice As Integer = GetSystem("buyPrice", 0, c)
                                        ' The comma appended for sellPrice is repeated here for
                                        ' body stations.
                                        Dim sellPrice As Integer = GetSystem("sellPrice", 0, c & ",")
                                        Dim supply As Integer = GetSystem("supply", 0, c)

                                        If commodityid > 0 Then
                                            If CommodityString <> "" Then
                                                CommodityString = CommodityString & ";"
                                            End If
                                            CommodityString = CommodityString & commodityid & "," & buyPrice & "," & sellPrice & "," & supply
                                        End If

                                    Next

                                    If CommodityString <> "" Then

                                        Dim OADate As Double = updateDate.ToOADate
                                        ' The date part is the Double from ToOADate: whole days,
                                        ' with the time of day as the fraction.
                                        ResultString = marketid & ":" & CommodityString & ":" & OADate

                                    End If

                                End If

                            End If
                        End If

                    End If

                    ' Only non-empty records are appended, so PriceArr(28) gets one entry per
                    ' qualifying market.
                    If ResultString <> "" Then
                        PriceArr(Block - 1).Add(ResultString)
                    End If

                Next
            Next

        End If
        ' Reached on the normal path, including when the text held no id64.
        PP_Prices_BlockReady(Block) = True
    End Sub

End Module
