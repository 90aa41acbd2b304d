' Turns cached JSON records for blocks 10 and 11 into compact price strings. Each block reads
' ProcStrings at its block number minus one and appends to PriceArr at the same index. It raises
' PP_Prices_BlockReady at its own block number only once it has finished or found nothing to read.
' Each record is parsed with Newtonsoft, but most field values are pulled from the serialized text
' of each station through GetSystem. Both methods also assign the JsonObject that is declared
' outside them.
Imports System.Security.Cryptography
Imports Newtonsoft.Json
Imports System.Data.SQLite


Partial Module Paralell

#Region "Process Functions - Real Time - Parallel - Calculate Prices - Block 10 and 11"
    ''' <summary>
    ''' Collects market prices for block 10, first from the record's own stations and then from the
    ''' stations under each body, adding one entry per station with at least one priced commodity.
    ''' </summary>
    Public Sub C32_ExtractPrices_Block10()

        Dim bl As Integer = 10
        ' The flag is indexed by block number, not block minus one, and stays False until all
        ' parsing for this block ends.
        PP_Prices_BlockReady(bl) = False
        Dim ResultStr As String = ProcStrings(bl - 1)
        ' With no record for this block there is nothing to parse, so the block is marked ready at
        ' once.
        If IsNothing(ResultStr) Then
            PP_Prices_BlockReady(bl) = True
            Exit Sub
        End If

        ' Only text holding "id64" is parsed; anything else adds nothing but still reaches the
        ' ready flag at the end.
        If ResultStr.Contains("id64") Then
            ' The stored record can end with a comma, which the deserializer would not accept
            ' after the closing brace, so it is removed first.
            If Microsoft.VisualBasic.Right(ResultStr, 1) = "," Then
                ResultStr = Left$(ResultStr, Len(ResultStr) - 1)
            End If
            ' Deserializing as Object yields JSON tokens that can be indexed by key, which the two
            ' loops below rely on.
            JsonObject = JsonConvert.DeserializeObject(Of Object)(ResultStr)
            Dim JsonBodies As Object = JsonObject("bodies")
            Dim JsonStations As Object = JsonObject("stations")
            For Each Station In JsonStations
                Dim SaveStr As String = ""
                ' The type is read from the station's serialized text; stations whose type
                ' contains "Carrier" are passed over and add no entry.
                Dim Item_type As String = GetSystem("type" & Chr(34) & ":", "", Station.ToString)
                If IsNothing(Item_type) = False Then
                    If Item_type.Contains("Carrier") = False Then

                        ' Extract Market Element
                        Dim JsonStation = Station("market")
                        ' Stations without a market element produce no entry.
                        If IsNothing(JsonStation) = False Then
                            ' The leading quote keeps keys that only end in id, such as
                            ' commodityId, from matching the station's own id.
                            Dim Station_ID As Long = GetSystem(Chr(34) & "id", 0L, Station.ToString)
                            Dim Station_Name As String = JsonStation("updateTime")
                            ' The update time falls back to Now() when absent; quotes are stripped
                            ' before ConvertDate parses it.
                            Dim Item_Updated As DateTime = ConvertDate(Replace(GetSystem("updateTime", Now(), JsonStation.ToString), Chr(34), ""))
                            Dim maxrun As Integer = 0
                            ' Takes the text of the commodities array up to its closing "],", so
                            ' each "}" in it ends one commodity object.
                            Dim Station_Commodity As String = GetSystem("commodities", "", JsonStation.ToString, True, "],")
                            Dim StationCommodities() As String = Station_Commodity.Split("}"c)
                            If IsNothing(StationCommodities) = False Then
                                Dim CommPrs As String = ""
                                For Each Comm As Object In StationCommodities
                                    Dim item_id As Long = GetSystem("commodityId", 0L, Comm,, "")
                                    Dim item_buy As Integer = GetSystem("buyPrice", 0, Comm,, "")
                                    ' The appended comma gives the search a terminator when
                                    ' sellPrice is the last field of a piece.
                                    Dim item_sell As Integer = GetSystem("sellPrice", 0, Comm & ",",, "")
                                    Dim item_supply As Integer = GetSystem("supply", 0, Comm,, "")
                                    ' A piece with no positive commodityId, such as the text after
                                    ' the final "}", is left out.
                                    If item_id > 0 Then
                                        If CommPrs <> "" Then CommPrs = CommPrs & ";"
                                        ' For example, id 5 buying at 100, selling at 90 with
                                        ' supply 20, followed by id 7, gives "5,100,90,20;7,...".
                                        CommPrs = CommPrs & item_id & "," & item_buy & "," & item_sell & "," & item_supply
                                    End If
                                Next
                                If CommPrs <> "" Then
                                    ' The time is stored as an OLE Automation number, whole days
                                    ' plus a fraction of a day, so 45000.5 is noon on day 45000.
                                    Dim Item_updated_dbl As Double = Item_Updated.ToOADate
                                    ' Entry layout is station id, commodity list, time joined by
                                    ' colons, e.g. "128:5,100,90,20:45000.5".
                                    SaveStr = Station_ID & ":" & CommPrs & ":" & Item_updated_dbl
                                End If
                            End If
                        End If
                    End If
                End If

                If SaveStr <> "" Then
                    ' PriceArr is zero-based per block, so block 10 writes slot 9.
                    PriceArr(bl - 1).Add(SaveStr)
                End If
            Next

            ' Stations nested under bodies go through the same extraction as the top-level
            ' stations above.
            For Each Body In JsonBodies
                ' The stations variable is reused for each body's own list.
                JsonStations = Body("stations")
                For Each Station In JsonStations
                    Dim SaveStr As String = ""
                    Dim Item_type As String = GetSystem("type" & Chr(34) & ":", "", Station.ToString)
                    If IsNothing(Item_type) = False Then
                        If Item_type.Contains("Carrier") = False Then

                            ' Extract Market Element
                            Dim JsonStation = Station("market")
                            If IsNothing(JsonStation) = False Then
                                Dim Station_ID As Long = GetSystem(Chr(34) & "id", 0L, Station.ToString)
                                Dim Station_Name As String = JsonStation("updateTime")
                                Dim Item_Updated As DateTime = ConvertDate(Replace(GetSystem("updateTime", Now(), JsonStation.ToString), Chr(34), ""))
                                Dim maxrun As Integer = 0
                                Dim Station_Commodity As String = GetSystem("commodities", "", JsonStation.ToString, True, "],")
                                Dim StationCommodities() As String = Station_Commodity.Split("}"c)
                                If IsNothing(StationCommodities) = False Then
                                    Dim CommPrs As String = ""
                                    For Each Comm As Object In StationCommodities
                                        Dim item_id As Long = GetSystem("commodityId", 0L, Comm,, "")
                                        Dim item_buy As Integer = GetSystem("buyPrice", 0, Comm,, "")
                                        Dim item_sell As Integer = GetSystem("sellPrice", 0, Comm & ",",, "")
                                        Dim item_supply As Integer = GetSystem("supply", 0, Comm,, "")
                                        If item_id > 0 Then
                                            If CommPrs <> "" Then CommPrs = CommPrs & ";"
                                            CommPrs = CommPrs & item_id & "," & item_buy & "," & item_sell & "," & item_supply
                                        End If
                                    Next
                                    If CommPrs <> "" Then
                                        Dim Item_updated_dbl As Double = Item_Updated.ToOADate
                                        SaveStr = Station_ID & ":" & CommPrs & ":" & Item_updated_dbl
                                    End If
                                End If
                            End If
                        End If
                    End If

                    If SaveStr <> "" Then
                        PriceArr(bl - 1).Add(SaveStr)
                    End If
                Next
            Next
        End If

        ' Set after both passes, so any consumer waiting on this flag sees every entry this block
        ' will add.
        PP_Prices_BlockReady(bl) = True

    End Sub
    ''' <summary>
    ''' Performs the same extraction as block 10 for block 11, reading ProcStrings(10), writing
    ''' PriceArr(10) and signalling PP_Prices_BlockReady(11).
    ''' </summary>
    Public Sub C32_ExtractPrices_Block11()

        Dim bl As Integer = 11
        ' Cleared first so the block reads as busy until the end.
        PP_Prices_BlockReady(bl) = False
        Dim ResultStr As String = ProcStrings(bl - 1)
        ' A missing record still marks block 11 ready.
        If IsNothing(ResultStr) Then
            PP_Prices_BlockReady(bl) = True
            Exit Sub
        End If

        ' Records without "id64" leave PriceArr(10) unchanged.
        If ResultStr.Contains("id64") Then
            If Microsoft.VisualBasic.Right(ResultStr, 1) = "," Then
                ResultStr = Left$(ResultStr, Len(ResultStr) - 1)
            End If
            ' JsonObject is overwritten here as well as in block 10.
            JsonObject = JsonConvert.DeserializeObject(Of Object)(ResultStr)
            Dim JsonBodies As Object = JsonObject("bodies")
            Dim JsonStations As Object = JsonObject("stations")
            For Each Station In JsonStations
                Dim SaveStr As String = ""
                ' Carrier stations are skipped by the same text match as in block 10.
                Dim Item_type As String = GetSystem("type" & Chr(34) & ":", "", Station.ToString)
                If IsNothing(Item_type) = False Then
                    If Item_type.Contains("Carrier") = False Then

                        ' Extract Market Element
                        Dim JsonStation = Station("market")
                        If IsNothing(JsonStation) = False Then
                            ' Zero is the fallback when no station id is found.
                            Dim Station_ID As Long = GetSystem(Chr(34) & "id", 0L, Station.ToString)
                            Dim Station_Name As String = JsonStation("updateTime")
                            Dim Item_Updated As DateTime = ConvertDate(Replace(GetSystem("updateTime", Now(), JsonStation.ToString), Chr(34), ""))
                            Dim maxrun As Integer = 0
                            ' Splitting the array text on "}" leaves one piece per commodity plus
                            ' a trailing remainder.
                            Dim Station_Commodity As String = GetSystem("commodities", "", JsonStation.ToString, True, "],")
                            Dim StationCommodities() As String = Station_Commodity.Split("}"c)
                            If IsNothing(StationCommodities) = False Then
                                Dim CommPrs As String = ""
                                For Each Comm As Object In StationCommodities
                                    Dim item_id As Long = GetSystem("commodityId", 0L, Comm,, "")
                                    Dim item_buy As Integer = GetSystem("buyPrice", 0, Comm,, "")
                                    ' The extra comma closes the sellPrice value when nothing
                                    ' follows it in the piece.
                                    Dim item_sell As Integer = GetSystem("sellPrice", 0, Comm & ",",, "")
                                    Dim item_supply As Integer = GetSystem("supply", 0, Comm,, "")
                                    ' Only pieces with a positive commodity id are joined with
                                    ' ";".
                                    If item_id > 0 Then
                                        If CommPrs <> "" Then CommPrs = CommPrs & ";"
                                        CommPrs = CommPrs & item_id & "," & item_buy & "," & item_sell & "," & item_supply
                                    End If
                                Next
                                If CommPrs <> "" Then
                                    Dim Item_updated_dbl As Double = Item_Updated.ToOADate
                                    ' A station whose commodities all lack an id leaves SaveStr
                                    ' empty and adds nothing.
                                    SaveStr = Station_ID & ":" & CommPrs & ":" & Item_updated_dbl
                                End If
                            End If
                        End If
                    End If
                End If

                If SaveStr <> "" Then
                    PriceArr(bl - 1).Add(SaveStr)
                End If
            Next

            ' Each body's stations are scanned after the top-level ones, so their entries follow
            ' them in PriceArr(10).
            For Each Body In JsonBodies
                JsonStations = Body("stations")
                For Each Station In JsonStations
                    Dim SaveStr As String = ""
                    Dim Item_type As String = GetSystem("type" & Chr(34) & ":", "", Station.ToString)
                    If IsNothing(Item_type) = False Then
                        If Item_type.Contains("Carrier") = False Then

                            ' Extract Market Element
                            Dim JsonStation = Station("market")
                            If IsNothing(JsonStation) = False Then
                                Dim Station_ID As Long = GetSystem(Chr(34) & "id", 0L, Station.ToString)
                                Dim Station_Name As String = JsonStation("updateTime")
                                ' Stripping quotes lets ConvertDate receive the bare time text.
                                Dim Item_Updated As DateTime = ConvertDate(Replace(GetSystem("updateTime", Now(), JsonStation.ToString), Chr(34), ""))
                                Dim maxrun As Integer = 0
                                Dim Station_Commodity As String = GetSystem("commodities", "", JsonStation.ToString, True, "],")
                                Dim StationCommodities() As String = Station_Commodity.Split("}"c)
                                If IsNothing(StationCommodities) = False Then
                                    Dim CommPrs As String = ""
                                    For Each Comm As Object In StationCommodities
                                        Dim item_id As Long = GetSystem("commodityId", 0L, Comm,, "")
                                        Dim item_buy As Integer = GetSystem("buyPrice", 0, Comm,, "")
                                        Dim item_sell As Integer = GetSystem("sellPrice", 0, Comm & ",",, "")
                                        Dim item_supply As Integer = GetSystem("supply", 0, Comm,, "")
                                        If item_id > 0 Then
                                            If CommPrs <> "" Then CommPrs = CommPrs & ";"
                                            CommPrs = CommPrs & item_id & "," & item_buy & "," & item_sell & "," & item_supply
                                        End If
                                    Next
                                    If CommPrs <> "" Then
                                        Dim Item_updated_dbl As Double = Item_Updated.ToOADate
                                        ' The same colon-separated layout as block 10 keeps
                                        ' entries from both blocks readable by one consumer.
                                        SaveStr = Station_ID & ":" & CommPrs & ":" & Item_updated_dbl
                                    End If
                                End If
                            End If
                        End If
                    End If

                    If SaveStr <> "" Then
                        PriceArr(bl - 1).Add(SaveStr)
                    End If
                Next
            Next
        End If

        ' Block 11 is reported ready only after both loops finish.
        PP_Prices_BlockReady(bl) = True

    End Sub
#End Region

End Module
