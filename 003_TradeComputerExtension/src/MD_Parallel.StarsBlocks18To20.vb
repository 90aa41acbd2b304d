' Three near-identical workers each refresh one fixed slice of the star list, so several threads
' can update the shared star table at once. Block N covers reference indices BR*(N-1) through
' BR*N-1. When N equals UsedCPUCores, the block instead runs to the end of Ar_REF_Stardata. For
' each index the worker reads fields through GetSystem and stages a copy of the table row in its
' own SSdata row. It writes columns 9 onward back when the source date is newer or RenewData
' forces a refresh. Progress is reported through PP_Stars_BlockReady, the interlocked counters
' ProcTicks and AzProcessed, and the DoUpdate and SSUpdate flags, while AbortUpdate stops a worker
' between entries.
Imports System.Math

Partial Module MD_Parallel

    ''' <summary>
    ''' Worker for slice 18; its loop body matches blocks 19 and 20 line for line, so a change to
    ''' one must be made in all three.
    ''' </summary>
    Public Sub C32_Stars_Block18()
        Dim ThreadNo As Integer = 18

        ' Cleared before any work so a poller does not see this block as finished from an earlier
        ' run; it becomes True again only after the loop ends, including when AbortUpdate cuts the
        ' loop short.
        PP_Stars_BlockReady(ThreadNo) = False

        Dim StartTime As Date
        Dim EndTime As Date
        Dim StartCalc As TimeSpan
        Dim anzBlocks As Integer

        ' Only the block whose number equals the core count takes the remainder; e.g. with BR =
        ' 100, UsedCPUCores = 18 and UBound = 1834, this block runs 1700 to 1834 instead of
        ' stopping at 1799.
        If UsedCPUCores = ThreadNo Then
            anzBlocks = UBound(Ar_REF_Stardata)
        Else
            anzBlocks = BR * ThreadNo - 1
        End If

        ' With BR = 100, this block starts at X = 1700 and, unless it is the last block, ends at X
        ' = 1799.
        For X = BR * (ThreadNo - 1) To anzBlocks

            StartTime = Now
            ' Table rows sit one position after their reference index, hence X + 1; entries whose
            ' column 18 is zero or negative are skipped but are still timed and counted below.
            If Ar_DBStars(X + 1, 18) > 0 Then
                Dim oDateTime As String = """date"
                Dim oValue As Integer = 0
                ' The returned date is converted to Integer and compared with the stored value in
                ' column 16.
                oValue = GetSystem(oDateTime, oValue, (Ar_REF_Stardata(X)), "")
                'Aktuellster Stand?
                If (Ar_DBStars(X + 1, 16) < oValue Or RenewData = True) Then
                    'nein -> Element updaten
                    For j = 1 To UBound(Ar_DBStars, 2)
                        ' The whole row is staged first, so any column not refreshed below keeps
                        ' its stored value when the row is written back.
                        SSdata(ThreadNo, j) = Ar_DBStars(X + 1, j)
                    Next j
                    ' DoUpdate is shared by all blocks and is only ever set to True here; SSUpdate
                    ' marks just this row, and because block ranges do not overlap, each row is
                    ' written by one thread.
                    DoUpdate = True
                    SSUpdate(X + 1) = True
                    ' Column 16 takes the new date, so on the next run this row compares as
                    ' current unless the source changes again.
                    SSdata(ThreadNo, 16) = oValue

                    Dim oPopulation As String = "population"
                    Dim Value2 As String = ""
                    Value2 = GetSystem(oPopulation, Value2, (Ar_REF_Stardata(X)), "")
                    ' Population is stored as returned, while the text fields that follow are
                    ' upper-cased before storing.
                    SSdata(ThreadNo, 15) = Value2
                    Dim oGovernment As String = "government"
                    Dim Value4 As String = ""
                    Value4 = GetSystem(oGovernment, Value4, (Ar_REF_Stardata(X)), "")
                    SSdata(ThreadNo, 11) = UCase(Value4)
                    Dim oAllegiance As String = "allegiance"
                    Dim Value5 As String = ""
                    Value5 = GetSystem(oAllegiance, Value5, (Ar_REF_Stardata(X)), "")
                    SSdata(ThreadNo, 14) = UCase(Value5)
                    Dim oControllingFaction As String = "controllingFaction"
                    Dim Value6 As String = ""
                    Value6 = GetSystem(oControllingFaction, Value6, (Ar_REF_Stardata(X)), "")
                    SSdata(ThreadNo, 9) = UCase(Value6)
                    Dim oState As String = "state"
                    Dim Value8 As String = ""
                    Value8 = GetSystem(oState, Value8, (Ar_REF_Stardata(X)), "")
                    SSdata(ThreadNo, 10) = UCase(Value8)
                    Dim oSecurity As String = "security"
                    Dim Value9 As String = ""
                    Value9 = GetSystem(oSecurity, Value9, (Ar_REF_Stardata(X)), "")
                    SSdata(ThreadNo, 12) = UCase(Value9)
                    Dim oEconomy As String = "economy"
                    Dim Value10 As String = ""
                    Value10 = GetSystem(oEconomy, Value10, (Ar_REF_Stardata(X)), "")
                    SSdata(ThreadNo, 13) = UCase(Value10)
                    Dim oPower As String = "power"
                    Dim Value3 As String = ""
                    ' The power name is upper-cased once and compared with upper-cased names from
                    ' Ar_Powers, so the match ignores case; the first matching row supplies the
                    ' number from column 1.
                    Value3 = UCase(GetSystem(oPower, Value3, (Ar_REF_Stardata(X)), ""))
                    If Value3 <> "" Then
                        For o = 1 To AzPowers
                            If Value3 = (UCase(Ar_Powers(o, 2))) Then
                                SSdata(ThreadNo, 17) = Ar_Powers(o, 1)
                                Exit For
                            End If
                        Next o
                    Else
                        ' An empty power name stores 0, whereas a non-empty name with no match
                        ' leaves the staged column 17 value unchanged.
                        SSdata(ThreadNo, 17) = 0
                    End If
                    ' Write-back starts at column 9, so columns 1 to 8 are never changed here;
                    ' columns 9 to the last, including the untouched column 18, come from the
                    ' staged copy.
                    For y = 9 To UBound(Ar_DBStars, 2)
                        Ar_DBStars(X + 1, y) = SSdata(ThreadNo, y)
                    Next y
                End If
            End If

            EndTime = Now
            StartCalc = EndTime.Subtract(StartTime)
            ' Interlocked is used because every block thread adds to the same ProcTicks; skipped
            ' entries add their short check time too.
            Threading.Interlocked.Add(ProcTicks, StartCalc.Ticks)

            ' AzProcessed grows by one for every visited index, whether the row was updated,
            ' skipped or left current.
            Threading.Interlocked.Increment(AzProcessed)
            ' The abort flag is checked only after an entry's write-back has finished, so no row
            ' is left partly copied from SSdata.
            If AbortUpdate = True Then Exit For
        Next X

        PP_Stars_BlockReady(ThreadNo) = True
    End Sub


    ''' <summary>
    ''' Same steps as block 18, on slice 19: with BR = 100 that is indices 1800 to 1899, or 1800 to
    ''' the last index when UsedCPUCores is 19.
    ''' </summary>
    Public Sub C32_Stars_Block19()
        Dim ThreadNo As Integer = 19

        ' This block stages rows in row 19 of SSdata, which no other block in this file writes.
        PP_Stars_BlockReady(ThreadNo) = False

        Dim StartTime As Date
        Dim EndTime As Date
        Dim StartCalc As TimeSpan
        Dim anzBlocks As Integer

        If UsedCPUCores = ThreadNo Then
            anzBlocks = UBound(Ar_REF_Stardata)
        Else
            anzBlocks = BR * ThreadNo - 1
        End If

        For X = BR * (ThreadNo - 1) To anzBlocks

            StartTime = Now
            If Ar_DBStars(X + 1, 18) > 0 Then
                Dim oDateTime As String = """date"
                Dim oValue As Integer = 0
                ' As in block 18, this date decides below whether the stored row is refreshed.
                oValue = GetSystem(oDateTime, oValue, (Ar_REF_Stardata(X)), "")
                'Aktuellster Stand?
                If (Ar_DBStars(X + 1, 16) < oValue Or RenewData = True) Then
                    'nein -> Element updaten
                    For j = 1 To UBound(Ar_DBStars, 2)
                        SSdata(ThreadNo, j) = Ar_DBStars(X + 1, j)
                    Next j
                    DoUpdate = True
                    SSUpdate(X + 1) = True
                    SSdata(ThreadNo, 16) = oValue

                    Dim oPopulation As String = "population"
                    Dim Value2 As String = ""
                    Value2 = GetSystem(oPopulation, Value2, (Ar_REF_Stardata(X)), "")
                    SSdata(ThreadNo, 15) = Value2
                    Dim oGovernment As String = "government"
                    Dim Value4 As String = ""
                    Value4 = GetSystem(oGovernment, Value4, (Ar_REF_Stardata(X)), "")
                    SSdata(ThreadNo, 11) = UCase(Value4)
                    Dim oAllegiance As String = "allegiance"
                    Dim Value5 As String = ""
                    Value5 = GetSystem(oAllegiance, Value5, (Ar_REF_Stardata(X)), "")
                    SSdata(ThreadNo, 14) = UCase(Value5)
                    Dim oControllingFaction As String = "controllingFaction"
                    Dim Value6 As String = ""
                    Value6 = GetSystem(oControllingFaction, Value6, (Ar_REF_Stardata(X)), "")
                    SSdata(ThreadNo, 9) = UCase(Value6)
                    Dim oState As String = "state"
                    Dim Value8 As String = ""
                    Value8 = GetSystem(oState, Value8, (Ar_REF_Stardata(X)), "")
                    SSdata(ThreadNo, 10) = UCase(Value8)
                    Dim oSecurity As String = "security"
                    Dim Value9 As String = ""
                    Value9 = GetSystem(oSecurity, Value9, (Ar_REF_Stardata(X)), "")
                    SSdata(ThreadNo, 12) = UCase(Value9)
                    Dim oEconomy As String = "economy"
                    Dim Value10 As String = ""
                    Value10 = GetSystem(oEconomy, Value10, (Ar_REF_Stardata(X)), "")
                    SSdata(ThreadNo, 13) = UCase(Value10)
                    Dim oPower As String = "power"
                    Dim Value3 As String = ""
                    Value3 = UCase(GetSystem(oPower, Value3, (Ar_REF_Stardata(X)), ""))
                    If Value3 <> "" Then
                        For o = 1 To AzPowers
                            ' The search stops at the first matching name, so duplicate names in
                            ' Ar_Powers resolve to the lowest index.
                            If Value3 = (UCase(Ar_Powers(o, 2))) Then
                                SSdata(ThreadNo, 17) = Ar_Powers(o, 1)
                                Exit For
                            End If
                        Next o
                    Else
                        SSdata(ThreadNo, 17) = 0
                    End If
                    ' Columns 9 onward are copied back in one pass after all fields have been
                    ' staged.
                    For y = 9 To UBound(Ar_DBStars, 2)
                        Ar_DBStars(X + 1, y) = SSdata(ThreadNo, y)
                    Next y
                End If
            End If

            EndTime = Now
            StartCalc = EndTime.Subtract(StartTime)
            Threading.Interlocked.Add(ProcTicks, StartCalc.Ticks)

            Threading.Interlocked.Increment(AzProcessed)
            ' Leaving here still falls through to the ready flag below, so an aborted block
            ' reports itself done.
            If AbortUpdate = True Then Exit For
        Next X

        PP_Stars_BlockReady(ThreadNo) = True
    End Sub


    ''' <summary>
    ''' Last worker in this group: with UsedCPUCores = 20, BR = 100 and UBound = 1950 the range is
    ''' 1900 to 1950; if UBound is below 1900, the loop runs zero times and only the ready flag
    ''' toggles.
    ''' </summary>
    Public Sub C32_Stars_Block20()
        Dim ThreadNo As Integer = 20

        PP_Stars_BlockReady(ThreadNo) = False

        Dim StartTime As Date
        Dim EndTime As Date
        Dim StartCalc As TimeSpan
        Dim anzBlocks As Integer

        If UsedCPUCores = ThreadNo Then
            anzBlocks = UBound(Ar_REF_Stardata)
        Else
            anzBlocks = BR * ThreadNo - 1
        End If

        For X = BR * (ThreadNo - 1) To anzBlocks

            StartTime = Now
            ' Column 18 gates the entry exactly as in the other blocks.
            If Ar_DBStars(X + 1, 18) > 0 Then
                Dim oDateTime As String = """date"
                Dim oValue As Integer = 0
                oValue = GetSystem(oDateTime, oValue, (Ar_REF_Stardata(X)), "")
                'Aktuellster Stand?
                If (Ar_DBStars(X + 1, 16) < oValue Or RenewData = True) Then
                    'nein -> Element updaten
                    For j = 1 To UBound(Ar_DBStars, 2)
                        ' Row 20 of SSdata is overwritten for each refreshed entry, so nothing
                        ' staged for one index carries over to the next.
                        SSdata(ThreadNo, j) = Ar_DBStars(X + 1, j)
                    Next j
                    DoUpdate = True
                    SSUpdate(X + 1) = True
                    SSdata(ThreadNo, 16) = oValue

                    Dim oPopulation As String = "population"
                    Dim Value2 As String = ""
                    Value2 = GetSystem(oPopulation, Value2, (Ar_REF_Stardata(X)), "")
                    SSdata(ThreadNo, 15) = Value2
                    Dim oGovernment As String = "government"
                    Dim Value4 As String = ""
                    Value4 = GetSystem(oGovernment, Value4, (Ar_REF_Stardata(X)), "")
                    SSdata(ThreadNo, 11) = UCase(Value4)
                    Dim oAllegiance As String = "allegiance"
                    Dim Value5 As String = ""
                    Value5 = GetSystem(oAllegiance, Value5, (Ar_REF_Stardata(X)), "")
                    SSdata(ThreadNo, 14) = UCase(Value5)
                    Dim oControllingFaction As String = "controllingFaction"
                    Dim Value6 As String = ""
                    Value6 = GetSystem(oControllingFaction, Value6, (Ar_REF_Stardata(X)), "")
                    SSdata(ThreadNo, 9) = UCase(Value6)
                    Dim oState As String = "state"
                    Dim Value8 As String = ""
                    Value8 = GetSystem(oState, Value8, (Ar_REF_Stardata(X)), "")
                    SSdata(ThreadNo, 10) = UCase(Value8)
                    Dim oSecurity As String = "security"
                    Dim Value9 As String = ""
                    Value9 = GetSystem(oSecurity, Value9, (Ar_REF_Stardata(X)), "")
                    SSdata(ThreadNo, 12) = UCase(Value9)
                    Dim oEconomy As String = "economy"
                    Dim Value10 As String = ""
                    Value10 = GetSystem(oEconomy, Value10, (Ar_REF_Stardata(X)), "")
                    SSdata(ThreadNo, 13) = UCase(Value10)
                    Dim oPower As String = "power"
                    Dim Value3 As String = ""
                    Value3 = UCase(GetSystem(oPower, Value3, (Ar_REF_Stardata(X)), ""))
                    ' The lookup runs only for a non-empty name; AzPowers bounds it, so rows of
                    ' Ar_Powers above that count are never consulted.
                    If Value3 <> "" Then
                        For o = 1 To AzPowers
                            If Value3 = (UCase(Ar_Powers(o, 2))) Then
                                SSdata(ThreadNo, 17) = Ar_Powers(o, 1)
                                Exit For
                            End If
                        Next o
                    Else
                        SSdata(ThreadNo, 17) = 0
                    End If
                    ' Column 16 is at or above 9, so the date set earlier is written back in this
                    ' pass as well.
                    For y = 9 To UBound(Ar_DBStars, 2)
                        Ar_DBStars(X + 1, y) = SSdata(ThreadNo, y)
                    Next y
                End If
            End If

            EndTime = Now
            StartCalc = EndTime.Subtract(StartTime)
            ' StartCalc.Ticks covers the whole entry, including all GetSystem calls, measured by
            ' wall clock through Now.
            Threading.Interlocked.Add(ProcTicks, StartCalc.Ticks)

            Threading.Interlocked.Increment(AzProcessed)
            If AbortUpdate = True Then Exit For
        Next X

        ' Set only after the loop, so True means every write this block makes to Ar_DBStars and
        ' the shared counters has already been issued.
        PP_Stars_BlockReady(ThreadNo) = True
    End Sub


End Module
