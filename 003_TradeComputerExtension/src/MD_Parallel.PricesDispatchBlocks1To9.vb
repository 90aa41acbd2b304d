' Splits the per-market price strings into numbered blocks and processes them in parallel, one
' delegate per block, writing each row's update stamp, time and field into the shared market
' table. PP_Prices chooses the row count, starts blocks 1 to pCores on background threads, then
' polls their ready flags in order while refreshing the progress display. Each block owns a fixed
' slice of rows computed from BR, so blocks never write the same table row. The blocks share
' AzProcessed and ProcTicks, which they update with Interlocked, and the EDDB_Breaker flag, which
' makes every block stop after its current row.
Partial Module MD_Parallel
    ''' <summary>
    ''' Blocks until every started block has reported ready, so callers can read Ar_DBRegMarkets as
    ''' soon as it returns; pCores must not exceed the number of block methods it starts.
    ''' </summary>
    Public Sub PP_Prices(pCores As Integer)
        ' AzArr is the total row count the last block runs up to; during a relay update it comes
        ' from the relay count, otherwise from the database count.
        If EXT_NorriVan.Relay_Updating Then EXT_NorriVan.AzArr = EXT_NorriVan.AzRelayRegMarkets Else EXT_NorriVan.AzArr = MD_VELRELIN_Vars.AzDBRegMarkets

        ' Block 1 starts whatever pCores is, while the wait loop below runs from 1 to pCores, so
        ' with pCores of 0 nothing waits for it.
        Call New Action(AddressOf C32_Prices_Block1).BeginInvoke(Nothing, Nothing)
        If pCores > 1 Then Call New Action(AddressOf C32_Prices_Block2).BeginInvoke(Nothing, Nothing)
        If pCores > 2 Then Call New Action(AddressOf C32_Prices_Block3).BeginInvoke(Nothing, Nothing)
        If pCores > 3 Then Call New Action(AddressOf C32_Prices_Block4).BeginInvoke(Nothing, Nothing)
        If pCores > 4 Then Call New Action(AddressOf C32_Prices_Block5).BeginInvoke(Nothing, Nothing)
        If pCores > 5 Then Call New Action(AddressOf C32_Prices_Block6).BeginInvoke(Nothing, Nothing)
        If pCores > 6 Then Call New Action(AddressOf C32_Prices_Block7).BeginInvoke(Nothing, Nothing)
        If pCores > 7 Then Call New Action(AddressOf C32_Prices_Block8).BeginInvoke(Nothing, Nothing)
        If pCores > 8 Then Call New Action(AddressOf C32_Prices_Block9).BeginInvoke(Nothing, Nothing)
        If pCores > 9 Then Call New Action(AddressOf C32_Prices_Block10).BeginInvoke(Nothing, Nothing)
        If pCores > 10 Then Call New Action(AddressOf C32_Prices_Block11).BeginInvoke(Nothing, Nothing)
        If pCores > 11 Then Call New Action(AddressOf C32_Prices_Block12).BeginInvoke(Nothing, Nothing)
        If pCores > 12 Then Call New Action(AddressOf C32_Prices_Block13).BeginInvoke(Nothing, Nothing)
        If pCores > 13 Then Call New Action(AddressOf C32_Prices_Block14).BeginInvoke(Nothing, Nothing)
        If pCores > 14 Then Call New Action(AddressOf C32_Prices_Block15).BeginInvoke(Nothing, Nothing)
        If pCores > 15 Then Call New Action(AddressOf C32_Prices_Block16).BeginInvoke(Nothing, Nothing)
        If pCores > 16 Then Call New Action(AddressOf C32_Prices_Block17).BeginInvoke(Nothing, Nothing)
        If pCores > 17 Then Call New Action(AddressOf C32_Prices_Block18).BeginInvoke(Nothing, Nothing)
        If pCores > 18 Then Call New Action(AddressOf C32_Prices_Block19).BeginInvoke(Nothing, Nothing)
        If pCores > 19 Then Call New Action(AddressOf C32_Prices_Block20).BeginInvoke(Nothing, Nothing)
        If pCores > 20 Then Call New Action(AddressOf C32_Prices_Block21).BeginInvoke(Nothing, Nothing)
        If pCores > 21 Then Call New Action(AddressOf C32_Prices_Block22).BeginInvoke(Nothing, Nothing)
        If pCores > 22 Then Call New Action(AddressOf C32_Prices_Block23).BeginInvoke(Nothing, Nothing)
        If pCores > 23 Then Call New Action(AddressOf C32_Prices_Block24).BeginInvoke(Nothing, Nothing)
        If pCores > 24 Then Call New Action(AddressOf C32_Prices_Block25).BeginInvoke(Nothing, Nothing)
        If pCores > 25 Then Call New Action(AddressOf C32_Prices_Block26).BeginInvoke(Nothing, Nothing)
        If pCores > 26 Then Call New Action(AddressOf C32_Prices_Block27).BeginInvoke(Nothing, Nothing)
        If pCores > 27 Then Call New Action(AddressOf C32_Prices_Block28).BeginInvoke(Nothing, Nothing)
        If pCores > 28 Then Call New Action(AddressOf C32_Prices_Block29).BeginInvoke(Nothing, Nothing)
        If pCores > 29 Then Call New Action(AddressOf C32_Prices_Block30).BeginInvoke(Nothing, Nothing)
        If pCores > 30 Then Call New Action(AddressOf C32_Prices_Block31).BeginInvoke(Nothing, Nothing)
        ' At most 32 blocks are started; each higher block starts only when pCores exceeds its
        ' number minus one.
        If pCores > 31 Then Call New Action(AddressOf C32_Prices_Block32).BeginInvoke(Nothing, Nothing)

        ' Flags are checked in block order, so a fast block 3 is only noticed after blocks 1 and 2
        ' are ready; the total wait is still the time of the slowest block.
        For i As Integer = 1 To pCores
            Do Until MD_VELRELIN_Vars.PP_Prices_BlockReady(i)
                If VELRELIN_Launcher_UI.Visible Then
                    ' Percentage of rows done, measured against the database count even when AzArr
                    ' came from the relay count; e.g. 1500 processed of 3000 gives 50.
                    Dim ColorValue As Integer = CInt(MD_VELRELIN_Vars.AzProcessed / MD_VELRELIN_Vars.AzDBRegMarkets * 100)
                    ' Clamped because the progress bar rejects values above its maximum, which the
                    ' relay case can push past 100.
                    If ColorValue > 100 Then ColorValue = 100

                    ' The backslash makes the colon literal, and only minutes and seconds are
                    ' shown, so any whole hours of the interval are not displayed.
                    VELRELIN_Launcher_UI.TXT_TimeLeft.Text = Get_Intervall(CInt(MD_VELRELIN_Vars.AzDBRegMarkets), 6).ToString("mm\:ss")
                    VELRELIN_Launcher_UI.EDDB_Progressbar.Value = ColorValue
                End If
                ' Lets the form process its messages while this loop spins, because the wait runs
                ' on the thread that owns the controls it updates.
                Application.DoEvents()
            Loop
            ' Resets the flag after reading it, so the next run cannot see a stale True before its
            ' block has started and cleared the flag itself.
            MD_VELRELIN_Vars.PP_Prices_BlockReady(i) = False
        Next

    End Sub

    ''' <summary>
    ''' Processes rows BR*0+1 to BR, or to AzArr when only one core is in use; with BR of 100 that
    ''' is rows 1 to 100.
    ''' </summary>
    Public Sub C32_Prices_Block1()
        ' Clears its own ready flag first so the waiting loop in PP_Prices cannot treat this block
        ' as finished before it has run.
        Dim BlockNo As Integer = 1 : MD_VELRELIN_Vars.PP_Prices_BlockReady(BlockNo) = False

        ' Only the block whose number equals UsedCPUCores runs to AzArr and takes the remainder;
        ' e.g. AzArr 250, BR 100, three cores gives blocks 1 to 100, 101 to 200 and 201 to 250.
        Dim BlockEnd As Integer = If(MD_VELRELIN_Vars.UsedCPUCores = BlockNo, EXT_NorriVan.AzArr, EXT_NorriVan.BR * BlockNo)
        For i As Integer = (EXT_NorriVan.BR * (BlockNo - 1) + 1) To BlockEnd Step +1

            Dim ProcStartTime As Date = Now

            ' PriceStr is zero-based while table rows start at 1, so row i reads entry i - 1; row
            ' 1 reads PriceStr(0).
            Dim DataString As String = MD_VELRELIN_Vars.PriceStr(i - 1)
            ' Rows without a string leave the table untouched but still count towards AzProcessed
            ' and ProcTicks.
            If IsNothing(DataString) = False Then

                ' Field 1 is the value stored in column 40 and field 2 is a numeric date; a string
                ' with fewer than three fields fails at the index.
                Dim StationMarketData As String() = DataString.Split(":"c)

                Dim MarketUpdateDate_New As Date = Date.FromOADate(Convert.ToDouble(TryCDec(StationMarketData(2), 0)))
                ' The parsed date is shifted forward by 1286 years, and only the shifted value is
                ' stored in column 10 and compared with it.
                Dim MarketUpdateDateTime_New As Date = MarketUpdateDate_New.AddYears(1286)
                ' Fix truncates before CInt, so the day part is never rounded up; 45000.75 yields
                ' 45000, where CInt alone would give 45001.
                Dim MarketUpdateDate_Stamp As Integer = CInt(Fix(MarketUpdateDateTime_New.ToOADate))
                ' Subtracting the whole days leaves the day fraction, which FromOADate turns into
                ' a time on the base date; 45000.75 gives a fraction of 0.75, formatted as
                ' "18:00:00".
                Dim MarketUpdateTime_New As String = Date.FromOADate(MarketUpdateDateTime_New.ToOADate - MarketUpdateDate_Stamp).ToString("HH:mm:ss")
                Dim MarketUpdateDate_Reg As Integer = MD_VELRELIN_Vars.Ar_DBRegMarkets(i, 10)

                ' Only the whole-day stamp is compared, so a newer time on the same day does not
                ' replace the stored row; RenewData forces the overwrite even for older or equal
                ' stamps.
                If MarketUpdateDate_Stamp > MarketUpdateDate_Reg Or EXT_NorriVan.RenewData Then
                    MD_VELRELIN_Vars.Ar_DBRegMarkets(i, 10) = MarketUpdateDate_Stamp
                    MD_VELRELIN_Vars.Ar_DBRegMarkets(i, 11) = MarketUpdateTime_New
                    ' The three columns are written together, so stamp, time and field 1 in a row
                    ' always come from the same price string.
                    MD_VELRELIN_Vars.Ar_DBRegMarkets(i, 40) = StationMarketData(1)
                End If
            End If

            ' Checked after each row, and the flag is still set True before returning so PP_Prices
            ' stops waiting; the row that saw the break is not added to ProcTicks or AzProcessed.
            If MD_VELRELIN_Vars.EDDB_Breaker Then MD_VELRELIN_Vars.PP_Prices_BlockReady(BlockNo) = True : Return

            Dim ProcEndTime As Date = Now
            Dim ProcRunTime As TimeSpan = ProcEndTime.Subtract(ProcStartTime)
            ' ProcTicks is shared by all blocks, so it sums per-row wall time over threads and can
            ' exceed the real elapsed time.
            Threading.Interlocked.Add(EXT_NorriVan.ProcTicks, ProcRunTime.Ticks)

            ' Incremented atomically because every running block adds to the same counter that
            ' PP_Prices reads for the progress bar.
            Threading.Interlocked.Increment(MD_VELRELIN_Vars.AzProcessed)
        Next
        ' Reached after the last row of the slice; it is the only signal PP_Prices waits on.
        MD_VELRELIN_Vars.PP_Prices_BlockReady(BlockNo) = True
    End Sub

    ''' <summary>
    ''' Same steps as block 1 on the second slice; with BR of 100 it covers rows 101 to 200, or 101
    ''' to AzArr when two cores are used.
    ''' </summary>
    Public Sub C32_Prices_Block2()
        Dim BlockNo As Integer = 2 : MD_VELRELIN_Vars.PP_Prices_BlockReady(BlockNo) = False

        Dim BlockEnd As Integer = If(MD_VELRELIN_Vars.UsedCPUCores = BlockNo, EXT_NorriVan.AzArr, EXT_NorriVan.BR * BlockNo)
        ' If AzArr is below the start of this slice in the last-block case, the loop body never
        ' runs and the block only sets its flag.
        For i As Integer = (EXT_NorriVan.BR * (BlockNo - 1) + 1) To BlockEnd Step +1

            Dim ProcStartTime As Date = Now

            Dim DataString As String = MD_VELRELIN_Vars.PriceStr(i - 1)
            If IsNothing(DataString) = False Then

                Dim StationMarketData As String() = DataString.Split(":"c)

                Dim MarketUpdateDate_New As Date = Date.FromOADate(Convert.ToDouble(TryCDec(StationMarketData(2), 0)))
                Dim MarketUpdateDateTime_New As Date = MarketUpdateDate_New.AddYears(1286)
                Dim MarketUpdateDate_Stamp As Integer = CInt(Fix(MarketUpdateDateTime_New.ToOADate))
                Dim MarketUpdateTime_New As String = Date.FromOADate(MarketUpdateDateTime_New.ToOADate - MarketUpdateDate_Stamp).ToString("HH:mm:ss")
                Dim MarketUpdateDate_Reg As Integer = MD_VELRELIN_Vars.Ar_DBRegMarkets(i, 10)

                If MarketUpdateDate_Stamp > MarketUpdateDate_Reg Or EXT_NorriVan.RenewData Then
                    MD_VELRELIN_Vars.Ar_DBRegMarkets(i, 10) = MarketUpdateDate_Stamp
                    MD_VELRELIN_Vars.Ar_DBRegMarkets(i, 11) = MarketUpdateTime_New
                    MD_VELRELIN_Vars.Ar_DBRegMarkets(i, 40) = StationMarketData(1)
                End If
            End If

            If MD_VELRELIN_Vars.EDDB_Breaker Then MD_VELRELIN_Vars.PP_Prices_BlockReady(BlockNo) = True : Return

            Dim ProcEndTime As Date = Now
            Dim ProcRunTime As TimeSpan = ProcEndTime.Subtract(ProcStartTime)
            Threading.Interlocked.Add(EXT_NorriVan.ProcTicks, ProcRunTime.Ticks)


            Threading.Interlocked.Increment(MD_VELRELIN_Vars.AzProcessed)
        Next
        MD_VELRELIN_Vars.PP_Prices_BlockReady(BlockNo) = True
    End Sub

    ''' <summary>
    ''' Third slice, rows BR*2+1 onward; with BR of 100 it starts at row 201.
    ''' </summary>
    Public Sub C32_Prices_Block3()
        Dim BlockNo As Integer = 3 : MD_VELRELIN_Vars.PP_Prices_BlockReady(BlockNo) = False

        ' A block numbered above UsedCPUCores still ends at BR times its number rather than AzArr.
        Dim BlockEnd As Integer = If(MD_VELRELIN_Vars.UsedCPUCores = BlockNo, EXT_NorriVan.AzArr, EXT_NorriVan.BR * BlockNo)
        For i As Integer = (EXT_NorriVan.BR * (BlockNo - 1) + 1) To BlockEnd Step +1

            Dim ProcStartTime As Date = Now

            Dim DataString As String = MD_VELRELIN_Vars.PriceStr(i - 1)
            If IsNothing(DataString) = False Then

                Dim StationMarketData As String() = DataString.Split(":"c)

                Dim MarketUpdateDate_New As Date = Date.FromOADate(Convert.ToDouble(TryCDec(StationMarketData(2), 0)))
                Dim MarketUpdateDateTime_New As Date = MarketUpdateDate_New.AddYears(1286)
                Dim MarketUpdateDate_Stamp As Integer = CInt(Fix(MarketUpdateDateTime_New.ToOADate))
                Dim MarketUpdateTime_New As String = Date.FromOADate(MarketUpdateDateTime_New.ToOADate - MarketUpdateDate_Stamp).ToString("HH:mm:ss")
                Dim MarketUpdateDate_Reg As Integer = MD_VELRELIN_Vars.Ar_DBRegMarkets(i, 10)

                ' Or evaluates both sides, so the stored stamp is read even when RenewData already
                ' decides the update.
                If MarketUpdateDate_Stamp > MarketUpdateDate_Reg Or EXT_NorriVan.RenewData Then
                    MD_VELRELIN_Vars.Ar_DBRegMarkets(i, 10) = MarketUpdateDate_Stamp
                    MD_VELRELIN_Vars.Ar_DBRegMarkets(i, 11) = MarketUpdateTime_New
                    MD_VELRELIN_Vars.Ar_DBRegMarkets(i, 40) = StationMarketData(1)
                End If
            End If

            If MD_VELRELIN_Vars.EDDB_Breaker Then MD_VELRELIN_Vars.PP_Prices_BlockReady(BlockNo) = True : Return

            Dim ProcEndTime As Date = Now
            Dim ProcRunTime As TimeSpan = ProcEndTime.Subtract(ProcStartTime)
            Threading.Interlocked.Add(EXT_NorriVan.ProcTicks, ProcRunTime.Ticks)

            Threading.Interlocked.Increment(MD_VELRELIN_Vars.AzProcessed)
        Next
        MD_VELRELIN_Vars.PP_Prices_BlockReady(BlockNo) = True
    End Sub

    ''' <summary>
    ''' Fourth slice; its rows do not overlap any other block's, so its table writes need no locking
    ''' between blocks.
    ''' </summary>
    Public Sub C32_Prices_Block4()
        Dim BlockNo As Integer = 4 : MD_VELRELIN_Vars.PP_Prices_BlockReady(BlockNo) = False

        Dim BlockEnd As Integer = If(MD_VELRELIN_Vars.UsedCPUCores = BlockNo, EXT_NorriVan.AzArr, EXT_NorriVan.BR * BlockNo)
        For i As Integer = (EXT_NorriVan.BR * (BlockNo - 1) + 1) To BlockEnd Step +1

            Dim ProcStartTime As Date = Now

            ' Reads the shared PriceStr array without writing it, so all blocks can read it at
            ' once.
            Dim DataString As String = MD_VELRELIN_Vars.PriceStr(i - 1)
            If IsNothing(DataString) = False Then

                Dim StationMarketData As String() = DataString.Split(":"c)

                Dim MarketUpdateDate_New As Date = Date.FromOADate(Convert.ToDouble(TryCDec(StationMarketData(2), 0)))
                Dim MarketUpdateDateTime_New As Date = MarketUpdateDate_New.AddYears(1286)
                Dim MarketUpdateDate_Stamp As Integer = CInt(Fix(MarketUpdateDateTime_New.ToOADate))
                Dim MarketUpdateTime_New As String = Date.FromOADate(MarketUpdateDateTime_New.ToOADate - MarketUpdateDate_Stamp).ToString("HH:mm:ss")
                Dim MarketUpdateDate_Reg As Integer = MD_VELRELIN_Vars.Ar_DBRegMarkets(i, 10)

                If MarketUpdateDate_Stamp > MarketUpdateDate_Reg Or EXT_NorriVan.RenewData Then
                    MD_VELRELIN_Vars.Ar_DBRegMarkets(i, 10) = MarketUpdateDate_Stamp
                    MD_VELRELIN_Vars.Ar_DBRegMarkets(i, 11) = MarketUpdateTime_New
                    MD_VELRELIN_Vars.Ar_DBRegMarkets(i, 40) = StationMarketData(1)
                End If
            End If

            If MD_VELRELIN_Vars.EDDB_Breaker Then MD_VELRELIN_Vars.PP_Prices_BlockReady(BlockNo) = True : Return

            Dim ProcEndTime As Date = Now
            Dim ProcRunTime As TimeSpan = ProcEndTime.Subtract(ProcStartTime)
            Threading.Interlocked.Add(EXT_NorriVan.ProcTicks, ProcRunTime.Ticks)

            Threading.Interlocked.Increment(MD_VELRELIN_Vars.AzProcessed)
        Next
        MD_VELRELIN_Vars.PP_Prices_BlockReady(BlockNo) = True
    End Sub

    ''' <summary>
    ''' Fifth slice; with BR of 100 it covers rows 401 to 500.
    ''' </summary>
    Public Sub C32_Prices_Block5()
        Dim BlockNo As Integer = 5 : MD_VELRELIN_Vars.PP_Prices_BlockReady(BlockNo) = False

        Dim BlockEnd As Integer = If(MD_VELRELIN_Vars.UsedCPUCores = BlockNo, EXT_NorriVan.AzArr, EXT_NorriVan.BR * BlockNo)
        For i As Integer = (EXT_NorriVan.BR * (BlockNo - 1) + 1) To BlockEnd Step +1

            Dim ProcStartTime As Date = Now

            Dim DataString As String = MD_VELRELIN_Vars.PriceStr(i - 1)
            If IsNothing(DataString) = False Then

                Dim StationMarketData As String() = DataString.Split(":"c)

                Dim MarketUpdateDate_New As Date = Date.FromOADate(Convert.ToDouble(TryCDec(StationMarketData(2), 0)))
                Dim MarketUpdateDateTime_New As Date = MarketUpdateDate_New.AddYears(1286)
                ' The stamp is an OLE Automation day number on the shifted scale, so it fits in
                ' Integer for any date the type can represent.
                Dim MarketUpdateDate_Stamp As Integer = CInt(Fix(MarketUpdateDateTime_New.ToOADate))
                Dim MarketUpdateTime_New As String = Date.FromOADate(MarketUpdateDateTime_New.ToOADate - MarketUpdateDate_Stamp).ToString("HH:mm:ss")
                Dim MarketUpdateDate_Reg As Integer = MD_VELRELIN_Vars.Ar_DBRegMarkets(i, 10)

                If MarketUpdateDate_Stamp > MarketUpdateDate_Reg Or EXT_NorriVan.RenewData Then
                    MD_VELRELIN_Vars.Ar_DBRegMarkets(i, 10) = MarketUpdateDate_Stamp
                    MD_VELRELIN_Vars.Ar_DBRegMarkets(i, 11) = MarketUpdateTime_New
                    MD_VELRELIN_Vars.Ar_DBRegMarkets(i, 40) = StationMarketData(1)
                End If
            End If

            If MD_VELRELIN_Vars.EDDB_Breaker Then MD_VELRELIN_Vars.PP_Prices_BlockReady(BlockNo) = True : Return

            Dim ProcEndTime As Date = Now
            Dim ProcRunTime As TimeSpan = ProcEndTime.Subtract(ProcStartTime)
            Threading.Interlocked.Add(EXT_NorriVan.ProcTicks, ProcRunTime.Ticks)

            Threading.Interlocked.Increment(MD_VELRELIN_Vars.AzProcessed)
        Next
        MD_VELRELIN_Vars.PP_Prices_BlockReady(BlockNo) = True
    End Sub

    ''' <summary>
    ''' Sixth slice, starting at row BR*5+1.
    ''' </summary>
    Public Sub C32_Prices_Block6()
        Dim BlockNo As Integer = 6 : MD_VELRELIN_Vars.PP_Prices_BlockReady(BlockNo) = False

        Dim BlockEnd As Integer = If(MD_VELRELIN_Vars.UsedCPUCores = BlockNo, EXT_NorriVan.AzArr, EXT_NorriVan.BR * BlockNo)
        For i As Integer = (EXT_NorriVan.BR * (BlockNo - 1) + 1) To BlockEnd Step +1

            Dim ProcStartTime As Date = Now

            Dim DataString As String = MD_VELRELIN_Vars.PriceStr(i - 1)
            If IsNothing(DataString) = False Then

                Dim StationMarketData As String() = DataString.Split(":"c)

                Dim MarketUpdateDate_New As Date = Date.FromOADate(Convert.ToDouble(TryCDec(StationMarketData(2), 0)))
                Dim MarketUpdateDateTime_New As Date = MarketUpdateDate_New.AddYears(1286)
                Dim MarketUpdateDate_Stamp As Integer = CInt(Fix(MarketUpdateDateTime_New.ToOADate))
                Dim MarketUpdateTime_New As String = Date.FromOADate(MarketUpdateDateTime_New.ToOADate - MarketUpdateDate_Stamp).ToString("HH:mm:ss")
                ' Column 10 holds the last accepted stamp for the row, so repeated runs only
                ' advance it unless RenewData is set.
                Dim MarketUpdateDate_Reg As Integer = MD_VELRELIN_Vars.Ar_DBRegMarkets(i, 10)

                If MarketUpdateDate_Stamp > MarketUpdateDate_Reg Or EXT_NorriVan.RenewData Then
                    MD_VELRELIN_Vars.Ar_DBRegMarkets(i, 10) = MarketUpdateDate_Stamp
                    MD_VELRELIN_Vars.Ar_DBRegMarkets(i, 11) = MarketUpdateTime_New
                    MD_VELRELIN_Vars.Ar_DBRegMarkets(i, 40) = StationMarketData(1)
                End If
            End If

            If MD_VELRELIN_Vars.EDDB_Breaker Then MD_VELRELIN_Vars.PP_Prices_BlockReady(BlockNo) = True : Return

            Dim ProcEndTime As Date = Now
            Dim ProcRunTime As TimeSpan = ProcEndTime.Subtract(ProcStartTime)
            Threading.Interlocked.Add(EXT_NorriVan.ProcTicks, ProcRunTime.Ticks)

            Threading.Interlocked.Increment(MD_VELRELIN_Vars.AzProcessed)
        Next
        MD_VELRELIN_Vars.PP_Prices_BlockReady(BlockNo) = True
    End Sub

    ''' <summary>
    ''' Seventh slice; its per-row timing uses Now, so its ProcTicks share is limited by the system
    ''' clock resolution.
    ''' </summary>
    Public Sub C32_Prices_Block7()
        Dim BlockNo As Integer = 7 : MD_VELRELIN_Vars.PP_Prices_BlockReady(BlockNo) = False

        Dim BlockEnd As Integer = If(MD_VELRELIN_Vars.UsedCPUCores = BlockNo, EXT_NorriVan.AzArr, EXT_NorriVan.BR * BlockNo)
        For i As Integer = (EXT_NorriVan.BR * (BlockNo - 1) + 1) To BlockEnd Step +1

            Dim ProcStartTime As Date = Now

            Dim DataString As String = MD_VELRELIN_Vars.PriceStr(i - 1)
            If IsNothing(DataString) = False Then

                Dim StationMarketData As String() = DataString.Split(":"c)

                Dim MarketUpdateDate_New As Date = Date.FromOADate(Convert.ToDouble(TryCDec(StationMarketData(2), 0)))
                Dim MarketUpdateDateTime_New As Date = MarketUpdateDate_New.AddYears(1286)
                Dim MarketUpdateDate_Stamp As Integer = CInt(Fix(MarketUpdateDateTime_New.ToOADate))
                Dim MarketUpdateTime_New As String = Date.FromOADate(MarketUpdateDateTime_New.ToOADate - MarketUpdateDate_Stamp).ToString("HH:mm:ss")
                Dim MarketUpdateDate_Reg As Integer = MD_VELRELIN_Vars.Ar_DBRegMarkets(i, 10)

                If MarketUpdateDate_Stamp > MarketUpdateDate_Reg Or EXT_NorriVan.RenewData Then
                    MD_VELRELIN_Vars.Ar_DBRegMarkets(i, 10) = MarketUpdateDate_Stamp
                    MD_VELRELIN_Vars.Ar_DBRegMarkets(i, 11) = MarketUpdateTime_New
                    MD_VELRELIN_Vars.Ar_DBRegMarkets(i, 40) = StationMarketData(1)
                End If
            End If

            ' A break leaves the rows after this one unchanged, so a stopped run can leave the
            ' table partly updated across blocks.
            If MD_VELRELIN_Vars.EDDB_Breaker Then MD_VELRELIN_Vars.PP_Prices_BlockReady(BlockNo) = True : Return

            Dim ProcEndTime As Date = Now
            Dim ProcRunTime As TimeSpan = ProcEndTime.Subtract(ProcStartTime)
            Threading.Interlocked.Add(EXT_NorriVan.ProcTicks, ProcRunTime.Ticks)

            Threading.Interlocked.Increment(MD_VELRELIN_Vars.AzProcessed)
        Next
        MD_VELRELIN_Vars.PP_Prices_BlockReady(BlockNo) = True
    End Sub

    ''' <summary>
    ''' Eighth slice; with BR of 100 it covers rows 701 to 800.
    ''' </summary>
    Public Sub C32_Prices_Block8()
        Dim BlockNo As Integer = 8 : MD_VELRELIN_Vars.PP_Prices_BlockReady(BlockNo) = False

        Dim BlockEnd As Integer = If(MD_VELRELIN_Vars.UsedCPUCores = BlockNo, EXT_NorriVan.AzArr, EXT_NorriVan.BR * BlockNo)
        For i As Integer = (EXT_NorriVan.BR * (BlockNo - 1) + 1) To BlockEnd Step +1

            Dim ProcStartTime As Date = Now

            Dim DataString As String = MD_VELRELIN_Vars.PriceStr(i - 1)
            If IsNothing(DataString) = False Then

                Dim StationMarketData As String() = DataString.Split(":"c)

                Dim MarketUpdateDate_New As Date = Date.FromOADate(Convert.ToDouble(TryCDec(StationMarketData(2), 0)))
                Dim MarketUpdateDateTime_New As Date = MarketUpdateDate_New.AddYears(1286)
                Dim MarketUpdateDate_Stamp As Integer = CInt(Fix(MarketUpdateDateTime_New.ToOADate))
                Dim MarketUpdateTime_New As String = Date.FromOADate(MarketUpdateDateTime_New.ToOADate - MarketUpdateDate_Stamp).ToString("HH:mm:ss")
                Dim MarketUpdateDate_Reg As Integer = MD_VELRELIN_Vars.Ar_DBRegMarkets(i, 10)

                If MarketUpdateDate_Stamp > MarketUpdateDate_Reg Or EXT_NorriVan.RenewData Then
                    MD_VELRELIN_Vars.Ar_DBRegMarkets(i, 10) = MarketUpdateDate_Stamp
                    MD_VELRELIN_Vars.Ar_DBRegMarkets(i, 11) = MarketUpdateTime_New
                    ' Column 40 takes field 1 as text exactly as split, with no trimming or
                    ' conversion.
                    MD_VELRELIN_Vars.Ar_DBRegMarkets(i, 40) = StationMarketData(1)
                End If
            End If

            If MD_VELRELIN_Vars.EDDB_Breaker Then MD_VELRELIN_Vars.PP_Prices_BlockReady(BlockNo) = True : Return

            Dim ProcEndTime As Date = Now
            Dim ProcRunTime As TimeSpan = ProcEndTime.Subtract(ProcStartTime)
            Threading.Interlocked.Add(EXT_NorriVan.ProcTicks, ProcRunTime.Ticks)

            Threading.Interlocked.Increment(MD_VELRELIN_Vars.AzProcessed)
        Next
        MD_VELRELIN_Vars.PP_Prices_BlockReady(BlockNo) = True
    End Sub

    ''' <summary>
    ''' Ninth slice, rows BR*8+1 to BR*9, or to AzArr when nine cores are used.
    ''' </summary>
    Public Sub C32_Prices_Block9()
        Dim BlockNo As Integer = 9 : MD_VELRELIN_Vars.PP_Prices_BlockReady(BlockNo) = False

        Dim BlockEnd As Integer = If(MD_VELRELIN_Vars.UsedCPUCores = BlockNo, EXT_NorriVan.AzArr, EXT_NorriVan.BR * BlockNo)
        For i As Integer = (EXT_NorriVan.BR * (BlockNo - 1) + 1) To BlockEnd Step +1

            Dim ProcStartTime As Date = Now

            Dim DataString As String = MD_VELRELIN_Vars.PriceStr(i - 1)
            If IsNothing(DataString) = False Then

                Dim StationMarketData As String() = DataString.Split(":"c)

                Dim MarketUpdateDate_New As Date = Date.FromOADate(Convert.ToDouble(TryCDec(StationMarketData(2), 0)))
                Dim MarketUpdateDateTime_New As Date = MarketUpdateDate_New.AddYears(1286)
                Dim MarketUpdateDate_Stamp As Integer = CInt(Fix(MarketUpdateDateTime_New.ToOADate))
                Dim MarketUpdateTime_New As String = Date.FromOADate(MarketUpdateDateTime_New.ToOADate - MarketUpdateDate_Stamp).ToString("HH:mm:ss")
                Dim MarketUpdateDate_Reg As Integer = MD_VELRELIN_Vars.Ar_DBRegMarkets(i, 10)

                If MarketUpdateDate_Stamp > MarketUpdateDate_Reg Or EXT_NorriVan.RenewData Then
                    MD_VELRELIN_Vars.Ar_DBRegMarkets(i, 10) = MarketUpdateDate_Stamp
                    MD_VELRELIN_Vars.Ar_DBRegMarkets(i, 11) = MarketUpdateTime_New
                    MD_VELRELIN_Vars.Ar_DBRegMarkets(i, 40) = StationMarketData(1)
                End If
            End If

            If MD_VELRELIN_Vars.EDDB_Breaker Then MD_VELRELIN_Vars.PP_Prices_BlockReady(BlockNo) = True : Return

            Dim ProcEndTime As Date = Now
            Dim ProcRunTime As TimeSpan = ProcEndTime.Subtract(ProcStartTime)
            Threading.Interlocked.Add(EXT_NorriVan.ProcTicks, ProcRunTime.Ticks)

            Threading.Interlocked.Increment(MD_VELRELIN_Vars.AzProcessed)
        Next
        ' Sets the ninth flag, which PP_Prices waits for only when pCores is at least 9.
        MD_VELRELIN_Vars.PP_Prices_BlockReady(BlockNo) = True
    End Sub

End Module
