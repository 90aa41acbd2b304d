' Copies price data from the shared string array MD_VELRELIN_Vars.PriceStr into the row table
' EXT_NorriVan.Ar_RelayRegMarkets, for rows 19 through 29 of a slice-per-thread scheme. Each
' public Sub handles one fixed slice of BR rows. The last slice, chosen by UsedCPUCores, stretches
' to AzArr. Each Sub parses a colon-separated line and turns its third field into a whole-day
' number and an HH:mm:ss time. It then writes them when they are newer or when RenewData is set.
' PP_Prices_BlockReady(Block) is cleared on entry and set on exit. The Subs share ProcTicks and
' AzProcessed, which they update with Interlocked calls.
Partial Module MD_Parallel
    ''' <summary>
    ''' Handles slice 19, rows BR*18+1 to BR*19. For example, with BR = 50 it visits rows 901 to
    ''' 950, unless 19 is the last slice in use, in which case it runs to AzArr. Each row is parsed,
    ''' conditionally written, timed and counted. An exception from parsing leaves
    ''' PP_Prices_BlockReady(19) at False, because nothing here catches it.
    ''' </summary>
    Public Sub C32_Relay_Prices_Block19()
        Dim Ct, Ft As Date
        Dim Timestamp, ArrMark, EndPoint As Integer
        Dim TimeDate, PriceLine As String
        Dim LineArray, timeArray As String()
        Dim EpochTime1970 As Date
        Dim UnixTime As Date
        Dim cds As Double
        Dim Ts As TimeSpan
        ' ------------------------------------------------------------------------------------------------
        Const Block As Integer = 19
        ' The ready flag is cleared before any work, so a caller that polls it cannot see a stale
        ' True from an earlier run while this pass is still going.
        MD_VELRELIN_Vars.PP_Prices_BlockReady(Block) = False
        ' ------------------------------------------------------------------------------------------------
        If MD_VELRELIN_Vars.UsedCPUCores = Block Then
            ' When this block is the last one in use, it takes every remaining row up to AzArr.
            ' This absorbs the remainder that does not fit into whole BR-sized slices. If AzArr is
            ' below this block's start row, the For loop runs zero times and the flag is simply
            ' set True.
            EndPoint = EXT_NorriVan.AzArr
        Else
            ' In every other case the slice ends exactly at BR*Block. Consecutive blocks therefore
            ' cover disjoint ranges, and no two blocks write the same row of Ar_RelayRegMarkets.
            EndPoint = EXT_NorriVan.BR * (Block)
        End If
        ' ------------------------------------------------------------------------------------------------
        For ArrMark = EXT_NorriVan.BR * (Block - 1) + 1 To EndPoint
            'if we passed cores we need truncate them to empty item
            Ct = Now 'Time start
            ' Table rows are numbered from 1 while PriceStr is read from 0, so row ArrMark pairs
            ' with element ArrMark - 1. A Nothing entry skips all parsing, but the row is still
            ' timed and counted below.
            PriceLine = MD_VELRELIN_Vars.PriceStr(ArrMark - 1)
            If Not IsNothing(PriceLine) Then
                ' The line must have at least three colon-separated fields: index 1 is stored in
                ' column 40, and index 2 holds the numeric date value. A line with fewer fields
                ' throws at the LineArray(2) access.
                LineArray = PriceLine.Split(":")
                ' The third field goes through TryCDec with 0 as its second argument, and the
                ' result is then widened to Double. That Double is read as an OLE Automation date
                ' value, not as seconds.
                cds = Convert.ToDouble(MD_VELRELIN_Functions.TryCDec(LineArray(2), 0)) 'UnixTime stored here 
                UnixTime = Date.FromOADate(cds)
                ' The parsed date is shifted forward by 1286 calendar years before it is split.
                ' Both the stored day number and the time string come from this shifted value.
                EpochTime1970 = UnixTime.AddYears(1286)
                ' Fix drops the fractional part of the OA date, leaving the whole-day count. For
                ' example, an OA value of 470000.75 gives Timestamp = 470000.
                Timestamp = CInt(Fix(EpochTime1970.ToOADate))
                ' Only the fractional day is left and formatted as a clock time. Continuing the
                ' example, 470000.75 - 470000 = 0.75, which FromOADate turns into a time that
                ' formats as 18:00:00.
                TimeDate = Date.FromOADate(EpochTime1970.ToOADate - Timestamp).ToString("HH:mm:ss")
                ' A row is overwritten only when its stored day number in column 10 is strictly
                ' less than the new one, or when RenewData forces it. A later time on the same day
                ' therefore does not replace the stored entry unless RenewData is True.
                If Not (CInt(EXT_NorriVan.Ar_RelayRegMarkets(ArrMark, 10)) >= Timestamp) _
                Or EXT_NorriVan.RenewData = True Then
                    EXT_NorriVan.Ar_RelayRegMarkets(ArrMark, 10) = Timestamp
                    EXT_NorriVan.Ar_RelayRegMarkets(ArrMark, 11) = TimeDate
                    EXT_NorriVan.Ar_RelayRegMarkets(ArrMark, 40) = LineArray(1)
                End If
            End If
            ' The breaker is checked after each row, so the row just parsed has already been
            ' written. Exiting here still sets the ready flag, so a waiter is released. That row's
            ' ticks and AzProcessed increment are skipped.
            If MD_VELRELIN_Vars.EDDB_Breaker = True Then
                MD_VELRELIN_Vars.PP_Prices_BlockReady(Block) = True
                Exit Sub
            End If
            Ft = Now
            Ts = Ft.Subtract(Ct)
            ' Wall-clock time for this row is added to a total shared by all blocks. Interlocked
            ' keeps the sum correct when several blocks run at the same moment.
            Threading.Interlocked.Add(EXT_NorriVan.ProcTicks, Ts.Ticks)
            ' AzProcessed counts rows visited across all blocks, including rows whose PriceStr
            ' entry was Nothing and rows whose stored data was not replaced.
            Threading.Interlocked.Increment(MD_VELRELIN_Vars.AzProcessed)
        Next ' --------- 
        ' Reaching here means the whole slice was visited; the flag now tells the caller that
        ' block 19 is finished.
        MD_VELRELIN_Vars.PP_Prices_BlockReady(Block) = True
    End Sub
    ' ------------------------------------------------------------------------------------------------------------------
    Public Sub C32_Relay_Prices_Block20()
        Dim Ct, Ft As Date
        Dim Timestamp, ArrMark, EndPoint As Integer
        Dim TimeDate, PriceLine As String
        Dim LineArray, timeArray As String()
        Dim EpochTime1970 As Date
        Dim UnixTime As Date
        Dim cds As Double
        Dim Ts As TimeSpan
        ' ------------------------------------------------------------------------------------------------
        Const Block As Integer = 20
        ' Block 20 clears its own flag slot, index 20. Each block touches only its own index of
        ' PP_Prices_BlockReady.
        MD_VELRELIN_Vars.PP_Prices_BlockReady(Block) = False
        ' ------------------------------------------------------------------------------------------------
        If MD_VELRELIN_Vars.UsedCPUCores = Block Then
            ' If UsedCPUCores is 20, this block ends at AzArr. For example, with BR = 50 and AzArr
            ' = 1012, it covers rows 951 to 1012, which is 62 rows instead of 50.
            EndPoint = EXT_NorriVan.AzArr
        Else
            ' Otherwise block 20 ends at BR*20. With BR = 50 that is row 1000, directly after
            ' block 19's last row, 950, plus the 50 rows 951 to 1000.
            EndPoint = EXT_NorriVan.BR * (Block)
        End If
        ' ------------------------------------------------------------------------------------------------
        For ArrMark = EXT_NorriVan.BR * (Block - 1) + 1 To EndPoint
            'if we passed cores we need truncate them to empty item
            Ct = Now 'Time start
            ' A row with a Nothing price string keeps whatever columns 10, 11 and 40 already held
            ' from an earlier pass.
            PriceLine = MD_VELRELIN_Vars.PriceStr(ArrMark - 1)
            If Not IsNothing(PriceLine) Then
                LineArray = PriceLine.Split(":")
                cds = Convert.ToDouble(MD_VELRELIN_Functions.TryCDec(LineArray(2), 0)) 'UnixTime stored here 
                UnixTime = Date.FromOADate(cds)
                EpochTime1970 = UnixTime.AddYears(1286)
                ' CInt after Fix does not round, because Fix has already truncated. A shifted date
                ' of 470000.99 still gives day 470000.
                Timestamp = CInt(Fix(EpochTime1970.ToOADate))
                TimeDate = Date.FromOADate(EpochTime1970.ToOADate - Timestamp).ToString("HH:mm:ss")
                ' When RenewData is True, every row with a parsed line is rewritten, even if the
                ' new day number is older than the stored one.
                If Not (CInt(EXT_NorriVan.Ar_RelayRegMarkets(ArrMark, 10)) >= Timestamp) _
                Or EXT_NorriVan.RenewData = True Then
                    EXT_NorriVan.Ar_RelayRegMarkets(ArrMark, 10) = Timestamp
                    EXT_NorriVan.Ar_RelayRegMarkets(ArrMark, 11) = TimeDate
                    EXT_NorriVan.Ar_RelayRegMarkets(ArrMark, 40) = LineArray(1)
                End If
            End If
            If MD_VELRELIN_Vars.EDDB_Breaker = True Then
                MD_VELRELIN_Vars.PP_Prices_BlockReady(Block) = True
                Exit Sub
            End If
            ' Ct is taken at the top of each pass, so the measured span covers the read, parse and
            ' optional write for this single row only.
            Ft = Now
            Ts = Ft.Subtract(Ct)
            Threading.Interlocked.Add(EXT_NorriVan.ProcTicks, Ts.Ticks)
            Threading.Interlocked.Increment(MD_VELRELIN_Vars.AzProcessed)
        Next ' --------- 
        MD_VELRELIN_Vars.PP_Prices_BlockReady(Block) = True
    End Sub
    ' ------------------------------------------------------------------------------------------------------------------
    Public Sub C32_Relay_Prices_Block21()
        Dim Ct, Ft As Date
        Dim Timestamp, ArrMark, EndPoint As Integer
        Dim TimeDate, PriceLine As String
        Dim LineArray, timeArray As String()
        Dim EpochTime1970 As Date
        Dim UnixTime As Date
        Dim cds As Double
        Dim Ts As TimeSpan
        ' ------------------------------------------------------------------------------------------------
        Const Block As Integer = 21
        MD_VELRELIN_Vars.PP_Prices_BlockReady(Block) = False
        ' ------------------------------------------------------------------------------------------------
        If MD_VELRELIN_Vars.UsedCPUCores = Block Then
            ' With UsedCPUCores = 21, block 21 is the last one and reads through AzArr. With BR =
            ' 50 it starts at row 50*20+1 = 1001.
            EndPoint = EXT_NorriVan.AzArr
        Else
            ' Block 21 otherwise stops at BR*21. For BR = 50 that is row 1050.
            EndPoint = EXT_NorriVan.BR * (Block)
        End If
        ' ------------------------------------------------------------------------------------------------
        For ArrMark = EXT_NorriVan.BR * (Block - 1) + 1 To EndPoint
            'if we passed cores we need truncate them to empty item
            Ct = Now 'Time start
            PriceLine = MD_VELRELIN_Vars.PriceStr(ArrMark - 1)
            If Not IsNothing(PriceLine) Then
                ' Split is called on the colon character. A line such as "a:b:470000.75" yields
                ' three fields: "b" goes to column 40, and "470000.75" is converted to the date
                ' value.
                LineArray = PriceLine.Split(":")
                cds = Convert.ToDouble(MD_VELRELIN_Functions.TryCDec(LineArray(2), 0)) 'UnixTime stored here 
                UnixTime = Date.FromOADate(cds)
                EpochTime1970 = UnixTime.AddYears(1286)
                Timestamp = CInt(Fix(EpochTime1970.ToOADate))
                TimeDate = Date.FromOADate(EpochTime1970.ToOADate - Timestamp).ToString("HH:mm:ss")
                If Not (CInt(EXT_NorriVan.Ar_RelayRegMarkets(ArrMark, 10)) >= Timestamp) _
                Or EXT_NorriVan.RenewData = True Then
                    ' Column 10 keeps only the day number, while the time of day is kept
                    ' separately as text in column 11. Later comparisons read column 10 back
                    ' through CInt.
                    EXT_NorriVan.Ar_RelayRegMarkets(ArrMark, 10) = Timestamp
                    EXT_NorriVan.Ar_RelayRegMarkets(ArrMark, 11) = TimeDate
                    EXT_NorriVan.Ar_RelayRegMarkets(ArrMark, 40) = LineArray(1)
                End If
            End If
            ' Ending early leaves the later rows of this slice untouched. Their previous values
            ' remain in the table.
            If MD_VELRELIN_Vars.EDDB_Breaker = True Then
                MD_VELRELIN_Vars.PP_Prices_BlockReady(Block) = True
                Exit Sub
            End If
            Ft = Now
            Ts = Ft.Subtract(Ct)
            Threading.Interlocked.Add(EXT_NorriVan.ProcTicks, Ts.Ticks)
            Threading.Interlocked.Increment(MD_VELRELIN_Vars.AzProcessed)
        Next ' --------- 
        MD_VELRELIN_Vars.PP_Prices_BlockReady(Block) = True
    End Sub
    ' ------------------------------------------------------------------------------------------------------------------
    Public Sub C32_Relay_Prices_Block22()
        Dim Ct, Ft As Date
        Dim Timestamp, ArrMark, EndPoint As Integer
        Dim TimeDate, PriceLine As String
        Dim LineArray, timeArray As String()
        Dim EpochTime1970 As Date
        Dim UnixTime As Date
        Dim cds As Double
        Dim Ts As TimeSpan
        ' ------------------------------------------------------------------------------------------------
        Const Block As Integer = 22
        MD_VELRELIN_Vars.PP_Prices_BlockReady(Block) = False
        ' ------------------------------------------------------------------------------------------------
        If MD_VELRELIN_Vars.UsedCPUCores = Block Then
            ' Block 22 runs to AzArr only when it is the last block in use. With BR = 50 its
            ' regular range is rows 1051 to 1100.
            EndPoint = EXT_NorriVan.AzArr
        Else
            EndPoint = EXT_NorriVan.BR * (Block)
        End If
        ' ------------------------------------------------------------------------------------------------
        For ArrMark = EXT_NorriVan.BR * (Block - 1) + 1 To EndPoint
            'if we passed cores we need truncate them to empty item
            Ct = Now 'Time start
            PriceLine = MD_VELRELIN_Vars.PriceStr(ArrMark - 1)
            If Not IsNothing(PriceLine) Then
                LineArray = PriceLine.Split(":")
                cds = Convert.ToDouble(MD_VELRELIN_Functions.TryCDec(LineArray(2), 0)) 'UnixTime stored here 
                UnixTime = Date.FromOADate(cds)
                EpochTime1970 = UnixTime.AddYears(1286)
                ' Worked through for one row: an OA value of 470123.5 gives Timestamp = 470123.
                ' The leftover 0.5 formats as 12:00:00 for column 11.
                Timestamp = CInt(Fix(EpochTime1970.ToOADate))
                TimeDate = Date.FromOADate(EpochTime1970.ToOADate - Timestamp).ToString("HH:mm:ss")
                ' If column 10 holds 470123 from an earlier pass and the new line gives 470123
                ' again, the test is false. The row is left as it was unless RenewData is True.
                If Not (CInt(EXT_NorriVan.Ar_RelayRegMarkets(ArrMark, 10)) >= Timestamp) _
                Or EXT_NorriVan.RenewData = True Then
                    EXT_NorriVan.Ar_RelayRegMarkets(ArrMark, 10) = Timestamp
                    EXT_NorriVan.Ar_RelayRegMarkets(ArrMark, 11) = TimeDate
                    EXT_NorriVan.Ar_RelayRegMarkets(ArrMark, 40) = LineArray(1)
                End If
            End If
            ' EDDB_Breaker is read without a lock, once per row. A value set by another thread
            ' stops this block at the next row boundary.
            If MD_VELRELIN_Vars.EDDB_Breaker = True Then
                MD_VELRELIN_Vars.PP_Prices_BlockReady(Block) = True
                Exit Sub
            End If
            Ft = Now
            Ts = Ft.Subtract(Ct)
            Threading.Interlocked.Add(EXT_NorriVan.ProcTicks, Ts.Ticks)
            Threading.Interlocked.Increment(MD_VELRELIN_Vars.AzProcessed)
        Next ' --------- 
        MD_VELRELIN_Vars.PP_Prices_BlockReady(Block) = True
    End Sub
    ' ------------------------------------------------------------------------------------------------------------------
    Public Sub C32_Relay_Prices_Block23()
        Dim Ct, Ft As Date
        Dim Timestamp, ArrMark, EndPoint As Integer
        Dim TimeDate, PriceLine As String
        Dim LineArray, timeArray As String()
        Dim EpochTime1970 As Date
        Dim UnixTime As Date
        Dim cds As Double
        Dim Ts As TimeSpan
        ' ------------------------------------------------------------------------------------------------
        Const Block As Integer = 23
        MD_VELRELIN_Vars.PP_Prices_BlockReady(Block) = False
        ' ------------------------------------------------------------------------------------------------
        If MD_VELRELIN_Vars.UsedCPUCores = Block Then
            ' For block 23, the last-block case replaces BR*23 with AzArr. With BR = 50 and AzArr
            ' = 1130, it covers rows 1101 to 1130.
            EndPoint = EXT_NorriVan.AzArr
        Else
            ' The regular end for block 23 is BR*23, which is row 1150 when BR = 50.
            EndPoint = EXT_NorriVan.BR * (Block)
        End If
        ' ------------------------------------------------------------------------------------------------
        For ArrMark = EXT_NorriVan.BR * (Block - 1) + 1 To EndPoint
            'if we passed cores we need truncate them to empty item
            Ct = Now 'Time start
            PriceLine = MD_VELRELIN_Vars.PriceStr(ArrMark - 1)
            If Not IsNothing(PriceLine) Then
                LineArray = PriceLine.Split(":")
                ' The trailing comment in the code calls this field UnixTime. However, the value
                ' is passed to Date.FromOADate below, so it is handled as an OA date serial.
                cds = Convert.ToDouble(MD_VELRELIN_Functions.TryCDec(LineArray(2), 0)) 'UnixTime stored here 
                UnixTime = Date.FromOADate(cds)
                EpochTime1970 = UnixTime.AddYears(1286)
                Timestamp = CInt(Fix(EpochTime1970.ToOADate))
                TimeDate = Date.FromOADate(EpochTime1970.ToOADate - Timestamp).ToString("HH:mm:ss")
                If Not (CInt(EXT_NorriVan.Ar_RelayRegMarkets(ArrMark, 10)) >= Timestamp) _
                Or EXT_NorriVan.RenewData = True Then
                    ' Columns 10, 11 and 40 are written together, so one row always carries the
                    ' day, time and field-1 text from the same price line.
                    EXT_NorriVan.Ar_RelayRegMarkets(ArrMark, 10) = Timestamp
                    EXT_NorriVan.Ar_RelayRegMarkets(ArrMark, 11) = TimeDate
                    EXT_NorriVan.Ar_RelayRegMarkets(ArrMark, 40) = LineArray(1)
                End If
            End If
            If MD_VELRELIN_Vars.EDDB_Breaker = True Then
                MD_VELRELIN_Vars.PP_Prices_BlockReady(Block) = True
                Exit Sub
            End If
            Ft = Now
            Ts = Ft.Subtract(Ct)
            Threading.Interlocked.Add(EXT_NorriVan.ProcTicks, Ts.Ticks)
            ' Each row adds exactly one to AzProcessed, whether or not it was written.
            Threading.Interlocked.Increment(MD_VELRELIN_Vars.AzProcessed)
        Next ' --------- 
        MD_VELRELIN_Vars.PP_Prices_BlockReady(Block) = True
    End Sub
    ' ------------------------------------------------------------------------------------------------------------------
    Public Sub C32_Relay_Prices_Block24()
        Dim Ct, Ft As Date
        Dim Timestamp, ArrMark, EndPoint As Integer
        Dim TimeDate, PriceLine As String
        Dim LineArray, timeArray As String()
        Dim EpochTime1970 As Date
        Dim UnixTime As Date
        Dim cds As Double
        Dim Ts As TimeSpan
        ' ------------------------------------------------------------------------------------------------
        Const Block As Integer = 24
        MD_VELRELIN_Vars.PP_Prices_BlockReady(Block) = False
        ' ------------------------------------------------------------------------------------------------
        If MD_VELRELIN_Vars.UsedCPUCores = Block Then
            ' Block 24 takes over the tail up to AzArr when UsedCPUCores equals 24. Otherwise it
            ' ends at BR*24, which is 1200 for BR = 50.
            EndPoint = EXT_NorriVan.AzArr
        Else
            EndPoint = EXT_NorriVan.BR * (Block)
        End If
        ' ------------------------------------------------------------------------------------------------
        For ArrMark = EXT_NorriVan.BR * (Block - 1) + 1 To EndPoint
            'if we passed cores we need truncate them to empty item
            Ct = Now 'Time start
            ' Block 24 reads PriceStr elements BR*23 to BR*24 - 1. For BR = 50 that is elements
            ' 1150 to 1199, for rows 1151 to 1200.
            PriceLine = MD_VELRELIN_Vars.PriceStr(ArrMark - 1)
            If Not IsNothing(PriceLine) Then
                LineArray = PriceLine.Split(":")
                cds = Convert.ToDouble(MD_VELRELIN_Functions.TryCDec(LineArray(2), 0)) 'UnixTime stored here 
                UnixTime = Date.FromOADate(cds)
                EpochTime1970 = UnixTime.AddYears(1286)
                ' The integer day number is used both as the stored value and as the amount
                ' subtracted on the next line, so the two always refer to the same day.
                Timestamp = CInt(Fix(EpochTime1970.ToOADate))
                TimeDate = Date.FromOADate(EpochTime1970.ToOADate - Timestamp).ToString("HH:mm:ss")
                If Not (CInt(EXT_NorriVan.Ar_RelayRegMarkets(ArrMark, 10)) >= Timestamp) _
                Or EXT_NorriVan.RenewData = True Then
                    EXT_NorriVan.Ar_RelayRegMarkets(ArrMark, 10) = Timestamp
                    EXT_NorriVan.Ar_RelayRegMarkets(ArrMark, 11) = TimeDate
                    EXT_NorriVan.Ar_RelayRegMarkets(ArrMark, 40) = LineArray(1)
                End If
            End If
            ' The breaker check comes after the write, so a breaker raised mid-slice still
            ' finishes the row in progress before the block returns.
            If MD_VELRELIN_Vars.EDDB_Breaker = True Then
                MD_VELRELIN_Vars.PP_Prices_BlockReady(Block) = True
                Exit Sub
            End If
            Ft = Now
            Ts = Ft.Subtract(Ct)
            Threading.Interlocked.Add(EXT_NorriVan.ProcTicks, Ts.Ticks)
            Threading.Interlocked.Increment(MD_VELRELIN_Vars.AzProcessed)
        Next ' --------- 
        MD_VELRELIN_Vars.PP_Prices_BlockReady(Block) = True
    End Sub
    ' ------------------------------------------------------------------------------------------------------------------
    Public Sub C32_Relay_Prices_Block25()
        Dim Ct, Ft As Date
        Dim Timestamp, ArrMark, EndPoint As Integer
        Dim TimeDate, PriceLine As String
        Dim LineArray, timeArray As String()
        Dim EpochTime1970 As Date
        Dim UnixTime As Date
        Dim cds As Double
        Dim Ts As TimeSpan
        ' ------------------------------------------------------------------------------------------------
        Const Block As Integer = 25
        MD_VELRELIN_Vars.PP_Prices_BlockReady(Block) = False
        ' ------------------------------------------------------------------------------------------------
        If MD_VELRELIN_Vars.UsedCPUCores = Block Then
            ' Block 25 is the last block when UsedCPUCores is 25. With BR = 50 its rows start at
            ' 50*24+1 = 1201.
            EndPoint = EXT_NorriVan.AzArr
        Else
            ' The regular range of block 25 ends at BR*25, which is 1250 for BR = 50.
            EndPoint = EXT_NorriVan.BR * (Block)
        End If
        ' ------------------------------------------------------------------------------------------------
        For ArrMark = EXT_NorriVan.BR * (Block - 1) + 1 To EndPoint
            'if we passed cores we need truncate them to empty item
            Ct = Now 'Time start
            PriceLine = MD_VELRELIN_Vars.PriceStr(ArrMark - 1)
            If Not IsNothing(PriceLine) Then
                LineArray = PriceLine.Split(":")
                ' If the third field does not convert, the resulting value is whatever TryCDec
                ' returns in that case with 0 as its second argument. The code has no separate
                ' check for this.
                cds = Convert.ToDouble(MD_VELRELIN_Functions.TryCDec(LineArray(2), 0)) 'UnixTime stored here 
                UnixTime = Date.FromOADate(cds)
                EpochTime1970 = UnixTime.AddYears(1286)
                Timestamp = CInt(Fix(EpochTime1970.ToOADate))
                TimeDate = Date.FromOADate(EpochTime1970.ToOADate - Timestamp).ToString("HH:mm:ss")
                If Not (CInt(EXT_NorriVan.Ar_RelayRegMarkets(ArrMark, 10)) >= Timestamp) _
                Or EXT_NorriVan.RenewData = True Then
                    ' The stored day number only grows from pass to pass, unless RenewData is set,
                    ' because a smaller Timestamp never passes the test.
                    EXT_NorriVan.Ar_RelayRegMarkets(ArrMark, 10) = Timestamp
                    EXT_NorriVan.Ar_RelayRegMarkets(ArrMark, 11) = TimeDate
                    EXT_NorriVan.Ar_RelayRegMarkets(ArrMark, 40) = LineArray(1)
                End If
            End If
            If MD_VELRELIN_Vars.EDDB_Breaker = True Then
                MD_VELRELIN_Vars.PP_Prices_BlockReady(Block) = True
                Exit Sub
            End If
            Ft = Now
            Ts = Ft.Subtract(Ct)
            Threading.Interlocked.Add(EXT_NorriVan.ProcTicks, Ts.Ticks)
            ' Ticks and the processed count are both updated per row, so dividing ProcTicks by
            ' AzProcessed gives an average time per row.
            Threading.Interlocked.Increment(MD_VELRELIN_Vars.AzProcessed)
        Next ' --------- 
        MD_VELRELIN_Vars.PP_Prices_BlockReady(Block) = True
    End Sub
    ' ------------------------------------------------------------------------------------------------------------------
    Public Sub C32_Relay_Prices_Block26()
        Dim Ct, Ft As Date
        Dim Timestamp, ArrMark, EndPoint As Integer
        Dim TimeDate, PriceLine As String
        Dim LineArray, timeArray As String()
        Dim EpochTime1970 As Date
        Dim UnixTime As Date
        Dim cds As Double
        Dim Ts As TimeSpan
        ' ------------------------------------------------------------------------------------------------
        Const Block As Integer = 26
        MD_VELRELIN_Vars.PP_Prices_BlockReady(Block) = False
        ' ------------------------------------------------------------------------------------------------
        If MD_VELRELIN_Vars.UsedCPUCores = Block Then
            ' When UsedCPUCores is 26, block 26 stops at AzArr. Its normal end is BR*26, which is
            ' 1300 when BR = 50.
            EndPoint = EXT_NorriVan.AzArr
        Else
            EndPoint = EXT_NorriVan.BR * (Block)
        End If
        ' ------------------------------------------------------------------------------------------------
        For ArrMark = EXT_NorriVan.BR * (Block - 1) + 1 To EndPoint
            'if we passed cores we need truncate them to empty item
            Ct = Now 'Time start
            ' The row range begins at BR*25+1. With BR = 50 that is row 1251, which reads
            ' PriceStr(1250).
            PriceLine = MD_VELRELIN_Vars.PriceStr(ArrMark - 1)
            If Not IsNothing(PriceLine) Then
                LineArray = PriceLine.Split(":")
                cds = Convert.ToDouble(MD_VELRELIN_Functions.TryCDec(LineArray(2), 0)) 'UnixTime stored here 
                UnixTime = Date.FromOADate(cds)
                EpochTime1970 = UnixTime.AddYears(1286)
                ' The numbers shown here assume BR = 50. For a shifted OA date of 470500.25,
                ' Timestamp is 470500 and the time string is 06:00:00.
                Timestamp = CInt(Fix(EpochTime1970.ToOADate))
                TimeDate = Date.FromOADate(EpochTime1970.ToOADate - Timestamp).ToString("HH:mm:ss")
                ' Column 10 is read through CInt, so it must hold something convertible to
                ' Integer. Otherwise the comparison throws before any write.
                If Not (CInt(EXT_NorriVan.Ar_RelayRegMarkets(ArrMark, 10)) >= Timestamp) _
                Or EXT_NorriVan.RenewData = True Then
                    EXT_NorriVan.Ar_RelayRegMarkets(ArrMark, 10) = Timestamp
                    EXT_NorriVan.Ar_RelayRegMarkets(ArrMark, 11) = TimeDate
                    EXT_NorriVan.Ar_RelayRegMarkets(ArrMark, 40) = LineArray(1)
                End If
            End If
            ' Leaving early sets the flag True even though rows after this one in block 26 were
            ' not visited.
            If MD_VELRELIN_Vars.EDDB_Breaker = True Then
                MD_VELRELIN_Vars.PP_Prices_BlockReady(Block) = True
                Exit Sub
            End If
            Ft = Now
            Ts = Ft.Subtract(Ct)
            Threading.Interlocked.Add(EXT_NorriVan.ProcTicks, Ts.Ticks)
            Threading.Interlocked.Increment(MD_VELRELIN_Vars.AzProcessed)
        Next ' --------- 
        MD_VELRELIN_Vars.PP_Prices_BlockReady(Block) = True
    End Sub
    ' ------------------------------------------------------------------------------------------------------------------
    Public Sub C32_Relay_Prices_Block27()
        Dim Ct, Ft As Date
        Dim Timestamp, ArrMark, EndPoint As Integer
        Dim TimeDate, PriceLine As String
        Dim LineArray, timeArray As String()
        Dim EpochTime1970 As Date
        Dim UnixTime As Date
        Dim cds As Double
        Dim Ts As TimeSpan
        ' ------------------------------------------------------------------------------------------------
        Const Block As Integer = 27
        MD_VELRELIN_Vars.PP_Prices_BlockReady(Block) = False
        ' ------------------------------------------------------------------------------------------------
        If MD_VELRELIN_Vars.UsedCPUCores = Block Then
            ' Block 27 ends at AzArr if it is the last block in use. Otherwise it ends at BR*27,
            ' which is 1350 for BR = 50.
            EndPoint = EXT_NorriVan.AzArr
        Else
            EndPoint = EXT_NorriVan.BR * (Block)
        End If
        ' ------------------------------------------------------------------------------------------------
        For ArrMark = EXT_NorriVan.BR * (Block - 1) + 1 To EndPoint
            'if we passed cores we need truncate them to empty item
            Ct = Now 'Time start
            ' Block 27 starts at row BR*26+1. With BR = 50 that is 1301, which reads
            ' PriceStr(1300).
            PriceLine = MD_VELRELIN_Vars.PriceStr(ArrMark - 1)
            If Not IsNothing(PriceLine) Then
                LineArray = PriceLine.Split(":")
                cds = Convert.ToDouble(MD_VELRELIN_Functions.TryCDec(LineArray(2), 0)) 'UnixTime stored here 
                UnixTime = Date.FromOADate(cds)
                EpochTime1970 = UnixTime.AddYears(1286)
                Timestamp = CInt(Fix(EpochTime1970.ToOADate))
                ' Formatting uses HH, so the hours are on a 24-hour clock. A fraction of 0.9 gives
                ' 21:36:00.
                TimeDate = Date.FromOADate(EpochTime1970.ToOADate - Timestamp).ToString("HH:mm:ss")
                If Not (CInt(EXT_NorriVan.Ar_RelayRegMarkets(ArrMark, 10)) >= Timestamp) _
                Or EXT_NorriVan.RenewData = True Then
                    EXT_NorriVan.Ar_RelayRegMarkets(ArrMark, 10) = Timestamp
                    EXT_NorriVan.Ar_RelayRegMarkets(ArrMark, 11) = TimeDate
                    ' Field 1 of the split line is stored as-is, with no trimming or conversion.
                    EXT_NorriVan.Ar_RelayRegMarkets(ArrMark, 40) = LineArray(1)
                End If
            End If
            If MD_VELRELIN_Vars.EDDB_Breaker = True Then
                MD_VELRELIN_Vars.PP_Prices_BlockReady(Block) = True
                Exit Sub
            End If
            ' Ft is taken after the breaker check, so the measured span includes that check for
            ' every row that reaches this point.
            Ft = Now
            Ts = Ft.Subtract(Ct)
            Threading.Interlocked.Add(EXT_NorriVan.ProcTicks, Ts.Ticks)
            Threading.Interlocked.Increment(MD_VELRELIN_Vars.AzProcessed)
        Next ' --------- 
        MD_VELRELIN_Vars.PP_Prices_BlockReady(Block) = True
    End Sub
    ' ------------------------------------------------------------------------------------------------------------------
    Public Sub C32_Relay_Prices_Block28()
        Dim Ct, Ft As Date
        Dim Timestamp, ArrMark, EndPoint As Integer
        Dim TimeDate, PriceLine As String
        Dim LineArray, timeArray As String()
        Dim EpochTime1970 As Date
        Dim UnixTime As Date
        Dim cds As Double
        Dim Ts As TimeSpan
        ' ------------------------------------------------------------------------------------------------
        Const Block As Integer = 28
        MD_VELRELIN_Vars.PP_Prices_BlockReady(Block) = False
        ' ------------------------------------------------------------------------------------------------
        If MD_VELRELIN_Vars.UsedCPUCores = Block Then
            ' When UsedCPUCores is 28, block 28 takes the tail up to AzArr. Its regular end is
            ' BR*28, which is 1400 for BR = 50.
            EndPoint = EXT_NorriVan.AzArr
        Else
            EndPoint = EXT_NorriVan.BR * (Block)
        End If
        ' ------------------------------------------------------------------------------------------------
        For ArrMark = EXT_NorriVan.BR * (Block - 1) + 1 To EndPoint
            'if we passed cores we need truncate them to empty item
            Ct = Now 'Time start
            ' Block 28 begins at row BR*27+1. With BR = 50 that is 1351, which reads
            ' PriceStr(1350).
            PriceLine = MD_VELRELIN_Vars.PriceStr(ArrMark - 1)
            If Not IsNothing(PriceLine) Then
                LineArray = PriceLine.Split(":")
                cds = Convert.ToDouble(MD_VELRELIN_Functions.TryCDec(LineArray(2), 0)) 'UnixTime stored here 
                UnixTime = Date.FromOADate(cds)
                EpochTime1970 = UnixTime.AddYears(1286)
                ' The day count comes from the shifted date, so it is 1286 years' worth of days
                ' larger than the day count of the unshifted value.
                Timestamp = CInt(Fix(EpochTime1970.ToOADate))
                TimeDate = Date.FromOADate(EpochTime1970.ToOADate - Timestamp).ToString("HH:mm:ss")
                ' Rows with no earlier data pass this test whenever their stored day number is
                ' below the new one. The new line's values then replace them.
                If Not (CInt(EXT_NorriVan.Ar_RelayRegMarkets(ArrMark, 10)) >= Timestamp) _
                Or EXT_NorriVan.RenewData = True Then
                    EXT_NorriVan.Ar_RelayRegMarkets(ArrMark, 10) = Timestamp
                    EXT_NorriVan.Ar_RelayRegMarkets(ArrMark, 11) = TimeDate
                    EXT_NorriVan.Ar_RelayRegMarkets(ArrMark, 40) = LineArray(1)
                End If
            End If
            If MD_VELRELIN_Vars.EDDB_Breaker = True Then
                MD_VELRELIN_Vars.PP_Prices_BlockReady(Block) = True
                Exit Sub
            End If
            Ft = Now
            Ts = Ft.Subtract(Ct)
            ' ProcTicks is shared with the other blocks, so it totals time over all of them, not
            ' per block.
            Threading.Interlocked.Add(EXT_NorriVan.ProcTicks, Ts.Ticks)
            Threading.Interlocked.Increment(MD_VELRELIN_Vars.AzProcessed)
        Next ' --------- 
        MD_VELRELIN_Vars.PP_Prices_BlockReady(Block) = True
    End Sub
    ' ------------------------------------------------------------------------------------------------------------------
    Public Sub C32_Relay_Prices_Block29()
        Dim Ct, Ft As Date
        Dim Timestamp, ArrMark, EndPoint As Integer
        Dim TimeDate, PriceLine As String
        Dim LineArray, timeArray As String()
        Dim EpochTime1970 As Date
        Dim UnixTime As Date
        Dim cds As Double
        Dim Ts As TimeSpan
        ' ------------------------------------------------------------------------------------------------
        Const Block As Integer = 29
        MD_VELRELIN_Vars.PP_Prices_BlockReady(Block) = False
        ' ------------------------------------------------------------------------------------------------
        If MD_VELRELIN_Vars.UsedCPUCores = Block Then
            ' Block 29 is the highest block handled by these Subs. When UsedCPUCores is 29, it
            ' reads up to AzArr, covering rows BR*28+1 onward, which is 1401 for BR = 50.
            EndPoint = EXT_NorriVan.AzArr
        Else
            ' Otherwise block 29 stops at BR*29, which is row 1450 for BR = 50.
            EndPoint = EXT_NorriVan.BR * (Block)
        End If
        ' ------------------------------------------------------------------------------------------------
        For ArrMark = EXT_NorriVan.BR * (Block - 1) + 1 To EndPoint
            'if we passed cores we need truncate them to empty item
            Ct = Now 'Time start
            PriceLine = MD_VELRELIN_Vars.PriceStr(ArrMark - 1)
            If Not IsNothing(PriceLine) Then
                LineArray = PriceLine.Split(":")
                ' The third field must hold a numeric value that FromOADate accepts. An
                ' out-of-range value throws on the next line and leaves this block's flag False.
                cds = Convert.ToDouble(MD_VELRELIN_Functions.TryCDec(LineArray(2), 0)) 'UnixTime stored here 
                UnixTime = Date.FromOADate(cds)
                EpochTime1970 = UnixTime.AddYears(1286)
                Timestamp = CInt(Fix(EpochTime1970.ToOADate))
                TimeDate = Date.FromOADate(EpochTime1970.ToOADate - Timestamp).ToString("HH:mm:ss")
                If Not (CInt(EXT_NorriVan.Ar_RelayRegMarkets(ArrMark, 10)) >= Timestamp) _
                Or EXT_NorriVan.RenewData = True Then
                    EXT_NorriVan.Ar_RelayRegMarkets(ArrMark, 10) = Timestamp
                    EXT_NorriVan.Ar_RelayRegMarkets(ArrMark, 11) = TimeDate
                    ' Only the first three fields of the line are used: field 0 is not read, and
                    ' any fields after index 2 are ignored.
                    EXT_NorriVan.Ar_RelayRegMarkets(ArrMark, 40) = LineArray(1)
                End If
            End If
            ' The breaker applies to block 29 in the same way as to the other blocks. Setting it
            ' once stops every block at its next row.
            If MD_VELRELIN_Vars.EDDB_Breaker = True Then
                MD_VELRELIN_Vars.PP_Prices_BlockReady(Block) = True
                Exit Sub
            End If
            Ft = Now
            Ts = Ft.Subtract(Ct)
            Threading.Interlocked.Add(EXT_NorriVan.ProcTicks, Ts.Ticks)
            Threading.Interlocked.Increment(MD_VELRELIN_Vars.AzProcessed)
        Next ' --------- 
        ' After the last row of block 29, its flag is set True, so a caller waiting on all used
        ' blocks can continue.
        MD_VELRELIN_Vars.PP_Prices_BlockReady(Block) = True
    End Sub

End Module
