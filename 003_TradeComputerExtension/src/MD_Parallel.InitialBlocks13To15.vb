' Each of these three routines scans one contiguous slice of the station table Ar_EDDB and
' collects the stations that lie within Relay_TempRadius of the current star, so that several
' slices can be filtered at the same time. A routine first clears its PP_Initial_BlockReady flag,
' writes its matches into its own first-index plane of Ar_REF_NewStations, and finally stores the
' match count at (Block, 0, 0) before setting the flag again. Because every block writes only its
' own plane, the result arrays need no locking. The shared counters ProcTicks and AzProcessed are
' updated with Interlocked calls. Setting EDDB_Breaker makes every running block stop after its
' current entry.
Partial Module MD_Parallel
    Public Sub C32_Initial_Block13()
        Dim Block As Integer = 13
        ' Cleared first so that code polling this flag sees the block as busy until its results
        ' and count are written.
        PP_Initial_BlockReady(Block) = False
        Dim StartTime As DateTime
        Dim StopTime As DateTime
        Dim ArrayIndex As Integer
        Dim OutputIndex As Integer
        Try
            Dim ArrayStop As Integer
            Dim ArrayStart As Integer

            ' Slices are BR entries wide and 1-based. With BR = 100, block 13 covers 1201 to 1300.
            ' If it is the last used block, it runs to AzEDDB instead so the remainder is
            ' included, for example 1201 to 1250. If ArrayStart is greater than ArrayStop, the
            ' loop body never runs and the count stays 0.
            If UsedCPUCores = Block Then
                ArrayStop = AzEDDB
            Else
                ArrayStop = BR * Block
            End If
            ArrayStart = BR * (Block - 1) + 1
            For ArrayIndex = ArrayStart To ArrayStop
                StartTime = Now
                ' Columns 4 and 5 joined with a comma form the key checked against
                ' EXC_StationList, and listed stations are skipped entirely.
                Dim EDDB_Key As String = Ar_EDDB(ArrayIndex, 4) & "," & Ar_EDDB(ArrayIndex, 5)
                If Not EXC_StationList.Contains(EDDB_Key) Then
                    ' A column 3 value of zero means no star row is available, so the distance is
                    ' computed here from the current star's coordinates (Ar_DBStars columns 3 to
                    ' 5) and the station's own coordinates (columns 8 to 10). For example, offsets
                    ' of 3, 4 and 0 give 5, then 5.000001, which rounds to 5.00 and passes a
                    ' radius of 5.
                    If Ar_EDDB(ArrayIndex, 3) = 0 And Player.Relay_UnknownStations Then
                        If Math.Round(Math.Sqrt(CDbl(Ar_DBStars(Current.StarID, 3) - Ar_EDDB(ArrayIndex, 8)) ^ 2 +
                                                CDbl(Ar_DBStars(Current.StarID, 4) - Ar_EDDB(ArrayIndex, 9)) ^ 2 +
                                                CDbl(Ar_DBStars(Current.StarID, 5) - Ar_EDDB(ArrayIndex, 10)) ^ 2) + 0.000001, 2) <= Relay_TempRadius Then
                            ' Each match record holds the source row, the column 6 value, and a
                            ' flag that is 1 when the distance was computed from the station's own
                            ' coordinates.
                            OutputIndex += 1
                            Ar_REF_NewStations(Block, OutputIndex, 1) = ArrayIndex
                            Ar_REF_NewStations(Block, OutputIndex, 2) = Ar_EDDB(ArrayIndex, 6)
                            Ar_REF_NewStations(Block, OutputIndex, 3) = 1 'Synth Coord
                        End If
                    ElseIf Ar_EDDB(ArrayIndex, 3) <= AzDBStars Then
                        If Ar_StarDistance(Ar_EDDB(ArrayIndex, 3)) <= Relay_TempRadius Then
                            OutputIndex += 1
                            Ar_REF_NewStations(Block, OutputIndex, 1) = ArrayIndex
                            Ar_REF_NewStations(Block, OutputIndex, 2) = Ar_EDDB(ArrayIndex, 6)
                            Ar_REF_NewStations(Block, OutputIndex, 3) = 0
                        End If
                    End If
                End If
                ' On a break the routine returns with the flag set but without writing the count
                ' at (Block, 0, 0), and the current entry is not added to AzProcessed.
                If EDDB_Breaker = True Then
                    PP_Initial_BlockReady(Block) = True
                    Exit Sub
                End If
                StopTime = Now
                Dim ProcSpan As TimeSpan = StopTime.Subtract(StartTime)
                ' Every block adds to these same totals at once, so the atomic Interlocked
                ' operations keep concurrent updates from being lost.
                Threading.Interlocked.Add(ProcTicks, ProcSpan.Ticks)
                Threading.Interlocked.Increment(AzProcessed)
            Next
        Catch ex As Exception
            ' The log records the failing index, the table bounds and the partial count. Execution
            ' then falls through, so the matches found before the error are still counted and the
            ' flag is still set.
            Debug_Errorlog(ex.ToString, "C32_Initial_Block" & Block & vbNewLine & "StopID: " & ArrayIndex & vbNewLine & "EDSM_Array_Count: " & UBound(Ar_EDDB).ToString & "/" & AzEDDB & "/" & OutputIndex & vbNewLine & "DistanceArray: " & UBound(Ar_StarDistance) & "/" & Ar_EDDB(ArrayIndex, 3))
        End Try
        ' Row 0, column 0 of the plane holds the number of records; the records themselves occupy
        ' rows 1 to OutputIndex.
        Ar_REF_NewStations(Block, 0, 0) = OutputIndex
        PP_Initial_BlockReady(Block) = True
    End Sub
    Public Sub C32_Initial_Block14()
        ' Same slice logic with Block = 14: with BR = 100 it scans 1301 to 1400, or 1301 to AzEDDB
        ' when UsedCPUCores is 14.
        Dim Block As Integer = 14
        PP_Initial_BlockReady(Block) = False
        Dim StartTime As DateTime
        Dim StopTime As DateTime
        Dim ArrayIndex As Integer
        Dim OutputIndex As Integer
        Try
            Dim ArrayStop As Integer
            Dim ArrayStart As Integer

            If UsedCPUCores = Block Then
                ArrayStop = AzEDDB
            Else
                ArrayStop = BR * Block
            End If
            ArrayStart = BR * (Block - 1) + 1
            For ArrayIndex = ArrayStart To ArrayStop
                StartTime = Now
                Dim EDDB_Key As String = Ar_EDDB(ArrayIndex, 4) & "," & Ar_EDDB(ArrayIndex, 5)
                If Not EXC_StationList.Contains(EDDB_Key) Then
                    If Ar_EDDB(ArrayIndex, 3) = 0 And Player.Relay_UnknownStations Then
                        ' The 0.000001 added before rounding to two decimals nudges a distance
                        ' that sits just under a rounding boundary upward before the comparison
                        ' with Relay_TempRadius.
                        If Math.Round(Math.Sqrt(CDbl(Ar_DBStars(Current.StarID, 3) - Ar_EDDB(ArrayIndex, 8)) ^ 2 +
                                                CDbl(Ar_DBStars(Current.StarID, 4) - Ar_EDDB(ArrayIndex, 9)) ^ 2 +
                                                CDbl(Ar_DBStars(Current.StarID, 5) - Ar_EDDB(ArrayIndex, 10)) ^ 2) + 0.000001, 2) <= Relay_TempRadius Then
                            OutputIndex += 1
                            Ar_REF_NewStations(Block, OutputIndex, 1) = ArrayIndex
                            Ar_REF_NewStations(Block, OutputIndex, 2) = Ar_EDDB(ArrayIndex, 6)
                            Ar_REF_NewStations(Block, OutputIndex, 3) = 1 'Synth Coord
                        End If
                    ElseIf Ar_EDDB(ArrayIndex, 3) <= AzDBStars Then
                        If Ar_StarDistance(Ar_EDDB(ArrayIndex, 3)) <= Relay_TempRadius Then
                            OutputIndex += 1
                            Ar_REF_NewStations(Block, OutputIndex, 1) = ArrayIndex
                            Ar_REF_NewStations(Block, OutputIndex, 2) = Ar_EDDB(ArrayIndex, 6)
                            Ar_REF_NewStations(Block, OutputIndex, 3) = 0
                        End If
                    End If
                End If
                If EDDB_Breaker = True Then
                    PP_Initial_BlockReady(Block) = True
                    Exit Sub
                End If
                StopTime = Now
                Dim ProcSpan As TimeSpan = StopTime.Subtract(StartTime)
                Threading.Interlocked.Add(ProcTicks, ProcSpan.Ticks)
                Threading.Interlocked.Increment(AzProcessed)
            Next
        Catch ex As Exception
            Debug_Errorlog(ex.ToString, "C32_Initial_Block" & Block & vbNewLine & "StopID: " & ArrayIndex & vbNewLine & "EDSM_Array_Count: " & UBound(Ar_EDDB).ToString & "/" & AzEDDB & "/" & OutputIndex & vbNewLine & "DistanceArray: " & UBound(Ar_StarDistance) & "/" & Ar_EDDB(ArrayIndex, 3))
        End Try
        ' This count is written even when the loop was cut short by an exception, so readers of
        ' this plane see only the records actually filled.
        Ar_REF_NewStations(Block, 0, 0) = OutputIndex
        PP_Initial_BlockReady(Block) = True
    End Sub
    Public Sub C32_Initial_Block15()
        ' Block 15 follows the same pattern: with BR = 100 it scans 1401 to 1500, and it covers
        ' the tail up to AzEDDB only when UsedCPUCores is 15.
        Dim Block As Integer = 15
        PP_Initial_BlockReady(Block) = False
        Dim StartTime As DateTime
        Dim StopTime As DateTime
        Dim ArrayIndex As Integer
        Dim OutputIndex As Integer
        Try
            Dim ArrayStop As Integer
            Dim ArrayStart As Integer

            If UsedCPUCores = Block Then
                ArrayStop = AzEDDB
            Else
                ArrayStop = BR * Block
            End If
            ArrayStart = BR * (Block - 1) + 1
            For ArrayIndex = ArrayStart To ArrayStop
                StartTime = Now
                Dim EDDB_Key As String = Ar_EDDB(ArrayIndex, 4) & "," & Ar_EDDB(ArrayIndex, 5)
                If Not EXC_StationList.Contains(EDDB_Key) Then
                    If Ar_EDDB(ArrayIndex, 3) = 0 And Player.Relay_UnknownStations Then
                        If Math.Round(Math.Sqrt(CDbl(Ar_DBStars(Current.StarID, 3) - Ar_EDDB(ArrayIndex, 8)) ^ 2 +
                                                CDbl(Ar_DBStars(Current.StarID, 4) - Ar_EDDB(ArrayIndex, 9)) ^ 2 +
                                                CDbl(Ar_DBStars(Current.StarID, 5) - Ar_EDDB(ArrayIndex, 10)) ^ 2) + 0.000001, 2) <= Relay_TempRadius Then
                            OutputIndex += 1
                            Ar_REF_NewStations(Block, OutputIndex, 1) = ArrayIndex
                            Ar_REF_NewStations(Block, OutputIndex, 2) = Ar_EDDB(ArrayIndex, 6)
                            Ar_REF_NewStations(Block, OutputIndex, 3) = 1 'Synth Coord
                        End If
                    ElseIf Ar_EDDB(ArrayIndex, 3) <= AzDBStars Then
                        If Ar_StarDistance(Ar_EDDB(ArrayIndex, 3)) <= Relay_TempRadius Then
                            OutputIndex += 1
                            Ar_REF_NewStations(Block, OutputIndex, 1) = ArrayIndex
                            Ar_REF_NewStations(Block, OutputIndex, 2) = Ar_EDDB(ArrayIndex, 6)
                            Ar_REF_NewStations(Block, OutputIndex, 3) = 0
                        End If
                    End If
                End If
                ' The breaker is checked after the entry is fully processed, so a match found in
                ' this iteration stays in the plane even though the count is not stored.
                If EDDB_Breaker = True Then
                    PP_Initial_BlockReady(Block) = True
                    Exit Sub
                End If
                StopTime = Now
                Dim ProcSpan As TimeSpan = StopTime.Subtract(StartTime)
                Threading.Interlocked.Add(ProcTicks, ProcSpan.Ticks)
                Threading.Interlocked.Increment(AzProcessed)
            Next
        Catch ex As Exception
            Debug_Errorlog(ex.ToString, "C32_Initial_Block" & Block & vbNewLine & "StopID: " & ArrayIndex & vbNewLine & "EDSM_Array_Count: " & UBound(Ar_EDDB).ToString & "/" & AzEDDB & "/" & OutputIndex & vbNewLine & "DistanceArray: " & UBound(Ar_StarDistance) & "/" & Ar_EDDB(ArrayIndex, 3))
        End Try
        Ar_REF_NewStations(Block, 0, 0) = OutputIndex
        ' Set only after the count is in place, so a reader that waits for this flag finds a
        ' consistent count for a normal or exception-ended run.
        PP_Initial_BlockReady(Block) = True
    End Sub
End Module
