' Fills in a lookup ID for market rows, with the rows split into consecutive slices so that
' several subs can work on the same arrays at once. Each sub handles one slice of Ar_DBRegMarkets
' chosen by its block number. For each row whose column 38 is still 0, it takes the star ID from
' Ar_REF_Stars and searches Ar_EDDB for a row with that star ID and the same name. It then writes
' column 11 of the first match, or 0, into column 38. The subs share PP_Stations_BlockReady,
' AbortUpdate, DoUpdate and the ProcTicks and AzProcessed counters.
Partial Module Paralell
    Public Sub C32_MarketIDs_Block2()
        Dim Block As Integer = 2 'Block Number
        ' The flag stays False until the loop below finishes, so anything polling
        ' PP_Stations_BlockReady(2) sees this block as busy.
        PP_Stations_BlockReady(Block) = False
        Dim StartTime As DateTime
        Dim EndTime As DateTime
        Dim Range As Integer
        ' The block whose number equals UsedCPUCores takes every row up to AzDBRegMarkets, which
        ' picks up the remainder left over after whole slices of BR rows. With BR=100,
        ' AzDBRegMarkets=250 and UsedCPUCores=2, this block covers rows 101 to 250. Otherwise it
        ' stops at 200.
        If UsedCPUCores = Block Then
            Range = AzDBRegMarkets
        Else
            Range = BR * Block
        End If
        ' Rows are 1-based here. With BR=100, block 2 starts at row 101, just after the 1 to 100
        ' slice of block 1. If Range falls below the start, the loop body never runs.
        For I = BR * (Block - 1) + 1 To Range
            StartTime = Now
            ' A nonzero column 38 means the ID is already set, so the lookup is skipped. The jump
            ' still reaches the abort check and the timing, so skipped rows also count in
            ' AzProcessed.
            If Ar_DBRegMarkets(I, 38) <> 0 Then GoTo NextMarket
            Dim EDDBID As Integer = 0
            ' A StarID of 0 leaves EDDBID at 0, so the row gets 0 in column 38 without any search.
            Dim StarID As Integer = Ar_REF_Stars(Ar_DBRegMarkets(I, 3))
            If Ar_DBRegMarkets(I, 2).ToString.Contains("''") Then Ar_DBRegMarkets(I, 2) = Replace(Ar_DBRegMarkets(I, 2), "''", "'")
            If StarID <> 0 Then
                For J = 1 To AzEDDB
                    ' Both the star ID and the name must match. The search runs from row 1 upward
                    ' and stops at the first hit, so a later duplicate row is never chosen.
                    If Ar_EDDB(J, 3) = StarID And Ar_EDDB(J, 5) = Ar_DBRegMarkets(I, 2) Then
                        EDDBID = Ar_EDDB(J, 11)
                        ' DoUpdate is set only on a match and never cleared here, so it stays True
                        ' once any block finds one.
                        DoUpdate = True
                        Exit For
                    End If
                Next
            End If
            Ar_DBRegMarkets(I, 38) = EDDBID
NextMarket:
            If AbortUpdate = True Then Exit For
            'Timing
            EndTime = Now
            Dim ProcTime = EndTime.Subtract(StartTime)
            ' Interlocked adds keep the shared totals exact while other blocks update them at the
            ' same moment.
            Threading.Interlocked.Add(ProcTicks, ProcTime.Ticks)
            Threading.Interlocked.Increment(AzProcessed)
        Next I
        ' Marks the slice finished; set only after the loop ends, normally or by abort.
        PP_Stations_BlockReady(Block) = True
    End Sub
    Public Sub C32_MarketIDs_Block3()
        Dim Block As Integer = 3 'Block Number
        PP_Stations_BlockReady(Block) = False
        Dim StartTime As DateTime
        Dim EndTime As DateTime
        Dim Range As Integer
        ' Block 3 is the last slice when UsedCPUCores is 3, and then it extends to AzDBRegMarkets.
        If UsedCPUCores = Block Then
            Range = AzDBRegMarkets
        Else
            Range = BR * Block
        End If
        ' With BR=100 the rows run from 201 to 300.
        For I = BR * (Block - 1) + 1 To Range
            StartTime = Now
            ' Same skip rule as block 2: rows already holding an ID are still counted and timed.
            If Ar_DBRegMarkets(I, 38) <> 0 Then GoTo NextMarket
            Dim EDDBID As Integer = 0
            Dim StarID As Integer = Ar_REF_Stars(Ar_DBRegMarkets(I, 3))
            If Ar_DBRegMarkets(I, 2).ToString.Contains("''") Then Ar_DBRegMarkets(I, 2) = Replace(Ar_DBRegMarkets(I, 2), "''", "'")
            If StarID <> 0 Then
                For J = 1 To AzEDDB
                    If Ar_EDDB(J, 3) = StarID And Ar_EDDB(J, 5) = Ar_DBRegMarkets(I, 2) Then
                        EDDBID = Ar_EDDB(J, 11)
                        DoUpdate = True
                        Exit For
                    End If
                Next
            End If
            ' A 0 written here means no match was found, or the star ID was 0.
            Ar_DBRegMarkets(I, 38) = EDDBID
NextMarket:
            If AbortUpdate = True Then Exit For
            'Timing
            EndTime = Now
            Dim ProcTime = EndTime.Subtract(StartTime)
            Threading.Interlocked.Add(ProcTicks, ProcTime.Ticks)
            Threading.Interlocked.Increment(AzProcessed)
        Next I
        PP_Stations_BlockReady(Block) = True
    End Sub
    Public Sub C32_MarketIDs_Block4()
        Dim Block As Integer = 4 'Block Number
        PP_Stations_BlockReady(Block) = False
        Dim StartTime As DateTime
        Dim EndTime As DateTime
        Dim Range As Integer
        ' When UsedCPUCores is 4 this range absorbs the trailing rows.
        If UsedCPUCores = Block Then
            Range = AzDBRegMarkets
        Else
            Range = BR * Block
        End If
        ' With BR=100, block 4 handles rows 301 to 400.
        For I = BR * (Block - 1) + 1 To Range
            StartTime = Now
            If Ar_DBRegMarkets(I, 38) <> 0 Then GoTo NextMarket
            Dim EDDBID As Integer = 0
            Dim StarID As Integer = Ar_REF_Stars(Ar_DBRegMarkets(I, 3))
            If Ar_DBRegMarkets(I, 2).ToString.Contains("''") Then Ar_DBRegMarkets(I, 2) = Replace(Ar_DBRegMarkets(I, 2), "''", "'")
            If StarID <> 0 Then
                For J = 1 To AzEDDB
                    If Ar_EDDB(J, 3) = StarID And Ar_EDDB(J, 5) = Ar_DBRegMarkets(I, 2) Then
                        EDDBID = Ar_EDDB(J, 11)
                        DoUpdate = True
                        Exit For
                    End If
                Next
            End If
            Ar_DBRegMarkets(I, 38) = EDDBID
NextMarket:
            ' Rows after the abort point stay untouched until a later run.
            If AbortUpdate = True Then Exit For
            'Timing
            EndTime = Now
            Dim ProcTime = EndTime.Subtract(StartTime)
            Threading.Interlocked.Add(ProcTicks, ProcTime.Ticks)
            Threading.Interlocked.Increment(AzProcessed)
        Next I
        PP_Stations_BlockReady(Block) = True
    End Sub
    Public Sub C32_MarketIDs_Block5()
        Dim Block As Integer = 5 'Block Number
        PP_Stations_BlockReady(Block) = False
        Dim StartTime As DateTime
        Dim EndTime As DateTime
        Dim Range As Integer
        If UsedCPUCores = Block Then
            Range = AzDBRegMarkets
        Else
            Range = BR * Block
        End If
        ' With BR=100, block 5 handles rows 401 to 500.
        For I = BR * (Block - 1) + 1 To Range
            StartTime = Now
            If Ar_DBRegMarkets(I, 38) <> 0 Then GoTo NextMarket
            Dim EDDBID As Integer = 0
            Dim StarID As Integer = Ar_REF_Stars(Ar_DBRegMarkets(I, 3))
            If Ar_DBRegMarkets(I, 2).ToString.Contains("''") Then Ar_DBRegMarkets(I, 2) = Replace(Ar_DBRegMarkets(I, 2), "''", "'")
            If StarID <> 0 Then
                For J = 1 To AzEDDB
                    If Ar_EDDB(J, 3) = StarID And Ar_EDDB(J, 5) = Ar_DBRegMarkets(I, 2) Then
                        EDDBID = Ar_EDDB(J, 11)
                        DoUpdate = True
                        ' Stopping at the first match keeps the cost per row to at most AzEDDB
                        ' comparisons.
                        Exit For
                    End If
                Next
            End If
            Ar_DBRegMarkets(I, 38) = EDDBID
NextMarket:
            If AbortUpdate = True Then Exit For
            'Timing
            EndTime = Now
            Dim ProcTime = EndTime.Subtract(StartTime)
            Threading.Interlocked.Add(ProcTicks, ProcTime.Ticks)
            Threading.Interlocked.Increment(AzProcessed)
        Next I
        PP_Stations_BlockReady(Block) = True
    End Sub
    Public Sub C32_MarketIDs_Block6()
        Dim Block As Integer = 6 'Block Number
        PP_Stations_BlockReady(Block) = False
        Dim StartTime As DateTime
        Dim EndTime As DateTime
        Dim Range As Integer
        If UsedCPUCores = Block Then
            Range = AzDBRegMarkets
        Else
            Range = BR * Block
        End If
        ' With BR=100, block 6 handles rows 501 to 600.
        For I = BR * (Block - 1) + 1 To Range
            StartTime = Now
            If Ar_DBRegMarkets(I, 38) <> 0 Then GoTo NextMarket
            Dim EDDBID As Integer = 0
            Dim StarID As Integer = Ar_REF_Stars(Ar_DBRegMarkets(I, 3))
            If Ar_DBRegMarkets(I, 2).ToString.Contains("''") Then Ar_DBRegMarkets(I, 2) = Replace(Ar_DBRegMarkets(I, 2), "''", "'")
            If StarID <> 0 Then
                For J = 1 To AzEDDB
                    If Ar_EDDB(J, 3) = StarID And Ar_EDDB(J, 5) = Ar_DBRegMarkets(I, 2) Then
                        EDDBID = Ar_EDDB(J, 11)
                        DoUpdate = True
                        Exit For
                    End If
                Next
            End If
            Ar_DBRegMarkets(I, 38) = EDDBID
NextMarket:
            If AbortUpdate = True Then Exit For
            'Timing
            EndTime = Now
            Dim ProcTime = EndTime.Subtract(StartTime)
            Threading.Interlocked.Add(ProcTicks, ProcTime.Ticks)
            Threading.Interlocked.Increment(AzProcessed)
        Next I
        ' Set regardless of how many rows found an ID.
        PP_Stations_BlockReady(Block) = True
    End Sub
    Public Sub C32_MarketIDs_Block7()
        Dim Block As Integer = 7 'Block Number
        PP_Stations_BlockReady(Block) = False 'Disable Interlock
        Dim StartTime As DateTime
        Dim EndTime As DateTime
        Dim Range As Integer
        If UsedCPUCores = Block Then
            Range = AzDBRegMarkets
        Else
            Range = BR * Block
        End If
        ' With BR=100, block 7 handles rows 601 to 700, or up to AzDBRegMarkets when UsedCPUCores
        ' is 7.
        For I = BR * (Block - 1) + 1 To Range
            'Timing
            StartTime = Now
            If Ar_DBRegMarkets(I, 38) <> 0 Then GoTo NextMarket
            Dim EDDBID As Integer = 0
            Dim StarID As Integer = Ar_REF_Stars(Ar_DBRegMarkets(I, 3))
            If Ar_DBRegMarkets(I, 2).ToString.Contains("''") Then Ar_DBRegMarkets(I, 2) = Replace(Ar_DBRegMarkets(I, 2), "''", "'")
            If StarID <> 0 Then
                For J = 1 To AzEDDB
                    If Ar_EDDB(J, 3) = StarID And Ar_EDDB(J, 5) = Ar_DBRegMarkets(I, 2) Then
                        EDDBID = Ar_EDDB(J, 11)
                        DoUpdate = True
                        Exit For
                    End If
                Next
            End If
            ' The result is written in place, so a following pass sees this row as done if the
            ' value is nonzero.
            Ar_DBRegMarkets(I, 38) = EDDBID
NextMarket:
            If AbortUpdate = True Then Exit For
            'Timing
            EndTime = Now
            Dim ProcTime = EndTime.Subtract(StartTime)
            Threading.Interlocked.Add(ProcTicks, ProcTime.Ticks)
            Threading.Interlocked.Increment(AzProcessed)
        Next I
        PP_Stations_BlockReady(Block) = True 'Set Interlock
    End Sub
    Public Sub C32_MarketIDs_Block8()
        Dim Block As Integer = 8 'Block Number
        PP_Stations_BlockReady(Block) = False 'Disable Interlock
        Dim StartTime As DateTime
        Dim EndTime As DateTime
        Dim Range As Integer
        If UsedCPUCores = Block Then
            Range = AzDBRegMarkets
        Else
            Range = BR * Block
        End If
        ' With BR=100, block 8 handles rows 701 to 800.
        For I = BR * (Block - 1) + 1 To Range
            'Timing
            StartTime = Now
            If Ar_DBRegMarkets(I, 38) <> 0 Then GoTo NextMarket
            Dim EDDBID As Integer = 0
            Dim StarID As Integer = Ar_REF_Stars(Ar_DBRegMarkets(I, 3))
            If Ar_DBRegMarkets(I, 2).ToString.Contains("''") Then Ar_DBRegMarkets(I, 2) = Replace(Ar_DBRegMarkets(I, 2), "''", "'")
            If StarID <> 0 Then
                For J = 1 To AzEDDB
                    If Ar_EDDB(J, 3) = StarID And Ar_EDDB(J, 5) = Ar_DBRegMarkets(I, 2) Then
                        EDDBID = Ar_EDDB(J, 11)
                        DoUpdate = True
                        Exit For
                    End If
                Next
            End If
            Ar_DBRegMarkets(I, 38) = EDDBID
NextMarket:
            If AbortUpdate = True Then Exit For
            'Timing
            EndTime = Now
            Dim ProcTime = EndTime.Subtract(StartTime)
            Threading.Interlocked.Add(ProcTicks, ProcTime.Ticks)
            ' AzProcessed grows by one per visited row, skipped or searched, but not for the row
            ' where an abort happened.
            Threading.Interlocked.Increment(AzProcessed)
        Next I
        PP_Stations_BlockReady(Block) = True 'Set Interlock
    End Sub
    Public Sub C32_MarketIDs_Block9()
        Dim Block As Integer = 9 'Block Number
        PP_Stations_BlockReady(Block) = False 'Disable Interlock
        Dim StartTime As DateTime
        Dim EndTime As DateTime
        Dim Range As Integer
        If UsedCPUCores = Block Then
            Range = AzDBRegMarkets
        Else
            Range = BR * Block
        End If
        ' With BR=100, block 9 handles rows 801 to 900. When UsedCPUCores is 9 it runs to
        ' AzDBRegMarkets instead.
        For I = BR * (Block - 1) + 1 To Range
            'Timing
            StartTime = Now
            If Ar_DBRegMarkets(I, 38) <> 0 Then GoTo NextMarket
            Dim EDDBID As Integer = 0
            Dim StarID As Integer = Ar_REF_Stars(Ar_DBRegMarkets(I, 3))
            If Ar_DBRegMarkets(I, 2).ToString.Contains("''") Then Ar_DBRegMarkets(I, 2) = Replace(Ar_DBRegMarkets(I, 2), "''", "'")
            If StarID <> 0 Then
                For J = 1 To AzEDDB
                    If Ar_EDDB(J, 3) = StarID And Ar_EDDB(J, 5) = Ar_DBRegMarkets(I, 2) Then
                        EDDBID = Ar_EDDB(J, 11)
                        DoUpdate = True
                        Exit For
                    End If
                Next
            End If
            Ar_DBRegMarkets(I, 38) = EDDBID
NextMarket:
            If AbortUpdate = True Then Exit For
            'Timing
            EndTime = Now
            Dim ProcTime = EndTime.Subtract(StartTime)
            ' Adds the time spent on this row to the running ProcTicks total shared by every
            ' block.
            Threading.Interlocked.Add(ProcTicks, ProcTime.Ticks)
            Threading.Interlocked.Increment(AzProcessed)
        Next I
        PP_Stations_BlockReady(Block) = True 'Set Interlock
    End Sub
End Module
