' Fills shared lookup arrays from source data by splitting an index range into numbered blocks
' that run on thread-pool threads, and each block reports completion through its own Boolean flag.
' C32_EDDB_REF_Stations_Block32 parses block 32's slice of Ar_REF_Stationdata into
' Ar_REF_Stations, keyed by station id, and raises PP_EDDB_REF_Stations_BlockReady(32) when it
' finishes. PP_Relay_Prices picks the last row number, starts C32_Relay_Prices_Block1 plus one
' further block for each core above one, then polls PP_Prices_BlockReady for blocks 1 to pCores
' while pumping UI messages. Each relay block parses colon-separated PriceStr entries and writes
' newer dates, times and price fields into Ar_RelayRegMarkets. Every block adds its per-item time
' to EXT_NorriVan.ProcTicks and counts items in AzProcessed through Interlocked calls, because
' these totals are shared across threads.
Partial Module MD_Parallel

#Region "EDDB_REF_Stations Block32"

    ''' <summary>
    ''' Parses block 32 of the station source rows into Ar_REF_Stations. Each output row is indexed
    ''' by the parsed station id, not by source position, so rows from different source positions
    ''' land wherever their ids point. The ready flag is the only signal a waiting caller receives.
    ''' It is set at the end whether the loop finished, stopped on EDDB_Breaker or threw.
    ''' </summary>
    Public Sub C32_EDDB_REF_Stations_Block32()
        Dim pBlock As Integer = 32
        ' Cleared first so a caller polling this flag cannot mistake a True left over from an
        ' earlier run for completion of this one.
        PP_EDDB_REF_Stations_BlockReady(pBlock) = False
        '----------------------------------------
        '--- Vars (Locally) for DB Source Data --
        '----------------------------------------

        Dim Time1 As Date
        Dim Time2 As Date

        ' IDAz and LSystemID are declared outside the Try so the Catch block can still log the
        ' last values read when a row fails.
        Dim IDAz As Integer = 0

        ' Column names that GetSystem uses to pick fields out of each source row.
        Dim SStationID As String = "id"

        Dim SSystemID As String = "system_id"
        Dim LSystemID As Decimal = 0

        Dim SLastUpdatedColAz As String = "updated_at"
        Dim ValLastUpdated As Decimal = 0

        Dim SNameColAz As String = "name"
        Dim ValName As String = ""
        '------------------------------------------------------------------------
        Dim AzArr As Integer

        ' Only the block numbered UsedCPUCores runs to the upper bound of the source array.
        ' Otherwise the range runs from BR * 31 to BR * 32 - 1, e.g. 31000 to 31999
        ' with BR = 1000.
        If UsedCPUCores = pBlock Then
            AzArr = UBound(Ar_REF_Stationdata)
        Else
            AzArr = EXT_NorriVan.BR * pBlock - 1
        End If

        Try
            ' Here i is a zero-based position in Ar_REF_Stationdata. It is stored in column 2 so
            ' each station row can be traced back to its source record.
            For i = EXT_NorriVan.BR * (pBlock - 1) To AzArr

                Time1 = Now

                ' Each GetSystem call receives the variable's value from the previous iteration as
                ' its second argument, because none of these variables is reset per row.
                IDAz = GetSystem(SStationID, IDAz, Ar_REF_Stationdata(i), "")
                LSystemID = TryCDec(GetSystem(SSystemID, LSystemID, Ar_REF_Stationdata(i), ""), 0)
                ValLastUpdated = GetSystem(SLastUpdatedColAz, ValLastUpdated, Ar_REF_Stationdata(i), "")
                ValName = GetSystem(SNameColAz, ValName, Ar_REF_Stationdata(i), "")

                ' The Unix timestamp becomes a Date, and Fix drops the fractional part of its OLE
                ' Automation value, leaving only the day number; for example, an OA value of
                ' 45000.75 is stored as 45000.
                Dim DTValLastUpdated As Date = UnixToDateTime(ValLastUpdated)
                Dim ValLastUpdatedOA As Integer = CInt(Fix(DTValLastUpdated.ToOADate))

                '--------------------------------------
                Ar_REF_Stations(IDAz, 1) = LSystemID
                ' The station id is the first index. An id above UBound(Ar_REF_Stations) throws,
                ' and the Catch then ends this block's loop; a repeated id overwrites the earlier
                ' row.
                Ar_REF_Stations(IDAz, 2) = i
                Ar_REF_Stations(IDAz, 3) = ValLastUpdatedOA              'last_updated není na hod, minuty, sec.
                Ar_REF_Stations(IDAz, 4) = ValName
                Ar_REF_Stations(IDAz, 5) = IDAz

                Time2 = Now
                Dim DelTime1 = Time2.Subtract(Time1)
                ' Elapsed ticks and the processed count are shared with other blocks running at
                ' the same time, which is why Interlocked calls are used instead of plain
                ' additions.
                Threading.Interlocked.Add(EXT_NorriVan.ProcTicks, DelTime1.Ticks)
                Threading.Interlocked.Increment(AzProcessed)
                ' The breaker is checked after the row has been written and counted, so a stop
                ' still includes that row; the ready flag below is set after leaving the loop.
                If EDDB_Breaker Then Exit For
            Next i
        Catch ex As Exception
            ' Any exception ends the whole remaining range of this block, not just the current
            ' row. The log names the block, the last id and system id read, and the array's upper
            ' bound.
            Debug_Errorlog(ex.ToString, "EDDB_REF_Stations_Block" & pBlock & vbNewLine &
                 "StationID EDDB: " & IDAz & vbNewLine &
                 "SystemID EDDB: " & LSystemID & vbNewLine &
                 "# REF_Stations: " & UBound(Ar_REF_Stations))
        End Try

        ' Set outside the Try so a failed block still reports ready and a poller does not wait
        ' forever.
        PP_EDDB_REF_Stations_BlockReady(pBlock) = True
    End Sub

#End Region

#Region "Parallelization for Relay Prices"

    ''' <summary>
    ''' Verteilt die Arbeit für die Relay-Preise in mehrere Teile, um sie parallel durchzuführen.
    ''' </summary>
    ''' <param name="pCores">Anzahl der parallel durchführbaren Teile an Arbeit</param>
    Public Sub PP_Relay_Prices(ByVal pCores As Integer)
        ' Chooses EXT_NorriVan.AzArr, the last row the final block processes: the relay market
        ' count while a relay update is running, otherwise the database market count converted
        ' with CInt.
        If EXT_NorriVan.Relay_Updating Then EXT_NorriVan.AzArr = EXT_NorriVan.AzRelayRegMarkets Else EXT_NorriVan.AzArr = CInt(AzDBRegMarkets)

        ' BeginInvoke runs the block on a thread-pool thread and returns at once. Block1 starts
        ' even when pCores is below 1, but in that case the wait loop below waits for nothing.
        Call New Action(AddressOf C32_Relay_Prices_Block1).BeginInvoke(Nothing, Nothing)
        ' Each further block starts only when pCores reaches its number, so pCores = 4 starts
        ' Blocks 1 to 4. Values above 32 start no additional blocks.
        If pCores > 1 Then Call New Action(AddressOf C32_Relay_Prices_Block2).BeginInvoke(Nothing, Nothing)
        If pCores > 2 Then Call New Action(AddressOf C32_Relay_Prices_Block3).BeginInvoke(Nothing, Nothing)
        If pCores > 3 Then Call New Action(AddressOf C32_Relay_Prices_Block4).BeginInvoke(Nothing, Nothing)
        If pCores > 4 Then Call New Action(AddressOf C32_Relay_Prices_Block5).BeginInvoke(Nothing, Nothing)
        If pCores > 5 Then Call New Action(AddressOf C32_Relay_Prices_Block6).BeginInvoke(Nothing, Nothing)
        If pCores > 6 Then Call New Action(AddressOf C32_Relay_Prices_Block7).BeginInvoke(Nothing, Nothing)
        If pCores > 7 Then Call New Action(AddressOf C32_Relay_Prices_Block8).BeginInvoke(Nothing, Nothing)
        If pCores > 8 Then Call New Action(AddressOf C32_Relay_Prices_Block9).BeginInvoke(Nothing, Nothing)
        If pCores > 9 Then Call New Action(AddressOf C32_Relay_Prices_Block10).BeginInvoke(Nothing, Nothing)
        If pCores > 10 Then Call New Action(AddressOf C32_Relay_Prices_Block11).BeginInvoke(Nothing, Nothing)
        If pCores > 11 Then Call New Action(AddressOf C32_Relay_Prices_Block12).BeginInvoke(Nothing, Nothing)
        If pCores > 12 Then Call New Action(AddressOf C32_Relay_Prices_Block13).BeginInvoke(Nothing, Nothing)
        If pCores > 13 Then Call New Action(AddressOf C32_Relay_Prices_Block14).BeginInvoke(Nothing, Nothing)
        If pCores > 14 Then Call New Action(AddressOf C32_Relay_Prices_Block15).BeginInvoke(Nothing, Nothing)
        If pCores > 15 Then Call New Action(AddressOf C32_Relay_Prices_Block16).BeginInvoke(Nothing, Nothing)
        If pCores > 16 Then Call New Action(AddressOf C32_Relay_Prices_Block17).BeginInvoke(Nothing, Nothing)
        If pCores > 17 Then Call New Action(AddressOf C32_Relay_Prices_Block18).BeginInvoke(Nothing, Nothing)
        If pCores > 18 Then Call New Action(AddressOf C32_Relay_Prices_Block19).BeginInvoke(Nothing, Nothing)
        If pCores > 19 Then Call New Action(AddressOf C32_Relay_Prices_Block20).BeginInvoke(Nothing, Nothing)
        If pCores > 20 Then Call New Action(AddressOf C32_Relay_Prices_Block21).BeginInvoke(Nothing, Nothing)
        If pCores > 21 Then Call New Action(AddressOf C32_Relay_Prices_Block22).BeginInvoke(Nothing, Nothing)
        If pCores > 22 Then Call New Action(AddressOf C32_Relay_Prices_Block23).BeginInvoke(Nothing, Nothing)
        If pCores > 23 Then Call New Action(AddressOf C32_Relay_Prices_Block24).BeginInvoke(Nothing, Nothing)
        If pCores > 24 Then Call New Action(AddressOf C32_Relay_Prices_Block25).BeginInvoke(Nothing, Nothing)
        If pCores > 25 Then Call New Action(AddressOf C32_Relay_Prices_Block26).BeginInvoke(Nothing, Nothing)
        If pCores > 26 Then Call New Action(AddressOf C32_Relay_Prices_Block27).BeginInvoke(Nothing, Nothing)
        If pCores > 27 Then Call New Action(AddressOf C32_Relay_Prices_Block28).BeginInvoke(Nothing, Nothing)
        If pCores > 28 Then Call New Action(AddressOf C32_Relay_Prices_Block29).BeginInvoke(Nothing, Nothing)
        If pCores > 29 Then Call New Action(AddressOf C32_Relay_Prices_Block30).BeginInvoke(Nothing, Nothing)
        If pCores > 30 Then Call New Action(AddressOf C32_Relay_Prices_Block31).BeginInvoke(Nothing, Nothing)
        If pCores > 31 Then Call New Action(AddressOf C32_Relay_Prices_Block32).BeginInvoke(Nothing, Nothing)

        ' Flags are polled in block order, so a later block that finishes early is simply noticed
        ' when the loop reaches it. Application.DoEvents keeps the calling thread processing
        ' window messages during this busy wait.
        For i As Integer = 1 To pCores
            Do Until PP_Prices_BlockReady(i) = True
                Application.DoEvents()
            Loop
            ' Reset after being seen so the next call cannot find a stale True before the newly
            ' started block clears it itself.
            PP_Prices_BlockReady(i) = False
        Next i
    End Sub

    ''' <summary>
    ''' Row numbers in Ar_RelayRegMarkets are one-based, while PriceStr is zero-based. With BR =
    ''' 1000 this block covers rows 1 to 1000 and reads PriceStr(0) to PriceStr(999).
    ''' </summary>
    Sub C32_Relay_Prices_Block1()
        Dim pBlock As Integer = 1
        PP_Prices_BlockReady(pBlock) = False
        '------------------------------------------------------------------------
        Dim Time1 As Date
        Dim Time2 As Date
        '------------------------------------------------------------------------
        Dim AzArr As Integer

        ' Only the block whose number equals UsedCPUCores runs to EXT_NorriVan.AzArr and takes the
        ' remainder; the other blocks end at BR * pBlock. For example, BR = 1000, AzArr = 3500 and
        ' UsedCPUCores = 4 give Block4 rows 3001 to 3500.
        If UsedCPUCores = pBlock Then
            AzArr = EXT_NorriVan.AzArr
        Else
            AzArr = EXT_NorriVan.BR * pBlock
        End If
        '------------------------------------------------------------------------
        For i As Integer = EXT_NorriVan.BR * (pBlock - 1) + 1 To AzArr
            Time1 = Now
            '---------------------------------------
            Dim ArPrice As String = PriceStr(i - 1)

            ' A Nothing entry leaves the row untouched, but it is still timed and counted below.
            If Not IsNothing(ArPrice) Then
                ' Each entry needs at least three colon-separated fields. Field 1 is stored as-is
                ' in column 40 and field 2 is an OLE Automation date number; field 0 is not read
                ' here.
                Dim ArStr() As String = ArPrice.Split(CType(":", Char))

                ' The parsed value is shifted forward 1286 years. Fix then keeps the whole day
                ' number, and the remaining fraction is turned back into a time string. For
                ' example, a shifted OA value of 45000.75 gives day 45000 and "18:00:00".
                Dim LastUpdatOrig As Date = Date.FromOADate(TryCDec(ArStr(2), 0))
                Dim UpAddYears As Date = LastUpdatOrig.AddYears(1286)
                Dim LastUpdatOADate As Integer = CInt(Fix(UpAddYears.ToOADate))
                Dim LastUpdateOAHour As String = Date.FromOADate(UpAddYears.ToOADate - LastUpdatOADate).ToString("HH:mm:ss")

                ' Column 10 holds the day number of the last accepted update. An empty cell
                ' converts to 0 under CInt, so any positive day counts as newer.
                Dim OldPriceDate As Integer = CInt(EXT_NorriVan.Ar_RelayRegMarkets(i, 10))

                ' Only whole days are compared, so a later update on the same day as the stored
                ' one is skipped unless RenewData forces the overwrite. Date, time and price are
                ' always written together.
                If LastUpdatOADate > OldPriceDate Or EXT_NorriVan.RenewData Then
                    EXT_NorriVan.Ar_RelayRegMarkets(i, 10) = LastUpdatOADate
                    EXT_NorriVan.Ar_RelayRegMarkets(i, 11) = LastUpdateOAHour
                    EXT_NorriVan.Ar_RelayRegMarkets(i, 40) = ArStr(1)
                End If
            End If
            '----------------------------------------------------------------------------------------------------

            If EDDB_Breaker Then PP_Prices_BlockReady(pBlock) = True : Exit Sub

            ' The breaker exit just above sets the ready flag before leaving so PP_Relay_Prices
            ' stops waiting. The item it interrupts has been processed but is not added to the
            ' timing totals.
            Time2 = Now
            Dim DelTime1 = Time2.Subtract(Time1)
            Threading.Interlocked.Add(EXT_NorriVan.ProcTicks, DelTime1.Ticks)
            Threading.Interlocked.Increment(AzProcessed)
        Next i

        ' Reached only when the whole range has been processed without a breaker stop.
        PP_Prices_BlockReady(pBlock) = True
    End Sub

    ''' <summary>
    ''' Same steps as Block1 on the next slice. With BR = 1000 it covers rows 1001 to 2000 from
    ''' PriceStr(1000) to PriceStr(1999), and it is started only when pCores is at least 2.
    ''' </summary>
    Sub C32_Relay_Prices_Block2()
        Dim pBlock As Integer = 2
        PP_Prices_BlockReady(pBlock) = False
        '------------------------------------------------------------------------
        Dim Time1 As Date
        Dim Time2 As Date
        '------------------------------------------------------------------------
        Dim AzArr As Integer

        ' If UsedCPUCores is 2, this block ends at EXT_NorriVan.AzArr, which can lie below or
        ' above 2000.
        If UsedCPUCores = pBlock Then
            AzArr = EXT_NorriVan.AzArr
        Else
            AzArr = EXT_NorriVan.BR * pBlock
        End If
        '------------------------------------------------------------------------
        For i As Integer = EXT_NorriVan.BR * (pBlock - 1) + 1 To AzArr
            Time1 = Now
            '---------------------------------------
            Dim ArPrice As String = PriceStr(i - 1)

            If Not IsNothing(ArPrice) Then
                Dim ArStr() As String = ArPrice.Split(CType(":", Char))

                Dim LastUpdatOrig As Date = Date.FromOADate(TryCDec(ArStr(2), 0))
                Dim UpAddYears As Date = LastUpdatOrig.AddYears(1286)
                Dim LastUpdatOADate As Integer = CInt(Fix(UpAddYears.ToOADate))
                Dim LastUpdateOAHour As String = Date.FromOADate(UpAddYears.ToOADate - LastUpdatOADate).ToString("HH:mm:ss")

                Dim OldPriceDate As Integer = CInt(EXT_NorriVan.Ar_RelayRegMarkets(i, 10))

                ' Because the comparison uses Or rather than OrElse, both sides are evaluated, but
                ' the result is the same: a newer day or RenewData triggers the write.
                If LastUpdatOADate > OldPriceDate Or EXT_NorriVan.RenewData Then
                    EXT_NorriVan.Ar_RelayRegMarkets(i, 10) = LastUpdatOADate
                    EXT_NorriVan.Ar_RelayRegMarkets(i, 11) = LastUpdateOAHour
                    EXT_NorriVan.Ar_RelayRegMarkets(i, 40) = ArStr(1)
                End If
            End If
            '----------------------------------------------------------------------------------------------------

            If EDDB_Breaker Then PP_Prices_BlockReady(pBlock) = True : Exit Sub

            Time2 = Now
            Dim DelTime1 = Time2.Subtract(Time1)
            Threading.Interlocked.Add(EXT_NorriVan.ProcTicks, DelTime1.Ticks)
            Threading.Interlocked.Increment(AzProcessed)
        Next i

        PP_Prices_BlockReady(pBlock) = True
    End Sub

    ''' <summary>
    ''' Third slice: with BR = 1000 it covers rows 2001 to 3000 and reads PriceStr(2000) to
    ''' PriceStr(2999). It is started only when pCores is at least 3.
    ''' </summary>
    Sub C32_Relay_Prices_Block3()
        Dim pBlock As Integer = 3
        PP_Prices_BlockReady(pBlock) = False
        '------------------------------------------------------------------------
        Dim Time1 As Date
        Dim Time2 As Date
        '------------------------------------------------------------------------
        Dim AzArr As Integer

        If UsedCPUCores = pBlock Then
            AzArr = EXT_NorriVan.AzArr
        Else
            AzArr = EXT_NorriVan.BR * pBlock
        End If
        '------------------------------------------------------------------------
        For i As Integer = EXT_NorriVan.BR * (pBlock - 1) + 1 To AzArr
            Time1 = Now
            '---------------------------------------
            Dim ArPrice As String = PriceStr(i - 1)

            If Not IsNothing(ArPrice) Then
                Dim ArStr() As String = ArPrice.Split(CType(":", Char))

                Dim LastUpdatOrig As Date = Date.FromOADate(TryCDec(ArStr(2), 0))
                Dim UpAddYears As Date = LastUpdatOrig.AddYears(1286)
                Dim LastUpdatOADate As Integer = CInt(Fix(UpAddYears.ToOADate))
                ' The "HH" pattern gives a 24-hour clock, so an afternoon fraction such as 0.75 is
                ' stored as "18:00:00", not as a 12-hour time.
                Dim LastUpdateOAHour As String = Date.FromOADate(UpAddYears.ToOADate - LastUpdatOADate).ToString("HH:mm:ss")

                Dim OldPriceDate As Integer = CInt(EXT_NorriVan.Ar_RelayRegMarkets(i, 10))

                If LastUpdatOADate > OldPriceDate Or EXT_NorriVan.RenewData Then
                    EXT_NorriVan.Ar_RelayRegMarkets(i, 10) = LastUpdatOADate
                    EXT_NorriVan.Ar_RelayRegMarkets(i, 11) = LastUpdateOAHour
                    EXT_NorriVan.Ar_RelayRegMarkets(i, 40) = ArStr(1)
                End If
            End If
            '----------------------------------------------------------------------------------------------------

            If EDDB_Breaker Then PP_Prices_BlockReady(pBlock) = True : Exit Sub

            Time2 = Now
            Dim DelTime1 = Time2.Subtract(Time1)
            Threading.Interlocked.Add(EXT_NorriVan.ProcTicks, DelTime1.Ticks)
            Threading.Interlocked.Increment(AzProcessed)
        Next i

        PP_Prices_BlockReady(pBlock) = True

    End Sub

    ''' <summary>
    ''' Fourth slice: with BR = 1000 it covers rows 3001 to 4000. It is started only when pCores is
    ''' at least 4.
    ''' </summary>
    Sub C32_Relay_Prices_Block4()
        Dim pBlock As Integer = 4
        PP_Prices_BlockReady(pBlock) = False
        '------------------------------------------------------------------------
        Dim Time1 As Date
        Dim Time2 As Date
        '------------------------------------------------------------------------
        Dim AzArr As Integer

        If UsedCPUCores = pBlock Then
            AzArr = EXT_NorriVan.AzArr
        Else
            AzArr = EXT_NorriVan.BR * pBlock
        End If
        '------------------------------------------------------------------------
        For i As Integer = EXT_NorriVan.BR * (pBlock - 1) + 1 To AzArr
            Time1 = Now
            '---------------------------------------
            Dim ArPrice As String = PriceStr(i - 1)

            If Not IsNothing(ArPrice) Then
                Dim ArStr() As String = ArPrice.Split(CType(":", Char))

                Dim LastUpdatOrig As Date = Date.FromOADate(TryCDec(ArStr(2), 0))
                Dim UpAddYears As Date = LastUpdatOrig.AddYears(1286)
                Dim LastUpdatOADate As Integer = CInt(Fix(UpAddYears.ToOADate))
                Dim LastUpdateOAHour As String = Date.FromOADate(UpAddYears.ToOADate - LastUpdatOADate).ToString("HH:mm:ss")

                ' The stored day in column 10 is read before the comparison, and column 11's time
                ' is never compared; it only travels with the day it belongs to.
                Dim OldPriceDate As Integer = CInt(EXT_NorriVan.Ar_RelayRegMarkets(i, 10))

                If LastUpdatOADate > OldPriceDate Or EXT_NorriVan.RenewData Then
                    EXT_NorriVan.Ar_RelayRegMarkets(i, 10) = LastUpdatOADate
                    EXT_NorriVan.Ar_RelayRegMarkets(i, 11) = LastUpdateOAHour
                    EXT_NorriVan.Ar_RelayRegMarkets(i, 40) = ArStr(1)
                End If
            End If
            '----------------------------------------------------------------------------------------------------

            If EDDB_Breaker Then PP_Prices_BlockReady(pBlock) = True : Exit Sub

            Time2 = Now
            Dim DelTime1 = Time2.Subtract(Time1)
            Threading.Interlocked.Add(EXT_NorriVan.ProcTicks, DelTime1.Ticks)
            Threading.Interlocked.Increment(AzProcessed)
        Next i

        PP_Prices_BlockReady(pBlock) = True
    End Sub
    ''' <summary>
    ''' Fifth slice: with BR = 1000 it covers rows 4001 to 5000. It is started only when pCores is
    ''' at least 5.
    ''' </summary>
    Sub C32_Relay_Prices_Block5()
        Dim pBlock As Integer = 5
        PP_Prices_BlockReady(pBlock) = False
        '------------------------------------------------------------------------
        Dim Time1 As Date
        Dim Time2 As Date
        '------------------------------------------------------------------------
        Dim AzArr As Integer

        If UsedCPUCores = pBlock Then
            AzArr = EXT_NorriVan.AzArr
        Else
            AzArr = EXT_NorriVan.BR * pBlock
        End If
        '------------------------------------------------------------------------
        For i As Integer = EXT_NorriVan.BR * (pBlock - 1) + 1 To AzArr
            Time1 = Now
            '---------------------------------------
            Dim ArPrice As String = PriceStr(i - 1)

            If Not IsNothing(ArPrice) Then
                Dim ArStr() As String = ArPrice.Split(CType(":", Char))

                Dim LastUpdatOrig As Date = Date.FromOADate(TryCDec(ArStr(2), 0))
                Dim UpAddYears As Date = LastUpdatOrig.AddYears(1286)
                ' Fix truncates toward zero, so a shifted OA value of 45000.99 still yields day
                ' 45000.
                Dim LastUpdatOADate As Integer = CInt(Fix(UpAddYears.ToOADate))
                Dim LastUpdateOAHour As String = Date.FromOADate(UpAddYears.ToOADate - LastUpdatOADate).ToString("HH:mm:ss")

                Dim OldPriceDate As Integer = CInt(EXT_NorriVan.Ar_RelayRegMarkets(i, 10))

                If LastUpdatOADate > OldPriceDate Or EXT_NorriVan.RenewData Then
                    EXT_NorriVan.Ar_RelayRegMarkets(i, 10) = LastUpdatOADate
                    EXT_NorriVan.Ar_RelayRegMarkets(i, 11) = LastUpdateOAHour
                    EXT_NorriVan.Ar_RelayRegMarkets(i, 40) = ArStr(1)
                End If
            End If
            '----------------------------------------------------------------------------------------------------

            If EDDB_Breaker Then PP_Prices_BlockReady(pBlock) = True : Exit Sub

            Time2 = Now
            Dim DelTime1 = Time2.Subtract(Time1)
            Threading.Interlocked.Add(EXT_NorriVan.ProcTicks, DelTime1.Ticks)
            Threading.Interlocked.Increment(AzProcessed)
        Next i

        PP_Prices_BlockReady(pBlock) = True
    End Sub
    ''' <summary>
    ''' Sixth slice: with BR = 1000 it covers rows 5001 to 6000. It is started only when pCores is
    ''' at least 6.
    ''' </summary>
    Sub C32_Relay_Prices_Block6()
        Dim pBlock As Integer = 6
        PP_Prices_BlockReady(pBlock) = False
        '------------------------------------------------------------------------
        Dim Time1 As Date
        Dim Time2 As Date
        '------------------------------------------------------------------------
        Dim AzArr As Integer

        If UsedCPUCores = pBlock Then
            AzArr = EXT_NorriVan.AzArr
        Else
            AzArr = EXT_NorriVan.BR * pBlock
        End If
        '------------------------------------------------------------------------
        For i As Integer = EXT_NorriVan.BR * (pBlock - 1) + 1 To AzArr
            Time1 = Now
            '---------------------------------------
            Dim ArPrice As String = PriceStr(i - 1)

            If Not IsNothing(ArPrice) Then
                Dim ArStr() As String = ArPrice.Split(CType(":", Char))

                Dim LastUpdatOrig As Date = Date.FromOADate(TryCDec(ArStr(2), 0))
                Dim UpAddYears As Date = LastUpdatOrig.AddYears(1286)
                Dim LastUpdatOADate As Integer = CInt(Fix(UpAddYears.ToOADate))
                Dim LastUpdateOAHour As String = Date.FromOADate(UpAddYears.ToOADate - LastUpdatOADate).ToString("HH:mm:ss")

                Dim OldPriceDate As Integer = CInt(EXT_NorriVan.Ar_RelayRegMarkets(i, 10))

                If LastUpdatOADate > OldPriceDate Or EXT_NorriVan.RenewData Then
                    EXT_NorriVan.Ar_RelayRegMarkets(i, 10) = LastUpdatOADate
                    EXT_NorriVan.Ar_RelayRegMarkets(i, 11) = LastUpdateOAHour
                    EXT_NorriVan.Ar_RelayRegMarkets(i, 40) = ArStr(1)
                End If
            End If
            '----------------------------------------------------------------------------------------------------

            If EDDB_Breaker Then PP_Prices_BlockReady(pBlock) = True : Exit Sub

            Time2 = Now
            Dim DelTime1 = Time2.Subtract(Time1)
            ' ProcTicks sums the time spent per item across all running blocks, so it can exceed
            ' the wall-clock time of the whole run.
            Threading.Interlocked.Add(EXT_NorriVan.ProcTicks, DelTime1.Ticks)
            Threading.Interlocked.Increment(AzProcessed)
        Next i

        PP_Prices_BlockReady(pBlock) = True
    End Sub
    ''' <summary>
    ''' Seventh slice: with BR = 1000 it covers rows 6001 to 7000. It is started only when pCores is
    ''' at least 7, and when UsedCPUCores is 7 it runs to EXT_NorriVan.AzArr.
    ''' </summary>
    Sub C32_Relay_Prices_Block7()
        Dim pBlock As Integer = 7
        PP_Prices_BlockReady(pBlock) = False
        '------------------------------------------------------------------------
        Dim Time1 As Date
        Dim Time2 As Date
        '------------------------------------------------------------------------
        Dim AzArr As Integer

        If UsedCPUCores = pBlock Then
            AzArr = EXT_NorriVan.AzArr
        Else
            AzArr = EXT_NorriVan.BR * pBlock
        End If
        '------------------------------------------------------------------------
        For i As Integer = EXT_NorriVan.BR * (pBlock - 1) + 1 To AzArr
            Time1 = Now
            '---------------------------------------
            Dim ArPrice As String = PriceStr(i - 1)

            If Not IsNothing(ArPrice) Then
                Dim ArStr() As String = ArPrice.Split(CType(":", Char))

                Dim LastUpdatOrig As Date = Date.FromOADate(TryCDec(ArStr(2), 0))
                Dim UpAddYears As Date = LastUpdatOrig.AddYears(1286)
                Dim LastUpdatOADate As Integer = CInt(Fix(UpAddYears.ToOADate))
                Dim LastUpdateOAHour As String = Date.FromOADate(UpAddYears.ToOADate - LastUpdatOADate).ToString("HH:mm:ss")

                Dim OldPriceDate As Integer = CInt(EXT_NorriVan.Ar_RelayRegMarkets(i, 10))

                If LastUpdatOADate > OldPriceDate Or EXT_NorriVan.RenewData Then
                    EXT_NorriVan.Ar_RelayRegMarkets(i, 10) = LastUpdatOADate
                    EXT_NorriVan.Ar_RelayRegMarkets(i, 11) = LastUpdateOAHour
                    EXT_NorriVan.Ar_RelayRegMarkets(i, 40) = ArStr(1)
                End If
            End If
            '----------------------------------------------------------------------------------------------------

            If EDDB_Breaker Then PP_Prices_BlockReady(pBlock) = True : Exit Sub

            Time2 = Now
            Dim DelTime1 = Time2.Subtract(Time1)
            Threading.Interlocked.Add(EXT_NorriVan.ProcTicks, DelTime1.Ticks)
            Threading.Interlocked.Increment(AzProcessed)
        Next i

        ' This final flag is what lets the poll loop in PP_Relay_Prices move on past block 7.
        PP_Prices_BlockReady(pBlock) = True

    End Sub

#End Region


End Module
