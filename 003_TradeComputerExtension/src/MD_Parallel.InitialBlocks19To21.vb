' Each of the three subs scans one contiguous slice of the station table Ar_EDDB and records the
' stations that lie within Relay_TempRadius of the current star into its own plane of
' Ar_REF_NewStations. The slice for block N runs from BR*(N-1)+1 to BR*N, except that the block
' whose number equals UsedCPUCores runs on to AzEDDB and so takes the remainder. Every block
' writes only under its own Origin index in PP_Initial_BlockReady and Ar_REF_NewStations, while
' ProcTicks and AzProcessed are shared and updated through Interlocked. A block clears its ready
' flag on entry and sets it again on every way out, and EDDB_Breaker ends the scan early.
Partial Module MD_Parallel
    Public Sub C32_Initial_Block19()
        Dim Origin As Integer = 19 'This CPU Block Number, Needs to be Changed for each Block.
        ' The flag stays False while the block runs, so anything polling PP_Initial_BlockReady(19)
        ' sees it as unfinished until one of the later assignments sets it back to True.
        PP_Initial_BlockReady(Origin) = False    'This CPU Block Number, Needs to be Changed for each Block.

        Dim TickStart As Date
        Dim TickStop As Date
        Dim Look_StationID As Integer
        Dim New_EDDBCount As Integer
        Try
            Dim StopID As Integer
            ' With BR = 1000, this block covers 18001 to 19000. If UsedCPUCores is 19 and AzEDDB
            ' is 18950, it stops at 18950 instead.
            If UsedCPUCores = Origin Then
                StopID = AzEDDB
            Else
                StopID = BR * Origin
            End If
            For Look_StationID = (BR * (Origin - 1)) + 1 To StopID
                TickStart = Now
                'Trade Computer Relay
                Dim SysStatArray As String = Ar_EDDB(Look_StationID, 4) & "," & Ar_EDDB(Look_StationID, 5)
                ' A station whose "column4,column5" key is in EXC_StationList skips both distance
                ' tests. It still reaches the breaker check and the timing, so it is counted in
                ' AzProcessed.
                If EXC_StationList.Contains(SysStatArray) Then GoTo StarDistEntry
                'Update StationDistance Data for unknown entries
                If Ar_EDDB(Look_StationID, 3) = 0 And Player.Relay_UnknownStations Then
                    'Get DistanceToStar
                    If Math.Round(Math.Sqrt(CDbl(Ar_DBStars(Current.StarID, 3) - Ar_EDDB(Look_StationID, 8)) ^ 2 + CDbl(Ar_DBStars(Current.StarID, 4) - Ar_EDDB(Look_StationID, 9)) ^ 2 + CDbl(Ar_DBStars(Current.StarID, 5) - Ar_EDDB(Look_StationID, 10)) ^ 2) + 0.000001, 2) <= Relay_TempRadius Then
                        ' Column 3 of zero means the station has no star index, so the distance is
                        ' worked out from its coordinates (columns 8 to 10) against the current
                        ' star's coordinates (columns 3 to 5). The tiny offset before rounding to
                        ' two decimals pushes exact midpoints upward: 2.125 becomes 2.13 rather
                        ' than the 2.12 that Math.Round's default to-even rounding gives. Column 3
                        ' of the stored entry is 1, which marks a coordinate-based match.
                        New_EDDBCount += 1
                        Ar_REF_NewStations(Origin, New_EDDBCount, 1) = Look_StationID
                        Ar_REF_NewStations(Origin, New_EDDBCount, 2) = Ar_EDDB(Look_StationID, 6)
                        Ar_REF_NewStations(Origin, New_EDDBCount, 3) = 1
                    End If
                ElseIf Ar_EDDB(Look_StationID, 3) <= AzDBStars AndAlso Ar_StarDistance(Ar_EDDB(Look_StationID, 3)) <= Relay_TempRadius Then
                    ' A known star index uses the precomputed Ar_StarDistance, and the AzDBStars
                    ' bound keeps the lookup inside the star range. A zero index with
                    ' Relay_UnknownStations off also lands here and reads Ar_StarDistance(0).
                    ' Column 3 of the stored entry is 0.
                    New_EDDBCount += 1
                    Ar_REF_NewStations(Origin, New_EDDBCount, 1) = Look_StationID
                    Ar_REF_NewStations(Origin, New_EDDBCount, 2) = Ar_EDDB(Look_StationID, 6)
                    Ar_REF_NewStations(Origin, New_EDDBCount, 3) = 0
                End If
StarDistEntry:
                If EDDB_Breaker Then
                    ' When leaving early, the ready flag is set, but New_EDDBCount is not stored
                    ' in slot (Origin, 0, 0) on this path.
                    PP_Initial_BlockReady(Origin) = True
                    Exit Sub
                End If
                TickStop = Now
                Dim TickCount = TickStop.Subtract(TickStart)
                ' The elapsed time for each station is added in 100-nanosecond ticks. Interlocked
                ' is used because ProcTicks and AzProcessed are shared by all blocks.
                Threading.Interlocked.Add(ProcTicks, TickCount.Ticks)
                Threading.Interlocked.Increment(AzProcessed)
            Next
        Catch ex As Exception
            ' After logging, control falls through to the count and flag assignments below. An
            ' exception therefore leaves this block's matches found so far in place and still
            ' marks the block ready.
            Debug_Errorlog(ex.ToString, "C32_Initial_Block" & Origin & vbNewLine &
                           "StopID: " & Look_StationID & vbNewLine &
                           "EDSM_Array_Count: " & UBound(Ar_EDDB) & "/" & AzEDDB & "/" & New_EDDBCount & vbNewLine &
                           "DistanceArray: " & UBound(Ar_StarDistance) & "/" & Ar_EDDB(Look_StationID, 3))
        End Try
        ' Entries 1 to New_EDDBCount in this block's plane hold the matches, and the count itself
        ' sits at index (Origin, 0, 0) for whoever merges the blocks.
        Ar_REF_NewStations(Origin, 0, 0) = New_EDDBCount
        PP_Initial_BlockReady(Origin) = True    'This CPU Block Number, Needs to be Changed for each Block.
    End Sub


    ''' <summary>
    ''' Same scan as block 19, with Origin 20. With BR = 1000 the slice is 19001 to 20000, or 19001
    ''' to AzEDDB when UsedCPUCores is 20.
    ''' </summary>
    Public Sub C32_Initial_Block20()
        Dim Origin As Integer = 20 'This CPU Block Number, Needs to be Changed for each Block.
        PP_Initial_BlockReady(Origin) = False    'This CPU Block Number, Needs to be Changed for each Block.

        Dim TickStart As Date
        Dim TickStop As Date
        Dim Look_StationID As Integer
        Dim New_EDDBCount As Integer
        Try
            Dim StopID As Integer
            If UsedCPUCores = Origin Then
                StopID = AzEDDB
            Else
                StopID = BR * Origin
            End If
            For Look_StationID = (BR * (Origin - 1)) + 1 To StopID
                TickStart = Now
                'Trade Computer Relay
                Dim SysStatArray As String = Ar_EDDB(Look_StationID, 4) & "," & Ar_EDDB(Look_StationID, 5)
                ' Excluded stations go straight to the breaker check, so they add no entry but are
                ' still timed and counted.
                If EXC_StationList.Contains(SysStatArray) Then GoTo StarDistEntry
                'Update StationDistance Data for unknown entries
                If Ar_EDDB(Look_StationID, 3) = 0 And Player.Relay_UnknownStations Then
                    'Get DistanceToStar
                    If Math.Round(Math.Sqrt(CDbl(Ar_DBStars(Current.StarID, 3) - Ar_EDDB(Look_StationID, 8)) ^ 2 + CDbl(Ar_DBStars(Current.StarID, 4) - Ar_EDDB(Look_StationID, 9)) ^ 2 + CDbl(Ar_DBStars(Current.StarID, 5) - Ar_EDDB(Look_StationID, 10)) ^ 2) + 0.000001, 2) <= Relay_TempRadius Then
                        New_EDDBCount += 1
                        Ar_REF_NewStations(Origin, New_EDDBCount, 1) = Look_StationID
                        Ar_REF_NewStations(Origin, New_EDDBCount, 2) = Ar_EDDB(Look_StationID, 6)
                        Ar_REF_NewStations(Origin, New_EDDBCount, 3) = 1
                    End If
                ElseIf Ar_EDDB(Look_StationID, 3) <= AzDBStars AndAlso Ar_StarDistance(Ar_EDDB(Look_StationID, 3)) <= Relay_TempRadius Then
                    New_EDDBCount += 1
                    Ar_REF_NewStations(Origin, New_EDDBCount, 1) = Look_StationID
                    Ar_REF_NewStations(Origin, New_EDDBCount, 2) = Ar_EDDB(Look_StationID, 6)
                    ' Matches are stored in ascending station order within the slice, because
                    ' New_EDDBCount grows by one for each match.
                    Ar_REF_NewStations(Origin, New_EDDBCount, 3) = 0
                End If
StarDistEntry:
                If EDDB_Breaker Then
                    PP_Initial_BlockReady(Origin) = True
                    Exit Sub
                End If
                TickStop = Now
                Dim TickCount = TickStop.Subtract(TickStart)
                Threading.Interlocked.Add(ProcTicks, TickCount.Ticks)
                Threading.Interlocked.Increment(AzProcessed)
            Next
        Catch ex As Exception
            Debug_Errorlog(ex.ToString, "C32_Initial_Block" & Origin & vbNewLine &
                           "StopID: " & Look_StationID & vbNewLine &
                           "EDSM_Array_Count: " & UBound(Ar_EDDB) & "/" & AzEDDB & "/" & New_EDDBCount & vbNewLine &
                           "DistanceArray: " & UBound(Ar_StarDistance) & "/" & Ar_EDDB(Look_StationID, 3))
        End Try
        ' If no station matched, the stored count is 0 and no entries are written for this block.
        Ar_REF_NewStations(Origin, 0, 0) = New_EDDBCount
        PP_Initial_BlockReady(Origin) = True    'This CPU Block Number, Needs to be Changed for each Block.
    End Sub
    ''' <summary>
    ''' Same scan again with Origin 21, covering BR*20+1 to BR*21, or to AzEDDB when UsedCPUCores is
    ''' 21.
    ''' </summary>
    Public Sub C32_Initial_Block21()
        Dim Origin As Integer = 21 'This CPU Block Number, Needs to be Changed for each Block.
        PP_Initial_BlockReady(Origin) = False    'This CPU Block Number, Needs to be Changed for each Block.

        Dim TickStart As Date
        Dim TickStop As Date
        Dim Look_StationID As Integer
        Dim New_EDDBCount As Integer
        Try
            Dim StopID As Integer
            If UsedCPUCores = Origin Then
                StopID = AzEDDB
            Else
                StopID = BR * Origin
            End If
            For Look_StationID = (BR * (Origin - 1)) + 1 To StopID
                TickStart = Now
                'Trade Computer Relay
                Dim SysStatArray As String = Ar_EDDB(Look_StationID, 4) & "," & Ar_EDDB(Look_StationID, 5)
                If EXC_StationList.Contains(SysStatArray) Then GoTo StarDistEntry
                'Update StationDistance Data for unknown entries
                If Ar_EDDB(Look_StationID, 3) = 0 And Player.Relay_UnknownStations Then
                    'Get DistanceToStar
                    If Math.Round(Math.Sqrt(CDbl(Ar_DBStars(Current.StarID, 3) - Ar_EDDB(Look_StationID, 8)) ^ 2 + CDbl(Ar_DBStars(Current.StarID, 4) - Ar_EDDB(Look_StationID, 9)) ^ 2 + CDbl(Ar_DBStars(Current.StarID, 5) - Ar_EDDB(Look_StationID, 10)) ^ 2) + 0.000001, 2) <= Relay_TempRadius Then
                        New_EDDBCount += 1
                        Ar_REF_NewStations(Origin, New_EDDBCount, 1) = Look_StationID
                        Ar_REF_NewStations(Origin, New_EDDBCount, 2) = Ar_EDDB(Look_StationID, 6)
                        Ar_REF_NewStations(Origin, New_EDDBCount, 3) = 1
                    End If
                ElseIf Ar_EDDB(Look_StationID, 3) <= AzDBStars AndAlso Ar_StarDistance(Ar_EDDB(Look_StationID, 3)) <= Relay_TempRadius Then
                    New_EDDBCount += 1
                    Ar_REF_NewStations(Origin, New_EDDBCount, 1) = Look_StationID
                    Ar_REF_NewStations(Origin, New_EDDBCount, 2) = Ar_EDDB(Look_StationID, 6)
                    Ar_REF_NewStations(Origin, New_EDDBCount, 3) = 0
                End If
StarDistEntry:
                ' EDDB_Breaker is read once per station, so a block stops after finishing the
                ' station it is working on when the flag is raised.
                If EDDB_Breaker Then
                    PP_Initial_BlockReady(Origin) = True
                    Exit Sub
                End If
                TickStop = Now
                Dim TickCount = TickStop.Subtract(TickStart)
                Threading.Interlocked.Add(ProcTicks, TickCount.Ticks)
                Threading.Interlocked.Increment(AzProcessed)
            Next
        Catch ex As Exception
            Debug_Errorlog(ex.ToString, "C32_Initial_Block" & Origin & vbNewLine &
                           "StopID: " & Look_StationID & vbNewLine &
                           "EDSM_Array_Count: " & UBound(Ar_EDDB) & "/" & AzEDDB & "/" & New_EDDBCount & vbNewLine &
                           "DistanceArray: " & UBound(Ar_StarDistance) & "/" & Ar_EDDB(Look_StationID, 3))
        End Try
        Ar_REF_NewStations(Origin, 0, 0) = New_EDDBCount
        ' Setting the flag last means the count at (21, 0, 0) is already written when this flag
        ' turns True on the normal path.
        PP_Initial_BlockReady(Origin) = True    'This CPU Block Number, Needs to be Changed for each Block.
    End Sub
End Module
