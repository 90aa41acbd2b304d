' Copies parsed price strings from PriceStr into rows of the shared Ar_RelayRegMarkets table, one
' method per worker slot from 8 to 18, each with the same body and its own ThreadNum. A method
' clears its PP_Prices_BlockReady flag and walks rows BR*(ThreadNum-1)+1 to BR*ThreadNum, or to
' AzArr for the slot equal to UsedCPUCores. It writes the date, time and price columns when the
' date is newer or RenewData is set. Elapsed ticks and a row count go atomically into ProcTicks
' and AzProcessed. The flag is set again when the block ends or EDDB_Breaker stops it.
Partial Module MD_Parallel
    Public Sub C32_Relay_Prices_Block8()
        Dim ThreadNum As Integer = 8
        ' The flag stays False while this block's rows are being written, so code polling
        ' PP_Prices_BlockReady can tell the block is still running; both exit paths below set it
        ' back to True.
        PP_Prices_BlockReady(ThreadNum) = False

        Dim Maxjd, ijd As Integer
        Dim StartTime As DateTime
        Dim EndTime As DateTime

        ' The slot whose number equals UsedCPUCores runs on to AzArr, so rows left over when AzArr
        ' is not a multiple of BR are still covered. For example, BR = 100, AzArr = 805 and
        ' UsedCPUCores = 8 give rows 701 to 805 here instead of 701 to 800.
        If UsedCPUCores = ThreadNum Then
            Maxjd = AzArr
        Else
            Maxjd = BR * ThreadNum
        End If

        ' Rows are one-based: with BR = 100, block 8 starts at 100*7+1 = 701. If Maxjd is below
        ' the start, for instance AzArr = 650 in the last slot, the loop does not run and the flag
        ' is simply set True.
        For ijd = (BR * (ThreadNum - 1)) + 1 To Maxjd
            ' StartTime is taken per row, so ProcTicks accumulates only the time spent inside each
            ' row's work, not the whole block.
            StartTime = Now
            ' PriceStr is zero-based while Ar_RelayRegMarkets rows are one-based, hence ijd - 1. A
            ' Nothing entry leaves the row untouched but is still timed and counted below.
            Dim jdx As String = PriceStr(ijd - 1)
            If Not IsNothing(jdx) Then
                ' Field 1 is stored as the price and field 2 is read as the date. The string needs
                ' at least three colon-separated fields, or the indexing below raises an
                ' exception.
                Dim PriceData As String() = jdx.Split(":"c)
                ' TryCDec falls back to 0 here, so a non-numeric date field becomes OA date 0 (30
                ' December 1899) before the year shift.
                Dim DateVal As Double = Convert.ToDouble(TryCDec(PriceData(2), 0))
                Dim RawDateVal As DateTime = DateTime.FromOADate(DateVal)
                Dim ConDateVal As DateTime = RawDateVal.AddYears(1286)
                ' The day and time are both taken from the shifted date, not the raw one. Fix
                ' drops the fraction, so a shifted OA value of 45000.75 gives day 45000.
                ' Subtracting that leaves 0.75, which formats as 18:00:00 on the next line.
                Dim DateDisplayVal As Integer = CInt(Fix(ConDateVal.ToOADate))
                Dim TimeDisplayVal As String = DateTime.FromOADate(ConDateVal.ToOADate - DateDisplayVal).ToString("HH:mm:ss")
                ' Column 10 holds the stored day number and must be convertible with CInt for the
                ' comparison below.
                Dim RegPrDateDisp As Integer = CInt(Ar_RelayRegMarkets(ijd, 10))
                ' Only whole days are compared, so a later time on the same day as the stored one
                ' does not replace it unless RenewData is set. Both operands of Or are always
                ' evaluated.
                If DateDisplayVal > RegPrDateDisp Or RenewData Then
                    ' Columns 10, 11 and 40 are written together, so a row's day, time and price
                    ' always come from the same source string.
                    Ar_RelayRegMarkets(ijd, 10) = DateDisplayVal
                    Ar_RelayRegMarkets(ijd, 11) = TimeDisplayVal
                    Ar_RelayRegMarkets(ijd, 40) = PriceData(1)
                End If
            End If

            ' The breaker is checked after each row. On stop the flag is set True so pollers are
            ' not left waiting, and the current row's ticks and count are not added.
            If EDDB_Breaker = True Then
                PP_Prices_BlockReady(ThreadNum) = True
                Exit Sub
            End If

            EndTime = Now
            Dim elapsedSpan As TimeSpan = EndTime.Subtract(StartTime)
            ' Interlocked is used because every block adds to the same ProcTicks and AzProcessed
            ' totals concurrently; a plain addition could lose updates between threads.
            Threading.Interlocked.Add(ProcTicks, elapsedSpan.Ticks)
            Threading.Interlocked.Increment(AzProcessed)

        Next
        ' Reached after the last row of the range; the True flag marks this block's rows as final.
        PP_Prices_BlockReady(ThreadNum) = True
        Exit Sub
    End Sub
    Public Sub C32_Relay_Prices_Block9()
        Dim ThreadNum As Integer = 9
        ' Slot 9 clears only its own entry, PP_Prices_BlockReady(9), so other blocks' flags are
        ' unaffected.
        PP_Prices_BlockReady(ThreadNum) = False

        Dim Maxjd, ijd As Integer
        Dim StartTime As DateTime
        Dim EndTime As DateTime

        ' With BR = 100, slot 9 covers rows 801 to 900. If UsedCPUCores = 9 it runs to AzArr
        ' instead, so AzArr = 912 gives 801 to 912.
        If UsedCPUCores = ThreadNum Then
            Maxjd = AzArr
        Else
            Maxjd = BR * ThreadNum
        End If

        For ijd = (BR * (ThreadNum - 1)) + 1 To Maxjd
            StartTime = Now
            Dim jdx As String = PriceStr(ijd - 1)
            If Not IsNothing(jdx) Then
                Dim PriceData As String() = jdx.Split(":"c)
                Dim DateVal As Double = Convert.ToDouble(TryCDec(PriceData(2), 0))
                Dim RawDateVal As DateTime = DateTime.FromOADate(DateVal)
                Dim ConDateVal As DateTime = RawDateVal.AddYears(1286)
                Dim DateDisplayVal As Integer = CInt(Fix(ConDateVal.ToOADate))
                Dim TimeDisplayVal As String = DateTime.FromOADate(ConDateVal.ToOADate - DateDisplayVal).ToString("HH:mm:ss")
                Dim RegPrDateDisp As Integer = CInt(Ar_RelayRegMarkets(ijd, 10))
                If DateDisplayVal > RegPrDateDisp Or RenewData Then
                    Ar_RelayRegMarkets(ijd, 10) = DateDisplayVal
                    Ar_RelayRegMarkets(ijd, 11) = TimeDisplayVal
                    Ar_RelayRegMarkets(ijd, 40) = PriceData(1)
                End If
            End If

            ' Stopping here leaves later rows of slot 9 unchanged while the flag still reports the
            ' block as done.
            If EDDB_Breaker = True Then
                PP_Prices_BlockReady(ThreadNum) = True
                Exit Sub
            End If

            EndTime = Now
            Dim elapsedSpan As TimeSpan = EndTime.Subtract(StartTime)
            Threading.Interlocked.Add(ProcTicks, elapsedSpan.Ticks)
            Threading.Interlocked.Increment(AzProcessed)

        Next
        PP_Prices_BlockReady(ThreadNum) = True
        Exit Sub
    End Sub
    Public Sub C32_Relay_Prices_Block10()
        Dim ThreadNum As Integer = 10
        PP_Prices_BlockReady(ThreadNum) = False

        Dim Maxjd, ijd As Integer
        Dim StartTime As DateTime
        Dim EndTime As DateTime

        ' With BR = 50, slot 10 covers rows 50*9+1 = 451 to 500, or 451 to AzArr when it is the
        ' last slot in use.
        If UsedCPUCores = ThreadNum Then
            Maxjd = AzArr
        Else
            Maxjd = BR * ThreadNum
        End If

        For ijd = (BR * (ThreadNum - 1)) + 1 To Maxjd
            StartTime = Now
            Dim jdx As String = PriceStr(ijd - 1)
            If Not IsNothing(jdx) Then
                Dim PriceData As String() = jdx.Split(":"c)
                Dim DateVal As Double = Convert.ToDouble(TryCDec(PriceData(2), 0))
                Dim RawDateVal As DateTime = DateTime.FromOADate(DateVal)
                Dim ConDateVal As DateTime = RawDateVal.AddYears(1286)
                Dim DateDisplayVal As Integer = CInt(Fix(ConDateVal.ToOADate))
                Dim TimeDisplayVal As String = DateTime.FromOADate(ConDateVal.ToOADate - DateDisplayVal).ToString("HH:mm:ss")
                Dim RegPrDateDisp As Integer = CInt(Ar_RelayRegMarkets(ijd, 10))
                ' RenewData forces the overwrite even when the incoming day is older than the
                ' stored one, so all three columns take the string's values.
                If DateDisplayVal > RegPrDateDisp Or RenewData Then
                    Ar_RelayRegMarkets(ijd, 10) = DateDisplayVal
                    Ar_RelayRegMarkets(ijd, 11) = TimeDisplayVal
                    Ar_RelayRegMarkets(ijd, 40) = PriceData(1)
                End If
            End If

            If EDDB_Breaker = True Then
                PP_Prices_BlockReady(ThreadNum) = True
                Exit Sub
            End If

            EndTime = Now
            Dim elapsedSpan As TimeSpan = EndTime.Subtract(StartTime)
            Threading.Interlocked.Add(ProcTicks, elapsedSpan.Ticks)
            Threading.Interlocked.Increment(AzProcessed)

        Next
        PP_Prices_BlockReady(ThreadNum) = True
        Exit Sub
    End Sub
    Public Sub C32_Relay_Prices_Block11()
        Dim ThreadNum As Integer = 11
        PP_Prices_BlockReady(ThreadNum) = False

        Dim Maxjd, ijd As Integer
        Dim StartTime As DateTime
        Dim EndTime As DateTime

        If UsedCPUCores = ThreadNum Then
            Maxjd = AzArr
        Else
            Maxjd = BR * ThreadNum
        End If

        ' With BR = 20, slot 11 covers rows 201 to 220. Each slot's range begins right after the
        ' previous slot's end, so blocks write disjoint rows.
        For ijd = (BR * (ThreadNum - 1)) + 1 To Maxjd
            StartTime = Now
            Dim jdx As String = PriceStr(ijd - 1)
            If Not IsNothing(jdx) Then
                Dim PriceData As String() = jdx.Split(":"c)
                Dim DateVal As Double = Convert.ToDouble(TryCDec(PriceData(2), 0))
                Dim RawDateVal As DateTime = DateTime.FromOADate(DateVal)
                Dim ConDateVal As DateTime = RawDateVal.AddYears(1286)
                Dim DateDisplayVal As Integer = CInt(Fix(ConDateVal.ToOADate))
                Dim TimeDisplayVal As String = DateTime.FromOADate(ConDateVal.ToOADate - DateDisplayVal).ToString("HH:mm:ss")
                Dim RegPrDateDisp As Integer = CInt(Ar_RelayRegMarkets(ijd, 10))
                If DateDisplayVal > RegPrDateDisp Or RenewData Then
                    Ar_RelayRegMarkets(ijd, 10) = DateDisplayVal
                    Ar_RelayRegMarkets(ijd, 11) = TimeDisplayVal
                    Ar_RelayRegMarkets(ijd, 40) = PriceData(1)
                End If
            End If

            ' The breaker test sits after the row work, so at least the first row of the range is
            ' processed before a stop is noticed.
            If EDDB_Breaker = True Then
                PP_Prices_BlockReady(ThreadNum) = True
                Exit Sub
            End If

            EndTime = Now
            Dim elapsedSpan As TimeSpan = EndTime.Subtract(StartTime)
            Threading.Interlocked.Add(ProcTicks, elapsedSpan.Ticks)
            Threading.Interlocked.Increment(AzProcessed)

        Next
        PP_Prices_BlockReady(ThreadNum) = True
        Exit Sub
    End Sub
    Public Sub C32_Relay_Prices_Block12()
        Dim ThreadNum As Integer = 12
        PP_Prices_BlockReady(ThreadNum) = False

        Dim Maxjd, ijd As Integer
        Dim StartTime As DateTime
        Dim EndTime As DateTime

        If UsedCPUCores = ThreadNum Then
            Maxjd = AzArr
        Else
            Maxjd = BR * ThreadNum
        End If

        ' With BR = 10, slot 12 covers rows 111 to 120.
        For ijd = (BR * (ThreadNum - 1)) + 1 To Maxjd
            StartTime = Now
            Dim jdx As String = PriceStr(ijd - 1)
            If Not IsNothing(jdx) Then
                Dim PriceData As String() = jdx.Split(":"c)
                Dim DateVal As Double = Convert.ToDouble(TryCDec(PriceData(2), 0))
                Dim RawDateVal As DateTime = DateTime.FromOADate(DateVal)
                Dim ConDateVal As DateTime = RawDateVal.AddYears(1286)
                Dim DateDisplayVal As Integer = CInt(Fix(ConDateVal.ToOADate))
                Dim TimeDisplayVal As String = DateTime.FromOADate(ConDateVal.ToOADate - DateDisplayVal).ToString("HH:mm:ss")
                Dim RegPrDateDisp As Integer = CInt(Ar_RelayRegMarkets(ijd, 10))
                ' With stored day 45000, an incoming day 45001 passes and overwrites the row. An
                ' incoming 45000 does not pass, whatever its time.
                If DateDisplayVal > RegPrDateDisp Or RenewData Then
                    Ar_RelayRegMarkets(ijd, 10) = DateDisplayVal
                    Ar_RelayRegMarkets(ijd, 11) = TimeDisplayVal
                    Ar_RelayRegMarkets(ijd, 40) = PriceData(1)
                End If
            End If

            If EDDB_Breaker = True Then
                PP_Prices_BlockReady(ThreadNum) = True
                Exit Sub
            End If

            EndTime = Now
            Dim elapsedSpan As TimeSpan = EndTime.Subtract(StartTime)
            Threading.Interlocked.Add(ProcTicks, elapsedSpan.Ticks)
            Threading.Interlocked.Increment(AzProcessed)

        Next
        PP_Prices_BlockReady(ThreadNum) = True
        Exit Sub
    End Sub
    Public Sub C32_Relay_Prices_Block13()
        Dim ThreadNum As Integer = 13
        PP_Prices_BlockReady(ThreadNum) = False

        Dim Maxjd, ijd As Integer
        Dim StartTime As DateTime
        Dim EndTime As DateTime

        If UsedCPUCores = ThreadNum Then
            Maxjd = AzArr
        Else
            Maxjd = BR * ThreadNum
        End If

        ' With BR = 1, each slot takes a single row, so slot 13 handles row 13 only, unless it is
        ' the last slot and AzArr is larger.
        For ijd = (BR * (ThreadNum - 1)) + 1 To Maxjd
            StartTime = Now
            Dim jdx As String = PriceStr(ijd - 1)
            If Not IsNothing(jdx) Then
                Dim PriceData As String() = jdx.Split(":"c)
                Dim DateVal As Double = Convert.ToDouble(TryCDec(PriceData(2), 0))
                Dim RawDateVal As DateTime = DateTime.FromOADate(DateVal)
                Dim ConDateVal As DateTime = RawDateVal.AddYears(1286)
                Dim DateDisplayVal As Integer = CInt(Fix(ConDateVal.ToOADate))
                ' The time string comes only from the fractional day: a fraction of 0.5 gives
                ' 12:00:00, and a whole-number date gives 00:00:00.
                Dim TimeDisplayVal As String = DateTime.FromOADate(ConDateVal.ToOADate - DateDisplayVal).ToString("HH:mm:ss")
                Dim RegPrDateDisp As Integer = CInt(Ar_RelayRegMarkets(ijd, 10))
                If DateDisplayVal > RegPrDateDisp Or RenewData Then
                    Ar_RelayRegMarkets(ijd, 10) = DateDisplayVal
                    Ar_RelayRegMarkets(ijd, 11) = TimeDisplayVal
                    Ar_RelayRegMarkets(ijd, 40) = PriceData(1)
                End If
            End If

            If EDDB_Breaker = True Then
                PP_Prices_BlockReady(ThreadNum) = True
                Exit Sub
            End If

            EndTime = Now
            Dim elapsedSpan As TimeSpan = EndTime.Subtract(StartTime)
            Threading.Interlocked.Add(ProcTicks, elapsedSpan.Ticks)
            Threading.Interlocked.Increment(AzProcessed)

        Next
        PP_Prices_BlockReady(ThreadNum) = True
        Exit Sub
    End Sub
    Public Sub C32_Relay_Prices_Block14()
        Dim ThreadNum As Integer = 14
        PP_Prices_BlockReady(ThreadNum) = False

        Dim Maxjd, ijd As Integer
        Dim StartTime As DateTime
        Dim EndTime As DateTime

        If UsedCPUCores = ThreadNum Then
            Maxjd = AzArr
        Else
            Maxjd = BR * ThreadNum
        End If

        ' With BR = 0, the start is 1 and Maxjd is 0, so the loop is empty unless slot 14 is the
        ' last in use. In that case it runs from 1 to AzArr and covers every row.
        For ijd = (BR * (ThreadNum - 1)) + 1 To Maxjd
            StartTime = Now
            Dim jdx As String = PriceStr(ijd - 1)
            If Not IsNothing(jdx) Then
                Dim PriceData As String() = jdx.Split(":"c)
                Dim DateVal As Double = Convert.ToDouble(TryCDec(PriceData(2), 0))
                Dim RawDateVal As DateTime = DateTime.FromOADate(DateVal)
                Dim ConDateVal As DateTime = RawDateVal.AddYears(1286)
                Dim DateDisplayVal As Integer = CInt(Fix(ConDateVal.ToOADate))
                Dim TimeDisplayVal As String = DateTime.FromOADate(ConDateVal.ToOADate - DateDisplayVal).ToString("HH:mm:ss")
                Dim RegPrDateDisp As Integer = CInt(Ar_RelayRegMarkets(ijd, 10))
                If DateDisplayVal > RegPrDateDisp Or RenewData Then
                    Ar_RelayRegMarkets(ijd, 10) = DateDisplayVal
                    Ar_RelayRegMarkets(ijd, 11) = TimeDisplayVal
                    Ar_RelayRegMarkets(ijd, 40) = PriceData(1)
                End If
            End If

            ' After a stop, AzProcessed counts only the rows that finished the timing step.
            If EDDB_Breaker = True Then
                PP_Prices_BlockReady(ThreadNum) = True
                Exit Sub
            End If

            EndTime = Now
            Dim elapsedSpan As TimeSpan = EndTime.Subtract(StartTime)
            Threading.Interlocked.Add(ProcTicks, elapsedSpan.Ticks)
            Threading.Interlocked.Increment(AzProcessed)

        Next
        PP_Prices_BlockReady(ThreadNum) = True
        Exit Sub
    End Sub
    Public Sub C32_Relay_Prices_Block15()
        Dim ThreadNum As Integer = 15
        PP_Prices_BlockReady(ThreadNum) = False

        Dim Maxjd, ijd As Integer
        Dim StartTime As DateTime
        Dim EndTime As DateTime

        If UsedCPUCores = ThreadNum Then
            Maxjd = AzArr
        Else
            Maxjd = BR * ThreadNum
        End If

        ' With BR = 200, slot 15 covers rows 200*14+1 = 2801 to 3000.
        For ijd = (BR * (ThreadNum - 1)) + 1 To Maxjd
            StartTime = Now
            Dim jdx As String = PriceStr(ijd - 1)
            If Not IsNothing(jdx) Then
                Dim PriceData As String() = jdx.Split(":"c)
                Dim DateVal As Double = Convert.ToDouble(TryCDec(PriceData(2), 0))
                Dim RawDateVal As DateTime = DateTime.FromOADate(DateVal)
                Dim ConDateVal As DateTime = RawDateVal.AddYears(1286)
                Dim DateDisplayVal As Integer = CInt(Fix(ConDateVal.ToOADate))
                Dim TimeDisplayVal As String = DateTime.FromOADate(ConDateVal.ToOADate - DateDisplayVal).ToString("HH:mm:ss")
                Dim RegPrDateDisp As Integer = CInt(Ar_RelayRegMarkets(ijd, 10))
                If DateDisplayVal > RegPrDateDisp Or RenewData Then
                    Ar_RelayRegMarkets(ijd, 10) = DateDisplayVal
                    Ar_RelayRegMarkets(ijd, 11) = TimeDisplayVal
                    Ar_RelayRegMarkets(ijd, 40) = PriceData(1)
                End If
            End If

            ' Any later rows in slot 15's range keep whatever values they held before this run.
            If EDDB_Breaker = True Then
                PP_Prices_BlockReady(ThreadNum) = True
                Exit Sub
            End If

            EndTime = Now
            Dim elapsedSpan As TimeSpan = EndTime.Subtract(StartTime)
            Threading.Interlocked.Add(ProcTicks, elapsedSpan.Ticks)
            Threading.Interlocked.Increment(AzProcessed)

        Next
        PP_Prices_BlockReady(ThreadNum) = True
        Exit Sub
    End Sub
    Public Sub C32_Relay_Prices_Block16()
        Dim ThreadNum As Integer = 16
        PP_Prices_BlockReady(ThreadNum) = False

        Dim Maxjd, ijd As Integer
        Dim StartTime As DateTime
        Dim EndTime As DateTime

        If UsedCPUCores = ThreadNum Then
            Maxjd = AzArr
        Else
            Maxjd = BR * ThreadNum
        End If

        ' With BR = 64, slot 16 covers rows 961 to 1024.
        For ijd = (BR * (ThreadNum - 1)) + 1 To Maxjd
            StartTime = Now
            Dim jdx As String = PriceStr(ijd - 1)
            If Not IsNothing(jdx) Then
                Dim PriceData As String() = jdx.Split(":"c)
                Dim DateVal As Double = Convert.ToDouble(TryCDec(PriceData(2), 0))
                Dim RawDateVal As DateTime = DateTime.FromOADate(DateVal)
                Dim ConDateVal As DateTime = RawDateVal.AddYears(1286)
                Dim DateDisplayVal As Integer = CInt(Fix(ConDateVal.ToOADate))
                Dim TimeDisplayVal As String = DateTime.FromOADate(ConDateVal.ToOADate - DateDisplayVal).ToString("HH:mm:ss")
                Dim RegPrDateDisp As Integer = CInt(Ar_RelayRegMarkets(ijd, 10))
                If DateDisplayVal > RegPrDateDisp Or RenewData Then
                    Ar_RelayRegMarkets(ijd, 10) = DateDisplayVal
                    Ar_RelayRegMarkets(ijd, 11) = TimeDisplayVal
                    Ar_RelayRegMarkets(ijd, 40) = PriceData(1)
                End If
            End If

            ' Setting the flag before leaving keeps a stopped block from looking unfinished to
            ' anything that waits on PP_Prices_BlockReady(16).
            If EDDB_Breaker = True Then
                PP_Prices_BlockReady(ThreadNum) = True
                Exit Sub
            End If

            EndTime = Now
            Dim elapsedSpan As TimeSpan = EndTime.Subtract(StartTime)
            Threading.Interlocked.Add(ProcTicks, elapsedSpan.Ticks)
            Threading.Interlocked.Increment(AzProcessed)

        Next
        PP_Prices_BlockReady(ThreadNum) = True
        Exit Sub
    End Sub
    Public Sub C32_Relay_Prices_Block17()
        Dim ThreadNum As Integer = 17
        PP_Prices_BlockReady(ThreadNum) = False

        Dim Maxjd, ijd As Integer
        Dim StartTime As DateTime
        Dim EndTime As DateTime

        If UsedCPUCores = ThreadNum Then
            Maxjd = AzArr
        Else
            Maxjd = BR * ThreadNum
        End If

        ' With BR = 30, slot 17 covers rows 481 to 510.
        For ijd = (BR * (ThreadNum - 1)) + 1 To Maxjd
            StartTime = Now
            Dim jdx As String = PriceStr(ijd - 1)
            If Not IsNothing(jdx) Then
                Dim PriceData As String() = jdx.Split(":"c)
                Dim DateVal As Double = Convert.ToDouble(TryCDec(PriceData(2), 0))
                Dim RawDateVal As DateTime = DateTime.FromOADate(DateVal)
                Dim ConDateVal As DateTime = RawDateVal.AddYears(1286)
                Dim DateDisplayVal As Integer = CInt(Fix(ConDateVal.ToOADate))
                Dim TimeDisplayVal As String = DateTime.FromOADate(ConDateVal.ToOADate - DateDisplayVal).ToString("HH:mm:ss")
                Dim RegPrDateDisp As Integer = CInt(Ar_RelayRegMarkets(ijd, 10))
                ' A date field that parses to 0 yields a fixed early shifted day, so it overwrites
                ' only when the stored day is smaller or RenewData is set.
                If DateDisplayVal > RegPrDateDisp Or RenewData Then
                    Ar_RelayRegMarkets(ijd, 10) = DateDisplayVal
                    Ar_RelayRegMarkets(ijd, 11) = TimeDisplayVal
                    Ar_RelayRegMarkets(ijd, 40) = PriceData(1)
                End If
            End If

            If EDDB_Breaker = True Then
                PP_Prices_BlockReady(ThreadNum) = True
                Exit Sub
            End If

            EndTime = Now
            Dim elapsedSpan As TimeSpan = EndTime.Subtract(StartTime)
            Threading.Interlocked.Add(ProcTicks, elapsedSpan.Ticks)
            Threading.Interlocked.Increment(AzProcessed)

        Next
        PP_Prices_BlockReady(ThreadNum) = True
        Exit Sub
    End Sub
    Public Sub C32_Relay_Prices_Block18()
        Dim ThreadNum As Integer = 18
        PP_Prices_BlockReady(ThreadNum) = False

        Dim Maxjd, ijd As Integer
        Dim StartTime As DateTime
        Dim EndTime As DateTime

        If UsedCPUCores = ThreadNum Then
            Maxjd = AzArr
        Else
            Maxjd = BR * ThreadNum
        End If

        ' With BR = 25, slot 18 covers rows 426 to 450. If UsedCPUCores = 18, it ends at AzArr
        ' instead.
        For ijd = (BR * (ThreadNum - 1)) + 1 To Maxjd
            StartTime = Now
            Dim jdx As String = PriceStr(ijd - 1)
            If Not IsNothing(jdx) Then
                Dim PriceData As String() = jdx.Split(":"c)
                Dim DateVal As Double = Convert.ToDouble(TryCDec(PriceData(2), 0))
                Dim RawDateVal As DateTime = DateTime.FromOADate(DateVal)
                Dim ConDateVal As DateTime = RawDateVal.AddYears(1286)
                Dim DateDisplayVal As Integer = CInt(Fix(ConDateVal.ToOADate))
                Dim TimeDisplayVal As String = DateTime.FromOADate(ConDateVal.ToOADate - DateDisplayVal).ToString("HH:mm:ss")
                Dim RegPrDateDisp As Integer = CInt(Ar_RelayRegMarkets(ijd, 10))
                If DateDisplayVal > RegPrDateDisp Or RenewData Then
                    Ar_RelayRegMarkets(ijd, 10) = DateDisplayVal
                    Ar_RelayRegMarkets(ijd, 11) = TimeDisplayVal
                    Ar_RelayRegMarkets(ijd, 40) = PriceData(1)
                End If
            End If

            If EDDB_Breaker = True Then
                PP_Prices_BlockReady(ThreadNum) = True
                Exit Sub
            End If

            EndTime = Now
            Dim elapsedSpan As TimeSpan = EndTime.Subtract(StartTime)
            ' ProcTicks receives the TimeSpan ticks of each row, in units of 100 nanoseconds,
            ' summed across all blocks.
            Threading.Interlocked.Add(ProcTicks, elapsedSpan.Ticks)
            Threading.Interlocked.Increment(AzProcessed)

        Next
        ' This is the final flag set for slot 18; the loop's natural end and the breaker exit both
        ' leave it True.
        PP_Prices_BlockReady(ThreadNum) = True
        Exit Sub
    End Sub
End Module
