''' <summary>
''' Three worker routines, one per thread number 7, 8 and 9, each scan their own contiguous slice of
''' the station table Ar_EDDB and pick out stations whose star lies within Relay_TempRadius of the
''' current star. Hits go into that thread's own plane of Ar_REF_NewStations, so the threads never
''' write the same result cells. The shared counters ProcTicks and AzProcessed are updated with
''' Interlocked calls. Completion is signalled by setting PP_Initial_BlockReady for the thread
''' number, and a set EDDB_Breaker makes a worker stop early.
''' </summary>
Module MD_Parallel

    Public Sub C32_Initial_Block7()
        Dim ActiveThread As Integer
        Dim AzStart As Date
        Dim AzEnd As Date
        Dim Tmp_NetTicks As TimeSpan
        Dim FromSys As Integer
        Dim f As Integer

        ' The thread number picks both the row slice of Ar_EDDB and the plane of
        ' Ar_REF_NewStations this routine owns.
        ActiveThread = 7
        ' Cleared before scanning so anything polling this flag waits until the slice is finished.
        PP_Initial_BlockReady(ActiveThread) = False
        Try
            Dim StopID As Integer
            ' The slice runs from BR*(n-1)+1 to BR*n, for example rows 6001 to 7000 when BR is
            ' 1000. When this is the last used core, the end is AzEDDB instead, so rows left over
            ' after dividing by BR are still covered.
            If UsedCPUCores = ActiveThread Then StopID = AzEDDB Else StopID = BR * ActiveThread
            For FromSys = BR * (ActiveThread - 1) + 1 To StopID
                AzStart = Now
                Dim Tmp_SID As String = Ar_EDDB(FromSys, 4) & "," & Ar_EDDB(FromSys, 5)
                ' Rows whose column 4 and 5 key is in the exclusion list skip selection, but they
                ' still count toward the timing and progress totals below.
                If EXC_StationList.Contains(Tmp_SID) = True Then GoTo SkipStation
                ' A star index of 0 with the unknown-stations option on measures straight-line
                ' distance from coordinates. Any other row, including index 0 with the option off,
                ' uses the precomputed Ar_StarDistance entry.
                If Ar_EDDB(FromSys, 3) = 0 And Player.Relay_UnknownStations = True Then
                    ' Euclidean distance from the current star's columns 3 to 5 to the station's
                    ' columns 8 to 10, rounded to two places. For example, deltas of 3, 4 and 0
                    ' give sqrt(25)=5, plus 0.000001, which rounds to 5.00.
                    If Math.Round(((Math.Sqrt(Math.Pow(Ar_DBStars(Current.StarID, 3) - Ar_EDDB(FromSys, 8), 2) + Math.Pow(Ar_DBStars(Current.StarID, 4) - Ar_EDDB(FromSys, 9), 2) + Math.Pow(Ar_DBStars(Current.StarID, 5) - Ar_EDDB(FromSys, 10), 2)) + 0.000001)), 2) <= Relay_TempRadius Then
                        f += 1
                        ' Result slots are 1 for the source row, 2 for the column 6 value, and 3
                        ' for whether distance came from coordinates (1) or the lookup (0). f
                        ' starts at 1, so index 0 stays free for the count.
                        Ar_REF_NewStations(ActiveThread, f, 1) = FromSys
                        Ar_REF_NewStations(ActiveThread, f, 2) = Ar_EDDB(FromSys, 6)
                        Ar_REF_NewStations(ActiveThread, f, 3) = 1
                    End If
                Else
                    ' AndAlso keeps star indexes above AzDBStars from reaching the Ar_StarDistance
                    ' lookup.
                    If Ar_EDDB(FromSys, 3) <= AzDBStars AndAlso Ar_StarDistance(Ar_EDDB(FromSys, 3)) <= Relay_TempRadius Then
                        f += 1
                        Ar_REF_NewStations(ActiveThread, f, 1) = FromSys
                        Ar_REF_NewStations(ActiveThread, f, 2) = Ar_EDDB(FromSys, 6)
                        Ar_REF_NewStations(ActiveThread, f, 3) = 0
                    End If
                End If
SkipStation:
                ' On an early stop the ready flag is still raised, but the count at index 0,0 is
                ' not written on this path.
                If EDDB_Breaker = True Then PP_Initial_BlockReady(ActiveThread) = True : Exit Sub
                AzEnd = Now
                Tmp_NetTicks = AzEnd.Subtract(AzStart)
                ' Per-row elapsed time and the processed count are summed across all workers, so
                ' they use atomic adds.
                Threading.Interlocked.Add(ProcTicks, Tmp_NetTicks.Ticks)
                Threading.Interlocked.Increment(AzProcessed)
            Next FromSys
        Catch ex As Exception
            ' The log records the row reached and the array bounds. Execution then continues, so
            ' hits found before the failure are still published.
            Debug_Errorlog(ex.ToString, "C32_Initial_Block" & ActiveThread & vbNewLine & "StopID: " & FromSys & vbNewLine & "EDSM_Array_Count: " & UBound(Ar_EDDB, 1).ToString & "/" & AzEDDB & "/" & f & vbNewLine & "DistanceArray: " & UBound(Ar_StarDistance) & "/" & Ar_EDDB(FromSys, 3))
        End Try
        ' The number of hits is stored at index 0,0 of this thread's plane for whoever reads the
        ' results.
        Ar_REF_NewStations(ActiveThread, 0, 0) = f
        PP_Initial_BlockReady(ActiveThread) = True
    End Sub


#Region "C32_Initial_Block 8"
    Public Sub C32_Initial_Block8()
        Dim ActiveThread As Integer
        Dim AzStart As Date
        Dim AzEnd As Date
        Dim Tmp_NetTicks As TimeSpan
        Dim FromSys As Integer
        Dim f As Integer

        ' Same scan as thread 7, covering rows BR*7+1 to BR*8, for example 7001 to 8000 when BR is
        ' 1000.
        ActiveThread = 8
        PP_Initial_BlockReady(ActiveThread) = False
        Try
            Dim StopID As Integer
            ' Only the worker whose number equals UsedCPUCores extends to AzEDDB, so for that
            ' worker the final slice can be longer than BR.
            If UsedCPUCores = ActiveThread Then StopID = AzEDDB Else StopID = BR * ActiveThread
            For FromSys = BR * (ActiveThread - 1) + 1 To StopID
                AzStart = Now
                Dim Tmp_SID As String = Ar_EDDB(FromSys, 4) & "," & Ar_EDDB(FromSys, 5)
                If EXC_StationList.Contains(Tmp_SID) = True Then GoTo SkipStation
                If Ar_EDDB(FromSys, 3) = 0 And Player.Relay_UnknownStations = True Then
                    If Math.Round(((Math.Sqrt(Math.Pow(Ar_DBStars(Current.StarID, 3) - Ar_EDDB(FromSys, 8), 2) + Math.Pow(Ar_DBStars(Current.StarID, 4) - Ar_EDDB(FromSys, 9), 2) + Math.Pow(Ar_DBStars(Current.StarID, 5) - Ar_EDDB(FromSys, 10), 2)) + 0.000001)), 2) <= Relay_TempRadius Then
                        f += 1
                        Ar_REF_NewStations(ActiveThread, f, 1) = FromSys
                        Ar_REF_NewStations(ActiveThread, f, 2) = Ar_EDDB(FromSys, 6)
                        Ar_REF_NewStations(ActiveThread, f, 3) = 1
                    End If
                Else
                    If Ar_EDDB(FromSys, 3) <= AzDBStars AndAlso Ar_StarDistance(Ar_EDDB(FromSys, 3)) <= Relay_TempRadius Then
                        f += 1
                        Ar_REF_NewStations(ActiveThread, f, 1) = FromSys
                        Ar_REF_NewStations(ActiveThread, f, 2) = Ar_EDDB(FromSys, 6)
                        Ar_REF_NewStations(ActiveThread, f, 3) = 0
                    End If
                End If
SkipStation:
                If EDDB_Breaker = True Then PP_Initial_BlockReady(ActiveThread) = True : Exit Sub
                AzEnd = Now
                Tmp_NetTicks = AzEnd.Subtract(AzStart)
                Threading.Interlocked.Add(ProcTicks, Tmp_NetTicks.Ticks)
                Threading.Interlocked.Increment(AzProcessed)
            Next FromSys
        Catch ex As Exception
            Debug_Errorlog(ex.ToString, "C32_Initial_Block" & ActiveThread & vbNewLine & "StopID: " & FromSys & vbNewLine & "EDSM_Array_Count: " & UBound(Ar_EDDB, 1).ToString & "/" & AzEDDB & "/" & f & vbNewLine & "DistanceArray: " & UBound(Ar_StarDistance) & "/" & Ar_EDDB(FromSys, 3))
        End Try
        ' Written after the loop, whether it finished normally or ended in the Catch block.
        Ar_REF_NewStations(ActiveThread, 0, 0) = f
        PP_Initial_BlockReady(ActiveThread) = True
    End Sub
#End Region

    '=======================================================================================================================================================================================
    Public Sub C32_Initial_Block9()
        Dim ActiveThread As Integer
        Dim AzStart As Date
        Dim AzEnd As Date
        Dim Tmp_NetTicks As TimeSpan
        Dim FromSys As Integer
        Dim f As Integer

        ' Thread 9 covers rows from BR*8+1 onward and is the highest-numbered worker shown here.
        ActiveThread = 9
        PP_Initial_BlockReady(ActiveThread) = False
        Try
            Dim StopID As Integer
            If UsedCPUCores = ActiveThread Then StopID = AzEDDB Else StopID = BR * ActiveThread
            For FromSys = BR * (ActiveThread - 1) + 1 To StopID
                AzStart = Now
                Dim Tmp_SID As String = Ar_EDDB(FromSys, 4) & "," & Ar_EDDB(FromSys, 5)
                If EXC_StationList.Contains(Tmp_SID) = True Then GoTo SkipStation
                If Ar_EDDB(FromSys, 3) = 0 And Player.Relay_UnknownStations = True Then
                    If Math.Round(((Math.Sqrt(Math.Pow(Ar_DBStars(Current.StarID, 3) - Ar_EDDB(FromSys, 8), 2) + Math.Pow(Ar_DBStars(Current.StarID, 4) - Ar_EDDB(FromSys, 9), 2) + Math.Pow(Ar_DBStars(Current.StarID, 5) - Ar_EDDB(FromSys, 10), 2)) + 0.000001)), 2) <= Relay_TempRadius Then
                        f += 1
                        Ar_REF_NewStations(ActiveThread, f, 1) = FromSys
                        Ar_REF_NewStations(ActiveThread, f, 2) = Ar_EDDB(FromSys, 6)
                        Ar_REF_NewStations(ActiveThread, f, 3) = 1
                    End If
                Else
                    If Ar_EDDB(FromSys, 3) <= AzDBStars AndAlso Ar_StarDistance(Ar_EDDB(FromSys, 3)) <= Relay_TempRadius Then
                        f += 1
                        Ar_REF_NewStations(ActiveThread, f, 1) = FromSys
                        Ar_REF_NewStations(ActiveThread, f, 2) = Ar_EDDB(FromSys, 6)
                        Ar_REF_NewStations(ActiveThread, f, 3) = 0
                    End If
                End If
SkipStation:
                ' Checked once per row, so a stop request takes effect after the current row at
                ' most.
                If EDDB_Breaker = True Then PP_Initial_BlockReady(ActiveThread) = True : Exit Sub
                AzEnd = Now
                Tmp_NetTicks = AzEnd.Subtract(AzStart)
                Threading.Interlocked.Add(ProcTicks, Tmp_NetTicks.Ticks)
                Threading.Interlocked.Increment(AzProcessed)
            Next FromSys
        Catch ex As Exception
            Debug_Errorlog(ex.ToString, "C32_Initial_Block" & ActiveThread & vbNewLine & "StopID: " & FromSys & vbNewLine & "EDSM_Array_Count: " & UBound(Ar_EDDB, 1).ToString & "/" & AzEDDB & "/" & f & vbNewLine & "DistanceArray: " & UBound(Ar_StarDistance) & "/" & Ar_EDDB(FromSys, 3))
        End Try
        Ar_REF_NewStations(ActiveThread, 0, 0) = f
        ' Set last, after the count, so a reader that waits for this flag also sees the count.
        PP_Initial_BlockReady(ActiveThread) = True
    End Sub

End Module
