' Turns one chunk of system JSON text into compact price records. Block2 and Block3 do the same
' work on different slots of shared module arrays. Each sub reads its input from ProcStrings at
' index blocknumber - 1 and parses it only if the text mentions id64. It then walks the system's
' own station list, followed by the station list under every body. For each non-carrier station
' that has a market and at least one commodity with a positive id, it appends one record of the
' form id:entries:date to PriceArr at that same index. PP_Prices_BlockReady at index blocknumber
' is cleared on entry and set again on both return paths, so a caller can tell when this block's
' output is complete.
Imports Newtonsoft.Json

Partial Module Paralell
    ''' <summary>
    ''' With blocknumber 2 the input is ProcStrings(1), the output list is PriceArr(1) and the flag
    ''' is PP_Prices_BlockReady(2), so the flag array is indexed one higher than the other two.
    ''' </summary>
    Sub C32_ExtractPrices_Block2()
            Dim blocknumber As Integer = 2
            PP_Prices_BlockReady(blocknumber) = False
            Dim Chunk32 As String = ProcStrings(blocknumber - 1)
        ' A missing chunk still sets the ready flag before leaving, so anything waiting on this
        ' block is released with no records added.
        If IsNothing(Chunk32) Then
            PP_Prices_BlockReady(blocknumber) = True
            Exit Sub
        End If

            ' A chunk without id64 is not parsed at all; control falls through to the final flag
            ' assignment and PriceArr gets nothing.
            If Chunk32.Contains("id64") Then 'this is a "populated system" 
                ' A chunk such as {...}, loses its last comma, so the text ends at the closing
                ' brace and is read as one complete object rather than an object followed by extra
                ' content.
                If Strings.Right(Chunk32, 1) = "," Then Chunk32 = Strings.Left(Chunk32, Len(Chunk32) - 1)
                ' The parsed result is stored in JsonObject, which is declared outside this sub,
                ' and is indexed late-bound by key below.
                JsonObject = JsonConvert.DeserializeObject(Of Object)(Chunk32)
                Dim BODIES = JsonObject("bodies")
                Dim STATIONS = JsonObject("stations")

                ' First pass: stations listed directly on the system object.
                For Each item In STATIONS
                    Dim tmp_write As String = ""
                    Dim Bodytype = GetSystem("type"":", "", item.ToString, False, "")
                    If Not IsNothing(Bodytype) Then
                        ' Any station whose type text contains Carrier is skipped, so those
                        ' markets never reach PriceArr.
                        If Not Bodytype.Contains("Carrier") Then
                            Dim MARKET = item("market")
                            If Not (IsNothing(MARKET)) Then
                                ' The id read from the station text becomes the first field of the
                                ' record.
                                Dim BodyID As Long = GetSystem($"""id", 0, item.ToString, False, "") 'actually marketid 
                                Dim TIMESTAMP As String = MARKET("updateTime")
                                ' The updateTime text has its double quotes removed before
                                ' ConvertDate; the resulting date is stored in the record as a
                                ' number, not as text.
                                Dim dtime As Date = ConvertDate(Replace(GetSystem("updateTime", Now, MARKET.ToString, False, ""), """", ""))
                                Dim COMMODITIES As String = GetSystem("commodities", "", MARKET.ToString, True, "],")
                                ' Splitting on } gives one piece per commodity object, each
                                ' without its closing brace, plus whatever text follows the last
                                ' brace.
                                Dim CommArr As String() = COMMODITIES.Split("}")
                                If Not (IsNothing(CommArr)) Then
                                    Dim write_me As String = ""
                                    For Each entry As Object In CommArr
                                        ' A piece that does not yield a positive commodityId, such
                                        ' as the leftover text after the final brace, is dropped
                                        ' by the id64 > 0 test below.
                                        Dim id64 As Long = GetSystem($"commodityId", 0, entry, False, "")
                                        Dim Buy As Integer = GetSystem($"buyPrice", 0, entry, False, "")
                                        ' Only sellPrice is searched in the piece with a comma
                                        ' appended; the split removed the closing brace, so this
                                        ' puts a delimiter after a value that sat last in the
                                        ' object.
                                        Dim Sell As Integer = GetSystem($"sellPrice", 0, entry & ",", False, "")
                                        Dim Supply As Integer = GetSystem($"supply", 0, entry, False, "")
                                        If id64 > 0 Then
                                            If write_me <> "" Then write_me &= ";"
                                            ' Example: commodityId 5, buyPrice 120, sellPrice 100
                                            ' and supply 40 give 5,120,100,40, and a second entry
                                            ' is joined with a semicolon, as in
                                            ' 5,120,100,40;7,0,310,0.
                                            write_me &= id64 & "," & Buy & "," & Sell & "," & Supply
                                        End If
                                    Next
                                    If write_me <> "" Then
                                        ' ToOADate returns whole days as the integer part and the
                                        ' time of day as the fraction, so noon on day 45000
                                        ' becomes 45000.5.
                                        Dim Olddate As Double = dtime.ToOADate

                                        ' Example record: 3228:5,120,100,40;7,0,310,0:45000.5,
                                        ' where colons separate the three fields and the entries
                                        ' inside use only commas and semicolons.
                                        tmp_write = BodyID & ":" & write_me & ":" & Olddate
                                    End If
                                End If
                            End If

                        End If
                    End If

                    ' Each qualifying station adds at most one record; a station with no usable
                    ' commodity leaves tmp_write empty and adds nothing.
                    If tmp_write <> "" Then PriceArr(blocknumber - 1).Add(tmp_write)

                Next

                ' Second pass: stations nested under each body, reusing the STATIONS variable; the
                ' checks and the record format match the first pass.
                For Each BODY In BODIES
                    STATIONS = BODY("stations")
                    For Each station In STATIONS
                        Dim tmp_write As String = ""

                        ' Same Carrier exclusion as the system-level pass.
                        Dim Bodytype = GetSystem("type"":", "", station.ToString, False, "")
                        If Not IsNothing(Bodytype) Then
                            If Not Bodytype.Contains("Carrier") Then
                                Dim MARKET = station("market")
                                If Not (IsNothing(MARKET)) Then
                                    Dim BodyID As Long = GetSystem($"""id", 0, station.ToString, False, "") 'actually marketid 
                                    Dim TIMESTAMP As String = MARKET("updateTime")
                                    Dim dtime As Date = ConvertDate(Replace(GetSystem("updateTime", Now, MARKET.ToString, False, ""), """", ""))
                                    Dim COMMODITIES As String = GetSystem("commodities", "", MARKET.ToString, True, "],")
                                    ' As in the first pass, each piece is one commodity object
                                    ' without its closing brace.
                                    Dim CommArr As String() = COMMODITIES.Split("}")
                                    If Not (IsNothing(CommArr)) Then
                                        Dim write_me As String = ""
                                        For Each entry As Object In CommArr
                                            Dim id64 As Long = GetSystem($"commodityId", 0, entry, False, "")
                                            Dim Buy As Integer = GetSystem($"buyPrice", 0, entry, False, "")
                                            Dim Sell As Integer = GetSystem($"sellPrice", 0, entry & ",", False, "")
                                            Dim Supply As Integer = GetSystem($"supply", 0, entry, False, "")
                                            If id64 > 0 Then
                                                If write_me <> "" Then write_me &= ";"
                                                write_me &= id64 & "," & Buy & "," & Sell & "," & Supply
                                            End If
                                        Next
                                        If write_me <> "" Then
                                            Dim Olddate As Double = dtime.ToOADate

                                            ' Same id:entries:date layout as the first pass, so
                                            ' readers of PriceArr need not tell the two sources
                                            ' apart.
                                            tmp_write = BodyID & ":" & write_me & ":" & Olddate
                                        End If
                                    End If
                                End If

                            End If
                        End If
                        ' Both passes add to the same list, so system-level stations come first,
                        ' then body stations in body order.
                        If tmp_write <> "" Then PriceArr(blocknumber - 1).Add(tmp_write)
                    Next
                Next
            End If
        ' Reached after parsing or after a chunk without id64, and marks this block's PriceArr
        ' slot as final.
        PP_Prices_BlockReady(blocknumber) = True

        End Sub
    ''' <summary>
    ''' Same logic as Block2 with blocknumber 3: input ProcStrings(2), output PriceArr(2), flag
    ''' PP_Prices_BlockReady(3).
    ''' </summary>
    Sub C32_ExtractPrices_Block3()
            Dim blocknumber As Integer = 3
            PP_Prices_BlockReady(blocknumber) = False
            Dim Chunk32 As String = ProcStrings(blocknumber - 1)
        ' A null chunk releases flag 3 and leaves PriceArr(2) untouched.
        If IsNothing(Chunk32) Then
            PP_Prices_BlockReady(blocknumber) = True
            Exit Sub
        End If

            If Chunk32.Contains("id64") Then 'this is a "populated system" 
                ' A trailing comma is removed so the chunk parses as one object.
                If Strings.Right(Chunk32, 1) = "," Then Chunk32 = Strings.Left(Chunk32, Len(Chunk32) - 1)
                JsonObject = JsonConvert.DeserializeObject(Of Object)(Chunk32)
                Dim BODIES = JsonObject("bodies")
                Dim STATIONS = JsonObject("stations")

                For Each item In STATIONS
                    Dim tmp_write As String = ""
                    Dim Bodytype = GetSystem("type"":", "", item.ToString, False, "")
                    If Not IsNothing(Bodytype) Then
                        ' Stations whose type contains Carrier produce no record.
                        If Not Bodytype.Contains("Carrier") Then
                            Dim MARKET = item("market")
                            If Not (IsNothing(MARKET)) Then
                                Dim BodyID As Long = GetSystem($"""id", 0, item.ToString, False, "") 'actually marketid 
                                Dim TIMESTAMP As String = MARKET("updateTime")
                                Dim dtime As Date = ConvertDate(Replace(GetSystem("updateTime", Now, MARKET.ToString, False, ""), """", ""))
                                Dim COMMODITIES As String = GetSystem("commodities", "", MARKET.ToString, True, "],")
                                ' One piece per commodity object, plus any trailing text after the
                                ' last brace.
                                Dim CommArr As String() = COMMODITIES.Split("}")
                                If Not (IsNothing(CommArr)) Then
                                    Dim write_me As String = ""
                                    For Each entry As Object In CommArr
                                        Dim id64 As Long = GetSystem($"commodityId", 0, entry, False, "")
                                        Dim Buy As Integer = GetSystem($"buyPrice", 0, entry, False, "")
                                        ' The appended comma gives sellPrice a delimiter even when
                                        ' it was the last field before the removed brace.
                                        Dim Sell As Integer = GetSystem($"sellPrice", 0, entry & ",", False, "")
                                        Dim Supply As Integer = GetSystem($"supply", 0, entry, False, "")
                                        If id64 > 0 Then
                                            If write_me <> "" Then write_me &= ";"
                                            write_me &= id64 & "," & Buy & "," & Sell & "," & Supply
                                        End If
                                    Next
                                    If write_me <> "" Then
                                        Dim Olddate As Double = dtime.ToOADate

                                        ' For example, market 3228 with one entry at noon on day
                                        ' 45000 yields 3228:5,120,100,40:45000.5.
                                        tmp_write = BodyID & ":" & write_me & ":" & Olddate
                                    End If
                                End If
                            End If

                        End If
                    End If

                    If tmp_write <> "" Then PriceArr(blocknumber - 1).Add(tmp_write)

                Next

                For Each BODY In BODIES
                    ' The body pass repeats the station handling above for each body's own list.
                    STATIONS = BODY("stations")
                    For Each station In STATIONS
                        Dim tmp_write As String = ""

                        Dim Bodytype = GetSystem("type"":", "", station.ToString, False, "")
                        If Not IsNothing(Bodytype) Then
                            If Not Bodytype.Contains("Carrier") Then
                                Dim MARKET = station("market")
                                If Not (IsNothing(MARKET)) Then
                                    Dim BodyID As Long = GetSystem($"""id", 0, station.ToString, False, "") 'actually marketid 
                                    Dim TIMESTAMP As String = MARKET("updateTime")
                                    Dim dtime As Date = ConvertDate(Replace(GetSystem("updateTime", Now, MARKET.ToString, False, ""), """", ""))
                                    Dim COMMODITIES As String = GetSystem("commodities", "", MARKET.ToString, True, "],")
                                    Dim CommArr As String() = COMMODITIES.Split("}")
                                    If Not (IsNothing(CommArr)) Then
                                        Dim write_me As String = ""
                                        For Each entry As Object In CommArr
                                            Dim id64 As Long = GetSystem($"commodityId", 0, entry, False, "")
                                            Dim Buy As Integer = GetSystem($"buyPrice", 0, entry, False, "")
                                            Dim Sell As Integer = GetSystem($"sellPrice", 0, entry & ",", False, "")
                                            Dim Supply As Integer = GetSystem($"supply", 0, entry, False, "")
                                            If id64 > 0 Then
                                                If write_me <> "" Then write_me &= ";"
                                                write_me &= id64 & "," & Buy & "," & Sell & "," & Supply
                                            End If
                                        Next
                                        If write_me <> "" Then
                                            Dim Olddate As Double = dtime.ToOADate

                                            ' Records from body stations share the layout used for
                                            ' system-level stations.
                                            tmp_write = BodyID & ":" & write_me & ":" & Olddate
                                        End If
                                    End If
                                End If

                            End If
                        End If
                        ' At most one record per qualifying body station, added after the
                        ' system-level ones.
                        If tmp_write <> "" Then PriceArr(blocknumber - 1).Add(tmp_write)
                    Next
                Next
            End If
        ' Marks PriceArr(2) complete for whatever waits on flag 3.
        PP_Prices_BlockReady(blocknumber) = True

        End Sub
End Module
