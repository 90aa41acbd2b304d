' Fills column 38 of Ar_DBRegMarkets with a station ID found in Ar_EDDB, for rows whose column 38
' is still 0. The rows are split into blocks of BR rows, and each of these eight subs handles one
' block. A row matches an Ar_EDDB row when the star index looked up through Ar_REF_Stars from
' column 3 equals Ar_EDDB column 3, and its column 2 name equals Ar_EDDB column 5. Each sub clears
' its PP_Stations_BlockReady flag on entry and sets it again on exit. While running, each sub
' checks AbortUpdate, sets DoUpdate on a match, and adds to ProcTicks and AzProcessed through
' Interlocked, so concurrent blocks don't lose updates.
Partial Module Paralell
    Public Sub C32_MarketIDs_Block18()
        Const xBlk As Integer = 18
        ' The flag stays False until the loop ends, whether it runs to the end or stops on
        ' AbortUpdate, so whatever polls it sees this block as busy.
        PP_Stations_BlockReady(xBlk) = False
        Dim xstart As DateTime
        Dim xfinish As DateTime
        Dim xmax As Integer
        ' When this block number equals UsedCPUCores, it is the last block and runs to
        ' AzDBRegMarkets, taking any rows left over after the even split. For example, with BR =
        ' 100, block 18 covers rows 1701 to 1800, but as the last block with AzDBRegMarkets = 1834
        ' it covers 1701 to 1834.
        If UsedCPUCores = xBlk Then
            xmax = AzDBRegMarkets
        Else
            xmax = BR * xBlk
        End If
        For j18 = (BR * (xBlk - 1) + 1) To xmax
            xstart = Now
            ' A nonzero column 38 means the row already has an ID, so it is skipped. It is still
            ' timed and counted in AzProcessed.
            If Ar_DBRegMarkets(j18, 38) = 0 Then

                Dim xEDDB_StationID As Integer = 0

                ' Column 3 selects an entry in Ar_REF_Stars. A result of 0 means the star has no
                ' reference, and the search below is skipped.
                Dim xStarIndex As Integer = Ar_REF_Stars(Ar_DBRegMarkets(j18, 3))

                ' Doubled apostrophes in the name are collapsed to one before comparing with
                ' Ar_EDDB column 5. The cleaned name is written back into the array, so the change
                ' persists.
                If Ar_DBRegMarkets(j18, 2).ToString.Contains("''") Then
                    Ar_DBRegMarkets(j18, 2) = Replace(Ar_DBRegMarkets(j18, 2), "''", "'")
                End If

                If xStarIndex <> 0 Then
                    ' A linear scan over all AzEDDB rows that stops at the first row matching both
                    ' the star index and the name. The cost per unmatched row is the full AzEDDB
                    ' length.
                    For ix = 1 To AzEDDB
                        If Ar_EDDB(ix, 3) = xStarIndex And Ar_EDDB(ix, 5) = Ar_DBRegMarkets(j18, 2) Then
                            xEDDB_StationID = Ar_EDDB(ix, 11)
                            ' Set only on a match. It is never reset here, so it stays True once
                            ' any block finds an ID.
                            DoUpdate = True
                            Exit For
                        End If
                    Next
                End If

                ' Written even when nothing matched. The row then keeps 0 and will be searched
                ' again on a later pass.
                Ar_DBRegMarkets(j18, 38) = xEDDB_StationID
            End If

            ' Checked after the row's work but before its timing. An aborted row's time and count
            ' are therefore not added, and the flag at the end is still set.
            If AbortUpdate Then Exit For
            xfinish = Now
            ' Wall-clock time spent on this row. Interlocked.Add keeps ProcTicks consistent when
            ' several blocks add to it at once.
            Dim xdif = xfinish.Subtract(xstart)
            Threading.Interlocked.Add(ProcTicks, xdif.Ticks)
            Threading.Interlocked.Increment(AzProcessed)
        Next j18

        PP_Stations_BlockReady(xBlk) = True

    End Sub

    Public Sub C32_MarketIDs_Block19()
        Const xBlk As Integer = 19
        PP_Stations_BlockReady(xBlk) = False
        Dim xstart As DateTime
        Dim xfinish As DateTime
        Dim xmax As Integer
        ' Block 19 is the last block when UsedCPUCores is 19. Otherwise it ends at BR * 19, e.g.
        ' 1900 for BR = 100.
        If UsedCPUCores = xBlk Then
            xmax = AzDBRegMarkets
        Else
            xmax = BR * xBlk
        End If
        ' Starts one past the end of block 18, at BR * 18 + 1.
        For j19 = (BR * (xBlk - 1) + 1) To xmax
            xstart = Now
            If Ar_DBRegMarkets(j19, 38) = 0 Then

                Dim xEDDB_StationID As Integer = 0

                Dim xStarIndex As Integer = Ar_REF_Stars(Ar_DBRegMarkets(j19, 3))

                If Ar_DBRegMarkets(j19, 2).ToString.Contains("''") Then
                    Ar_DBRegMarkets(j19, 2) = Replace(Ar_DBRegMarkets(j19, 2), "''", "'")
                End If

                If xStarIndex <> 0 Then
                    For ix = 1 To AzEDDB
                        ' The same two-key match as in the other blocks. The first matching
                        ' Ar_EDDB row wins, so a duplicate star and name pair later in Ar_EDDB is
                        ' never used.
                        If Ar_EDDB(ix, 3) = xStarIndex And Ar_EDDB(ix, 5) = Ar_DBRegMarkets(j19, 2) Then
                            xEDDB_StationID = Ar_EDDB(ix, 11)
                            DoUpdate = True
                            Exit For
                        End If
                    Next
                End If

                Ar_DBRegMarkets(j19, 38) = xEDDB_StationID
            End If

            If AbortUpdate Then Exit For
            xfinish = Now
            Dim xdif = xfinish.Subtract(xstart)
            Threading.Interlocked.Add(ProcTicks, xdif.Ticks)
            Threading.Interlocked.Increment(AzProcessed)
        Next j19

        PP_Stations_BlockReady(xBlk) = True

    End Sub

    Public Sub C32_MarketIDs_Block20()
        Const xBlk As Integer = 20
        PP_Stations_BlockReady(xBlk) = False
        Dim xstart As DateTime
        Dim xfinish As DateTime
        Dim xmax As Integer
        ' With BR = 50, block 20 runs from row 951 to 1000, or to AzDBRegMarkets if this is the
        ' last block.
        If UsedCPUCores = xBlk Then
            xmax = AzDBRegMarkets
        Else
            xmax = BR * xBlk
        End If
        For j20 = (BR * (xBlk - 1) + 1) To xmax
            xstart = Now
            If Ar_DBRegMarkets(j20, 38) = 0 Then

                Dim xEDDB_StationID As Integer = 0

                Dim xStarIndex As Integer = Ar_REF_Stars(Ar_DBRegMarkets(j20, 3))

                ' The apostrophe cleanup runs before the xStarIndex test, so names are cleaned
                ' even for rows whose star has no reference.
                If Ar_DBRegMarkets(j20, 2).ToString.Contains("''") Then
                    Ar_DBRegMarkets(j20, 2) = Replace(Ar_DBRegMarkets(j20, 2), "''", "'")
                End If

                If xStarIndex <> 0 Then
                    For ix = 1 To AzEDDB
                        If Ar_EDDB(ix, 3) = xStarIndex And Ar_EDDB(ix, 5) = Ar_DBRegMarkets(j20, 2) Then
                            xEDDB_StationID = Ar_EDDB(ix, 11)
                            DoUpdate = True
                            Exit For
                        End If
                    Next
                End If

                Ar_DBRegMarkets(j20, 38) = xEDDB_StationID
            End If

            ' Exit For leaves the row loop only. Execution still reaches the ready flag below.
            If AbortUpdate Then Exit For
            xfinish = Now
            Dim xdif = xfinish.Subtract(xstart)
            Threading.Interlocked.Add(ProcTicks, xdif.Ticks)
            Threading.Interlocked.Increment(AzProcessed)
        Next j20

        PP_Stations_BlockReady(xBlk) = True

    End Sub

    Public Sub C32_MarketIDs_Block21()
        Const xBlk As Integer = 21
        PP_Stations_BlockReady(xBlk) = False
        Dim xstart As DateTime
        Dim xfinish As DateTime
        Dim xmax As Integer
        ' Only the block whose number equals UsedCPUCores takes the open-ended range up to
        ' AzDBRegMarkets.
        If UsedCPUCores = xBlk Then
            xmax = AzDBRegMarkets
        Else
            xmax = BR * xBlk
        End If
        For j21 = (BR * (xBlk - 1) + 1) To xmax
            xstart = Now
            If Ar_DBRegMarkets(j21, 38) = 0 Then

                Dim xEDDB_StationID As Integer = 0

                Dim xStarIndex As Integer = Ar_REF_Stars(Ar_DBRegMarkets(j21, 3))

                If Ar_DBRegMarkets(j21, 2).ToString.Contains("''") Then
                    Ar_DBRegMarkets(j21, 2) = Replace(Ar_DBRegMarkets(j21, 2), "''", "'")
                End If

                If xStarIndex <> 0 Then
                    For ix = 1 To AzEDDB
                        If Ar_EDDB(ix, 3) = xStarIndex And Ar_EDDB(ix, 5) = Ar_DBRegMarkets(j21, 2) Then
                            xEDDB_StationID = Ar_EDDB(ix, 11)
                            DoUpdate = True
                            Exit For
                        End If
                    Next
                End If

                ' 0 is both the "not yet resolved" marker tested at the start of the row and the
                ' "no match" result.
                Ar_DBRegMarkets(j21, 38) = xEDDB_StationID
            End If

            If AbortUpdate Then Exit For
            xfinish = Now
            Dim xdif = xfinish.Subtract(xstart)
            Threading.Interlocked.Add(ProcTicks, xdif.Ticks)
            Threading.Interlocked.Increment(AzProcessed)
        Next j21

        PP_Stations_BlockReady(xBlk) = True

    End Sub

    Public Sub C32_MarketIDs_Block22()
        Const xBlk As Integer = 22
        PP_Stations_BlockReady(xBlk) = False
        Dim xstart As DateTime
        Dim xfinish As DateTime
        Dim xmax As Integer
        ' Rows BR * 21 + 1 through BR * 22, unless this is the final block.
        If UsedCPUCores = xBlk Then
            xmax = AzDBRegMarkets
        Else
            xmax = BR * xBlk
        End If
        For j22 = (BR * (xBlk - 1) + 1) To xmax
            xstart = Now
            If Ar_DBRegMarkets(j22, 38) = 0 Then

                Dim xEDDB_StationID As Integer = 0

                Dim xStarIndex As Integer = Ar_REF_Stars(Ar_DBRegMarkets(j22, 3))

                If Ar_DBRegMarkets(j22, 2).ToString.Contains("''") Then
                    Ar_DBRegMarkets(j22, 2) = Replace(Ar_DBRegMarkets(j22, 2), "''", "'")
                End If

                If xStarIndex <> 0 Then
                    For ix = 1 To AzEDDB
                        If Ar_EDDB(ix, 3) = xStarIndex And Ar_EDDB(ix, 5) = Ar_DBRegMarkets(j22, 2) Then
                            xEDDB_StationID = Ar_EDDB(ix, 11)
                            ' DoUpdate is shared by every block and only ever set to True here.
                            DoUpdate = True
                            Exit For
                        End If
                    Next
                End If

                Ar_DBRegMarkets(j22, 38) = xEDDB_StationID
            End If

            If AbortUpdate Then Exit For
            xfinish = Now
            Dim xdif = xfinish.Subtract(xstart)
            Threading.Interlocked.Add(ProcTicks, xdif.Ticks)
            Threading.Interlocked.Increment(AzProcessed)
        Next j22

        PP_Stations_BlockReady(xBlk) = True

    End Sub

    Public Sub C32_MarketIDs_Block23()
        Const xBlk As Integer = 23
        PP_Stations_BlockReady(xBlk) = False
        Dim xstart As DateTime
        Dim xfinish As DateTime
        Dim xmax As Integer
        ' Block 23 is last only when UsedCPUCores is 23. With BR = 10, it covers rows 221 to 230
        ' otherwise.
        If UsedCPUCores = xBlk Then
            xmax = AzDBRegMarkets
        Else
            xmax = BR * xBlk
        End If
        For j23 = (BR * (xBlk - 1) + 1) To xmax
            xstart = Now
            If Ar_DBRegMarkets(j23, 38) = 0 Then

                Dim xEDDB_StationID As Integer = 0

                Dim xStarIndex As Integer = Ar_REF_Stars(Ar_DBRegMarkets(j23, 3))

                If Ar_DBRegMarkets(j23, 2).ToString.Contains("''") Then
                    Ar_DBRegMarkets(j23, 2) = Replace(Ar_DBRegMarkets(j23, 2), "''", "'")
                End If

                If xStarIndex <> 0 Then
                    For ix = 1 To AzEDDB
                        If Ar_EDDB(ix, 3) = xStarIndex And Ar_EDDB(ix, 5) = Ar_DBRegMarkets(j23, 2) Then
                            xEDDB_StationID = Ar_EDDB(ix, 11)
                            DoUpdate = True
                            Exit For
                        End If
                    Next
                End If

                Ar_DBRegMarkets(j23, 38) = xEDDB_StationID
            End If

            If AbortUpdate Then Exit For
            xfinish = Now
            Dim xdif = xfinish.Subtract(xstart)
            ' AzProcessed counts every visited row, including rows skipped because column 38 was
            ' already filled.
            Threading.Interlocked.Add(ProcTicks, xdif.Ticks)
            Threading.Interlocked.Increment(AzProcessed)
        Next j23

        PP_Stations_BlockReady(xBlk) = True

    End Sub

    Public Sub C32_MarketIDs_Block24()
        Const xBlk As Integer = 24
        PP_Stations_BlockReady(xBlk) = False
        Dim xstart As DateTime
        Dim xfinish As DateTime
        Dim xmax As Integer
        ' Block 24's range ends at BR * 24 unless it is the last block.
        If UsedCPUCores = xBlk Then
            xmax = AzDBRegMarkets
        Else
            xmax = BR * xBlk
        End If
        For j24 = (BR * (xBlk - 1) + 1) To xmax
            xstart = Now
            If Ar_DBRegMarkets(j24, 38) = 0 Then

                Dim xEDDB_StationID As Integer = 0

                Dim xStarIndex As Integer = Ar_REF_Stars(Ar_DBRegMarkets(j24, 3))

                If Ar_DBRegMarkets(j24, 2).ToString.Contains("''") Then
                    Ar_DBRegMarkets(j24, 2) = Replace(Ar_DBRegMarkets(j24, 2), "''", "'")
                End If

                If xStarIndex <> 0 Then
                    For ix = 1 To AzEDDB
                        If Ar_EDDB(ix, 3) = xStarIndex And Ar_EDDB(ix, 5) = Ar_DBRegMarkets(j24, 2) Then
                            xEDDB_StationID = Ar_EDDB(ix, 11)
                            DoUpdate = True
                            Exit For
                        End If
                    Next
                End If

                Ar_DBRegMarkets(j24, 38) = xEDDB_StationID
            End If

            ' On abort, the remaining rows in this block keep whatever column 38 held.
            If AbortUpdate Then Exit For
            xfinish = Now
            Dim xdif = xfinish.Subtract(xstart)
            Threading.Interlocked.Add(ProcTicks, xdif.Ticks)
            Threading.Interlocked.Increment(AzProcessed)
        Next j24

        PP_Stations_BlockReady(xBlk) = True

    End Sub

    Public Sub C32_MarketIDs_Block25()
        Const xBlk As Integer = 25
        PP_Stations_BlockReady(xBlk) = False
        Dim xstart As DateTime
        Dim xfinish As DateTime
        Dim xmax As Integer
        ' Block 25 is the highest block number handled among these subs. With UsedCPUCores = 25,
        ' its range runs from BR * 24 + 1 to AzDBRegMarkets.
        If UsedCPUCores = xBlk Then
            xmax = AzDBRegMarkets
        Else
            xmax = BR * xBlk
        End If
        For j25 = (BR * (xBlk - 1) + 1) To xmax
            xstart = Now
            If Ar_DBRegMarkets(j25, 38) = 0 Then

                Dim xEDDB_StationID As Integer = 0

                Dim xStarIndex As Integer = Ar_REF_Stars(Ar_DBRegMarkets(j25, 3))

                If Ar_DBRegMarkets(j25, 2).ToString.Contains("''") Then
                    Ar_DBRegMarkets(j25, 2) = Replace(Ar_DBRegMarkets(j25, 2), "''", "'")
                End If

                If xStarIndex <> 0 Then
                    For ix = 1 To AzEDDB
                        If Ar_EDDB(ix, 3) = xStarIndex And Ar_EDDB(ix, 5) = Ar_DBRegMarkets(j25, 2) Then
                            xEDDB_StationID = Ar_EDDB(ix, 11)
                            DoUpdate = True
                            Exit For
                        End If
                    Next
                End If

                Ar_DBRegMarkets(j25, 38) = xEDDB_StationID
            End If

            If AbortUpdate Then Exit For
            xfinish = Now
            Dim xdif = xfinish.Subtract(xstart)
            Threading.Interlocked.Add(ProcTicks, xdif.Ticks)
            Threading.Interlocked.Increment(AzProcessed)
        Next j25

        ' Set last, after all writes to column 38 for this block, so a True flag means the block's
        ' rows are no longer being changed.
        PP_Stations_BlockReady(xBlk) = True

    End Sub

End Module
