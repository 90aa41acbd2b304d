' Refreshes star-system rows in parallel, with each routine handling one contiguous slice of rows
' chosen by its block constant. A row is refreshed when its column 18 is positive and its stored
' date in column 16 is older than the date in the matching reference record. For such a row, the
' routine copies it into the block's own row of SSdata, overwrites columns 9 to 17 from the
' reference data, writes columns 9 onward back, and flags the row in SSUpdate and DoUpdate.
' PP_Systems_BlockReady brackets each run, and timing and progress go to shared counters through
' Interlocked.
Partial Module Paralell
    ''' <summary>
    ''' Worker for block 31; it handles rows BR*30 through BR*31 - 1, so with BR = 1000 that
    ''' is rows 30000 to 30999.
    ''' </summary>
    Public Sub C32_Stars_Block31()
        Const BlkNr As Integer = 31

        ' Cleared before any row is touched, so the flag reads True only after this run has ended.
        PP_Systems_BlockReady(BlkNr) = False

        Dim timebefore, timeafter As Date
        Dim spanafter As TimeSpan
        Dim MaxRows As Integer
        Dim MinRows As Integer
        ' The block numbered like the core count runs to the end of the reference data, so
        ' leftover rows from BR*BlkNr on are not dropped.
        If UsedCPUCores = BlkNr Then
            MaxRows = UBound(Ar_REF_Stardata)
        Else
            MaxRows = BR * (BlkNr) - 1
        End If
        MinRows = BR * (BlkNr - 1)

        ' Ar_REF_Stardata is indexed by rows, while Ar_DBStars and SSUpdate use rows + 1, so
        ' reference record 30000 pairs with stars row 30001.
        For rows = MinRows To MaxRows

            timebefore = Now
            ' Rows with column 18 at zero or below are skipped, but they are still timed and
            ' counted below.
            If Ar_DBStars(rows + 1, 18) > 0 Then
                Dim knowndate As Integer = GetSystem("""date", 0, Ar_REF_Stardata(rows))
                ' Only a strictly newer reference date triggers a refresh; an equal date leaves
                ' the row alone.
                If Ar_DBStars(rows + 1, 16) < knowndate Then

                    ' The full row is copied first because each block works in its own SSdata row,
                    ' and column 17 must keep its old value if no power matches below.
                    For a = 1 To UBound(Ar_DBStars, 2)
                        SSdata(BlkNr, a) = Ar_DBStars(rows + 1, a)
                    Next a

                    DoUpdate = True
                    SSUpdate(rows + 1) = True
                    SSdata(BlkNr, 16) = knowndate
                    SSdata(BlkNr, 15) = GetSystem("population", "", Ar_REF_Stardata(rows))
                    SSdata(BlkNr, 11) = UCase(GetSystem("government", "", Ar_REF_Stardata(rows)))
                    SSdata(BlkNr, 14) = UCase(GetSystem("allegiance", "", Ar_REF_Stardata(rows)))
                    SSdata(BlkNr, 9) = UCase(GetSystem("controllingFaction", "", Ar_REF_Stardata(rows)))
                    SSdata(BlkNr, 10) = UCase(GetSystem("state", "", Ar_REF_Stardata(rows)))
                    SSdata(BlkNr, 12) = UCase(GetSystem("security", "", Ar_REF_Stardata(rows)))
                    SSdata(BlkNr, 13) = UCase(GetSystem("economy", "", Ar_REF_Stardata(rows)))

                    Dim polit As String
                    polit = UCase(GetSystem("power", "", Ar_REF_Stardata(rows)))
                    ' An empty power name stores 0. A non-empty name that matches no Ar_DBPowers
                    ' entry, compared case-insensitively, leaves the copied value in place.
                    If polit <> "" Then
                        For a = 1 To AzPowers
                            If polit = UCase(Ar_DBPowers(a, 2)) Then
                                SSdata(BlkNr, 17) = Ar_DBPowers(a, 1)
                                Exit For
                            End If
                        Next a
                    Else
                        SSdata(BlkNr, 17) = 0
                    End If

                    ' Columns 1 to 8 are never written back, and columns from 18 on return
                    ' unchanged from the copy.
                    For a = 9 To UBound(Ar_DBStars, 2)
                        Ar_DBStars(rows + 1, a) = SSdata(BlkNr, a)
                    Next a

                End If
            End If
            timeafter = Now
            spanafter = timeafter.Subtract(timebefore)
            ' Interlocked is used because every block adds to ProcTicks and AzProcessed
            ' concurrently.
            Threading.Interlocked.Add(ProcTicks, spanafter.Ticks)
            Threading.Interlocked.Increment(AzProcessed)
            ' Abort is checked only after the current row is counted, so a row in progress is
            ' always finished.
            If AbortUpdate Then Exit For
        Next rows


        ' Also set after an abort, so it marks the end of the run, not that every row was
        ' refreshed.
        PP_Systems_BlockReady(BlkNr) = True
    End Sub
    ''' <summary>
    ''' Same as block 31, for rows BR*31 through BR*32 - 1.
    ''' </summary>
    Public Sub C32_Stars_Block32()
        Const BlkNr As Integer = 32

        PP_Systems_BlockReady(BlkNr) = False

        Dim timebefore, timeafter As Date
        Dim spanafter As TimeSpan
        Dim MaxRows As Integer
        Dim MinRows As Integer
        ' For example, with UsedCPUCores = 32, BR = 1000 and UBound(Ar_REF_Stardata) = 32450, this
        ' block covers rows 31000 to 32450 instead of stopping at 31999.
        If UsedCPUCores = BlkNr Then
            MaxRows = UBound(Ar_REF_Stardata)
        Else
            MaxRows = BR * (BlkNr) - 1
        End If
        MinRows = BR * (BlkNr - 1)

        For rows = MinRows To MaxRows

            timebefore = Now
            ' Same row pairing, gating and column mapping as block 31; only BlkNr differs, which
            ' also selects the SSdata scratch row.
            If Ar_DBStars(rows + 1, 18) > 0 Then
                Dim knowndate As Integer = GetSystem("""date", 0, Ar_REF_Stardata(rows))
                If Ar_DBStars(rows + 1, 16) < knowndate Then

                    For a = 1 To UBound(Ar_DBStars, 2)
                        SSdata(BlkNr, a) = Ar_DBStars(rows + 1, a)
                    Next a

                    DoUpdate = True
                    SSUpdate(rows + 1) = True
                    SSdata(BlkNr, 16) = knowndate
                    SSdata(BlkNr, 15) = GetSystem("population", "", Ar_REF_Stardata(rows))
                    SSdata(BlkNr, 11) = UCase(GetSystem("government", "", Ar_REF_Stardata(rows)))
                    SSdata(BlkNr, 14) = UCase(GetSystem("allegiance", "", Ar_REF_Stardata(rows)))
                    SSdata(BlkNr, 9) = UCase(GetSystem("controllingFaction", "", Ar_REF_Stardata(rows)))
                    SSdata(BlkNr, 10) = UCase(GetSystem("state", "", Ar_REF_Stardata(rows)))
                    SSdata(BlkNr, 12) = UCase(GetSystem("security", "", Ar_REF_Stardata(rows)))
                    SSdata(BlkNr, 13) = UCase(GetSystem("economy", "", Ar_REF_Stardata(rows)))

                    Dim polit As String
                    polit = UCase(GetSystem("power", "", Ar_REF_Stardata(rows)))
                    If polit <> "" Then
                        For a = 1 To AzPowers
                            If polit = UCase(Ar_DBPowers(a, 2)) Then
                                SSdata(BlkNr, 17) = Ar_DBPowers(a, 1)
                                Exit For
                            End If
                        Next a
                    Else
                        SSdata(BlkNr, 17) = 0
                    End If

                    For a = 9 To UBound(Ar_DBStars, 2)
                        Ar_DBStars(rows + 1, a) = SSdata(BlkNr, a)
                    Next a

                End If
            End If
            timeafter = Now
            spanafter = timeafter.Subtract(timebefore)
            Threading.Interlocked.Add(ProcTicks, spanafter.Ticks)
            Threading.Interlocked.Increment(AzProcessed)
            If AbortUpdate Then Exit For
        Next rows


        ' As in block 31, set whether the loop ran out or was aborted.
        PP_Systems_BlockReady(BlkNr) = True
    End Sub

End Module
