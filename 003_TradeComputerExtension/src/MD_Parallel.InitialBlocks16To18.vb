' Three parallel workers each scan their own slice of the Ar_EDDB rows and collect the stations
' within Relay_TempRadius of the current star, skipping any whose "column 4,column 5" key is in
' EXC_StationList. Each worker's slice runs from BR × (BL − 1) + 1 to BR × BL, and the block
' numbered UsedCPUCores runs to AzEDDB instead. Matches go into the worker's own plane of
' Ar_REF_NewStations. The worker clears its PP_Initial_BlockReady flag on entry and sets it when
' done, so a coordinator can wait for every block. Progress is added to shared counters with
' Interlocked, and EDDB_Breaker stops the scan early.
Partial Module MD_Parallel
#Region "Parallel Initial Relay"


#Region "Initial MultiThread Blocks"

    Public Sub C32_Initial_Block16()
        ' BL is both this worker's block number and its index into PP_Initial_BlockReady and into
        ' the first dimension of Ar_REF_NewStations; blocks 17 and 18 differ from this one only
        ' here.
        Dim BL As Integer = 16
        ' Cleared before any work, so anything polling the flag sees this block as busy until the
        ' final line sets it again.
        PP_Initial_BlockReady(BL) = False

        Dim StartTime As Date
        Dim FinTime As Date
        Dim SearchTime As TimeSpan
        Dim I As Integer
        Dim IX As Integer
        Try
            Dim ML As Integer
            Dim City As String
            ' With BR = 64 and more than 16 cores in use, this block ends at 64 × 16 = 1024; as
            ' the last block it instead takes all remaining rows up to AzEDDB.
            If UsedCPUCores = BL Then
                ML = AzEDDB
            Else
                ML = BR * BL
            End If

            For I = ((BR * (BL - 1)) + 1) To ML '64-128-192-256   (BR * CPU)
                StartTime = Now
                ' A row is excluded only when this comma-joined key matches an entry of
                ' EXC_StationList exactly.
                City = Ar_EDDB(I, 4) & "," & Ar_EDDB(I, 5)
                If Not EXC_StationList.Contains(City) Then
                    If Ar_EDDB(I, 3) = 0 And Player.Relay_UnknownStations = True Then
                        'If SystemName/ID has been unknown to EDDN
                        If Math.Round(Math.Sqrt((Ar_DBStars(Current.StarID, 3) - Ar_EDDB(I, 8)) ^ 2 + (Ar_DBStars(Current.StarID, 4) - Ar_EDDB(I, 9)) ^ 2 + (Ar_DBStars(Current.StarID, 5) - Ar_EDDB(I, 10)) ^ 2) + 0.000001, 2) <= Relay_TempRadius Then
                            IX += 1
                            ' Result slots start at 1 and hold the source row, the system ID from
                            ' column 6, and a flag of 1 for a system matched by coordinates alone.
                            Ar_REF_NewStations(BL, IX, 1) = I
                            Ar_REF_NewStations(BL, IX, 2) = Ar_EDDB(I, 6)   'System ID
                            Ar_REF_NewStations(BL, IX, 3) = 1   'Indicates if System's unknown
                        End If
                    ElseIf Ar_EDDB(I, 3) <= AzDBStars AndAlso Ar_StarDistance(Ar_EDDB(I, 3)) <= Relay_TempRadius Then
                        'bereits bekanntes SystemenName/ID
                        IX += 1
                        ' For a known system the distance comes from the precomputed
                        ' Ar_StarDistance, indexed by column 3. Column 3 is first checked against
                        ' AzDBStars, so the lookup stays within the known star count.
                        Ar_REF_NewStations(BL, IX, 1) = I
                        Ar_REF_NewStations(BL, IX, 2) = Ar_EDDB(I, 6)   'System ID
                        Ar_REF_NewStations(BL, IX, 3) = 0   'Indicates if System's unknown
                    End If
                End If
                ' Checked after every row, so a raised EDDB_Breaker stops the worker within one
                ' row. The ready flag is set, but Exit Sub returns before the match count is
                ' stored.
                If EDDB_Breaker Then
                    PP_Initial_BlockReady(BL) = True
                    Exit Sub
                End If
                FinTime = Now
                SearchTime = FinTime.Subtract(StartTime)
                ' Interlocked keeps the tick total and the processed count consistent while all
                ' blocks add to them at once. Every row that reaches this point is counted,
                ' whether it matched or not.
                Threading.Interlocked.Add(ProcTicks, SearchTime.Ticks)
                Threading.Interlocked.Increment(AzProcessed)
            Next
        Catch ex As Exception
            ' The log records the stopping row and the array bounds, which shows whether an index
            ' ran past Ar_EDDB or Ar_StarDistance.
            Call Debug_Errorlog(ex.ToString, "C32_Initial_Block" & BL & vbNewLine & "StopID: " & I & vbNewLine & "EDSM_Array_Count: " & UBound(Ar_EDDB).ToString & "/" & AzEDDB & "/" & IX & vbNewLine & "DistanceArray: " & UBound(Ar_StarDistance) & "/" & Ar_EDDB(I, 3))
        End Try
        ' Element (BL, 0, 0) holds how many slots this block filled, so readers take slots 1
        ' through that count.
        Ar_REF_NewStations(BL, 0, 0) = IX
        ' This runs after an error as well, so a waiting coordinator is not left blocked.
        PP_Initial_BlockReady(BL) = True
    End Sub
    Public Sub C32_Initial_Block17()
        Dim BL As Integer = 17
        PP_Initial_BlockReady(BL) = False

        Dim StartTime As Date
        Dim FinTime As Date
        Dim SearchTime As TimeSpan
        Dim I As Integer
        Dim IX As Integer
        Try
            Dim ML As Integer
            Dim City As String
            If UsedCPUCores = BL Then
                ML = AzEDDB
            Else
                ML = BR * BL
            End If

            ' With BR = 64 this block covers rows 1025 to 1088, unless it is the last block and
            ' runs on to AzEDDB.
            For I = ((BR * (BL - 1)) + 1) To ML '64-128-192-256   (BR * CPU)
                StartTime = Now
                City = Ar_EDDB(I, 4) & "," & Ar_EDDB(I, 5)
                If Not EXC_StationList.Contains(City) Then
                    If Ar_EDDB(I, 3) = 0 And Player.Relay_UnknownStations = True Then
                        'If SystemName/ID has been unknown to EDDN
                        If Math.Round(Math.Sqrt((Ar_DBStars(Current.StarID, 3) - Ar_EDDB(I, 8)) ^ 2 + (Ar_DBStars(Current.StarID, 4) - Ar_EDDB(I, 9)) ^ 2 + (Ar_DBStars(Current.StarID, 5) - Ar_EDDB(I, 10)) ^ 2) + 0.000001, 2) <= Relay_TempRadius Then
                            IX += 1
                            ' Each block writes only to its own plane of Ar_REF_NewStations, so no
                            ' lock is needed between workers.
                            Ar_REF_NewStations(BL, IX, 1) = I
                            Ar_REF_NewStations(BL, IX, 2) = Ar_EDDB(I, 6)   'System ID
                            Ar_REF_NewStations(BL, IX, 3) = 1   'Indicates if System's unknown
                        End If
                    ElseIf Ar_EDDB(I, 3) <= AzDBStars AndAlso Ar_StarDistance(Ar_EDDB(I, 3)) <= Relay_TempRadius Then
                        'bereits bekanntes SystemenName/ID
                        IX += 1
                        Ar_REF_NewStations(BL, IX, 1) = I
                        Ar_REF_NewStations(BL, IX, 2) = Ar_EDDB(I, 6)   'System ID
                        Ar_REF_NewStations(BL, IX, 3) = 0   'Indicates if System's unknown
                    End If
                End If
                If EDDB_Breaker Then
                    PP_Initial_BlockReady(BL) = True
                    Exit Sub
                End If
                FinTime = Now
                SearchTime = FinTime.Subtract(StartTime)
                Threading.Interlocked.Add(ProcTicks, SearchTime.Ticks)
                Threading.Interlocked.Increment(AzProcessed)
            Next
        Catch ex As Exception
            Call Debug_Errorlog(ex.ToString, "C32_Initial_Block" & BL & vbNewLine & "StopID: " & I & vbNewLine & "EDSM_Array_Count: " & UBound(Ar_EDDB).ToString & "/" & AzEDDB & "/" & IX & vbNewLine & "DistanceArray: " & UBound(Ar_StarDistance) & "/" & Ar_EDDB(I, 3))
        End Try
        ' A block that matched nothing stores 0 here.
        Ar_REF_NewStations(BL, 0, 0) = IX
        PP_Initial_BlockReady(BL) = True
    End Sub
    Public Sub C32_Initial_Block18()
        Dim BL As Integer = 18
        PP_Initial_BlockReady(BL) = False

        Dim StartTime As Date
        Dim FinTime As Date
        Dim SearchTime As TimeSpan
        Dim I As Integer
        Dim IX As Integer
        Try
            Dim ML As Integer
            Dim City As String
            If UsedCPUCores = BL Then
                ML = AzEDDB
            Else
                ML = BR * BL
            End If

            ' With BR = 64 this block starts at 64 × 17 + 1 = 1089.
            For I = ((BR * (BL - 1)) + 1) To ML '64-128-192-256   (BR * CPU)
                StartTime = Now
                City = Ar_EDDB(I, 4) & "," & Ar_EDDB(I, 5)
                If Not EXC_StationList.Contains(City) Then
                    If Ar_EDDB(I, 3) = 0 And Player.Relay_UnknownStations = True Then
                        'If SystemName/ID has been unknown to EDDN
                        If Math.Round(Math.Sqrt((Ar_DBStars(Current.StarID, 3) - Ar_EDDB(I, 8)) ^ 2 + (Ar_DBStars(Current.StarID, 4) - Ar_EDDB(I, 9)) ^ 2 + (Ar_DBStars(Current.StarID, 5) - Ar_EDDB(I, 10)) ^ 2) + 0.000001, 2) <= Relay_TempRadius Then
                            IX += 1
                            Ar_REF_NewStations(BL, IX, 1) = I
                            Ar_REF_NewStations(BL, IX, 2) = Ar_EDDB(I, 6)   'System ID
                            Ar_REF_NewStations(BL, IX, 3) = 1   'Indicates if System's unknown
                        End If
                    ElseIf Ar_EDDB(I, 3) <= AzDBStars AndAlso Ar_StarDistance(Ar_EDDB(I, 3)) <= Relay_TempRadius Then
                        'bereits bekanntes SystemenName/ID
                        IX += 1
                        Ar_REF_NewStations(BL, IX, 1) = I
                        Ar_REF_NewStations(BL, IX, 2) = Ar_EDDB(I, 6)   'System ID
                        Ar_REF_NewStations(BL, IX, 3) = 0   'Indicates if System's unknown
                    End If
                End If
                If EDDB_Breaker Then
                    PP_Initial_BlockReady(BL) = True
                    Exit Sub
                End If
                FinTime = Now
                SearchTime = FinTime.Subtract(StartTime)
                Threading.Interlocked.Add(ProcTicks, SearchTime.Ticks)
                Threading.Interlocked.Increment(AzProcessed)
            Next
        Catch ex As Exception
            Call Debug_Errorlog(ex.ToString, "C32_Initial_Block" & BL & vbNewLine & "StopID: " & I & vbNewLine & "EDSM_Array_Count: " & UBound(Ar_EDDB).ToString & "/" & AzEDDB & "/" & IX & vbNewLine & "DistanceArray: " & UBound(Ar_StarDistance) & "/" & Ar_EDDB(I, 3))
        End Try
        ' The count is stored before the ready flag is set, so a reader that waits for the flag
        ' sees the final count.
        Ar_REF_NewStations(BL, 0, 0) = IX
        PP_Initial_BlockReady(BL) = True
    End Sub
#End Region


#End Region
End Module
