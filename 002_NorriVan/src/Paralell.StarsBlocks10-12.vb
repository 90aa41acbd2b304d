' Refreshes cached star-system rows from reference data in three block workers (blocks 10, 11 and
' 12), each scanning its own contiguous slice of Ar_REF_Stardata. For a row whose stored date is
' older than the reference date, the worker stages the row in its own SSdata row, overwrites the
' refreshed fields from GetSystem lookups and copies columns 9 onward back into Ar_DBStars. Each
' worker flags changed rows in SSUpdate and sets DoUpdate. It adds per-row timing and a processed
' count to shared counters through Interlocked. It brackets its run with PP_Systems_BlockReady for
' its block number.
Partial Module Paralell
    Public Sub C32_Stars_Block10()
        Dim Block As Integer = 10
        ' The flag is cleared on entry and set again after the loop, including when AbortUpdate
        ' ends the loop early, so a waiter sees True both on completion and on abort.
        PP_Systems_BlockReady(Block) = False
        Dim RefI As Integer
        Dim TimeS, TimeE As DateTime
        ' The block whose number equals UsedCPUCores runs to the last reference entry, so rows
        ' left over from the BR-sized division still get handled. Otherwise, with BR = 1000, block
        ' 10 covers RefI 9000 to 9999.
        Dim StartPos As Integer = If(UsedCPUCores = Block, UBound(Ar_REF_Stardata), (BR * Block) - 1)
        ' RefI indexes Ar_REF_Stardata from zero, while the matching Ar_DBStars row is always RefI
        ' + 1, so the two arrays stay aligned by a one-row offset.
        For RefI = (BR * (Block - 1)) To StartPos
            TimeS = Now
            Dim TimeC As TimeSpan
            ' Rows whose column 18 is zero or negative are skipped, but they are still timed and
            ' counted below.
            If Ar_DBStars(RefI + 1, 18) > 0 Then
                Dim SDate As Integer = GetSystem("""date", 0, Ar_REF_Stardata(RefI))
                ' The comparison is strict, so a row whose stored date equals the reference date
                ' is left untouched.
                If Ar_DBStars(RefI + 1, 16) < SDate Then
                    ' The whole row is staged first, so any column not overwritten below keeps its
                    ' stored value when copied back.
                    For Y = 1 To UBound(Ar_DBStars, 2)
                        SSdata(Block, Y) = Ar_DBStars(RefI + 1, Y)
                    Next Y
                    DoUpdate = True
                    ' SSUpdate marks this particular row as changed, while DoUpdate only records
                    ' that at least one row in any block changed.
                    SSUpdate(RefI + 1) = True
                    SSdata(Block, 16) = SDate
                    SSdata(Block, 15) = GetSystem("population", "", Ar_REF_Stardata(RefI))
                    SSdata(Block, 11) = UCase(GetSystem("government", "", Ar_REF_Stardata(RefI)))
                    SSdata(Block, 14) = UCase(GetSystem("allegiance", "", Ar_REF_Stardata(RefI)))
                    SSdata(Block, 9) = UCase(GetSystem("controllingFaction", "", Ar_REF_Stardata(RefI)))
                    SSdata(Block, 10) = UCase(GetSystem("state", "", Ar_REF_Stardata(RefI)))
                    SSdata(Block, 12) = UCase(GetSystem("security", "", Ar_REF_Stardata(RefI)))
                    SSdata(Block, 13) = UCase(GetSystem("economy", "", Ar_REF_Stardata(RefI)))
                    Dim PP_Powers As String = UCase(GetSystem("power", "", Ar_REF_Stardata(RefI)))
                    If PP_Powers <> "" Then
                        ' Both sides are upper-cased, so the match ignores case. If no entry
                        ' matches, column 17 keeps the value staged from the stored row rather
                        ' than being set to 0.
                        For I = 1 To AzPowers
                            If PP_Powers = UCase(Ar_DBPowers(I, 2)) Then
                                SSdata(Block, 17) = Ar_DBPowers(I, 1)
                                Exit For
                            End If
                        Next I
                    Else
                        SSdata(Block, 17) = 0
                    End If
                    ' Only columns 9 onward are written back, so columns 1 to 8 of the stored row
                    ' are never altered here.
                    For X = 9 To UBound(Ar_DBStars, 2)
                        Ar_DBStars(RefI + 1, X) = SSdata(Block, X)
                    Next X
                End If
            End If
            TimeE = Now
            TimeC = TimeE - TimeS
            ' Elapsed ticks and the row count are added atomically because these counters are
            ' shared with the other block workers.
            Threading.Interlocked.Add(ProcTicks, TimeC.Ticks)
            Threading.Interlocked.Increment(AzProcessed)
            ' The abort flag is checked only after the current row is counted, so an aborted run
            ' still includes that row in AzProcessed.
            If AbortUpdate Then Exit For
        Next RefI
        PP_Systems_BlockReady(Block) = True
    End Sub

    Public Sub C32_Stars_Block11()
        Dim Block As Integer = 11
        ' SSdata row 11 is this worker's private staging row, so each block number must be
        ' distinct to keep workers from overwriting each other's staging.
        PP_Systems_BlockReady(Block) = False
        Dim RefI As Integer
        Dim TimeS, TimeE As DateTime
        Dim StartPos As Integer = If(UsedCPUCores = Block, UBound(Ar_REF_Stardata), (BR * Block) - 1)
        ' With BR = 500, block 11 starts at RefI 5000 and ends at 5499 unless it is the last
        ' block.
        For RefI = (BR * (Block - 1)) To StartPos
            TimeS = Now
            Dim TimeC As TimeSpan
            If Ar_DBStars(RefI + 1, 18) > 0 Then
                ' This date is fetched for every qualifying row, even rows that end up not needing
                ' a refresh.
                Dim SDate As Integer = GetSystem("""date", 0, Ar_REF_Stardata(RefI))
                If Ar_DBStars(RefI + 1, 16) < SDate Then
                    For Y = 1 To UBound(Ar_DBStars, 2)
                        SSdata(Block, Y) = Ar_DBStars(RefI + 1, Y)
                    Next Y
                    DoUpdate = True
                    SSUpdate(RefI + 1) = True
                    SSdata(Block, 16) = SDate
                    SSdata(Block, 15) = GetSystem("population", "", Ar_REF_Stardata(RefI))
                    SSdata(Block, 11) = UCase(GetSystem("government", "", Ar_REF_Stardata(RefI)))
                    SSdata(Block, 14) = UCase(GetSystem("allegiance", "", Ar_REF_Stardata(RefI)))
                    SSdata(Block, 9) = UCase(GetSystem("controllingFaction", "", Ar_REF_Stardata(RefI)))
                    SSdata(Block, 10) = UCase(GetSystem("state", "", Ar_REF_Stardata(RefI)))
                    SSdata(Block, 12) = UCase(GetSystem("security", "", Ar_REF_Stardata(RefI)))
                    SSdata(Block, 13) = UCase(GetSystem("economy", "", Ar_REF_Stardata(RefI)))
                    Dim PP_Powers As String = UCase(GetSystem("power", "", Ar_REF_Stardata(RefI)))
                    If PP_Powers <> "" Then
                        For I = 1 To AzPowers
                            If PP_Powers = UCase(Ar_DBPowers(I, 2)) Then
                                SSdata(Block, 17) = Ar_DBPowers(I, 1)
                                Exit For
                            End If
                        Next I
                    Else
                        ' An empty power value clears column 17 to 0, unlike an unmatched one,
                        ' which leaves it as stored.
                        SSdata(Block, 17) = 0
                    End If
                    For X = 9 To UBound(Ar_DBStars, 2)
                        Ar_DBStars(RefI + 1, X) = SSdata(Block, X)
                    Next X
                End If
            End If
            TimeE = Now
            TimeC = TimeE - TimeS
            Threading.Interlocked.Add(ProcTicks, TimeC.Ticks)
            Threading.Interlocked.Increment(AzProcessed)
            If AbortUpdate Then Exit For
        Next RefI
        PP_Systems_BlockReady(Block) = True
    End Sub

    Public Sub C32_Stars_Block12()
        Dim Block As Integer = 12
        PP_Systems_BlockReady(Block) = False
        Dim RefI As Integer
        Dim TimeS, TimeE As DateTime
        ' Block 12 extends to UBound(Ar_REF_Stardata) only when UsedCPUCores is exactly 12; with
        ' fewer cores this range lies beyond the last block in use.
        Dim StartPos As Integer = If(UsedCPUCores = Block, UBound(Ar_REF_Stardata), (BR * Block) - 1)
        For RefI = (BR * (Block - 1)) To StartPos
            TimeS = Now
            Dim TimeC As TimeSpan
            If Ar_DBStars(RefI + 1, 18) > 0 Then
                Dim SDate As Integer = GetSystem("""date", 0, Ar_REF_Stardata(RefI))
                If Ar_DBStars(RefI + 1, 16) < SDate Then
                    For Y = 1 To UBound(Ar_DBStars, 2)
                        SSdata(Block, Y) = Ar_DBStars(RefI + 1, Y)
                    Next Y
                    DoUpdate = True
                    SSUpdate(RefI + 1) = True
                    SSdata(Block, 16) = SDate
                    SSdata(Block, 15) = GetSystem("population", "", Ar_REF_Stardata(RefI))
                    SSdata(Block, 11) = UCase(GetSystem("government", "", Ar_REF_Stardata(RefI)))
                    SSdata(Block, 14) = UCase(GetSystem("allegiance", "", Ar_REF_Stardata(RefI)))
                    SSdata(Block, 9) = UCase(GetSystem("controllingFaction", "", Ar_REF_Stardata(RefI)))
                    SSdata(Block, 10) = UCase(GetSystem("state", "", Ar_REF_Stardata(RefI)))
                    SSdata(Block, 12) = UCase(GetSystem("security", "", Ar_REF_Stardata(RefI)))
                    SSdata(Block, 13) = UCase(GetSystem("economy", "", Ar_REF_Stardata(RefI)))
                    Dim PP_Powers As String = UCase(GetSystem("power", "", Ar_REF_Stardata(RefI)))
                    If PP_Powers <> "" Then
                        For I = 1 To AzPowers
                            If PP_Powers = UCase(Ar_DBPowers(I, 2)) Then
                                SSdata(Block, 17) = Ar_DBPowers(I, 1)
                                Exit For
                            End If
                        Next I
                    Else
                        SSdata(Block, 17) = 0
                    End If
                    For X = 9 To UBound(Ar_DBStars, 2)
                        ' The staged column 18 is copied back unchanged, since nothing above
                        ' overwrites it.
                        Ar_DBStars(RefI + 1, X) = SSdata(Block, X)
                    Next X
                End If
            End If
            TimeE = Now
            TimeC = TimeE - TimeS
            Threading.Interlocked.Add(ProcTicks, TimeC.Ticks)
            Threading.Interlocked.Increment(AzProcessed)
            If AbortUpdate Then Exit For
        Next RefI
        ' Setting the ready flag is the last step, after every write to Ar_DBStars for this block
        ' has finished.
        PP_Systems_BlockReady(Block) = True
    End Sub

End Module
