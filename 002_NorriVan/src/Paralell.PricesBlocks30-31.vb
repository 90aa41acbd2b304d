' Turns one pre-split JSON text per block into compact market lines for each station that has a
' market. Each block method reads ProcStrings(bl - 1) and appends lines to PriceArr(bl - 1), so
' blocks 30 and 31 can run side by side without sharing input or output lists. Each raises
' PP_Prices_BlockReady(bl) when it finishes, even when there is nothing to parse. Both write the
' module-level JsonObject, which afterwards holds whichever block parsed last. Stations are taken
' from the system's own station list and then from every body's station list, using the same
' extraction steps.
Imports System.Math
Imports Newtonsoft.Json

Partial Module Paralell
    ''' <summary>
    ''' Handles block 30 and is the same as Block31 apart from the value of bl; a change to the
    ''' parsing must be made in both.
    ''' </summary>
    Public Sub C32_ExtractPrices_Block30()
        Dim bl As Integer = 30
        ' The flag is cleared first so anything polling it sees the block as busy until the last
        ' line sets it back.
        PP_Prices_BlockReady(bl) = False
        Dim st As String = ProcStrings(bl - 1)
        ' An empty slot still counts as finished; without this early True a waiter on this flag
        ' would never be released.
        If IsNothing(st) Then
            PP_Prices_BlockReady(bl) = True
            Exit Sub
        End If
        ' Text without an "id64" key is ignored, but the flag is still set at the end.
        If st.Contains("id64") Then
            ' remove last comma from json
            If Right(st, 1) = "," Then st = Left(st, Len(st) - 1)
            ' This is assigned to a shared field rather than a local, so another block parsing at
            ' the same time can replace it.
            JsonObject = JsonConvert.DeserializeObject(Of Object)(st)
            Dim bods = JsonObject("bodies")
            Dim stats = JsonObject("stations")
            ' First pass covers the stations listed directly under the system.
            For Each s In stats
                '"type": "Ocellus Ring",
                Dim newline As String = ""
                Dim systype As String = GetSystem("type"":", "", s.ToString, False, "")
                ' Stations with no type, or whose type text contains "Carrier", are skipped and
                ' produce no line.
                If Not IsNothing(systype) AndAlso Not systype.Contains("Carrier") Then
                    Dim market As Object = s("market")
                    If Not IsNothing(market) Then
                        Dim stationid As Long = CLng(GetSystem("""id", 0L, s.ToString, False, ""))
                        Dim timet As String = market("updateTime")
                        ' Quotes are stripped from the extracted update time before ConvertDate
                        ' turns it into a Date; Now is passed as the default value.
                        Dim updatetime As Date = ConvertDate(Replace(GetSystem("updateTime", Now, market.ToString, False, ""), """", ""))
                        Dim goods As String = GetSystem("commodities", "", market.ToString, True, "],")
                        ' The commodities text is cut at each closing brace, giving roughly one
                        ' piece per commodity object.
                        Dim splt As String() = goods.Split("}")
                        If Not IsNothing(splt) Then
                            Dim commod As String = ""
                            For Each com As Object In splt
                                Dim commodity As Long = CLng(GetSystem("commodityId", 0L, com, False, ""))
                                Dim buy As Integer = CInt(GetSystem("buyPrice", 0, com, False, ""))
                                Dim sell As Integer = CInt(GetSystem("sellPrice", 0, com & ",", False, ""))
                                Dim supply As Integer = CInt(GetSystem("supply", 0, com, False, ""))
                                ' Pieces whose commodityId comes out as 0 are dropped, which
                                ' discards fragments left between or after the objects.
                                If commodity > 0 Then
                                    If commod <> "" Then commod &= ";"
                                    ' Commodities are joined by ";" and their fields by ","; for
                                    ' example, id 128049152 with buy 0, sell 512 and supply 1000
                                    ' adds "128049152,0,512,1000".
                                    commod &= commodity & "," & buy & "," & sell & "," & supply
                                End If
                            Next
                            ' A market with no usable commodity yields no line at all, not an
                            ' empty record.
                            If commod <> "" Then
                                Dim oadate As Double = updatetime.ToOADate
                                ' The final line is "stationid:commodities:time", e.g.
                                ' "3228342528:128049152,0,512,1000:45000.5", where the time is an
                                ' OLE Automation day count and .5 means noon.
                                newline = stationid & ":" & commod & ":" & oadate
                            End If
                        End If
                    End If
                End If
                If newline <> "" Then
                    PriceArr(bl - 1).Add(newline)
                End If
            Next
            ' Second pass repeats the same steps for stations attached to each body.
            For Each b In bods
                Dim stat = b("stations")
                For Each s In stat
                    '"type": "Ocellus Ring",
                    Dim newline As String = ""
                    ' Type is read from the station's text form, so the same Carrier rule applies
                    ' to body stations.
                    Dim systype As String = GetSystem("type"":", "", s.ToString, False, "")
                    If Not IsNothing(systype) AndAlso Not systype.Contains("Carrier") Then
                        Dim market As Object = s("market")
                        If Not IsNothing(market) Then
                            Dim stationid As Long = CLng(GetSystem("""id", 0L, s.ToString, False, ""))
                            Dim timet As String = market("updateTime")
                            Dim updatetime As Date = ConvertDate(Replace(GetSystem("updateTime", Now, market.ToString, False, ""), """", ""))
                            Dim goods As String = GetSystem("commodities", "", market.ToString, True, "],")
                            Dim splt As String() = goods.Split("}")
                            If Not IsNothing(splt) Then
                                Dim commod As String = ""
                                For Each com As Object In splt
                                    Dim commodity As Long = CLng(GetSystem("commodityId", 0L, com, False, ""))
                                    Dim buy As Integer = CInt(GetSystem("buyPrice", 0, com, False, ""))
                                    Dim sell As Integer = CInt(GetSystem("sellPrice", 0, com & ",", False, ""))
                                    Dim supply As Integer = CInt(GetSystem("supply", 0, com, False, ""))
                                    If commodity > 0 Then
                                        If commod <> "" Then commod &= ";"
                                        commod &= commodity & "," & buy & "," & sell & "," & supply
                                    End If
                                Next
                                If commod <> "" Then
                                    Dim oadate As Double = updatetime.ToOADate
                                    ' The line format matches the first pass, so readers of
                                    ' PriceArr cannot tell which list a station came from.
                                    newline = stationid & ":" & commod & ":" & oadate
                                End If
                            End If
                        End If
                    End If
                    If newline <> "" Then
                        PriceArr(bl - 1).Add(newline)
                    End If
                Next
            Next
        End If
        ' Set only after both passes, so a True flag means this block's lines in PriceArr are
        ' complete.
        PP_Prices_BlockReady(bl) = True
    End Sub
    ''' <summary>
    ''' Handles block 31 with the same steps as Block30, reading ProcStrings(30) and writing
    ''' PriceArr(30) while flagging index 31.
    ''' </summary>
    Public Sub C32_ExtractPrices_Block31()
        Dim bl As Integer = 31
        PP_Prices_BlockReady(bl) = False
        Dim st As String = ProcStrings(bl - 1)
        ' As in block 30, a missing slot is reported finished at once so waiters are not held.
        If IsNothing(st) Then
            PP_Prices_BlockReady(bl) = True
            Exit Sub
        End If
        If st.Contains("id64") Then
            ' remove last comma from json
            If Right(st, 1) = "," Then st = Left(st, Len(st) - 1)
            ' Overwrites the same shared JsonObject that block 30 uses; only the local references
            ' taken just below are used for this block's work.
            JsonObject = JsonConvert.DeserializeObject(Of Object)(st)
            Dim bods = JsonObject("bodies")
            Dim stats = JsonObject("stations")
            For Each s In stats
                '"type": "Ocellus Ring",
                Dim newline As String = ""
                Dim systype As String = GetSystem("type"":", "", s.ToString, False, "")
                If Not IsNothing(systype) AndAlso Not systype.Contains("Carrier") Then
                    Dim market As Object = s("market")
                    If Not IsNothing(market) Then
                        Dim stationid As Long = CLng(GetSystem("""id", 0L, s.ToString, False, ""))
                        Dim timet As String = market("updateTime")
                        Dim updatetime As Date = ConvertDate(Replace(GetSystem("updateTime", Now, market.ToString, False, ""), """", ""))
                        Dim goods As String = GetSystem("commodities", "", market.ToString, True, "],")
                        ' Splitting on "}" gives one more piece than there are closing braces; the
                        ' extra tail is removed by the commodityId test.
                        Dim splt As String() = goods.Split("}")
                        If Not IsNothing(splt) Then
                            Dim commod As String = ""
                            For Each com As Object In splt
                                Dim commodity As Long = CLng(GetSystem("commodityId", 0L, com, False, ""))
                                Dim buy As Integer = CInt(GetSystem("buyPrice", 0, com, False, ""))
                                Dim sell As Integer = CInt(GetSystem("sellPrice", 0, com & ",", False, ""))
                                Dim supply As Integer = CInt(GetSystem("supply", 0, com, False, ""))
                                If commodity > 0 Then
                                    If commod <> "" Then commod &= ";"
                                    commod &= commodity & "," & buy & "," & sell & "," & supply
                                End If
                            Next
                            If commod <> "" Then
                                Dim oadate As Double = updatetime.ToOADate
                                ' Station id, commodity list and update time are again joined with
                                ' ":", so the commodity list itself must not contain that
                                ' character.
                                newline = stationid & ":" & commod & ":" & oadate
                            End If
                        End If
                    End If
                End If
                If newline <> "" Then
                    PriceArr(bl - 1).Add(newline)
                End If
            Next
            ' Body stations for block 31 are handled exactly as in block 30.
            For Each b In bods
                Dim stat = b("stations")
                For Each s In stat
                    '"type": "Ocellus Ring",
                    Dim newline As String = ""
                    Dim systype As String = GetSystem("type"":", "", s.ToString, False, "")
                    If Not IsNothing(systype) AndAlso Not systype.Contains("Carrier") Then
                        Dim market As Object = s("market")
                        If Not IsNothing(market) Then
                            Dim stationid As Long = CLng(GetSystem("""id", 0L, s.ToString, False, ""))
                            Dim timet As String = market("updateTime")
                            Dim updatetime As Date = ConvertDate(Replace(GetSystem("updateTime", Now, market.ToString, False, ""), """", ""))
                            Dim goods As String = GetSystem("commodities", "", market.ToString, True, "],")
                            Dim splt As String() = goods.Split("}")
                            If Not IsNothing(splt) Then
                                Dim commod As String = ""
                                For Each com As Object In splt
                                    Dim commodity As Long = CLng(GetSystem("commodityId", 0L, com, False, ""))
                                    Dim buy As Integer = CInt(GetSystem("buyPrice", 0, com, False, ""))
                                    Dim sell As Integer = CInt(GetSystem("sellPrice", 0, com & ",", False, ""))
                                    Dim supply As Integer = CInt(GetSystem("supply", 0, com, False, ""))
                                    If commodity > 0 Then
                                        If commod <> "" Then commod &= ";"
                                        commod &= commodity & "," & buy & "," & sell & "," & supply
                                    End If
                                Next
                                If commod <> "" Then
                                    Dim oadate As Double = updatetime.ToOADate
                                    ' Lines for body stations are appended after all top-level
                                    ' station lines of the same block.
                                    newline = stationid & ":" & commod & ":" & oadate
                                End If
                            End If
                        End If
                    End If
                    If newline <> "" Then
                        PriceArr(bl - 1).Add(newline)
                    End If
                Next
            Next
        End If
        ' Marks block 31 finished; this is reached both after parsing and when the text lacks
        ' "id64".
        PP_Prices_BlockReady(bl) = True
    End Sub
End Module
