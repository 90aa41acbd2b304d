' Splits two table scans across numbered parallel blocks. Blocks 31 and 32 pick out stations in
' Ar_EDDB that lie within Relay_TempRadius of the current star. StarID blocks 1 to 11 look for the
' Ar_DBStars row whose name matches PP_StarName. Each block owns one contiguous slice of rows,
' sized by EXT_NorriVan.BR or PP_BR, and the block whose number equals UsedCPUCores runs on to the
' end of its table. Every block clears its own ready flag on entry and sets it on leaving, so a
' caller can wait on the flags.
Imports System.Math
Partial Module MD_Parallel

    ''' <summary>
    ''' Collects the stations of slice 31 that pass the radius test into plane 31 of
    ''' Ar_REF_NewStations, and leaves the count in element (31, 0, 0).
    ''' </summary>
    Public Sub C32_Initial_Block31()
        Dim BLID As Integer = 31
        ' Cleared before any work, so a waiting caller cannot treat this block as finished while
        ' its results are still being written.
        PP_Initial_BlockReady(BLID) = False
        Dim Start As Date
        Dim Stop_ As Date
        Dim StopID As Integer
        Dim NewStations As Integer
        Try
            Dim Az As Integer
            ' With BR = 1000 the slice is rows 30001 to 31000. When exactly 31 cores are used,
            ' this is the last block and it runs to AzEDDB instead, which covers any rows past BR
            ' * 31.
            If UsedCPUCores = BLID Then Az = AzEDDB Else Az = EXT_NorriVan.BR * BLID
            For StopID = EXT_NorriVan.BR * (BLID - 1) + 1 To Az
                Start = Now
                ' The key is built from columns 4 and 5. Any station whose key appears in
                ' EXC_StationList is skipped and never counted.
                Dim argstationString As String = Ar_EDDB(StopID, 4) & "," & Ar_EDDB(StopID, 5)
                If EXT_NorriVan.EXC_StationList.Contains(argstationString) = False Then
                    ' A column-3 value of 0 takes this path only when the player allows unknown
                    ' stations. The distance is then measured from the station's own coordinates
                    ' in columns 8 to 10 rather than read from Ar_StarDistance.
                    If Ar_EDDB(StopID, 3) = 0 And Player.Relay_UnknownStations = True Then
                        ' Straight-line distance from the current star (Ar_DBStars columns 3 to
                        ' 5), nudged by 0.000001 before rounding to two places. For example,
                        ' offsets of 3, 4 and 0 give 5.000001, which rounds to 5.00 and passes a
                        ' radius of 5.
                        If Round(Sqrt((Ar_DBStars(Current.StarID, 3) - Ar_EDDB(StopID, 8)) ^ 2 + (Ar_DBStars(Current.StarID, 4) - Ar_EDDB(StopID, 9)) ^ 2 + (Ar_DBStars(Current.StarID, 5) - Ar_EDDB(StopID, 10)) ^ 2) + 0.000001, 2) <= Relay_TempRadius Then
                            NewStations = NewStations + 1
                            ' NewStations is incremented before the write, so entries start at
                            ' index 1 and index 0 stays free for the count.
                            EXT_NorriVan.Ar_REF_NewStations(BLID, NewStations, 1) = StopID
                            EXT_NorriVan.Ar_REF_NewStations(BLID, NewStations, 2) = Ar_EDDB(StopID, 6)
                            ' A third field of 1 marks an entry accepted through coordinates, and
                            ' 0 marks one accepted through Ar_StarDistance.
                            EXT_NorriVan.Ar_REF_NewStations(BLID, NewStations, 3) = 1
                        End If
                    ElseIf Ar_EDDB(StopID, 3) <= AzDBStars AndAlso Ar_StarDistance(Ar_EDDB(StopID, 3)) <= Relay_TempRadius Then
                        ' Accepted here because the index in column 3 passed the AndAlso check
                        ' against AzDBStars, so Ar_StarDistance is only read for indexes up to the
                        ' star count.
                        NewStations = NewStations + 1
                        EXT_NorriVan.Ar_REF_NewStations(BLID, NewStations, 1) = StopID
                        EXT_NorriVan.Ar_REF_NewStations(BLID, NewStations, 2) = Ar_EDDB(StopID, 6)
                        EXT_NorriVan.Ar_REF_NewStations(BLID, NewStations, 3) = 0
                    End If
                End If
                ' Checked after every row, so an abort request stops the block within one row. The
                ' ready flag is still set so that waiting code is released.
                If EDDB_Breaker = True Then
                    PP_Initial_BlockReady(BLID) = True
                    Exit Sub
                End If
                Stop_ = Now
                Dim Time As TimeSpan = Stop_.Subtract(Start)
                ' Interlocked is used because every block adds to the same ProcTicks and
                ' AzProcessed totals. Rows skipped by the exclusion list are still timed and
                ' counted.
                Threading.Interlocked.Add(EXT_NorriVan.ProcTicks, Time.Ticks)
                Threading.Interlocked.Increment(AzProcessed)
            Next StopID
        Catch ex As Exception
            ' Logs the failing row, the table bounds and the count so far. Execution then falls
            ' through, so the count and ready flag are still written after an error.
            Debug_Errorlog(ex.ToString, "C32_Initial_Block" & BLID & vbNewLine & "StopID: " & StopID & vbNewLine & "EDSM_Array_Count: " & UBound(Ar_EDDB, 1).ToString & "/" & AzEDDB & "/" & NewStations & vbNewLine & "DistanceArray: " & UBound(Ar_StarDistance, 1) & "/" & Ar_EDDB(StopID, 3))
        End Try
        ' The count is written only after the loop, so readers should wait for the ready flag
        ' before using this plane.
        EXT_NorriVan.Ar_REF_NewStations(BLID, 0, 0) = NewStations
        PP_Initial_BlockReady(BLID) = True
    End Sub

    ''' <summary>
    ''' Same scan as block 31 over slice 32. With BR = 1000 that is rows 31001 to 32000, or 31001 to
    ''' AzEDDB when 32 cores are used.
    ''' </summary>
    Public Sub C32_Initial_Block32()
        Dim BLID As Integer = 32
        PP_Initial_BlockReady(BLID) = False
        Dim Start As Date
        Dim Stop_ As Date
        Dim StopID As Integer
        Dim NewStations As Integer
        Try
            Dim Az As Integer
            If UsedCPUCores = BLID Then Az = AzEDDB Else Az = EXT_NorriVan.BR * BLID
            For StopID = EXT_NorriVan.BR * (BLID - 1) + 1 To Az
                Start = Now
                Dim argstationString As String = Ar_EDDB(StopID, 4) & "," & Ar_EDDB(StopID, 5)
                ' Excluded stations are dropped before any distance work is done.
                If EXT_NorriVan.EXC_StationList.Contains(argstationString) = False Then
                    If Ar_EDDB(StopID, 3) = 0 And Player.Relay_UnknownStations = True Then
                        If Round(Sqrt((Ar_DBStars(Current.StarID, 3) - Ar_EDDB(StopID, 8)) ^ 2 + (Ar_DBStars(Current.StarID, 4) - Ar_EDDB(StopID, 9)) ^ 2 + (Ar_DBStars(Current.StarID, 5) - Ar_EDDB(StopID, 10)) ^ 2) + 0.000001, 2) <= Relay_TempRadius Then
                            NewStations = NewStations + 1
                            EXT_NorriVan.Ar_REF_NewStations(BLID, NewStations, 1) = StopID
                            EXT_NorriVan.Ar_REF_NewStations(BLID, NewStations, 2) = Ar_EDDB(StopID, 6)
                            EXT_NorriVan.Ar_REF_NewStations(BLID, NewStations, 3) = 1
                        End If
                    ElseIf Ar_EDDB(StopID, 3) <= AzDBStars AndAlso Ar_StarDistance(Ar_EDDB(StopID, 3)) <= Relay_TempRadius Then
                        NewStations = NewStations + 1
                        EXT_NorriVan.Ar_REF_NewStations(BLID, NewStations, 1) = StopID
                        EXT_NorriVan.Ar_REF_NewStations(BLID, NewStations, 2) = Ar_EDDB(StopID, 6)
                        EXT_NorriVan.Ar_REF_NewStations(BLID, NewStations, 3) = 0
                    End If
                End If
                If EDDB_Breaker = True Then
                    PP_Initial_BlockReady(BLID) = True
                    Exit Sub
                End If
                Stop_ = Now
                Dim Time As TimeSpan = Stop_.Subtract(Start)
                Threading.Interlocked.Add(EXT_NorriVan.ProcTicks, Time.Ticks)
                Threading.Interlocked.Increment(AzProcessed)
            Next StopID
        Catch ex As Exception
            Debug_Errorlog(ex.ToString, "C32_Initial_Block" & BLID & vbNewLine & "StopID: " & StopID & vbNewLine & "EDSM_Array_Count: " & UBound(Ar_EDDB, 1).ToString & "/" & AzEDDB & "/" & NewStations & vbNewLine & "DistanceArray: " & UBound(Ar_StarDistance, 1) & "/" & Ar_EDDB(StopID, 3))
        End Try
        ' Results land in plane 32, so blocks 31 and 32 never write the same elements of
        ' Ar_REF_NewStations.
        EXT_NorriVan.Ar_REF_NewStations(BLID, 0, 0) = NewStations
        PP_Initial_BlockReady(BLID) = True
    End Sub

    ''' <summary>
    ''' Searches slice 1 of Ar_DBStars for the row whose column 2 equals PP_StarName, and publishes
    ''' that row's column-1 value in the shared StarID.
    ''' </summary>
    Public Sub C32_StarID_Block1()
        PPBlockReady(1) = False
        Dim Az As Integer
        ' With PP_BR = 500, block 1 covers rows 1 to 500. When only one core is used, it covers
        ' the whole table up to AzDBStars.
        If UsedCPUCores = 1 Then Az = AzDBStars Else Az = EXT_NorriVan.PP_BR * 1
        For i = EXT_NorriVan.PP_BR * (1 - 1) + 1 To Az
            If Ar_DBStars(i, 2) = PP_StarName Then
                StarID = Ar_DBStars(i, 1)
                StarID_Found = True
            End If
            ' StarID_Found is shared by all blocks, so a hit in any block makes this loop stop
            ' after its current row. If the flag is already True on entry, only the first row is
            ' checked.
            If StarID_Found = True Then Exit For
        Next i
        ' Set on every path out of the loop, including the early exit. If no row matches, StarID
        ' and StarID_Found keep whatever values they had.
        PPBlockReady(1) = True
    End Sub

    Public Sub C32_StarID_Block2()
        PPBlockReady(2) = False
        Dim Az As Integer
        ' Block 2 covers rows PP_BR + 1 to 2 * PP_BR, for example 501 to 1000 with PP_BR = 500.
        If UsedCPUCores = 2 Then Az = AzDBStars Else Az = EXT_NorriVan.PP_BR * 2
        For i = EXT_NorriVan.PP_BR * (2 - 1) + 1 To Az
            If Ar_DBStars(i, 2) = PP_StarName Then
                StarID = Ar_DBStars(i, 1)
                StarID_Found = True
            End If
            If StarID_Found = True Then Exit For
        Next i
        PPBlockReady(2) = True
    End Sub

    Public Sub C32_StarID_Block3()
        PPBlockReady(3) = False
        Dim Az As Integer
        ' Block 3 covers rows 1001 to 1500 for PP_BR = 500, or 1001 to AzDBStars when three cores
        ' are used.
        If UsedCPUCores = 3 Then Az = AzDBStars Else Az = EXT_NorriVan.PP_BR * 3
        For i = EXT_NorriVan.PP_BR * (3 - 1) + 1 To Az
            If Ar_DBStars(i, 2) = PP_StarName Then
                StarID = Ar_DBStars(i, 1)
                StarID_Found = True
            End If
            If StarID_Found = True Then Exit For
        Next i
        PPBlockReady(3) = True
    End Sub

    Public Sub C32_StarID_Block4()
        PPBlockReady(4) = False
        Dim Az As Integer
        If UsedCPUCores = 4 Then Az = AzDBStars Else Az = EXT_NorriVan.PP_BR * 4
        For i = EXT_NorriVan.PP_BR * (4 - 1) + 1 To Az
            ' If the same name appears in two slices, both blocks can write StarID, and the value
            ' left is whichever write happened last.
            If Ar_DBStars(i, 2) = PP_StarName Then
                StarID = Ar_DBStars(i, 1)
                StarID_Found = True
            End If
            If StarID_Found = True Then Exit For
        Next i
        PPBlockReady(4) = True
    End Sub

    Public Sub C32_StarID_Block5()
        PPBlockReady(5) = False
        Dim Az As Integer
        ' Block 5 starts at row 4 * PP_BR + 1, for example 2001 when PP_BR = 500.
        If UsedCPUCores = 5 Then Az = AzDBStars Else Az = EXT_NorriVan.PP_BR * 5
        For i = EXT_NorriVan.PP_BR * (5 - 1) + 1 To Az
            If Ar_DBStars(i, 2) = PP_StarName Then
                StarID = Ar_DBStars(i, 1)
                StarID_Found = True
            End If
            If StarID_Found = True Then Exit For
        Next i
        PPBlockReady(5) = True
    End Sub

    Public Sub C32_StarID_Block6()
        PPBlockReady(6) = False
        Dim Az As Integer
        ' Block 6 runs to 6 * PP_BR unless it is the last block, in which case it runs to
        ' AzDBStars.
        If UsedCPUCores = 6 Then Az = AzDBStars Else Az = EXT_NorriVan.PP_BR * 6
        For i = EXT_NorriVan.PP_BR * (6 - 1) + 1 To Az
            If Ar_DBStars(i, 2) = PP_StarName Then
                StarID = Ar_DBStars(i, 1)
                StarID_Found = True
            End If
            If StarID_Found = True Then Exit For
        Next i
        PPBlockReady(6) = True
    End Sub

    Public Sub C32_StarID_Block7()
        PPBlockReady(7) = False
        Dim Az As Integer
        ' Block 7 covers rows 3001 to 3500 for PP_BR = 500.
        If UsedCPUCores = 7 Then Az = AzDBStars Else Az = EXT_NorriVan.PP_BR * 7
        For i = EXT_NorriVan.PP_BR * (7 - 1) + 1 To Az
            If Ar_DBStars(i, 2) = PP_StarName Then
                StarID = Ar_DBStars(i, 1)
                StarID_Found = True
            End If
            If StarID_Found = True Then Exit For
        Next i
        PPBlockReady(7) = True
    End Sub

    Public Sub C32_StarID_Block8()
        PPBlockReady(8) = False
        Dim Az As Integer
        ' Block 8 starts at 7 * PP_BR + 1, so slices of neighbouring blocks never overlap.
        If UsedCPUCores = 8 Then Az = AzDBStars Else Az = EXT_NorriVan.PP_BR * 8
        For i = EXT_NorriVan.PP_BR * (8 - 1) + 1 To Az
            If Ar_DBStars(i, 2) = PP_StarName Then
                StarID = Ar_DBStars(i, 1)
                StarID_Found = True
            End If
            If StarID_Found = True Then Exit For
        Next i
        PPBlockReady(8) = True
    End Sub

    Public Sub C32_StarID_Block9()
        PPBlockReady(9) = False
        Dim Az As Integer
        ' Block 9 covers rows 4001 to 4500 for PP_BR = 500, or runs on to AzDBStars when nine
        ' cores are used.
        If UsedCPUCores = 9 Then Az = AzDBStars Else Az = EXT_NorriVan.PP_BR * 9
        For i = EXT_NorriVan.PP_BR * (9 - 1) + 1 To Az
            If Ar_DBStars(i, 2) = PP_StarName Then
                StarID = Ar_DBStars(i, 1)
                StarID_Found = True
            End If
            If StarID_Found = True Then Exit For
        Next i
        PPBlockReady(9) = True
    End Sub

    Public Sub C32_StarID_Block10()
        PPBlockReady(10) = False
        Dim Az As Integer
        ' Block 10 covers rows 4501 to 5000 for PP_BR = 500.
        If UsedCPUCores = 10 Then Az = AzDBStars Else Az = EXT_NorriVan.PP_BR * 10
        For i = EXT_NorriVan.PP_BR * (10 - 1) + 1 To Az
            If Ar_DBStars(i, 2) = PP_StarName Then
                StarID = Ar_DBStars(i, 1)
                StarID_Found = True
            End If
            If StarID_Found = True Then Exit For
        Next i
        PPBlockReady(10) = True
    End Sub

    Public Sub C32_StarID_Block11()
        PPBlockReady(11) = False
        Dim Az As Integer
        ' Block 11 is the highest StarID block here. With eleven cores it runs from 10 * PP_BR + 1
        ' to AzDBStars.
        If UsedCPUCores = 11 Then Az = AzDBStars Else Az = EXT_NorriVan.PP_BR * 11
        For i = EXT_NorriVan.PP_BR * (11 - 1) + 1 To Az
            If Ar_DBStars(i, 2) = PP_StarName Then
                StarID = Ar_DBStars(i, 1)
                StarID_Found = True
            End If
            If StarID_Found = True Then Exit For
        Next i
        ' The caller can treat the search as complete once every used block has set its
        ' PPBlockReady flag.
        PPBlockReady(11) = True
    End Sub

End Module
