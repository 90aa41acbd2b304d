' Eleven methods, numbered 21 to 31, each refresh one contiguous slice of the Ar_DBRegMarkets rows
' from the colon-separated strings in PriceStr, so that they can run side by side on separate
' cores. Each slice starts at row BR*(PPNum-1)+1 and ends at BR*PPNum, except that the block whose
' number equals UsedCPUCores runs on to AzArr. With the same BR, the slices don't overlap, so the
' blocks write disjoint rows. Every block clears its PP_Prices_BlockReady entry on entry and sets
' it again on completion or when EDDB_Breaker stops it. Each block adds every row's elapsed ticks
' and a count of one to the shared ProcTicks and AzProcessed with atomic operations.
Partial Module MD_Parallel

    ''' <summary>
    ''' Block 21 covers rows 20*BR+1 to 21*BR. The row's stored day, time and column 40 are replaced
    ''' only when the listing's day is newer or RenewData is set.
    ''' </summary>
    Public Sub C32_Prices_Block21()
        Dim PPNum As Integer = 21
        ' The entry stays False for as long as this block is working on its rows and becomes True
        ' only when it returns.
        PP_Prices_BlockReady(PPNum) = False
        Dim AzEnd As Integer
        ' With 21 cores in use this is the last slice, so it absorbs the remainder. For example,
        ' with BR = 1000 and AzArr = 20750 it runs over rows 20001 to 20750. If AzArr is below the
        ' start row, the loop body never runs and the flag is set at once.
        If UsedCPUCores = PPNum Then AzEnd = AzArr Else AzEnd = BR * PPNum
        Dim dstart As DateTime
        Dim dsend As DateTime
        Dim dt As TimeSpan
        ' PriceStr is zero-based while the table rows start at 1. With BR = 500, rows 10001 to
        ' 10500 read entries 10000 to 10499.
        For i As Integer = BR * (PPNum - 1) + 1 To AzEnd
            ' Timing starts before the null check, so skipped entries still add their small
            ' elapsed time and count toward AzProcessed.
            dstart = Now
            Dim Str As String = PriceStr(i - 1)
            If IsNothing(Str) = False Then
                ' A non-null entry must hold at least three colon-separated fields, because field
                ' 2 is read unconditionally below.
                Dim Arr As String() = Str.Split(":")
                'Write listings file format {market:0/station:1/EDDB_Update:2[decimal]}
                Dim UDDateTime As DateTime = DateTime.FromOADate(Convert.ToDouble(TryCDec(Arr(2), 0)))
                Dim NewEDDB_TimeDate As DateTime = UDDateTime.AddYears(1286)
                ' Fix truncates the OA value to its whole-day count, so 45000.75 gives NewDay =
                ' 45000. This integer is what gets compared with, and stored in, column 10.
                Dim NewDay As Integer = CInt(Fix(NewEDDB_TimeDate.ToOADate()))
                ' Subtracting the whole days leaves the fraction of the day. FromOADate(0.75) is
                ' 18:00 on the OA base date, which formats as "18:00:00".
                Dim UpdateTime As String = DateTime.FromOADate(NewEDDB_TimeDate.ToOADate - NewDay).ToString("HH:mm:ss")
                Dim StoredDay As Integer = Ar_DBRegMarkets(i, 10)
                ' The comparison is on whole days only, so a later time on the same stored day
                ' does not replace the row unless RenewData is True. VB's Or evaluates both
                ' operands here.
                If NewDay > StoredDay Or RenewData = True Then
                    ' Column 10 receives the day number, column 11 the HH:mm:ss text and column 40
                    ' field 1 of the listing string. All three are written together so that they
                    ' stay from the same listing.
                    Ar_DBRegMarkets(i, 10) = NewDay
                    Ar_DBRegMarkets(i, 11) = UpdateTime
                    Ar_DBRegMarkets(i, 40) = Arr(1)
                End If
            End If
            ' On abort the ready flag is raised before leaving, so it does not stay False. The
            ' current row's ticks and count are not added to the shared totals.
            If EDDB_Breaker Then PP_Prices_BlockReady(PPNum) = True : Exit Sub
            dsend = Now
            dt = dsend.Subtract(dstart)
            ' Up to UsedCPUCores blocks add to these totals at the same moment, so plain += would
            ' lose updates. Interlocked makes each addition atomic.
            Threading.Interlocked.Add(ProcTicks, dt.Ticks)
            Threading.Interlocked.Increment(AzProcessed)
        Next i
        ' Reached only after the last row of the slice, or at once when the slice is empty.
        PP_Prices_BlockReady(PPNum) = True
    End Sub

    ''' <summary>
    ''' Block 22 covers rows 21*BR+1 to 22*BR. With BR = 200 that is rows 4201 to 4400, reading
    ''' PriceStr entries 4200 to 4399.
    ''' </summary>
    Public Sub C32_Prices_Block22()
        Dim PPNum As Integer = 22
        PP_Prices_BlockReady(PPNum) = False
        Dim AzEnd As Integer
        ' When UsedCPUCores is 22, AzEnd becomes AzArr, so rows beyond 22*BR that don't divide
        ' evenly among the cores are still processed here.
        If UsedCPUCores = PPNum Then AzEnd = AzArr Else AzEnd = BR * PPNum
        Dim dstart As DateTime
        Dim dsend As DateTime
        Dim dt As TimeSpan
        For i As Integer = BR * (PPNum - 1) + 1 To AzEnd
            dstart = Now
            Dim Str As String = PriceStr(i - 1)
            ' A Nothing entry leaves the row's existing day, time and column 40 as they were.
            If IsNothing(Str) = False Then
                Dim Arr As String() = Str.Split(":")
                'Write listings file format {market:0/station:1/EDDB_Update:2[decimal]}
                Dim UDDateTime As DateTime = DateTime.FromOADate(Convert.ToDouble(TryCDec(Arr(2), 0)))
                Dim NewEDDB_TimeDate As DateTime = UDDateTime.AddYears(1286)
                Dim NewDay As Integer = CInt(Fix(NewEDDB_TimeDate.ToOADate()))
                Dim UpdateTime As String = DateTime.FromOADate(NewEDDB_TimeDate.ToOADate - NewDay).ToString("HH:mm:ss")
                Dim StoredDay As Integer = Ar_DBRegMarkets(i, 10)
                ' RenewData forces the write even when the listing is older. A stored day of 45010
                ' is replaced by 45000 in that case.
                If NewDay > StoredDay Or RenewData = True Then
                    Ar_DBRegMarkets(i, 10) = NewDay
                    Ar_DBRegMarkets(i, 11) = UpdateTime
                    Ar_DBRegMarkets(i, 40) = Arr(1)
                End If
            End If
            ' The stop check runs after each row, so a block finishes the row it is on before
            ' honouring EDDB_Breaker.
            If EDDB_Breaker Then PP_Prices_BlockReady(PPNum) = True : Exit Sub
            dsend = Now
            dt = dsend.Subtract(dstart)
            Threading.Interlocked.Add(ProcTicks, dt.Ticks)
            Threading.Interlocked.Increment(AzProcessed)
        Next i
        PP_Prices_BlockReady(PPNum) = True
    End Sub

    ''' <summary>
    ''' Block 23 covers rows 22*BR+1 to 23*BR, or rows 22*BR+1 to AzArr when 23 cores are in use.
    ''' </summary>
    Public Sub C32_Prices_Block23()
        Dim PPNum As Integer = 23
        PP_Prices_BlockReady(PPNum) = False
        Dim AzEnd As Integer
        If UsedCPUCores = PPNum Then AzEnd = AzArr Else AzEnd = BR * PPNum
        Dim dstart As DateTime
        Dim dsend As DateTime
        Dim dt As TimeSpan
        For i As Integer = BR * (PPNum - 1) + 1 To AzEnd
            dstart = Now
            Dim Str As String = PriceStr(i - 1)
            If IsNothing(Str) = False Then
                Dim Arr As String() = Str.Split(":")
                'Write listings file format {market:0/station:1/EDDB_Update:2[decimal]}
                Dim UDDateTime As DateTime = DateTime.FromOADate(Convert.ToDouble(TryCDec(Arr(2), 0)))
                ' Because the shift is applied in whole years before the day is taken, NewDay and
                ' UpdateTime both describe the shifted date.
                Dim NewEDDB_TimeDate As DateTime = UDDateTime.AddYears(1286)
                Dim NewDay As Integer = CInt(Fix(NewEDDB_TimeDate.ToOADate()))
                Dim UpdateTime As String = DateTime.FromOADate(NewEDDB_TimeDate.ToOADate - NewDay).ToString("HH:mm:ss")
                Dim StoredDay As Integer = Ar_DBRegMarkets(i, 10)
                ' A listing whose day equals StoredDay is ignored, so re-reading the same data
                ' leaves the row unchanged.
                If NewDay > StoredDay Or RenewData = True Then
                    Ar_DBRegMarkets(i, 10) = NewDay
                    Ar_DBRegMarkets(i, 11) = UpdateTime
                    Ar_DBRegMarkets(i, 40) = Arr(1)
                End If
            End If
            ' The exit also skips the remaining rows of this slice, so AzProcessed ends below the
            ' slice size.
            If EDDB_Breaker Then PP_Prices_BlockReady(PPNum) = True : Exit Sub
            dsend = Now
            dt = dsend.Subtract(dstart)
            Threading.Interlocked.Add(ProcTicks, dt.Ticks)
            Threading.Interlocked.Increment(AzProcessed)
        Next i
        PP_Prices_BlockReady(PPNum) = True
    End Sub

    ''' <summary>
    ''' Block 24 covers rows 23*BR+1 to 24*BR. With BR = 1000 that is rows 23001 to 24000.
    ''' </summary>
    Public Sub C32_Prices_Block24()
        Dim PPNum As Integer = 24
        PP_Prices_BlockReady(PPNum) = False
        Dim AzEnd As Integer
        If UsedCPUCores = PPNum Then AzEnd = AzArr Else AzEnd = BR * PPNum
        Dim dstart As DateTime
        Dim dsend As DateTime
        Dim dt As TimeSpan
        For i As Integer = BR * (PPNum - 1) + 1 To AzEnd
            dstart = Now
            ' Each call reads only its own index range of PriceStr, so concurrent blocks never
            ' read the same entry.
            Dim Str As String = PriceStr(i - 1)
            If IsNothing(Str) = False Then
                Dim Arr As String() = Str.Split(":")
                'Write listings file format {market:0/station:1/EDDB_Update:2[decimal]}
                Dim UDDateTime As DateTime = DateTime.FromOADate(Convert.ToDouble(TryCDec(Arr(2), 0)))
                Dim NewEDDB_TimeDate As DateTime = UDDateTime.AddYears(1286)
                Dim NewDay As Integer = CInt(Fix(NewEDDB_TimeDate.ToOADate()))
                Dim UpdateTime As String = DateTime.FromOADate(NewEDDB_TimeDate.ToOADate - NewDay).ToString("HH:mm:ss")
                Dim StoredDay As Integer = Ar_DBRegMarkets(i, 10)
                ' Only rows with a strictly greater day are updated, e.g. stored 45000 and new
                ' 45001.
                If NewDay > StoredDay Or RenewData = True Then
                    Ar_DBRegMarkets(i, 10) = NewDay
                    Ar_DBRegMarkets(i, 11) = UpdateTime
                    Ar_DBRegMarkets(i, 40) = Arr(1)
                End If
            End If
            If EDDB_Breaker Then PP_Prices_BlockReady(PPNum) = True : Exit Sub
            dsend = Now
            dt = dsend.Subtract(dstart)
            Threading.Interlocked.Add(ProcTicks, dt.Ticks)
            Threading.Interlocked.Increment(AzProcessed)
        Next i
        PP_Prices_BlockReady(PPNum) = True
    End Sub

    ''' <summary>
    ''' Block 25 covers rows 24*BR+1 to 25*BR, or to AzArr when 25 cores are in use.
    ''' </summary>
    Public Sub C32_Prices_Block25()
        Dim PPNum As Integer = 25
        PP_Prices_BlockReady(PPNum) = False
        Dim AzEnd As Integer
        If UsedCPUCores = PPNum Then AzEnd = AzArr Else AzEnd = BR * PPNum
        Dim dstart As DateTime
        Dim dsend As DateTime
        Dim dt As TimeSpan
        For i As Integer = BR * (PPNum - 1) + 1 To AzEnd
            dstart = Now
            Dim Str As String = PriceStr(i - 1)
            If IsNothing(Str) = False Then
                Dim Arr As String() = Str.Split(":")
                'Write listings file format {market:0/station:1/EDDB_Update:2[decimal]}
                Dim UDDateTime As DateTime = DateTime.FromOADate(Convert.ToDouble(TryCDec(Arr(2), 0)))
                Dim NewEDDB_TimeDate As DateTime = UDDateTime.AddYears(1286)
                Dim NewDay As Integer = CInt(Fix(NewEDDB_TimeDate.ToOADate()))
                ' The time text is always eight characters in 24-hour form, because HH gives
                ' two-digit hours from 00 to 23.
                Dim UpdateTime As String = DateTime.FromOADate(NewEDDB_TimeDate.ToOADate - NewDay).ToString("HH:mm:ss")
                Dim StoredDay As Integer = Ar_DBRegMarkets(i, 10)
                If NewDay > StoredDay Or RenewData = True Then
                    Ar_DBRegMarkets(i, 10) = NewDay
                    Ar_DBRegMarkets(i, 11) = UpdateTime
                    Ar_DBRegMarkets(i, 40) = Arr(1)
                End If
            End If
            If EDDB_Breaker Then PP_Prices_BlockReady(PPNum) = True : Exit Sub
            dsend = Now
            dt = dsend.Subtract(dstart)
            ' ProcTicks sums per-row durations from all blocks, so it can exceed the wall-clock
            ' time of the whole run.
            Threading.Interlocked.Add(ProcTicks, dt.Ticks)
            Threading.Interlocked.Increment(AzProcessed)
        Next i
        PP_Prices_BlockReady(PPNum) = True
    End Sub

    ''' <summary>
    ''' Block 26 covers rows 25*BR+1 to 26*BR. With BR = 100 that is rows 2501 to 2600.
    ''' </summary>
    Public Sub C32_Prices_Block26()
        Dim PPNum As Integer = 26
        PP_Prices_BlockReady(PPNum) = False
        Dim AzEnd As Integer
        If UsedCPUCores = PPNum Then AzEnd = AzArr Else AzEnd = BR * PPNum
        Dim dstart As DateTime
        Dim dsend As DateTime
        Dim dt As TimeSpan
        For i As Integer = BR * (PPNum - 1) + 1 To AzEnd
            dstart = Now
            Dim Str As String = PriceStr(i - 1)
            If IsNothing(Str) = False Then
                Dim Arr As String() = Str.Split(":")
                'Write listings file format {market:0/station:1/EDDB_Update:2[decimal]}
                Dim UDDateTime As DateTime = DateTime.FromOADate(Convert.ToDouble(TryCDec(Arr(2), 0)))
                Dim NewEDDB_TimeDate As DateTime = UDDateTime.AddYears(1286)
                Dim NewDay As Integer = CInt(Fix(NewEDDB_TimeDate.ToOADate()))
                Dim UpdateTime As String = DateTime.FromOADate(NewEDDB_TimeDate.ToOADate - NewDay).ToString("HH:mm:ss")
                Dim StoredDay As Integer = Ar_DBRegMarkets(i, 10)
                ' StoredDay is read before the check and is not locked. Only this block writes
                ' this row, so the read and the write see the same value.
                If NewDay > StoredDay Or RenewData = True Then
                    Ar_DBRegMarkets(i, 10) = NewDay
                    Ar_DBRegMarkets(i, 11) = UpdateTime
                    Ar_DBRegMarkets(i, 40) = Arr(1)
                End If
            End If
            If EDDB_Breaker Then PP_Prices_BlockReady(PPNum) = True : Exit Sub
            dsend = Now
            dt = dsend.Subtract(dstart)
            Threading.Interlocked.Add(ProcTicks, dt.Ticks)
            Threading.Interlocked.Increment(AzProcessed)
        Next i
        PP_Prices_BlockReady(PPNum) = True
    End Sub

    ''' <summary>
    ''' Block 27 covers rows 26*BR+1 to 27*BR, or to AzArr when 27 cores are in use.
    ''' </summary>
    Public Sub C32_Prices_Block27()
        Dim PPNum As Integer = 27
        PP_Prices_BlockReady(PPNum) = False
        Dim AzEnd As Integer
        If UsedCPUCores = PPNum Then AzEnd = AzArr Else AzEnd = BR * PPNum
        Dim dstart As DateTime
        Dim dsend As DateTime
        Dim dt As TimeSpan
        For i As Integer = BR * (PPNum - 1) + 1 To AzEnd
            dstart = Now
            Dim Str As String = PriceStr(i - 1)
            If IsNothing(Str) = False Then
                Dim Arr As String() = Str.Split(":")
                'Write listings file format {market:0/station:1/EDDB_Update:2[decimal]}
                Dim UDDateTime As DateTime = DateTime.FromOADate(Convert.ToDouble(TryCDec(Arr(2), 0)))
                Dim NewEDDB_TimeDate As DateTime = UDDateTime.AddYears(1286)
                Dim NewDay As Integer = CInt(Fix(NewEDDB_TimeDate.ToOADate()))
                Dim UpdateTime As String = DateTime.FromOADate(NewEDDB_TimeDate.ToOADate - NewDay).ToString("HH:mm:ss")
                Dim StoredDay As Integer = Ar_DBRegMarkets(i, 10)
                If NewDay > StoredDay Or RenewData = True Then
                    ' Day and time are stored even when only the time part differs from what the
                    ' previous listing had, as long as the day is newer.
                    Ar_DBRegMarkets(i, 10) = NewDay
                    Ar_DBRegMarkets(i, 11) = UpdateTime
                    Ar_DBRegMarkets(i, 40) = Arr(1)
                End If
            End If
            If EDDB_Breaker Then PP_Prices_BlockReady(PPNum) = True : Exit Sub
            dsend = Now
            dt = dsend.Subtract(dstart)
            Threading.Interlocked.Add(ProcTicks, dt.Ticks)
            Threading.Interlocked.Increment(AzProcessed)
        Next i
        PP_Prices_BlockReady(PPNum) = True
    End Sub

    ''' <summary>
    ''' Block 28 covers rows 27*BR+1 to 28*BR. With BR = 50 that is rows 1351 to 1400.
    ''' </summary>
    Public Sub C32_Prices_Block28()
        Dim PPNum As Integer = 28
        PP_Prices_BlockReady(PPNum) = False
        Dim AzEnd As Integer
        If UsedCPUCores = PPNum Then AzEnd = AzArr Else AzEnd = BR * PPNum
        Dim dstart As DateTime
        Dim dsend As DateTime
        Dim dt As TimeSpan
        For i As Integer = BR * (PPNum - 1) + 1 To AzEnd
            dstart = Now
            Dim Str As String = PriceStr(i - 1)
            If IsNothing(Str) = False Then
                Dim Arr As String() = Str.Split(":")
                'Write listings file format {market:0/station:1/EDDB_Update:2[decimal]}
                Dim UDDateTime As DateTime = DateTime.FromOADate(Convert.ToDouble(TryCDec(Arr(2), 0)))
                Dim NewEDDB_TimeDate As DateTime = UDDateTime.AddYears(1286)
                Dim NewDay As Integer = CInt(Fix(NewEDDB_TimeDate.ToOADate()))
                Dim UpdateTime As String = DateTime.FromOADate(NewEDDB_TimeDate.ToOADate - NewDay).ToString("HH:mm:ss")
                Dim StoredDay As Integer = Ar_DBRegMarkets(i, 10)
                If NewDay > StoredDay Or RenewData = True Then
                    Ar_DBRegMarkets(i, 10) = NewDay
                    Ar_DBRegMarkets(i, 11) = UpdateTime
                    Ar_DBRegMarkets(i, 40) = Arr(1)
                End If
            End If
            If EDDB_Breaker Then PP_Prices_BlockReady(PPNum) = True : Exit Sub
            dsend = Now
            ' Subtract gives the elapsed time for this one row. Its Ticks are 100-nanosecond
            ' units.
            dt = dsend.Subtract(dstart)
            Threading.Interlocked.Add(ProcTicks, dt.Ticks)
            Threading.Interlocked.Increment(AzProcessed)
        Next i
        PP_Prices_BlockReady(PPNum) = True
    End Sub

    ''' <summary>
    ''' Block 29 covers rows 28*BR+1 to 29*BR, or to AzArr when 29 cores are in use.
    ''' </summary>
    Public Sub C32_Prices_Block29()
        Dim PPNum As Integer = 29
        PP_Prices_BlockReady(PPNum) = False
        Dim AzEnd As Integer
        If UsedCPUCores = PPNum Then AzEnd = AzArr Else AzEnd = BR * PPNum
        Dim dstart As DateTime
        Dim dsend As DateTime
        Dim dt As TimeSpan
        For i As Integer = BR * (PPNum - 1) + 1 To AzEnd
            dstart = Now
            Dim Str As String = PriceStr(i - 1)
            If IsNothing(Str) = False Then
                Dim Arr As String() = Str.Split(":")
                'Write listings file format {market:0/station:1/EDDB_Update:2[decimal]}
                Dim UDDateTime As DateTime = DateTime.FromOADate(Convert.ToDouble(TryCDec(Arr(2), 0)))
                Dim NewEDDB_TimeDate As DateTime = UDDateTime.AddYears(1286)
                Dim NewDay As Integer = CInt(Fix(NewEDDB_TimeDate.ToOADate()))
                Dim UpdateTime As String = DateTime.FromOADate(NewEDDB_TimeDate.ToOADate - NewDay).ToString("HH:mm:ss")
                Dim StoredDay As Integer = Ar_DBRegMarkets(i, 10)
                If NewDay > StoredDay Or RenewData = True Then
                    Ar_DBRegMarkets(i, 10) = NewDay
                    Ar_DBRegMarkets(i, 11) = UpdateTime
                    ' Column 40 takes the second field of the colon-separated entry.
                    Ar_DBRegMarkets(i, 40) = Arr(1)
                End If
            End If
            If EDDB_Breaker Then PP_Prices_BlockReady(PPNum) = True : Exit Sub
            dsend = Now
            dt = dsend.Subtract(dstart)
            Threading.Interlocked.Add(ProcTicks, dt.Ticks)
            Threading.Interlocked.Increment(AzProcessed)
        Next i
        PP_Prices_BlockReady(PPNum) = True
    End Sub

    ''' <summary>
    ''' Block 30 covers rows 29*BR+1 to 30*BR. With BR = 10 that is rows 291 to 300.
    ''' </summary>
    Public Sub C32_Prices_Block30()
        Dim PPNum As Integer = 30
        PP_Prices_BlockReady(PPNum) = False
        Dim AzEnd As Integer
        If UsedCPUCores = PPNum Then AzEnd = AzArr Else AzEnd = BR * PPNum
        Dim dstart As DateTime
        Dim dsend As DateTime
        Dim dt As TimeSpan
        For i As Integer = BR * (PPNum - 1) + 1 To AzEnd
            dstart = Now
            Dim Str As String = PriceStr(i - 1)
            If IsNothing(Str) = False Then
                Dim Arr As String() = Str.Split(":")
                'Write listings file format {market:0/station:1/EDDB_Update:2[decimal]}
                Dim UDDateTime As DateTime = DateTime.FromOADate(Convert.ToDouble(TryCDec(Arr(2), 0)))
                Dim NewEDDB_TimeDate As DateTime = UDDateTime.AddYears(1286)
                Dim NewDay As Integer = CInt(Fix(NewEDDB_TimeDate.ToOADate()))
                Dim UpdateTime As String = DateTime.FromOADate(NewEDDB_TimeDate.ToOADate - NewDay).ToString("HH:mm:ss")
                Dim StoredDay As Integer = Ar_DBRegMarkets(i, 10)
                If NewDay > StoredDay Or RenewData = True Then
                    Ar_DBRegMarkets(i, 10) = NewDay
                    Ar_DBRegMarkets(i, 11) = UpdateTime
                    Ar_DBRegMarkets(i, 40) = Arr(1)
                End If
            End If
            If EDDB_Breaker Then PP_Prices_BlockReady(PPNum) = True : Exit Sub
            dsend = Now
            dt = dsend.Subtract(dstart)
            Threading.Interlocked.Add(ProcTicks, dt.Ticks)
            ' AzProcessed is incremented once per row, including rows whose entry was Nothing.
            Threading.Interlocked.Increment(AzProcessed)
        Next i
        PP_Prices_BlockReady(PPNum) = True
    End Sub

    ''' <summary>
    ''' Block 31 is the highest-numbered block here. It covers rows 30*BR+1 to 31*BR, or to AzArr
    ''' when 31 cores are in use.
    ''' </summary>
    Public Sub C32_Prices_Block31()
        Dim PPNum As Integer = 31
        PP_Prices_BlockReady(PPNum) = False
        Dim AzEnd As Integer
        If UsedCPUCores = PPNum Then AzEnd = AzArr Else AzEnd = BR * PPNum
        Dim dstart As DateTime
        Dim dsend As DateTime
        Dim dt As TimeSpan
        For i As Integer = BR * (PPNum - 1) + 1 To AzEnd
            dstart = Now
            Dim Str As String = PriceStr(i - 1)
            If IsNothing(Str) = False Then
                Dim Arr As String() = Str.Split(":")
                'Write listings file format {market:0/station:1/EDDB_Update:2[decimal]}
                Dim UDDateTime As DateTime = DateTime.FromOADate(Convert.ToDouble(TryCDec(Arr(2), 0)))
                Dim NewEDDB_TimeDate As DateTime = UDDateTime.AddYears(1286)
                Dim NewDay As Integer = CInt(Fix(NewEDDB_TimeDate.ToOADate()))
                Dim UpdateTime As String = DateTime.FromOADate(NewEDDB_TimeDate.ToOADate - NewDay).ToString("HH:mm:ss")
                Dim StoredDay As Integer = Ar_DBRegMarkets(i, 10)
                If NewDay > StoredDay Or RenewData = True Then
                    Ar_DBRegMarkets(i, 10) = NewDay
                    Ar_DBRegMarkets(i, 11) = UpdateTime
                    Ar_DBRegMarkets(i, 40) = Arr(1)
                End If
            End If
            ' Setting the flag before Exit Sub keeps this block's entry consistent with the other
            ' blocks after a stop.
            If EDDB_Breaker Then PP_Prices_BlockReady(PPNum) = True : Exit Sub
            dsend = Now
            dt = dsend.Subtract(dstart)
            Threading.Interlocked.Add(ProcTicks, dt.Ticks)
            Threading.Interlocked.Increment(AzProcessed)
        Next i
        ' Marks block 31 done. The flag is set this way whether its slice was full, partial or
        ' empty.
        PP_Prices_BlockReady(PPNum) = True
    End Sub

End Module
