' Three identical workers, one per block number 22, 23 and 24, each scan one contiguous slice of
' the Ar_EDDB station rows. They collect stations within Relay_TempRadius of the current star into
' that block's plane of EXT_NorriVan.Ar_REF_NewStations. Each worker clears its
' PP_Initial_BlockReady flag on entry and sets it again on every exit path it reaches, including
' the EDDB_Breaker abort and the error path. EXT_NorriVan.ProcTicks and AzProcessed are shared
' across blocks and are updated only through Interlocked calls. EXT_NorriVan.BR must hold the
' slice size before any worker starts.
Partial Module MD_Parallel

    ''' <summary>
    ''' Worker for block 22; the other two differ only in the value of BV.
    ''' </summary>
    Public Sub C32_Initial_Block22()
        Dim EDDB_StartID As Integer
        Dim EDDB_StopID As Integer
        Dim TMP As String
        Dim BV As Integer = 22
        Dim TimeStamp0 As Date
        Dim TimeStamp1 As Date
        Dim TP As TimeSpan
        Dim NewStationCounter As Integer 'Counter for new stations in this block
        Dim z As Integer

        PP_Initial_BlockReady(BV) = False

        Try  'There's a slight problem with the loops - Basically we need to have a final block that comes back to max in case the loop goes over max. 
            If UsedCPUCores = BV Then
                ' If this block is the last one in use, it runs to AzEDDB so that the rows left
                ' over after dividing by BR are still scanned.
                EDDB_StopID = AzEDDB
            Else
                EDDB_StopID = EXT_NorriVan.BR * (BV)
            End If
            ' Slices are 1-based and do not overlap: with BR = 1000, block 22 covers rows 21001 to
            ' 22000.
            EDDB_StartID = EXT_NorriVan.BR * (BV - 1) + 1
            For z = EDDB_StartID To EDDB_StopID Step 1
                TimeStamp0 = Now
                TMP = Ar_EDDB(z, 4) & "," & Ar_EDDB(z, 5)
                ' Rows whose columns 4 and 5, joined with a comma, appear in the exclusion list
                ' jump straight to the timing step, so they are still counted in AzProcessed.
                If EXT_NorriVan.EXC_StationList.Contains(TMP) = True Then GoTo STEEXCskip1
                ' Star ID 0 marks a station with no star-table entry; its distance is computed
                ' from the row's own coordinates in columns 8 to 10. Plain And evaluates both
                ' sides.
                If Ar_EDDB(z, 3) = 0 And Player.Relay_UnknownStations Then
                    ' The 0.000001 nudge pushes midpoint values upward before Math.Round's
                    ' round-to-even: 12.345 becomes 12.345001 and rounds to 12.35, not 12.34.
                    If Math.Round(Math.Sqrt((((Ar_DBStars(Current.StarID, 3) - Ar_EDDB(z, 8)) ^ 2) + ((Ar_DBStars(Current.StarID, 4) - Ar_EDDB(z, 9)) ^ 2) + ((Ar_DBStars(Current.StarID, 5) - Ar_EDDB(z, 10)) ^ 2))) + 0.000001, 2) <= Relay_TempRadius Then
                        NewStationCounter += 1
                        EXT_NorriVan.Ar_REF_NewStations(BV, NewStationCounter, 1) = z
                        EXT_NorriVan.Ar_REF_NewStations(BV, NewStationCounter, 2) = Ar_EDDB(z, 6)
                        ' Flag 1 marks a match found from raw coordinates; the other branch stores
                        ' 0 for a match found through the star table.
                        EXT_NorriVan.Ar_REF_NewStations(BV, NewStationCounter, 3) = 1
                    End If
                ElseIf Ar_EDDB(z, 3) <= AzDBStars AndAlso Ar_StarDistance(Ar_EDDB(z, 3)) <= Relay_TempRadius Then
                    NewStationCounter += 1
                    EXT_NorriVan.Ar_REF_NewStations(BV, NewStationCounter, 1) = z
                    EXT_NorriVan.Ar_REF_NewStations(BV, NewStationCounter, 2) = Ar_EDDB(z, 6)
                    EXT_NorriVan.Ar_REF_NewStations(BV, NewStationCounter, 3) = 0
                End If
STEEXCskip1:
                ' On abort the worker returns without writing the count slot at (BV, 0, 0).
                If EDDB_Breaker Then
                    PP_Initial_BlockReady(BV) = True
                    Exit Sub
                End If
                TimeStamp1 = Now
                TP = TimeStamp1.Subtract(TimeStamp0)
                ' Ticks accumulate across all blocks, so the addition has to be atomic.
                Threading.Interlocked.Add(EXT_NorriVan.ProcTicks, TP.Ticks)
                Threading.Interlocked.Increment(AzProcessed)
            Next z
        Catch ex As Exception
            ' The log records the last row index and array bounds. Execution then falls through,
            ' so whatever was found before the failure is still published below.
            Debug_Errorlog(ex.ToString, "C32_Initial_Block" & BV & vbCrLf & "StopID: " & z & vbCrLf & "EDSM_Array_Count: " & UBound(Ar_EDDB).ToString & "/" & AzEDDB & "/" & NewStationCounter & vbCrLf & "DistanceArray: " & UBound(Ar_StarDistance) & "/" & Ar_EDDB(z, 3))
        End Try
        ' Slot (BV, 0, 0) holds how many entries, starting at index 1, are valid in this block's
        ' plane.
        EXT_NorriVan.Ar_REF_NewStations(BV, 0, 0) = NewStationCounter 'Track number of new stations found
        PP_Initial_BlockReady(BV) = True
    End Sub

    ''' <summary>
    ''' Worker for block 23, with the same slice arithmetic: with BR = 1000 it covers rows 22001 to
    ''' 23000.
    ''' </summary>
    Public Sub C32_Initial_Block23()
        Dim EDDB_StartID As Integer
        Dim EDDB_StopID As Integer
        Dim TMP As String
        Dim BV As Integer = 23
        Dim TimeStamp0 As Date
        Dim TimeStamp1 As Date
        Dim TP As TimeSpan
        Dim NewStationCounter As Integer 'Counter for new stations in this block
        Dim z As Integer

        PP_Initial_BlockReady(BV) = False

        Try  'There's a slight problem with the loops - Basically we need to have a final block that comes back to max in case the loop goes over max. 
            If UsedCPUCores = BV Then
                ' If 23 cores are in use, this block absorbs the remainder up to AzEDDB.
                EDDB_StopID = AzEDDB
            Else
                EDDB_StopID = EXT_NorriVan.BR * (BV)
            End If
            EDDB_StartID = EXT_NorriVan.BR * (BV - 1) + 1
            For z = EDDB_StartID To EDDB_StopID Step 1
                TimeStamp0 = Now
                TMP = Ar_EDDB(z, 4) & "," & Ar_EDDB(z, 5)
                If EXT_NorriVan.EXC_StationList.Contains(TMP) = True Then GoTo STEEXCskip1
                If Ar_EDDB(z, 3) = 0 And Player.Relay_UnknownStations Then
                    ' Straight-line distance from the current star's coordinates (Ar_DBStars
                    ' columns 3 to 5) to the station's columns 8 to 10.
                    If Math.Round(Math.Sqrt((((Ar_DBStars(Current.StarID, 3) - Ar_EDDB(z, 8)) ^ 2) + ((Ar_DBStars(Current.StarID, 4) - Ar_EDDB(z, 9)) ^ 2) + ((Ar_DBStars(Current.StarID, 5) - Ar_EDDB(z, 10)) ^ 2))) + 0.000001, 2) <= Relay_TempRadius Then
                        NewStationCounter += 1
                        EXT_NorriVan.Ar_REF_NewStations(BV, NewStationCounter, 1) = z
                        EXT_NorriVan.Ar_REF_NewStations(BV, NewStationCounter, 2) = Ar_EDDB(z, 6)
                        EXT_NorriVan.Ar_REF_NewStations(BV, NewStationCounter, 3) = 1
                    End If
                ElseIf Ar_EDDB(z, 3) <= AzDBStars AndAlso Ar_StarDistance(Ar_EDDB(z, 3)) <= Relay_TempRadius Then
                    NewStationCounter += 1
                    EXT_NorriVan.Ar_REF_NewStations(BV, NewStationCounter, 1) = z
                    EXT_NorriVan.Ar_REF_NewStations(BV, NewStationCounter, 2) = Ar_EDDB(z, 6)
                    EXT_NorriVan.Ar_REF_NewStations(BV, NewStationCounter, 3) = 0
                End If
STEEXCskip1:
                ' The breaker is tested after each row, so an abort takes effect within one row.
                If EDDB_Breaker Then
                    PP_Initial_BlockReady(BV) = True
                    Exit Sub
                End If
                TimeStamp1 = Now
                TP = TimeStamp1.Subtract(TimeStamp0)
                Threading.Interlocked.Add(EXT_NorriVan.ProcTicks, TP.Ticks)
                Threading.Interlocked.Increment(AzProcessed)
            Next z
        Catch ex As Exception
            ' Reading Ar_EDDB(z, 3) inside the handler can itself throw if z is outside the array.
            Debug_Errorlog(ex.ToString, "C32_Initial_Block" & BV & vbCrLf & "StopID: " & z & vbCrLf & "EDSM_Array_Count: " & UBound(Ar_EDDB).ToString & "/" & AzEDDB & "/" & NewStationCounter & vbCrLf & "DistanceArray: " & UBound(Ar_StarDistance) & "/" & Ar_EDDB(z, 3))
        End Try
        ' The count is written before the ready flag so that a reader seeing the flag also sees
        ' the count.
        EXT_NorriVan.Ar_REF_NewStations(BV, 0, 0) = NewStationCounter 'Track number of new stations found
        PP_Initial_BlockReady(BV) = True
    End Sub

    ''' <summary>
    ''' Worker for block 24; with BR = 1000 it covers rows 23001 to 24000 unless it is the last
    ''' block in use.
    ''' </summary>
    Public Sub C32_Initial_Block24()
        Dim EDDB_StartID As Integer
        Dim EDDB_StopID As Integer
        Dim TMP As String
        Dim BV As Integer = 24
        Dim TimeStamp0 As Date
        Dim TimeStamp1 As Date
        Dim TP As TimeSpan
        Dim NewStationCounter As Integer 'Counter for new stations in this block
        Dim z As Integer

        PP_Initial_BlockReady(BV) = False

        Try  'There's a slight problem with the loops - Basically we need to have a final block that comes back to max in case the loop goes over max. 
            If UsedCPUCores = BV Then
                ' If 24 cores are in use, this is the final block and reaches AzEDDB.
                EDDB_StopID = AzEDDB
            Else
                EDDB_StopID = EXT_NorriVan.BR * (BV)
            End If
            EDDB_StartID = EXT_NorriVan.BR * (BV - 1) + 1
            For z = EDDB_StartID To EDDB_StopID Step 1
                TimeStamp0 = Now
                TMP = Ar_EDDB(z, 4) & "," & Ar_EDDB(z, 5)
                If EXT_NorriVan.EXC_StationList.Contains(TMP) = True Then GoTo STEEXCskip1
                If Ar_EDDB(z, 3) = 0 And Player.Relay_UnknownStations Then
                    If Math.Round(Math.Sqrt((((Ar_DBStars(Current.StarID, 3) - Ar_EDDB(z, 8)) ^ 2) + ((Ar_DBStars(Current.StarID, 4) - Ar_EDDB(z, 9)) ^ 2) + ((Ar_DBStars(Current.StarID, 5) - Ar_EDDB(z, 10)) ^ 2))) + 0.000001, 2) <= Relay_TempRadius Then
                        NewStationCounter += 1
                        EXT_NorriVan.Ar_REF_NewStations(BV, NewStationCounter, 1) = z
                        EXT_NorriVan.Ar_REF_NewStations(BV, NewStationCounter, 2) = Ar_EDDB(z, 6)
                        ' Column 2 of each entry copies Ar_EDDB column 6 of the matched row, and
                        ' column 1 keeps the row index for later lookup.
                        EXT_NorriVan.Ar_REF_NewStations(BV, NewStationCounter, 3) = 1
                    End If
                ElseIf Ar_EDDB(z, 3) <= AzDBStars AndAlso Ar_StarDistance(Ar_EDDB(z, 3)) <= Relay_TempRadius Then
                    NewStationCounter += 1
                    EXT_NorriVan.Ar_REF_NewStations(BV, NewStationCounter, 1) = z
                    EXT_NorriVan.Ar_REF_NewStations(BV, NewStationCounter, 2) = Ar_EDDB(z, 6)
                    EXT_NorriVan.Ar_REF_NewStations(BV, NewStationCounter, 3) = 0
                End If
STEEXCskip1:
                If EDDB_Breaker Then
                    PP_Initial_BlockReady(BV) = True
                    Exit Sub
                End If
                TimeStamp1 = Now
                TP = TimeStamp1.Subtract(TimeStamp0)
                Threading.Interlocked.Add(EXT_NorriVan.ProcTicks, TP.Ticks)
                ' AzProcessed rises once per row scanned, whether matched, excluded or not.
                Threading.Interlocked.Increment(AzProcessed)
            Next z
        Catch ex As Exception
            Debug_Errorlog(ex.ToString, "C32_Initial_Block" & BV & vbCrLf & "StopID: " & z & vbCrLf & "EDSM_Array_Count: " & UBound(Ar_EDDB).ToString & "/" & AzEDDB & "/" & NewStationCounter & vbCrLf & "DistanceArray: " & UBound(Ar_StarDistance) & "/" & Ar_EDDB(z, 3))
        End Try
        ' A block that found nothing still writes 0 here.
        EXT_NorriVan.Ar_REF_NewStations(BV, 0, 0) = NewStationCounter 'Track number of new stations found
        ' Set last, after the results, on the normal and error paths alike.
        PP_Initial_BlockReady(BV) = True
    End Sub

End Module
