' Turns pre-split blocks of star-system JSON text into compact price records, one routine per
' block, each working on its own slot of shared arrays. Each routine reads ProcStrings(block - 1)
' and clears PP_Prices_BlockReady(block). It then parses the JSON and walks the system-level
' stations, then the stations on each body. For each market it appends one "marketId:items:oaDate"
' string to PriceArr(block - 1), and it sets the ready flag back to True at the end, even when the
' block is Nothing or holds no "id64", so anything polling the flags sees the block as finished.
Imports System.Security.Cryptography
Imports Microsoft.VisualBasic.FileIO
Imports Newtonsoft.Json
Imports System.IO.Compression

Partial Module Paralell

#Region "C32 Extract Prices to Array"
    ''' <summary>
    ''' Handles block 4. The ready flag is indexed by the block number itself, while the string and
    ''' the list are indexed one lower, at ProcStrings(3) and PriceArr(3).
    ''' </summary>
    Public Sub C32_ExtractPrices_Block4()
        Dim block As Integer = 4

        ' Cleared first, so the flag reads False for the whole time this block is being parsed.
        Files.PP_Prices_BlockReady(block) = False
        Dim DataBlock As String = Files.ProcStrings(block - 1)
        ' A Nothing block adds no records but is still marked ready, so anything waiting on the
        ' flag does not stall.
        If IsNothing(DataBlock) Then
            Files.PP_Prices_BlockReady(block) = True
            Return
        End If

        ' Text without "id64" is not parsed; it falls through to the ready flag with nothing
        ' added.
        If DataBlock.Contains("id64") Then
            ' A trailing comma is removed, so "{...}," becomes "{...}", a single JSON object the
            ' deserializer accepts.
            If Right(DataBlock, 1) = "," Then
                DataBlock = Left(DataBlock, Len(DataBlock) - 1)
            End If
            ' Deserialized as Object, so "bodies", "stations" and "market" are looked up
            ' late-bound on the parsed tokens; the result is stored in the shared Files.JsonObject
            ' and read back from there.
            Files.JsonObject = JsonConvert.DeserializeObject(Of Object)(DataBlock)
            Dim bodies As Object = Files.JsonObject("bodies")
            Dim stations As Object = Files.JsonObject("stations")

            ' First pass: stations attached directly to the system rather than to a body.
            For Each ObjectElement As Object In stations
                Dim tmp As String = ""
                ' The station type is found by searching the station's serialized JSON text. A
                ' Nothing type or any type containing "Carrier" skips the station.
                Dim EType As String = Files.GetSystem("type"":", "", ObjectElement.ToString, False, "")
                If Not IsNothing(EType) Then
                    If Not EType.Contains("Carrier") Then
                        Dim Market As Object = ObjectElement("market")
                        ' Stations without a market entry produce no record.
                        If Not IsNothing(Market) Then
                            Dim MarketID As Long = Files.GetSystem("""id", 0, ObjectElement.ToString, False, "")
                            Dim MarketUT As String = Market("updateTime")
                            ' Quote characters are stripped from the update-time text before
                            ' ConvertDate turns it into a Date.
                            Dim UpdateTime As Date = Files.ConvertDate(Replace(Files.GetSystem("updateTime", Now, Market.ToString, False, ""), """", ""))
                            ' Commodities are taken as raw text and split on "}", so each piece
                            ' holds one commodity's fields for the text lookups below.
                            Dim Commodities As String = Files.GetSystem("commodities", "", Market.ToString, True, "],")
                            Dim FCommodities As String() = Commodities.Split("}")

                            If Not IsNothing(FCommodities) Then
                                Dim ItemsRes As String = ""
                                ' Each fragment is searched for its four fields. A fragment whose
                                ' commodityId comes out as 0 or lower is dropped by the iID > 0
                                ' check.
                                For Each CommodityID As Object In FCommodities
                                    Dim iID As Long = Files.GetSystem("commodityId", 0, CommodityID, False, "")
                                    Dim iBuy As Integer = Files.GetSystem("buyPrice", 0, CommodityID, False, "")
                                    ' Only sellPrice gets a comma appended, so the text it scans
                                    ' ends in a comma rather than at the cut left by the split.
                                    Dim iSell As Integer = Files.GetSystem("sellPrice", 0, CommodityID & ",", False, "")
                                    Dim iSupply As Integer = Files.GetSystem("supply", 0, CommodityID, False, "")
                                    If iID > 0 Then
                                        ' Items are joined with ";" and their fields with ",". For
                                        ' example, ids 5 (buy 10, sell 12, supply 300) and 7 (buy
                                        ' 0, sell 40, supply 0) give "5,10,12,300;7,0,40,0".
                                        If Not ItemsRes = "" Then ItemsRes &= ";"
                                        ItemsRes &= iID & "," & iBuy & "," & iSell & "," & iSupply
                                    End If
                                Next

                                If Not ItemsRes = "" Then
                                    ' ToOADate counts days since 30 Dec 1899 with the time of day
                                    ' as a fraction. Market 128 with the items above, updated at
                                    ' noon on day 45000, becomes
                                    ' "128:5,10,12,300;7,0,40,0:45000.5". The number is written
                                    ' with the current culture's decimal separator.
                                    Dim oaDate As Double = UpdateTime.ToOADate
                                    tmp = MarketID & ":" & ItemsRes & ":" & oaDate
                                End If
                            End If
                        End If
                    End If
                End If

                ' A market with no usable commodity leaves tmp empty and adds nothing.
                ' PriceArr(block - 1) must already hold a list, since Add is called on it
                ' directly.
                If Not tmp = "" Then Files.PriceArr(block - 1).Add(tmp)
            Next

            ' Second pass: stations belonging to each body, with the stations variable reused.
            ' Their records go after the system-level ones in the same list.
            For Each objElement As Object In bodies
                stations = objElement("stations")
                For Each ObjectElement As Object In stations
                    Dim tmp As String = ""
                    Dim EType As String = Files.GetSystem("type"":", "", ObjectElement.ToString, False, "")
                    If Not IsNothing(EType) Then
                        If Not EType.Contains("Carrier") Then
                            Dim Market As Object = ObjectElement("market")
                            If Not IsNothing(Market) Then
                                Dim MarketID As Long = Files.GetSystem("""id", 0, ObjectElement.ToString, False, "")
                                Dim MarketUT As String = Market("updateTime")
                                Dim UpdateTime As Date = Files.ConvertDate(Replace(Files.GetSystem("updateTime", Now, Market.ToString, False, ""), """", ""))
                                Dim Commodities As String = Files.GetSystem("commodities", "", Market.ToString, True, "],")
                                Dim FCommodities As String() = Commodities.Split("}")

                                If Not IsNothing(FCommodities) Then
                                    Dim ItemsRes As String = ""
                                    For Each CommodityID As Object In FCommodities
                                        Dim iID As Long = Files.GetSystem("commodityId", 0, CommodityID, False, "")
                                        Dim iBuy As Integer = Files.GetSystem("buyPrice", 0, CommodityID, False, "")
                                        Dim iSell As Integer = Files.GetSystem("sellPrice", 0, CommodityID & ",", False, "")
                                        Dim iSupply As Integer = Files.GetSystem("supply", 0, CommodityID, False, "")
                                        If iID > 0 Then
                                            If Not ItemsRes = "" Then ItemsRes &= ";"
                                            ItemsRes &= iID & "," & iBuy & "," & iSell & "," & iSupply
                                        End If
                                    Next

                                    If Not ItemsRes = "" Then
                                        Dim oaDate As Double = UpdateTime.ToOADate
                                        tmp = MarketID & ":" & ItemsRes & ":" & oaDate
                                    End If
                                End If
                            End If
                        End If
                    End If
                    ' The same empty-record rule as the first pass applies here.
                    If Not tmp = "" Then Files.PriceArr(block - 1).Add(tmp)
                Next
            Next
        End If
        ' Reached after both passes, or directly for a block without "id64".
        Files.PP_Prices_BlockReady(block) = True
    End Sub

    ''' <summary>
    ''' Handles block 5 with the same steps on ProcStrings(4) and PriceArr(4), and the flag at
    ''' PP_Prices_BlockReady(5). Any change to the record format has to be made in both routines so
    ''' the lists stay consistent.
    ''' </summary>
    Public Sub C32_ExtractPrices_Block5()
        Dim block As Integer = 5

        ' Cleared before any work, mirroring block 4, so the flag reads False while block 5 is
        ' parsed.
        Files.PP_Prices_BlockReady(block) = False
        Dim DataBlock As String = Files.ProcStrings(block - 1)
        If IsNothing(DataBlock) Then
            Files.PP_Prices_BlockReady(block) = True
            Return
        End If

        ' Only text containing "id64" is parsed; anything else still ends with the flag set.
        If DataBlock.Contains("id64") Then
            If Right(DataBlock, 1) = "," Then
                DataBlock = Left(DataBlock, Len(DataBlock) - 1)
            End If
            Files.JsonObject = JsonConvert.DeserializeObject(Of Object)(DataBlock)
            Dim bodies As Object = Files.JsonObject("bodies")
            Dim stations As Object = Files.JsonObject("stations")

            ' System-level stations are handled before body stations, matching block 4's record
            ' order.
            For Each ObjectElement As Object In stations
                Dim tmp As String = ""
                Dim EType As String = Files.GetSystem("type"":", "", ObjectElement.ToString, False, "")
                If Not IsNothing(EType) Then
                    ' Carrier stations are excluded here as well, so neither block records their
                    ' markets.
                    If Not EType.Contains("Carrier") Then
                        Dim Market As Object = ObjectElement("market")
                        If Not IsNothing(Market) Then
                            Dim MarketID As Long = Files.GetSystem("""id", 0, ObjectElement.ToString, False, "")
                            Dim MarketUT As String = Market("updateTime")
                            Dim UpdateTime As Date = Files.ConvertDate(Replace(Files.GetSystem("updateTime", Now, Market.ToString, False, ""), """", ""))
                            Dim Commodities As String = Files.GetSystem("commodities", "", Market.ToString, True, "],")
                            ' A market with no commodities text yields fragments with no positive
                            ' id, so no record is added for it.
                            Dim FCommodities As String() = Commodities.Split("}")

                            If Not IsNothing(FCommodities) Then
                                Dim ItemsRes As String = ""
                                For Each CommodityID As Object In FCommodities
                                    Dim iID As Long = Files.GetSystem("commodityId", 0, CommodityID, False, "")
                                    Dim iBuy As Integer = Files.GetSystem("buyPrice", 0, CommodityID, False, "")
                                    Dim iSell As Integer = Files.GetSystem("sellPrice", 0, CommodityID & ",", False, "")
                                    Dim iSupply As Integer = Files.GetSystem("supply", 0, CommodityID, False, "")
                                    If iID > 0 Then
                                        If Not ItemsRes = "" Then ItemsRes &= ";"
                                        ' Same item layout as block 4: "id,buy,sell,supply", with
                                        ' items separated by ";".
                                        ItemsRes &= iID & "," & iBuy & "," & iSell & "," & iSupply
                                    End If
                                Next

                                If Not ItemsRes = "" Then
                                    Dim oaDate As Double = UpdateTime.ToOADate
                                    tmp = MarketID & ":" & ItemsRes & ":" & oaDate
                                End If
                            End If
                        End If
                    End If
                End If

                ' Records go to PriceArr(4), the list reserved for block 5.
                If Not tmp = "" Then Files.PriceArr(block - 1).Add(tmp)
            Next

            For Each objElement As Object In bodies
                ' Each body's stations are read into the shared stations variable before the inner
                ' loop runs.
                stations = objElement("stations")
                For Each ObjectElement As Object In stations
                    Dim tmp As String = ""
                    Dim EType As String = Files.GetSystem("type"":", "", ObjectElement.ToString, False, "")
                    If Not IsNothing(EType) Then
                        If Not EType.Contains("Carrier") Then
                            Dim Market As Object = ObjectElement("market")
                            If Not IsNothing(Market) Then
                                Dim MarketID As Long = Files.GetSystem("""id", 0, ObjectElement.ToString, False, "")
                                Dim MarketUT As String = Market("updateTime")
                                Dim UpdateTime As Date = Files.ConvertDate(Replace(Files.GetSystem("updateTime", Now, Market.ToString, False, ""), """", ""))
                                Dim Commodities As String = Files.GetSystem("commodities", "", Market.ToString, True, "],")
                                Dim FCommodities As String() = Commodities.Split("}")

                                If Not IsNothing(FCommodities) Then
                                    Dim ItemsRes As String = ""
                                    For Each CommodityID As Object In FCommodities
                                        Dim iID As Long = Files.GetSystem("commodityId", 0, CommodityID, False, "")
                                        Dim iBuy As Integer = Files.GetSystem("buyPrice", 0, CommodityID, False, "")
                                        Dim iSell As Integer = Files.GetSystem("sellPrice", 0, CommodityID & ",", False, "")
                                        Dim iSupply As Integer = Files.GetSystem("supply", 0, CommodityID, False, "")
                                        If iID > 0 Then
                                            If Not ItemsRes = "" Then ItemsRes &= ";"
                                            ItemsRes &= iID & "," & iBuy & "," & iSell & "," & iSupply
                                        End If
                                    Next

                                    If Not ItemsRes = "" Then
                                        Dim oaDate As Double = UpdateTime.ToOADate
                                        ' Same record layout as block 4: market id, the items
                                        ' string and the OLE Automation update time, joined by
                                        ' ":".
                                        tmp = MarketID & ":" & ItemsRes & ":" & oaDate
                                    End If
                                End If
                            End If
                        End If
                    End If
                    If Not tmp = "" Then Files.PriceArr(block - 1).Add(tmp)
                Next
            Next
        End If
        ' Marks block 5 finished once both passes are done.
        Files.PP_Prices_BlockReady(block) = True
    End Sub
#End Region
End Module
