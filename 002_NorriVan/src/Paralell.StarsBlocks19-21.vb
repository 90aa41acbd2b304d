' Refreshes star-system rows in parallel. Each numbered block works on its own slice of indexes,
' so several of these subs can run on separate threads over ranges that do not overlap. A block
' reads each source entry in Ar_REF_Stardata through GetSystem. When the fetched date is newer
' than the stored one, it rebuilds the row in its own SSdata scratch row and writes columns 9
' onward back into Launch.Ar_DBStars. Source index x maps to stored row x + 1. Each block clears
' its PP_Systems_BlockReady flag on entry and sets it again on exit, even after an abort, and it
' adds its timing and item count to shared counters with Interlocked calls.
Partial Module Paralell
    Public Sub C32_Stars_Block19()
        Dim StepX As Integer = 19
        Dim StartDateTime As DateTime
        Dim EndDateTime As DateTime
        Dim Elapsed As TimeSpan

        ' The flag stays False for the whole run, so anything reading PP_Systems_BlockReady sees
        ' this block as busy until the last line sets it True.
        PP_Systems_BlockReady(StepX) = False

        Dim Endx As Integer
        ' The block whose number equals UsedCPUCores is the last one and runs to the end of the
        ' source array, which picks up the remainder that does not fill a whole BR-sized slice;
        ' earlier blocks stop at BR * StepX - 1.
        If Launch.UsedCPUCores = StepX Then
            Endx = UBound(Ar_REF_Stardata)
        Else
            Endx = Launch.BR * (StepX) - 1
        End If

        ' Both bounds are inclusive. For example, with BR = 1000 this block covers indexes 18000
        ' through 18999.
        For x = Launch.BR * (StepX - 1) To Endx
            ' Timing starts before the checks, so rows that are skipped still add their small
            ' elapsed time to ProcTicks.
            StartDateTime = Now

            ' Column 18 must be positive for the row to be considered at all; other rows are
            ' counted as processed but are never fetched or changed.
            If Launch.Ar_DBStars(x + 1, 18) > 0 Then
                Dim tmp_Date As Integer = GetSystem("""date", 0, Ar_REF_Stardata(x), False, "")
                ' Only a strictly newer fetched date triggers a rebuild; an equal date leaves the
                ' row as it is.
                If (Launch.Ar_DBStars(x + 1, 16) < tmp_Date) Then
                    ' The whole current row is copied into this block's SSdata row first, so
                    ' columns not overwritten below keep their stored values; indexing by StepX
                    ' gives each block its own scratch row.
                    For d = 1 To UBound(Launch.Ar_DBStars, 2)
                        SSdata(StepX, d) = Launch.Ar_DBStars(x + 1, d)
                    Next d

                    DoUpdate = True
                    ' SSUpdate uses the same x + 1 index as Ar_DBStars and marks each row that
                    ' changed, while DoUpdate records that at least one row changed.
                    SSUpdate(x + 1) = True
                    SSdata(StepX, 16) = tmp_Date

                    Dim population As String = GetSystem("population", "", Ar_REF_Stardata(x), False, "")
                    ' Population is stored exactly as fetched; the text fields below are
                    ' upper-cased before storing.
                    SSdata(StepX, 15) = population

                    Dim Government As String = GetSystem("government", "", Ar_REF_Stardata(x), False, "")
                    SSdata(StepX, 11) = UCase(Government)

                    Dim Allegiance As String = GetSystem("allegiance", "", Ar_REF_Stardata(x), False, "")
                    SSdata(StepX, 14) = UCase(Allegiance)

                    Dim Faction As String = GetSystem("controllingFaction", "", Ar_REF_Stardata(x), False, "")
                    SSdata(StepX, 9) = UCase(Faction)
                    Dim State As String = GetSystem("state", "", Ar_REF_Stardata(x), False, "")
                    SSdata(StepX, 10) = UCase(State)
                    Dim Security As String = GetSystem("security", "", Ar_REF_Stardata(x), False, "")
                    SSdata(StepX, 12) = UCase(Security)
                    Dim Economy As String = GetSystem("economy", "", Ar_REF_Stardata(x), False, "")
                    SSdata(StepX, 13) = UCase(Economy)

                    Dim Power As String = UCase(GetSystem("power", "", Ar_REF_Stardata(x), False, ""))
                    ' An empty power name sets column 17 to 0. A non-empty name with no match in
                    ' Ar_DBPowers leaves the value that was copied from the stored row.
                    If Power <> "" Then
                        For p = 1 To Launch.AzPowers
                            ' The power name is compared case-insensitively with column 2 of
                            ' Ar_DBPowers and replaced by that row's column 1 value; the first
                            ' match wins.
                            If Power = UCase(Launch.Ar_DBPowers(p, 2)) Then
                                SSdata(StepX, 17) = Launch.Ar_DBPowers(p, 1)
                                Exit For
                            End If
                        Next p
                    Else
                        SSdata(StepX, 17) = 0
                    End If

                    ' Only columns 9 onward are written back, so columns 1 through 8 of the stored
                    ' row are never changed here even though they were copied into SSdata.
                    For d = 9 To UBound(Launch.Ar_DBStars, 2)
                        Launch.Ar_DBStars(x + 1, d) = SSdata(StepX, d)
                    Next d
                End If
            End If

            EndDateTime = Now
            Elapsed = EndDateTime.Subtract(StartDateTime)
            ' ProcTicks and AzProcessed are shared by all blocks, so they are updated atomically;
            ' AzProcessed rises once per index whether or not the row was refreshed.
            Threading.Interlocked.Add(ProcTicks, Elapsed.Ticks)
            Threading.Interlocked.Increment(Launch.AzProcessed)

            ' The abort flag is checked after each index, so the current row finishes before the
            ' loop stops.
            If AbortUpdate = True Then
                Exit For
            End If
        Next x
        ' Reached after a normal finish or an abort, so this flag alone does not tell a caller
        ' which of the two happened.
        PP_Systems_BlockReady(StepX) = True
    End Sub
    ''' <summary>
    ''' Same steps as block 19 for the next slice. With BR = 1000 it covers indexes 19000 through
    ''' 19999, unless UsedCPUCores is 20, in which case it runs to UBound(Ar_REF_Stardata).
    ''' </summary>
    Public Sub C32_Stars_Block20()
        Dim StepX As Integer = 20
        Dim StartDateTime As DateTime
        Dim EndDateTime As DateTime
        Dim Elapsed As TimeSpan

        PP_Systems_BlockReady(StepX) = False

        Dim Endx As Integer
        If Launch.UsedCPUCores = StepX Then
            Endx = UBound(Ar_REF_Stardata)
        Else
            Endx = Launch.BR * (StepX) - 1
        End If

        For x = Launch.BR * (StepX - 1) To Endx
            StartDateTime = Now

            If Launch.Ar_DBStars(x + 1, 18) > 0 Then
                ' Source index x is read from Ar_REF_Stardata and compared with stored row x + 1;
                ' for x = 19000 that is row 19001.
                Dim tmp_Date As Integer = GetSystem("""date", 0, Ar_REF_Stardata(x), False, "")
                If (Launch.Ar_DBStars(x + 1, 16) < tmp_Date) Then
                    For d = 1 To UBound(Launch.Ar_DBStars, 2)
                        SSdata(StepX, d) = Launch.Ar_DBStars(x + 1, d)
                    Next d

                    DoUpdate = True
                    ' The row is marked as updated before its fields are refetched.
                    SSUpdate(x + 1) = True
                    SSdata(StepX, 16) = tmp_Date

                    Dim population As String = GetSystem("population", "", Ar_REF_Stardata(x), False, "")
                    SSdata(StepX, 15) = population

                    Dim Government As String = GetSystem("government", "", Ar_REF_Stardata(x), False, "")
                    SSdata(StepX, 11) = UCase(Government)

                    Dim Allegiance As String = GetSystem("allegiance", "", Ar_REF_Stardata(x), False, "")
                    SSdata(StepX, 14) = UCase(Allegiance)

                    Dim Faction As String = GetSystem("controllingFaction", "", Ar_REF_Stardata(x), False, "")
                    SSdata(StepX, 9) = UCase(Faction)
                    Dim State As String = GetSystem("state", "", Ar_REF_Stardata(x), False, "")
                    SSdata(StepX, 10) = UCase(State)
                    Dim Security As String = GetSystem("security", "", Ar_REF_Stardata(x), False, "")
                    SSdata(StepX, 12) = UCase(Security)
                    Dim Economy As String = GetSystem("economy", "", Ar_REF_Stardata(x), False, "")
                    SSdata(StepX, 13) = UCase(Economy)

                    Dim Power As String = UCase(GetSystem("power", "", Ar_REF_Stardata(x), False, ""))
                    If Power <> "" Then
                        ' AzPowers bounds the search, so only the first AzPowers rows of
                        ' Ar_DBPowers are matched.
                        For p = 1 To Launch.AzPowers
                            If Power = UCase(Launch.Ar_DBPowers(p, 2)) Then
                                SSdata(StepX, 17) = Launch.Ar_DBPowers(p, 1)
                                Exit For
                            End If
                        Next p
                    Else
                        SSdata(StepX, 17) = 0
                    End If

                    ' As in block 19, only columns 9 onward go back into Ar_DBStars.
                    For d = 9 To UBound(Launch.Ar_DBStars, 2)
                        Launch.Ar_DBStars(x + 1, d) = SSdata(StepX, d)
                    Next d
                End If
            End If

            EndDateTime = Now
            Elapsed = EndDateTime.Subtract(StartDateTime)
            Threading.Interlocked.Add(ProcTicks, Elapsed.Ticks)
            Threading.Interlocked.Increment(Launch.AzProcessed)

            ' Stopping early leaves the rest of this slice unprocessed and not counted in
            ' AzProcessed.
            If AbortUpdate = True Then
                Exit For
            End If
        Next x
        PP_Systems_BlockReady(StepX) = True
    End Sub
    ''' <summary>
    ''' With BR = 1000 block 21 covers indexes 20000 through 20999; when UsedCPUCores is 21 it
    ''' extends to UBound(Ar_REF_Stardata) instead.
    ''' </summary>
    Public Sub C32_Stars_Block21()
        Dim StepX As Integer = 21
        Dim StartDateTime As DateTime
        Dim EndDateTime As DateTime
        Dim Elapsed As TimeSpan

        PP_Systems_BlockReady(StepX) = False

        Dim Endx As Integer
        If Launch.UsedCPUCores = StepX Then
            Endx = UBound(Ar_REF_Stardata)
        Else
            Endx = Launch.BR * (StepX) - 1
        End If

        For x = Launch.BR * (StepX - 1) To Endx
            StartDateTime = Now

            If Launch.Ar_DBStars(x + 1, 18) > 0 Then
                Dim tmp_Date As Integer = GetSystem("""date", 0, Ar_REF_Stardata(x), False, "")
                ' As in the other blocks, only a fetched date greater than column 16 leads to a
                ' rebuild.
                If (Launch.Ar_DBStars(x + 1, 16) < tmp_Date) Then
                    For d = 1 To UBound(Launch.Ar_DBStars, 2)
                        SSdata(StepX, d) = Launch.Ar_DBStars(x + 1, d)
                    Next d

                    DoUpdate = True
                    SSUpdate(x + 1) = True
                    SSdata(StepX, 16) = tmp_Date

                    Dim population As String = GetSystem("population", "", Ar_REF_Stardata(x), False, "")
                    SSdata(StepX, 15) = population

                    Dim Government As String = GetSystem("government", "", Ar_REF_Stardata(x), False, "")
                    SSdata(StepX, 11) = UCase(Government)

                    Dim Allegiance As String = GetSystem("allegiance", "", Ar_REF_Stardata(x), False, "")
                    SSdata(StepX, 14) = UCase(Allegiance)

                    Dim Faction As String = GetSystem("controllingFaction", "", Ar_REF_Stardata(x), False, "")
                    SSdata(StepX, 9) = UCase(Faction)
                    Dim State As String = GetSystem("state", "", Ar_REF_Stardata(x), False, "")
                    SSdata(StepX, 10) = UCase(State)
                    Dim Security As String = GetSystem("security", "", Ar_REF_Stardata(x), False, "")
                    SSdata(StepX, 12) = UCase(Security)
                    Dim Economy As String = GetSystem("economy", "", Ar_REF_Stardata(x), False, "")
                    SSdata(StepX, 13) = UCase(Economy)

                    Dim Power As String = UCase(GetSystem("power", "", Ar_REF_Stardata(x), False, ""))
                    If Power <> "" Then
                        For p = 1 To Launch.AzPowers
                            If Power = UCase(Launch.Ar_DBPowers(p, 2)) Then
                                SSdata(StepX, 17) = Launch.Ar_DBPowers(p, 1)
                                Exit For
                            End If
                        Next p
                    Else
                        ' An empty power name stores 0 in column 17, the same rule as in the
                        ' blocks above.
                        SSdata(StepX, 17) = 0
                    End If

                    For d = 9 To UBound(Launch.Ar_DBStars, 2)
                        Launch.Ar_DBStars(x + 1, d) = SSdata(StepX, d)
                    Next d
                End If
            End If

            EndDateTime = Now
            Elapsed = EndDateTime.Subtract(StartDateTime)
            Threading.Interlocked.Add(ProcTicks, Elapsed.Ticks)
            Threading.Interlocked.Increment(Launch.AzProcessed)

            If AbortUpdate = True Then
                Exit For
            End If
        Next x
        ' Marks block 21 as finished, whether the loop ran to Endx or stopped on AbortUpdate.
        PP_Systems_BlockReady(StepX) = True
    End Sub
End Module
