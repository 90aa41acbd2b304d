' Refreshes one contiguous block of station rows in Ar_RelayRegMarkets from the per-station text
' held in StationStr, as the worker for block 31. The row range comes from BR and CPU, and the
' last core in use runs on to AzArr. A row is processed when the text's updated_at value is newer
' than the stored timestamp, or when RenewData forces it. Each such row is copied into this CPU's
' Mdata scratch row, filled from GetSystem lookups and hand-parsed bracket lists, and copied back.
' PP_Station_BlockReady(CPU) stays False while the loop runs, and shared progress totals are
' advanced atomically per row.
Partial Module MD_Parallel
    '******Relay Station CPU 31

    Public Sub C32_Relay_Station_Block31()
        Dim SysSym As String
        Dim MCnt As Integer
        Dim CPU As Integer
        Dim lStart As Date
        Dim lStopp As Date
        Dim lTime As TimeSpan
        Dim lBase As Integer
        Dim lEnde As Integer
        Dim HVal As Boolean
        Dim BPos1 As Integer
        Dim BPos2 As Integer
        Dim [cStr] As String
        Dim Cm() As String
        Dim InVal1 As String
        Dim InVal2 As String
        Dim MSgTime1 As Integer
        Dim SearchInSysString As String
        Dim SearchInStaString1 As String
        Dim SearchInStaString2 As String
        Dim SearchString3 As String
        Dim LowestValue As Integer
        Dim SysTimeStamp As Integer
        Dim Result As String
        Dim ModSym As String
        Dim lws As Long
        Dim FleetSum As Object
        Dim SFleet As Integer
        Dim ni As Long

        CPU = 31
        ' The block is marked not ready before any work starts, and the flag goes back to True
        ' only after the loop ends, whether it reaches lEnde or stops on an abort.
        PP_Station_BlockReady(CPU) = False

        ' When this block is the last one in use, it runs to AzArr so that rows beyond BR * CPU
        ' are still covered.
        If UsedCPUCores = CPU Then
            lEnde = AzArr
        Else
            lEnde = BR * CPU
        End If

        ' With BR = 100, the range is 100 * 30 + 1 = 3001 through 100 * 31 = 3100, or through
        ' AzArr for the last core.
        lBase = BR * (CPU - 1) + 1

        For x As Integer = lBase To lEnde
            lStart = Now
            ' Rows are numbered from 1 but StationStr from 0, so row 3001 reads StationStr(3000).
            SysSym = StationStr(x - 1)
            If IsNothing(SysSym) = False Then
                ' NoUpdate has one slot per CPU so parallel blocks do not overwrite each other's
                ' skip flag, and it is reset for every row.
                NoUpdate(CPU) = False
                MSgTime1 = Ar_RelayRegMarkets(x, 34)
                SearchInSysString = "updated_at"
                LowestValue = 0
                SysTimeStamp = GetSystem(SearchInSysString, LowestValue, SysSym)
                ' A row is skipped when its stored column 34 is at least as new as updated_at,
                ' unless RenewData is set. Otherwise the new timestamp is stored first, so the
                ' copy below carries it.
                If MSgTime1 >= SysTimeStamp And RenewData = False Then
                    NoUpdate(CPU) = True
                Else
                    Ar_RelayRegMarkets(x, 34) = SysTimeStamp
                End If
                If NoUpdate(CPU) = False Then
                    ' The whole row is copied into the Mdata slot first, so columns not rewritten
                    ' below keep their previous values on write-back, such as column 12 when
                    ' already set or column 20 when no rare matches.
                    For MCnt = 1 To UBound(Ar_RelayRegMarkets, 2)
                        Mdata(CPU, MCnt) = Ar_RelayRegMarkets(x, MCnt)
                    Next
                    ' DoUpdate is shared between blocks and is only ever set to True here.
                    DoUpdate = True
                    ' The appended quote mark ends the key, so a longer key that merely starts
                    ' with government is not taken.
                    SearchInSysString = "government" & Chr(34)
                    SearchInStaString1 = ""
                    SearchInStaString2 = ""
                    Result = GetSystem(SearchInSysString, SearchInStaString1, SysSym, SearchInStaString2)
                    Mdata(CPU, 28) = Result
                    SearchInSysString = "allegiance"
                    LowestValue = 0
                    Mdata(CPU, 6) = CInt(GetSystem(SearchInSysString, LowestValue, SysSym))
                    ' Column 12 is looked up only while it is still 0, and a nonzero value from
                    ' the copied row is kept.
                    If Mdata(CPU, 12) = 0 Then
                        SearchInSysString = "type"
                        LowestValue = 0
                        Mdata(CPU, 12) = CInt(GetSystem(SearchInSysString, LowestValue, SysSym))
                    End If

                    'Infrastructure of the Trade-Station

                    SearchInSysString = "has_blackmarket"
                    HVal = False
                    ' Quote marks are stripped so the returned text can be converted implicitly
                    ' into the Boolean HVal. The same pattern repeats for each has_ flag below,
                    ' mapping True to 1 and anything else to 0.
                    HVal = Replace(GetSystem(SearchInSysString, HVal, SysSym), Chr(34), "")
                    If HVal = True Then Mdata(CPU, 18) = 1 Else Mdata(CPU, 18) = 0

                    SearchInSysString = "has_refuel"
                    HVal = False
                    HVal = Replace(GetSystem(SearchInSysString, HVal, SysSym), Chr(34), "")
                    If HVal = True Then Mdata(CPU, 13) = 1 Else Mdata(CPU, 13) = 0

                    SearchInSysString = "has_rearm"
                    HVal = False
                    HVal = Replace(GetSystem(SearchInSysString, HVal, SysSym), Chr(34), "")
                    If HVal = True Then Mdata(CPU, 15) = 1 Else Mdata(CPU, 15) = 0

                    SearchInSysString = "has_repair"
                    HVal = False
                    HVal = Replace(GetSystem(SearchInSysString, HVal, SysSym), Chr(34), "")
                    If HVal = True Then Mdata(CPU, 14) = 1 Else Mdata(CPU, 14) = 0

                    SearchInSysString = "has_material_trader"
                    HVal = False
                    HVal = Replace(GetSystem(SearchInSysString, HVal, SysSym), Chr(34), "")
                    If HVal = True Then Mdata(CPU, 36) = 1 Else Mdata(CPU, 36) = 0

                    SearchInSysString = "has_technology_broker"
                    HVal = False
                    HVal = Replace(GetSystem(SearchInSysString, HVal, SysSym), Chr(34), "")
                    If HVal = True Then Mdata(CPU, 35) = 1 Else Mdata(CPU, 35) = 0

                    SearchInSysString = "has_interstellar_factors"
                    HVal = False
                    HVal = Replace(GetSystem(SearchInSysString, HVal, SysSym), Chr(34), "")
                    If HVal = True Then Mdata(CPU, 31) = 1 Else Mdata(CPU, 31) = 0

                    'Outfitting
                    ModSym = "selling_modules"
                    SearchInSysString = "has_outfitting"
                    HVal = False
                    HVal = Replace(GetSystem(SearchInSysString, HVal, SysSym), Chr(34), "")
                    If HVal = True Then
                        Mdata(CPU, 16) = 1
                        ' The + 3 skips the three characters after the key name, so with text such
                        ' as selling_modules":[a,b] BPos1 lands on the first character inside the
                        ' bracket. BPos2 is one past the closing bracket, which is why the length
                        ' has - 1.
                        BPos1 = InStr(SysSym, ModSym) + Len(ModSym) + 3
                        BPos2 = InStr(Mid(SysSym, BPos1), "]") + BPos1
                        [cStr] = Mid(SysSym, BPos1, BPos2 - BPos1 - 1)
                        ' An empty module list clears the outfitting flag even though
                        ' has_outfitting was true.
                        If [cStr] = "" Then
                            Mdata(CPU, 16) = 0
                            Mdata(CPU, 39) = ""
                        Else
                            Mdata(CPU, 16) = 1
                            Mdata(CPU, 39) = [cStr]
                        End If
                    Else
                        Mdata(CPU, 16) = 0
                        Mdata(CPU, 39) = ""
                    End If

                    'Shipyard
                    SearchInSysString = "has_shipyard"
                    HVal = False
                    ModSym = "selling_ships"
                    lws = 0
                    HVal = Replace(GetSystem(SearchInSysString, HVal, SysSym), Chr(34), "")
                    If HVal = True Then
                        'if ships are sold at this Star-Port
                        Mdata(CPU, 17) = 1                  'set shipyard flag
                        ' lws starts at 0 and receives GetSystem's result for selling_ships.
                        lws = GetSystem(ModSym, lws, SysSym)
                        Mdata(CPU, 21) = lws                'save shipyard information
                    Else
                        Mdata(CPU, 17) = 0                  'no shipyard
                        Mdata(CPU, 21) = 0                  'no shipyard information

                    End If

                    'Economies
                    SearchInSysString = "economies"
                    BPos1 = InStr(SysSym, SearchInSysString) + Len(SearchInSysString) + 3
                    ' Here BPos2 is the absolute position of the closing bracket. If the list
                    ' starts at 20 and ] is at 23, InStr on the tail returns 4 and BPos2 = 4 - 1 +
                    ' 20 = 23, giving a length of 3.
                    BPos2 = InStr(Mid(SysSym, BPos1), "]") - 1 + BPos1
                    [cStr] = Replace(Mid(SysSym, BPos1, BPos2 - BPos1), Chr(34), "")
                    If IsNothing([cStr]) = False Then
                        ' Only the first two comma-separated economies are kept. An empty list
                        ' leaves Cm(0) empty and both become 0, and a single entry sets the second
                        ' to 0.
                        Cm = [cStr].Split(",")
                        If Cm(0) = "" Then
                            InVal1 = 0
                            InVal2 = 0
                        Else
                            InVal1 = Cm(0)
                            If Cm.Length > 1 Then InVal2 = Cm(1) Else InVal2 = 0
                        End If
                    Else
                        InVal1 = 0
                        InVal2 = 0
                    End If
                    ' CInt converts the extracted strings, so each kept entry has to be numeric
                    ' text.
                    Mdata(CPU, 7) = CInt(InVal1)
                    Mdata(CPU, 8) = CInt(InVal2)

                    'Faction (political system in this market)
                    SearchInSysString = "controllingFaction"
                    SearchInStaString1 = ""
                    SearchInStaString2 = "states"
                    SearchString3 = ""
                    SearchInStaString1 = GetSystem(SearchInSysString, SearchInStaString1, SysSym)
                    ' Without a controlling faction both faction columns are cleared; otherwise
                    ' its states are stored upper-cased in column 27.
                    If SearchInStaString1 <> "" Then
                        Mdata(CPU, 26) = SearchInStaString1
                        SearchString3 = UCase(GetSystem(SearchInStaString2, SearchString3, SysSym))
                        Mdata(CPU, 27) = SearchString3
                    Else
                        Mdata(CPU, 26) = ""
                        Mdata(CPU, 27) = ""
                    End If

                    'stationary Fleet
                    FleetSum = 0
                    For SFleet = 1 To AzPlayerShips
                        If Ar_PlayerShips(SFleet, 4) = Ar_RelayRegMarkets(x, 4) And Ar_PlayerShips(SFleet, 5) = Ar_RelayRegMarkets(x, 2) Then
                            ' Each parked ship whose system (column 4) and station (column 5)
                            ' match this row sets bit 2 to the power of its column 2 value. For
                            ' example, values 3 and 5 give 8 + 32 = 40.
                            FleetSum = FleetSum Or CLng(2 ^ CDbl(Ar_PlayerShips(SFleet, 2)))
                        End If
                    Next
                    ' Column 19 is 0 when no player ship matches this row, since FleetSum starts
                    ' at 0.
                    Mdata(CPU, 19) = FleetSum

                    'Rare
                    For ni = 1 To AzRares
                        ' Only the first rare whose column 8 equals this row's column 38 is used,
                        ' and that rare's column 1 goes into column 20.
                        If Ar_DBRares(ni, 8) = Ar_RelayRegMarkets(x, 38) Then
                            Mdata(CPU, 20) = Ar_DBRares(ni, 1)
                            Exit For
                        End If
                    Next

                    'Prohibited commodities
                    SearchInSysString = "prohibitedCommodities"
                    SearchInStaString1 = ""
                    BPos1 = InStr(SysSym, SearchInSysString) + Len(SearchInSysString) + 3
                    BPos2 = InStr(Mid(SysSym, BPos1), "]") - 1 + BPos1
                    ' An empty list such as [] leaves BPos2 equal to BPos1, so column 37 is set to
                    ' the empty string.
                    If BPos2 > BPos1 Then
                        [cStr] = Replace(Mid(SysSym, BPos1, BPos2 - BPos1), Chr(34), "")
                        Mdata(CPU, 37) = [cStr]
                    Else
                        Mdata(CPU, 37) = SearchInStaString1
                    End If

                    ' Column 34 is taken from the row again just before the write-back, which
                    ' copies every column of the slot into the row.
                    Mdata(CPU, 34) = Ar_RelayRegMarkets(x, 34)
                    For MCnt = 1 To UBound(Ar_RelayRegMarkets, 2)
                        Ar_RelayRegMarkets(x, MCnt) = Mdata(CPU, MCnt)
                    Next
                End If
            End If
            ' The abort check comes before the timing, so a row finished just before an abort is
            ' not added to ProcTicks or AzProcessed.
            If AbortUpdate = True Then Exit For
            lStopp = Now
            lTime = lStopp.Subtract(lStart)
            ' ProcTicks and AzProcessed are shared totals, so they are advanced through
            ' Interlocked. Every row adds its own elapsed ticks, including rows that were skipped.
            Threading.Interlocked.Add(ProcTicks, lTime.Ticks)
            Threading.Interlocked.Increment(AzProcessed)
        Next
        PP_Station_BlockReady(CPU) = True
    End Sub

End Module
