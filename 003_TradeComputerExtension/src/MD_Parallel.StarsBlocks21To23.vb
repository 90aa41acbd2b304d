' Refreshes star-system records for three fixed slices of the shared star list, one slice per
' block number. The three subs are identical except for BlockNo. Each sub clears its ready flag
' and works out its index range from BR. For every record that qualifies, it reads a date from the
' matching Ar_REF_Stardata entry and, if that date is newer or RenewData is set, rebuilds the row
' through the block's own SSdata row and writes it back into Ar_DBStars. The subs share ProcTicks
' and AzProcessed through Interlocked calls, set DoUpdate and SSUpdate flags for the changed rows,
' and check AbortUpdate after each record.
Partial Module MD_Parallel
    'Block21-31: Used if more than 20 cores are being used
    Public Sub C32_Stars_Block21()
        Dim BlockNo As Integer = 21
        ' The flag stays False while the loop runs and is set True only after the loop ends.
        PP_Stars_BlockReady(BlockNo) = False

        Dim DStart As DateTime, DEnd As DateTime, DTotal As TimeSpan
        Dim LoopEnd As Integer

        ' The last block in use runs to the end of the list, which picks up the remainder that BR
        ' does not divide evenly. Otherwise, with BR = 1000, this block covers items 20000 to
        ' 20999.
        If UsedCPUCores = BlockNo Then
            LoopEnd = UBound(EXT_NorriVan.Ar_REF_Stardata)
        Else
            LoopEnd = EXT_NorriVan.BR * BlockNo - 1
        End If
        Dim cVal As String
        Dim itemp As Integer, stemp As String
        ' Ar_REF_Stardata is indexed from 0 and Ar_DBStars from 1, so item SBodiesNo always pairs
        ' with Ar_DBStars row SBodiesNo + 1.
        For SBodiesNo = EXT_NorriVan.BR * (BlockNo - 1) To LoopEnd
            DStart = Now
            ' Only rows whose column 18 is above zero are examined; the rest are still timed and
            ' counted below.
            If Ar_DBStars(SBodiesNo + 1, 18) > 0 Then
                ' The date key is passed with a leading double-quote character, unlike the other
                ' keys, and 0 is given as the second argument.
                itemp = GetSystem(Chr(34) & "date", 0, EXT_NorriVan.Ar_REF_Stardata(SBodiesNo))
                ' A row is rebuilt when its stored date in column 16 is older than the fetched
                ' one, or for every qualifying row when RenewData is True.
                If Ar_DBStars(SBodiesNo + 1, 16) < itemp Or EXT_NorriVan.RenewData = True Then
                    ' The whole Ar_DBStars row is copied first, so any column not overwritten
                    ' below keeps its stored value.
                    For j = 1 To UBound(Ar_DBStars, 2)
                        EXT_NorriVan.SSdata(BlockNo, j) = Ar_DBStars(SBodiesNo + 1, j)
                    Next
                    EXT_NorriVan.DoUpdate = True
                    ' Marks this Ar_DBStars row as changed; DoUpdate is the single shared flag
                    ' saying at least one row changed.
                    EXT_NorriVan.SSUpdate(SBodiesNo + 1) = True
                    EXT_NorriVan.SSdata(BlockNo, 16) = itemp
                    'population
                    stemp = ""
                    stemp = GetSystem("population", stemp, EXT_NorriVan.Ar_REF_Stardata(SBodiesNo))
                    ' Population is stored as returned, while the text fields below are
                    ' upper-cased.
                    EXT_NorriVan.SSdata(BlockNo, 15) = stemp
                    'government
                    stemp = ""
                    stemp = GetSystem("government", stemp, EXT_NorriVan.Ar_REF_Stardata(SBodiesNo))
                    EXT_NorriVan.SSdata(BlockNo, 11) = UCase(stemp)
                    'allegiance
                    stemp = ""
                    stemp = GetSystem("allegiance", stemp, EXT_NorriVan.Ar_REF_Stardata(SBodiesNo))
                    EXT_NorriVan.SSdata(BlockNo, 14) = UCase(stemp)
                    'controllingFaction
                    stemp = ""
                    stemp = GetSystem("controllingFaction", stemp, EXT_NorriVan.Ar_REF_Stardata(SBodiesNo))
                    EXT_NorriVan.SSdata(BlockNo, 9) = UCase(stemp)
                    'state
                    stemp = ""
                    stemp = GetSystem("state", stemp, EXT_NorriVan.Ar_REF_Stardata(SBodiesNo))
                    EXT_NorriVan.SSdata(BlockNo, 10) = UCase(stemp)
                    'securtiy
                    stemp = ""
                    stemp = GetSystem("security", stemp, EXT_NorriVan.Ar_REF_Stardata(SBodiesNo))
                    EXT_NorriVan.SSdata(BlockNo, 12) = UCase(stemp)
                    'economy
                    stemp = ""
                    stemp = GetSystem("economy", stemp, EXT_NorriVan.Ar_REF_Stardata(SBodiesNo))
                    EXT_NorriVan.SSdata(BlockNo, 13) = UCase(stemp)
                    'power
                    cVal = ""
                    ' Both sides are upper-cased before comparing, so the power match ignores
                    ' case. For example, a returned value and an Ar_Powers column 2 entry that
                    ' differ only in letter case still match, and column 17 gets that entry's
                    ' column 1 value.
                    cVal = UCase(GetSystem("power", cVal, EXT_NorriVan.Ar_REF_Stardata(SBodiesNo)))
                    ' If a non-empty power matches no Ar_Powers entry, column 17 keeps the value
                    ' copied from the stored row.
                    If cVal <> "" Then
                        For Pi = 1 To AzPowers
                            If cVal = UCase(Ar_Powers(Pi, 2)) Then
                                EXT_NorriVan.SSdata(BlockNo, 17) = Ar_Powers(Pi, 1)
                                Exit For
                            End If
                        Next Pi
                    Else
                        EXT_NorriVan.SSdata(BlockNo, 17) = 0
                    End If

                    ' Only columns 9 onward are written back. Columns 1 to 8 were copied into
                    ' SSdata unchanged, so the stored row keeps them as they were.
                    For j = 9 To UBound(Ar_DBStars, 2)
                        Ar_DBStars(SBodiesNo + 1, j) = EXT_NorriVan.SSdata(BlockNo, j)
                    Next
                End If
            End If

            DEnd = Now
            DTotal = DEnd.Subtract(DStart)
            ' The elapsed time of every item is added, including items skipped by the checks
            ' above. The Interlocked calls keep the shared totals correct if several blocks update
            ' them at once.
            Threading.Interlocked.Add(EXT_NorriVan.ProcTicks, DTotal.Ticks)
            Threading.Interlocked.Increment(AzProcessed)
            ' The abort check comes after the counters, so the current item is finished and
            ' counted before the loop stops.
            If AbortUpdate = True Then Exit For
        Next
        ' Set True after an abort as well, so True means the loop has ended, not that every item
        ' was processed.
        PP_Stars_BlockReady(BlockNo) = True
    End Sub

    ''' <summary>
    ''' Same steps as block 21 on slice 22, using SSdata row 22. With BR = 1000 it processes
    ''' Ar_REF_Stardata items 21000 to 21999, which are Ar_DBStars rows 21001 to 22000.
    ''' </summary>
    Public Sub C32_Stars_Block22()
        Dim BlockNo As Integer = 22
        PP_Stars_BlockReady(BlockNo) = False

        Dim DStart As DateTime, DEnd As DateTime, DTotal As TimeSpan
        Dim LoopEnd As Integer

        ' When exactly 22 cores are in use, this block runs to the end of Ar_REF_Stardata. For
        ' example, with 22500 entries and BR = 1000 it covers 21000 to 22499.
        If UsedCPUCores = BlockNo Then
            LoopEnd = UBound(EXT_NorriVan.Ar_REF_Stardata)
        Else
            LoopEnd = EXT_NorriVan.BR * BlockNo - 1
        End If
        Dim cVal As String
        Dim itemp As Integer, stemp As String
        For SBodiesNo = EXT_NorriVan.BR * (BlockNo - 1) To LoopEnd
            DStart = Now
            ' As in block 21, column 18 decides whether a record is examined at all.
            If Ar_DBStars(SBodiesNo + 1, 18) > 0 Then
                itemp = GetSystem(Chr(34) & "date", 0, EXT_NorriVan.Ar_REF_Stardata(SBodiesNo))
                If Ar_DBStars(SBodiesNo + 1, 16) < itemp Or EXT_NorriVan.RenewData = True Then
                    For j = 1 To UBound(Ar_DBStars, 2)
                        EXT_NorriVan.SSdata(BlockNo, j) = Ar_DBStars(SBodiesNo + 1, j)
                    Next
                    EXT_NorriVan.DoUpdate = True
                    EXT_NorriVan.SSUpdate(SBodiesNo + 1) = True
                    ' The fetched date is stored in column 16, so the next pass rebuilds this row
                    ' only for a newer date or RenewData.
                    EXT_NorriVan.SSdata(BlockNo, 16) = itemp
                    'population
                    stemp = ""
                    stemp = GetSystem("population", stemp, EXT_NorriVan.Ar_REF_Stardata(SBodiesNo))
                    EXT_NorriVan.SSdata(BlockNo, 15) = stemp
                    'government
                    stemp = ""
                    stemp = GetSystem("government", stemp, EXT_NorriVan.Ar_REF_Stardata(SBodiesNo))
                    EXT_NorriVan.SSdata(BlockNo, 11) = UCase(stemp)
                    'allegiance
                    stemp = ""
                    stemp = GetSystem("allegiance", stemp, EXT_NorriVan.Ar_REF_Stardata(SBodiesNo))
                    EXT_NorriVan.SSdata(BlockNo, 14) = UCase(stemp)
                    'controllingFaction
                    stemp = ""
                    stemp = GetSystem("controllingFaction", stemp, EXT_NorriVan.Ar_REF_Stardata(SBodiesNo))
                    EXT_NorriVan.SSdata(BlockNo, 9) = UCase(stemp)
                    'state
                    stemp = ""
                    stemp = GetSystem("state", stemp, EXT_NorriVan.Ar_REF_Stardata(SBodiesNo))
                    EXT_NorriVan.SSdata(BlockNo, 10) = UCase(stemp)
                    'securtiy
                    stemp = ""
                    stemp = GetSystem("security", stemp, EXT_NorriVan.Ar_REF_Stardata(SBodiesNo))
                    EXT_NorriVan.SSdata(BlockNo, 12) = UCase(stemp)
                    'economy
                    stemp = ""
                    stemp = GetSystem("economy", stemp, EXT_NorriVan.Ar_REF_Stardata(SBodiesNo))
                    EXT_NorriVan.SSdata(BlockNo, 13) = UCase(stemp)
                    'power
                    cVal = ""
                    cVal = UCase(GetSystem("power", cVal, EXT_NorriVan.Ar_REF_Stardata(SBodiesNo)))
                    If cVal <> "" Then
                        For Pi = 1 To AzPowers
                            If cVal = UCase(Ar_Powers(Pi, 2)) Then
                                EXT_NorriVan.SSdata(BlockNo, 17) = Ar_Powers(Pi, 1)
                                Exit For
                            End If
                        Next Pi
                    Else
                        ' An empty power text sets column 17 to 0 instead of keeping the stored
                        ' value.
                        EXT_NorriVan.SSdata(BlockNo, 17) = 0
                    End If

                    ' Write-back covers columns 9 to the last column, including 15, 16 and 17 set
                    ' above.
                    For j = 9 To UBound(Ar_DBStars, 2)
                        Ar_DBStars(SBodiesNo + 1, j) = EXT_NorriVan.SSdata(BlockNo, j)
                    Next
                End If
            End If

            DEnd = Now
            DTotal = DEnd.Subtract(DStart)
            Threading.Interlocked.Add(EXT_NorriVan.ProcTicks, DTotal.Ticks)
            Threading.Interlocked.Increment(AzProcessed)
            ' Items left after an abort are neither processed nor counted in AzProcessed.
            If AbortUpdate = True Then Exit For
        Next
        PP_Stars_BlockReady(BlockNo) = True
    End Sub

    ''' <summary>
    ''' Same steps on slice 23, using SSdata row 23. With BR = 1000 it starts at item 22000 and,
    ''' unless it is the last block in use, stops at 22999.
    ''' </summary>
    Public Sub C32_Stars_Block23()
        Dim BlockNo As Integer = 23
        PP_Stars_BlockReady(BlockNo) = False

        Dim DStart As DateTime, DEnd As DateTime, DTotal As TimeSpan
        Dim LoopEnd As Integer

        ' If UsedCPUCores is below 23, this sub's range lies beyond the last block in use.
        If UsedCPUCores = BlockNo Then
            LoopEnd = UBound(EXT_NorriVan.Ar_REF_Stardata)
        Else
            LoopEnd = EXT_NorriVan.BR * BlockNo - 1
        End If
        Dim cVal As String
        Dim itemp As Integer, stemp As String
        ' If the start is above LoopEnd, the loop body never runs and the flag below is still set
        ' True.
        For SBodiesNo = EXT_NorriVan.BR * (BlockNo - 1) To LoopEnd
            DStart = Now
            If Ar_DBStars(SBodiesNo + 1, 18) > 0 Then
                itemp = GetSystem(Chr(34) & "date", 0, EXT_NorriVan.Ar_REF_Stardata(SBodiesNo))
                If Ar_DBStars(SBodiesNo + 1, 16) < itemp Or EXT_NorriVan.RenewData = True Then
                    For j = 1 To UBound(Ar_DBStars, 2)
                        EXT_NorriVan.SSdata(BlockNo, j) = Ar_DBStars(SBodiesNo + 1, j)
                    Next
                    EXT_NorriVan.DoUpdate = True
                    EXT_NorriVan.SSUpdate(SBodiesNo + 1) = True
                    EXT_NorriVan.SSdata(BlockNo, 16) = itemp
                    'population
                    stemp = ""
                    stemp = GetSystem("population", stemp, EXT_NorriVan.Ar_REF_Stardata(SBodiesNo))
                    EXT_NorriVan.SSdata(BlockNo, 15) = stemp
                    'government
                    stemp = ""
                    stemp = GetSystem("government", stemp, EXT_NorriVan.Ar_REF_Stardata(SBodiesNo))
                    EXT_NorriVan.SSdata(BlockNo, 11) = UCase(stemp)
                    'allegiance
                    stemp = ""
                    stemp = GetSystem("allegiance", stemp, EXT_NorriVan.Ar_REF_Stardata(SBodiesNo))
                    EXT_NorriVan.SSdata(BlockNo, 14) = UCase(stemp)
                    'controllingFaction
                    stemp = ""
                    stemp = GetSystem("controllingFaction", stemp, EXT_NorriVan.Ar_REF_Stardata(SBodiesNo))
                    EXT_NorriVan.SSdata(BlockNo, 9) = UCase(stemp)
                    'state
                    stemp = ""
                    stemp = GetSystem("state", stemp, EXT_NorriVan.Ar_REF_Stardata(SBodiesNo))
                    EXT_NorriVan.SSdata(BlockNo, 10) = UCase(stemp)
                    'securtiy
                    stemp = ""
                    stemp = GetSystem("security", stemp, EXT_NorriVan.Ar_REF_Stardata(SBodiesNo))
                    EXT_NorriVan.SSdata(BlockNo, 12) = UCase(stemp)
                    'economy
                    stemp = ""
                    stemp = GetSystem("economy", stemp, EXT_NorriVan.Ar_REF_Stardata(SBodiesNo))
                    EXT_NorriVan.SSdata(BlockNo, 13) = UCase(stemp)
                    'power
                    cVal = ""
                    cVal = UCase(GetSystem("power", cVal, EXT_NorriVan.Ar_REF_Stardata(SBodiesNo)))
                    If cVal <> "" Then
                        For Pi = 1 To AzPowers
                            If cVal = UCase(Ar_Powers(Pi, 2)) Then
                                EXT_NorriVan.SSdata(BlockNo, 17) = Ar_Powers(Pi, 1)
                                Exit For
                            End If
                        Next Pi
                    Else
                        EXT_NorriVan.SSdata(BlockNo, 17) = 0
                    End If

                    For j = 9 To UBound(Ar_DBStars, 2)
                        Ar_DBStars(SBodiesNo + 1, j) = EXT_NorriVan.SSdata(BlockNo, j)
                    Next
                End If
            End If

            DEnd = Now
            DTotal = DEnd.Subtract(DStart)
            ' Ticks are summed across all blocks, so ProcTicks is the total time spent on items,
            ' not wall-clock time.
            Threading.Interlocked.Add(EXT_NorriVan.ProcTicks, DTotal.Ticks)
            Threading.Interlocked.Increment(AzProcessed)
            If AbortUpdate = True Then Exit For
        Next
        ' Set True once the loop has ended, whether it completed or stopped on AbortUpdate.
        PP_Stars_BlockReady(BlockNo) = True
    End Sub

End Module
