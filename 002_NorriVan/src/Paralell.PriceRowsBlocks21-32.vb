' Twelve workers, numbered 21 to 32, each fold one contiguous slice of the price strings in
' PriceStr into the shared table Ar_DBRegMarkets. Worker k covers rows BR*(k-1)+1 through BR*k.
' The worker whose number equals UsedCPUCores instead runs on to AzDBRegMarkets, so it takes the
' remainder. For each row it splits the string on colons and turns field 2 into a date shifted
' forward 1286 years. It overwrites the row's day count, time text and field 1 only when that day
' count is newer than the stored one. Each worker marks its PP_Prices_BlockReady slot False on
' entry and True on every exit, checks AbortUpdate after each row, and adds per-row ticks and a
' row count to ProcTicks and AzProcessed with Interlocked calls, since the slices share those
' totals.
Partial Module Paralell

    ''' <summary>
    ''' Worker for slice 21. Its result lives only in Ar_DBRegMarkets rows of its own range and in
    ''' the shared counters, so it writes no row that another slice owns.
    ''' </summary>
    Sub C32_Prices_Block21()
        Dim ThreadNo As Integer = 21
        PP_Prices_BlockReady(ThreadNo) = False
        Dim EntryTime As DateTime
        Dim ExitTime As DateTime
        Dim ProcessTime As TimeSpan
        Dim MaxVal As Integer
        ' The block whose number matches UsedCPUCores is the last slice and stretches to
        ' AzDBRegMarkets. Every other block stops at exactly BR*ThreadNo.
        If UsedCPUCores = ThreadNo Then
            MaxVal = AzDBRegMarkets
        Else
            MaxVal = BR * ThreadNo
        End If
        ' With BR = 100 this slice starts at 100*20+1 = 2001 and ends at 2100, or at
        ' AzDBRegMarkets when it is the last slice. If MaxVal is below the start, the loop body
        ' never runs.
        For j As Integer = BR * (ThreadNo - 1) + 1 To MaxVal
            EntryTime = DateTime.Now
            ' PriceStr is read zero-based while Ar_DBRegMarkets is addressed one-based, so table
            ' row j pairs with string j-1. A row whose string is Nothing is left unchanged but is
            ' still timed and counted below.
            Dim InviatoStringa = PriceStr(j - 1)
            If Not IsNothing(InviatoStringa) Then
                Dim InRayMkt = InviatoStringa.Split(":")
                Dim FoundPriceTime = DateTime.FromOADate(TryCDec(InRayMkt(2), 0))
                FoundPriceTime = FoundPriceTime.AddYears(1286)
                Dim IntFT As Integer = CInt(Fix(FoundPriceTime.ToOADate))
                Dim StrFT = DateTime.FromOADate(FoundPriceTime.ToOADate - IntFT).ToString("HH:mm:ss")
                Dim LastPriceTime As Integer = Ar_DBRegMarkets(j, 10)
                If IntFT > LastPriceTime Then
                    'Results of Price change into array
                    Ar_DBRegMarkets(j, 10) = IntFT
                    Ar_DBRegMarkets(j, 11) = StrFT
                    Ar_DBRegMarkets(j, 40) = InRayMkt(1)
                End If
            End If

            If AbortUpdate Then
                PP_Prices_BlockReady(ThreadNo) = True
                Exit Sub
            End If
            ExitTime = DateTime.Now
            ProcessTime = ExitTime.Subtract(EntryTime)
            Threading.Interlocked.Add(ProcTicks, ProcessTime.Ticks)
            Threading.Interlocked.Increment(AzProcessed)
        Next j
        PP_Prices_BlockReady(ThreadNo) = True
    End Sub

    ''' <summary>
    ''' Worker for slice 22. Its body matches slice 21, and its first row is BR*21+1.
    ''' </summary>
    Sub C32_Prices_Block22()
        Dim ThreadNo As Integer = 22
        PP_Prices_BlockReady(ThreadNo) = False
        Dim EntryTime As DateTime
        Dim ExitTime As DateTime
        Dim ProcessTime As TimeSpan
        Dim MaxVal As Integer
        If UsedCPUCores = ThreadNo Then
            MaxVal = AzDBRegMarkets
        Else
            MaxVal = BR * ThreadNo
        End If
        For j As Integer = BR * (ThreadNo - 1) + 1 To MaxVal
            EntryTime = DateTime.Now
            Dim InviatoStringa = PriceStr(j - 1)
            If Not IsNothing(InviatoStringa) Then
                ' The string must hold at least three colon-separated fields. Field 1 is copied
                ' as-is to column 40, and field 2 is parsed as an OLE Automation date number
                ' through TryCDec.
                Dim InRayMkt = InviatoStringa.Split(":")
                Dim FoundPriceTime = DateTime.FromOADate(TryCDec(InRayMkt(2), 0))
                ' The 1286-year shift is applied before the value is split into whole days and
                ' time of day, so the stored day count is the shifted one.
                FoundPriceTime = FoundPriceTime.AddYears(1286)
                Dim IntFT As Integer = CInt(Fix(FoundPriceTime.ToOADate))
                Dim StrFT = DateTime.FromOADate(FoundPriceTime.ToOADate - IntFT).ToString("HH:mm:ss")
                Dim LastPriceTime As Integer = Ar_DBRegMarkets(j, 10)
                If IntFT > LastPriceTime Then
                    'Results of Price change into array
                    Ar_DBRegMarkets(j, 10) = IntFT
                    Ar_DBRegMarkets(j, 11) = StrFT
                    Ar_DBRegMarkets(j, 40) = InRayMkt(1)
                End If
            End If

            If AbortUpdate Then
                PP_Prices_BlockReady(ThreadNo) = True
                Exit Sub
            End If
            ExitTime = DateTime.Now
            ProcessTime = ExitTime.Subtract(EntryTime)
            Threading.Interlocked.Add(ProcTicks, ProcessTime.Ticks)
            Threading.Interlocked.Increment(AzProcessed)
        Next j
        PP_Prices_BlockReady(ThreadNo) = True
    End Sub

    ''' <summary>
    ''' Worker for slice 23, covering rows BR*22+1 through BR*23 unless it is the last slice.
    ''' </summary>
    Sub C32_Prices_Block23()
        Dim ThreadNo As Integer = 23
        PP_Prices_BlockReady(ThreadNo) = False
        Dim EntryTime As DateTime
        Dim ExitTime As DateTime
        Dim ProcessTime As TimeSpan
        Dim MaxVal As Integer
        If UsedCPUCores = ThreadNo Then
            MaxVal = AzDBRegMarkets
        Else
            MaxVal = BR * ThreadNo
        End If
        For j As Integer = BR * (ThreadNo - 1) + 1 To MaxVal
            EntryTime = DateTime.Now
            Dim InviatoStringa = PriceStr(j - 1)
            If Not IsNothing(InviatoStringa) Then
                Dim InRayMkt = InviatoStringa.Split(":")
                Dim FoundPriceTime = DateTime.FromOADate(TryCDec(InRayMkt(2), 0))
                FoundPriceTime = FoundPriceTime.AddYears(1286)
                ' Fix drops the fractional part, so IntFT is the whole-day count of the shifted
                ' date. For a shifted OA value of 460000.75 it gives 460000.
                Dim IntFT As Integer = CInt(Fix(FoundPriceTime.ToOADate))
                ' Subtracting IntFT leaves only the fraction of the day, which is rendered as a
                ' 24-hour clock time. In the example above 0.75 becomes "18:00:00", and 0.5 would
                ' give "12:00:00".
                Dim StrFT = DateTime.FromOADate(FoundPriceTime.ToOADate - IntFT).ToString("HH:mm:ss")
                Dim LastPriceTime As Integer = Ar_DBRegMarkets(j, 10)
                If IntFT > LastPriceTime Then
                    'Results of Price change into array
                    Ar_DBRegMarkets(j, 10) = IntFT
                    Ar_DBRegMarkets(j, 11) = StrFT
                    Ar_DBRegMarkets(j, 40) = InRayMkt(1)
                End If
            End If

            If AbortUpdate Then
                PP_Prices_BlockReady(ThreadNo) = True
                Exit Sub
            End If
            ExitTime = DateTime.Now
            ProcessTime = ExitTime.Subtract(EntryTime)
            Threading.Interlocked.Add(ProcTicks, ProcessTime.Ticks)
            Threading.Interlocked.Increment(AzProcessed)
        Next j
        PP_Prices_BlockReady(ThreadNo) = True
    End Sub

    ''' <summary>
    ''' Worker for slice 24, covering rows BR*23+1 through BR*24 unless it is the last slice.
    ''' </summary>
    Sub C32_Prices_Block24()
        Dim ThreadNo As Integer = 24
        PP_Prices_BlockReady(ThreadNo) = False
        Dim EntryTime As DateTime
        Dim ExitTime As DateTime
        Dim ProcessTime As TimeSpan
        Dim MaxVal As Integer
        If UsedCPUCores = ThreadNo Then
            MaxVal = AzDBRegMarkets
        Else
            MaxVal = BR * ThreadNo
        End If
        For j As Integer = BR * (ThreadNo - 1) + 1 To MaxVal
            EntryTime = DateTime.Now
            Dim InviatoStringa = PriceStr(j - 1)
            If Not IsNothing(InviatoStringa) Then
                Dim InRayMkt = InviatoStringa.Split(":")
                Dim FoundPriceTime = DateTime.FromOADate(TryCDec(InRayMkt(2), 0))
                FoundPriceTime = FoundPriceTime.AddYears(1286)
                Dim IntFT As Integer = CInt(Fix(FoundPriceTime.ToOADate))
                Dim StrFT = DateTime.FromOADate(FoundPriceTime.ToOADate - IntFT).ToString("HH:mm:ss")
                Dim LastPriceTime As Integer = Ar_DBRegMarkets(j, 10)
                ' The update needs a strictly larger day count. An equal or older one leaves the
                ' row alone, even when its time of day differs. Columns 10, 11 and 40 are written
                ' together, so they always come from the same price string.
                If IntFT > LastPriceTime Then
                    'Results of Price change into array
                    Ar_DBRegMarkets(j, 10) = IntFT
                    Ar_DBRegMarkets(j, 11) = StrFT
                    Ar_DBRegMarkets(j, 40) = InRayMkt(1)
                End If
            End If

            If AbortUpdate Then
                PP_Prices_BlockReady(ThreadNo) = True
                Exit Sub
            End If
            ExitTime = DateTime.Now
            ProcessTime = ExitTime.Subtract(EntryTime)
            Threading.Interlocked.Add(ProcTicks, ProcessTime.Ticks)
            Threading.Interlocked.Increment(AzProcessed)
        Next j
        PP_Prices_BlockReady(ThreadNo) = True
    End Sub

    ''' <summary>
    ''' Worker for slice 25, covering rows BR*24+1 through BR*25 unless it is the last slice.
    ''' </summary>
    Sub C32_Prices_Block25()
        Dim ThreadNo As Integer = 25
        PP_Prices_BlockReady(ThreadNo) = False
        Dim EntryTime As DateTime
        Dim ExitTime As DateTime
        Dim ProcessTime As TimeSpan
        Dim MaxVal As Integer
        If UsedCPUCores = ThreadNo Then
            MaxVal = AzDBRegMarkets
        Else
            MaxVal = BR * ThreadNo
        End If
        For j As Integer = BR * (ThreadNo - 1) + 1 To MaxVal
            EntryTime = DateTime.Now
            Dim InviatoStringa = PriceStr(j - 1)
            If Not IsNothing(InviatoStringa) Then
                Dim InRayMkt = InviatoStringa.Split(":")
                Dim FoundPriceTime = DateTime.FromOADate(TryCDec(InRayMkt(2), 0))
                FoundPriceTime = FoundPriceTime.AddYears(1286)
                Dim IntFT As Integer = CInt(Fix(FoundPriceTime.ToOADate))
                Dim StrFT = DateTime.FromOADate(FoundPriceTime.ToOADate - IntFT).ToString("HH:mm:ss")
                Dim LastPriceTime As Integer = Ar_DBRegMarkets(j, 10)
                If IntFT > LastPriceTime Then
                    'Results of Price change into array
                    Ar_DBRegMarkets(j, 10) = IntFT
                    Ar_DBRegMarkets(j, 11) = StrFT
                    Ar_DBRegMarkets(j, 40) = InRayMkt(1)
                End If
            End If

            ' The abort flag is checked only after the current row has been applied, so at most
            ' one more row changes once AbortUpdate is raised. The ready slot is set True before
            ' leaving so it reads True on both exit paths.
            If AbortUpdate Then
                PP_Prices_BlockReady(ThreadNo) = True
                ' Leaving here skips the timing and counting of the row just handled, so on abort
                ' ProcTicks and AzProcessed lag the rows actually written by one.
                Exit Sub
            End If
            ExitTime = DateTime.Now
            ProcessTime = ExitTime.Subtract(EntryTime)
            Threading.Interlocked.Add(ProcTicks, ProcessTime.Ticks)
            Threading.Interlocked.Increment(AzProcessed)
        Next j
        PP_Prices_BlockReady(ThreadNo) = True
    End Sub

    ''' <summary>
    ''' Worker for slice 26, covering rows BR*25+1 through BR*26 unless it is the last slice.
    ''' </summary>
    Sub C32_Prices_Block26()
        Dim ThreadNo As Integer = 26
        PP_Prices_BlockReady(ThreadNo) = False
        Dim EntryTime As DateTime
        Dim ExitTime As DateTime
        Dim ProcessTime As TimeSpan
        Dim MaxVal As Integer
        If UsedCPUCores = ThreadNo Then
            MaxVal = AzDBRegMarkets
        Else
            MaxVal = BR * ThreadNo
        End If
        For j As Integer = BR * (ThreadNo - 1) + 1 To MaxVal
            EntryTime = DateTime.Now
            Dim InviatoStringa = PriceStr(j - 1)
            If Not IsNothing(InviatoStringa) Then
                Dim InRayMkt = InviatoStringa.Split(":")
                Dim FoundPriceTime = DateTime.FromOADate(TryCDec(InRayMkt(2), 0))
                FoundPriceTime = FoundPriceTime.AddYears(1286)
                Dim IntFT As Integer = CInt(Fix(FoundPriceTime.ToOADate))
                Dim StrFT = DateTime.FromOADate(FoundPriceTime.ToOADate - IntFT).ToString("HH:mm:ss")
                Dim LastPriceTime As Integer = Ar_DBRegMarkets(j, 10)
                If IntFT > LastPriceTime Then
                    'Results of Price change into array
                    Ar_DBRegMarkets(j, 10) = IntFT
                    Ar_DBRegMarkets(j, 11) = StrFT
                    Ar_DBRegMarkets(j, 40) = InRayMkt(1)
                End If
            End If

            If AbortUpdate Then
                PP_Prices_BlockReady(ThreadNo) = True
                Exit Sub
            End If
            ExitTime = DateTime.Now
            ProcessTime = ExitTime.Subtract(EntryTime)
            ' ProcTicks and AzProcessed are totals shared by every block running at once.
            ' Interlocked.Add and Increment keep concurrent updates from overwriting each other.
            Threading.Interlocked.Add(ProcTicks, ProcessTime.Ticks)
            ' One is added for each row visited, whether or not its string was Nothing or its day
            ' count was newer.
            Threading.Interlocked.Increment(AzProcessed)
        Next j
        PP_Prices_BlockReady(ThreadNo) = True
    End Sub

    ''' <summary>
    ''' Worker for slice 27, covering rows BR*26+1 through BR*27 unless it is the last slice.
    ''' </summary>
    Sub C32_Prices_Block27()
        Dim ThreadNo As Integer = 27
        ' The slot is cleared first, so a reader of PP_Prices_BlockReady sees this block as busy
        ' for the whole time it is working.
        PP_Prices_BlockReady(ThreadNo) = False
        Dim EntryTime As DateTime
        Dim ExitTime As DateTime
        Dim ProcessTime As TimeSpan
        Dim MaxVal As Integer
        If UsedCPUCores = ThreadNo Then
            MaxVal = AzDBRegMarkets
        Else
            MaxVal = BR * ThreadNo
        End If
        For j As Integer = BR * (ThreadNo - 1) + 1 To MaxVal
            EntryTime = DateTime.Now
            Dim InviatoStringa = PriceStr(j - 1)
            If Not IsNothing(InviatoStringa) Then
                Dim InRayMkt = InviatoStringa.Split(":")
                Dim FoundPriceTime = DateTime.FromOADate(TryCDec(InRayMkt(2), 0))
                FoundPriceTime = FoundPriceTime.AddYears(1286)
                Dim IntFT As Integer = CInt(Fix(FoundPriceTime.ToOADate))
                Dim StrFT = DateTime.FromOADate(FoundPriceTime.ToOADate - IntFT).ToString("HH:mm:ss")
                Dim LastPriceTime As Integer = Ar_DBRegMarkets(j, 10)
                If IntFT > LastPriceTime Then
                    'Results of Price change into array
                    Ar_DBRegMarkets(j, 10) = IntFT
                    Ar_DBRegMarkets(j, 11) = StrFT
                    Ar_DBRegMarkets(j, 40) = InRayMkt(1)
                End If
            End If

            If AbortUpdate Then
                PP_Prices_BlockReady(ThreadNo) = True
                Exit Sub
            End If
            ExitTime = DateTime.Now
            ProcessTime = ExitTime.Subtract(EntryTime)
            Threading.Interlocked.Add(ProcTicks, ProcessTime.Ticks)
            Threading.Interlocked.Increment(AzProcessed)
        Next j
        PP_Prices_BlockReady(ThreadNo) = True
    End Sub

    ''' <summary>
    ''' Worker for slice 28, covering rows BR*27+1 through BR*28 unless it is the last slice.
    ''' </summary>
    Sub C32_Prices_Block28()
        Dim ThreadNo As Integer = 28
        PP_Prices_BlockReady(ThreadNo) = False
        Dim EntryTime As DateTime
        Dim ExitTime As DateTime
        Dim ProcessTime As TimeSpan
        Dim MaxVal As Integer
        If UsedCPUCores = ThreadNo Then
            MaxVal = AzDBRegMarkets
        Else
            MaxVal = BR * ThreadNo
        End If
        ' With BR = 50 this slice handles rows 1351 to 1400.
        For j As Integer = BR * (ThreadNo - 1) + 1 To MaxVal
            EntryTime = DateTime.Now
            Dim InviatoStringa = PriceStr(j - 1)
            If Not IsNothing(InviatoStringa) Then
                Dim InRayMkt = InviatoStringa.Split(":")
                Dim FoundPriceTime = DateTime.FromOADate(TryCDec(InRayMkt(2), 0))
                FoundPriceTime = FoundPriceTime.AddYears(1286)
                Dim IntFT As Integer = CInt(Fix(FoundPriceTime.ToOADate))
                Dim StrFT = DateTime.FromOADate(FoundPriceTime.ToOADate - IntFT).ToString("HH:mm:ss")
                ' Column 10 holds the last stored day count. It is converted to Integer here, so
                ' it must hold a value that converts to a whole number.
                Dim LastPriceTime As Integer = Ar_DBRegMarkets(j, 10)
                If IntFT > LastPriceTime Then
                    'Results of Price change into array
                    Ar_DBRegMarkets(j, 10) = IntFT
                    Ar_DBRegMarkets(j, 11) = StrFT
                    Ar_DBRegMarkets(j, 40) = InRayMkt(1)
                End If
            End If

            If AbortUpdate Then
                PP_Prices_BlockReady(ThreadNo) = True
                Exit Sub
            End If
            ExitTime = DateTime.Now
            ProcessTime = ExitTime.Subtract(EntryTime)
            Threading.Interlocked.Add(ProcTicks, ProcessTime.Ticks)
            Threading.Interlocked.Increment(AzProcessed)
        Next j
        PP_Prices_BlockReady(ThreadNo) = True
    End Sub

    ''' <summary>
    ''' Worker for slice 29, covering rows BR*28+1 through BR*29 unless it is the last slice.
    ''' </summary>
    Sub C32_Prices_Block29()
        Dim ThreadNo As Integer = 29
        PP_Prices_BlockReady(ThreadNo) = False
        Dim EntryTime As DateTime
        Dim ExitTime As DateTime
        Dim ProcessTime As TimeSpan
        Dim MaxVal As Integer
        If UsedCPUCores = ThreadNo Then
            MaxVal = AzDBRegMarkets
        Else
            MaxVal = BR * ThreadNo
        End If
        For j As Integer = BR * (ThreadNo - 1) + 1 To MaxVal
            EntryTime = DateTime.Now
            Dim InviatoStringa = PriceStr(j - 1)
            If Not IsNothing(InviatoStringa) Then
                Dim InRayMkt = InviatoStringa.Split(":")
                Dim FoundPriceTime = DateTime.FromOADate(TryCDec(InRayMkt(2), 0))
                ' AddYears keeps the time of day, so the fraction used for the time text below is
                ' the same as in the parsed value.
                FoundPriceTime = FoundPriceTime.AddYears(1286)
                Dim IntFT As Integer = CInt(Fix(FoundPriceTime.ToOADate))
                Dim StrFT = DateTime.FromOADate(FoundPriceTime.ToOADate - IntFT).ToString("HH:mm:ss")
                Dim LastPriceTime As Integer = Ar_DBRegMarkets(j, 10)
                If IntFT > LastPriceTime Then
                    'Results of Price change into array
                    Ar_DBRegMarkets(j, 10) = IntFT
                    Ar_DBRegMarkets(j, 11) = StrFT
                    Ar_DBRegMarkets(j, 40) = InRayMkt(1)
                End If
            End If

            If AbortUpdate Then
                PP_Prices_BlockReady(ThreadNo) = True
                Exit Sub
            End If
            ExitTime = DateTime.Now
            ProcessTime = ExitTime.Subtract(EntryTime)
            Threading.Interlocked.Add(ProcTicks, ProcessTime.Ticks)
            Threading.Interlocked.Increment(AzProcessed)
        Next j
        PP_Prices_BlockReady(ThreadNo) = True
    End Sub

    ''' <summary>
    ''' Worker for slice 30, covering rows BR*29+1 through BR*30 unless it is the last slice.
    ''' </summary>
    Sub C32_Prices_Block30()
        Dim ThreadNo As Integer = 30
        PP_Prices_BlockReady(ThreadNo) = False
        Dim EntryTime As DateTime
        Dim ExitTime As DateTime
        Dim ProcessTime As TimeSpan
        Dim MaxVal As Integer
        If UsedCPUCores = ThreadNo Then
            MaxVal = AzDBRegMarkets
        Else
            MaxVal = BR * ThreadNo
        End If
        For j As Integer = BR * (ThreadNo - 1) + 1 To MaxVal
            EntryTime = DateTime.Now
            Dim InviatoStringa = PriceStr(j - 1)
            If Not IsNothing(InviatoStringa) Then
                Dim InRayMkt = InviatoStringa.Split(":")
                Dim FoundPriceTime = DateTime.FromOADate(TryCDec(InRayMkt(2), 0))
                FoundPriceTime = FoundPriceTime.AddYears(1286)
                Dim IntFT As Integer = CInt(Fix(FoundPriceTime.ToOADate))
                Dim StrFT = DateTime.FromOADate(FoundPriceTime.ToOADate - IntFT).ToString("HH:mm:ss")
                Dim LastPriceTime As Integer = Ar_DBRegMarkets(j, 10)
                If IntFT > LastPriceTime Then
                    'Results of Price change into array
                    Ar_DBRegMarkets(j, 10) = IntFT
                    Ar_DBRegMarkets(j, 11) = StrFT
                    Ar_DBRegMarkets(j, 40) = InRayMkt(1)
                End If
            End If

            If AbortUpdate Then
                PP_Prices_BlockReady(ThreadNo) = True
                Exit Sub
            End If
            ' Elapsed time is taken from DateTime.Now readings, so each row adds the wall-clock
            ' span between its entry and this point.
            ExitTime = DateTime.Now
            ProcessTime = ExitTime.Subtract(EntryTime)
            Threading.Interlocked.Add(ProcTicks, ProcessTime.Ticks)
            Threading.Interlocked.Increment(AzProcessed)
        Next j
        PP_Prices_BlockReady(ThreadNo) = True
    End Sub

    ''' <summary>
    ''' Worker for slice 31, covering rows BR*30+1 through BR*31 unless it is the last slice.
    ''' </summary>
    Sub C32_Prices_Block31()
        Dim ThreadNo As Integer = 31
        PP_Prices_BlockReady(ThreadNo) = False
        Dim EntryTime As DateTime
        Dim ExitTime As DateTime
        Dim ProcessTime As TimeSpan
        Dim MaxVal As Integer
        If UsedCPUCores = ThreadNo Then
            MaxVal = AzDBRegMarkets
        Else
            MaxVal = BR * ThreadNo
        End If
        For j As Integer = BR * (ThreadNo - 1) + 1 To MaxVal
            EntryTime = DateTime.Now
            Dim InviatoStringa = PriceStr(j - 1)
            If Not IsNothing(InviatoStringa) Then
                Dim InRayMkt = InviatoStringa.Split(":")
                Dim FoundPriceTime = DateTime.FromOADate(TryCDec(InRayMkt(2), 0))
                FoundPriceTime = FoundPriceTime.AddYears(1286)
                Dim IntFT As Integer = CInt(Fix(FoundPriceTime.ToOADate))
                Dim StrFT = DateTime.FromOADate(FoundPriceTime.ToOADate - IntFT).ToString("HH:mm:ss")
                Dim LastPriceTime As Integer = Ar_DBRegMarkets(j, 10)
                If IntFT > LastPriceTime Then
                    'Results of Price change into array
                    Ar_DBRegMarkets(j, 10) = IntFT
                    Ar_DBRegMarkets(j, 11) = StrFT
                    Ar_DBRegMarkets(j, 40) = InRayMkt(1)
                End If
            End If

            ' As in the other blocks, the row is already written to the table when the abort is
            ' noticed.
            If AbortUpdate Then
                PP_Prices_BlockReady(ThreadNo) = True
                Exit Sub
            End If
            ExitTime = DateTime.Now
            ProcessTime = ExitTime.Subtract(EntryTime)
            Threading.Interlocked.Add(ProcTicks, ProcessTime.Ticks)
            Threading.Interlocked.Increment(AzProcessed)
        Next j
        PP_Prices_BlockReady(ThreadNo) = True
    End Sub

    ''' <summary>
    ''' Worker for slice 32, the highest-numbered block here. When UsedCPUCores is 32 it runs from
    ''' BR*31+1 through AzDBRegMarkets and absorbs every remaining row.
    ''' </summary>
    Sub C32_Prices_Block32()
        Dim ThreadNo As Integer = 32
        PP_Prices_BlockReady(ThreadNo) = False
        Dim EntryTime As DateTime
        Dim ExitTime As DateTime
        Dim ProcessTime As TimeSpan
        Dim MaxVal As Integer
        ' When UsedCPUCores differs from 32, this block stops at BR*32 like the others.
        If UsedCPUCores = ThreadNo Then
            MaxVal = AzDBRegMarkets
        Else
            MaxVal = BR * ThreadNo
        End If
        For j As Integer = BR * (ThreadNo - 1) + 1 To MaxVal
            EntryTime = DateTime.Now
            Dim InviatoStringa = PriceStr(j - 1)
            If Not IsNothing(InviatoStringa) Then
                Dim InRayMkt = InviatoStringa.Split(":")
                Dim FoundPriceTime = DateTime.FromOADate(TryCDec(InRayMkt(2), 0))
                FoundPriceTime = FoundPriceTime.AddYears(1286)
                Dim IntFT As Integer = CInt(Fix(FoundPriceTime.ToOADate))
                Dim StrFT = DateTime.FromOADate(FoundPriceTime.ToOADate - IntFT).ToString("HH:mm:ss")
                Dim LastPriceTime As Integer = Ar_DBRegMarkets(j, 10)
                If IntFT > LastPriceTime Then
                    'Results of Price change into array
                    Ar_DBRegMarkets(j, 10) = IntFT
                    Ar_DBRegMarkets(j, 11) = StrFT
                    Ar_DBRegMarkets(j, 40) = InRayMkt(1)
                End If
            End If

            If AbortUpdate Then
                PP_Prices_BlockReady(ThreadNo) = True
                Exit Sub
            End If
            ExitTime = DateTime.Now
            ProcessTime = ExitTime.Subtract(EntryTime)
            Threading.Interlocked.Add(ProcTicks, ProcessTime.Ticks)
            Threading.Interlocked.Increment(AzProcessed)
        Next j
        ' This is reached after the last row of the slice and marks the block finished without an
        ' abort.
        PP_Prices_BlockReady(ThreadNo) = True
    End Sub


End Module
