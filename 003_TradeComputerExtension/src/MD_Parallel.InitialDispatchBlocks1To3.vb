' Splits the station records in MD_VELRELIN_Vars.Ar_EDDB into consecutive blocks of
' EXT_NorriVan.BR records and, in parallel, collects those within Relay_TempRadius of the current
' system into EXT_NorriVan.Ar_REF_NewStations. PP_Initial starts one block routine for each of the
' first pCores blocks (at most 32) without waiting on them. It then waits on the calling thread
' for each block's ready flag in turn, pumping messages and driving the launcher's progress bar
' from the shared AzProcessed counter. Each block writes only its own first-dimension slice of
' Ar_REF_NewStations and its own ready flag, while the shared counters AzProcessed and ProcTicks
' are updated through Interlocked. BR, UsedCPUCores, the exclusion list, the radius and the
' current star are read by the blocks while they run, so they must be set before PP_Initial is
' called.
Partial Module MD_Parallel

    ''' <summary>
    ''' Dispatches the block scans and blocks until all of them have reported ready, then returns
    ''' with each block's results in its slice of Ar_REF_NewStations.
    ''' </summary>
    Public Sub PP_Initial(pCores As Integer)
        'Create Thread Manager by preinitializing the shitload of threads
        Call New Action(AddressOf C32_Initial_Block1).BeginInvoke(Nothing, Nothing)
        ' Block N starts only when pCores exceeds N - 1; with pCores = 4, blocks 1 to 4 start and
        ' the remaining lines do nothing.
        If pCores > 1 Then Call New Action(AddressOf C32_Initial_Block2).BeginInvoke(Nothing, Nothing)
        If pCores > 2 Then Call New Action(AddressOf C32_Initial_Block3).BeginInvoke(Nothing, Nothing)
        If pCores > 3 Then Call New Action(AddressOf C32_Initial_Block4).BeginInvoke(Nothing, Nothing)
        If pCores > 4 Then Call New Action(AddressOf C32_Initial_Block5).BeginInvoke(Nothing, Nothing)
        If pCores > 5 Then Call New Action(AddressOf C32_Initial_Block6).BeginInvoke(Nothing, Nothing)
        If pCores > 6 Then Call New Action(AddressOf C32_Initial_Block7).BeginInvoke(Nothing, Nothing)
        If pCores > 7 Then Call New Action(AddressOf C32_Initial_Block8).BeginInvoke(Nothing, Nothing)
        If pCores > 8 Then Call New Action(AddressOf C32_Initial_Block9).BeginInvoke(Nothing, Nothing)
        If pCores > 9 Then Call New Action(AddressOf C32_Initial_Block10).BeginInvoke(Nothing, Nothing)
        If pCores > 10 Then Call New Action(AddressOf C32_Initial_Block11).BeginInvoke(Nothing, Nothing)
        If pCores > 11 Then Call New Action(AddressOf C32_Initial_Block12).BeginInvoke(Nothing, Nothing)
        If pCores > 12 Then Call New Action(AddressOf C32_Initial_Block13).BeginInvoke(Nothing, Nothing)
        If pCores > 13 Then Call New Action(AddressOf C32_Initial_Block14).BeginInvoke(Nothing, Nothing)
        If pCores > 14 Then Call New Action(AddressOf C32_Initial_Block15).BeginInvoke(Nothing, Nothing)
        If pCores > 15 Then Call New Action(AddressOf C32_Initial_Block16).BeginInvoke(Nothing, Nothing)
        If pCores > 16 Then Call New Action(AddressOf C32_Initial_Block17).BeginInvoke(Nothing, Nothing)
        If pCores > 17 Then Call New Action(AddressOf C32_Initial_Block18).BeginInvoke(Nothing, Nothing)
        If pCores > 18 Then Call New Action(AddressOf C32_Initial_Block19).BeginInvoke(Nothing, Nothing)
        If pCores > 19 Then Call New Action(AddressOf C32_Initial_Block20).BeginInvoke(Nothing, Nothing)
        If pCores > 20 Then Call New Action(AddressOf C32_Initial_Block21).BeginInvoke(Nothing, Nothing)
        If pCores > 21 Then Call New Action(AddressOf C32_Initial_Block22).BeginInvoke(Nothing, Nothing)
        If pCores > 22 Then Call New Action(AddressOf C32_Initial_Block23).BeginInvoke(Nothing, Nothing)
        If pCores > 23 Then Call New Action(AddressOf C32_Initial_Block24).BeginInvoke(Nothing, Nothing)
        If pCores > 24 Then Call New Action(AddressOf C32_Initial_Block25).BeginInvoke(Nothing, Nothing)
        If pCores > 25 Then Call New Action(AddressOf C32_Initial_Block26).BeginInvoke(Nothing, Nothing)
        If pCores > 26 Then Call New Action(AddressOf C32_Initial_Block27).BeginInvoke(Nothing, Nothing)
        If pCores > 27 Then Call New Action(AddressOf C32_Initial_Block28).BeginInvoke(Nothing, Nothing)
        If pCores > 28 Then Call New Action(AddressOf C32_Initial_Block29).BeginInvoke(Nothing, Nothing)
        If pCores > 29 Then Call New Action(AddressOf C32_Initial_Block30).BeginInvoke(Nothing, Nothing)
        If pCores > 30 Then Call New Action(AddressOf C32_Initial_Block31).BeginInvoke(Nothing, Nothing)
        If pCores > 31 Then Call New Action(AddressOf C32_Initial_Block32).BeginInvoke(Nothing, Nothing)

        ' Waits for the blocks in numeric order, so a block that finishes early is only
        ' acknowledged once every lower-numbered block is done; with pCores = 0 nothing is
        ' awaited.
        For a = 1 To pCores
            ' Busy-waits on the flag the block sets as its last step, or sets when it stops early
            ' on EDDB_Breaker.
            Do Until MD_VELRELIN_Vars.PP_Initial_BlockReady(a)
                If VELRELIN_Launcher_UI.Visible = True Then
                    ' The division is floating-point and the result is rounded into an Integer, so
                    ' 250 processed out of 1000 gives 25.
                    Dim Progress As Integer = (MD_VELRELIN_Vars.AzProcessed / MD_VELRELIN_Vars.AzEDDB) * 100
                    ' Clamped because AzProcessed can outrun AzEDDB, and the progress bar's Value
                    ' would reject a value above its maximum.
                    If Progress > 100 Then Progress = 100
                    ' The estimate from Get_Intervall is shown as minutes and seconds; the
                    ' backslash escapes the colon in the custom TimeSpan format.
                    VELRELIN_Launcher_UI.TXT_TimeLeft.Text = MD_VELRELIN_Functions.Get_Intervall(MD_VELRELIN_Vars.AzEDDB, 5).ToString("mm\:ss")
                    VELRELIN_Launcher_UI.EDDB_Progressbar.Value = Progress
                End If

                ' Lets the window repaint and handle input while this loop spins on the calling
                ' thread.
                Application.DoEvents()
            Loop

            ' Resets the flag after it is consumed so that a later call waits for a fresh result
            ' instead of passing straight through.
            MD_VELRELIN_Vars.PP_Initial_BlockReady(a) = False
        Next
    End Sub

    ''' <summary>
    ''' Scans block 1 of Ar_EDDB and records each station whose system lies within Relay_TempRadius,
    ''' storing the count in Ar_REF_NewStations(1, 0, 0) and raising ready flag 1 for PP_Initial.
    ''' </summary>
    Public Sub C32_Initial_Block1()
        'Single Initial Routine
        Dim pThreadID As Integer = 1
        ' Cleared on entry so the flag means this run has not yet finished.
        MD_VELRELIN_Vars.PP_Initial_BlockReady(pThreadID) = False

        Dim TS As DateTime
        Dim TF As DateTime

        Dim StopID As Integer

        Dim TempArrayCounter As Integer
        Try

            Dim BorderCond As String

            Dim BlockRange As Integer
            ' The block whose number equals UsedCPUCores runs up to AzEDDB, so it also takes the
            ' remainder that does not fill a whole BR-sized block.
            If MD_VELRELIN_Vars.UsedCPUCores = pThreadID Then
                BlockRange = MD_VELRELIN_Vars.AzEDDB
            Else
                BlockRange = EXT_NorriVan.BR * pThreadID
            End If

            ' With BR = 1000 and AzEDDB = 2345, block 1 covers records 1 to 1000, or 1 to 2345 if
            ' it is the only block in use.
            For StopID = EXT_NorriVan.BR * (pThreadID - 1) + 1 To BlockRange
                ' Start time of this record, used to add its processing time to ProcTicks.
                TS = DateAndTime.Now

                ' Columns 4 and 5 joined with a comma form the key that EXC_StationList is checked
                ' against.
                BorderCond = MD_VELRELIN_Vars.Ar_EDDB(StopID, 4) & "," & MD_VELRELIN_Vars.Ar_EDDB(StopID, 5)
                ' Records whose key is in the exclusion list add no entry, but they still count
                ' toward AzProcessed and ProcTicks below.
                If EXT_NorriVan.EXC_StationList.Contains(BorderCond) = False Then
                    ' Column 3 equal to zero with Relay_UnknownStations on selects the coordinate
                    ' test: the straight-line distance from the current star (Ar_DBStars columns 3
                    ' to 5) to the record's own coordinates (columns 8 to 10). The 0.000001 is
                    ' added before rounding to two places, nudging values that would otherwise
                    ' round down to the lower hundredth; 3, 4, 0 apart gives 5.000001, rounded to
                    ' 5.00, accepted when the radius is at least 5. Otherwise column 3 is treated
                    ' as a star index.
                    If MD_VELRELIN_Vars.Ar_EDDB(StopID, 3) = 0 And MD_VELRELIN_Vars.Player.Relay_UnknownStations = True Then
                        'Check if Outpost is within range of current system and jumprange
                        If Math.Round(Math.Sqrt((MD_VELRELIN_Vars.Ar_DBStars(MD_VELRELIN_Vars.Current.StarID, 3) - MD_VELRELIN_Vars.Ar_EDDB(StopID, 8)) ^ 2 + (MD_VELRELIN_Vars.Ar_DBStars(MD_VELRELIN_Vars.Current.StarID, 4) - MD_VELRELIN_Vars.Ar_EDDB(StopID, 9)) ^ 2 + (MD_VELRELIN_Vars.Ar_DBStars(MD_VELRELIN_Vars.Current.StarID, 5) - MD_VELRELIN_Vars.Ar_EDDB(StopID, 10)) ^ 2) + 0.000001, 2) <= MD_VELRELIN_Vars.Relay_TempRadius Then
                            'Add Outpost
                            TempArrayCounter = TempArrayCounter + 1
                            ' Each entry stores the record index in slot 1 and column 6 in slot 2.
                            ' TempArrayCounter is incremented before writing, so entries start at
                            ' index 1 and index 0 is left for the count.
                            EXT_NorriVan.Ar_REF_NewStations(pThreadID, TempArrayCounter, 1) = StopID
                            EXT_NorriVan.Ar_REF_NewStations(pThreadID, TempArrayCounter, 2) = MD_VELRELIN_Vars.Ar_EDDB(StopID, 6)
                            ' Slot 3 set to 1 marks an entry accepted by the coordinate test.
                            EXT_NorriVan.Ar_REF_NewStations(pThreadID, TempArrayCounter, 3) = 1
                        End If
                    Else
                        'EDDB STAR CHECK ROUTINE
                        'Check if Star is within range
                        If MD_VELRELIN_Vars.Ar_EDDB(StopID, 3) <= MD_VELRELIN_Vars.AzDBStars AndAlso MD_VELRELIN_Vars.Ar_StarDistance(MD_VELRELIN_Vars.Ar_EDDB(StopID, 3)) <= MD_VELRELIN_Vars.Relay_TempRadius Then
                            'Add Outpost
                            TempArrayCounter = TempArrayCounter + 1
                            ' Reached when the star's precomputed distance is within the radius;
                            ' AndAlso stops Ar_StarDistance being indexed when column 3 exceeds
                            ' AzDBStars.
                            EXT_NorriVan.Ar_REF_NewStations(pThreadID, TempArrayCounter, 1) = StopID
                            EXT_NorriVan.Ar_REF_NewStations(pThreadID, TempArrayCounter, 2) = MD_VELRELIN_Vars.Ar_EDDB(StopID, 6)
                            ' Slot 3 set to 0 marks an entry accepted through Ar_StarDistance.
                            EXT_NorriVan.Ar_REF_NewStations(pThreadID, TempArrayCounter, 3) = 0
                        End If
                    End If
                End If
                ' Checked after every record so a raised EDDB_Breaker stops the block at once; it
                ' sets the ready flag so PP_Initial stops waiting, but returns before the count is
                ' written to slot (1, 0, 0).
                If MD_VELRELIN_Vars.EDDB_Breaker = True Then
                    MD_VELRELIN_Vars.PP_Initial_BlockReady(pThreadID) = True
                    Exit Sub
                Else
                    TF = DateAndTime.Now
                    Dim tspan As TimeSpan = TF.Subtract(TS)
                    ' Interlocked is needed because every running block adds to ProcTicks and
                    ' AzProcessed at the same time; AzProcessed is what PP_Initial turns into the
                    ' progress percentage.
                    Threading.Interlocked.Add(EXT_NorriVan.ProcTicks, tspan.Ticks)
                    Threading.Interlocked.Increment(MD_VELRELIN_Vars.AzProcessed)
                End If
            Next

        Catch ex As Exception
            ' Handle the error  
            MD_DebugLog.Debug_Errorlog(ex.ToString, "C32_Initial_Block" + pThreadID.ToString + vbNewLine + "StopID: " + StopID.ToString + vbNewLine + "EDSM_Array_Count: " + UBound(MD_VELRELIN_Vars.Ar_EDDB, 1).ToString + "/" + MD_VELRELIN_Vars.AzEDDB.ToString + "/" + TempArrayCounter.ToString + vbNewLine + "DistanceArray: " + UBound(MD_VELRELIN_Vars.Ar_StarDistance, 1).ToString + "/" & MD_VELRELIN_Vars.Ar_EDDB(StopID, 3))
        End Try
        ' Written after the loop or after a logged exception, so the count reflects the entries
        ' stored up to the point where the scan ended.
        EXT_NorriVan.Ar_REF_NewStations(pThreadID, 0, 0) = TempArrayCounter
        ' Set last, after the count, so PP_Initial's loop for this block ends only once the count
        ' has been stored.
        MD_VELRELIN_Vars.PP_Initial_BlockReady(pThreadID) = True
    End Sub
    ''' <summary>
    ''' Same scan as block 1, applied to block 2 and writing slice 2 of Ar_REF_NewStations and ready
    ''' flag 2.
    ''' </summary>
    Public Sub C32_Initial_Block2()
        'Single Initial Routine
        Dim pThreadID As Integer = 2
        MD_VELRELIN_Vars.PP_Initial_BlockReady(pThreadID) = False

        Dim TS As DateTime
        Dim TF As DateTime

        Dim StopID As Integer

        Dim TempArrayCounter As Integer
        Try

            Dim BorderCond As String

            Dim BlockRange As Integer
            ' Block 2 takes the remainder up to AzEDDB only when UsedCPUCores is 2; otherwise it
            ' ends at 2 * BR.
            If MD_VELRELIN_Vars.UsedCPUCores = pThreadID Then
                BlockRange = MD_VELRELIN_Vars.AzEDDB
            Else
                BlockRange = EXT_NorriVan.BR * pThreadID
            End If

            ' With BR = 1000, block 2 starts at record 1001.
            For StopID = EXT_NorriVan.BR * (pThreadID - 1) + 1 To BlockRange
                TS = DateAndTime.Now

                BorderCond = MD_VELRELIN_Vars.Ar_EDDB(StopID, 4) & "," & MD_VELRELIN_Vars.Ar_EDDB(StopID, 5)
                If EXT_NorriVan.EXC_StationList.Contains(BorderCond) = False Then
                    If MD_VELRELIN_Vars.Ar_EDDB(StopID, 3) = 0 And MD_VELRELIN_Vars.Player.Relay_UnknownStations = True Then
                        'Check if Outpost is within range of current system and jumprange
                        If Math.Round(Math.Sqrt((MD_VELRELIN_Vars.Ar_DBStars(MD_VELRELIN_Vars.Current.StarID, 3) - MD_VELRELIN_Vars.Ar_EDDB(StopID, 8)) ^ 2 + (MD_VELRELIN_Vars.Ar_DBStars(MD_VELRELIN_Vars.Current.StarID, 4) - MD_VELRELIN_Vars.Ar_EDDB(StopID, 9)) ^ 2 + (MD_VELRELIN_Vars.Ar_DBStars(MD_VELRELIN_Vars.Current.StarID, 5) - MD_VELRELIN_Vars.Ar_EDDB(StopID, 10)) ^ 2) + 0.000001, 2) <= MD_VELRELIN_Vars.Relay_TempRadius Then
                            'Add Outpost
                            TempArrayCounter = TempArrayCounter + 1
                            EXT_NorriVan.Ar_REF_NewStations(pThreadID, TempArrayCounter, 1) = StopID
                            EXT_NorriVan.Ar_REF_NewStations(pThreadID, TempArrayCounter, 2) = MD_VELRELIN_Vars.Ar_EDDB(StopID, 6)
                            EXT_NorriVan.Ar_REF_NewStations(pThreadID, TempArrayCounter, 3) = 1
                        End If
                    Else
                        'EDDB STAR CHECK ROUTINE
                        'Check if Star is within range
                        If MD_VELRELIN_Vars.Ar_EDDB(StopID, 3) <= MD_VELRELIN_Vars.AzDBStars AndAlso MD_VELRELIN_Vars.Ar_StarDistance(MD_VELRELIN_Vars.Ar_EDDB(StopID, 3)) <= MD_VELRELIN_Vars.Relay_TempRadius Then
                            'Add Outpost
                            TempArrayCounter = TempArrayCounter + 1
                            EXT_NorriVan.Ar_REF_NewStations(pThreadID, TempArrayCounter, 1) = StopID
                            EXT_NorriVan.Ar_REF_NewStations(pThreadID, TempArrayCounter, 2) = MD_VELRELIN_Vars.Ar_EDDB(StopID, 6)
                            EXT_NorriVan.Ar_REF_NewStations(pThreadID, TempArrayCounter, 3) = 0
                        End If
                    End If
                End If
                If MD_VELRELIN_Vars.EDDB_Breaker = True Then
                    MD_VELRELIN_Vars.PP_Initial_BlockReady(pThreadID) = True
                    Exit Sub
                Else
                    TF = DateAndTime.Now
                    Dim tspan As TimeSpan = TF.Subtract(TS)
                    Threading.Interlocked.Add(EXT_NorriVan.ProcTicks, tspan.Ticks)
                    Threading.Interlocked.Increment(MD_VELRELIN_Vars.AzProcessed)
                End If
            Next

        Catch ex As Exception
            ' Handle the error  
            MD_DebugLog.Debug_Errorlog(ex.ToString, "C32_Initial_Block" + pThreadID.ToString + vbNewLine + "StopID: " + StopID.ToString + vbNewLine + "EDSM_Array_Count: " + UBound(MD_VELRELIN_Vars.Ar_EDDB, 1).ToString + "/" + MD_VELRELIN_Vars.AzEDDB.ToString + "/" + TempArrayCounter.ToString + vbNewLine + "DistanceArray: " + UBound(MD_VELRELIN_Vars.Ar_StarDistance, 1).ToString + "/" & MD_VELRELIN_Vars.Ar_EDDB(StopID, 3))
        End Try
        ' The count for block 2 goes into Ar_REF_NewStations(2, 0, 0).
        EXT_NorriVan.Ar_REF_NewStations(pThreadID, 0, 0) = TempArrayCounter
        MD_VELRELIN_Vars.PP_Initial_BlockReady(pThreadID) = True
    End Sub
    ''' <summary>
    ''' Same scan as block 1, applied to block 3 and writing slice 3 of Ar_REF_NewStations and ready
    ''' flag 3.
    ''' </summary>
    Public Sub C32_Initial_Block3()
        'Single Initial Routine
        Dim pThreadID As Integer = 3
        MD_VELRELIN_Vars.PP_Initial_BlockReady(pThreadID) = False

        Dim TS As DateTime
        Dim TF As DateTime

        Dim StopID As Integer

        Dim TempArrayCounter As Integer
        Try

            Dim BorderCond As String

            Dim BlockRange As Integer
            If MD_VELRELIN_Vars.UsedCPUCores = pThreadID Then
                BlockRange = MD_VELRELIN_Vars.AzEDDB
            Else
                BlockRange = EXT_NorriVan.BR * pThreadID
            End If

            ' With BR = 1000, block 3 covers records 2001 to 3000, or 2001 to AzEDDB when
            ' UsedCPUCores is 3.
            For StopID = EXT_NorriVan.BR * (pThreadID - 1) + 1 To BlockRange
                TS = DateAndTime.Now

                BorderCond = MD_VELRELIN_Vars.Ar_EDDB(StopID, 4) & "," & MD_VELRELIN_Vars.Ar_EDDB(StopID, 5)
                If EXT_NorriVan.EXC_StationList.Contains(BorderCond) = False Then
                    If MD_VELRELIN_Vars.Ar_EDDB(StopID, 3) = 0 And MD_VELRELIN_Vars.Player.Relay_UnknownStations = True Then
                        'Check if Outpost is within range of current system and jumprange
                        If Math.Round(Math.Sqrt((MD_VELRELIN_Vars.Ar_DBStars(MD_VELRELIN_Vars.Current.StarID, 3) - MD_VELRELIN_Vars.Ar_EDDB(StopID, 8)) ^ 2 + (MD_VELRELIN_Vars.Ar_DBStars(MD_VELRELIN_Vars.Current.StarID, 4) - MD_VELRELIN_Vars.Ar_EDDB(StopID, 9)) ^ 2 + (MD_VELRELIN_Vars.Ar_DBStars(MD_VELRELIN_Vars.Current.StarID, 5) - MD_VELRELIN_Vars.Ar_EDDB(StopID, 10)) ^ 2) + 0.000001, 2) <= MD_VELRELIN_Vars.Relay_TempRadius Then
                            'Add Outpost
                            TempArrayCounter = TempArrayCounter + 1
                            EXT_NorriVan.Ar_REF_NewStations(pThreadID, TempArrayCounter, 1) = StopID
                            EXT_NorriVan.Ar_REF_NewStations(pThreadID, TempArrayCounter, 2) = MD_VELRELIN_Vars.Ar_EDDB(StopID, 6)
                            EXT_NorriVan.Ar_REF_NewStations(pThreadID, TempArrayCounter, 3) = 1
                        End If
                    Else
                        'EDDB STAR CHECK ROUTINE
                        'Check if Star is within range
                        If MD_VELRELIN_Vars.Ar_EDDB(StopID, 3) <= MD_VELRELIN_Vars.AzDBStars AndAlso MD_VELRELIN_Vars.Ar_StarDistance(MD_VELRELIN_Vars.Ar_EDDB(StopID, 3)) <= MD_VELRELIN_Vars.Relay_TempRadius Then
                            'Add Outpost
                            TempArrayCounter = TempArrayCounter + 1
                            EXT_NorriVan.Ar_REF_NewStations(pThreadID, TempArrayCounter, 1) = StopID
                            EXT_NorriVan.Ar_REF_NewStations(pThreadID, TempArrayCounter, 2) = MD_VELRELIN_Vars.Ar_EDDB(StopID, 6)
                            EXT_NorriVan.Ar_REF_NewStations(pThreadID, TempArrayCounter, 3) = 0
                        End If
                    End If
                End If
                If MD_VELRELIN_Vars.EDDB_Breaker = True Then
                    MD_VELRELIN_Vars.PP_Initial_BlockReady(pThreadID) = True
                    Exit Sub
                Else
                    TF = DateAndTime.Now
                    Dim tspan As TimeSpan = TF.Subtract(TS)
                    Threading.Interlocked.Add(EXT_NorriVan.ProcTicks, tspan.Ticks)
                    Threading.Interlocked.Increment(MD_VELRELIN_Vars.AzProcessed)
                End If
            Next

        Catch ex As Exception
            ' Handle the error  
            MD_DebugLog.Debug_Errorlog(ex.ToString, "C32_Initial_Block" + pThreadID.ToString + vbNewLine + "StopID: " + StopID.ToString + vbNewLine + "EDSM_Array_Count: " + UBound(MD_VELRELIN_Vars.Ar_EDDB, 1).ToString + "/" + MD_VELRELIN_Vars.AzEDDB.ToString + "/" + TempArrayCounter.ToString + vbNewLine + "DistanceArray: " + UBound(MD_VELRELIN_Vars.Ar_StarDistance, 1).ToString + "/" & MD_VELRELIN_Vars.Ar_EDDB(StopID, 3))
        End Try
        EXT_NorriVan.Ar_REF_NewStations(pThreadID, 0, 0) = TempArrayCounter
        ' Releases PP_Initial's wait on block 3, which it reaches only after blocks 1 and 2 are
        ' done.
        MD_VELRELIN_Vars.PP_Initial_BlockReady(pThreadID) = True
    End Sub

End Module
