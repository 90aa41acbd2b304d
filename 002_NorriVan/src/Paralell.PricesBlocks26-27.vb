' Turns the JSON text of one system into compact station price records, one routine per block
' number (26 and 27), with identical bodies apart from that number. Each routine reads
' ProcStrings(blk - 1), parses it into the module-level JsonObject, and walks the stations listed
' directly on the system and then those nested under each body. Every non-carrier station with a
' market and at least one commodity gives one string that is appended to PriceArr(blk - 1).
' PP_Prices_BlockReady(blk) is cleared on entry and set again on every normal exit, so it is
' indexed by block number while ProcStrings and PriceArr are indexed from zero.
Option Strict Off
Option Explicit On

Imports Newtonsoft
Imports System.Security.Cryptography
Imports Newtonsoft.Json

Partial Module Paralell
    Public Sub C32_ExtractPrices_Block26()
        Dim blk As Integer = 26
        ' The ready flag stays False for the whole extraction, so PriceArr(blk - 1) is only
        ' complete once the flag turns True again.
        PP_Prices_BlockReady(blk) = False
        Dim tmpStr As String = ProcStrings(blk - 1)
        ' A missing string still marks the block as ready, with no records added.
        If IsNothing(tmpStr) Then
            PP_Prices_BlockReady(blk) = True
            Exit Sub
        End If

        ' Text without "id64" is not parsed at all, and the block is still flagged ready at the
        ' end.
        If tmpStr.Contains("id64") Then
            ' Only one trailing comma is removed. A comma after the closing brace would stop the
            ' text from parsing as a single JSON value.
            If Strings.Right(tmpStr, 1) = "," Then
                tmpStr = Strings.Left(tmpStr, Len(tmpStr) - 1)
            End If

            ' The text is deserialized as Object, so the indexing by key below is late-bound under
            ' Option Strict Off. The result goes into the module-level JsonObject, which both
            ' block routines assign.
            JsonObject = JsonConvert.DeserializeObject(Of Object)(tmpStr)

            Dim bodies = JsonObject("bodies")
            Dim stations = JsonObject("stations")
            ' This first pass covers stations held directly on the system. Stations under bodies
            ' are handled by the second loop.
            For Each stn In stations
                Dim datStr As String = ""
                Dim tmpSystem As String = GetSystem("type"":", "", stn.ToString, False, "")
                ' Any station whose type text contains "Carrier" produces no record.
                If Not IsNothing(tmpSystem) AndAlso Not tmpSystem.Contains("Carrier") Then 'Carriers are skipped
                    Dim mkt = stn("market")
                    If Not IsNothing(mkt) Then
                        Dim stnID As Long = GetSystem("""id", 0L, stn.ToString, False, "")
                        Dim lastUpdated As String = mkt("updateTime")
                        ' Quote characters are stripped from the extracted updateTime text before
                        ' it goes to ConvertDate.
                        Dim convDate As Date = ConvertDate(Replace(GetSystem("updateTime", Now, mkt.ToString, False, ""), """", ""))
                        ' Splitting the commodities text on "}" leaves one fragment per commodity
                        ' object. A trailing fragment with no commodityId is dropped by the check
                        ' below.
                        Dim commodities As String = GetSystem("commodities", "", mkt.ToString, True, "],")
                        Dim comA() = commodities.Split("}")
                        If Not IsNothing(comA) Then
                            Dim commoditiesStr As String = ""
                            For Each commodity In comA
                                Dim buyComd As Long = GetSystem("commodityId", 0L, commodity, False, "")
                                Dim buyPrice As Integer = GetSystem("buyPrice", 0, commodity, False, "")
                                Dim sellPrice As Integer = GetSystem("sellPrice", 0, commodity & ",", False, "")
                                Dim supply As Integer = GetSystem("supply", 0, commodity, False, "")
                                ' A commodity is kept only when its id is positive, so an id of
                                ' zero or a missing id is left out.
                                If buyComd > 0 Then
                                    ' Commodities are separated by ";" and their four fields by
                                    ' ",", in the order id, buyPrice, sellPrice, supply.
                                    If commoditiesStr <> "" Then commoditiesStr = commoditiesStr & ";"
                                    commoditiesStr = commoditiesStr & buyComd & "," & buyPrice & "," & sellPrice & "," & supply
                                End If
                            Next

                            If commoditiesStr <> "" Then
                                Dim dblLastUpd As Double = convDate.ToOADate
                                ' The record has the form stationId:commodities:OADate. For
                                ' example, station 123 with commodities (1, 100, 90, 5) and (2, 0,
                                ' 50, 0) updated at noon gives "123:1,100,90,5;2,0,50,0:" followed
                                ' by a day number ending in .5.
                                datStr = stnID & ":" & commoditiesStr & ":" & dblLastUpd
                            End If
                        End If
                    End If
                End If


                ' A station without a market, a carrier, or a station with no positive commodity
                ' ids adds nothing to the list.
                If datStr <> "" Then PriceArr(blk - 1).Add(datStr)
            Next

            ' The second pass repeats the station logic for stations nested inside each body. Any
            ' change to the record format must be made in both loops so all records stay alike.
            For Each body In bodies
                Dim stations1 = body("stations")
                For Each stn In stations1
                    Dim datStr As String = ""
                    Dim tmpSystem As String = GetSystem("type"":", "", stn.ToString, False, "")
                    If Not IsNothing(tmpSystem) AndAlso Not tmpSystem.Contains("Carrier") Then 'Carriers are skipped
                        Dim mkt = stn("market")
                        If Not IsNothing(mkt) Then
                            Dim stnID As Long = GetSystem("""id", 0L, stn.ToString, False, "")
                            Dim lastUpdated As String = mkt("updateTime")
                            Dim convDate As Date = ConvertDate(Replace(GetSystem("updateTime", Now, mkt.ToString, False, ""), """", ""))
                            Dim commodities As String = GetSystem("commodities", "", mkt.ToString, True, "],")
                            Dim comA() = commodities.Split("}")
                            If Not IsNothing(comA) Then
                                Dim commoditiesStr As String = ""
                                For Each commodity In comA
                                    Dim buyComd As Long = GetSystem("commodityId", 0L, commodity, False, "")
                                    Dim buyPrice As Integer = GetSystem("buyPrice", 0, commodity, False, "")
                                    Dim sellPrice As Integer = GetSystem("sellPrice", 0, commodity & ",", False, "")
                                    Dim supply As Integer = GetSystem("supply", 0, commodity, False, "")
                                    If buyComd > 0 Then
                                        If commoditiesStr <> "" Then commoditiesStr = commoditiesStr & ";"
                                        commoditiesStr = commoditiesStr & buyComd & "," & buyPrice & "," & sellPrice & "," & supply
                                    End If
                                Next

                                ' This uses the same record layout as the top-level loop:
                                ' stationId, commodity list and OLE Automation date, joined by
                                ' ":".
                                If commoditiesStr <> "" Then
                                    Dim dblLastUpd As Double = convDate.ToOADate
                                    datStr = stnID & ":" & commoditiesStr & ":" & dblLastUpd
                                End If
                            End If
                        End If
                    End If


                    If datStr <> "" Then PriceArr(blk - 1).Add(datStr)
                Next
            Next

        End If

        ' The flag is set once both passes are finished, including when the text lacked "id64" and
        ' nothing was parsed.
        PP_Prices_BlockReady(blk) = True
    End Sub

    ''' <summary>
    ''' This is the same extraction as block 26, only with the block number 27. It reads
    ''' ProcStrings(26), appends to PriceArr(26) and signals through PP_Prices_BlockReady(27).
    ''' </summary>
    Public Sub C32_ExtractPrices_Block27()
        ' This constant is the only thing that separates this routine from block 26. Each array
        ' index is derived from it.
        Dim blk As Integer = 27
        PP_Prices_BlockReady(blk) = False
        Dim tmpStr As String = ProcStrings(blk - 1)
        If IsNothing(tmpStr) Then
            PP_Prices_BlockReady(blk) = True
            Exit Sub
        End If

        If tmpStr.Contains("id64") Then
            ' A single trailing comma is dropped so the text deserializes as one object.
            If Strings.Right(tmpStr, 1) = "," Then
                tmpStr = Strings.Left(tmpStr, Len(tmpStr) - 1)
            End If

            JsonObject = JsonConvert.DeserializeObject(Of Object)(tmpStr)

            Dim bodies = JsonObject("bodies")
            Dim stations = JsonObject("stations")
            For Each stn In stations
                Dim datStr As String = ""
                Dim tmpSystem As String = GetSystem("type"":", "", stn.ToString, False, "")
                ' Carrier stations are excluded in the same way as in block 26.
                If Not IsNothing(tmpSystem) AndAlso Not tmpSystem.Contains("Carrier") Then 'Carriers are skipped
                    Dim mkt = stn("market")
                    If Not IsNothing(mkt) Then
                        Dim stnID As Long = GetSystem("""id", 0L, stn.ToString, False, "")
                        Dim lastUpdated As String = mkt("updateTime")
                        Dim convDate As Date = ConvertDate(Replace(GetSystem("updateTime", Now, mkt.ToString, False, ""), """", ""))
                        Dim commodities As String = GetSystem("commodities", "", mkt.ToString, True, "],")
                        Dim comA() = commodities.Split("}")
                        If Not IsNothing(comA) Then
                            Dim commoditiesStr As String = ""
                            For Each commodity In comA
                                Dim buyComd As Long = GetSystem("commodityId", 0L, commodity, False, "")
                                Dim buyPrice As Integer = GetSystem("buyPrice", 0, commodity, False, "")
                                Dim sellPrice As Integer = GetSystem("sellPrice", 0, commodity & ",", False, "")
                                Dim supply As Integer = GetSystem("supply", 0, commodity, False, "")
                                ' Only fragments with a positive commodity id become entries.
                                If buyComd > 0 Then
                                    If commoditiesStr <> "" Then commoditiesStr = commoditiesStr & ";"
                                    commoditiesStr = commoditiesStr & buyComd & "," & buyPrice & "," & sellPrice & "," & supply
                                End If
                            Next

                            If commoditiesStr <> "" Then
                                Dim dblLastUpd As Double = convDate.ToOADate
                                ' The record format is identical to block 26: id, then
                                ' semicolon-separated commodity fields, then the date as an OLE
                                ' Automation day number.
                                datStr = stnID & ":" & commoditiesStr & ":" & dblLastUpd
                            End If
                        End If
                    End If
                End If


                If datStr <> "" Then PriceArr(blk - 1).Add(datStr)
            Next

            ' The body-level stations go through the same steps as the system-level ones above.
            For Each body In bodies
                Dim stations1 = body("stations")
                For Each stn In stations1
                    Dim datStr As String = ""
                    Dim tmpSystem As String = GetSystem("type"":", "", stn.ToString, False, "")
                    If Not IsNothing(tmpSystem) AndAlso Not tmpSystem.Contains("Carrier") Then 'Carriers are skipped
                        Dim mkt = stn("market")
                        If Not IsNothing(mkt) Then
                            Dim stnID As Long = GetSystem("""id", 0L, stn.ToString, False, "")
                            Dim lastUpdated As String = mkt("updateTime")
                            Dim convDate As Date = ConvertDate(Replace(GetSystem("updateTime", Now, mkt.ToString, False, ""), """", ""))
                            Dim commodities As String = GetSystem("commodities", "", mkt.ToString, True, "],")
                            Dim comA() = commodities.Split("}")
                            If Not IsNothing(comA) Then
                                Dim commoditiesStr As String = ""
                                For Each commodity In comA
                                    Dim buyComd As Long = GetSystem("commodityId", 0L, commodity, False, "")
                                    Dim buyPrice As Integer = GetSystem("buyPrice", 0, commodity, False, "")
                                    Dim sellPrice As Integer = GetSystem("sellPrice", 0, commodity & ",", False, "")
                                    Dim supply As Integer = GetSystem("supply", 0, commodity, False, "")
                                    If buyComd > 0 Then
                                        If commoditiesStr <> "" Then commoditiesStr = commoditiesStr & ";"
                                        commoditiesStr = commoditiesStr & buyComd & "," & buyPrice & "," & sellPrice & "," & supply
                                    End If
                                Next

                                If commoditiesStr <> "" Then
                                    Dim dblLastUpd As Double = convDate.ToOADate
                                    datStr = stnID & ":" & commoditiesStr & ":" & dblLastUpd
                                End If
                            End If
                        End If
                    End If


                    ' Records from bodies go into the same PriceArr(26) list, after the
                    ' system-level stations.
                    If datStr <> "" Then PriceArr(blk - 1).Add(datStr)
                Next
            Next

        End If

        ' Ready is signalled only after both station passes have finished.
        PP_Prices_BlockReady(blk) = True
    End Sub
End Module
