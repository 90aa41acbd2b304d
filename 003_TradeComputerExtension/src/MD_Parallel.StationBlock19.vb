' Refreshes one block of station rows in Ar_DBRegMarkets, and it can run alongside other blocks
' because each block writes only its own row of Mdata and its own flag entries. For each row it
' compares a stored timestamp with the "updated_at" value that GetSystem reads from that station's
' text in StationStr. If the row is stale, or RenewData is set, it copies the row into Mdata,
' overwrites fields with values parsed from the text, and copies the result back.
' PP_Station_BlockReady(19) is False while the loop runs and True once it ends, including after an
' abort.
Partial Module MD_Parallel

#Region "Update Station Data"

    Sub C32_Station_Block19()
        Dim BlockNumber As Integer = 19
        PP_Station_BlockReady(BlockNumber) = False

        Dim StartTime As Date
        Dim EndTime As Date
        Dim TotalTime As TimeSpan


        Dim Start As Integer
        Dim Finish As Integer
        Dim Welltry As String
        Dim WellArr() As String

        Dim EXIT_STATIONLOOP As Integer
        ' Each block covers BR rows and the last block ends at AzArr. For example, with BR = 100,
        ' block 19 handles rows 1801 to 1900 unless UsedCPUCores is 19, in which case it runs to
        ' AzArr.
        If UsedCPUCores = BlockNumber Then EXIT_STATIONLOOP = AzArr Else EXIT_STATIONLOOP = BR * BlockNumber
        For i As Integer = BR * (BlockNumber - 1) + 1 To EXIT_STATIONLOOP

            StartTime = Date.Now
            Dim NS As String
            ' StationStr is zero-based and Ar_DBRegMarkets is one-based, so row i reads element i
            ' - 1.
            NS = StationStr(i - 1)
            Dim EDSMUpdate As Integer
            Dim LastUpdate As Integer

            If IsNothing(NS) = False Then
                ' The flag is reset for every row, so a skip decision never carries over to the
                ' next station.
                NoUpdate(BlockNumber) = False
                EDSMUpdate = Ar_DBRegMarkets(i, 34)

                LastUpdate = 0

                LastUpdate = GetSystem("updated_at", LastUpdate, NS, "")
                ' A row is skipped when its stored column 34 is at least the fetched timestamp and
                ' RenewData is False. Otherwise the new timestamp is written into the row first,
                ' so the copy into Mdata and the final copy back both carry it.
                If EDSMUpdate >= LastUpdate And RenewData = False Then NoUpdate(BlockNumber) = True Else Ar_DBRegMarkets(i, 34) = LastUpdate

                If NoUpdate(BlockNumber) = False Then
                    For n = 1 To UBound(Ar_DBRegMarkets, 2)
                        ' Mdata row 19 is this block's scratch copy. Columns that the code below
                        ' does not overwrite keep the row's existing values.
                        Mdata(BlockNumber, n) = Ar_DBRegMarkets(i, n)
                    Next
                    ' This marks that at least one row was refreshed.
                    DoUpdate = True

                    Dim CurrState As String = ""
                    CurrState = GetSystem("government""", CurrState, NS, "")
                    Mdata(BlockNumber, 28) = CurrState

                    Dim FacID As Integer = 0
                    FacID = GetSystem("allegiance", FacID, NS, "")
                    Mdata(BlockNumber, 6) = FacID

                    ' The pad code is fetched only while column 12 is still 0, so a value that is
                    ' already set is never replaced.
                    If Mdata(BlockNumber, 12) = 0 Then
                        Dim PadCode As Integer = 0
                        PadCode = GetSystem("type", PadCode, NS, "")
                        Mdata(BlockNumber, 12) = PadCode
                    End If

                    Dim Blackmarket As Boolean = False
                    ' Quotes are stripped before CBool, so a quoted "true" or "false" converts.
                    ' Any other text makes CBool throw.
                    Blackmarket = CBool(Replace(GetSystem("has_blackmarket", Blackmarket, NS, ""), """", ""))


                    If Blackmarket Then Mdata(BlockNumber, 18) = 1 Else Mdata(BlockNumber, 18) = 0

                    Dim TypR As Boolean = False
                    TypR = CBool(Replace(GetSystem("has_refuel", TypR, NS, ""), """", ""))
                    If TypR Then Mdata(BlockNumber, 13) = 1 Else Mdata(BlockNumber, 13) = 0

                    Dim Typra As Boolean = False
                    Typra = CBool(Replace(GetSystem("has_rearm", Typra, NS, ""), """", ""))
                    If Typra Then Mdata(BlockNumber, 15) = 1 Else Mdata(BlockNumber, 15) = 0

                    Dim Typre As Boolean = False
                    Typre = CBool(Replace(GetSystem("has_repair", Typre, NS, ""), """", ""))
                    If Typre Then Mdata(BlockNumber, 14) = 1 Else Mdata(BlockNumber, 14) = 0

                    Dim Typm As Boolean = False
                    Typm = CBool(Replace(GetSystem("has_material_trader", Typm, NS, ""), """", ""))
                    If Typm Then Mdata(BlockNumber, 36) = 1 Else Mdata(BlockNumber, 36) = 0

                    Dim TypT As Boolean = False
                    TypT = CBool(Replace(GetSystem("has_technology_broker", TypT, NS, ""), """", ""))
                    If TypT Then Mdata(BlockNumber, 35) = 1 Else Mdata(BlockNumber, 35) = 0

                    Dim Typif As Boolean = False
                    Typif = CBool(Replace(GetSystem("has_interstellar_factors", Typif, NS, ""), """", ""))
                    If Typif Then Mdata(BlockNumber, 31) = 1 Else Mdata(BlockNumber, 31) = 0

                    Dim ToType As Boolean = False
                    Dim TofindO As String = "selling_modules"
                    ToType = CBool(Replace(GetSystem("has_outfitting", ToType, NS, ""), """", ""))
                    If ToType Then
                        Mdata(BlockNumber, 16) = 1
                        ' The + 3 steps past the three characters that follow the key before the
                        ' list starts. If "]" is the r-th character from Start, Finish is Start +
                        ' r, and Finish - Start - 1 gives the r - 1 characters before the bracket.
                        ' So [] yields an empty string.
                        Start = InStr(NS, TofindO) + Len(TofindO) + 3
                        Finish = InStr(Mid(NS, Start), "]") + Start
                        ' An empty module list clears the outfitting flag even though
                        ' has_outfitting was true.
                        Welltry = Mid(NS, Start, Finish - Start - 1)
                        If Welltry = "" Then
                            Mdata(BlockNumber, 16) = 0
                            Mdata(BlockNumber, 39) = ""
                        Else
                            Mdata(BlockNumber, 16) = 1
                            Mdata(BlockNumber, 39) = Welltry
                        End If
                    Else
                        Mdata(BlockNumber, 16) = 0
                        Mdata(BlockNumber, 39) = ""
                    End If

                    Dim Typy As Boolean = False
                    Dim Tofind2 As String = "selling_ships"
                    Dim Count As Long = 0
                    Typy = CBool(Replace(GetSystem("has_shipyard", Typy, NS, ""), """", ""))
                    If Typy Then
                        Mdata(BlockNumber, 17) = 1
                        Count = CLng(GetSystem(Tofind2, Count, NS, ""))
                        Mdata(BlockNumber, 21) = Count
                    Else
                        Mdata(BlockNumber, 17) = 0
                        Mdata(BlockNumber, 21) = 0
                    End If

                    Dim Tofind6 As String = "economies"
                    Start = InStr(NS, Tofind6) + Len(Tofind6) + 3
                    ' This uses the same bracket arithmetic with the -1 moved here. Finish - Start
                    ' is still the text length before "]".
                    Finish = InStr(Mid(NS, Start), "]") - 1 + Start
                    Welltry = Replace(Mid(NS, Start, Finish - Start), """", "")
                    Dim Economy1 As String
                    Dim Economy2 As String
                    If IsNothing(Welltry) = False Then
                        WellArr = Welltry.Split(","c)
                        ' Splitting an empty list gives one empty element, so both economies
                        ' default to "0". A single entry sets only the first economy.
                        If WellArr(0) = "" Then
                            Economy1 = "0"
                            Economy2 = "0"
                        Else
                            Economy1 = WellArr(0)
                            If WellArr.Length > 1 Then Economy2 = WellArr(1) Else Economy2 = "0"
                        End If
                    Else
                        Economy1 = "0"
                        Economy2 = "0"
                    End If


                    ' CInt needs numeric economy codes, so non-numeric text inside the brackets
                    ' throws here.
                    Mdata(BlockNumber, 7) = CInt(Economy1)
                    Mdata(BlockNumber, 8) = CInt(Economy2)

                    Dim FacName As String = ""
                    Dim FacStateCheck As String = "states"
                    Dim FacState As String = ""
                    FacName = GetSystem("controllingFaction", FacName, NS, "")
                    If FacName <> "" Then
                        Mdata(BlockNumber, 26) = FacName
                        ' The faction state is stored upper-cased, and only when a controlling
                        ' faction was found.
                        FacState = UCase(GetSystem(FacStateCheck, FacState, NS, ""))
                        Mdata(BlockNumber, 27) = FacState
                    Else
                        Mdata(BlockNumber, 26) = ""
                        Mdata(BlockNumber, 27) = ""
                    End If

                    ' ShipsSum is a bit set that starts at 0. An Object is used so that Or
                    ' combines it with Long values.
                    Dim ShipsSum As Object = 0
                    For m = 1 To AzPlayerShips
                        ' Each docked player ship sets 2 to the power of its type. Example: types
                        ' 0 and 3 give 1+8=9.
                        If Ar_PlayerShips(m, 4) = Ar_DBRegMarkets(i, 4) And Ar_PlayerShips(m, 5) = Ar_DBRegMarkets(i, 2) Then ShipsSum = ShipsSum Or CLng(2 ^ Ar_PlayerShips(m, 2))
                    Next

                    Mdata(BlockNumber, 19) = ShipsSum

                    For j = 1 To AzRares
                        ' The first rare whose column 8 matches this row's column 38 sets column
                        ' 20. If none matches, column 20 keeps the value copied from the row.
                        If Ar_DBRares(j, 8) = Ar_DBRegMarkets(i, 38) Then
                            Mdata(BlockNumber, 20) = Ar_DBRares(j, 1)
                            Exit For
                        End If
                    Next

                    Dim Tofind8 As String = "prohibitedCommodities"
                    Dim Tofind9 As String = ""
                    Start = InStr(NS, Tofind8) + Len(Tofind8) + 3
                    Finish = InStr(Mid(NS, Start), "]") - 1 + Start
                    ' Empty brackets make Finish equal Start, so the empty Tofind9 is stored
                    ' instead.
                    If Finish > Start Then
                        Welltry = Replace(Mid(NS, Start, Finish - Start), """", "")
                        Mdata(BlockNumber, 37) = Welltry
                    Else
                        Mdata(BlockNumber, 37) = Tofind9
                    End If

                    Mdata(BlockNumber, 34) = Ar_DBRegMarkets(i, 34)

                    'Transfer Data in the DB Station RegDBVarArray

                    For k = 1 To UBound(Ar_DBRegMarkets, 2)
                        ' Writing back the whole row finishes the update in a single pass over the
                        ' columns.
                        Ar_DBRegMarkets(i, k) = Mdata(BlockNumber, k)
                    Next
                End If
            End If
            ' The abort check runs after each row. Exiting here skips the timing and counting for
            ' that row but still reaches the ready flag.
            If AbortUpdate Then Exit For
            EndTime = Date.Now
            TotalTime = EndTime.Subtract(StartTime)
            ' Interlocked is used because other blocks add to ProcTicks and AzProcessed at the
            ' same time. Rows that were skipped or had no text are still timed and counted.
            Threading.Interlocked.Add(ProcTicks, TotalTime.Ticks)
            Threading.Interlocked.Increment(AzProcessed)
        Next
        PP_Station_BlockReady(BlockNumber) = True
    End Sub

#End Region


End Module
