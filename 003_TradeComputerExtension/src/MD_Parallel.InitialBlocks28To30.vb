' Three identical workers each scan a fixed slice of the shared Ar_EDDB table and collect the
' entries that lie within Relay_TempRadius of the current star, skipping names listed in
' EXC_StationList. Each block writes only into its own plane of Ar_REF_NewStations, chosen by its
' Collector number, and stores its hit count at row 0. Shared progress totals are updated with
' Interlocked. PP_Initial_BlockReady(Collector) is cleared on entry and set again on every exit
' path.
Partial Module MD_Parallel
    'Parallel_Function Block28
    Public Sub C32_Initial_Block28()
        ' Collector picks both the Ar_EDDB slice and the Ar_REF_NewStations plane, and it is the
        ' only value that differs between the blocks.
        Const Collector As Integer = 28
        PP_Initial_BlockReady(Collector) = False
        Dim PP_StartTime As Date
        Dim PP_StopTime As Date
        Dim PP_StopID As Integer
        Dim PP_TestID As Integer
        Dim Z1_REF As Integer
        Try
            ' The block whose number equals UsedCPUCores runs to AzEDDB, so it also takes any
            ' entries left over after the whole BR-sized slices.
            If UsedCPUCores = Collector Then PP_StopID = AzEDDB Else PP_StopID = (BR * Collector)
            ' With BR = 1000 this covers entries 27001 to 28000, and block 27 ends at 27000, so
            ' the slices meet without overlap.
            For PP_TestID = (BR * (Collector - 1)) + 1 To PP_StopID
                PP_StartTime = Now
                ' The key joins columns 4 and 5 with a comma, so EXC_StationList must hold names
                ' in that same form.
                Dim PP_CheckName As String = Ar_EDDB(PP_TestID, 4) & "," & Ar_EDDB(PP_TestID, 5)
                If Not EXC_StationList.Contains(PP_CheckName) Then
                    If Ar_EDDB(PP_TestID, 3) = 0 And Player.Relay_UnknownStations Then
                        ' This is the straight-line distance from the current star (Ar_DBStars
                        ' columns 3 to 5) to the entry's own coordinates (columns 8 to 10). Adding
                        ' 0.000001 before rounding to two places turns 12.345 into 12.35 instead
                        ' of leaving it to Math.Round's default to-even rule.
                        If Math.Round(Math.Sqrt(Math.Pow(Ar_DBStars(Current.StarID, 3) - Ar_EDDB(PP_TestID, 8), 2) + Math.Pow(Ar_DBStars(Current.StarID, 4) - Ar_EDDB(PP_TestID, 9), 2) + Math.Pow(Ar_DBStars(Current.StarID, 5) - Ar_EDDB(PP_TestID, 10), 2)) + 0.000001, 2) <= Relay_TempRadius Then
                            ' A hit stores the Ar_EDDB index, column 6 and a flag, which is 1 for
                            ' a computed distance and 0 in the lookup branch. Z1_REF is raised
                            ' first, so hits start at row 1.
                            Z1_REF += 1 : Ar_REF_NewStations(Collector, Z1_REF, 1) = PP_TestID : Ar_REF_NewStations(Collector, Z1_REF, 2) = Ar_EDDB(PP_TestID, 6) : Ar_REF_NewStations(Collector, Z1_REF, 3) = 1
                        End If
                    ElseIf Ar_EDDB(PP_TestID, 3) <= AzDBStars Then
                        ' A star index up to AzDBStars reuses the precomputed Ar_StarDistance
                        ' value. An index of 0 lands here when Player.Relay_UnknownStations is
                        ' off, and indices above AzDBStars are skipped.
                        If Ar_StarDistance(Ar_EDDB(PP_TestID, 3)) <= Relay_TempRadius Then
                            Z1_REF += 1 : Ar_REF_NewStations(Collector, Z1_REF, 1) = PP_TestID : Ar_REF_NewStations(Collector, Z1_REF, 2) = Ar_EDDB(PP_TestID, 6) : Ar_REF_NewStations(Collector, Z1_REF, 3) = 0
                        End If
                    End If
                End If
                ' On a break the ready flag is still set, but row 0 keeps whatever count it
                ' already held.
                If EDDB_Breaker Then PP_Initial_BlockReady(Collector) = True : Exit Sub
                ' Both totals are shared by every block, so they are added atomically.
                PP_StopTime = Now : Threading.Interlocked.Add(ProcTicks, PP_StopTime.Subtract(PP_StartTime).Ticks) : Threading.Interlocked.Increment(AzProcessed)
            Next
        Catch ex As Exception : Debug_Errorlog(ex.ToString, "C32_Initial_Block" & Collector & vbNewLine & "StopID: " & PP_TestID & vbNewLine & "EDSM_Array_Count: " & UBound(Ar_EDDB).ToString & "/" & AzEDDB & "/" & Z1_REF & vbNewLine & "DistanceArray: " & UBound(Ar_StarDistance) & "/" & Ar_EDDB(PP_TestID, 3))
        End Try
        ' The count is written even after a caught exception, so it covers only the hits found
        ' before the failure.
        Ar_REF_NewStations(Collector, 0, 0) = Z1_REF
        ' The flag is set after the count, so a reader that sees true also sees the final count.
        PP_Initial_BlockReady(Collector) = True
    End Sub
    'Parallel_Function Block29
    Public Sub C32_Initial_Block29()
        Const Collector As Integer = 29
        PP_Initial_BlockReady(Collector) = False
        Dim PP_StartTime As Date
        Dim PP_StopTime As Date
        Dim PP_StopID As Integer
        Dim PP_TestID As Integer
        Dim Z1_REF As Integer
        Try
            If UsedCPUCores = Collector Then PP_StopID = AzEDDB Else PP_StopID = (BR * Collector)
            ' Block 29 starts at BR * 28 + 1, just after block 28's last entry.
            For PP_TestID = (BR * (Collector - 1)) + 1 To PP_StopID
                PP_StartTime = Now
                Dim PP_CheckName As String = Ar_EDDB(PP_TestID, 4) & "," & Ar_EDDB(PP_TestID, 5)
                If Not EXC_StationList.Contains(PP_CheckName) Then
                    If Ar_EDDB(PP_TestID, 3) = 0 And Player.Relay_UnknownStations Then
                        If Math.Round(Math.Sqrt(Math.Pow(Ar_DBStars(Current.StarID, 3) - Ar_EDDB(PP_TestID, 8), 2) + Math.Pow(Ar_DBStars(Current.StarID, 4) - Ar_EDDB(PP_TestID, 9), 2) + Math.Pow(Ar_DBStars(Current.StarID, 5) - Ar_EDDB(PP_TestID, 10), 2)) + 0.000001, 2) <= Relay_TempRadius Then
                            Z1_REF += 1 : Ar_REF_NewStations(Collector, Z1_REF, 1) = PP_TestID : Ar_REF_NewStations(Collector, Z1_REF, 2) = Ar_EDDB(PP_TestID, 6) : Ar_REF_NewStations(Collector, Z1_REF, 3) = 1
                        End If
                    ElseIf Ar_EDDB(PP_TestID, 3) <= AzDBStars Then
                        If Ar_StarDistance(Ar_EDDB(PP_TestID, 3)) <= Relay_TempRadius Then
                            Z1_REF += 1 : Ar_REF_NewStations(Collector, Z1_REF, 1) = PP_TestID : Ar_REF_NewStations(Collector, Z1_REF, 2) = Ar_EDDB(PP_TestID, 6) : Ar_REF_NewStations(Collector, Z1_REF, 3) = 0
                        End If
                    End If
                End If
                If EDDB_Breaker Then PP_Initial_BlockReady(Collector) = True : Exit Sub
                PP_StopTime = Now : Threading.Interlocked.Add(ProcTicks, PP_StopTime.Subtract(PP_StartTime).Ticks) : Threading.Interlocked.Increment(AzProcessed)
            Next
        Catch ex As Exception : Debug_Errorlog(ex.ToString, "C32_Initial_Block" & Collector & vbNewLine & "StopID: " & PP_TestID & vbNewLine & "EDSM_Array_Count: " & UBound(Ar_EDDB).ToString & "/" & AzEDDB & "/" & Z1_REF & vbNewLine & "DistanceArray: " & UBound(Ar_StarDistance) & "/" & Ar_EDDB(PP_TestID, 3))
        End Try
        Ar_REF_NewStations(Collector, 0, 0) = Z1_REF
        PP_Initial_BlockReady(Collector) = True
    End Sub
    'Parallel_Function Block30
    Public Sub C32_Initial_Block30()
        Const Collector As Integer = 30
        PP_Initial_BlockReady(Collector) = False
        Dim PP_StartTime As Date
        Dim PP_StopTime As Date
        Dim PP_StopID As Integer
        Dim PP_TestID As Integer
        Dim Z1_REF As Integer
        Try
            If UsedCPUCores = Collector Then PP_StopID = AzEDDB Else PP_StopID = (BR * Collector)
            For PP_TestID = (BR * (Collector - 1)) + 1 To PP_StopID
                PP_StartTime = Now
                Dim PP_CheckName As String = Ar_EDDB(PP_TestID, 4) & "," & Ar_EDDB(PP_TestID, 5)
                ' Only the entries not listed in EXC_StationList go on to the distance tests.
                If Not EXC_StationList.Contains(PP_CheckName) Then
                    If Ar_EDDB(PP_TestID, 3) = 0 And Player.Relay_UnknownStations Then
                        If Math.Round(Math.Sqrt(Math.Pow(Ar_DBStars(Current.StarID, 3) - Ar_EDDB(PP_TestID, 8), 2) + Math.Pow(Ar_DBStars(Current.StarID, 4) - Ar_EDDB(PP_TestID, 9), 2) + Math.Pow(Ar_DBStars(Current.StarID, 5) - Ar_EDDB(PP_TestID, 10), 2)) + 0.000001, 2) <= Relay_TempRadius Then
                            Z1_REF += 1 : Ar_REF_NewStations(Collector, Z1_REF, 1) = PP_TestID : Ar_REF_NewStations(Collector, Z1_REF, 2) = Ar_EDDB(PP_TestID, 6) : Ar_REF_NewStations(Collector, Z1_REF, 3) = 1
                        End If
                    ElseIf Ar_EDDB(PP_TestID, 3) <= AzDBStars Then
                        If Ar_StarDistance(Ar_EDDB(PP_TestID, 3)) <= Relay_TempRadius Then
                            Z1_REF += 1 : Ar_REF_NewStations(Collector, Z1_REF, 1) = PP_TestID : Ar_REF_NewStations(Collector, Z1_REF, 2) = Ar_EDDB(PP_TestID, 6) : Ar_REF_NewStations(Collector, Z1_REF, 3) = 0
                        End If
                    End If
                End If
                If EDDB_Breaker Then PP_Initial_BlockReady(Collector) = True : Exit Sub
                PP_StopTime = Now : Threading.Interlocked.Add(ProcTicks, PP_StopTime.Subtract(PP_StartTime).Ticks) : Threading.Interlocked.Increment(AzProcessed)
            Next
        Catch ex As Exception : Debug_Errorlog(ex.ToString, "C32_Initial_Block" & Collector & vbNewLine & "StopID: " & PP_TestID & vbNewLine & "EDSM_Array_Count: " & UBound(Ar_EDDB).ToString & "/" & AzEDDB & "/" & Z1_REF & vbNewLine & "DistanceArray: " & UBound(Ar_StarDistance) & "/" & Ar_EDDB(PP_TestID, 3))
        End Try
        Ar_REF_NewStations(Collector, 0, 0) = Z1_REF
        ' The flag is set even when the loop ended through an exception, so this block never
        ' returns with it still false.
        PP_Initial_BlockReady(Collector) = True
    End Sub

End Module
