Partial Module Paralell
    ''' <summary>
    ''' Matches block 26 of the station records to market IDs from the external list by star and
    ''' name. Blocks 27 to 32 below are the same except for the block number.
    ''' </summary>
    Public Sub C32_MarketIDs_Block26()
        Dim i As Integer = 26
        ' This is cleared first so anything waiting sees the block as busy until the loop ends. It
        ' is set back to True even when the run is cancelled.
        Files.PP_Stations_BlockReady(i) = False

        'Find out what block we're doing and use the same to execute and write back
        '-----------------------------------------------------------------------------------
        Dim EndCount As Integer
        ' The last block in use ends at the record count so it also takes the remainder; every
        ' other block ends at BR * i. With BR = 100, block 26 covers records 2501 to 2600, or 2501
        ' to 2537 when it is the last block and there are 2537 records.
        If Launch.UsedCPUCores = i Then EndCount = Launch.AzDBRegMarkets Else EndCount = Launch.BR * i


        Dim StartTime As Date
        Dim EndTime As Date
        Dim ResultTime As TimeSpan

        'GO!
        '------------------------------------------------------------------------
        For p As Integer = Launch.BR * (i - 1) + 1 To EndCount
            ' Now has coarse resolution, so a short record may measure as zero ticks.
            StartTime = Now

            ' Column 38 holds the market ID, and 0 means not matched yet.
            If Launch.Ar_DBRegMarkets(p, 38) = 0 Then 'don't double-update anything that already has a marketid
                Dim CurrentMarketID As Integer = 0
                'First, check if our current market (station) has the same name in eddb.io as it does in edce Markets (stations)
                '-----------------------------------------------------------------------------------
                Dim CurrentStarID As Integer = Files.Ar_REF_Stars(Launch.Ar_DBRegMarkets(p, 3))

                ' Doubled single quotes are collapsed before the compare, so a name stored as A''B
                ' matches A'B in the list. The change is written back into the shared array, so
                ' later readers of column 2 see the single-quote form.
                If Launch.Ar_DBRegMarkets(p, 2).ToString.Contains("''") Then Launch.Ar_DBRegMarkets(p, 2) = Replace(Launch.Ar_DBRegMarkets(p, 2), "''", "'")

                ' An Integer compared with Nothing is compared with 0, so a star ID of 0 skips the
                ' search and the station keeps 0.
                If CurrentStarID <> Nothing Then
                    ' The whole list is scanned for each station, so the cost grows with stations
                    ' times list rows.
                    For q As Integer = 1 To Files.AzEDDB
                        ' The first row with the same star ID and the exact same name wins; later
                        ' duplicate rows are never looked at. Both sides of And are evaluated for
                        ' every row.
                        If Files.Ar_EDDB(q, 3) = CurrentStarID And Files.Ar_EDDB(q, 5) = Launch.Ar_DBRegMarkets(p, 2) Then
                            CurrentMarketID = Files.Ar_EDDB(q, 11)
                            ' This is set on any match and never cleared here; other blocks may
                            ' set it too.
                            Files.DoUpdate = True
                            Exit For
                        End If
                    Next
                End If
                ' A station with no match is written back as 0, so it is tried again on the next
                ' run.
                Launch.Ar_DBRegMarkets(p, 38) = CurrentMarketID
            End If

            ' Cancellation is checked only after the current record is written, so no record is
            ' left half done. The record being worked on when the abort is seen is not timed or
            ' counted.
            If Files.AbortUpdate = True Then Exit For

            EndTime = Now
            ResultTime = EndTime.Subtract(StartTime)
            ' Ticks are 100-nanosecond units, summed across all blocks. Records skipped because
            ' they already have an ID still add their short time.
            Threading.Interlocked.Add(Files.ProcTicks, ResultTime.Ticks)
            ' This counts every record in the range, matched or not, including ones that already
            ' had an ID.
            Threading.Interlocked.Increment(Launch.AzProcessed)
        Next

        'Finished
        '-----------------------------------------------------------------------------------
        Files.PP_Stations_BlockReady(i) = True
    End Sub

    ''' <summary>
    ''' Same as block 26, for block 27. When 27 cores are in use, this block runs to the last
    ''' record.
    ''' </summary>
    Public Sub C32_MarketIDs_Block27()
        Dim i As Integer = 27
        Files.PP_Stations_BlockReady(i) = False

        'Find out what block we're doing and use the same to execute and write back
        '-----------------------------------------------------------------------------------
        Dim EndCount As Integer
        If Launch.UsedCPUCores = i Then EndCount = Launch.AzDBRegMarkets Else EndCount = Launch.BR * i


        Dim StartTime As Date
        Dim EndTime As Date
        Dim ResultTime As TimeSpan

        'GO!
        '------------------------------------------------------------------------
        For p As Integer = Launch.BR * (i - 1) + 1 To EndCount
            StartTime = Now

            If Launch.Ar_DBRegMarkets(p, 38) = 0 Then 'don't double-update anything that already has a marketid
                Dim CurrentMarketID As Integer = 0
                'First, check if our current market (station) has the same name in eddb.io as it does in edce Markets (stations)
                '-----------------------------------------------------------------------------------
                Dim CurrentStarID As Integer = Files.Ar_REF_Stars(Launch.Ar_DBRegMarkets(p, 3))

                If Launch.Ar_DBRegMarkets(p, 2).ToString.Contains("''") Then Launch.Ar_DBRegMarkets(p, 2) = Replace(Launch.Ar_DBRegMarkets(p, 2), "''", "'")

                If CurrentStarID <> Nothing Then
                    For q As Integer = 1 To Files.AzEDDB
                        If Files.Ar_EDDB(q, 3) = CurrentStarID And Files.Ar_EDDB(q, 5) = Launch.Ar_DBRegMarkets(p, 2) Then
                            CurrentMarketID = Files.Ar_EDDB(q, 11)
                            Files.DoUpdate = True
                            Exit For
                        End If
                    Next
                End If
                Launch.Ar_DBRegMarkets(p, 38) = CurrentMarketID
            End If

            If Files.AbortUpdate = True Then Exit For

            EndTime = Now
            ResultTime = EndTime.Subtract(StartTime)
            Threading.Interlocked.Add(Files.ProcTicks, ResultTime.Ticks)
            Threading.Interlocked.Increment(Launch.AzProcessed)
        Next

        'Finished
        '-----------------------------------------------------------------------------------
        Files.PP_Stations_BlockReady(i) = True
    End Sub

    ''' <summary>
    ''' Same as block 26, for block 28. When 28 cores are in use, this block runs to the last
    ''' record.
    ''' </summary>
    Public Sub C32_MarketIDs_Block28()
        Dim i As Integer = 28
        Files.PP_Stations_BlockReady(i) = False

        'Find out what block we're doing and use the same to execute and write back
        '-----------------------------------------------------------------------------------
        Dim EndCount As Integer
        If Launch.UsedCPUCores = i Then EndCount = Launch.AzDBRegMarkets Else EndCount = Launch.BR * i


        Dim StartTime As Date
        Dim EndTime As Date
        Dim ResultTime As TimeSpan

        'GO!
        '------------------------------------------------------------------------
        For p As Integer = Launch.BR * (i - 1) + 1 To EndCount
            StartTime = Now

            If Launch.Ar_DBRegMarkets(p, 38) = 0 Then 'don't double-update anything that already has a marketid
                Dim CurrentMarketID As Integer = 0
                'First, check if our current market (station) has the same name in eddb.io as it does in edce Markets (stations)
                '-----------------------------------------------------------------------------------
                Dim CurrentStarID As Integer = Files.Ar_REF_Stars(Launch.Ar_DBRegMarkets(p, 3))

                If Launch.Ar_DBRegMarkets(p, 2).ToString.Contains("''") Then Launch.Ar_DBRegMarkets(p, 2) = Replace(Launch.Ar_DBRegMarkets(p, 2), "''", "'")

                If CurrentStarID <> Nothing Then
                    For q As Integer = 1 To Files.AzEDDB
                        If Files.Ar_EDDB(q, 3) = CurrentStarID And Files.Ar_EDDB(q, 5) = Launch.Ar_DBRegMarkets(p, 2) Then
                            CurrentMarketID = Files.Ar_EDDB(q, 11)
                            Files.DoUpdate = True
                            Exit For
                        End If
                    Next
                End If
                Launch.Ar_DBRegMarkets(p, 38) = CurrentMarketID
            End If

            If Files.AbortUpdate = True Then Exit For

            EndTime = Now
            ResultTime = EndTime.Subtract(StartTime)
            Threading.Interlocked.Add(Files.ProcTicks, ResultTime.Ticks)
            Threading.Interlocked.Increment(Launch.AzProcessed)
        Next

        'Finished
        '-----------------------------------------------------------------------------------
        Files.PP_Stations_BlockReady(i) = True
    End Sub

    ''' <summary>
    ''' Same as block 26, for block 29. When 29 cores are in use, this block runs to the last
    ''' record.
    ''' </summary>
    Public Sub C32_MarketIDs_Block29()
        Dim i As Integer = 29
        Files.PP_Stations_BlockReady(i) = False

        'Find out what block we're doing and use the same to execute and write back
        '-----------------------------------------------------------------------------------
        Dim EndCount As Integer
        If Launch.UsedCPUCores = i Then EndCount = Launch.AzDBRegMarkets Else EndCount = Launch.BR * i


        Dim StartTime As Date
        Dim EndTime As Date
        Dim ResultTime As TimeSpan

        'GO!
        '------------------------------------------------------------------------
        For p As Integer = Launch.BR * (i - 1) + 1 To EndCount
            StartTime = Now

            If Launch.Ar_DBRegMarkets(p, 38) = 0 Then 'don't double-update anything that already has a marketid
                Dim CurrentMarketID As Integer = 0
                'First, check if our current market (station) has the same name in eddb.io as it does in edce Markets (stations)
                '-----------------------------------------------------------------------------------
                Dim CurrentStarID As Integer = Files.Ar_REF_Stars(Launch.Ar_DBRegMarkets(p, 3))

                If Launch.Ar_DBRegMarkets(p, 2).ToString.Contains("''") Then Launch.Ar_DBRegMarkets(p, 2) = Replace(Launch.Ar_DBRegMarkets(p, 2), "''", "'")

                If CurrentStarID <> Nothing Then
                    For q As Integer = 1 To Files.AzEDDB
                        If Files.Ar_EDDB(q, 3) = CurrentStarID And Files.Ar_EDDB(q, 5) = Launch.Ar_DBRegMarkets(p, 2) Then
                            CurrentMarketID = Files.Ar_EDDB(q, 11)
                            Files.DoUpdate = True
                            Exit For
                        End If
                    Next
                End If
                Launch.Ar_DBRegMarkets(p, 38) = CurrentMarketID
            End If

            If Files.AbortUpdate = True Then Exit For

            EndTime = Now
            ResultTime = EndTime.Subtract(StartTime)
            Threading.Interlocked.Add(Files.ProcTicks, ResultTime.Ticks)
            Threading.Interlocked.Increment(Launch.AzProcessed)
        Next

        'Finished
        '-----------------------------------------------------------------------------------
        Files.PP_Stations_BlockReady(i) = True
    End Sub

    ''' <summary>
    ''' Same as block 26, for block 30. When 30 cores are in use, this block runs to the last
    ''' record.
    ''' </summary>
    Public Sub C32_MarketIDs_Block30()
        Dim i As Integer = 30
        Files.PP_Stations_BlockReady(i) = False

        'Find out what block we're doing and use the same to execute and write back
        '-----------------------------------------------------------------------------------
        Dim EndCount As Integer
        If Launch.UsedCPUCores = i Then EndCount = Launch.AzDBRegMarkets Else EndCount = Launch.BR * i


        Dim StartTime As Date
        Dim EndTime As Date
        Dim ResultTime As TimeSpan

        'GO!
        '------------------------------------------------------------------------
        For p As Integer = Launch.BR * (i - 1) + 1 To EndCount
            StartTime = Now

            If Launch.Ar_DBRegMarkets(p, 38) = 0 Then 'don't double-update anything that already has a marketid
                Dim CurrentMarketID As Integer = 0
                'First, check if our current market (station) has the same name in eddb.io as it does in edce Markets (stations)
                '-----------------------------------------------------------------------------------
                Dim CurrentStarID As Integer = Files.Ar_REF_Stars(Launch.Ar_DBRegMarkets(p, 3))

                If Launch.Ar_DBRegMarkets(p, 2).ToString.Contains("''") Then Launch.Ar_DBRegMarkets(p, 2) = Replace(Launch.Ar_DBRegMarkets(p, 2), "''", "'")

                If CurrentStarID <> Nothing Then
                    For q As Integer = 1 To Files.AzEDDB
                        If Files.Ar_EDDB(q, 3) = CurrentStarID And Files.Ar_EDDB(q, 5) = Launch.Ar_DBRegMarkets(p, 2) Then
                            CurrentMarketID = Files.Ar_EDDB(q, 11)
                            Files.DoUpdate = True
                            Exit For
                        End If
                    Next
                End If
                Launch.Ar_DBRegMarkets(p, 38) = CurrentMarketID
            End If

            If Files.AbortUpdate = True Then Exit For

            EndTime = Now
            ResultTime = EndTime.Subtract(StartTime)
            Threading.Interlocked.Add(Files.ProcTicks, ResultTime.Ticks)
            Threading.Interlocked.Increment(Launch.AzProcessed)
        Next

        'Finished
        '-----------------------------------------------------------------------------------
        Files.PP_Stations_BlockReady(i) = True
    End Sub

    ''' <summary>
    ''' Same as block 26, for block 31. When 31 cores are in use, this block runs to the last
    ''' record.
    ''' </summary>
    Public Sub C32_MarketIDs_Block31()
        Dim i As Integer = 31
        Files.PP_Stations_BlockReady(i) = False

        'Find out what block we're doing and use the same to execute and write back
        '-----------------------------------------------------------------------------------
        Dim EndCount As Integer
        If Launch.UsedCPUCores = i Then EndCount = Launch.AzDBRegMarkets Else EndCount = Launch.BR * i


        Dim StartTime As Date
        Dim EndTime As Date
        Dim ResultTime As TimeSpan

        'GO!
        '------------------------------------------------------------------------
        For p As Integer = Launch.BR * (i - 1) + 1 To EndCount
            StartTime = Now

            If Launch.Ar_DBRegMarkets(p, 38) = 0 Then 'don't double-update anything that already has a marketid
                Dim CurrentMarketID As Integer = 0
                'First, check if our current market (station) has the same name in eddb.io as it does in edce Markets (stations)
                '-----------------------------------------------------------------------------------
                Dim CurrentStarID As Integer = Files.Ar_REF_Stars(Launch.Ar_DBRegMarkets(p, 3))

                If Launch.Ar_DBRegMarkets(p, 2).ToString.Contains("''") Then Launch.Ar_DBRegMarkets(p, 2) = Replace(Launch.Ar_DBRegMarkets(p, 2), "''", "'")

                If CurrentStarID <> Nothing Then
                    For q As Integer = 1 To Files.AzEDDB
                        If Files.Ar_EDDB(q, 3) = CurrentStarID And Files.Ar_EDDB(q, 5) = Launch.Ar_DBRegMarkets(p, 2) Then
                            CurrentMarketID = Files.Ar_EDDB(q, 11)
                            Files.DoUpdate = True
                            Exit For
                        End If
                    Next
                End If
                Launch.Ar_DBRegMarkets(p, 38) = CurrentMarketID
            End If

            If Files.AbortUpdate = True Then Exit For

            EndTime = Now
            ResultTime = EndTime.Subtract(StartTime)
            Threading.Interlocked.Add(Files.ProcTicks, ResultTime.Ticks)
            Threading.Interlocked.Increment(Launch.AzProcessed)
        Next

        'Finished
        '-----------------------------------------------------------------------------------
        Files.PP_Stations_BlockReady(i) = True
    End Sub

    ''' <summary>
    ''' Same as block 26, for block 32. When 32 cores are in use, this block runs to the last
    ''' record.
    ''' </summary>
    Public Sub C32_MarketIDs_Block32()
        Dim i As Integer = 32
        Files.PP_Stations_BlockReady(i) = False

        'Find out what block we're doing and use the same to execute and write back
        '-----------------------------------------------------------------------------------
        Dim EndCount As Integer
        If Launch.UsedCPUCores = i Then EndCount = Launch.AzDBRegMarkets Else EndCount = Launch.BR * i


        Dim StartTime As Date
        Dim EndTime As Date
        Dim ResultTime As TimeSpan

        'GO!
        '------------------------------------------------------------------------
        For p As Integer = Launch.BR * (i - 1) + 1 To EndCount
            StartTime = Now

            If Launch.Ar_DBRegMarkets(p, 38) = 0 Then 'don't double-update anything that already has a marketid
                Dim CurrentMarketID As Integer = 0
                'First, check if our current market (station) has the same name in eddb.io as it does in edce Markets (stations)
                '-----------------------------------------------------------------------------------
                Dim CurrentStarID As Integer = Files.Ar_REF_Stars(Launch.Ar_DBRegMarkets(p, 3))

                If Launch.Ar_DBRegMarkets(p, 2).ToString.Contains("''") Then Launch.Ar_DBRegMarkets(p, 2) = Replace(Launch.Ar_DBRegMarkets(p, 2), "''", "'")

                If CurrentStarID <> Nothing Then
                    For q As Integer = 1 To Files.AzEDDB
                        If Files.Ar_EDDB(q, 3) = CurrentStarID And Files.Ar_EDDB(q, 5) = Launch.Ar_DBRegMarkets(p, 2) Then
                            CurrentMarketID = Files.Ar_EDDB(q, 11)
                            Files.DoUpdate = True
                            Exit For
                        End If
                    Next
                End If
                Launch.Ar_DBRegMarkets(p, 38) = CurrentMarketID
            End If

            If Files.AbortUpdate = True Then Exit For

            EndTime = Now
            ResultTime = EndTime.Subtract(StartTime)
            Threading.Interlocked.Add(Files.ProcTicks, ResultTime.Ticks)
            Threading.Interlocked.Increment(Launch.AzProcessed)
        Next

        'Finished
        '-----------------------------------------------------------------------------------
        Files.PP_Stations_BlockReady(i) = True
    End Sub
End Module
