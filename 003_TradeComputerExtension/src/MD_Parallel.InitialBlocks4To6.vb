' Splits the station table Ar_EDDB into fixed-size slices and filters slices four, five and six,
' each in its own routine, for stations that lie within Relay_TempRadius of the current star. Each
' routine scans rows BR*(n-1)+1 to BR*n, or to AzEDDB when it is the last core in use, and skips
' names found in EXC_StationList. It writes its hits into its own plane n of Ar_REF_NewStations
' and stores the hit count at (n,0,0). Several blocks update ProcTicks and AzProcessed at the same
' time, so both are changed through Interlocked. PP_Initial_BlockReady(n) is cleared on entry and
' set on every exit path, including EDDB_Breaker stops and caught errors.
Option Explicit On



Partial Module MD_Parallel

#Region "COORD_FILTER_Init"
    ''' <summary>
    ''' Filters slice four of Ar_EDDB. ii counts hits and starts at zero, so the first hit lands in
    ''' row 1 and row 0 stays free for the count.
    ''' </summary>
    Public Sub C32_Initial_Block4()
        Dim CycID As Integer = 4
        PP_Initial_BlockReady(CycID) = False
        Dim CycStart, CycEnd As Date
        Dim i, ii As Integer
        Try

            Dim MaX As Integer

            ' When four cores are used this is the final slice, so it runs to AzEDDB and picks up
            ' the remainder. Otherwise, with BR = 1000, it covers rows 3001 to 4000.
            If UsedCPUCores = CycID Then
                MaX = AzEDDB
            Else
                MaX = EXT_NorriVan.BR * CycID
            End If

            For i = EXT_NorriVan.BR * (CycID - 1) + 1 To MaX
                CycStart = Now
                ' Columns 4 and 5, joined with a comma, form the key looked up in the exclusion
                ' list.
                Dim tName As String = Ar_EDDB(i, 4) & "," & Ar_EDDB(i, 5)
                If Not EXT_NorriVan.EXC_StationList.Contains(tName) Then
                    ' A star index of zero in column 3 takes the direct distance path only when
                    ' Player.Relay_UnknownStations is set. Otherwise zero falls to the ElseIf and
                    ' uses entry 0 of Ar_StarDistance.
                    If Ar_EDDB(i, 3) = 0 And Player.Relay_UnknownStations Then
                        ' Straight-line distance from the current star (Ar_DBStars columns 3 to 5)
                        ' to the station's own coordinates (Ar_EDDB columns 8 to 10), rounded to
                        ' two places. The added 0.000001 pushes exact halves up, so 2.125 becomes
                        ' 2.13 instead of the 2.12 that Math.Round's default to-even mode gives.
                        ' For example, a star at (0,0,0) and a station at (3,4,0) give 5.00, which
                        ' is a hit for radius 5.
                        If Math.Round(Math.Sqrt(CDbl(Ar_DBStars(Current.StarID, 3) - Ar_EDDB(i, 8)) ^ 2 + CDbl(Ar_DBStars(Current.StarID, 4) - Ar_EDDB(i, 9)) ^ 2 + CDbl(Ar_DBStars(Current.StarID, 5) - Ar_EDDB(i, 10)) ^ 2) + 0.000001, 2) <= Relay_TempRadius Then
                            ' Each hit row holds the Ar_EDDB row index, the station ID, and a
                            ' flag: 1 for a distance computed here, 0 for one read from
                            ' Ar_StarDistance.
                            ii += 1
                            'HIT
                            EXT_NorriVan.Ar_REF_NewStations(CycID, ii, 1) = i
                            EXT_NorriVan.Ar_REF_NewStations(CycID, ii, 2) = Ar_EDDB(i, 6) 'EDDB StationID
                            EXT_NorriVan.Ar_REF_NewStations(CycID, ii, 3) = 1
                        End If 'ON DISTANCE
                    ElseIf Ar_EDDB(i, 3) <= AzDBStars Then
                                                    ' Stars in the database use the precomputed distance
                                                    ' for their star index. The ElseIf bound keeps
                                                    ' indexes above AzDBStars out of Ar_StarDistance.
                                                    If Ar_StarDistance(Ar_EDDB(i, 3)) <= Relay_TempRadius Then
                                                        ii += 1
                                                        'HIT
                                                        EXT_NorriVan.Ar_REF_NewStations(CycID, ii, 1) = i
                                                        EXT_NorriVan.Ar_REF_NewStations(CycID, ii, 2) = Ar_EDDB(i, 6) 'EDDB StationID
                                                        EXT_NorriVan.Ar_REF_NewStations(CycID, ii, 3) = 0
                                                    End If 'ON DISTANCE
                    End If
                End If
                ' The breaker is checked after each row. A stop returns with the ready flag set
                ' but without storing ii in slot (4,0,0).
                If EDDB_Breaker Then
                    PP_Initial_BlockReady(CycID) = True
                    Exit Sub
                End If

                CycEnd = Now
                Dim DTM As TimeSpan = CycEnd.Subtract(CycStart)
                ' Per-row elapsed ticks and the processed count are shared by all blocks, hence
                ' the atomic updates.
                Threading.Interlocked.Add(EXT_NorriVan.ProcTicks, DTM.Ticks)
                Threading.Interlocked.Increment(AzProcessed)
            Next

        Catch ex As Exception
            ' Logs the row reached, the array bounds and the hit count so far. After the log,
            ' execution continues, so the count and ready flag below are still written.
            Debug_Errorlog(ex.ToString, "C32_Initial_Block" & CycID & vbCrLf &
                           "StopID: " & i & vbCrLf &
                           "EDSM_Array_Count: " & UBound(Ar_EDDB).ToString & "/" &
                           AzEDDB & "/" & ii & vbCrLf &
                           "DistanceArray: " & UBound(Ar_StarDistance) & "/" & Ar_EDDB(i, 3))
        End Try
        ' Hits occupy rows 1 to this count of plane four.
        EXT_NorriVan.Ar_REF_NewStations(CycID, 0, 0) = ii
        PP_Initial_BlockReady(CycID) = True
    End Sub
    ''' <summary>
    ''' Applies the same filter as block four to slice five, writing into plane five of
    ''' Ar_REF_NewStations.
    ''' </summary>
    Public Sub C32_Initial_Block5()
        Dim CycID As Integer = 5
        PP_Initial_BlockReady(CycID) = False
        Dim CycStart, CycEnd As Date
        Dim i, ii As Integer
        Try

            Dim MaX As Integer

            ' With BR = 1000 this slice spans rows 4001 to 5000, or 4001 to AzEDDB when five cores
            ' are in use.
            If UsedCPUCores = CycID Then
                MaX = AzEDDB
            Else
                MaX = EXT_NorriVan.BR * CycID
            End If

            For i = EXT_NorriVan.BR * (CycID - 1) + 1 To MaX
                CycStart = Now
                Dim tName As String = Ar_EDDB(i, 4) & "," & Ar_EDDB(i, 5)
                If Not EXT_NorriVan.EXC_StationList.Contains(tName) Then
                    If Ar_EDDB(i, 3) = 0 And Player.Relay_UnknownStations Then
                        ' For example, a distance stored as about 4.995 becomes roughly 4.995001
                        ' after the nudge, rounds to 5.00, and still passes a radius of 5.
                        If Math.Round(Math.Sqrt(CDbl(Ar_DBStars(Current.StarID, 3) - Ar_EDDB(i, 8)) ^ 2 + CDbl(Ar_DBStars(Current.StarID, 4) - Ar_EDDB(i, 9)) ^ 2 + CDbl(Ar_DBStars(Current.StarID, 5) - Ar_EDDB(i, 10)) ^ 2) + 0.000001, 2) <= Relay_TempRadius Then
                            ii += 1
                            'HIT
                            EXT_NorriVan.Ar_REF_NewStations(CycID, ii, 1) = i
                            EXT_NorriVan.Ar_REF_NewStations(CycID, ii, 2) = Ar_EDDB(i, 6) 'EDDB StationID
                            EXT_NorriVan.Ar_REF_NewStations(CycID, ii, 3) = 1
                        End If 'ON DISTANCE
                    ElseIf Ar_EDDB(i, 3) <= AzDBStars Then
                                                    If Ar_StarDistance(Ar_EDDB(i, 3)) <= Relay_TempRadius Then
                                                        ii += 1
                                                        'HIT
                                                        EXT_NorriVan.Ar_REF_NewStations(CycID, ii, 1) = i
                                                        EXT_NorriVan.Ar_REF_NewStations(CycID, ii, 2) = Ar_EDDB(i, 6) 'EDDB StationID
                                                        EXT_NorriVan.Ar_REF_NewStations(CycID, ii, 3) = 0
                                                    End If 'ON DISTANCE
                    End If
                End If
                ' Stopping here leaves slot (5,0,0) unwritten by this run.
                If EDDB_Breaker Then
                    PP_Initial_BlockReady(CycID) = True
                    Exit Sub
                End If

                CycEnd = Now
                Dim DTM As TimeSpan = CycEnd.Subtract(CycStart)
                Threading.Interlocked.Add(EXT_NorriVan.ProcTicks, DTM.Ticks)
                Threading.Interlocked.Increment(AzProcessed)
            Next

        Catch ex As Exception
            Debug_Errorlog(ex.ToString, "C32_Initial_Block" & CycID & vbCrLf &
                           "StopID: " & i & vbCrLf &
                           "EDSM_Array_Count: " & UBound(Ar_EDDB).ToString & "/" &
                           AzEDDB & "/" & ii & vbCrLf &
                           "DistanceArray: " & UBound(Ar_StarDistance) & "/" & Ar_EDDB(i, 3))
        End Try
        ' Written after both normal completion and a caught error, so partial hits are still
        ' counted.
        EXT_NorriVan.Ar_REF_NewStations(CycID, 0, 0) = ii
        PP_Initial_BlockReady(CycID) = True
    End Sub
    ''' <summary>
    ''' Slice six, same filter, written into plane six.
    ''' </summary>
    Public Sub C32_Initial_Block6()
        Dim CycID As Integer = 6
        PP_Initial_BlockReady(CycID) = False
        Dim CycStart, CycEnd As Date
        Dim i, ii As Integer
        Try

            Dim MaX As Integer

            ' With BR = 1000 this covers rows 5001 to 6000. When six cores are used, it instead
            ' runs to AzEDDB.
            If UsedCPUCores = CycID Then
                MaX = AzEDDB
            Else
                MaX = EXT_NorriVan.BR * CycID
            End If

            For i = EXT_NorriVan.BR * (CycID - 1) + 1 To MaX
                CycStart = Now
                Dim tName As String = Ar_EDDB(i, 4) & "," & Ar_EDDB(i, 5)
                If Not EXT_NorriVan.EXC_StationList.Contains(tName) Then
                    If Ar_EDDB(i, 3) = 0 And Player.Relay_UnknownStations Then
                        If Math.Round(Math.Sqrt(CDbl(Ar_DBStars(Current.StarID, 3) - Ar_EDDB(i, 8)) ^ 2 + CDbl(Ar_DBStars(Current.StarID, 4) - Ar_EDDB(i, 9)) ^ 2 + CDbl(Ar_DBStars(Current.StarID, 5) - Ar_EDDB(i, 10)) ^ 2) + 0.000001, 2) <= Relay_TempRadius Then
                            ii += 1
                            'HIT
                            EXT_NorriVan.Ar_REF_NewStations(CycID, ii, 1) = i
                            EXT_NorriVan.Ar_REF_NewStations(CycID, ii, 2) = Ar_EDDB(i, 6) 'EDDB StationID
                            EXT_NorriVan.Ar_REF_NewStations(CycID, ii, 3) = 1
                        End If 'ON DISTANCE
                    ElseIf Ar_EDDB(i, 3) <= AzDBStars Then
                                                    ' Relies on Ar_StarDistance already holding
                                                    ' distances to the current star for every index up
                                                    ' to AzDBStars.
                                                    If Ar_StarDistance(Ar_EDDB(i, 3)) <= Relay_TempRadius Then
                                                        ii += 1
                                                        'HIT
                                                        EXT_NorriVan.Ar_REF_NewStations(CycID, ii, 1) = i
                                                        EXT_NorriVan.Ar_REF_NewStations(CycID, ii, 2) = Ar_EDDB(i, 6) 'EDDB StationID
                                                        EXT_NorriVan.Ar_REF_NewStations(CycID, ii, 3) = 0
                                                    End If 'ON DISTANCE
                    End If
                End If
                If EDDB_Breaker Then
                    PP_Initial_BlockReady(CycID) = True
                    Exit Sub
                End If

                CycEnd = Now
                Dim DTM As TimeSpan = CycEnd.Subtract(CycStart)
                Threading.Interlocked.Add(EXT_NorriVan.ProcTicks, DTM.Ticks)
                Threading.Interlocked.Increment(AzProcessed)
            Next

        Catch ex As Exception
            Debug_Errorlog(ex.ToString, "C32_Initial_Block" & CycID & vbCrLf &
                           "StopID: " & i & vbCrLf &
                           "EDSM_Array_Count: " & UBound(Ar_EDDB).ToString & "/" &
                           AzEDDB & "/" & ii & vbCrLf &
                           "DistanceArray: " & UBound(Ar_StarDistance) & "/" & Ar_EDDB(i, 3))
        End Try
        ' Row 0 of plane six carries the hit count, and rows 1 to ii carry the hits.
        EXT_NorriVan.Ar_REF_NewStations(CycID, 0, 0) = ii
        PP_Initial_BlockReady(CycID) = True
    End Sub

#End Region

End Module
