' Refreshes the in-memory star table in parallel blocks: each of the three routines here walks its
' own slice of rows, re-reads fields from the matching reference record through GetSystem, and
' writes them back only when the reference date is newer than the stored one or RenewData is set.
' Each routine uses the SSdata row given by its block number as a scratch row, so no two of them
' work in the same scratch row, and each writes only columns 9 onward of Ar_DBStars. Progress goes
' into ProcTicks and AzProcessed through Interlocked calls. The PP_Stars_BlockReady entry for the
' block is cleared on entry and set when the loop ends, whether it finished or stopped on
' AbortUpdate. BR and UsedCPUCores must be set before any routine runs, since they fix each
' block's row range.
Partial Module MD_Parallel

    '***************************************************************************
    '*  Program C32_Stars for multi tasking                                    *
    '***************************************************************************
    Public Sub C32_Stars_Block9()
        ' Block number; it picks both the slice of rows and the SSdata scratch row, so each copy
        ' of this routine needs a distinct value.
        Dim iThread As Integer = 9
        Dim StopRow As Integer
        Dim StartRow As Integer
        Dim RowCOunter As Integer
        Dim sPar As String
        Dim iPar As Integer
        Dim sPar1 As String
        Dim sPar2 As String
        Dim sPar3 As String
        Dim sPar4 As String
        Dim sPar5 As String
        Dim sPar6 As String
        Dim sPar7 As String
        Dim sPar8 As String

        Dim TimerStartRowCalcGal As Date
        Dim TimerEndRowCalcGal As Date
        Dim TS As TimeSpan

        PP_Stars_BlockReady(iThread) = False

        ' The block whose number equals UsedCPUCores is the last one and runs to the final index
        ' of Ar_REF_Stardata, so rows left over when the count is not a multiple of BR are still
        ' processed.
        If UsedCPUCores = iThread Then
            StopRow = UBound(Ar_REF_Stardata)
        Else
            StopRow = BR * iThread - 1
        End If
        ' Example: with BR = 1000, block 9 starts at row 8000 and, unless it is the last block,
        ' stops at row 8999.
        StartRow = BR * (iThread - 1)

        ' RowCOunter indexes Ar_REF_Stardata, while the matching Ar_DBStars row is RowCOunter + 1,
        ' so reference row 8000 pairs with database row 8001.
        For RowCOunter = StartRow To StopRow
            TimerStartRowCalcGal = Now

            ' Only rows whose column 18 is positive are examined; other rows are skipped but are
            ' still timed and counted below.
            If Ar_DBStars(RowCOunter + 1, 18) > 0 Then
                sPar = """date"
                iPar = 0
                ' The reference record's date is read as an integer so it can be compared with the
                ' date stored in column 16.
                iPar = CInt(GetSystem(sPar, iPar, Ar_REF_Stardata(RowCOunter), ""))
                ' Example: a stored value of 100 against a reference value of 120 refreshes the
                ' row, while a stored 120 leaves it unchanged unless RenewData forces every row
                ' that passed the column 18 test to refresh.
                If Ar_DBStars(RowCOunter + 1, 16) < iPar Or RenewData Then
                    ' The whole row is copied into this block's scratch row first, so any column
                    ' not reassigned below keeps its current value when columns 9 onward are
                    ' written back.
                    For iDBstars = 1 To UBound(Ar_DBStars, 2)
                        SSdata(iThread, iDBstars) = Ar_DBStars(RowCOunter + 1, iDBstars)
                    Next

                    ' DoUpdate is only ever set to True here, so concurrent blocks writing it
                    ' cannot undo each other; SSUpdate marks which database row changed.
                    DoUpdate = True
                    SSUpdate(RowCOunter + 1) = True
                    SSdata(iThread, 16) = iPar

                    'Population
                    sPar1 = ""
                    ' Population is stored exactly as returned, while the text fields below are
                    ' upper-cased before storing.
                    sPar1 = GetSystem("population", sPar1, Ar_REF_Stardata(RowCOunter), "")
                    SSdata(iThread, 15) = sPar1

                    sPar2 = ""
                    sPar2 = GetSystem("government", sPar2, Ar_REF_Stardata(RowCOunter), "")
                    SSdata(iThread, 11) = UCase(sPar2)

                    sPar3 = ""
                    sPar3 = GetSystem("allegiance", sPar3, Ar_REF_Stardata(RowCOunter), "")
                    SSdata(iThread, 14) = UCase(sPar3)

                    sPar4 = ""
                    sPar4 = GetSystem("controllingFaction", sPar4, Ar_REF_Stardata(RowCOunter), "")
                    SSdata(iThread, 9) = UCase(sPar4)

                    sPar5 = ""
                    sPar5 = GetSystem("state", sPar5, Ar_REF_Stardata(RowCOunter), "")
                    SSdata(iThread, 10) = UCase(sPar5)

                    sPar6 = ""
                    sPar6 = GetSystem("security", sPar6, Ar_REF_Stardata(RowCOunter), "")
                    SSdata(iThread, 12) = UCase(sPar6)

                    sPar7 = ""
                    sPar7 = GetSystem("economy", sPar7, Ar_REF_Stardata(RowCOunter), "")
                    SSdata(iThread, 13) = UCase(sPar7)

                    sPar8 = ""
                    ' The power name is upper-cased and compared with the upper-cased names in
                    ' column 2 of Ar_Powers, so matching ignores case; the first match stores that
                    ' entry's column 1 value.
                    sPar8 = UCase(GetSystem("power", sPar8, Ar_REF_Stardata(RowCOunter), ""))
                    ' An empty name stores 0, while a non-empty name with no match leaves column
                    ' 17 at the value copied from the row.
                    If sPar8 <> "" Then
                        For iPow = 1 To AzPowers
                            If sPar8 = UCase(Ar_Powers(iPow, 2)) Then
                                SSdata(iThread, 17) = Ar_Powers(iPow, 1)
                                Exit For
                            End If
                        Next
                    Else
                        SSdata(iThread, 17) = 0
                    End If

                    ' Columns 1 to 8 are not written back, so only the fields from column 9 onward
                    ' change in the shared table.
                    For iSSd = 9 To UBound(Ar_DBStars, 2)
                        Ar_DBStars(RowCOunter + 1, iSSd) = SSdata(iThread, iSSd)
                    Next
                End If
            End If

            ' Elapsed time and the row count are added for every row, skipped ones included,
            ' through Interlocked because all blocks update the same totals.
            TimerEndRowCalcGal = Now
            TS = TimerEndRowCalcGal.Subtract(TimerStartRowCalcGal)
            Threading.Interlocked.Add(ProcTicks, TS.Ticks)
            Threading.Interlocked.Increment(AzProcessed)

            ' AbortUpdate is checked after each row, so a block stops only once its current row is
            ' done; the ready flag below is still set.
            If AbortUpdate Then Exit For

        Next
        ' Set after the loop whether it ran to the end or stopped early, marking that this block
        ' no longer uses its scratch row.
        PP_Stars_BlockReady(iThread) = True

    End Sub

    ''' <summary>
    ''' Same steps as block 9, applied to the tenth slice of rows and to row 10 of SSdata.
    ''' </summary>
    Public Sub C32_Stars_Block10()
        Dim iThread As Integer = 10
        Dim StopRow As Integer
        Dim StartRow As Integer
        Dim RowCOunter As Integer
        Dim sPar As String
        Dim iPar As Integer
        Dim sPar1 As String
        Dim sPar2 As String
        Dim sPar3 As String
        Dim sPar4 As String
        Dim sPar5 As String
        Dim sPar6 As String
        Dim sPar7 As String
        Dim sPar8 As String

        Dim TimerStartRowCalcGal As Date
        Dim TimerEndRowCalcGal As Date
        Dim TS As TimeSpan

        PP_Stars_BlockReady(iThread) = False

        If UsedCPUCores = iThread Then
            StopRow = UBound(Ar_REF_Stardata)
        Else
            StopRow = BR * iThread - 1
        End If
        ' Example: with BR = 1000 this block starts at row 9000 and, unless it is the last block,
        ' stops at row 9999.
        StartRow = BR * (iThread - 1)

        For RowCOunter = StartRow To StopRow
            TimerStartRowCalcGal = Now

            If Ar_DBStars(RowCOunter + 1, 18) > 0 Then
                sPar = """date"
                iPar = 0
                iPar = CInt(GetSystem(sPar, iPar, Ar_REF_Stardata(RowCOunter), ""))
                ' Rows whose stored date is not older than the reference date are left untouched
                ' here unless RenewData is set.
                If Ar_DBStars(RowCOunter + 1, 16) < iPar Or RenewData Then
                    For iDBstars = 1 To UBound(Ar_DBStars, 2)
                        SSdata(iThread, iDBstars) = Ar_DBStars(RowCOunter + 1, iDBstars)
                    Next

                    DoUpdate = True
                    SSUpdate(RowCOunter + 1) = True
                    SSdata(iThread, 16) = iPar

                    'Population
                    sPar1 = ""
                    sPar1 = GetSystem("population", sPar1, Ar_REF_Stardata(RowCOunter), "")
                    SSdata(iThread, 15) = sPar1

                    sPar2 = ""
                    sPar2 = GetSystem("government", sPar2, Ar_REF_Stardata(RowCOunter), "")
                    SSdata(iThread, 11) = UCase(sPar2)

                    sPar3 = ""
                    sPar3 = GetSystem("allegiance", sPar3, Ar_REF_Stardata(RowCOunter), "")
                    SSdata(iThread, 14) = UCase(sPar3)

                    sPar4 = ""
                    sPar4 = GetSystem("controllingFaction", sPar4, Ar_REF_Stardata(RowCOunter), "")
                    SSdata(iThread, 9) = UCase(sPar4)

                    sPar5 = ""
                    sPar5 = GetSystem("state", sPar5, Ar_REF_Stardata(RowCOunter), "")
                    SSdata(iThread, 10) = UCase(sPar5)

                    sPar6 = ""
                    sPar6 = GetSystem("security", sPar6, Ar_REF_Stardata(RowCOunter), "")
                    SSdata(iThread, 12) = UCase(sPar6)

                    sPar7 = ""
                    sPar7 = GetSystem("economy", sPar7, Ar_REF_Stardata(RowCOunter), "")
                    SSdata(iThread, 13) = UCase(sPar7)

                    sPar8 = ""
                    sPar8 = UCase(GetSystem("power", sPar8, Ar_REF_Stardata(RowCOunter), ""))
                    If sPar8 <> "" Then
                        For iPow = 1 To AzPowers
                            If sPar8 = UCase(Ar_Powers(iPow, 2)) Then
                                SSdata(iThread, 17) = Ar_Powers(iPow, 1)
                                Exit For
                            End If
                        Next
                    Else
                        SSdata(iThread, 17) = 0
                    End If

                    ' Write-back covers the same columns as in block 9, into rows that no other
                    ' block's range includes.
                    For iSSd = 9 To UBound(Ar_DBStars, 2)
                        Ar_DBStars(RowCOunter + 1, iSSd) = SSdata(iThread, iSSd)
                    Next
                End If
            End If

            TimerEndRowCalcGal = Now
            TS = TimerEndRowCalcGal.Subtract(TimerStartRowCalcGal)
            Threading.Interlocked.Add(ProcTicks, TS.Ticks)
            Threading.Interlocked.Increment(AzProcessed)

            If AbortUpdate Then Exit For

        Next
        ' Cleared at entry and set here, so the flag reads False for as long as block 10 is still
        ' working.
        PP_Stars_BlockReady(iThread) = True

    End Sub

    ''' <summary>
    ''' Same steps again for the eleventh slice of rows, using row 11 of SSdata.
    ''' </summary>
    Public Sub C32_Stars_Block11()
        Dim iThread As Integer = 11
        Dim StopRow As Integer
        Dim StartRow As Integer
        Dim RowCOunter As Integer
        Dim sPar As String
        Dim iPar As Integer
        Dim sPar1 As String
        Dim sPar2 As String
        Dim sPar3 As String
        Dim sPar4 As String
        Dim sPar5 As String
        Dim sPar6 As String
        Dim sPar7 As String
        Dim sPar8 As String

        Dim TimerStartRowCalcGal As Date
        Dim TimerEndRowCalcGal As Date
        Dim TS As TimeSpan

        PP_Stars_BlockReady(iThread) = False

        ' Example: with BR = 500 and UsedCPUCores = 11, this is the last block and covers row 5000
        ' up to the final index of Ar_REF_Stardata; if that index is below 5000, the loop body
        ' never runs.
        If UsedCPUCores = iThread Then
            StopRow = UBound(Ar_REF_Stardata)
        Else
            StopRow = BR * iThread - 1
        End If
        StartRow = BR * (iThread - 1)

        For RowCOunter = StartRow To StopRow
            TimerStartRowCalcGal = Now

            If Ar_DBStars(RowCOunter + 1, 18) > 0 Then
                sPar = """date"
                iPar = 0
                iPar = CInt(GetSystem(sPar, iPar, Ar_REF_Stardata(RowCOunter), ""))
                If Ar_DBStars(RowCOunter + 1, 16) < iPar Or RenewData Then
                    For iDBstars = 1 To UBound(Ar_DBStars, 2)
                        SSdata(iThread, iDBstars) = Ar_DBStars(RowCOunter + 1, iDBstars)
                    Next

                    DoUpdate = True
                    SSUpdate(RowCOunter + 1) = True
                    SSdata(iThread, 16) = iPar

                    'Population
                    sPar1 = ""
                    sPar1 = GetSystem("population", sPar1, Ar_REF_Stardata(RowCOunter), "")
                    SSdata(iThread, 15) = sPar1

                    sPar2 = ""
                    sPar2 = GetSystem("government", sPar2, Ar_REF_Stardata(RowCOunter), "")
                    SSdata(iThread, 11) = UCase(sPar2)

                    sPar3 = ""
                    sPar3 = GetSystem("allegiance", sPar3, Ar_REF_Stardata(RowCOunter), "")
                    SSdata(iThread, 14) = UCase(sPar3)

                    sPar4 = ""
                    sPar4 = GetSystem("controllingFaction", sPar4, Ar_REF_Stardata(RowCOunter), "")
                    SSdata(iThread, 9) = UCase(sPar4)

                    sPar5 = ""
                    sPar5 = GetSystem("state", sPar5, Ar_REF_Stardata(RowCOunter), "")
                    SSdata(iThread, 10) = UCase(sPar5)

                    sPar6 = ""
                    sPar6 = GetSystem("security", sPar6, Ar_REF_Stardata(RowCOunter), "")
                    SSdata(iThread, 12) = UCase(sPar6)

                    sPar7 = ""
                    sPar7 = GetSystem("economy", sPar7, Ar_REF_Stardata(RowCOunter), "")
                    SSdata(iThread, 13) = UCase(sPar7)

                    sPar8 = ""
                    sPar8 = UCase(GetSystem("power", sPar8, Ar_REF_Stardata(RowCOunter), ""))
                    If sPar8 <> "" Then
                        ' AzPowers bounds the search; if it is zero or less, no name can match and
                        ' column 17 keeps its copied value.
                        For iPow = 1 To AzPowers
                            If sPar8 = UCase(Ar_Powers(iPow, 2)) Then
                                SSdata(iThread, 17) = Ar_Powers(iPow, 1)
                                Exit For
                            End If
                        Next
                    Else
                        SSdata(iThread, 17) = 0
                    End If

                    For iSSd = 9 To UBound(Ar_DBStars, 2)
                        Ar_DBStars(RowCOunter + 1, iSSd) = SSdata(iThread, iSSd)
                    Next
                End If
            End If

            TimerEndRowCalcGal = Now
            TS = TimerEndRowCalcGal.Subtract(TimerStartRowCalcGal)
            Threading.Interlocked.Add(ProcTicks, TS.Ticks)
            Threading.Interlocked.Increment(AzProcessed)

            ' Exiting here ends only this block's slice; the other blocks check the same flag
            ' after each of their own rows.
            If AbortUpdate Then Exit For

        Next
        ' Marks block 11 finished, including when the loop was cut short by AbortUpdate.
        PP_Stars_BlockReady(iThread) = True

    End Sub

End Module
