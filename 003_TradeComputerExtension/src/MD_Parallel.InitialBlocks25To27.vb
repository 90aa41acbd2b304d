' Scans one slice of the Ar_EDDB station rows per subroutine and records each station within
' Relay_TempRadius of the current star in that block's plane of Ar_REF_NewStations. Each block
' derives its row range from its CPUID and BR, so blocks 25, 26 and 27 cover adjacent,
' non-overlapping slices and can run side by side. Results go to separate slots indexed by CPUID,
' while the shared ProcTicks and AzProcessed counters are updated atomically.
' PP_Initial_BlockReady(CPUID) goes False on entry and True on every exit path, and the normal
' path leaves the hit count in slot (CPUID, 0, 0).
Partial Module MD_Parallel
    ''' <summary>
    ''' Fills Ar_REF_NewStations(25, n, 1 to 3) with the row index, the row's column 6 value, and a
    ''' flag that is 1 for a station matched by its own coordinates and 0 for one matched through
    ''' its known star.
    ''' </summary>
    Public Sub C32_Initial_Block25()
        Dim CPUID As Integer = 25
        PP_Initial_BlockReady(CPUID) = False
        Dim Starttime, Stoptime As Date
        Dim Duration As TimeSpan
        Dim StopID As Integer
        Dim DBCount As Integer
        Dim stopPos As Integer
        Try
            Dim stopBREAK As Integer
            ' The block whose number equals UsedCPUCores runs up to AzEDDB and so takes any
            ' remainder when the row count is not a multiple of BR; other blocks stop at BR *
            ' CPUID.
            If UsedCPUCores = CPUID Then
                stopBREAK = AzEDDB
            Else
                stopBREAK = BR * CPUID
            End If
            ' Rows are 1-based: with BR = 1000, block 25 starts at 24 * 1000 + 1 = 24001 and,
            ' unless it is the last used core, ends at 25000.
            stopPos = BR * (CPUID - 1) + 1
            For StopID = stopPos To stopBREAK
                Starttime = Now
                ' Rows whose "column 4,column 5" key is in EXC_StationList are skipped but still
                ' timed and counted as processed below.
                If EXC_StationList.Contains(Ar_EDDB(StopID, 4) & "," & Ar_EDDB(StopID, 5)) Then
                Else
                    ' A column 3 of 0 means no known star; such rows are tested only when
                    ' Player.Relay_UnknownStations is set, by straight-line distance from the
                    ' current star (Ar_DBStars columns 3 to 5) to the row's coordinates (columns 8
                    ' to 10).
                    If Ar_EDDB(StopID, 3) = 0 And Player.Relay_UnknownStations Then
                        Dim temp_Dist As Double = 0
                        ' Example: offsets of 3, 4 and 0 give Sqrt(25) = 5, plus the offset
                        ' 5.000001, which rounds to 5 and passes a radius of 5.
                        temp_Dist = Math.Sqrt(((Ar_DBStars(Current.StarID, 3) - Ar_EDDB(StopID, 8)) ^ 2) + ((Ar_DBStars(Current.StarID, 4) - Ar_EDDB(StopID, 9)) ^ 2) + ((Ar_DBStars(Current.StarID, 5) - Ar_EDDB(StopID, 10)) ^ 2)) + 0.000001
                        temp_Dist = Math.Round(temp_Dist, 2)
                        If temp_Dist <= Relay_TempRadius Then
                            DBCount += 1
                            Ar_REF_NewStations(CPUID, DBCount, 1) = StopID
                            Ar_REF_NewStations(CPUID, DBCount, 2) = Ar_EDDB(StopID, 6)
                            Ar_REF_NewStations(CPUID, DBCount, 3) = 1
                        End If
                    ElseIf Ar_EDDB(StopID, 3) <= AzDBStars Then 'Known DBStar
                        If Ar_StarDistance(Ar_EDDB(StopID, 3)) <= Relay_TempRadius Then 'Within Radius
                            DBCount += 1
                            Ar_REF_NewStations(CPUID, DBCount, 1) = StopID
                            Ar_REF_NewStations(CPUID, DBCount, 2) = Ar_EDDB(StopID, 6)
                            Ar_REF_NewStations(CPUID, DBCount, 3) = 0
                        End If
                    End If
                End If
                ' Checked after each row; on a stop request the block reports ready and returns at
                ' once, without storing its count in (CPUID, 0, 0) or adding this row's time and
                ' progress.
                If EDDB_Breaker = True Then
                    PP_Initial_BlockReady(CPUID) = True
                    Exit Sub
                End If
                Stoptime = Now
                Duration = Stoptime.Subtract(Starttime)
                ' Interlocked keeps the shared tick total and processed count correct when several
                ' blocks add at the same moment.
                Threading.Interlocked.Add(ProcTicks, Duration.Ticks)
                Threading.Interlocked.Increment(AzProcessed)
            Next
        Catch ex As Exception
            ' An exception ends the loop but not the block: the log records the failing row and
            ' array bounds, and the code after End Try still stores the partial count and sets
            ' ready.
            Debug_Errorlog(ex.ToString(), "C32_Initial_Block" & CPUID & vbNewLine & "StopID: " & StopID & vbNewLine & "EDSM_Array_Count: " & UBound(Ar_EDDB).ToString & "/" & AzEDDB & "/" & DBCount & vbNewLine & "DistanceArray: " & UBound(Ar_StarDistance) & "/" & Ar_EDDB(StopID, 3))
        End Try
        ' Index 0 of the middle dimension holds the hit count, so hits occupy indices 1 to
        ' DBCount.
        Ar_REF_NewStations(CPUID, 0, 0) = DBCount
        PP_Initial_BlockReady(CPUID) = True
    End Sub
    ''' <summary>
    ''' Same scan as block 25, applied to the 26th slice of rows and writing to plane 26.
    ''' </summary>
    Public Sub C32_Initial_Block26()
        Dim CPUID As Integer = 26
        PP_Initial_BlockReady(CPUID) = False
        Dim Starttime, Stoptime As Date
        Dim Duration As TimeSpan
        Dim StopID As Integer
        Dim DBCount As Integer
        Dim stopPos As Integer
        Try
            Dim stopBREAK As Integer
            If UsedCPUCores = CPUID Then
                stopBREAK = AzEDDB
            Else
                stopBREAK = BR * CPUID
            End If
            ' With BR = 1000 this block covers rows 25001 to 26000, or 25001 to AzEDDB when it is
            ' the last used core.
            stopPos = BR * (CPUID - 1) + 1
            For StopID = stopPos To stopBREAK
                Starttime = Now
                If EXC_StationList.Contains(Ar_EDDB(StopID, 4) & "," & Ar_EDDB(StopID, 5)) Then
                Else
                    If Ar_EDDB(StopID, 3) = 0 And Player.Relay_UnknownStations Then
                        Dim temp_Dist As Double = 0
                        temp_Dist = Math.Sqrt(((Ar_DBStars(Current.StarID, 3) - Ar_EDDB(StopID, 8)) ^ 2) + ((Ar_DBStars(Current.StarID, 4) - Ar_EDDB(StopID, 9)) ^ 2) + ((Ar_DBStars(Current.StarID, 5) - Ar_EDDB(StopID, 10)) ^ 2)) + 0.000001
                        temp_Dist = Math.Round(temp_Dist, 2)
                        If temp_Dist <= Relay_TempRadius Then
                            DBCount += 1
                            Ar_REF_NewStations(CPUID, DBCount, 1) = StopID
                            Ar_REF_NewStations(CPUID, DBCount, 2) = Ar_EDDB(StopID, 6)
                            ' Flag 1 marks a hit found by coordinates rather than through a known
                            ' star.
                            Ar_REF_NewStations(CPUID, DBCount, 3) = 1
                        End If
                    ElseIf Ar_EDDB(StopID, 3) <= AzDBStars Then 'Known DBStar
                        If Ar_StarDistance(Ar_EDDB(StopID, 3)) <= Relay_TempRadius Then 'Within Radius
                            DBCount += 1
                            Ar_REF_NewStations(CPUID, DBCount, 1) = StopID
                            Ar_REF_NewStations(CPUID, DBCount, 2) = Ar_EDDB(StopID, 6)
                            Ar_REF_NewStations(CPUID, DBCount, 3) = 0
                        End If
                    End If
                End If
                ' Same early exit as block 25; the count for plane 26 is not written on this path.
                If EDDB_Breaker = True Then
                    PP_Initial_BlockReady(CPUID) = True
                    Exit Sub
                End If
                Stoptime = Now
                Duration = Stoptime.Subtract(Starttime)
                Threading.Interlocked.Add(ProcTicks, Duration.Ticks)
                Threading.Interlocked.Increment(AzProcessed)
            Next
        Catch ex As Exception
            Debug_Errorlog(ex.ToString(), "C32_Initial_Block" & CPUID & vbNewLine & "StopID: " & StopID & vbNewLine & "EDSM_Array_Count: " & UBound(Ar_EDDB).ToString & "/" & AzEDDB & "/" & DBCount & vbNewLine & "DistanceArray: " & UBound(Ar_StarDistance) & "/" & Ar_EDDB(StopID, 3))
        End Try
        ' Written after the Try, so a caught exception still leaves the hits found so far
        ' readable.
        Ar_REF_NewStations(CPUID, 0, 0) = DBCount
        PP_Initial_BlockReady(CPUID) = True
    End Sub
    ''' <summary>
    ''' Same scan for the 27th slice; with BR = 1000 it covers 26001 to 27000, or 26001 to AzEDDB if
    ''' it is the last used core.
    ''' </summary>
    Public Sub C32_Initial_Block27()
        Dim CPUID As Integer = 27
        PP_Initial_BlockReady(CPUID) = False
        Dim Starttime, Stoptime As Date
        Dim Duration As TimeSpan
        Dim StopID As Integer
        Dim DBCount As Integer
        Dim stopPos As Integer
        Try
            Dim stopBREAK As Integer
            If UsedCPUCores = CPUID Then
                stopBREAK = AzEDDB
            Else
                stopBREAK = BR * CPUID
            End If
            stopPos = BR * (CPUID - 1) + 1
            For StopID = stopPos To stopBREAK
                Starttime = Now
                If EXC_StationList.Contains(Ar_EDDB(StopID, 4) & "," & Ar_EDDB(StopID, 5)) Then
                Else
                    If Ar_EDDB(StopID, 3) = 0 And Player.Relay_UnknownStations Then
                        Dim temp_Dist As Double = 0
                        temp_Dist = Math.Sqrt(((Ar_DBStars(Current.StarID, 3) - Ar_EDDB(StopID, 8)) ^ 2) + ((Ar_DBStars(Current.StarID, 4) - Ar_EDDB(StopID, 9)) ^ 2) + ((Ar_DBStars(Current.StarID, 5) - Ar_EDDB(StopID, 10)) ^ 2)) + 0.000001
                        temp_Dist = Math.Round(temp_Dist, 2)
                        If temp_Dist <= Relay_TempRadius Then
                            DBCount += 1
                            Ar_REF_NewStations(CPUID, DBCount, 1) = StopID
                            Ar_REF_NewStations(CPUID, DBCount, 2) = Ar_EDDB(StopID, 6)
                            Ar_REF_NewStations(CPUID, DBCount, 3) = 1
                        End If
                    ElseIf Ar_EDDB(StopID, 3) <= AzDBStars Then 'Known DBStar
                        If Ar_StarDistance(Ar_EDDB(StopID, 3)) <= Relay_TempRadius Then 'Within Radius
                            DBCount += 1
                            Ar_REF_NewStations(CPUID, DBCount, 1) = StopID
                            Ar_REF_NewStations(CPUID, DBCount, 2) = Ar_EDDB(StopID, 6)
                            ' Flag 0 marks a hit found through the star's precomputed distance.
                            Ar_REF_NewStations(CPUID, DBCount, 3) = 0
                        End If
                    End If
                End If
                If EDDB_Breaker = True Then
                    PP_Initial_BlockReady(CPUID) = True
                    Exit Sub
                End If
                Stoptime = Now
                Duration = Stoptime.Subtract(Starttime)
                ' Time includes skipped and non-matching rows, so ProcTicks averages over all rows
                ' scanned.
                Threading.Interlocked.Add(ProcTicks, Duration.Ticks)
                Threading.Interlocked.Increment(AzProcessed)
            Next
        Catch ex As Exception
            Debug_Errorlog(ex.ToString(), "C32_Initial_Block" & CPUID & vbNewLine & "StopID: " & StopID & vbNewLine & "EDSM_Array_Count: " & UBound(Ar_EDDB).ToString & "/" & AzEDDB & "/" & DBCount & vbNewLine & "DistanceArray: " & UBound(Ar_StarDistance) & "/" & Ar_EDDB(StopID, 3))
        End Try
        ' Readers of plane 27 take the hit count from here and read indices 1 to this value.
        Ar_REF_NewStations(CPUID, 0, 0) = DBCount
        PP_Initial_BlockReady(CPUID) = True
    End Sub
End Module
