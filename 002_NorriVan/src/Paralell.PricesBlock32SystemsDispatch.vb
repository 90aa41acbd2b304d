' Turns JSON text chunks held in ProcStrings into compact delimited records, one chunk per block.
' A worker reads ProcStrings(Block - 1) and writes its results to the matching slot of PriceArr,
' FactionArr or SystemArr. It lowers its ready flag at the indexed position Block when it starts
' and raises it on every exit path. PP_Systems starts one system worker per used core and then
' waits for the flags of blocks 1 to UsedCPUCores in order. Data slots are zero-based while ready
' flags are one-based, so block 32 reads ProcStrings(31) and signals PP_Prices_BlockReady(32).
Imports Newtonsoft.Json

Partial Module Paralell
    Sub C32_ExtractPrices_Block32()
        Dim Block As Integer = 32
        ' The flag is lowered first so a waiter cannot see a True left over from an earlier run
        ' before this one has finished.
        PP_Prices_BlockReady(Block) = False
        Dim JsonStr As String = ProcStrings(Block - 1)
        ' A chunk of Nothing means this block has no data. The flag must still be raised, or a
        ' polling loop waiting on this block would never end.
        If IsNothing(JsonStr) Then
            PP_Prices_BlockReady(Block) = True
            Exit Sub
        End If
        ' Only chunks containing "id64" are parsed. Any other chunk adds no records, but control
        ' still reaches the final flag assignment.
        If JsonStr.Contains("id64") Then
            ' A trailing comma is removed so the deserializer gets a single value, for example
            ' "{...}," becomes "{...}".
            If Right(JsonStr, 1) = "," Then JsonStr = Left(JsonStr, Len(JsonStr) - 1)
            ' Deserialising to Object gives late-bound access by key, which the next two lines use
            ' for "bodies" and "stations".
            JsonObject = JsonConvert.DeserializeObject(Of Object)(JsonStr)
            Dim Bodies As Object = JsonObject("bodies")
            Dim Stations As Object = JsonObject("stations")
            ' This first pass covers stations listed directly on the system. The loop over Bodies
            ' below repeats the same steps for stations attached to each body.
            For Each Station In Stations
                Dim PriceStr As String = ""
                ' The type is read from the station's serialized text. A station is skipped when
                ' no type comes back or when the type contains "Carrier".
                Dim StationType As String = GetSystem("type" & Chr(34) & ":", "", Station.ToString)
                If Not IsNothing(StationType) AndAlso Not StationType.Contains("Carrier") Then
                    Dim Market As Object = Station("market")
                    If Not IsNothing(Market) Then
                        ' The leading quote in the pattern makes the match start at a key
                        ' boundary, so keys that only end in "id" are not taken for the station
                        ' id.
                        Dim StationID As Long = GetSystem(Chr(34) & "id", CLng(0), Station.ToString)
                        Dim MarketUpdate As String = Market("updateTime")
                        ' Quote characters are stripped before ConvertDate, and Now is passed as
                        ' the value for GetSystem to fall back on.
                        Dim UpdatedAt As DateTime = ConvertDate(Replace(GetSystem("updateTime", Now, Market.ToString), Chr(34), ""))
                        Dim Commodities As String = GetSystem("commodities", "", Market.ToString, True, "],")
                        ' Each piece after splitting on "}" holds one commodity's fields. Pieces
                        ' with no positive commodityId, such as any remainder after the last
                        ' brace, are dropped by the check below.
                        Dim CommArr() As String = Commodities.Split(CChar("}"))
                        If Not IsNothing(CommArr) Then
                            Dim CommStr As String = ""
                            For Each Comm As Object In CommArr
                                Dim CommodityID As Long = GetSystem("commodityId", CLng(0), Comm)
                                Dim BuyPrice As Integer = GetSystem("buyPrice", 0, Comm)
                                Dim SellPrice As Integer = GetSystem("sellPrice", 0, Comm & ",")
                                Dim Supply As Integer = GetSystem("supply", 0, Comm)
                                If CommodityID > 0 Then
                                    If CommStr <> "" Then CommStr &= ";"
                                    ' Commodities are joined with ";" and their fields with ",".
                                    ' For example, id 5, buy 0, sell 350 and supply 0, followed by
                                    ' id 6, buy 10, sell 12 and supply 500, give
                                    ' "5,0,350,0;6,10,12,500".
                                    CommStr = CommStr & CommodityID & "," & BuyPrice & "," & SellPrice & "," & Supply
                                End If
                            Next
                            If CommStr <> "" Then
                                ' ToOADate returns days since 30 December 1899, with the time of
                                ' day as a fraction, so noon on 1 January 2000 becomes 36526.5.
                                Dim ODate As Double = UpdatedAt.ToOADate
                                ' The record has the form "StationID:commodities:ODate", for
                                ' example "42:5,0,350,0;6,10,12,500:36526.5".
                                PriceStr = StationID & ":" & CommStr & ":" & ODate
                            End If
                        End If
                    End If
                End If
                ' A station yields a record only if at least one commodity passed the id check.
                ' Otherwise PriceStr stays empty and nothing is added.
                If PriceStr <> "" Then PriceArr(Block - 1).Add(PriceStr)
            Next
            For Each Body In Bodies
                ' The Stations variable is reused here for the body's own station list.
                Stations = Body("stations")
                For Each Station In Stations
                    Dim PriceStr As String = ""
                    Dim StationType As String = GetSystem("type" & Chr(34) & ":", "", Station.ToString)
                    If Not IsNothing(StationType) AndAlso Not StationType.Contains("Carrier") Then
                        Dim Market As Object = Station("market")
                        If Not IsNothing(Market) Then
                            Dim StationID As Long = GetSystem(Chr(34) & "id", CLng(0), Station.ToString)
                            Dim MarketUpdate As String = Market("updateTime")
                            Dim UpdatedAt As DateTime = ConvertDate(Replace(GetSystem("updateTime", Now, Market.ToString), Chr(34), ""))
                            Dim Commodities As String = GetSystem("commodities", "", Market.ToString, True, "],")
                            Dim CommArr() As String = Commodities.Split(CChar("}"))
                            If Not IsNothing(CommArr) Then
                                Dim CommStr As String = ""
                                For Each Comm As Object In CommArr
                                    Dim CommodityID As Long = GetSystem("commodityId", CLng(0), Comm)
                                    Dim BuyPrice As Integer = GetSystem("buyPrice", 0, Comm)
                                    Dim SellPrice As Integer = GetSystem("sellPrice", 0, Comm & ",")
                                    Dim Supply As Integer = GetSystem("supply", 0, Comm)
                                    If CommodityID > 0 Then
                                        If CommStr <> "" Then CommStr &= ";"
                                        CommStr = CommStr & CommodityID & "," & BuyPrice & "," & SellPrice & "," & Supply
                                    End If
                                Next
                                If CommStr <> "" Then
                                    Dim ODate As Double = UpdatedAt.ToOADate
                                    PriceStr = StationID & ":" & CommStr & ":" & ODate
                                End If
                            End If
                        End If
                    End If
                    If PriceStr <> "" Then PriceArr(Block - 1).Add(PriceStr)
                Next
            Next
        End If
        ' The flag is raised only after both passes, so a waiter that sees True can read the
        ' complete block.
        PP_Prices_BlockReady(Block) = True
    End Sub

    ''' <summary>
    ''' Worker k is started only when UsedCPUCores is greater than k - 1. With 4 cores, blocks 1 to
    ''' 4 run and the rest are never started.
    ''' </summary>
    Sub PP_Systems()
        Dim BlockAction As Action = New Action(AddressOf C32_ExtractSystems_Block1)
        ' BeginInvoke runs the delegate on a thread-pool thread and returns at once, so all
        ' workers run while this method goes on to the waiting loop.
        BlockAction.BeginInvoke(Nothing, Nothing)
        If UsedCPUCores > 1 Then BlockAction = New Action(AddressOf C32_ExtractSystems_Block2) : BlockAction.BeginInvoke(Nothing, Nothing)
        If UsedCPUCores > 2 Then BlockAction = New Action(AddressOf C32_ExtractSystems_Block3) : BlockAction.BeginInvoke(Nothing, Nothing)
        If UsedCPUCores > 3 Then BlockAction = New Action(AddressOf C32_ExtractSystems_Block4) : BlockAction.BeginInvoke(Nothing, Nothing)
        If UsedCPUCores > 4 Then BlockAction = New Action(AddressOf C32_ExtractSystems_Block5) : BlockAction.BeginInvoke(Nothing, Nothing)
        If UsedCPUCores > 5 Then BlockAction = New Action(AddressOf C32_ExtractSystems_Block6) : BlockAction.BeginInvoke(Nothing, Nothing)
        If UsedCPUCores > 6 Then BlockAction = New Action(AddressOf C32_ExtractSystems_Block7) : BlockAction.BeginInvoke(Nothing, Nothing)
        If UsedCPUCores > 7 Then BlockAction = New Action(AddressOf C32_ExtractSystems_Block8) : BlockAction.BeginInvoke(Nothing, Nothing)
        If UsedCPUCores > 8 Then BlockAction = New Action(AddressOf C32_ExtractSystems_Block9) : BlockAction.BeginInvoke(Nothing, Nothing)
        If UsedCPUCores > 9 Then BlockAction = New Action(AddressOf C32_ExtractSystems_Block10) : BlockAction.BeginInvoke(Nothing, Nothing)
        If UsedCPUCores > 10 Then BlockAction = New Action(AddressOf C32_ExtractSystems_Block11) : BlockAction.BeginInvoke(Nothing, Nothing)
        If UsedCPUCores > 11 Then BlockAction = New Action(AddressOf C32_ExtractSystems_Block12) : BlockAction.BeginInvoke(Nothing, Nothing)
        If UsedCPUCores > 12 Then BlockAction = New Action(AddressOf C32_ExtractSystems_Block13) : BlockAction.BeginInvoke(Nothing, Nothing)
        If UsedCPUCores > 13 Then BlockAction = New Action(AddressOf C32_ExtractSystems_Block14) : BlockAction.BeginInvoke(Nothing, Nothing)
        If UsedCPUCores > 14 Then BlockAction = New Action(AddressOf C32_ExtractSystems_Block15) : BlockAction.BeginInvoke(Nothing, Nothing)
        If UsedCPUCores > 15 Then BlockAction = New Action(AddressOf C32_ExtractSystems_Block16) : BlockAction.BeginInvoke(Nothing, Nothing)
        If UsedCPUCores > 16 Then BlockAction = New Action(AddressOf C32_ExtractSystems_Block17) : BlockAction.BeginInvoke(Nothing, Nothing)
        If UsedCPUCores > 17 Then BlockAction = New Action(AddressOf C32_ExtractSystems_Block18) : BlockAction.BeginInvoke(Nothing, Nothing)
        If UsedCPUCores > 18 Then BlockAction = New Action(AddressOf C32_ExtractSystems_Block19) : BlockAction.BeginInvoke(Nothing, Nothing)
        If UsedCPUCores > 19 Then BlockAction = New Action(AddressOf C32_ExtractSystems_Block20) : BlockAction.BeginInvoke(Nothing, Nothing)
        If UsedCPUCores > 20 Then BlockAction = New Action(AddressOf C32_ExtractSystems_Block21) : BlockAction.BeginInvoke(Nothing, Nothing)
        If UsedCPUCores > 21 Then BlockAction = New Action(AddressOf C32_ExtractSystems_Block22) : BlockAction.BeginInvoke(Nothing, Nothing)
        If UsedCPUCores > 22 Then BlockAction = New Action(AddressOf C32_ExtractSystems_Block23) : BlockAction.BeginInvoke(Nothing, Nothing)
        If UsedCPUCores > 23 Then BlockAction = New Action(AddressOf C32_ExtractSystems_Block24) : BlockAction.BeginInvoke(Nothing, Nothing)
        If UsedCPUCores > 24 Then BlockAction = New Action(AddressOf C32_ExtractSystems_Block25) : BlockAction.BeginInvoke(Nothing, Nothing)
        If UsedCPUCores > 25 Then BlockAction = New Action(AddressOf C32_ExtractSystems_Block26) : BlockAction.BeginInvoke(Nothing, Nothing)
        If UsedCPUCores > 26 Then BlockAction = New Action(AddressOf C32_ExtractSystems_Block27) : BlockAction.BeginInvoke(Nothing, Nothing)
        If UsedCPUCores > 27 Then BlockAction = New Action(AddressOf C32_ExtractSystems_Block28) : BlockAction.BeginInvoke(Nothing, Nothing)
        If UsedCPUCores > 28 Then BlockAction = New Action(AddressOf C32_ExtractSystems_Block29) : BlockAction.BeginInvoke(Nothing, Nothing)
        If UsedCPUCores > 29 Then BlockAction = New Action(AddressOf C32_ExtractSystems_Block30) : BlockAction.BeginInvoke(Nothing, Nothing)
        If UsedCPUCores > 30 Then BlockAction = New Action(AddressOf C32_ExtractSystems_Block31) : BlockAction.BeginInvoke(Nothing, Nothing)
        If UsedCPUCores > 31 Then BlockAction = New Action(AddressOf C32_ExtractSystems_Block32) : BlockAction.BeginInvoke(Nothing, Nothing)

        ' Blocks are waited on in order 1 to UsedCPUCores. Application.DoEvents keeps the message
        ' loop running while a flag is still False.
        For Ctr = 1 To UsedCPUCores
            While PP_Systems_BlockReady(Ctr) = False
                Application.DoEvents()
            End While
            ' The flag is reset once seen so that a later call waits again rather than passing at
            ' once on the old True.
            PP_Systems_BlockReady(Ctr) = False
        Next
    End Sub

    ''' <summary>
    ''' Parses the system in chunk 0. It adds one faction record per faction to FactionArr(0), looks
    ''' up power text in PowerStr, and adds one rebuilt system string to SystemArr(0).
    ''' </summary>
    Sub C32_ExtractSystems_Block1()
        Dim Block As Integer = 1
        PP_Systems_BlockReady(Block) = False
        Dim JsonStr As String = ProcStrings(Block - 1)
        If IsNothing(JsonStr) Then
            PP_Systems_BlockReady(Block) = True
            Exit Sub
        End If
        If JsonStr.Contains("id64") Then
            ' JsonObject is declared locally in this method, unlike in the price worker above.
            Dim JsonObject As Object
            Dim SysName As String
            Dim SysID64 As Long
            Dim sX, sY, sZ As Single
            Dim sAllegiance, sGovernment, sEconomy, sState As String
            Dim sSecurity As String
            Dim sPopulation As Long
            Dim sDate As String
            Dim sControllingFaction, sControllingName, sFactions As String
            Dim JsonFactions As Object
            Dim fFaction, fAllegiance, fGovernment, fState As String
            Dim fInfluence As Single
            Dim fLastUpdate As Long
            Dim PowerText As String
            Dim sUpdatedAt As DateTime
            If Right(JsonStr, 1) = "," Then JsonStr = Left(JsonStr, Len(JsonStr) - 1)
            JsonObject = JsonConvert.DeserializeObject(Of Object)(JsonStr)
            ' Each field is read from the whole system's serialized text, with the second argument
            ' passed as the value to fall back on.
            SysName = GetSystem("name" & Chr(34) & ":", "", JsonObject.ToString)
            SysID64 = GetSystem("id64", CLng(0), JsonObject.ToString)
            sX = CSng(TryCDec(GetSystem("x" & Chr(34), CSng(0), JsonObject.ToString)))
            sY = CSng(TryCDec(GetSystem("y" & Chr(34), CSng(0), JsonObject.ToString)))
            ' The text removed is the newline plus the two-space-indented brace that indented
            ' ToString output places after the last field of an object.
            sZ = CSng(TryCDec(Replace(GetSystem("z" & Chr(34), CSng(0), JsonObject.ToString), Environment.NewLine & "  }", "")))
            sAllegiance = GetSystem("allegiance" & Chr(34) & ":", "", JsonObject.ToString)
            sGovernment = GetSystem("government" & Chr(34) & ":", "", JsonObject.ToString)
            sEconomy = GetSystem("economy" & Chr(34) & ":", "", JsonObject.ToString)
            ' An economy read as "ul" is stored as "None". The state gets the same treatment
            ' below.
            If sEconomy = "ul" Then sEconomy = "None"
            sSecurity = GetSystem("security" & Chr(34) & ":", "", JsonObject.ToString)
            ' Val keeps only the leading numeric part of the returned text, so an empty result
            ' gives 0.
            sPopulation = Val(GetSystem("population", CLng(0), JsonObject.ToString))
            ' Quotes on both sides of date mean a key that only ends in "date" does not match.
            sDate = Replace(GetSystem(Chr(34) & "date" & Chr(34) & ":", "", JsonObject.ToString), Chr(34), "")
            sState = GetSystem("state" & Chr(34) & ":", "", JsonObject.ToString)
            If sState = "ul" Then sState = "None"
            sControllingFaction = GetSystem("controllingFaction" & Chr(34) & ":", "", JsonObject.ToString, True, "},")
            ' The controlling faction's name is read from the text captured for controllingFaction
            ' only, not from the whole system.
            sControllingName = GetSystem("name" & Chr(34) & ":", "", sControllingFaction)
            sFactions = Chr(34) & "factions" & Chr(34) & ":[]"
            JsonFactions = JsonObject("factions")
            If Not IsNothing(JsonFactions) Then
                sFactions = "factions" & Chr(34) & ":" & Chr(91)
                Dim TempStr2 As String = ""
                For Each fac In JsonFactions
                    fFaction = GetSystem("name" & Chr(34) & ":", "", fac.ToString)
                    fState = GetSystem("state" & Chr(34) & ":", "", fac.ToString)
                    fGovernment = GetSystem("government" & Chr(34) & ":", "", fac.ToString)
                    fInfluence = CSng(TryCDec(GetSystem("influence", CSng(0), fac.ToString)))
                    fAllegiance = GetSystem("allegiance" & Chr(34) & ":", "", fac.ToString)
                    fLastUpdate = GetSystem("lastUpdate", CLng(0), fac.ToString)
                    ' lastUpdate is treated as Unix seconds and becomes an OLE Automation date,
                    ' the same kind of number the price records use.
                    Dim FDate As DateTime = UnixToDateTime(fLastUpdate)
                    Dim LastUpdate As Double = FDate.ToOADate

                    ' An empty faction state is stored as "NONE", which differs in case from the
                    ' "None" used for the system state.
                    If fState = "" Then fState = "NONE"
                    ' The record has the form
                    ' "SysID64:faction;state;government;influence;allegiance;lastUpdate", for
                    ' example "12:Alpha;Boom;Democracy;0.25;Federation;36526.5".
                    TempStr2 = SysID64 & ":" & fFaction & ";" & fState & ";" & fGovernment & ";" & fInfluence & ";" & fAllegiance & ";" & LastUpdate
                    FactionArr(Block - 1).Add(TempStr2)
                Next
                sFactions = sFactions & TempStr2 & Chr(93)
            End If
            PowerText = ""
            ' The search uses the id followed by a colon, so system 12 matches "12:..." but not
            ' "123:...". The first matching entry is used.
            Dim PowerIndex As Integer = PowerStr.FindIndex(Function(P As String) P.StartsWith(SysID64 & ":"))
            If PowerIndex <> -1 Then
                ' The power text is the second colon-separated field of the entry, and any text
                ' after a further colon is dropped.
                PowerText = PowerStr(PowerIndex).Split(CChar(":"))(1)
            End If
            sUpdatedAt = ConvertDate(sDate)
            Dim Unix As Long = DateTimeToUnix(sUpdatedAt)
            ' Fix truncates to whole days, so 36526.75 becomes 36526 and the time of day is lost.
            Dim ODate As Double = Fix(sUpdatedAt.ToOADate)

            ' The coordinates use the invariant culture, so the decimal point is always "."
            ' whatever the locale. The population is written as a quoted string and the date as
            ' the whole-day number.
            Dim sysstr As String = "{" & Chr(34) & "id64" & Chr(34) & ":" & SysID64 & "," & Chr(34) & "name" & Chr(34) & ":" & Chr(34) & SysName & Chr(34) & "," &
                    Chr(34) & "x" & Chr(34) & ":" & sX.ToString(System.Globalization.CultureInfo.InvariantCulture) & "," &
                    Chr(34) & "y" & Chr(34) & ":" & sY.ToString(System.Globalization.CultureInfo.InvariantCulture) & "," &
                    Chr(34) & "z" & Chr(34) & ":" & sZ.ToString(System.Globalization.CultureInfo.InvariantCulture) & "," &
                    Chr(34) & "allegiance" & Chr(34) & ":" & Chr(34) & sAllegiance & Chr(34) & "," &
                    Chr(34) & "government" & Chr(34) & ":" & Chr(34) & sGovernment & Chr(34) & "," &
                    Chr(34) & "economy" & Chr(34) & ":" & Chr(34) & sEconomy & Chr(34) & "," &
                    Chr(34) & "security" & Chr(34) & ":" & Chr(34) & sSecurity & Chr(34) & "," &
                    Chr(34) & "population" & Chr(34) & ":" & Chr(34) & sPopulation.ToString & Chr(34) & "," &
                    Chr(34) & "state" & Chr(34) & ":" & Chr(34) & sState & Chr(34) & "," &
                    Chr(34) & "controllingFaction" & Chr(34) & ":" & Chr(34) & sControllingName & Chr(34) & "," &
                    Chr(34) & "power" & Chr(34) & ":" & Chr(34) & PowerText & Chr(34) & "," &
                    Chr(34) & "date" & Chr(34) & ":" & ODate & "}"
            ' Each block adds at most one system string, because each chunk holds a single system.
            SystemArr(Block - 1).Add(sysstr)
        End If
        ' The flag is raised whether or not the chunk contained "id64".
        PP_Systems_BlockReady(Block) = True
    End Sub
End Module
