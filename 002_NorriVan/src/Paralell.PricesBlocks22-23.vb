' Turns one JSON system record into compact market price lines, one per station market. Each
' routine works on one fixed block number. It clears its flag in PP_Prices_BlockReady, reads the
' text from ProcStrings at the block number minus one, and parses it into the module-level
' JsonObject. It then walks the system-level stations, followed by the stations under each body,
' and appends a line to PriceArr at that same zero-based slot for each non-carrier station that
' has at least one kept commodity. The flag is raised again when the block finishes, including
' when the input slot is empty, so code watching the flags can tell when a block's lines are
' final.
Imports Newtonsoft.Json
Imports System.Data.SQLite
Imports Microsoft.Win32
Partial Module Paralell

#Region "FINETUNE PP FUNCTIONS"

    ''' <summary>
    ''' Block 22 reads ProcStrings(21), writes PriceArr(21) and signals through
    ''' PP_Prices_BlockReady(22). The flag array is indexed by block number, while the string and
    ''' price arrays are zero-based.
    ''' </summary>
    Sub C32_ExtractPrices_Block22()

        Dim iBlock As Integer = 22
        ' Cleared first, so the block reads as busy until every line has been appended.
        PP_Prices_BlockReady(iBlock) = False

        Dim sSystem As String = ProcStrings(iBlock - 1)
        ' An empty slot has no work, but the flag must still be raised or the block would look
        ' unfinished.
        If IsNothing(sSystem) Then PP_Prices_BlockReady(iBlock) = True : Exit Sub


        ' Only text containing id64 is parsed. Any other text produces no lines but still ends
        ' with the flag raised.
        If sSystem.Contains("id64") Then
            ' A trailing comma is trimmed so the text deserializes as a single JSON object.
            If Right(sSystem, 1) = "," Then
                sSystem = Left(sSystem, Len(sSystem) - 1)
            End If
            ' JsonObject is module-level state assigned by both block routines, not a local.
            JsonObject = JsonConvert.DeserializeObject(Of Object)(sSystem)
            Dim jsonBodies = JsonObject("bodies")
            Dim jsonStations = JsonObject("stations")
            Dim sPriceLine As String
            ' System-level stations are handled here; stations listed under bodies are handled by
            ' the second loop below.
            For Each objStation As Object In jsonStations
                ' Reset for each station so a skipped station never re-adds the previous station's
                ' line.
                sPriceLine = ""
                ' The type is found by a text search on the station's JSON rather than by
                ' indexing. When nothing is found, or the type contains Carrier, the station
                ' yields no line.
                Dim stationtype As String = GetSystem("type"":", "", objStation.ToString)
                If Not IsNothing(stationtype) AndAlso Not stationtype.Contains("Carrier") Then
                    Dim marketCans = objStation("market")
                    ' Stations without a market key give no line.
                    If Not IsNothing(marketCans) Then
                        ' The market id comes from a text search for a key starting with "id on
                        ' the station text, with 0 as the fallback passed in.
                        Dim marketID As Long = CLng(GetSystem("""id", 0L, objStation.ToString))
                        Dim lastUpdate As String = marketCans("updateTime")
                        ' The update time is searched as text, with the current time as the
                        ' fallback, and its quote marks are stripped before ConvertDate parses it.
                        Dim lastDate As Date = ConvertDate(Replace(GetSystem("updateTime", Now, marketCans.ToString), """", ""))
                        Dim commoditycans As String = GetSystem("commodities", "", marketCans.ToString, True, "],")
                        ' The commodities text is split on closing braces so each piece holds the
                        ' fields of one commodity. Pieces without a commodityId fall back to 0 and
                        ' are dropped by the id test below.
                        Dim aCommodities() As String = commoditycans.Split("}"c)
                        If Not IsNothing(aCommodities) Then
                            Dim sCommodities As String = ""
                            For Each jCommodity As Object In aCommodities
                                Dim commID As Long = CLng(GetSystem("commodityId", 0L, jCommodity))
                                Dim buy As Integer = CInt(GetSystem("buyPrice", 0, jCommodity))
                                Dim sell As Integer = CInt(GetSystem("sellPrice", 0, jCommodity & ","))
                                Dim supply As Integer = CInt(GetSystem("supply", 0, jCommodity))
                                ' Only commodities with a positive id are kept; buy, sell and
                                ' supply fall back to 0 when absent.
                                If commID > 0 Then
                                    If sCommodities <> "" Then sCommodities &= ";"
                                    ' Kept commodities are joined with semicolons, each entry
                                    ' being four comma-separated numbers: id, buy, sell, supply.
                                    sCommodities &= CStr(commID) & "," & CStr(buy) & "," & CStr(sell) & "," & CStr(supply)
                                End If
                            Next
                            ' A market with no kept commodities produces no line.
                            If sCommodities <> "" Then
                                Dim ndate As Double = lastDate.ToOADate
                                ' The line format is marketID:commodities:OADate. For example,
                                ' market 128 with commodity 42 (buy 100, sell 90, supply 5) and
                                ' commodity 7 (buy 0, sell 250, supply 0), at OADate 45000.5,
                                ' gives 128:42,100,90,5;7,0,250,0:45000.5, where the fraction is
                                ' the time of day.
                                sPriceLine = marketID & ":" & sCommodities & ":" & CStr(ndate)
                            End If

                        End If
                    End If
                End If
                ' Lines for system-level stations are appended before any body station lines, all
                ' into the same slot.
                If sPriceLine <> "" Then PriceArr(iBlock - 1).Add(sPriceLine)
            Next


            ' The same extraction is repeated for the stations nested inside each body.
            For Each jBody As Object In jsonBodies
                Dim jsonBodyStations = jBody("stations")

                For Each objStation As Object In jsonBodyStations
                    ' Reset for each station so a skipped station never re-adds the previous
                    ' station's line.
                    Dim sBodyPriceLine As String = ""
                    Dim stationtype As String = GetSystem("type"":", "", objStation.ToString)
                    ' Carrier stations and stations with no type found are skipped here too.
                    If Not IsNothing(stationtype) AndAlso Not stationtype.Contains("Carrier") Then
                        Dim marketCans = objStation("market")
                        If Not IsNothing(marketCans) Then
                            Dim marketID As Long = CLng(GetSystem("""id", 0L, objStation.ToString))
                            Dim lastUpdate As String = marketCans("updateTime")
                            Dim lastDate As Date = ConvertDate(Replace(GetSystem("updateTime", Now, marketCans.ToString), """", ""))
                            Dim commoditycans As String = GetSystem("commodities", "", marketCans.ToString, True, "],")
                            Dim aCommodities() As String = commoditycans.Split("}"c)
                            If Not IsNothing(aCommodities) Then
                                Dim sCommodities As String = ""
                                For Each jCommodity As Object In aCommodities
                                    Dim commID As Long = CLng(GetSystem("commodityId", 0L, jCommodity))
                                    Dim buy As Integer = CInt(GetSystem("buyPrice", 0, jCommodity))
                                    Dim sell As Integer = CInt(GetSystem("sellPrice", 0, jCommodity & ","))
                                    Dim supply As Integer = CInt(GetSystem("supply", 0, jCommodity))
                                    If commID > 0 Then
                                        If sCommodities <> "" Then sCommodities &= ";"
                                        sCommodities &= CStr(commID) & "," & CStr(buy) & "," & CStr(sell) & "," & CStr(supply)
                                    End If
                                Next
                                If sCommodities <> "" Then
                                    Dim ndate As Double = lastDate.ToOADate
                                    ' Built in the same marketID:commodities:OADate format as the
                                    ' system-level lines.
                                    sBodyPriceLine = marketID & ":" & sCommodities & ":" & CStr(ndate)
                                End If

                            End If


                        End If

                    End If
                    ' Body station lines go into the same PriceArr slot as the system-level ones.
                    If sBodyPriceLine <> "" Then PriceArr(iBlock - 1).Add(sBodyPriceLine)
                Next
            Next
        End If
        ' Raised only after both loops have appended every line for this block.
        PP_Prices_BlockReady(iBlock) = True

    End Sub
    ''' <summary>
    ''' Identical to block 22, except that it uses ProcStrings(22), PriceArr(22) and
    ''' PP_Prices_BlockReady(23).
    ''' </summary>
    Sub C32_ExtractPrices_Block23()

        Dim iBlock As Integer = 23
        ' Cleared first, so block 23 reads as busy until its lines are complete.
        PP_Prices_BlockReady(iBlock) = False

        Dim sSystem As String = ProcStrings(iBlock - 1)
        ' An empty slot still raises the flag so the block does not look unfinished.
        If IsNothing(sSystem) Then PP_Prices_BlockReady(iBlock) = True : Exit Sub


        If sSystem.Contains("id64") Then
            If Right(sSystem, 1) = "," Then
                sSystem = Left(sSystem, Len(sSystem) - 1)
            End If
            ' Assigns the same module-level JsonObject that block 22 assigns.
            JsonObject = JsonConvert.DeserializeObject(Of Object)(sSystem)
            Dim jsonBodies = JsonObject("bodies")
            Dim jsonStations = JsonObject("stations")
            Dim sPriceLine As String
            ' System-level stations first; body stations follow in the loop further down.
            For Each objStation As Object In jsonStations
                sPriceLine = ""
                Dim stationtype As String = GetSystem("type"":", "", objStation.ToString)
                If Not IsNothing(stationtype) AndAlso Not stationtype.Contains("Carrier") Then
                    Dim marketCans = objStation("market")
                    If Not IsNothing(marketCans) Then
                        Dim marketID As Long = CLng(GetSystem("""id", 0L, objStation.ToString))
                        Dim lastUpdate As String = marketCans("updateTime")
                        Dim lastDate As Date = ConvertDate(Replace(GetSystem("updateTime", Now, marketCans.ToString), """", ""))
                        Dim commoditycans As String = GetSystem("commodities", "", marketCans.ToString, True, "],")
                        Dim aCommodities() As String = commoditycans.Split("}"c)
                        If Not IsNothing(aCommodities) Then
                            Dim sCommodities As String = ""
                            For Each jCommodity As Object In aCommodities
                                ' Only pieces that yield a positive commodity id are kept; the
                                ' other fields fall back to 0.
                                Dim commID As Long = CLng(GetSystem("commodityId", 0L, jCommodity))
                                Dim buy As Integer = CInt(GetSystem("buyPrice", 0, jCommodity))
                                Dim sell As Integer = CInt(GetSystem("sellPrice", 0, jCommodity & ","))
                                Dim supply As Integer = CInt(GetSystem("supply", 0, jCommodity))
                                If commID > 0 Then
                                    If sCommodities <> "" Then sCommodities &= ";"
                                    sCommodities &= CStr(commID) & "," & CStr(buy) & "," & CStr(sell) & "," & CStr(supply)
                                End If
                            Next
                            If sCommodities <> "" Then
                                Dim ndate As Double = lastDate.ToOADate
                                ' Same line format as block 22:
                                ' marketID:id,buy,sell,supply;...:OADate.
                                sPriceLine = marketID & ":" & sCommodities & ":" & CStr(ndate)
                            End If

                        End If
                    End If
                End If
                ' Appended to PriceArr(22), the zero-based slot for block 23.
                If sPriceLine <> "" Then PriceArr(iBlock - 1).Add(sPriceLine)
            Next


            ' Stations nested under bodies go through the same extraction.
            For Each jBody As Object In jsonBodies
                Dim jsonBodyStations = jBody("stations")

                For Each objStation As Object In jsonBodyStations
                    ' Reset for each station so a skipped station adds nothing.
                    Dim sBodyPriceLine As String = ""
                    Dim stationtype As String = GetSystem("type"":", "", objStation.ToString)
                    If Not IsNothing(stationtype) AndAlso Not stationtype.Contains("Carrier") Then
                        Dim marketCans = objStation("market")
                        If Not IsNothing(marketCans) Then
                            Dim marketID As Long = CLng(GetSystem("""id", 0L, objStation.ToString))
                            Dim lastUpdate As String = marketCans("updateTime")
                            Dim lastDate As Date = ConvertDate(Replace(GetSystem("updateTime", Now, marketCans.ToString), """", ""))
                            Dim commoditycans As String = GetSystem("commodities", "", marketCans.ToString, True, "],")
                            Dim aCommodities() As String = commoditycans.Split("}"c)
                            If Not IsNothing(aCommodities) Then
                                Dim sCommodities As String = ""
                                For Each jCommodity As Object In aCommodities
                                    Dim commID As Long = CLng(GetSystem("commodityId", 0L, jCommodity))
                                    Dim buy As Integer = CInt(GetSystem("buyPrice", 0, jCommodity))
                                    Dim sell As Integer = CInt(GetSystem("sellPrice", 0, jCommodity & ","))
                                    Dim supply As Integer = CInt(GetSystem("supply", 0, jCommodity))
                                    If commID > 0 Then
                                        If sCommodities <> "" Then sCommodities &= ";"
                                        sCommodities &= CStr(commID) & "," & CStr(buy) & "," & CStr(sell) & "," & CStr(supply)
                                    End If
                                Next
                                If sCommodities <> "" Then
                                    Dim ndate As Double = lastDate.ToOADate
                                    sBodyPriceLine = marketID & ":" & sCommodities & ":" & CStr(ndate)
                                End If

                            End If


                        End If

                    End If
                    ' Body station lines share the same slot as the system-level lines.
                    If sBodyPriceLine <> "" Then PriceArr(iBlock - 1).Add(sBodyPriceLine)
                Next
            Next
        End If
        ' Raised only after both loops finish, marking block 23's lines as final.
        PP_Prices_BlockReady(iBlock) = True

    End Sub
#End Region

End Module
