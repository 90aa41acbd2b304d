' Fills column 38 of each row in the shared Ar_DBRegMarkets table for one fixed slice of rows,
' with one method per block number from 13 to 19, so that several blocks can run at once. For each
' row that still holds 0 in column 38, or for every row when RenewData is set, the value in column
' 3 is mapped through Ar_REF_Stars. Ar_EDDB is then scanned for the first row whose column 2
' equals that mapped value and whose column 5 equals the market row's column 2, and that row's
' column 11 is stored. Each method clears its PP_MarketIDs_BlockReady slot on entry and sets it on
' exit. Each also adds per-row time and row counts to the shared ProcTicks and AzProcessed
' counters, and polls AbortUpdate after every row.
Imports System.Data.SQLite
Imports Newtonsoft
Imports Newtonsoft.Json.Linq
Partial Module MD_Parallel

#Region "New MarketID Parallel Processing Routines"
    ''' <summary>
    ''' Handles rows BR*12+1 through BR*13, which is rows 1201 to 1300 when BR = 100. For the same
    ''' BR this slice shares no row with any other block number, so blocks running in parallel write
    ''' to distinct rows.
    ''' </summary>
    Public Sub C32_MarketIDs_Block13()
        Dim BLK As Integer = 13
        ' Cleared before any work, so a caller polling this slot sees the block as busy until the
        ' final line sets it again.
        PP_MarketIDs_BlockReady(BLK) = False
        Dim readyRow As Date
        Dim endRow As Date
        Dim deltaRow As TimeSpan
        Dim StopRow As Integer
        ' The block whose number equals UsedCPUCores runs on to AzDBRegMarkets and picks up the
        ' remainder past the last full BR slice. For example, with UsedCPUCores = 13, BR = 100 and
        ' AzDBRegMarkets = 1250, the loop runs from 1201 to 1250. If the start exceeds StopRow,
        ' the loop runs zero times and the flag is still set.
        If UsedCPUCores = BLK Then
            StopRow = AzDBRegMarkets
        Else
            StopRow = BR * BLK
        End If
        For jx As Integer = BR * (BLK - 1) + 1 To StopRow
            readyRow = Now
            ' Rows that already carry a non-zero result are skipped unless RenewData forces a full
            ' recompute.
            If Ar_DBRegMarkets(jx, 38) = 0 Or RenewData Then
                Dim rID As Long = 0
                Dim mID As Long = 0
                ' The value in column 3 is used directly as an index into Ar_REF_Stars. A result
                ' of 0 skips the Ar_EDDB scan, which leaves rID at 0.
                mID = Ar_REF_Stars(Ar_DBRegMarkets(jx, 3))
                ' Doubled single quotes in column 2 are collapsed to one and written back into the
                ' shared table, so the text compared with Ar_EDDB column 5 is the unescaped form.
                If Ar_DBRegMarkets(jx, 2).ToString.Contains("''") Then
                    Ar_DBRegMarkets(jx, 2) = Replace(Ar_DBRegMarkets(jx, 2), "''", "'")
                End If
                If mID <> 0 Then
                    ' The scan is linear over rows 1 to AzEDDB and stops at the first match, so
                    ' each market row costs up to AzEDDB comparisons. When pairs are duplicated,
                    ' the earliest row's column 11 is the one kept.
                    For ix As Integer = 1 To AzEDDB
                        If Ar_EDDB(ix, 2) = mID And Ar_EDDB(ix, 5) = Ar_DBRegMarkets(jx, 2) Then
                            rID = Ar_EDDB(ix, 11)
                            ' Only ever set to True here and never cleared by these methods, so it
                            ' records that at least one match was found.
                            DoUpdate = True
                            Exit For
                        End If
                    Next
                End If
                ' Written even when nothing matched, storing 0, so an unmatched row stays eligible
                ' on the next run without RenewData.
                Ar_DBRegMarkets(jx, 38) = rID
            End If
            ' Checked after the row has been written. The row at which the abort is seen is left
            ' out of ProcTicks and AzProcessed.
            If AbortUpdate = True Then
                Exit For
            End If
            endRow = Now
            deltaRow = endRow.Subtract(readyRow)
            ' Interlocked is used because every running block updates these same two counters.
            Threading.Interlocked.Add(ProcTicks, deltaRow.Ticks)
            Threading.Interlocked.Increment(AzProcessed)
        Next
        ' Reached both on normal completion and after an abort, because Exit For leaves the loop
        ' onto this line.
        PP_MarketIDs_BlockReady(BLK) = True
    End Sub
    ''' <summary>
    ''' Runs the same per-row lookup over rows BR*13+1 to BR*14, which is rows 1301 to 1400 when BR
    ''' = 100.
    ''' </summary>
    Public Sub C32_MarketIDs_Block14()
        Dim BLK As Integer = 14
        PP_MarketIDs_BlockReady(BLK) = False
        Dim readyRow As Date
        Dim endRow As Date
        Dim deltaRow As TimeSpan
        Dim StopRow As Integer
        If UsedCPUCores = BLK Then
            StopRow = AzDBRegMarkets
        Else
            StopRow = BR * BLK
        End If
        For jx As Integer = BR * (BLK - 1) + 1 To StopRow
            readyRow = Now
            If Ar_DBRegMarkets(jx, 38) = 0 Or RenewData Then
                Dim rID As Long = 0
                Dim mID As Long = 0
                mID = Ar_REF_Stars(Ar_DBRegMarkets(jx, 3))
                If Ar_DBRegMarkets(jx, 2).ToString.Contains("''") Then
                    Ar_DBRegMarkets(jx, 2) = Replace(Ar_DBRegMarkets(jx, 2), "''", "'")
                End If
                If mID <> 0 Then
                    For ix As Integer = 1 To AzEDDB
                        ' VB And evaluates both comparisons for every Ar_EDDB row scanned, even
                        ' when the first one already fails.
                        If Ar_EDDB(ix, 2) = mID And Ar_EDDB(ix, 5) = Ar_DBRegMarkets(jx, 2) Then
                            rID = Ar_EDDB(ix, 11)
                            DoUpdate = True
                            Exit For
                        End If
                    Next
                End If
                Ar_DBRegMarkets(jx, 38) = rID
            End If
            If AbortUpdate = True Then
                Exit For
            End If
            endRow = Now
            deltaRow = endRow.Subtract(readyRow)
            Threading.Interlocked.Add(ProcTicks, deltaRow.Ticks)
            ' Counts every row examined, including rows skipped by the column 38 test, so
            ' AzProcessed tracks progress through the slice rather than the number of matches.
            Threading.Interlocked.Increment(AzProcessed)
        Next
        PP_MarketIDs_BlockReady(BLK) = True
    End Sub
    ''' <summary>
    ''' Covers rows BR*14+1 to BR*15, which is rows 1401 to 1500 when BR = 100.
    ''' </summary>
    Public Sub C32_MarketIDs_Block15()
        Dim BLK As Integer = 15
        PP_MarketIDs_BlockReady(BLK) = False
        Dim readyRow As Date
        Dim endRow As Date
        Dim deltaRow As TimeSpan
        Dim StopRow As Integer
        ' With 15 cores in use, this block ends at the last market row instead of at BR*15.
        If UsedCPUCores = BLK Then
            StopRow = AzDBRegMarkets
        Else
            StopRow = BR * BLK
        End If
        For jx As Integer = BR * (BLK - 1) + 1 To StopRow
            readyRow = Now
            If Ar_DBRegMarkets(jx, 38) = 0 Or RenewData Then
                Dim rID As Long = 0
                Dim mID As Long = 0
                mID = Ar_REF_Stars(Ar_DBRegMarkets(jx, 3))
                If Ar_DBRegMarkets(jx, 2).ToString.Contains("''") Then
                    Ar_DBRegMarkets(jx, 2) = Replace(Ar_DBRegMarkets(jx, 2), "''", "'")
                End If
                If mID <> 0 Then
                    For ix As Integer = 1 To AzEDDB
                        If Ar_EDDB(ix, 2) = mID And Ar_EDDB(ix, 5) = Ar_DBRegMarkets(jx, 2) Then
                            rID = Ar_EDDB(ix, 11)
                            DoUpdate = True
                            Exit For
                        End If
                    Next
                End If
                Ar_DBRegMarkets(jx, 38) = rID
            End If
            If AbortUpdate = True Then
                Exit For
            End If
            endRow = Now
            deltaRow = endRow.Subtract(readyRow)
            Threading.Interlocked.Add(ProcTicks, deltaRow.Ticks)
            Threading.Interlocked.Increment(AzProcessed)
        Next
        PP_MarketIDs_BlockReady(BLK) = True
    End Sub
    ''' <summary>
    ''' Covers rows BR*15+1 to BR*16, which is rows 1501 to 1600 when BR = 100.
    ''' </summary>
    Public Sub C32_MarketIDs_Block16()
        Dim BLK As Integer = 16
        PP_MarketIDs_BlockReady(BLK) = False
        Dim readyRow As Date
        Dim endRow As Date
        Dim deltaRow As TimeSpan
        Dim StopRow As Integer
        If UsedCPUCores = BLK Then
            StopRow = AzDBRegMarkets
        Else
            StopRow = BR * BLK
        End If
        For jx As Integer = BR * (BLK - 1) + 1 To StopRow
            readyRow = Now
            If Ar_DBRegMarkets(jx, 38) = 0 Or RenewData Then
                Dim rID As Long = 0
                Dim mID As Long = 0
                mID = Ar_REF_Stars(Ar_DBRegMarkets(jx, 3))
                If Ar_DBRegMarkets(jx, 2).ToString.Contains("''") Then
                    Ar_DBRegMarkets(jx, 2) = Replace(Ar_DBRegMarkets(jx, 2), "''", "'")
                End If
                If mID <> 0 Then
                    For ix As Integer = 1 To AzEDDB
                        If Ar_EDDB(ix, 2) = mID And Ar_EDDB(ix, 5) = Ar_DBRegMarkets(jx, 2) Then
                            rID = Ar_EDDB(ix, 11)
                            DoUpdate = True
                            Exit For
                        End If
                    Next
                End If
                Ar_DBRegMarkets(jx, 38) = rID
            End If
            If AbortUpdate = True Then
                Exit For
            End If
            ' Both ends of the duration are read from Now, so ProcTicks sums the time spent per
            ' row across all blocks. That sum can exceed the elapsed time while blocks overlap.
            endRow = Now
            deltaRow = endRow.Subtract(readyRow)
            Threading.Interlocked.Add(ProcTicks, deltaRow.Ticks)
            Threading.Interlocked.Increment(AzProcessed)
        Next
        PP_MarketIDs_BlockReady(BLK) = True
    End Sub
    ''' <summary>
    ''' Covers rows BR*16+1 to BR*17, which is rows 1601 to 1700 when BR = 100.
    ''' </summary>
    Public Sub C32_MarketIDs_Block17()
        Dim BLK As Integer = 17
        PP_MarketIDs_BlockReady(BLK) = False
        Dim readyRow As Date
        Dim endRow As Date
        Dim deltaRow As TimeSpan
        Dim StopRow As Integer
        If UsedCPUCores = BLK Then
            StopRow = AzDBRegMarkets
        Else
            StopRow = BR * BLK
        End If
        For jx As Integer = BR * (BLK - 1) + 1 To StopRow
            readyRow = Now
            If Ar_DBRegMarkets(jx, 38) = 0 Or RenewData Then
                Dim rID As Long = 0
                Dim mID As Long = 0
                mID = Ar_REF_Stars(Ar_DBRegMarkets(jx, 3))
                If Ar_DBRegMarkets(jx, 2).ToString.Contains("''") Then
                    Ar_DBRegMarkets(jx, 2) = Replace(Ar_DBRegMarkets(jx, 2), "''", "'")
                End If
                If mID <> 0 Then
                    For ix As Integer = 1 To AzEDDB
                        If Ar_EDDB(ix, 2) = mID And Ar_EDDB(ix, 5) = Ar_DBRegMarkets(jx, 2) Then
                            rID = Ar_EDDB(ix, 11)
                            DoUpdate = True
                            Exit For
                        End If
                    Next
                End If
                ' A 0 written here is indistinguishable from a row that was never processed, which
                ' is why the test at the top of the loop picks it up again.
                Ar_DBRegMarkets(jx, 38) = rID
            End If
            If AbortUpdate = True Then
                Exit For
            End If
            endRow = Now
            deltaRow = endRow.Subtract(readyRow)
            Threading.Interlocked.Add(ProcTicks, deltaRow.Ticks)
            Threading.Interlocked.Increment(AzProcessed)
        Next
        PP_MarketIDs_BlockReady(BLK) = True
    End Sub
    ''' <summary>
    ''' Covers rows BR*17+1 to BR*18, which is rows 1701 to 1800 when BR = 100.
    ''' </summary>
    Public Sub C32_MarketIDs_Block18()
        Dim BLK As Integer = 18
        PP_MarketIDs_BlockReady(BLK) = False
        Dim readyRow As Date
        Dim endRow As Date
        Dim deltaRow As TimeSpan
        Dim StopRow As Integer
        If UsedCPUCores = BLK Then
            StopRow = AzDBRegMarkets
        Else
            StopRow = BR * BLK
        End If
        For jx As Integer = BR * (BLK - 1) + 1 To StopRow
            readyRow = Now
            If Ar_DBRegMarkets(jx, 38) = 0 Or RenewData Then
                Dim rID As Long = 0
                Dim mID As Long = 0
                mID = Ar_REF_Stars(Ar_DBRegMarkets(jx, 3))
                If Ar_DBRegMarkets(jx, 2).ToString.Contains("''") Then
                    Ar_DBRegMarkets(jx, 2) = Replace(Ar_DBRegMarkets(jx, 2), "''", "'")
                End If
                If mID <> 0 Then
                    For ix As Integer = 1 To AzEDDB
                        If Ar_EDDB(ix, 2) = mID And Ar_EDDB(ix, 5) = Ar_DBRegMarkets(jx, 2) Then
                            rID = Ar_EDDB(ix, 11)
                            DoUpdate = True
                            Exit For
                        End If
                    Next
                End If
                Ar_DBRegMarkets(jx, 38) = rID
            End If
            ' Polled once per market row rather than inside the Ar_EDDB scan, so an abort takes
            ' effect only after the current row's full scan.
            If AbortUpdate = True Then
                Exit For
            End If
            endRow = Now
            deltaRow = endRow.Subtract(readyRow)
            Threading.Interlocked.Add(ProcTicks, deltaRow.Ticks)
            Threading.Interlocked.Increment(AzProcessed)
        Next
        PP_MarketIDs_BlockReady(BLK) = True
    End Sub
    ''' <summary>
    ''' Covers rows BR*18+1 to BR*19, which is rows 1801 to 1900 when BR = 100. This is the highest
    ''' block number here, and when UsedCPUCores is 19 it runs to AzDBRegMarkets.
    ''' </summary>
    Public Sub C32_MarketIDs_Block19()
        Dim BLK As Integer = 19
        PP_MarketIDs_BlockReady(BLK) = False
        Dim readyRow As Date
        Dim endRow As Date
        Dim deltaRow As TimeSpan
        Dim StopRow As Integer
        If UsedCPUCores = BLK Then
            StopRow = AzDBRegMarkets
        Else
            StopRow = BR * BLK
        End If
        For jx As Integer = BR * (BLK - 1) + 1 To StopRow
            readyRow = Now
            If Ar_DBRegMarkets(jx, 38) = 0 Or RenewData Then
                Dim rID As Long = 0
                Dim mID As Long = 0
                mID = Ar_REF_Stars(Ar_DBRegMarkets(jx, 3))
                If Ar_DBRegMarkets(jx, 2).ToString.Contains("''") Then
                    Ar_DBRegMarkets(jx, 2) = Replace(Ar_DBRegMarkets(jx, 2), "''", "'")
                End If
                If mID <> 0 Then
                    For ix As Integer = 1 To AzEDDB
                        If Ar_EDDB(ix, 2) = mID And Ar_EDDB(ix, 5) = Ar_DBRegMarkets(jx, 2) Then
                            rID = Ar_EDDB(ix, 11)
                            DoUpdate = True
                            Exit For
                        End If
                    Next
                End If
                ' Each block writes only column 38 and column 2 of rows inside its own slice.
                Ar_DBRegMarkets(jx, 38) = rID
            End If
            If AbortUpdate = True Then
                Exit For
            End If
            endRow = Now
            deltaRow = endRow.Subtract(readyRow)
            Threading.Interlocked.Add(ProcTicks, deltaRow.Ticks)
            Threading.Interlocked.Increment(AzProcessed)
        Next
        ' Set to True even when AbortUpdate ended the loop early, so a set flag means the method
        ' has finished, not that every row in the slice was processed.
        PP_MarketIDs_BlockReady(BLK) = True
    End Sub
#End Region

End Module
