' Resolves market IDs for slices 6 through 12 of the shared Ar_DBRegMarkets table, with one Sub
' per slice. All the Subs share the same rows, flags and counters and update the counters with
' Interlocked calls, so they can run at the same time. Each Sub works out its row range from BR
' and its block number. For each row that has no ID, or for every row when RenewData is set, it
' looks up the system ID in Ar_REF_Stars. It then scans Ar_EDDB for a row with that system ID and
' the same name, and stores that row's column 11 in column 38. PP_MarketIDs_BlockReady is cleared
' on entry and set on exit, AbortUpdate stops a slice between rows, and AzProcessed and ProcTicks
' collect progress and elapsed time.
Partial Module MD_Parallel

#Region "Parallel"

#Region "Sub C32_MarketIDs_Block6"
    Public Sub C32_MarketIDs_Block6()

        ' Fixes which slice of rows this Sub owns; the Block7 to Block12 Subs differ only in this
        ' value.
        Dim Block As Integer = 6
        Dim StartTime As Date
        Dim StopTime As Date
        Dim Difference As TimeSpan
        Dim BC As Integer
        Dim CBStart As Integer

        ' Cleared before any row is touched, so the flag reads False for the whole time this slice
        ' is in progress.
        PP_MarketIDs_BlockReady(Block) = False
        ' The block whose number equals UsedCPUCores runs to AzDBRegMarkets, taking the rows left
        ' over when the row count is not a multiple of BR; other blocks stop at BR * Block.
        If UsedCPUCores = Block Then
            BC = AzDBRegMarkets
        Else
            BC = BR * Block
        End If
        ' With BR = 100, block 6 covers rows 501 to 600; if UsedCPUCores is 6 and AzDBRegMarkets
        ' is 643, it covers 501 to 643 instead.
        CBStart = BR * (Block - 1) + 1
        For Count1 As Integer = CBStart To BC
            StartTime = Now

            Dim ThisMarketID As Long
            Dim ThisSystemID As Long

            ' Rows that already hold a nonzero market ID in column 38 are skipped unless RenewData
            ' is set; skipped rows are still timed and counted below.
            If CBool(Ar_DBRegMarkets(Count1, 38) = 0 Or RenewData) Then
                ThisMarketID = 0
                ' Column 3 of the row indexes Ar_REF_Stars to get the system ID; a result of 0
                ' means no scan is made and the row ends with ID 0.
                ThisSystemID = Ar_REF_Stars(Ar_DBRegMarkets(Count1, 3))

                ' Collapses doubled apostrophes in the name in column 2 before it is compared with
                ' Ar_EDDB column 5; the change is written back into the shared array, so it stays
                ' for later passes.
                If Ar_DBRegMarkets(Count1, 2).ToString.Contains("''") Then
                        Ar_DBRegMarkets(Count1, 2) = Replace(Ar_DBRegMarkets(Count1, 2), "''", "'")
                    End If

                    If ThisSystemID <> 0 Then
                        ' Linear scan over Ar_EDDB rows 1 to AzEDDB, so the cost per market row
                        ' grows with AzEDDB; the first row that matches both fields wins and later
                        ' duplicates are ignored.
                        For Count2 As Integer = 1 To AzEDDB
                            If CBool(Ar_EDDB(Count2, 2) = ThisSystemID And Ar_EDDB(Count2, 5) = Ar_DBRegMarkets(Count1, 2)) Then
                                ThisMarketID = Ar_EDDB(Count2, 11)
                                ' DoUpdate is shared by all blocks but only ever set to True here,
                                ' so writes from several threads agree on the value.
                                DoUpdate = True
                                Exit For
                            End If
                        Next
                    End If
                    ' Written even when nothing matched, storing 0, so an unmatched row is tried
                    ' again on the next pass even without RenewData.
                    Ar_DBRegMarkets(Count1, 38) = ThisMarketID
                End If
            ' AbortUpdate is checked only after the current row has been written; the aborted row
            ' is neither timed nor counted.
            If AbortUpdate = True Then Exit For
            StopTime = Now
            Difference = StopTime.Subtract(StartTime)
            ' Interlocked is needed because every block adds into the same ProcTicks; the value
            ' added is this row's wall-clock time in 100-nanosecond ticks.
            Threading.Interlocked.Add(ProcTicks, Difference.Ticks)
            Threading.Interlocked.Increment(AzProcessed)
        Next
        ' Set after the loop whether it ran to BC or left through AbortUpdate, so True means the
        ' block has stopped, not that all its rows were resolved.
        PP_MarketIDs_BlockReady(Block) = True
    End Sub

#End Region

#Region "Sub C32_MarketIDs_Block7"
    Public Sub C32_MarketIDs_Block7()

        Dim Block As Integer = 7
        Dim StartTime As Date
        Dim StopTime As Date
        Dim Difference As TimeSpan
        Dim BC As Integer
        Dim CBStart As Integer

        PP_MarketIDs_BlockReady(Block) = False
        If UsedCPUCores = Block Then
            BC = AzDBRegMarkets
        Else
            BC = BR * Block
        End If
        ' For block 7 with BR = 250 this gives rows 1501 to 1750, or 1501 to AzDBRegMarkets when
        ' UsedCPUCores is 7.
        CBStart = BR * (Block - 1) + 1
        For Count1 As Integer = CBStart To BC
            StartTime = Now

            ' Locals declared inside a VB loop keep their value between iterations; ThisMarketID
            ' is reset to 0 before each lookup, so one row's ID cannot carry over to the next.
            Dim ThisMarketID As Long
            Dim ThisSystemID As Long

            ' With RenewData False, a row whose column 38 is 5 is skipped and a row whose column
            ' 38 is 0 is resolved.
            If CBool(Ar_DBRegMarkets(Count1, 38) = 0 Or RenewData) Then
                ThisMarketID = 0
                ThisSystemID = Ar_REF_Stars(Ar_DBRegMarkets(Count1, 3))

                If Ar_DBRegMarkets(Count1, 2).ToString.Contains("''") Then
                        Ar_DBRegMarkets(Count1, 2) = Replace(Ar_DBRegMarkets(Count1, 2), "''", "'")
                    End If

                    If ThisSystemID <> 0 Then
                        For Count2 As Integer = 1 To AzEDDB
                            ' The name alone is not the key: a row with the right name under a
                            ' different system ID does not match.
                            If CBool(Ar_EDDB(Count2, 2) = ThisSystemID And Ar_EDDB(Count2, 5) = Ar_DBRegMarkets(Count1, 2)) Then
                                ThisMarketID = Ar_EDDB(Count2, 11)
                                DoUpdate = True
                                Exit For
                            End If
                        Next
                    End If
                    Ar_DBRegMarkets(Count1, 38) = ThisMarketID
                End If
            If AbortUpdate = True Then Exit For
            StopTime = Now
            Difference = StopTime.Subtract(StartTime)
            Threading.Interlocked.Add(ProcTicks, Difference.Ticks)
            Threading.Interlocked.Increment(AzProcessed)
        Next
        PP_MarketIDs_BlockReady(Block) = True
    End Sub

#End Region

#Region "Sub C32_MarketIDs_Block8"
    Public Sub C32_MarketIDs_Block8()

        Dim Block As Integer = 8
        Dim StartTime As Date
        Dim StopTime As Date
        Dim Difference As TimeSpan
        Dim BC As Integer
        Dim CBStart As Integer

        PP_MarketIDs_BlockReady(Block) = False
        If UsedCPUCores = Block Then
            BC = AzDBRegMarkets
        Else
            BC = BR * Block
        End If
        ' For block 8 with BR = 40 this gives CBStart = 281.
        CBStart = BR * (Block - 1) + 1
        For Count1 As Integer = CBStart To BC
            StartTime = Now

            Dim ThisMarketID As Long
            Dim ThisSystemID As Long

            If CBool(Ar_DBRegMarkets(Count1, 38) = 0 Or RenewData) Then
                ThisMarketID = 0
                ThisSystemID = Ar_REF_Stars(Ar_DBRegMarkets(Count1, 3))

                If Ar_DBRegMarkets(Count1, 2).ToString.Contains("''") Then
                        Ar_DBRegMarkets(Count1, 2) = Replace(Ar_DBRegMarkets(Count1, 2), "''", "'")
                    End If

                    If ThisSystemID <> 0 Then
                        For Count2 As Integer = 1 To AzEDDB
                            If CBool(Ar_EDDB(Count2, 2) = ThisSystemID And Ar_EDDB(Count2, 5) = Ar_DBRegMarkets(Count1, 2)) Then
                                ThisMarketID = Ar_EDDB(Count2, 11)
                                DoUpdate = True
                                Exit For
                            End If
                        Next
                    End If
                    Ar_DBRegMarkets(Count1, 38) = ThisMarketID
                End If
            If AbortUpdate = True Then Exit For
            StopTime = Now
            Difference = StopTime.Subtract(StartTime)
            Threading.Interlocked.Add(ProcTicks, Difference.Ticks)
            Threading.Interlocked.Increment(AzProcessed)
        Next
        PP_MarketIDs_BlockReady(Block) = True
    End Sub

#End Region

#Region "Sub C32_MarketIDs_Block9"
    Public Sub C32_MarketIDs_Block9()

        Dim Block As Integer = 9
        Dim StartTime As Date
        Dim StopTime As Date
        Dim Difference As TimeSpan
        Dim BC As Integer
        Dim CBStart As Integer

        PP_MarketIDs_BlockReady(Block) = False
        If UsedCPUCores = Block Then
            BC = AzDBRegMarkets
        Else
            BC = BR * Block
        End If
        CBStart = BR * (Block - 1) + 1
        ' When BC is below CBStart, for example when block 9 is the last block and AzDBRegMarkets
        ' is below its start, the body never runs and the block just marks itself ready.
        For Count1 As Integer = CBStart To BC
            StartTime = Now

            Dim ThisMarketID As Long
            Dim ThisSystemID As Long

            If CBool(Ar_DBRegMarkets(Count1, 38) = 0 Or RenewData) Then
                ThisMarketID = 0
                ' Turns the row's column 3 reference into the system ID that is compared against
                ' Ar_EDDB column 2.
                ThisSystemID = Ar_REF_Stars(Ar_DBRegMarkets(Count1, 3))

                If Ar_DBRegMarkets(Count1, 2).ToString.Contains("''") Then
                        Ar_DBRegMarkets(Count1, 2) = Replace(Ar_DBRegMarkets(Count1, 2), "''", "'")
                    End If

                    If ThisSystemID <> 0 Then
                        For Count2 As Integer = 1 To AzEDDB
                            If CBool(Ar_EDDB(Count2, 2) = ThisSystemID And Ar_EDDB(Count2, 5) = Ar_DBRegMarkets(Count1, 2)) Then
                                ThisMarketID = Ar_EDDB(Count2, 11)
                                DoUpdate = True
                                Exit For
                            End If
                        Next
                    End If
                    Ar_DBRegMarkets(Count1, 38) = ThisMarketID
                End If
            If AbortUpdate = True Then Exit For
            StopTime = Now
            Difference = StopTime.Subtract(StartTime)
            Threading.Interlocked.Add(ProcTicks, Difference.Ticks)
            Threading.Interlocked.Increment(AzProcessed)
        Next
        PP_MarketIDs_BlockReady(Block) = True
    End Sub

#End Region

#Region "Sub C32_MarketIDs_Block10"
    Public Sub C32_MarketIDs_Block10()

        Dim Block As Integer = 10
        Dim StartTime As Date
        Dim StopTime As Date
        Dim Difference As TimeSpan
        Dim BC As Integer
        Dim CBStart As Integer

        PP_MarketIDs_BlockReady(Block) = False
        ' Only one block number can equal UsedCPUCores, so at most one block extends its range to
        ' AzDBRegMarkets.
        If UsedCPUCores = Block Then
            BC = AzDBRegMarkets
        Else
            BC = BR * Block
        End If
        CBStart = BR * (Block - 1) + 1
        For Count1 As Integer = CBStart To BC
            StartTime = Now

            Dim ThisMarketID As Long
            Dim ThisSystemID As Long

            If CBool(Ar_DBRegMarkets(Count1, 38) = 0 Or RenewData) Then
                ThisMarketID = 0
                ThisSystemID = Ar_REF_Stars(Ar_DBRegMarkets(Count1, 3))

                If Ar_DBRegMarkets(Count1, 2).ToString.Contains("''") Then
                        Ar_DBRegMarkets(Count1, 2) = Replace(Ar_DBRegMarkets(Count1, 2), "''", "'")
                    End If

                    If ThisSystemID <> 0 Then
                        For Count2 As Integer = 1 To AzEDDB
                            If CBool(Ar_EDDB(Count2, 2) = ThisSystemID And Ar_EDDB(Count2, 5) = Ar_DBRegMarkets(Count1, 2)) Then
                                ThisMarketID = Ar_EDDB(Count2, 11)
                                DoUpdate = True
                                Exit For
                            End If
                        Next
                    End If
                    Ar_DBRegMarkets(Count1, 38) = ThisMarketID
                End If
            ' AbortUpdate is read only once per row, so a long Ar_EDDB scan for the current row
            ' finishes before the block stops.
            If AbortUpdate = True Then Exit For
            StopTime = Now
            Difference = StopTime.Subtract(StartTime)
            Threading.Interlocked.Add(ProcTicks, Difference.Ticks)
            Threading.Interlocked.Increment(AzProcessed)
        Next
        PP_MarketIDs_BlockReady(Block) = True
    End Sub

#End Region

#Region "Sub C32_MarketIDs_Block11"
    Public Sub C32_MarketIDs_Block11()

        Dim Block As Integer = 11
        Dim StartTime As Date
        Dim StopTime As Date
        Dim Difference As TimeSpan
        Dim BC As Integer
        Dim CBStart As Integer

        PP_MarketIDs_BlockReady(Block) = False
        If UsedCPUCores = Block Then
            BC = AzDBRegMarkets
        Else
            BC = BR * Block
        End If
        CBStart = BR * (Block - 1) + 1
        For Count1 As Integer = CBStart To BC
            StartTime = Now

            Dim ThisMarketID As Long
            Dim ThisSystemID As Long

            If CBool(Ar_DBRegMarkets(Count1, 38) = 0 Or RenewData) Then
                ThisMarketID = 0
                ThisSystemID = Ar_REF_Stars(Ar_DBRegMarkets(Count1, 3))

                If Ar_DBRegMarkets(Count1, 2).ToString.Contains("''") Then
                        Ar_DBRegMarkets(Count1, 2) = Replace(Ar_DBRegMarkets(Count1, 2), "''", "'")
                    End If

                    If ThisSystemID <> 0 Then
                        For Count2 As Integer = 1 To AzEDDB
                            If CBool(Ar_EDDB(Count2, 2) = ThisSystemID And Ar_EDDB(Count2, 5) = Ar_DBRegMarkets(Count1, 2)) Then
                                ' Column 11 of the first matching Ar_EDDB row becomes the market
                                ' ID; with no match, ThisMarketID stays 0.
                                ThisMarketID = Ar_EDDB(Count2, 11)
                                DoUpdate = True
                                Exit For
                            End If
                        Next
                    End If
                    Ar_DBRegMarkets(Count1, 38) = ThisMarketID
                End If
            If AbortUpdate = True Then Exit For
            StopTime = Now
            Difference = StopTime.Subtract(StartTime)
            ' ProcTicks adds up per-row time from all blocks, so while blocks run in parallel its
            ' total can exceed the real elapsed time.
            Threading.Interlocked.Add(ProcTicks, Difference.Ticks)
            Threading.Interlocked.Increment(AzProcessed)
        Next
        PP_MarketIDs_BlockReady(Block) = True
    End Sub

#End Region

#Region "Sub C32_MarketIDs_Block12"
    Public Sub C32_MarketIDs_Block12()

        Dim Block As Integer = 12
        Dim StartTime As Date
        Dim StopTime As Date
        Dim Difference As TimeSpan
        Dim BC As Integer
        Dim CBStart As Integer

        PP_MarketIDs_BlockReady(Block) = False
        If UsedCPUCores = Block Then
            BC = AzDBRegMarkets
        Else
            BC = BR * Block
        End If
        CBStart = BR * (Block - 1) + 1
        For Count1 As Integer = CBStart To BC
            StartTime = Now

            Dim ThisMarketID As Long
            Dim ThisSystemID As Long

            If CBool(Ar_DBRegMarkets(Count1, 38) = 0 Or RenewData) Then
                ThisMarketID = 0
                ' Block 12 rows begin at BR * 11 + 1; with BR = 10 that is row 111.
                ThisSystemID = Ar_REF_Stars(Ar_DBRegMarkets(Count1, 3))

                If Ar_DBRegMarkets(Count1, 2).ToString.Contains("''") Then
                        Ar_DBRegMarkets(Count1, 2) = Replace(Ar_DBRegMarkets(Count1, 2), "''", "'")
                    End If

                    If ThisSystemID <> 0 Then
                        For Count2 As Integer = 1 To AzEDDB
                            If CBool(Ar_EDDB(Count2, 2) = ThisSystemID And Ar_EDDB(Count2, 5) = Ar_DBRegMarkets(Count1, 2)) Then
                                ThisMarketID = Ar_EDDB(Count2, 11)
                                DoUpdate = True
                                Exit For
                            End If
                        Next
                    End If
                    Ar_DBRegMarkets(Count1, 38) = ThisMarketID
                End If
            If AbortUpdate = True Then Exit For
            StopTime = Now
            Difference = StopTime.Subtract(StartTime)
            Threading.Interlocked.Add(ProcTicks, Difference.Ticks)
            ' AzProcessed rises by one for every row visited, whether or not a lookup ran or an ID
            ' was found.
            Threading.Interlocked.Increment(AzProcessed)
        Next
        PP_MarketIDs_BlockReady(Block) = True
    End Sub

#End Region

#End Region

End Module
