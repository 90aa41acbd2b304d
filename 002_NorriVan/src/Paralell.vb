' Runs station and price extraction as parallel blocks. PP_Stations and PP_Prices each start one
' worker per used core, up to 32, through delegate BeginInvoke, then wait until every started
' worker has raised its ready flag. Worker k reads slot k-1 of ProcStrings and signals through
' index k of a 1-based ready-flag array, so launchers and workers share ProcStrings, the result
' lists and the flag arrays. The price worker parses its input as one system's JSON, walks the
' system's stations and the stations on each body, skips carriers and stations without a market,
' and adds one text record per station to its own PriceArr list. Callers should read results only
' after the matching PP_..._Ready flag is True.
Imports System.IO.Compression
Imports Newtonsoft.Json

Partial Module Paralell
    ''' <summary>
    ''' Starts the station workers and blocks the caller until they finish, then sets
    ''' PP_Stations_Ready. The number of workers is UsedCPUCores, capped by the 32 blocks wired up
    ''' here.
    ''' </summary>
    Public Sub PP_Stations()
        ' Block 1 is always started, even when UsedCPUCores is 0 or less. In that case the wait
        ' loop below runs zero times, so PP_Stations_Ready becomes True while block 1 may still be
        ' running.
        Dim UpdateEDDN As New Action(AddressOf C32_ExtractStations_Block1)
        UpdateEDDN.BeginInvoke(Nothing, Nothing)

        ' Each further block k starts only when UsedCPUCores is at least k. For example, with
        ' UsedCPUCores = 4, blocks 1 to 4 start and every later test fails.
        If UsedCPUCores > 1 Then
            Dim UpdateEDDN02 As New Action(AddressOf C32_ExtractStations_Block2)
            UpdateEDDN02.BeginInvoke(Nothing, Nothing)
        End If

        If UsedCPUCores > 2 Then
            Dim UpdateEDDN03 As New Action(AddressOf C32_ExtractStations_Block3)
            UpdateEDDN03.BeginInvoke(Nothing, Nothing)
        End If

        If UsedCPUCores > 3 Then
            Dim UpdateEDDN04 As New Action(AddressOf C32_ExtractStations_Block4)
            UpdateEDDN04.BeginInvoke(Nothing, Nothing)
        End If

        If UsedCPUCores > 4 Then
            Dim UpdateEDDN05 As New Action(AddressOf C32_ExtractStations_Block5)
            UpdateEDDN05.BeginInvoke(Nothing, Nothing)
        End If

        If UsedCPUCores > 5 Then
            Dim UpdateEDDN06 As New Action(AddressOf C32_ExtractStations_Block6)
            UpdateEDDN06.BeginInvoke(Nothing, Nothing)
        End If

        If UsedCPUCores > 6 Then
            Dim UpdateEDDN07 As New Action(AddressOf C32_ExtractStations_Block7)
            UpdateEDDN07.BeginInvoke(Nothing, Nothing)
        End If

        If UsedCPUCores > 7 Then
            Dim UpdateEDDN08 As New Action(AddressOf C32_ExtractStations_Block8)
            UpdateEDDN08.BeginInvoke(Nothing, Nothing)
        End If

        If UsedCPUCores > 8 Then
            Dim UpdateEDDN09 As New Action(AddressOf C32_ExtractStations_Block9)
            UpdateEDDN09.BeginInvoke(Nothing, Nothing)
        End If

        If UsedCPUCores > 9 Then
            Dim UpdateEDDN10 As New Action(AddressOf C32_ExtractStations_Block10)
            UpdateEDDN10.BeginInvoke(Nothing, Nothing)
        End If

        If UsedCPUCores > 10 Then
            Dim UpdateEDDN11 As New Action(AddressOf C32_ExtractStations_Block11)
            UpdateEDDN11.BeginInvoke(Nothing, Nothing)
        End If

        If UsedCPUCores > 11 Then
            Dim UpdateEDDN12 As New Action(AddressOf C32_ExtractStations_Block12)
            UpdateEDDN12.BeginInvoke(Nothing, Nothing)
        End If

        If UsedCPUCores > 12 Then
            Dim UpdateEDDN13 As New Action(AddressOf C32_ExtractStations_Block13)
            UpdateEDDN13.BeginInvoke(Nothing, Nothing)
        End If

        If UsedCPUCores > 13 Then
            Dim UpdateEDDN14 As New Action(AddressOf C32_ExtractStations_Block14)
            UpdateEDDN14.BeginInvoke(Nothing, Nothing)
        End If

        If UsedCPUCores > 14 Then
            Dim UpdateEDDN15 As New Action(AddressOf C32_ExtractStations_Block15)
            UpdateEDDN15.BeginInvoke(Nothing, Nothing)
        End If

        If UsedCPUCores > 15 Then
            Dim UpdateEDDN16 As New Action(AddressOf C32_ExtractStations_Block16)
            UpdateEDDN16.BeginInvoke(Nothing, Nothing)
        End If

        If UsedCPUCores > 16 Then
            Dim UpdateEDDN17 As New Action(AddressOf C32_ExtractStations_Block17)
            UpdateEDDN17.BeginInvoke(Nothing, Nothing)
        End If

        If UsedCPUCores > 17 Then
            Dim UpdateEDDN18 As New Action(AddressOf C32_ExtractStations_Block18)
            UpdateEDDN18.BeginInvoke(Nothing, Nothing)
        End If

        If UsedCPUCores > 18 Then
            Dim UpdateEDDN19 As New Action(AddressOf C32_ExtractStations_Block19)
            UpdateEDDN19.BeginInvoke(Nothing, Nothing)
        End If

        If UsedCPUCores > 19 Then
            Dim UpdateEDDN20 As New Action(AddressOf C32_ExtractStations_Block20)
            UpdateEDDN20.BeginInvoke(Nothing, Nothing)
        End If

        If UsedCPUCores > 20 Then
            Dim UpdateEDDN21 As New Action(AddressOf C32_ExtractStations_Block21)
            UpdateEDDN21.BeginInvoke(Nothing, Nothing)
        End If

        If UsedCPUCores > 21 Then
            Dim UpdateEDDN22 As New Action(AddressOf C32_ExtractStations_Block22)
            UpdateEDDN22.BeginInvoke(Nothing, Nothing)
        End If

        If UsedCPUCores > 22 Then
            Dim UpdateEDDN23 As New Action(AddressOf C32_ExtractStations_Block23)
            UpdateEDDN23.BeginInvoke(Nothing, Nothing)
        End If

        If UsedCPUCores > 23 Then
            Dim UpdateEDDN24 As New Action(AddressOf C32_ExtractStations_Block24)
            UpdateEDDN24.BeginInvoke(Nothing, Nothing)
        End If

        If UsedCPUCores > 24 Then
            Dim UpdateEDDN25 As New Action(AddressOf C32_ExtractStations_Block25)
            UpdateEDDN25.BeginInvoke(Nothing, Nothing)
        End If

        If UsedCPUCores > 25 Then
            Dim UpdateEDDN26 As New Action(AddressOf C32_ExtractStations_Block26)
            UpdateEDDN26.BeginInvoke(Nothing, Nothing)
        End If

        If UsedCPUCores > 26 Then
            Dim UpdateEDDN27 As New Action(AddressOf C32_ExtractStations_Block27)
            UpdateEDDN27.BeginInvoke(Nothing, Nothing)
        End If

        If UsedCPUCores > 27 Then
            Dim UpdateEDDN28 As New Action(AddressOf C32_ExtractStations_Block28)
            UpdateEDDN28.BeginInvoke(Nothing, Nothing)
        End If

        If UsedCPUCores > 28 Then
            Dim UpdateEDDN29 As New Action(AddressOf C32_ExtractStations_Block29)
            UpdateEDDN29.BeginInvoke(Nothing, Nothing)
        End If

        If UsedCPUCores > 29 Then
            Dim UpdateEDDN30 As New Action(AddressOf C32_ExtractStations_Block30)
            UpdateEDDN30.BeginInvoke(Nothing, Nothing)
        End If

        If UsedCPUCores > 30 Then
            Dim UpdateEDDN31 As New Action(AddressOf C32_ExtractStations_Block31)
            UpdateEDDN31.BeginInvoke(Nothing, Nothing)
        End If

        If UsedCPUCores > 31 Then
            Dim UpdateEDDN32 As New Action(AddressOf C32_ExtractStations_Block32)
            UpdateEDDN32.BeginInvoke(Nothing, Nothing)
        End If

        ' Waits for the flags in order 1..UsedCPUCores. Each wait spins until its flag is True, so
        ' the loop ends only once all started blocks have signalled, whatever order they finish
        ' in. DoEvents keeps the calling thread's message queue processed while it spins.
        For i As Integer = 1 To UsedCPUCores
            While PP_Stations_BlockReady(i) = False
                Application.DoEvents()
            End While
            ' Clears the flag after it has been seen, so that on the next run a flag left True
            ' from this run is not taken as "already done" before that block has started.
            PP_Stations_BlockReady(i) = False
        Next

        ' Set only after every waited-for block has signalled and its flag has been cleared.
        PP_Stations_Ready = True
    End Sub

    ''' <summary>
    ''' Same launch-and-wait scheme as PP_Stations, but for the price workers. It uses
    ''' PP_Prices_BlockReady and ends by setting PP_Prices_Ready.
    ''' </summary>
    Public Sub PP_Prices()
        Dim UpdateEDDN As New Action(AddressOf C32_ExtractPrices_Block1)
        UpdateEDDN.BeginInvoke(Nothing, Nothing)

        If UsedCPUCores > 1 Then
            Dim UpdateEDDN02 As New Action(AddressOf C32_ExtractPrices_Block2)
            UpdateEDDN02.BeginInvoke(Nothing, Nothing)
        End If

        If UsedCPUCores > 2 Then
            Dim UpdateEDDN03 As New Action(AddressOf C32_ExtractPrices_Block3)
            UpdateEDDN03.BeginInvoke(Nothing, Nothing)
        End If

        If UsedCPUCores > 3 Then
            Dim UpdateEDDN04 As New Action(AddressOf C32_ExtractPrices_Block4)
            UpdateEDDN04.BeginInvoke(Nothing, Nothing)
        End If

        If UsedCPUCores > 4 Then
            Dim UpdateEDDN05 As New Action(AddressOf C32_ExtractPrices_Block5)
            UpdateEDDN05.BeginInvoke(Nothing, Nothing)
        End If

        If UsedCPUCores > 5 Then
            Dim UpdateEDDN06 As New Action(AddressOf C32_ExtractPrices_Block6)
            UpdateEDDN06.BeginInvoke(Nothing, Nothing)
        End If

        If UsedCPUCores > 6 Then
            Dim UpdateEDDN07 As New Action(AddressOf C32_ExtractPrices_Block7)
            UpdateEDDN07.BeginInvoke(Nothing, Nothing)
        End If

        If UsedCPUCores > 7 Then
            Dim UpdateEDDN08 As New Action(AddressOf C32_ExtractPrices_Block8)
            UpdateEDDN08.BeginInvoke(Nothing, Nothing)
        End If

        If UsedCPUCores > 8 Then
            Dim UpdateEDDN09 As New Action(AddressOf C32_ExtractPrices_Block9)
            UpdateEDDN09.BeginInvoke(Nothing, Nothing)
        End If

        If UsedCPUCores > 9 Then
            Dim UpdateEDDN10 As New Action(AddressOf C32_ExtractPrices_Block10)
            UpdateEDDN10.BeginInvoke(Nothing, Nothing)
        End If

        If UsedCPUCores > 10 Then
            Dim UpdateEDDN11 As New Action(AddressOf C32_ExtractPrices_Block11)
            UpdateEDDN11.BeginInvoke(Nothing, Nothing)
        End If

        If UsedCPUCores > 11 Then
            Dim UpdateEDDN12 As New Action(AddressOf C32_ExtractPrices_Block12)
            UpdateEDDN12.BeginInvoke(Nothing, Nothing)
        End If

        If UsedCPUCores > 12 Then
            Dim UpdateEDDN13 As New Action(AddressOf C32_ExtractPrices_Block13)
            UpdateEDDN13.BeginInvoke(Nothing, Nothing)
        End If

        If UsedCPUCores > 13 Then
            Dim UpdateEDDN14 As New Action(AddressOf C32_ExtractPrices_Block14)
            UpdateEDDN14.BeginInvoke(Nothing, Nothing)
        End If

        If UsedCPUCores > 14 Then
            Dim UpdateEDDN15 As New Action(AddressOf C32_ExtractPrices_Block15)
            UpdateEDDN15.BeginInvoke(Nothing, Nothing)
        End If

        If UsedCPUCores > 15 Then
            Dim UpdateEDDN16 As New Action(AddressOf C32_ExtractPrices_Block16)
            UpdateEDDN16.BeginInvoke(Nothing, Nothing)
        End If

        If UsedCPUCores > 16 Then
            Dim UpdateEDDN17 As New Action(AddressOf C32_ExtractPrices_Block17)
            UpdateEDDN17.BeginInvoke(Nothing, Nothing)
        End If

        If UsedCPUCores > 17 Then
            Dim UpdateEDDN18 As New Action(AddressOf C32_ExtractPrices_Block18)
            UpdateEDDN18.BeginInvoke(Nothing, Nothing)
        End If

        If UsedCPUCores > 18 Then
            Dim UpdateEDDN19 As New Action(AddressOf C32_ExtractPrices_Block19)
            UpdateEDDN19.BeginInvoke(Nothing, Nothing)
        End If

        If UsedCPUCores > 19 Then
            Dim UpdateEDDN20 As New Action(AddressOf C32_ExtractPrices_Block20)
            UpdateEDDN20.BeginInvoke(Nothing, Nothing)
        End If

        If UsedCPUCores > 20 Then
            Dim UpdateEDDN21 As New Action(AddressOf C32_ExtractPrices_Block21)
            UpdateEDDN21.BeginInvoke(Nothing, Nothing)
        End If

        If UsedCPUCores > 21 Then
            Dim UpdateEDDN22 As New Action(AddressOf C32_ExtractPrices_Block22)
            UpdateEDDN22.BeginInvoke(Nothing, Nothing)
        End If

        If UsedCPUCores > 22 Then
            Dim UpdateEDDN23 As New Action(AddressOf C32_ExtractPrices_Block23)
            UpdateEDDN23.BeginInvoke(Nothing, Nothing)
        End If

        If UsedCPUCores > 23 Then
            Dim UpdateEDDN24 As New Action(AddressOf C32_ExtractPrices_Block24)
            UpdateEDDN24.BeginInvoke(Nothing, Nothing)
        End If

        If UsedCPUCores > 24 Then
            Dim UpdateEDDN25 As New Action(AddressOf C32_ExtractPrices_Block25)
            UpdateEDDN25.BeginInvoke(Nothing, Nothing)
        End If

        If UsedCPUCores > 25 Then
            Dim UpdateEDDN26 As New Action(AddressOf C32_ExtractPrices_Block26)
            UpdateEDDN26.BeginInvoke(Nothing, Nothing)
        End If

        If UsedCPUCores > 26 Then
            Dim UpdateEDDN27 As New Action(AddressOf C32_ExtractPrices_Block27)
            UpdateEDDN27.BeginInvoke(Nothing, Nothing)
        End If

        If UsedCPUCores > 27 Then
            Dim UpdateEDDN28 As New Action(AddressOf C32_ExtractPrices_Block28)
            UpdateEDDN28.BeginInvoke(Nothing, Nothing)
        End If

        If UsedCPUCores > 28 Then
            Dim UpdateEDDN29 As New Action(AddressOf C32_ExtractPrices_Block29)
            UpdateEDDN29.BeginInvoke(Nothing, Nothing)
        End If

        If UsedCPUCores > 29 Then
            Dim UpdateEDDN30 As New Action(AddressOf C32_ExtractPrices_Block30)
            UpdateEDDN30.BeginInvoke(Nothing, Nothing)
        End If

        If UsedCPUCores > 30 Then
            Dim UpdateEDDN31 As New Action(AddressOf C32_ExtractPrices_Block31)
            UpdateEDDN31.BeginInvoke(Nothing, Nothing)
        End If

        If UsedCPUCores > 31 Then
            Dim UpdateEDDN32 As New Action(AddressOf C32_ExtractPrices_Block32)
            UpdateEDDN32.BeginInvoke(Nothing, Nothing)
        End If

        ' Spins until each price block k in 1..UsedCPUCores reports ready, then resets its flag
        ' for the next run, as in PP_Stations.
        For i As Integer = 1 To UsedCPUCores
            While PP_Prices_BlockReady(i) = False
                Application.DoEvents()
            End While
            PP_Prices_BlockReady(i) = False
        Next

        PP_Prices_Ready = True
    End Sub

    ''' <summary>
    ''' Price worker for block 1: its input is ProcStrings(0), its output list is PriceArr(0) and
    ''' its flag is PP_Prices_BlockReady(1). It sets the flag on every path out, so PP_Prices never
    ''' waits forever on this block.
    ''' </summary>
    Public Sub C32_ExtractPrices_Block1()
        Dim Block As Integer = 1
        ' Cleared at entry so the launcher cannot see a stale True while this block is still
        ' working.
        PP_Prices_BlockReady(Block) = False
        Dim ProcString As String = ProcStrings(Block - 1)
        ' An empty slot means there is no work. The block reports ready at once and adds nothing.
        If IsNothing(ProcString) Then
            PP_Prices_BlockReady(Block) = True
            Exit Sub
        End If
        Dim ReturnString As String
        ' Input without "id64" is skipped entirely. Only the ready flag is set.
        If ProcString.Contains("id64") = True Then
            ' Drops one trailing comma so the text parses as a standalone JSON object. For
            ' example, "{...}," becomes "{...}".
            If Microsoft.VisualBasic.Right(ProcString, 1) = "," Then ProcString = Microsoft.VisualBasic.Left(ProcString, Len(ProcString) - 1)
            ' Deserializing as Object gives a late-bound JSON object, so the lookups below, such
            ' as ("bodies") and ("market"), are resolved at run time.
            JsonObject = JsonConvert.DeserializeObject(Of Object)(ProcString)
            Dim JSONArrayB As Object = JsonObject("bodies")
            Dim JSONArrayS As Object = JsonObject("stations")
            ' First pass covers stations listed directly under the system. The second pass below
            ' repeats the same per-station logic for stations listed under each body.
            For Each ED In JSONArrayS
                ReturnString = ""
                ' The station type is read as text from the station's JSON. Any station whose type
                ' contains "Carrier" is excluded, as is any station where no type is found.
                Dim ST As String = GetSystem("type"":", "", ED.ToString, False, "")
                If IsNothing(ST) = False Then
                    If ST.Contains("Carrier") = False Then
                        ' A station with no "market" member produces no record.
                        Dim Market As Object = ED("market")
                        If IsNothing(Market) = False Then
                            Dim ID64 As Long = 0
                            ' The id is read as text from the station JSON and converted with
                            ' CLng. It defaults to 0 when the lookup returns its default.
                            ID64 = CLng(GetSystem("""id", ID64, ED.ToString, False, ""))
                            ' The update time defaults to Now. Quote characters are stripped
                            ' before ConvertDate turns the text into a Date.
                            Dim UT = Replace(GetSystem("updateTime", Now, Market.ToString, False, ""), """", "")
                            Dim UTD As Date = ConvertDate(UT)
                            ' The commodities text is then split on "}". Each chunk is expected to
                            ' hold one commodity's fields, which are read one by one.
                            Dim ProductString As String = GetSystem("commodities", "", Market.ToString, True, "],")
                            Dim ProductArray = ProductString.Split("}"c)
                            If IsNothing(ProductArray) = False Then
                                Dim ProductList As String = ""
                                For Each Product As Object In ProductArray
                                    ' Each chunk gives four numbers, all defaulting to 0. Only
                                    ' chunks whose commodity id is above 0 are kept, which drops
                                    ' any chunk that carries no id.
                                    Dim PID As Long = CLng(GetSystem("commodityId", 0L, CStr(Product), False, ""))
                                    Dim BuyP As Integer = CInt(GetSystem("buyPrice", 0, CStr(Product), False, ""))
                                    ' Unlike the other three lookups, this one is made on the
                                    ' chunk with a comma appended.
                                    Dim SellP As Integer = CInt(GetSystem("sellPrice", 0, CStr(Product) & ",", False, ""))
                                    Dim Supply As Integer = CInt(GetSystem("supply", 0, CStr(Product), False, ""))
                                    If PID > 0 Then
                                        If ProductList <> "" Then ProductList &= ";"
                                        ' Products are joined as "id,buy,sell,supply", separated
                                        ' by ";". For example, two products give
                                        ' "5,100,90,20;7,0,300,0".
                                        ProductList &= CStr(PID) & "," & CStr(BuyP) & "," & CStr(SellP) & "," & CStr(Supply)
                                    End If
                                Next
                                If ProductList <> "" Then
                                    ' The time is stored as an OLE Automation date: a Double
                                    ' counting days, with the fraction giving the time of day.
                                    Dim utd_oa As Double = UTD.ToOADate
                                    ' Record layout is "stationId:productList:oaDate". For
                                    ' example, "123:5,100,90,20:45000.5". A station whose product
                                    ' list ends up empty produces no record.
                                    ReturnString = CStr(ID64) & ":" & ProductList & ":" & CStr(utd_oa)
                                End If
                            End If
                        End If
                    End If
                End If
                ' Each block writes only to its own list, PriceArr(Block - 1), so blocks do not
                ' add to the same list.
                If ReturnString <> "" Then PriceArr(Block - 1).Add(ReturnString)
            Next

            ' Second pass, over bodies: each body's "stations" array gets exactly the same
            ' filtering and record building as above. JSONArrayS is reused to hold it.
            For Each ED In JSONArrayB
                JSONArrayS = ED("stations")
                For Each ED2 In JSONArrayS
                    ReturnString = ""
                    Dim ST As String = GetSystem("type"":", "", ED2.ToString, False, "")
                    If IsNothing(ST) = False Then
                        If ST.Contains("Carrier") = False Then
                            Dim Market As Object = ED2("market")
                            If IsNothing(Market) = False Then
                                Dim ID64 As Long = 0
                                ID64 = CLng(GetSystem("""id", ID64, ED2.ToString, False, ""))
                                Dim UT = Replace(GetSystem("updateTime", Now, Market.ToString, False, ""), """", "")
                                Dim UTD As Date = ConvertDate(UT)
                                Dim ProductString As String = GetSystem("commodities", "", Market.ToString, True, "],")
                                Dim ProductArray = ProductString.Split("}"c)
                                If IsNothing(ProductArray) = False Then
                                    Dim ProductList As String = ""
                                    For Each Product As Object In ProductArray
                                        Dim PID As Long = CLng(GetSystem("commodityId", 0L, CStr(Product), False, ""))
                                        Dim BuyP As Integer = CInt(GetSystem("buyPrice", 0, CStr(Product), False, ""))
                                        Dim SellP As Integer = CInt(GetSystem("sellPrice", 0, CStr(Product) & ",", False, ""))
                                        Dim Supply As Integer = CInt(GetSystem("supply", 0, CStr(Product), False, ""))
                                        If PID > 0 Then
                                            If ProductList <> "" Then ProductList &= ";"
                                            ProductList &= CStr(PID) & "," & CStr(BuyP) & "," & CStr(SellP) & "," & CStr(Supply)
                                        End If
                                    Next
                                    If ProductList <> "" Then
                                        Dim utd_oa As Double = UTD.ToOADate
                                        ReturnString = CStr(ID64) & ":" & ProductList & ":" & CStr(utd_oa)
                                    End If
                                End If
                            End If
                        End If
                    End If
                    ' Records from body stations go into the same list as those from system-level
                    ' stations, after them.
                    If ReturnString <> "" Then PriceArr(Block - 1).Add(ReturnString)
                Next
            Next
        End If


        ' Signals PP_Prices that block 1 is finished. This is reached whether or not the input
        ' held any usable stations.
        PP_Prices_BlockReady(Block) = True
        Exit Sub
    End Sub


End Module
