' Fills in a market ID (column 38) for rows of the shared array Ar_DBRegMarkets that do not have
' one yet. Rows are split into contiguous ranges of BR rows, one per block method, so the blocks
' can run side by side. For each row, a key is taken from Ar_REF_Stars and a name from column 2,
' and Ar_EDDB is searched for a row matching both; its column 11 becomes the ID. The blocks share
' the ready flags, the AbortUpdate and DoUpdate flags, and the ProcTicks and AzProcessed counters,
' which are updated with Interlocked. The eight methods differ only in their Block number.
Partial Module Paralell
    Public Sub C32_MarketIDs_Block10()
        Dim Block As Integer = 10
        ' The flag stays False while the loop runs and is set True after it ends, so code polling
        ' PP_Stations_BlockReady sees this block as busy until then.
        PP_Stations_BlockReady(Block) = False
        Dim StartTime As Date
        Dim EndTime As Date
        Dim ts As TimeSpan
        Dim EndAZ As Integer = 0
        ' Only the block whose number equals UsedCPUCores runs to AzDBRegMarkets, so it picks up
        ' the rows left over after division. With BR = 100, block 10 covers rows 901 to 1000. If
        ' UsedCPUCores is 10 and AzDBRegMarkets is 1037, it covers rows 901 to 1037 instead.
        If UsedCPUCores = Block Then EndAZ = AzDBRegMarkets Else EndAZ = BR * Block
        Dim StartAZ As Integer = BR * (Block - 1) + 1

        For AZ = StartAZ To EndAZ
            StartTime = Now
            ' A nonzero column 38 means the ID is already known, so that row skips the lookup. It
            ' is still timed and counted below.
            If Ar_DBRegMarkets(AZ, 38) = 0 Then
                Dim MarketID = 0
                ' Column 3 of the row indexes Ar_REF_Stars. A result of 0 means no key, and the
                ' scan of Ar_EDDB is skipped.
                Dim EDS As Integer = Ar_REF_Stars(Ar_DBRegMarkets(AZ, 3))
                ' Doubled single quotes are collapsed before the name is compared with Ar_EDDB
                ' column 5. The collapsed name is written back into column 2, so the change
                ' persists after this method.
                If Ar_DBRegMarkets(AZ, 2).ToString.Contains("''") Then Ar_DBRegMarkets(AZ, 2) = Replace(Ar_DBRegMarkets(AZ, 2), "''", "'")
                If EDS <> 0 Then
                    For EDMkt = 1 To AzEDDB
                        ' The search stops at the first Ar_EDDB row where both the key (column 3)
                        ' and the name (column 5) are equal. Any later duplicates are ignored.
                        If Ar_EDDB(EDMkt, 3) = EDS And Ar_EDDB(EDMkt, 5) = Ar_DBRegMarkets(AZ, 2) Then
                            MarketID = Ar_EDDB(EDMkt, 11)
                            DoUpdate = True
                            Exit For
                        End If
                    Next
                End If
                ' Column 38 is written even when no match was found, so it stays 0, and a later
                ' run will try that row again.
                Ar_DBRegMarkets(AZ, 38) = MarketID
            End If
            ' The abort check comes before the timing and counting lines. A row processed when
            ' AbortUpdate is seen adds no ticks and does not raise AzProcessed.
            If AbortUpdate = True Then Exit For
            EndTime = Now
            ts = EndTime.Subtract(StartTime)
            ' ProcTicks and AzProcessed are shared by all blocks running at once. Interlocked
            ' keeps their additions from overwriting each other, and together they give the
            ' average time per row.
            Threading.Interlocked.Add(ProcTicks, ts.Ticks)
            Threading.Interlocked.Increment(AzProcessed)
        Next
        PP_Stations_BlockReady(Block) = True
    End Sub
    Public Sub C32_MarketIDs_Block11()
        Dim Block As Integer = 11
        PP_Stations_BlockReady(Block) = False
        Dim StartTime As Date
        Dim EndTime As Date
        Dim ts As TimeSpan
        Dim EndAZ As Integer = 0
        ' For blocks other than the last, the range ends at BR * Block. Block 11 therefore ends at
        ' BR * 11.
        If UsedCPUCores = Block Then EndAZ = AzDBRegMarkets Else EndAZ = BR * Block
        ' Block 11 starts at BR * 10 + 1, the row after block 10's end of BR * 10. Adjacent blocks
        ' touch without overlapping.
        Dim StartAZ As Integer = BR * (Block - 1) + 1

        For AZ = StartAZ To EndAZ
            StartTime = Now
            If Ar_DBRegMarkets(AZ, 38) = 0 Then
                Dim MarketID = 0
                Dim EDS As Integer = Ar_REF_Stars(Ar_DBRegMarkets(AZ, 3))
                If Ar_DBRegMarkets(AZ, 2).ToString.Contains("''") Then Ar_DBRegMarkets(AZ, 2) = Replace(Ar_DBRegMarkets(AZ, 2), "''", "'")
                If EDS <> 0 Then
                    For EDMkt = 1 To AzEDDB
                        If Ar_EDDB(EDMkt, 3) = EDS And Ar_EDDB(EDMkt, 5) = Ar_DBRegMarkets(AZ, 2) Then
                            MarketID = Ar_EDDB(EDMkt, 11)
                            DoUpdate = True
                            Exit For
                        End If
                    Next
                End If
                Ar_DBRegMarkets(AZ, 38) = MarketID
            End If
            If AbortUpdate = True Then Exit For
            EndTime = Now
            ts = EndTime.Subtract(StartTime)
            Threading.Interlocked.Add(ProcTicks, ts.Ticks)
            Threading.Interlocked.Increment(AzProcessed)
        Next
        PP_Stations_BlockReady(Block) = True
    End Sub
    Public Sub C32_MarketIDs_Block12()
        Dim Block As Integer = 12
        PP_Stations_BlockReady(Block) = False
        Dim StartTime As Date
        Dim EndTime As Date
        Dim ts As TimeSpan
        Dim EndAZ As Integer = 0
        If UsedCPUCores = Block Then EndAZ = AzDBRegMarkets Else EndAZ = BR * Block
        Dim StartAZ As Integer = BR * (Block - 1) + 1

        For AZ = StartAZ To EndAZ
            StartTime = Now
            If Ar_DBRegMarkets(AZ, 38) = 0 Then
                Dim MarketID = 0
                Dim EDS As Integer = Ar_REF_Stars(Ar_DBRegMarkets(AZ, 3))
                If Ar_DBRegMarkets(AZ, 2).ToString.Contains("''") Then Ar_DBRegMarkets(AZ, 2) = Replace(Ar_DBRegMarkets(AZ, 2), "''", "'")
                If EDS <> 0 Then
                    For EDMkt = 1 To AzEDDB
                        ' Both conditions are evaluated on every Ar_EDDB row, because And does not
                        ' short-circuit in Visual Basic.
                        If Ar_EDDB(EDMkt, 3) = EDS And Ar_EDDB(EDMkt, 5) = Ar_DBRegMarkets(AZ, 2) Then
                            MarketID = Ar_EDDB(EDMkt, 11)
                            ' DoUpdate is only ever set to True here, never reset, and only when a
                            ' match is found. A block in which no row matches leaves it as it was.
                            DoUpdate = True
                            Exit For
                        End If
                    Next
                End If
                Ar_DBRegMarkets(AZ, 38) = MarketID
            End If
            If AbortUpdate = True Then Exit For
            EndTime = Now
            ts = EndTime.Subtract(StartTime)
            Threading.Interlocked.Add(ProcTicks, ts.Ticks)
            Threading.Interlocked.Increment(AzProcessed)
        Next
        PP_Stations_BlockReady(Block) = True
    End Sub
    Public Sub C32_MarketIDs_Block13()
        Dim Block As Integer = 13
        PP_Stations_BlockReady(Block) = False
        Dim StartTime As Date
        Dim EndTime As Date
        Dim ts As TimeSpan
        Dim EndAZ As Integer = 0
        If UsedCPUCores = Block Then EndAZ = AzDBRegMarkets Else EndAZ = BR * Block
        Dim StartAZ As Integer = BR * (Block - 1) + 1

        For AZ = StartAZ To EndAZ
            StartTime = Now
            If Ar_DBRegMarkets(AZ, 38) = 0 Then
                Dim MarketID = 0
                ' Ar_REF_Stars is read with whatever value column 3 holds, so that value must be a
                ' valid index into it.
                Dim EDS As Integer = Ar_REF_Stars(Ar_DBRegMarkets(AZ, 3))
                If Ar_DBRegMarkets(AZ, 2).ToString.Contains("''") Then Ar_DBRegMarkets(AZ, 2) = Replace(Ar_DBRegMarkets(AZ, 2), "''", "'")
                If EDS <> 0 Then
                    For EDMkt = 1 To AzEDDB
                        If Ar_EDDB(EDMkt, 3) = EDS And Ar_EDDB(EDMkt, 5) = Ar_DBRegMarkets(AZ, 2) Then
                            MarketID = Ar_EDDB(EDMkt, 11)
                            DoUpdate = True
                            Exit For
                        End If
                    Next
                End If
                Ar_DBRegMarkets(AZ, 38) = MarketID
            End If
            If AbortUpdate = True Then Exit For
            EndTime = Now
            ts = EndTime.Subtract(StartTime)
            Threading.Interlocked.Add(ProcTicks, ts.Ticks)
            Threading.Interlocked.Increment(AzProcessed)
        Next
        PP_Stations_BlockReady(Block) = True
    End Sub
    Public Sub C32_MarketIDs_Block14()
        Dim Block As Integer = 14
        PP_Stations_BlockReady(Block) = False
        Dim StartTime As Date
        Dim EndTime As Date
        Dim ts As TimeSpan
        Dim EndAZ As Integer = 0
        If UsedCPUCores = Block Then EndAZ = AzDBRegMarkets Else EndAZ = BR * Block
        Dim StartAZ As Integer = BR * (Block - 1) + 1

        For AZ = StartAZ To EndAZ
            StartTime = Now
            ' Because only rows with a 0 in column 38 are looked up, running the blocks again
            ' costs a scan only for rows still without an ID.
            If Ar_DBRegMarkets(AZ, 38) = 0 Then
                Dim MarketID = 0
                Dim EDS As Integer = Ar_REF_Stars(Ar_DBRegMarkets(AZ, 3))
                If Ar_DBRegMarkets(AZ, 2).ToString.Contains("''") Then Ar_DBRegMarkets(AZ, 2) = Replace(Ar_DBRegMarkets(AZ, 2), "''", "'")
                If EDS <> 0 Then
                    For EDMkt = 1 To AzEDDB
                        If Ar_EDDB(EDMkt, 3) = EDS And Ar_EDDB(EDMkt, 5) = Ar_DBRegMarkets(AZ, 2) Then
                            MarketID = Ar_EDDB(EDMkt, 11)
                            DoUpdate = True
                            Exit For
                        End If
                    Next
                End If
                Ar_DBRegMarkets(AZ, 38) = MarketID
            End If
            If AbortUpdate = True Then Exit For
            EndTime = Now
            ts = EndTime.Subtract(StartTime)
            Threading.Interlocked.Add(ProcTicks, ts.Ticks)
            Threading.Interlocked.Increment(AzProcessed)
        Next
        PP_Stations_BlockReady(Block) = True
    End Sub
    Public Sub C32_MarketIDs_Block15()
        Dim Block As Integer = 15
        PP_Stations_BlockReady(Block) = False
        Dim StartTime As Date
        Dim EndTime As Date
        Dim ts As TimeSpan
        Dim EndAZ As Integer = 0
        ' Block 15 is the final range only when UsedCPUCores is 15. In that case it takes every
        ' row from BR * 14 + 1 through AzDBRegMarkets.
        If UsedCPUCores = Block Then EndAZ = AzDBRegMarkets Else EndAZ = BR * Block
        Dim StartAZ As Integer = BR * (Block - 1) + 1

        For AZ = StartAZ To EndAZ
            StartTime = Now
            If Ar_DBRegMarkets(AZ, 38) = 0 Then
                Dim MarketID = 0
                Dim EDS As Integer = Ar_REF_Stars(Ar_DBRegMarkets(AZ, 3))
                If Ar_DBRegMarkets(AZ, 2).ToString.Contains("''") Then Ar_DBRegMarkets(AZ, 2) = Replace(Ar_DBRegMarkets(AZ, 2), "''", "'")
                If EDS <> 0 Then
                    For EDMkt = 1 To AzEDDB
                        If Ar_EDDB(EDMkt, 3) = EDS And Ar_EDDB(EDMkt, 5) = Ar_DBRegMarkets(AZ, 2) Then
                            MarketID = Ar_EDDB(EDMkt, 11)
                            DoUpdate = True
                            Exit For
                        End If
                    Next
                End If
                Ar_DBRegMarkets(AZ, 38) = MarketID
            End If
            If AbortUpdate = True Then Exit For
            EndTime = Now
            ts = EndTime.Subtract(StartTime)
            Threading.Interlocked.Add(ProcTicks, ts.Ticks)
            Threading.Interlocked.Increment(AzProcessed)
        Next
        PP_Stations_BlockReady(Block) = True
    End Sub
    Public Sub C32_MarketIDs_Block16()
        Dim Block As Integer = 16
        PP_Stations_BlockReady(Block) = False
        Dim StartTime As Date
        Dim EndTime As Date
        Dim ts As TimeSpan
        Dim EndAZ As Integer = 0
        If UsedCPUCores = Block Then EndAZ = AzDBRegMarkets Else EndAZ = BR * Block
        Dim StartAZ As Integer = BR * (Block - 1) + 1

        For AZ = StartAZ To EndAZ
            StartTime = Now
            If Ar_DBRegMarkets(AZ, 38) = 0 Then
                Dim MarketID = 0
                Dim EDS As Integer = Ar_REF_Stars(Ar_DBRegMarkets(AZ, 3))
                If Ar_DBRegMarkets(AZ, 2).ToString.Contains("''") Then Ar_DBRegMarkets(AZ, 2) = Replace(Ar_DBRegMarkets(AZ, 2), "''", "'")
                If EDS <> 0 Then
                    For EDMkt = 1 To AzEDDB
                        If Ar_EDDB(EDMkt, 3) = EDS And Ar_EDDB(EDMkt, 5) = Ar_DBRegMarkets(AZ, 2) Then
                            MarketID = Ar_EDDB(EDMkt, 11)
                            DoUpdate = True
                            Exit For
                        End If
                    Next
                End If
                Ar_DBRegMarkets(AZ, 38) = MarketID
            End If
            ' Leaving the loop here stops this block's remaining rows. Rows this block already
            ' filled keep their IDs.
            If AbortUpdate = True Then Exit For
            EndTime = Now
            ts = EndTime.Subtract(StartTime)
            Threading.Interlocked.Add(ProcTicks, ts.Ticks)
            Threading.Interlocked.Increment(AzProcessed)
        Next
        PP_Stations_BlockReady(Block) = True
    End Sub
    Public Sub C32_MarketIDs_Block17()
        Dim Block As Integer = 17
        PP_Stations_BlockReady(Block) = False
        Dim StartTime As Date
        Dim EndTime As Date
        Dim ts As TimeSpan
        Dim EndAZ As Integer = 0
        If UsedCPUCores = Block Then EndAZ = AzDBRegMarkets Else EndAZ = BR * Block
        Dim StartAZ As Integer = BR * (Block - 1) + 1

        For AZ = StartAZ To EndAZ
            StartTime = Now
            If Ar_DBRegMarkets(AZ, 38) = 0 Then
                Dim MarketID = 0
                Dim EDS As Integer = Ar_REF_Stars(Ar_DBRegMarkets(AZ, 3))
                If Ar_DBRegMarkets(AZ, 2).ToString.Contains("''") Then Ar_DBRegMarkets(AZ, 2) = Replace(Ar_DBRegMarkets(AZ, 2), "''", "'")
                If EDS <> 0 Then
                    For EDMkt = 1 To AzEDDB
                        If Ar_EDDB(EDMkt, 3) = EDS And Ar_EDDB(EDMkt, 5) = Ar_DBRegMarkets(AZ, 2) Then
                            MarketID = Ar_EDDB(EDMkt, 11)
                            DoUpdate = True
                            Exit For
                        End If
                    Next
                End If
                Ar_DBRegMarkets(AZ, 38) = MarketID
            End If
            If AbortUpdate = True Then Exit For
            EndTime = Now
            ts = EndTime.Subtract(StartTime)
            Threading.Interlocked.Add(ProcTicks, ts.Ticks)
            Threading.Interlocked.Increment(AzProcessed)
        Next
        ' This line also runs after an abort, so a True flag means the block has stopped, not that
        ' all of its rows were processed.
        PP_Stations_BlockReady(Block) = True
    End Sub

End Module
