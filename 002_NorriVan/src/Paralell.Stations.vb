Partial Module Paralell

    ''' <summary>
    ''' Block n of the station extraction: reads ProcStrings(n - 1), the same galaxy_stations dump
    ''' line that C32_ExtractPrices_Block n reads, and fills StationArr(n - 1), MiningSiteArr(n - 1)
    ''' and PowerStr. PP_Stations_BlockReady(n) is set on every path, at the end.
    ''' </summary>
    Public Sub C32_ExtractStations_Block1()
        ExtractStations(1)
    End Sub
    Public Sub C32_ExtractStations_Block2()
        ExtractStations(2)
    End Sub
    Public Sub C32_ExtractStations_Block3()
        ExtractStations(3)
    End Sub
    Public Sub C32_ExtractStations_Block4()
        ExtractStations(4)
    End Sub
    Public Sub C32_ExtractStations_Block5()
        ExtractStations(5)
    End Sub
    Public Sub C32_ExtractStations_Block6()
        ExtractStations(6)
    End Sub
    Public Sub C32_ExtractStations_Block7()
        ExtractStations(7)
    End Sub
    Public Sub C32_ExtractStations_Block8()
        ExtractStations(8)
    End Sub
    Public Sub C32_ExtractStations_Block9()
        ExtractStations(9)
    End Sub
    Public Sub C32_ExtractStations_Block10()
        ExtractStations(10)
    End Sub
    Public Sub C32_ExtractStations_Block11()
        ExtractStations(11)
    End Sub
    Public Sub C32_ExtractStations_Block12()
        ExtractStations(12)
    End Sub
    Public Sub C32_ExtractStations_Block13()
        ExtractStations(13)
    End Sub
    Public Sub C32_ExtractStations_Block14()
        ExtractStations(14)
    End Sub
    Public Sub C32_ExtractStations_Block15()
        ExtractStations(15)
    End Sub
    Public Sub C32_ExtractStations_Block16()
        ExtractStations(16)
    End Sub
    Public Sub C32_ExtractStations_Block17()
        ExtractStations(17)
    End Sub
    Public Sub C32_ExtractStations_Block18()
        ExtractStations(18)
    End Sub
    Public Sub C32_ExtractStations_Block19()
        ExtractStations(19)
    End Sub
    Public Sub C32_ExtractStations_Block20()
        ExtractStations(20)
    End Sub
    Public Sub C32_ExtractStations_Block21()
        ExtractStations(21)
    End Sub
    Public Sub C32_ExtractStations_Block22()
        ExtractStations(22)
    End Sub
    Public Sub C32_ExtractStations_Block23()
        ExtractStations(23)
    End Sub
    Public Sub C32_ExtractStations_Block24()
        ExtractStations(24)
    End Sub
    Public Sub C32_ExtractStations_Block25()
        ExtractStations(25)
    End Sub
    Public Sub C32_ExtractStations_Block26()
        ExtractStations(26)
    End Sub
    Public Sub C32_ExtractStations_Block27()
        ExtractStations(27)
    End Sub
    Public Sub C32_ExtractStations_Block28()
        ExtractStations(28)
    End Sub
    Public Sub C32_ExtractStations_Block29()
        ExtractStations(29)
    End Sub
    Public Sub C32_ExtractStations_Block30()
        ExtractStations(30)
    End Sub
    Public Sub C32_ExtractStations_Block31()
        ExtractStations(31)
    End Sub
    Public Sub C32_ExtractStations_Block32()
        ExtractStations(32)
    End Sub

    ''' <summary>
    ''' One station line per station that is not a carrier, system-level stations first, then the
    ''' stations on bodies. The key between the first ":" and "," is the market id, so the line
    ''' starts with "id". The readers (C32_Station_BlockN) find each field by the first place its
    ''' name stands, so no field name occurs inside an earlier one, and every text value is
    ''' followed by a comma. A line that cannot be read is skipped, counted in ErrorCount and
    ''' written to the error log.
    ''' </summary>
    Public Sub ExtractStations(Block As Integer)
        PP_Stations_BlockReady(Block) = False
        Dim JsonStr As String = ProcStrings(Block - 1)
        If IsNothing(JsonStr) Then
            PP_Stations_BlockReady(Block) = True
            Exit Sub
        End If
        If JsonStr.Contains("id64") Then
            Try
                If Right(JsonStr, 1) = "," Then JsonStr = Left(JsonStr, Len(JsonStr) - 1)
                Dim SystemObj As Newtonsoft.Json.Linq.JObject = Newtonsoft.Json.Linq.JObject.Parse(JsonStr)
                Dim SysID64 As Long = CLng(SystemObj("id64"))
                Dim SysName As String = CStr(SystemObj("name"))

                ' The system's controlling power, for the "power" field of the systems step.
                Dim Power As String = CStr(SystemObj("controllingPower"))
                If Not String.IsNullOrEmpty(Power) Then
                    SyncLock PowerStr
                        If PowerStr.FindIndex(Function(p) p.StartsWith(SysID64 & ":")) = -1 Then PowerStr.Add(SysID64 & ":" & Power)
                    End SyncLock
                End If

                Dim AllStations As New List(Of Newtonsoft.Json.Linq.JToken)
                If SystemObj("stations") IsNot Nothing Then AllStations.AddRange(SystemObj("stations"))
                If SystemObj("bodies") IsNot Nothing Then
                    For Each Body In SystemObj("bodies")
                        If Body("stations") IsNot Nothing Then AllStations.AddRange(Body("stations"))
                        If ExtractMiningSites = True Then Add_MiningSites(Block, SysName, Body)
                    Next
                End If

                For Each Station In AllStations
                    Dim StationType As String = CStr(Station("type"))
                    If Not IsNothing(StationType) AndAlso Not StationType.Contains("Carrier") Then
                        StationArr(Block - 1).Add(StationLine(Station))
                    End If
                Next
            Catch ex As Exception
                SyncLock PowerStr
                    Launch.ErrorCount = Launch.ErrorCount + 1
                    Launch.ErrorOccured = True
                    Debug_Errorlog(ex.ToString, JsonStr)
                End SyncLock
            End Try
        End If
        PP_Stations_BlockReady(Block) = True
    End Sub

    Private Function StationLine(Station As Newtonsoft.Json.Linq.JToken) As String
        Dim qt As String = Chr(34)
        Dim Services As New List(Of String)
        If Station("services") IsNot Nothing Then
            For Each s In Station("services")
                Services.Add(CStr(s))
            Next
        End If

        Dim UpdatedAt As Long = 0
        If Station("updateTime") IsNot Nothing Then UpdatedAt = DateTimeToUnix(ConvertDate(CStr(Station("updateTime"))))

        ' Economies by their ids, the largest share first; the readers take two.
        Dim Eco1 As Integer = 0, Eco2 As Integer = 0
        If Station("economies") IsNot Nothing AndAlso Station("economies").HasValues Then
            Dim Shares = CType(Station("economies"), Newtonsoft.Json.Linq.JObject).Properties().OrderByDescending(Function(p) CDbl(p.Value)).ToList()
            Eco1 = DB_IDByName(Ar_DBEconomy, AzEconomy, Shares(0).Name, 0)
            If Shares.Count > 1 Then Eco2 = DB_IDByName(Ar_DBEconomy, AzEconomy, Shares(1).Name, 0)
        ElseIf Station("primaryEconomy") IsNot Nothing Then
            Eco1 = DB_IDByName(Ar_DBEconomy, AzEconomy, CStr(Station("primaryEconomy")), 0)
        End If

        ' Outfitting: the module ids on sale. Shipyard: one bit per ship type id.
        Dim Modules As New List(Of String)
        If Station("outfitting") IsNot Nothing AndAlso Station("outfitting")("modules") IsNot Nothing Then
            For Each m In Station("outfitting")("modules")
                Modules.Add(CStr(m("moduleId")))
            Next
        End If
        Dim Ships As Long = 0
        If Station("shipyard") IsNot Nothing AndAlso Station("shipyard")("ships") IsNot Nothing Then
            For Each s In Station("shipyard")("ships")
                Dim ShipID As Integer = DB_IDByName(Ar_DBShips, AzShips, CStr(s("name")), 1)
                If ShipID > 0 Then Ships = Ships Or CLng(2 ^ ShipID)
            Next
        End If

        ' Prohibited goods by their ids in the goods table.
        Dim Prohibited As New List(Of String)
        If Station("market") IsNot Nothing AndAlso Station("market")("prohibitedCommodities") IsNot Nothing Then
            For Each g In Station("market")("prohibitedCommodities")
                Dim GoodID As Integer = DB_IDByName(Ar_DBGoods, AzGoods, CStr(g), 1)
                If GoodID > 0 Then Prohibited.Add(GoodID)
            Next
        End If

        Return "{" & qt & "id" & qt & ":" & CLng(Station("id")) & "," &
            qt & "updated_at" & qt & ":" & UpdatedAt & "," &
            qt & "type" & qt & ":" & DB_IDByName(Ar_DBType, AzType, CStr(Station("type")), 1) & "," &
            qt & "government" & qt & ":" & qt & CStr(Station("government")) & qt & "," &
            qt & "allegiance" & qt & ":" & DB_IDByName(Ar_DBAllegiance, AzAllegiance, CStr(Station("allegiance")), 1) & "," &
            qt & "has_blackmarket" & qt & ":" & LCase(Services.Contains("Black Market")) & "," &
            qt & "has_refuel" & qt & ":" & LCase(Services.Contains("Refuel")) & "," &
            qt & "has_rearm" & qt & ":" & LCase(Services.Contains("Restock")) & "," &
            qt & "has_repair" & qt & ":" & LCase(Services.Contains("Repair")) & "," &
            qt & "has_material_trader" & qt & ":" & LCase(Services.Contains("Material Trader")) & "," &
            qt & "has_technology_broker" & qt & ":" & LCase(Services.Contains("Technology Broker")) & "," &
            qt & "has_interstellar_factors" & qt & ":" & LCase(Services.Contains("Interstellar Factors Contact")) & "," &
            qt & "has_outfitting" & qt & ":" & LCase(Services.Contains("Outfitting")) & "," &
            qt & "selling_modules" & qt & ":[" & String.Join(",", Modules) & "]," &
            qt & "has_shipyard" & qt & ":" & LCase(Services.Contains("Shipyard")) & "," &
            qt & "selling_ships" & qt & ":" & Ships & "," &
            qt & "economies" & qt & ":[" & Eco1 & "," & Eco2 & "]," &
            qt & "controllingFaction" & qt & ":" & qt & CStr(Station("controllingFaction")) & qt & "," &
            qt & "states" & qt & ":" & qt & CStr(Station("controllingFactionState")) & qt & "," &
            qt & "prohibitedCommodities" & qt & ":[" & String.Join(",", Prohibited) & "]," &
            qt & "name" & qt & ":" & qt & CStr(Station("name")) & qt & "}"
    End Function

    ''' <summary>
    ''' One line per ring of the body and per mining resource that its signals name:
    ''' StarSystem;Body;Distance;ReserveLevel;ResourceID;Timestamp (date of the signals, as the main program parses it).
    ''' </summary>
    Private Sub Add_MiningSites(Block As Integer, SysName As String, Body As Newtonsoft.Json.Linq.JToken)
        If Body("rings") Is Nothing Then Exit Sub
        For Each Ring In Body("rings")
            If Ring("signals") Is Nothing Then Continue For
            Dim Signals As String = Ring("signals").ToString(Newtonsoft.Json.Formatting.None)
            Dim Stamp As String = ""
            If Ring("signals")("updateTime") IsNot Nothing Then Stamp = ConvertDate(CStr(Ring("signals")("updateTime"))).ToString("yyyy-MM-dd HH:mm:ss")
            For r = 0 To MiningResources.Count - 1
                If Signals.Contains(MiningResources(r)) Then
                    MiningSiteArr(Block - 1).Add(SysName & ";" & CStr(Ring("name")) & ";" & CStr(Body("distanceToArrival")) & ";" &
                                                 CStr(Body("reserveLevel")) & ";" & MiningResourceID(r) & ";" & Stamp)
                End If
            Next
        Next
    End Sub

    ''' <summary>
    ''' The id (column 1) of the row whose name (column 2) matches, ignoring case and spaces; 0 when
    ''' none does or the table is empty. FirstRow is 0 for Ar_DBEconomy and 1 for the others.
    ''' </summary>
    Private Function DB_IDByName(Arr As Object, Az As Integer, Name As String, FirstRow As Integer) As Integer
        If String.IsNullOrEmpty(Name) Or Az = 0 Or IsNothing(Arr) Then Return 0
        Dim Wanted As String = UCase(Replace(Name, " ", ""))
        For i = FirstRow To Az - 1 + FirstRow
            If UCase(Replace(CStr(Arr(i, 2)), " ", "")) = Wanted Then Return CInt(Arr(i, 1))
        Next
        Return 0
    End Function

End Module
