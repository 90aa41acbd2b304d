' Refreshes the sixth slice of the station table in Ar_DBRegMarkets from the raw station text held
' in StationStr. For each row in its slice, it compares the stored "updated_at" value with the one
' in the text and skips rows that have not changed unless RenewData is set. Changed rows are
' copied into row 6 of the Mdata scratch table, rebuilt field by field using GetSystem lookups and
' bracket scanning, and then copied back. Progress is reported through PP_Station_BlockReady(6)
' and through atomic updates to ProcTicks and AzProcessed.
Partial Module MD_Parallel

    Public Sub C32_Station_Block6()
        Dim i As Integer
        Dim CpuCoreNr As Integer = 6
        Dim StartTime As DateTime
        Dim EndTime As DateTime
        Dim StartI As Integer
        Dim StopI As Integer
        Dim S As String
        Dim Sys As String
        Dim Arr() As String
        Dim StartAt As Integer
        Dim StopAt As Integer
        Dim ProcTest As TimeSpan

        ' The ready slot for this block is cleared on entry and set again at the very end, which
        ' also happens after an abort.
        MD_VELRELIN_Vars.PP_Station_BlockReady(CpuCoreNr) = False

        ' The last used block runs to AzArr so it takes the remainder; any other block ends at BR
        ' times its block number.
        If MD_VELRELIN_Vars.UsedCPUCores = CpuCoreNr Then
            StopAt = EXT_NorriVan.AzArr
        Else
            StopAt = (EXT_NorriVan.BR * CpuCoreNr)
        End If

        ' With BR = 100 this block covers rows 501 to 600, or 501 to AzArr when it is the last
        ' one. VB evaluates a For bound once, so reusing StopAt inside the loop does not change
        ' the range.
        For i = ((EXT_NorriVan.BR * (CpuCoreNr - 1)) + 1) To StopAt

            StartTime = Now()

            ' StationStr is read with i - 1, while Ar_DBRegMarkets is indexed by i directly.
            Sys = MD_VELRELIN_Vars.StationStr(i - 1)

            ' A station with no text gets no update, but it is still timed and counted below.
            If Not IsNothing(Sys) Then

                EXT_NorriVan.NoUpdate(CpuCoreNr) = False

                ' Check for update
                StartAt = MD_VELRELIN_Vars.Ar_DBRegMarkets(i, 34)
                S = "updated_at"
                StopAt = 0
                ' StartAt holds the stored timestamp from column 34 and StopAt receives the one
                ' read from the text. Equal or older text is skipped unless RenewData forces a
                ' refresh.
                StopAt = MD_VELRELIN_Functions.GetSystem(S, StopAt, Sys, "")
                If StartAt >= StopAt And EXT_NorriVan.RenewData = False Then
                    EXT_NorriVan.NoUpdate(CpuCoreNr) = True
                Else
                    ' The new timestamp is written before the backup below, so the copied row
                    ' already carries it.
                    MD_VELRELIN_Vars.Ar_DBRegMarkets(i, 34) = StopAt
                End If

                If EXT_NorriVan.NoUpdate(CpuCoreNr) = False Then

                    ' Make a backup first
                    For StopAt = 1 To UBound(MD_VELRELIN_Vars.Ar_DBRegMarkets, 2)
                        ' Every column is copied into this block's own Mdata row. Columns that are
                        ' not rewritten below, such as column 20 when no rare matches, keep their
                        ' old values.
                        EXT_NorriVan.Mdata(CpuCoreNr, StopAt) = MD_VELRELIN_Vars.Ar_DBRegMarkets(i, StopAt)
                    Next StopAt

                    EXT_NorriVan.DoUpdate = True

                    ' Get most of Surface-station influenced by faction 
                    S = "government"""
                    Dim Gov As String
                    Gov = ""
                    Gov = MD_VELRELIN_Functions.GetSystem(S, Gov, Sys, "")
                    EXT_NorriVan.Mdata(CpuCoreNr, 28) = Gov

                    S = "allegiance"
                    StopAt = 0
                    StopAt = MD_VELRELIN_Functions.GetSystem(S, StopAt, Sys, "")
                    EXT_NorriVan.Mdata(CpuCoreNr, 6) = StopAt

                    ' The type is fetched only when column 12 is still 0, so a type that was
                    ' already set is kept.
                    If EXT_NorriVan.Mdata(CpuCoreNr, 12) = 0 Then
                        S = "type"
                        StopAt = 0
                        StopAt = MD_VELRELIN_Functions.GetSystem(S, StopAt, Sys, "")
                        EXT_NorriVan.Mdata(CpuCoreNr, 12) = StopAt
                    End If

                    'blackmarket, refuel, rearm, repair, has_material_trader, has_technology_broker, has_interstellar_factors, has_outfitting, has_shipyard
                    S = "has_blackmarket"
                    Dim Bolb As Boolean = False
                    ' Double quotes are stripped before CBool. The same pattern sets each service
                    ' column to 1 or 0: 18, 13, 15, 14, 36, 35 and 31.
                    Bolb = CBool(Replace((MD_VELRELIN_Functions.GetSystem(S, Bolb, Sys, "")), Chr(34), ""))
                    If Bolb = True Then
                        EXT_NorriVan.Mdata(CpuCoreNr, 18) = 1
                    Else
                        EXT_NorriVan.Mdata(CpuCoreNr, 18) = 0
                    End If
                    S = "has_refuel"
                    Bolb = False
                    Bolb = CBool(Replace((MD_VELRELIN_Functions.GetSystem(S, Bolb, Sys, "")), Chr(34), ""))
                    If Bolb = True Then
                        EXT_NorriVan.Mdata(CpuCoreNr, 13) = 1
                    Else
                        EXT_NorriVan.Mdata(CpuCoreNr, 13) = 0
                    End If
                    S = "has_rearm"
                    Bolb = False
                    Bolb = CBool(Replace((MD_VELRELIN_Functions.GetSystem(S, Bolb, Sys, "")), Chr(34), ""))
                    If Bolb = True Then
                        EXT_NorriVan.Mdata(CpuCoreNr, 15) = 1
                    Else
                        EXT_NorriVan.Mdata(CpuCoreNr, 15) = 0
                    End If
                    S = "has_repair"
                    Bolb = False
                    Bolb = CBool(Replace((MD_VELRELIN_Functions.GetSystem(S, Bolb, Sys, "")), Chr(34), ""))
                    If Bolb = True Then
                        EXT_NorriVan.Mdata(CpuCoreNr, 14) = 1
                    Else
                        EXT_NorriVan.Mdata(CpuCoreNr, 14) = 0
                    End If

                    S = "has_material_trader"
                    Bolb = False
                    Bolb = CBool(Replace((MD_VELRELIN_Functions.GetSystem(S, Bolb, Sys, "")), Chr(34), ""))
                    If Bolb = True Then
                        EXT_NorriVan.Mdata(CpuCoreNr, 36) = 1
                    Else
                        EXT_NorriVan.Mdata(CpuCoreNr, 36) = 0
                    End If

                    S = "has_technology_broker"
                    Bolb = False
                    Bolb = CBool(Replace((MD_VELRELIN_Functions.GetSystem(S, Bolb, Sys, "")), Chr(34), ""))
                    If Bolb = True Then
                        EXT_NorriVan.Mdata(CpuCoreNr, 35) = 1
                    Else
                        EXT_NorriVan.Mdata(CpuCoreNr, 35) = 0
                    End If

                    S = "has_interstellar_factors"
                    Bolb = False
                    Bolb = CBool(Replace((MD_VELRELIN_Functions.GetSystem(S, Bolb, Sys, "")), Chr(34), ""))
                    If Bolb = True Then
                        EXT_NorriVan.Mdata(CpuCoreNr, 31) = 1
                    Else
                        EXT_NorriVan.Mdata(CpuCoreNr, 31) = 0
                    End If

                    S = "has_outfitting"
                    Dim BolBc As Boolean = False
                    Dim Modsell As String = "selling_modules"
                    BolBc = CBool(Replace((MD_VELRELIN_Functions.GetSystem(S, BolBc, Sys, "")), Chr(34), ""))
                    If BolBc = True Then
                        EXT_NorriVan.Mdata(CpuCoreNr, 16) = 1
                        ' The scan starts three characters past the key. In text like
                        ' "selling_modules":[1,2] it lands on the first character inside the
                        ' bracket.
                        StartI = InStr(Sys, Modsell) + Len(Modsell) + 3
                        ' StopI points one past the closing bracket, which is why the length below
                        ' subtracts 1. If the remainder is 1,2]…, InStr gives 4 and the length is
                        ' 3, yielding "1,2".
                        StopI = InStr(Mid(Sys, StartI), "]") + StartI
                        S = Mid(Sys, StartI, StopI - StartI - 1)

                        ' An empty module list clears the outfitting flag even when has_outfitting
                        ' was true.
                        If S = "" Then
                            EXT_NorriVan.Mdata(CpuCoreNr, 16) = 0
                            EXT_NorriVan.Mdata(CpuCoreNr, 39) = ""
                        Else
                            EXT_NorriVan.Mdata(CpuCoreNr, 16) = 1
                            EXT_NorriVan.Mdata(CpuCoreNr, 39) = S
                        End If
                    Else
                        EXT_NorriVan.Mdata(CpuCoreNr, 16) = 0
                        EXT_NorriVan.Mdata(CpuCoreNr, 39) = ""
                    End If

                    S = "has_shipyard"
                    Dim BolC As Boolean = False
                    Dim SelShips As String = "selling_ships"
                    Dim ShipType As Long = 0
                    BolC = CBool(Replace((MD_VELRELIN_Functions.GetSystem(S, BolC, Sys, "")), Chr(34), ""))
                    If BolC = True Then
                        EXT_NorriVan.Mdata(CpuCoreNr, 17) = 1
                        ' When there is a shipyard, the selling_ships value goes into column 21;
                        ' without one, both 17 and 21 are 0.
                        ShipType = MD_VELRELIN_Functions.GetSystem(SelShips, ShipType, Sys, "")
                        EXT_NorriVan.Mdata(CpuCoreNr, 21) = ShipType
                    Else
                        EXT_NorriVan.Mdata(CpuCoreNr, 17) = 0
                        EXT_NorriVan.Mdata(CpuCoreNr, 21) = 0
                    End If

                    'get Economies of market
                    Dim SelS As String = "economies"
                    Dim PlanS0 As String
                    Dim PlanS1 As String
                    StartI = InStr(Sys, SelS) + Len(SelS) + 3
                    ' Unlike the module scan, 1 is subtracted here, so the length below is plain
                    ' StopI - StartI.
                    StopI = (InStr(Mid(Sys, StartI), "]") - 1) + StartI
                    S = Replace(Mid(Sys, StartI, StopI - StartI), Chr(34), "")
                    If Not IsNothing(S) Then
                        Arr = S.Split(",")
                        ' Splitting an empty string yields one empty element, so both economies
                        ' become "0". With a single economy only the second one defaults to "0".
                        If Arr(0) = "" Then
                            PlanS0 = "0"
                            PlanS1 = "0"
                        Else
                            PlanS0 = Arr(0)
                            If Arr.Length > 1 Then PlanS1 = Arr(1) Else PlanS1 = "0"
                        End If
                    Else
                        PlanS0 = "0"
                        PlanS1 = "0"
                    End If
                    ' Both parts must convert with CInt, because columns 7 and 8 hold numbers.
                    EXT_NorriVan.Mdata(CpuCoreNr, 7) = CInt(PlanS0)
                    EXT_NorriVan.Mdata(CpuCoreNr, 8) = CInt(PlanS1)

                    'get controlling faction
                    S = "controllingFaction"
                    Dim FacNam As String = ""
                    Dim FacState As String = "states"
                    Dim FacSta As String = ""
                    FacNam = MD_VELRELIN_Functions.GetSystem(S, FacNam, Sys, "")
                    ' The faction's states, upper-cased, are stored only when a faction name was
                    ' found; otherwise both columns are emptied.
                    If FacNam <> "" Then
                        EXT_NorriVan.Mdata(CpuCoreNr, 26) = FacNam
                        FacSta = UCase(MD_VELRELIN_Functions.GetSystem(FacState, FacSta, Sys, ""))
                        EXT_NorriVan.Mdata(CpuCoreNr, 27) = FacSta
                    Else
                        EXT_NorriVan.Mdata(CpuCoreNr, 26) = ""
                        EXT_NorriVan.Mdata(CpuCoreNr, 27) = ""
                    End If

                    Dim BinStat As Object = 0
                    For StartAt = 1 To MD_VELRELIN_Vars.AzPlayerShips
                        ' Each player ship whose columns 4 and 5 match this market's columns 4 and
                        ' 2 sets the bit numbered by its column 2. For example, ships with values
                        ' 0 and 3 give 1 Or 8 = 9.
                        If MD_VELRELIN_Vars.Ar_PlayerShips(StartAt, 4) = MD_VELRELIN_Vars.Ar_DBRegMarkets(i, 4) And MD_VELRELIN_Vars.Ar_PlayerShips(StartAt, 5) = MD_VELRELIN_Vars.Ar_DBRegMarkets(i, 2) Then
                            BinStat = BinStat Or CLng(2 ^ MD_VELRELIN_Vars.Ar_PlayerShips(StartAt, 2))
                        End If
                    Next StartAt
                    EXT_NorriVan.Mdata(CpuCoreNr, 19) = BinStat

                    'Get Rares
                    For RareNr As Long = 1 To MD_VELRELIN_Vars.AzRares
                        ' The first rare whose column 8 equals the market's column 38 supplies
                        ' column 20, and the search stops there.
                        If MD_VELRELIN_Vars.Ar_DBRares(RareNr, 8) = MD_VELRELIN_Vars.Ar_DBRegMarkets(i, 38) Then
                            EXT_NorriVan.Mdata(CpuCoreNr, 20) = MD_VELRELIN_Vars.Ar_DBRares(RareNr, 1)
                            Exit For
                        End If
                    Next RareNr

                    'Get prohibited Commodities
                    Dim ProHC As String = "prohibitedCommodities"
                    Dim prohItems As String = ""
                    StartI = InStr(Sys, ProHC) + Len(ProHC) + 3
                    StopI = (InStr(Mid(Sys, StartI), "]") - 1) + StartI
                    ' When nothing lies between the key and the bracket, column 37 is set to an
                    ' empty string.
                    If StopI > StartI Then
                        S = Replace(Mid(Sys, StartI, StopI - StartI), Chr(34), "")
                        EXT_NorriVan.Mdata(CpuCoreNr, 37) = S
                    Else
                        EXT_NorriVan.Mdata(CpuCoreNr, 37) = prohItems
                    End If

                    ' Return station into main db
                    EXT_NorriVan.Mdata(CpuCoreNr, 34) = MD_VELRELIN_Vars.Ar_DBRegMarkets(i, 34)
                    ' The whole rebuilt scratch row replaces the market row, including column 34,
                    ' which was refreshed just above.
                    For StopAt = 1 To UBound(MD_VELRELIN_Vars.Ar_DBRegMarkets, 2)
                        MD_VELRELIN_Vars.Ar_DBRegMarkets(i, StopAt) = EXT_NorriVan.Mdata(CpuCoreNr, StopAt)
                    Next StopAt

                End If

            End If

            ' The abort flag is checked after each station. When it is set, the current station is
            ' neither timed nor counted.
            If MD_VELRELIN_Vars.AbortUpdate = True Then
                Exit For
            End If

            EndTime = Now()
            ProcTest = EndTime.Subtract(StartTime)
            ' Elapsed time and the processed count are added with Interlocked because these totals
            ' are shared counters rather than per-block slots.
            Threading.Interlocked.Add(EXT_NorriVan.ProcTicks, ProcTest.Ticks)
            Threading.Interlocked.Increment(MD_VELRELIN_Vars.AzProcessed)
        Next i

        MD_VELRELIN_Vars.PP_Station_BlockReady(CpuCoreNr) = True

    End Sub

End Module
