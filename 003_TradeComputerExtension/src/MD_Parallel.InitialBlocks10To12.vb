' Finds the stations within Relay_TempRadius of the current star for blocks 10, 11 and 12 of the
' station table Ar_EDDB, so that several blocks can run at the same time. Each block stores its
' hits in its own plane of Ar_REF_NewStations and reports through its own PP_Initial_BlockReady
' flag. Each sub scans rows BR*(Ax-1)+1 to BR*Ax, or up to AzEDDB when its number equals
' UsedCPUCores. All blocks add to the shared totals ProcTicks and AzProcessed. When EDDB_Breaker
' is set, a block stops after its current row and never writes its hit count to slot (Ax,0,0).
Partial Module MD_Parallel
    Public Sub C32_Initial_Block10()
        ' Ax picks the row range, the output plane of Ar_REF_NewStations and the ready flag, so it
        ' must differ in each block.
        Dim Ax As Integer = 10
        PP_Initial_BlockReady(Ax) = False
        Dim ST As Date
        Dim EN As Date
        Dim StopID As Integer
        Dim StationCounter As Integer
        Try
            Dim MaxLine As Integer
            ' When this is the last block, it runs to AzEDDB so that leftover rows are still
            ' scanned. For example, with BR=100, AzEDDB=1005 and UsedCPUCores=10, block 10 covers
            ' rows 901 to 1005.
            If UsedCPUCores = Ax Then
                MaxLine = AzEDDB
            Else
                MaxLine = BR * Ax
            End If
            ' Rows are 1-based. Block 10 with BR=100 starts at 100*9+1=901.
            For StopID = (BR * (Ax - 1)) + 1 To MaxLine
                ST = Now
                ' A row is skipped when its column 4 and column 5 values, joined with a comma, are
                ' found in EXC_StationList.
                If EXC_StationList.Contains(Ar_EDDB(StopID, 4) & "," & Ar_EDDB(StopID, 5)) = False Then
                    ' And evaluates both sides. A row whose star index is 0 goes to the ElseIf
                    ' when Relay_UnknownStations is off.
                    If Ar_EDDB(StopID, 3) = 0 And Player.Relay_UnknownStations = True Then
                        ' Gives the straight-line distance from the current star (Ar_DBStars
                        ' columns 3 to 5) to the station's own coordinates (columns 8 to 10),
                        ' rounded to two decimals. For example, offsets of 3, 4 and 0 give 5.00.
                        If Math.Round(Math.Sqrt(((Ar_DBStars(Current.StarID, 3) - Ar_EDDB(StopID, 8)) ^ 2) + ((Ar_DBStars(Current.StarID, 4) - Ar_EDDB(StopID, 9)) ^ 2) + ((Ar_DBStars(Current.StarID, 5) - Ar_EDDB(StopID, 10)) ^ 2)) + 0.000001, 2) <= Relay_TempRadius Then
                            StationCounter += 1
                            ' StationCounter starts at 0, so hits fill indexes 1 and up. Index 0
                            ' is left free for the count. Column 3 is set to 1 when the distance
                            ' came from the station's own coordinates.
                            Ar_REF_NewStations(Ax, StationCounter, 1) = StopID
                            Ar_REF_NewStations(Ax, StationCounter, 2) = Ar_EDDB(StopID, 6)
                            Ar_REF_NewStations(Ax, StationCounter, 3) = 1
                        End If
                    ElseIf Ar_EDDB(StopID, 3) <= AzDBStars AndAlso Ar_StarDistance(Ar_EDDB(StopID, 3)) <= Relay_TempRadius Then
                        StationCounter += 1
                        Ar_REF_NewStations(Ax, StationCounter, 1) = StopID
                        Ar_REF_NewStations(Ax, StationCounter, 2) = Ar_EDDB(StopID, 6)
                        Ar_REF_NewStations(Ax, StationCounter, 3) = 0
                    End If
                End If
                ' The breaker is checked after every row. Exiting here skips the timing update and
                ' the count write below.
                If EDDB_Breaker = True Then
                    PP_Initial_BlockReady(Ax) = True
                    Exit Sub
                Else
                    EN = Now
                    ' Interlocked is used because every block adds to these shared totals at the
                    ' same time.
                    Threading.Interlocked.Add(ProcTicks, EN.Subtract(ST).Ticks)
                    Threading.Interlocked.Increment(AzProcessed)
                End If
            Next
        Catch ex As Exception
            ' An exception ends this block's scan. The hits found so far are still counted below.
            Debug_Errorlog(ex.ToString, "C32_Initial_Block" & Ax & vbNewLine & "StopID: " & StopID & vbNewLine & "EDSM_Array_Count: " & UBound(Ar_EDDB).ToString & "/" & AzEDDB & "/" & StationCounter & vbNewLine & "DistanceArray: " & UBound(Ar_StarDistance) & "/" & Ar_EDDB(StopID, 3))
        End Try
        ' Consumers read entries 1 through this count from plane Ax.
        Ar_REF_NewStations(Ax, 0, 0) = StationCounter
        ' The flag is set after the count is written, so anything that waits on it sees complete
        ' results.
        PP_Initial_BlockReady(Ax) = True
    End Sub
    Public Sub C32_Initial_Block11()
        ' Same scan as block 10, with the row range and output plane set by Ax=11.
        Dim Ax As Integer = 11
        PP_Initial_BlockReady(Ax) = False
        Dim ST As Date
        Dim EN As Date
        Dim StopID As Integer
        Dim StationCounter As Integer
        Try
            Dim MaxLine As Integer
            ' This block only takes rows up to AzEDDB when UsedCPUCores is 11.
            If UsedCPUCores = Ax Then
                MaxLine = AzEDDB
            Else
                MaxLine = BR * Ax
            End If
            For StopID = (BR * (Ax - 1)) + 1 To MaxLine
                ST = Now
                If EXC_StationList.Contains(Ar_EDDB(StopID, 4) & "," & Ar_EDDB(StopID, 5)) = False Then
                    If Ar_EDDB(StopID, 3) = 0 And Player.Relay_UnknownStations = True Then
                        If Math.Round(Math.Sqrt(((Ar_DBStars(Current.StarID, 3) - Ar_EDDB(StopID, 8)) ^ 2) + ((Ar_DBStars(Current.StarID, 4) - Ar_EDDB(StopID, 9)) ^ 2) + ((Ar_DBStars(Current.StarID, 5) - Ar_EDDB(StopID, 10)) ^ 2)) + 0.000001, 2) <= Relay_TempRadius Then
                            StationCounter += 1
                            Ar_REF_NewStations(Ax, StationCounter, 1) = StopID
                            Ar_REF_NewStations(Ax, StationCounter, 2) = Ar_EDDB(StopID, 6)
                            Ar_REF_NewStations(Ax, StationCounter, 3) = 1
                        End If
                    ElseIf Ar_EDDB(StopID, 3) <= AzDBStars AndAlso Ar_StarDistance(Ar_EDDB(StopID, 3)) <= Relay_TempRadius Then
                        StationCounter += 1
                        Ar_REF_NewStations(Ax, StationCounter, 1) = StopID
                        Ar_REF_NewStations(Ax, StationCounter, 2) = Ar_EDDB(StopID, 6)
                        Ar_REF_NewStations(Ax, StationCounter, 3) = 0
                    End If
                End If
                If EDDB_Breaker = True Then
                    PP_Initial_BlockReady(Ax) = True
                    Exit Sub
                Else
                    EN = Now
                    Threading.Interlocked.Add(ProcTicks, EN.Subtract(ST).Ticks)
                    Threading.Interlocked.Increment(AzProcessed)
                End If
            Next
        Catch ex As Exception
            Debug_Errorlog(ex.ToString, "C32_Initial_Block" & Ax & vbNewLine & "StopID: " & StopID & vbNewLine & "EDSM_Array_Count: " & UBound(Ar_EDDB).ToString & "/" & AzEDDB & "/" & StationCounter & vbNewLine & "DistanceArray: " & UBound(Ar_StarDistance) & "/" & Ar_EDDB(StopID, 3))
        End Try
        ' The hit count for block 11 goes in slot (11,0,0).
        Ar_REF_NewStations(Ax, 0, 0) = StationCounter
        PP_Initial_BlockReady(Ax) = True
    End Sub
    Public Sub C32_Initial_Block12()
        ' Same scan as block 10, with the row range and output plane set by Ax=12.
        Dim Ax As Integer = 12
        PP_Initial_BlockReady(Ax) = False
        Dim ST As Date
        Dim EN As Date
        Dim StopID As Integer
        Dim StationCounter As Integer
        Try
            Dim MaxLine As Integer
            ' This block only takes rows up to AzEDDB when UsedCPUCores is 12.
            If UsedCPUCores = Ax Then
                MaxLine = AzEDDB
            Else
                MaxLine = BR * Ax
            End If
            For StopID = (BR * (Ax - 1)) + 1 To MaxLine
                ST = Now
                If EXC_StationList.Contains(Ar_EDDB(StopID, 4) & "," & Ar_EDDB(StopID, 5)) = False Then
                    If Ar_EDDB(StopID, 3) = 0 And Player.Relay_UnknownStations = True Then
                        If Math.Round(Math.Sqrt(((Ar_DBStars(Current.StarID, 3) - Ar_EDDB(StopID, 8)) ^ 2) + ((Ar_DBStars(Current.StarID, 4) - Ar_EDDB(StopID, 9)) ^ 2) + ((Ar_DBStars(Current.StarID, 5) - Ar_EDDB(StopID, 10)) ^ 2)) + 0.000001, 2) <= Relay_TempRadius Then
                            StationCounter += 1
                            Ar_REF_NewStations(Ax, StationCounter, 1) = StopID
                            Ar_REF_NewStations(Ax, StationCounter, 2) = Ar_EDDB(StopID, 6)
                            Ar_REF_NewStations(Ax, StationCounter, 3) = 1
                        End If
                    ElseIf Ar_EDDB(StopID, 3) <= AzDBStars AndAlso Ar_StarDistance(Ar_EDDB(StopID, 3)) <= Relay_TempRadius Then
                        StationCounter += 1
                        Ar_REF_NewStations(Ax, StationCounter, 1) = StopID
                        Ar_REF_NewStations(Ax, StationCounter, 2) = Ar_EDDB(StopID, 6)
                        Ar_REF_NewStations(Ax, StationCounter, 3) = 0
                    End If
                End If
                If EDDB_Breaker = True Then
                    PP_Initial_BlockReady(Ax) = True
                    Exit Sub
                Else
                    EN = Now
                    Threading.Interlocked.Add(ProcTicks, EN.Subtract(ST).Ticks)
                    Threading.Interlocked.Increment(AzProcessed)
                End If
            Next
        Catch ex As Exception
            Debug_Errorlog(ex.ToString, "C32_Initial_Block" & Ax & vbNewLine & "StopID: " & StopID & vbNewLine & "EDSM_Array_Count: " & UBound(Ar_EDDB).ToString & "/" & AzEDDB & "/" & StationCounter & vbNewLine & "DistanceArray: " & UBound(Ar_StarDistance) & "/" & Ar_EDDB(StopID, 3))
        End Try
        ' The hit count for block 12 goes in slot (12,0,0).
        Ar_REF_NewStations(Ax, 0, 0) = StationCounter
        PP_Initial_BlockReady(Ax) = True
    End Sub
End Module
