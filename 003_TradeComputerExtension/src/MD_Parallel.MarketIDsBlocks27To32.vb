' Fills column 38 of the shared Ar_DBRegMarkets table for six consecutive row blocks, numbered 27
' to 32, with one sub per block. Every sub works the same way. It clears its
' PP_MarketIDs_BlockReady flag and walks its slice of rows. For each row still at 0, or for every
' row when RenewData is set, it searches Ar_EDDB for an entry with the same star ID and market
' name and stores that entry's column 11 value, or 0 if none matches. Elapsed time and row counts
' go into the shared ProcTicks and AzProcessed counters through Interlocked calls, and the flag
' returns to True when the loop ends, whether it finished or stopped on AbortUpdate.
Imports System.Windows.Forms.DataVisualization.Charting
Imports Newtonsoft.Json.Linq

Partial Module MD_Parallel

    ''' <summary>
    ''' Block 27 covers rows BR*26+1 through BR*27; with BR = 3 that is rows 79 to 81.
    ''' </summary>
    Public Sub C32_MarketIDs_Block27()
        Dim a = 27
        ' The flag stays False while the block works, so PP_MarketIDs_BlockReady(27) reads as busy
        ' until the assignment at the end of the sub.
        PP_MarketIDs_BlockReady(a) = False

        Dim BStartTime, BEndTime As Date, BProcTime As TimeSpan, BLoopEnd As Integer
        ' When this block is the last one in use, it runs to AzDBRegMarkets instead of BR*a,
        ' taking the rows left over when the row count is not a multiple of BR.
        If UsedCPUCores = a Then
            BLoopEnd = AzDBRegMarkets
        Else
            BLoopEnd = BR * a    '3 * 5
        End If
        For i As Integer = (BR * (a - 1) + 1) To BLoopEnd   '(3 * (5-1)+1 To 15
            BStartTime = Now
            ' A row with a nonzero ID in column 38 is skipped unless RenewData forces every row in
            ' the block to be looked up again.
            If Ar_DBRegMarkets(i, 38) = 0 Or RenewData Then
                Dim tmpEDDBMarket As Long = 0
                Dim StarID As Long = Ar_REF_Stars(Ar_DBRegMarkets(i, 3))
                ' Doubled single quotes in the name collapse to one before the comparison with
                ' Ar_EDDB column 5, and the cleaned name is written back into the table.
                If Ar_DBRegMarkets(i, 2).ToString.Contains("''") Then Ar_DBRegMarkets(i, 2) = Replace(Ar_DBRegMarkets(i, 2), "''", "'")
                ' For a Long, Nothing equals 0, so a star that maps to 0 skips the search and the
                ' row gets 0 in column 38.
                If StarID <> Nothing Then
                    For g = 1 To AzEDDB
                        ' Linear search over entries 1 to AzEDDB; the first entry matching both
                        ' star ID and name wins, and later duplicates are not reached.
                        If Ar_EDDB(g, 2) = StarID And Ar_EDDB(g, 5) = Ar_DBRegMarkets(i, 2) Then
                            tmpEDDBMarket = Ar_EDDB(g, 11)
                            DoUpdate = True
                            Exit For
                        End If
                    Next
                End If
                ' Written even when nothing matched, leaving 0 so the row qualifies again on a
                ' later pass.
                Ar_DBRegMarkets(i, 38) = tmpEDDBMarket
            End If
            ' On abort the loop exits before this row's time and count are added, but the ready
            ' flag below is still set to True.
            If AbortUpdate Then Exit For
            BEndTime = Now
            BProcTime = BEndTime.Subtract(BStartTime)
            Threading.Interlocked.Add(ProcTicks, BProcTime.Ticks)
            Threading.Interlocked.Increment(AzProcessed)
        Next
        PP_MarketIDs_BlockReady(a) = True
    End Sub
    ''' <summary>
    ''' Same procedure for block 28, rows BR*27+1 to BR*28, or up to AzDBRegMarkets when
    ''' UsedCPUCores is 28.
    ''' </summary>
    Public Sub C32_MarketIDs_Block28()
        Dim a = 28
        PP_MarketIDs_BlockReady(a) = False

        Dim BStartTime, BEndTime As Date, BProcTime As TimeSpan, BLoopEnd As Integer
        If UsedCPUCores = a Then
            BLoopEnd = AzDBRegMarkets
        Else
            BLoopEnd = BR * a    '3 * 5
        End If
        ' If the start row is already past BLoopEnd, the body never runs and the sub only toggles
        ' its ready flag.
        For i As Integer = (BR * (a - 1) + 1) To BLoopEnd   '(3 * (5-1)+1 To 15
            BStartTime = Now
            If Ar_DBRegMarkets(i, 38) = 0 Or RenewData Then
                Dim tmpEDDBMarket As Long = 0
                Dim StarID As Long = Ar_REF_Stars(Ar_DBRegMarkets(i, 3))
                If Ar_DBRegMarkets(i, 2).ToString.Contains("''") Then Ar_DBRegMarkets(i, 2) = Replace(Ar_DBRegMarkets(i, 2), "''", "'")
                If StarID <> Nothing Then
                    For g = 1 To AzEDDB
                        If Ar_EDDB(g, 2) = StarID And Ar_EDDB(g, 5) = Ar_DBRegMarkets(i, 2) Then
                            tmpEDDBMarket = Ar_EDDB(g, 11)
                            ' This sub only ever sets DoUpdate to True, never back to False, so
                            ' the flag shows that at least one row gained an ID.
                            DoUpdate = True
                            Exit For
                        End If
                    Next
                End If
                Ar_DBRegMarkets(i, 38) = tmpEDDBMarket
            End If
            If AbortUpdate Then Exit For
            BEndTime = Now
            BProcTime = BEndTime.Subtract(BStartTime)
            ' ProcTicks and AzProcessed are shared by all blocks, and Interlocked keeps
            ' simultaneous additions from different blocks from being lost.
            Threading.Interlocked.Add(ProcTicks, BProcTime.Ticks)
            Threading.Interlocked.Increment(AzProcessed)
        Next
        PP_MarketIDs_BlockReady(a) = True
    End Sub
    ''' <summary>
    ''' Block 29 starts at row BR*28+1; with BR = 3 it handles rows 85 to 87.
    ''' </summary>
    Public Sub C32_MarketIDs_Block29()
        Dim a = 29
        PP_MarketIDs_BlockReady(a) = False

        Dim BStartTime, BEndTime As Date, BProcTime As TimeSpan, BLoopEnd As Integer
        If UsedCPUCores = a Then
            BLoopEnd = AzDBRegMarkets
        Else
            BLoopEnd = BR * a    '3 * 5
        End If
        For i As Integer = (BR * (a - 1) + 1) To BLoopEnd   '(3 * (5-1)+1 To 15
            BStartTime = Now
            If Ar_DBRegMarkets(i, 38) = 0 Or RenewData Then
                Dim tmpEDDBMarket As Long = 0
                Dim StarID As Long = Ar_REF_Stars(Ar_DBRegMarkets(i, 3))
                If Ar_DBRegMarkets(i, 2).ToString.Contains("''") Then Ar_DBRegMarkets(i, 2) = Replace(Ar_DBRegMarkets(i, 2), "''", "'")
                If StarID <> Nothing Then
                    For g = 1 To AzEDDB
                        If Ar_EDDB(g, 2) = StarID And Ar_EDDB(g, 5) = Ar_DBRegMarkets(i, 2) Then
                            tmpEDDBMarket = Ar_EDDB(g, 11)
                            DoUpdate = True
                            Exit For
                        End If
                    Next
                End If
                ' A found value replaces any earlier one only when RenewData let the row in;
                ' otherwise the row was 0 before this point.
                Ar_DBRegMarkets(i, 38) = tmpEDDBMarket
            End If
            If AbortUpdate Then Exit For
            BEndTime = Now
            BProcTime = BEndTime.Subtract(BStartTime)
            Threading.Interlocked.Add(ProcTicks, BProcTime.Ticks)
            Threading.Interlocked.Increment(AzProcessed)
        Next
        PP_MarketIDs_BlockReady(a) = True
    End Sub
    ''' <summary>
    ''' Block 30 covers rows BR*29+1 to BR*30, for example rows 88 to 90 with BR = 3.
    ''' </summary>
    Public Sub C32_MarketIDs_Block30()
        Dim a = 30
        PP_MarketIDs_BlockReady(a) = False

        Dim BStartTime, BEndTime As Date, BProcTime As TimeSpan, BLoopEnd As Integer
        If UsedCPUCores = a Then
            BLoopEnd = AzDBRegMarkets
        Else
            BLoopEnd = BR * a    '3 * 5
        End If
        For i As Integer = (BR * (a - 1) + 1) To BLoopEnd   '(3 * (5-1)+1 To 15
            BStartTime = Now
            If Ar_DBRegMarkets(i, 38) = 0 Or RenewData Then
                Dim tmpEDDBMarket As Long = 0
                Dim StarID As Long = Ar_REF_Stars(Ar_DBRegMarkets(i, 3))
                If Ar_DBRegMarkets(i, 2).ToString.Contains("''") Then Ar_DBRegMarkets(i, 2) = Replace(Ar_DBRegMarkets(i, 2), "''", "'")
                If StarID <> Nothing Then
                    For g = 1 To AzEDDB
                        If Ar_EDDB(g, 2) = StarID And Ar_EDDB(g, 5) = Ar_DBRegMarkets(i, 2) Then
                            tmpEDDBMarket = Ar_EDDB(g, 11)
                            DoUpdate = True
                            Exit For
                        End If
                    Next
                End If
                Ar_DBRegMarkets(i, 38) = tmpEDDBMarket
            End If
            If AbortUpdate Then Exit For
            BEndTime = Now
            ' Each row's time is measured from Now at its start, so rows skipped because column 38
            ' was already set still add a small duration and a count.
            BProcTime = BEndTime.Subtract(BStartTime)
            Threading.Interlocked.Add(ProcTicks, BProcTime.Ticks)
            Threading.Interlocked.Increment(AzProcessed)
        Next
        PP_MarketIDs_BlockReady(a) = True
    End Sub
    ''' <summary>
    ''' Block 31 handles rows BR*30+1 to BR*31, or runs through AzDBRegMarkets when it is the last
    ''' block in use.
    ''' </summary>
    Public Sub C32_MarketIDs_Block31()
        Dim a = 31
        PP_MarketIDs_BlockReady(a) = False

        Dim BStartTime, BEndTime As Date, BProcTime As TimeSpan, BLoopEnd As Integer
        If UsedCPUCores = a Then
            BLoopEnd = AzDBRegMarkets
        Else
            BLoopEnd = BR * a    '3 * 5
        End If
        For i As Integer = (BR * (a - 1) + 1) To BLoopEnd   '(3 * (5-1)+1 To 15
            BStartTime = Now
            If Ar_DBRegMarkets(i, 38) = 0 Or RenewData Then
                Dim tmpEDDBMarket As Long = 0
                Dim StarID As Long = Ar_REF_Stars(Ar_DBRegMarkets(i, 3))
                If Ar_DBRegMarkets(i, 2).ToString.Contains("''") Then Ar_DBRegMarkets(i, 2) = Replace(Ar_DBRegMarkets(i, 2), "''", "'")
                If StarID <> Nothing Then
                    For g = 1 To AzEDDB
                        If Ar_EDDB(g, 2) = StarID And Ar_EDDB(g, 5) = Ar_DBRegMarkets(i, 2) Then
                            tmpEDDBMarket = Ar_EDDB(g, 11)
                            DoUpdate = True
                            Exit For
                        End If
                    Next
                End If
                Ar_DBRegMarkets(i, 38) = tmpEDDBMarket
            End If
            ' AbortUpdate is checked once per row, so a long Ar_EDDB search for the current row
            ' finishes before the abort takes effect.
            If AbortUpdate Then Exit For
            BEndTime = Now
            BProcTime = BEndTime.Subtract(BStartTime)
            Threading.Interlocked.Add(ProcTicks, BProcTime.Ticks)
            Threading.Interlocked.Increment(AzProcessed)
        Next
        PP_MarketIDs_BlockReady(a) = True
    End Sub
    ''' <summary>
    ''' Block 32 is the highest block here; when UsedCPUCores is 32 its range ends at AzDBRegMarkets
    ''' rather than BR*32.
    ''' </summary>
    Public Sub C32_MarketIDs_Block32()
        Dim a = 32
        PP_MarketIDs_BlockReady(a) = False

        Dim BStartTime, BEndTime As Date, BProcTime As TimeSpan, BLoopEnd As Integer
        If UsedCPUCores = a Then
            BLoopEnd = AzDBRegMarkets
        Else
            BLoopEnd = BR * a    '3 * 5
        End If
        For i As Integer = (BR * (a - 1) + 1) To BLoopEnd   '(3 * (5-1)+1 To 15
            BStartTime = Now
            If Ar_DBRegMarkets(i, 38) = 0 Or RenewData Then
                Dim tmpEDDBMarket As Long = 0
                Dim StarID As Long = Ar_REF_Stars(Ar_DBRegMarkets(i, 3))
                If Ar_DBRegMarkets(i, 2).ToString.Contains("''") Then Ar_DBRegMarkets(i, 2) = Replace(Ar_DBRegMarkets(i, 2), "''", "'")
                If StarID <> Nothing Then
                    For g = 1 To AzEDDB
                        If Ar_EDDB(g, 2) = StarID And Ar_EDDB(g, 5) = Ar_DBRegMarkets(i, 2) Then
                            tmpEDDBMarket = Ar_EDDB(g, 11)
                            DoUpdate = True
                            Exit For
                        End If
                    Next
                End If
                Ar_DBRegMarkets(i, 38) = tmpEDDBMarket
            End If
            If AbortUpdate Then Exit For
            BEndTime = Now
            BProcTime = BEndTime.Subtract(BStartTime)
            Threading.Interlocked.Add(ProcTicks, BProcTime.Ticks)
            Threading.Interlocked.Increment(AzProcessed)
        Next
        ' Set after the loop on every path out of it, so a caller waiting on this flag is released
        ' after an abort as well as after a full pass.
        PP_MarketIDs_BlockReady(a) = True
    End Sub


End Module
