Imports Newtonsoft.Json

Partial Module Paralell

    ''' <summary>
    ''' Extracts market prices for block 16. It parses the block's JSON system, walks the top-level
    ''' stations and then the stations under each body, and appends one packed record per
    ''' non-carrier station with a market to PriceArr(15). The ready flag is cleared on entry and is
    ''' set again on every exit path.
    ''' </summary>
    Public Sub C32_ExtractPrices_Block16()
        ' ProcStrings and PriceArr are indexed by BlockNo - 1, but PP_Prices_BlockReady by BlockNo
        ' itself, so block 16 reads slot 15 and flags slot 16.
        Dim BlockNo As Integer = 16

        '   Tell us we are working...
        PP_Prices_BlockReady(BlockNo) = False

        '   If nothing to process, we are done
        Dim TempStr As String = ProcStrings(BlockNo - 1)
        If IsNothing(TempStr) Then
            ' An empty block still has to report done, or anything waiting on this flag never sees
            ' it finish; it adds no records.
            PP_Prices_BlockReady(BlockNo) = True
            Return
        End If

        '   Process Commodity Price Data
        '       At this point we are preparing for multi-threaded processing
        '       Launch multiple iterations...whatever needs to run in parrallel
        If TempStr.Contains("id64") Then

            '   Strip Trailing Comma
            If Right(TempStr, 1) = Chr(44) Then TempStr = Left(TempStr, Len(TempStr) - 1)
            ' A dump line that ends in a comma would leave extra text after the object, which the
            ' parser rejects, so the comma is removed first.
            JsonObject = JsonConvert.DeserializeObject(Of Object)(TempStr)

            Dim Objects As [Object]
            Dim Bodies As Object, Stations As Object
            Dim Station As Object
            Dim StationString As String, TempString As String, Temp2 As String
            Dim temp3 As Object
            Dim tmp As Object, tmpDbl As Long, tmpComm As Long
            Dim tDate As Date, tmpPrices() As String
            Dim tSys As Object
            Dim tBuy As Integer, tSell As Integer, tSupply As Integer

            '       Loop through all returned entries
            '       Extract commodity and pricing data
            '       This data will be iterated and added piecemeal to the Log File
            '       Format is PriceString = "ID64:CommodityID,Buy,Sell,Supply;CommodityID,Buy,Sell,Supply;(etc)"

            '   Get Bodies, extract starport
            Objects = CType(JsonObject, Object)
            ' Stations appear both at system level and under each body, and both lists are walked
            ' below with the same steps.
            Bodies = Objects("bodies")
            Stations = Objects("stations")

            '   Loop Stations
            For Each Station In Stations
                ' Cleared for each station so that a skipped station never re-adds the previous
                ' station's record.
                StationString = ""
                ' The type is read from the station's raw JSON text, and the quote and colon after
                ' type tie the match to a key rather than to the word inside a value. Any type
                ' containing "Carrier", matched case-sensitively, is skipped.
                TempString = GetSystem("type" & Chr(34) & ":", "", Station.ToString, False, "")
                If Not IsNothing(TempString) Then
                    If Not (TempString.Contains("Carrier")) Then
                        tmp = Station("market")
                        If Not IsNothing(tmp) Then
                            ' The leading quote limits the match to a key that begins with id, and
                            ' 0 is passed as the fallback.
                            tmpDbl = GetSystem(Chr(34) & "id", CType(0, Long), Station.ToString, False, "")
                            Temp2 = tmp("updateTime")
                            ' Quotes are stripped before ConvertDate, and Now() is passed as the
                            ' fallback for a market without an update time.
                            tDate = ConvertDate(Replace(GetSystem("updateTime", Now(), tmp.ToString, False, ""), Chr(34), ""))

                            '       Iterate Commodities
                            Temp2 = GetSystem("commodities", "", tmp.ToString, True, "],")

                            '       Iterate Commodity Array building as we go
                            tmpPrices = Temp2.Split("}")
                            If Not IsNothing(tmpPrices) Then
                                TempString = ""
                                For Each temp3 In tmpPrices
                                    ' Split on "}" leaves a last piece after the final brace with
                                    ' no commodityId; it reads as 0 and the > 0 check below drops
                                    ' it, so only real entries are packed.
                                    tmpComm = GetSystem("commodityId", CType(0, Long), CType(temp3, String), False, "")
                                    tBuy = GetSystem("buyPrice", CType(0, Integer), CType(temp3, String), False, "")
                                    ' The appended comma gives sellPrice a closing delimiter when
                                    ' it is the last field in its piece, since Split already
                                    ' removed the brace that followed it.
                                    tSell = GetSystem("sellPrice", CType(0, Integer), CType(temp3 & Chr(44), String), False, "")
                                    tSupply = GetSystem("supply", CType(0, Integer), CType(temp3, String), False, "")

                                    '       Safety Net
                                    If tmpComm > 0 Then
                                        ' The semicolon goes only between entries, so a packed
                                        ' list never starts or ends with one.
                                        If Not (TempString = "") Then TempString = TempString & ";"
                                        TempString += tmpComm & "," & tBuy & "," & tSell & "," & tSupply
                                    End If
                                Next temp3

                                '   Finishing Record Pack
                                If TempString <> "" Then
                                    Dim xDate As Double = tDate.ToOADate
                                    ' The record is id:entries:date, not only the ID64 form in the
                                    ' comment above, and the id comes from the station's "id key.
                                    ' For example, station 42 with two commodities packs as
                                    ' "42:1,100,120,500;2,0,80,0:45000.5", where the date is an
                                    ' OLE Automation day count and .5 is noon.
                                    StationString = tmpDbl & ":" & TempString & ":" & xDate
                                End If

                            End If   '   Price Data Exists

                        End If  '    Market Exists

                    End If  '    If We Are An Allowed Station Type

                End If  '       TempString Exists

                '       Add Prices to Main Memory - No Save at this point to preserve memory
                If StationString <> "" Then PriceArr(BlockNo - 1).Add(StationString)

            Next Station

            '           Loop through all returned entries
            '           Extract commodity and pricing data
            '           This data will be iterated and added piecemeal to the Log File
            '           Format is PriceString = "ID64:CommodityID,Buy,Sell,Supply;CommodityID,Buy,Sell,Supply;(etc)"

            For Each tSys In Bodies
                ' These are the same per-station steps as the top-level loop above. The two copies
                ' must stay in step so body stations pack the same way.
                Stations = tSys("stations")
                For Each Station In Stations
                    StationString = ""
                    TempString = GetSystem("type" & Chr(34) & ":", "", Station.ToString, False, "")
                    If Not IsNothing(TempString) Then
                        If Not (TempString.Contains("Carrier")) Then
                            tmp = Station("market")
                            If Not IsNothing(tmp) Then
                                tmpDbl = GetSystem(Chr(34) & "id", CType(0, Long), Station.ToString, False, "")
                                Temp2 = tmp("updateTime")
                                tDate = ConvertDate(Replace(GetSystem("updateTime", Now(), tmp.ToString, False, ""), Chr(34), ""))

                                '       Iterate Commodities
                                Temp2 = GetSystem("commodities", "", tmp.ToString, True, "],")

                                '       Iterate Commodity Array building as we go
                                tmpPrices = Temp2.Split("}")
                                If Not IsNothing(tmpPrices) Then
                                    TempString = ""
                                    For Each temp3 In tmpPrices
                                        tmpComm = GetSystem("commodityId", CType(0, Long), CType(temp3, String), False, "")
                                        tBuy = GetSystem("buyPrice", CType(0, Integer), CType(temp3, String), False, "")
                                        tSell = GetSystem("sellPrice", CType(0, Integer), CType(temp3 & Chr(44), String), False, "")
                                        tSupply = GetSystem("supply", CType(0, Integer), CType(temp3, String), False, "")

                                        '       Safety Net
                                        If tmpComm > 0 Then
                                            If Not (TempString = "") Then TempString = TempString & ";"
                                            TempString += tmpComm & "," & tBuy & "," & tSell & "," & tSupply
                                        End If
                                    Next temp3

                                    '   Finishing Record Pack
                                    If TempString <> "" Then
                                        Dim xDate As Double = tDate.ToOADate
                                        StationString = tmpDbl & ":" & TempString & ":" & xDate
                                    End If

                                End If   '   Price Data Exists

                            End If  '    Market Exists

                        End If  '    If We Are An Allowed Station Type

                    End If  '       TempString Exists

                    '       Add Prices to Main Memory - No Save at this point to preserve memory
                    If StationString <> "" Then PriceArr(BlockNo - 1).Add(StationString)

                Next Station

            Next tSys

        End If  '   If we contain an Id64 - Then we are valid

        '   Tell us we are DONE...
        PP_Prices_BlockReady(BlockNo) = True

    End Sub

    ''' <summary>
    ''' A copy of block 16 with only BlockNo changed. Any change to the parsing or record format
    ''' must be made in every block copy, or blocks will pack records differently.
    ''' </summary>
    Public Sub C32_ExtractPrices_Block17()
        ' The same indexing applies here: it reads ProcStrings(16), writes PriceArr(16) and flags
        ' PP_Prices_BlockReady(17).
        Dim BlockNo As Integer = 17

        '   Tell us we are working...
        PP_Prices_BlockReady(BlockNo) = False

        '   If nothing to process, we are done
        Dim TempStr As String = ProcStrings(BlockNo - 1)
        If IsNothing(TempStr) Then
            ' As in block 16, the block is marked done before returning on empty input.
            PP_Prices_BlockReady(BlockNo) = True
            Return
        End If

        '   Process Commodity Price Data
        '       At this point we are preparing for multi-threaded processing
        '       Launch multiple iterations...whatever needs to run in parrallel
        If TempStr.Contains("id64") Then

            '   Strip Trailing Comma
            If Right(TempStr, 1) = Chr(44) Then TempStr = Left(TempStr, Len(TempStr) - 1)
            JsonObject = JsonConvert.DeserializeObject(Of Object)(TempStr)

            Dim Objects As [Object]
            Dim Bodies As Object, Stations As Object
            Dim Station As Object
            Dim StationString As String, TempString As String, Temp2 As String
            Dim temp3 As Object
            Dim tmp As Object, tmpDbl As Long, tmpComm As Long
            Dim tDate As Date, tmpPrices() As String
            Dim tSys As Object
            Dim tBuy As Integer, tSell As Integer, tSupply As Integer

            '       Loop through all returned entries
            '       Extract commodity and pricing data
            '       This data will be iterated and added piecemeal to the Log File
            '       Format is PriceString = "ID64:CommodityID,Buy,Sell,Supply;CommodityID,Buy,Sell,Supply;(etc)"

            '   Get Bodies, extract starport
            Objects = CType(JsonObject, Object)
            Bodies = Objects("bodies")
            Stations = Objects("stations")

            '   Loop Stations
            For Each Station In Stations
                StationString = ""
                TempString = GetSystem("type" & Chr(34) & ":", "", Station.ToString, False, "")
                If Not IsNothing(TempString) Then
                    If Not (TempString.Contains("Carrier")) Then
                        tmp = Station("market")
                        If Not IsNothing(tmp) Then
                            tmpDbl = GetSystem(Chr(34) & "id", CType(0, Long), Station.ToString, False, "")
                            Temp2 = tmp("updateTime")
                            tDate = ConvertDate(Replace(GetSystem("updateTime", Now(), tmp.ToString, False, ""), Chr(34), ""))

                            '       Iterate Commodities
                            Temp2 = GetSystem("commodities", "", tmp.ToString, True, "],")

                            '       Iterate Commodity Array building as we go
                            tmpPrices = Temp2.Split("}")
                            If Not IsNothing(tmpPrices) Then
                                TempString = ""
                                For Each temp3 In tmpPrices
                                    tmpComm = GetSystem("commodityId", CType(0, Long), CType(temp3, String), False, "")
                                    tBuy = GetSystem("buyPrice", CType(0, Integer), CType(temp3, String), False, "")
                                    tSell = GetSystem("sellPrice", CType(0, Integer), CType(temp3 & Chr(44), String), False, "")
                                    tSupply = GetSystem("supply", CType(0, Integer), CType(temp3, String), False, "")

                                    '       Safety Net
                                    If tmpComm > 0 Then
                                        If Not (TempString = "") Then TempString = TempString & ";"
                                        TempString += tmpComm & "," & tBuy & "," & tSell & "," & tSupply
                                    End If
                                Next temp3

                                '   Finishing Record Pack
                                If TempString <> "" Then
                                    Dim xDate As Double = tDate.ToOADate
                                    StationString = tmpDbl & ":" & TempString & ":" & xDate
                                End If

                            End If   '   Price Data Exists

                        End If  '    Market Exists

                    End If  '    If We Are An Allowed Station Type

                End If  '       TempString Exists

                '       Add Prices to Main Memory - No Save at this point to preserve memory
                If StationString <> "" Then PriceArr(BlockNo - 1).Add(StationString)

            Next Station

            '           Loop through all returned entries
            '           Extract commodity and pricing data
            '           This data will be iterated and added piecemeal to the Log File
            '           Format is PriceString = "ID64:CommodityID,Buy,Sell,Supply;CommodityID,Buy,Sell,Supply;(etc)"

            For Each tSys In Bodies
                Stations = tSys("stations")
                For Each Station In Stations
                    StationString = ""
                    TempString = GetSystem("type" & Chr(34) & ":", "", Station.ToString, False, "")
                    If Not IsNothing(TempString) Then
                        If Not (TempString.Contains("Carrier")) Then
                            tmp = Station("market")
                            If Not IsNothing(tmp) Then
                                tmpDbl = GetSystem(Chr(34) & "id", CType(0, Long), Station.ToString, False, "")
                                Temp2 = tmp("updateTime")
                                tDate = ConvertDate(Replace(GetSystem("updateTime", Now(), tmp.ToString, False, ""), Chr(34), ""))

                                '       Iterate Commodities
                                Temp2 = GetSystem("commodities", "", tmp.ToString, True, "],")

                                '       Iterate Commodity Array building as we go
                                tmpPrices = Temp2.Split("}")
                                If Not IsNothing(tmpPrices) Then
                                    TempString = ""
                                    For Each temp3 In tmpPrices
                                        tmpComm = GetSystem("commodityId", CType(0, Long), CType(temp3, String), False, "")
                                        tBuy = GetSystem("buyPrice", CType(0, Integer), CType(temp3, String), False, "")
                                        tSell = GetSystem("sellPrice", CType(0, Integer), CType(temp3 & Chr(44), String), False, "")
                                        tSupply = GetSystem("supply", CType(0, Integer), CType(temp3, String), False, "")

                                        '       Safety Net
                                        If tmpComm > 0 Then
                                            If Not (TempString = "") Then TempString = TempString & ";"
                                            TempString += tmpComm & "," & tBuy & "," & tSell & "," & tSupply
                                        End If
                                    Next temp3

                                    '   Finishing Record Pack
                                    If TempString <> "" Then
                                        Dim xDate As Double = tDate.ToOADate
                                        StationString = tmpDbl & ":" & TempString & ":" & xDate
                                    End If

                                End If   '   Price Data Exists

                            End If  '    Market Exists

                        End If  '    If We Are An Allowed Station Type

                    End If  '       TempString Exists

                    '       Add Prices to Main Memory - No Save at this point to preserve memory
                    If StationString <> "" Then PriceArr(BlockNo - 1).Add(StationString)

                Next Station

            Next tSys

        End If  '   If we contain an Id64 - Then we are valid

        '   Tell us we are DONE...
        PP_Prices_BlockReady(BlockNo) = True

    End Sub

End Module
