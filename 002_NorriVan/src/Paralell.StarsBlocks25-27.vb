' Three worker routines each refresh one contiguous slice of the star table (blocks 25, 26 and 27)
' from the reference data read through GetSystem. Each routine clears its PP_Systems_BlockReady
' entry and walks its index range. A row is refreshed only when column 18 is positive and its
' stored date in column 16 is older than the reference date; the row is then staged in the block's
' own SSdata row, its system fields are overwritten, the power name is resolved to an id from
' Ar_DBPowers, and columns 9 onward are copied back into Ar_DBStars. Per-star timing and counts go
' into the shared ProcTicks and AzProcessed through Interlocked calls, and AbortUpdate stops the
' loop after the current star. The ready flag is set again whether the loop finished or was
' aborted.
Imports System.Security.Cryptography
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq

Partial Module Paralell
    Public Sub C32_Stars_Block25()
        Const Block As Integer = 25
        Dim Sys_Start_ticks As Date
        Dim Sys_End_ticks As Date
        ' Cleared before any work so a caller polling PP_Systems_BlockReady sees this block as
        ' busy until the last line of the routine runs.
        PP_Systems_BlockReady(Block) = False
        Dim Begin As Integer
        Dim Finish As Integer
        ' Only the block whose number equals UsedCPUCores runs to the last reference index, so any
        ' rounding remainder of BR lands in it. For example, with BR = 100, block 25 covers
        ' indices 2400 to 2499 inclusive.
        If UsedCPUCores = Block Then Begin = UBound(Ar_REF_Stardata) Else Begin = BR * Block - 1
        ' Finish is the lower bound and Begin the upper bound, so the loop counts upward from
        ' Finish to Begin.
        Finish = BR * (Block - 1)
        For StarsProcessed = Finish To Begin
            Sys_Start_ticks = Now
            ' Ar_REF_Stardata is indexed from 0 while Ar_DBStars rows start at 1, hence the +1 on
            ' every row access; rows whose column 18 is zero or negative are skipped but still
            ' counted and timed below.
            If Ar_DBStars(StarsProcessed + 1, 18) > 0 Then
                ' The key is passed exactly as written, and 0 is the fallback argument; the result
                ' is converted to Integer so it can be compared with the stored date in column 16.
                Dim StarDate As Integer = GetSystem("""date", 0, Ar_REF_Stardata(StarsProcessed), False, "")
                ' --- if cmdr's last visit to a star was before the last star update, then check/update star data
                If Ar_DBStars(StarsProcessed + 1, 16) < StarDate Then
                    ' --- load all ss field data into SSdata(32) for threaded comparison & update
                    For ssf = 1 To UBound(Ar_DBStars, 2)
                        ' The whole row is staged in this block's own SSdata row, so blocks
                        ' running at the same time never write to the same scratch row.
                        SSdata(Block, ssf) = Ar_DBStars(StarsProcessed + 1, ssf)
                    Next

                    ' DoUpdate is only ever set to True here, never cleared; SSUpdate marks
                    ' exactly which Ar_DBStars row changed.
                    DoUpdate = True
                    SSUpdate(StarsProcessed + 1) = True
                    '---------- Star_Number 0-based; SS_Number 1-based ---------- 
                    SSdata(Block, 16) = StarDate
                    ' Population is stored as returned, while the text fields below are
                    ' upper-cased so later comparisons ignore case.
                    SSdata(Block, 15) = GetSystem("population", "", Ar_REF_Stardata(StarsProcessed), False, "")
                    SSdata(Block, 11) = UCase(GetSystem("government", "", Ar_REF_Stardata(StarsProcessed), False, ""))
                    SSdata(Block, 14) = UCase(GetSystem("allegiance", "", Ar_REF_Stardata(StarsProcessed), False, ""))
                    SSdata(Block, 9) = UCase(GetSystem("controllingFaction", "", Ar_REF_Stardata(StarsProcessed), False, ""))
                    SSdata(Block, 10) = UCase(GetSystem("state", "", Ar_REF_Stardata(StarsProcessed), False, ""))
                    SSdata(Block, 12) = UCase(GetSystem("security", "", Ar_REF_Stardata(StarsProcessed), False, ""))
                    SSdata(Block, 13) = UCase(GetSystem("economy", "", Ar_REF_Stardata(StarsProcessed), False, ""))
                    Dim PP As String = UCase(GetSystem("power", "", Ar_REF_Stardata(StarsProcessed), False, ""))
                    If PP <> "" Then
                        For p = 1 To AzPowers
                            ' Both sides are upper-cased, so a power name differing only in case
                            ' from Ar_DBPowers column 2 still matches, and the first match wins.
                            ' If no entry matches, column 17 keeps the value copied from the row
                            ' at the start.
                            If PP = UCase(Ar_DBPowers(p, 2)) Then
                                SSdata(Block, 17) = Ar_DBPowers(p, 1) : Exit For
                            End If
                        Next
                    Else
                        ' An empty power name is stored as id 0 rather than keeping the old id.
                        SSdata(Block, 17) = 0
                    End If
                    ' Only columns 9 to the last column are written back. Columns 1 to 8 are
                    ' copied into SSdata but never changed, so the stored row keeps them as they
                    ' were.
                    For ssf = 9 To UBound(Ar_DBStars, 2)
                        Ar_DBStars(StarsProcessed + 1, ssf) = SSdata(Block, ssf)
                    Next
                End If
            End If
            Sys_End_ticks = Now
            Dim dt As TimeSpan = Sys_End_ticks.Subtract(Sys_Start_ticks)
            ' Both counters are shared by every block, so they are updated atomically. AzProcessed
            ' grows by one for every index, refreshed or not; for example, a 100-star block adds
            ' 100 even if nothing changed.
            Threading.Interlocked.Add(ProcTicks, dt.Ticks) : Threading.Interlocked.Increment(AzProcessed)
            ' The abort flag is checked only after a star completes, so a star in progress is
            ' always finished and written back first.
            If AbortUpdate = True Then Exit For
        Next
        ' Set on normal completion and after an abort alike, so a waiting caller cannot tell the
        ' two apart from this flag alone.
        PP_Systems_BlockReady(Block) = True
    End Sub
    Public Sub C32_Stars_Block26()
        Const Block As Integer = 26
        Dim Sys_Start_ticks As Date
        Dim Sys_End_ticks As Date
        ' Same flag protocol as block 25: false while working and true once the loop exits.
        PP_Systems_BlockReady(Block) = False
        Dim Begin As Integer
        Dim Finish As Integer
        ' With BR = 100 this covers 2500 to 2599, or to the last index if 26 blocks are in use.
        If UsedCPUCores = Block Then Begin = UBound(Ar_REF_Stardata) Else Begin = BR * Block - 1
        Finish = BR * (Block - 1)
        For StarsProcessed = Finish To Begin
            Sys_Start_ticks = Now
            ' The same +1 row offset and column-18 gate as block 25 apply here.
            If Ar_DBStars(StarsProcessed + 1, 18) > 0 Then
                Dim StarDate As Integer = GetSystem("""date", 0, Ar_REF_Stardata(StarsProcessed), False, "")
                ' --- if cmdr's last visit to a star was before the last star update, then check/update star data
                If Ar_DBStars(StarsProcessed + 1, 16) < StarDate Then
                    ' --- load all ss field data into SSdata(32) for threaded comparison & update
                    For ssf = 1 To UBound(Ar_DBStars, 2)
                        ' Uses SSdata row 26, so this routine can run alongside the other blocks
                        ' without sharing a staging row.
                        SSdata(Block, ssf) = Ar_DBStars(StarsProcessed + 1, ssf)
                    Next

                    DoUpdate = True
                    SSUpdate(StarsProcessed + 1) = True
                    '---------- Star_Number 0-based; SS_Number 1-based ---------- 
                    SSdata(Block, 16) = StarDate
                    SSdata(Block, 15) = GetSystem("population", "", Ar_REF_Stardata(StarsProcessed), False, "")
                    SSdata(Block, 11) = UCase(GetSystem("government", "", Ar_REF_Stardata(StarsProcessed), False, ""))
                    SSdata(Block, 14) = UCase(GetSystem("allegiance", "", Ar_REF_Stardata(StarsProcessed), False, ""))
                    SSdata(Block, 9) = UCase(GetSystem("controllingFaction", "", Ar_REF_Stardata(StarsProcessed), False, ""))
                    SSdata(Block, 10) = UCase(GetSystem("state", "", Ar_REF_Stardata(StarsProcessed), False, ""))
                    SSdata(Block, 12) = UCase(GetSystem("security", "", Ar_REF_Stardata(StarsProcessed), False, ""))
                    SSdata(Block, 13) = UCase(GetSystem("economy", "", Ar_REF_Stardata(StarsProcessed), False, ""))
                    Dim PP As String = UCase(GetSystem("power", "", Ar_REF_Stardata(StarsProcessed), False, ""))
                    If PP <> "" Then
                        For p = 1 To AzPowers
                            If PP = UCase(Ar_DBPowers(p, 2)) Then
                                ' The power is matched case-insensitively as in block 25; with no
                                ' match, column 17 keeps its previous id.
                                SSdata(Block, 17) = Ar_DBPowers(p, 1) : Exit For
                            End If
                        Next
                    Else
                        SSdata(Block, 17) = 0
                    End If
                    ' Only columns 9 onward are written back; columns 1 to 8 of the row stay
                    ' untouched.
                    For ssf = 9 To UBound(Ar_DBStars, 2)
                        Ar_DBStars(StarsProcessed + 1, ssf) = SSdata(Block, ssf)
                    Next
                End If
            End If
            Sys_End_ticks = Now
            Dim dt As TimeSpan = Sys_End_ticks.Subtract(Sys_Start_ticks)
            ' AzProcessed is incremented once per index even when the star was skipped, so it
            ' tracks loop progress rather than the number of updates.
            Threading.Interlocked.Add(ProcTicks, dt.Ticks) : Threading.Interlocked.Increment(AzProcessed)
            If AbortUpdate = True Then Exit For
        Next
        PP_Systems_BlockReady(Block) = True
    End Sub
    Public Sub C32_Stars_Block27()
        Const Block As Integer = 27
        Dim Sys_Start_ticks As Date
        Dim Sys_End_ticks As Date
        ' Flag cleared first so this block reads as not ready during the scan.
        PP_Systems_BlockReady(Block) = False
        Dim Begin As Integer
        Dim Finish As Integer
        ' With BR = 100 this covers 2600 to 2699, or to the last index if 27 blocks are in use.
        If UsedCPUCores = Block Then Begin = UBound(Ar_REF_Stardata) Else Begin = BR * Block - 1
        Finish = BR * (Block - 1)
        For StarsProcessed = Finish To Begin
            Sys_Start_ticks = Now
            ' The same +1 row offset and column-18 gate as the other blocks apply here.
            If Ar_DBStars(StarsProcessed + 1, 18) > 0 Then
                Dim StarDate As Integer = GetSystem("""date", 0, Ar_REF_Stardata(StarsProcessed), False, "")
                ' --- if cmdr's last visit to a star was before the last star update, then check/update star data
                If Ar_DBStars(StarsProcessed + 1, 16) < StarDate Then
                    ' --- load all ss field data into SSdata(32) for threaded comparison & update
                    For ssf = 1 To UBound(Ar_DBStars, 2)
                        ' Uses SSdata row 27 as private staging for this block.
                        SSdata(Block, ssf) = Ar_DBStars(StarsProcessed + 1, ssf)
                    Next

                    DoUpdate = True
                    SSUpdate(StarsProcessed + 1) = True
                    '---------- Star_Number 0-based; SS_Number 1-based ---------- 
                    SSdata(Block, 16) = StarDate
                    SSdata(Block, 15) = GetSystem("population", "", Ar_REF_Stardata(StarsProcessed), False, "")
                    SSdata(Block, 11) = UCase(GetSystem("government", "", Ar_REF_Stardata(StarsProcessed), False, ""))
                    SSdata(Block, 14) = UCase(GetSystem("allegiance", "", Ar_REF_Stardata(StarsProcessed), False, ""))
                    SSdata(Block, 9) = UCase(GetSystem("controllingFaction", "", Ar_REF_Stardata(StarsProcessed), False, ""))
                    SSdata(Block, 10) = UCase(GetSystem("state", "", Ar_REF_Stardata(StarsProcessed), False, ""))
                    SSdata(Block, 12) = UCase(GetSystem("security", "", Ar_REF_Stardata(StarsProcessed), False, ""))
                    SSdata(Block, 13) = UCase(GetSystem("economy", "", Ar_REF_Stardata(StarsProcessed), False, ""))
                    Dim PP As String = UCase(GetSystem("power", "", Ar_REF_Stardata(StarsProcessed), False, ""))
                    If PP <> "" Then
                        For p = 1 To AzPowers
                            If PP = UCase(Ar_DBPowers(p, 2)) Then
                                ' The first case-insensitive match in Ar_DBPowers supplies the id;
                                ' a name not found leaves the copied value in place.
                                SSdata(Block, 17) = Ar_DBPowers(p, 1) : Exit For
                            End If
                        Next
                    Else
                        SSdata(Block, 17) = 0
                    End If
                    ' Columns 1 to 8 are not copied back and keep their stored values.
                    For ssf = 9 To UBound(Ar_DBStars, 2)
                        Ar_DBStars(StarsProcessed + 1, ssf) = SSdata(Block, ssf)
                    Next
                End If
            End If
            Sys_End_ticks = Now
            Dim dt As TimeSpan = Sys_End_ticks.Subtract(Sys_Start_ticks)
            Threading.Interlocked.Add(ProcTicks, dt.Ticks) : Threading.Interlocked.Increment(AzProcessed)
            ' An abort ends the range early, leaving later rows in this block unchecked and
            ' unmarked in SSUpdate.
            If AbortUpdate = True Then Exit For
        Next
        ' Reached after both completion and abort, marking block 27 as ready.
        PP_Systems_BlockReady(Block) = True
    End Sub
End Module
