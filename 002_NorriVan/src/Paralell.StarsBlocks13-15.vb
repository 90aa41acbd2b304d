' Refreshes the cached star-system rows held in Launch.Ar_DBStars, one slice of records per
' routine, with blocks 13, 14 and 15 each owning a fixed range of Ar_REF_Stardata. For each
' eligible record it asks GetSystem for the source's update date and, when that is newer than the
' stored one, reloads the descriptive fields through a per-block scratch row in SSdata before
' writing them back. Each block clears its PP_Systems_BlockReady flag on entry and sets it again
' on exit, so a caller can wait for the slice to finish. Progress and elapsed time go into the
' shared ProcTicks and AzProcessed counters, and AbortUpdate stops a block after its current
' record.
Imports System.Net.WebRequestMethods

Partial Module Paralell


    ''' <summary>
    ''' Handles block 13, whose scratch row is SSdata(13, ...), so it never shares working storage
    ''' with the other blocks.
    ''' </summary>
    Public Sub C32_Stars_Block13()
        Dim B As Integer = 13

        ' Cleared before any work, so the flag reads False for the whole time the slice is being
        ' processed.
        PP_Systems_BlockReady(B) = False

        Dim TimeStart, TimeEnd As Date

        Dim LastRecord As Integer

        ' The block whose number equals UsedCPUCores is the last one and takes every remaining
        ' record, e.g. with BR = 1000 and UBound = 12345 block 13 runs 12000 to 12345 instead of
        ' stopping at 12999.
        If UsedCPUCores = B Then
            LastRecord = UBound(Ar_REF_Stardata)
        Else
            LastRecord = BR * B - 1
        End If

        ' Both bounds are inclusive. With BR = 1000, block 13 runs records 12000 to 12999.
        Dim FirstRecord = BR * (B - 1)

        For I = FirstRecord To LastRecord
            TimeStart = Now()

            If Launch.Ar_DBStars(I + 1, 18) > 0 Then

                Dim UpdateDate As Integer = GetSystem("""date", 0, Ar_REF_Stardata(I), False, "")

                ' The comparison is strict, so a row whose stored date equals the source date is
                ' left untouched and is not flagged.
                If Launch.Ar_DBStars(I + 1, 16) < UpdateDate Then

                    ' Copies the whole current row first, so columns that are not reloaded below
                    ' keep their existing values when the row is written back.
                    For II = 1 To UBound(Launch.Ar_DBStars, 2)
                        SSdata(B, II) = Launch.Ar_DBStars(I + 1, II)
                    Next

                    ' DoUpdate is shared by every block and only ever set here, while SSUpdate
                    ' marks the exact row that changed.
                    DoUpdate = True
                    SSUpdate(I + 1) = True
                    ' The new date is stored with the row, so the next run skips it unless the
                    ' source date moves forward again.
                    SSdata(B, 16) = UpdateDate

                    ' Population is stored as returned, while the text fields below are
                    ' upper-cased.
                    Dim Population As String = GetSystem("population", "", Ar_REF_Stardata(I), False, "")
                    SSdata(B, 15) = Population

                    Dim Government As String = GetSystem("government", "", Ar_REF_Stardata(I), False, "")
                    SSdata(B, 11) = UCase(Government)

                    Dim Allegiance As String = GetSystem("allegiance", "", Ar_REF_Stardata(I), False, "")
                    SSdata(B, 14) = UCase(Allegiance)

                    Dim Faction As String = GetSystem("controllingFaction", "", Ar_REF_Stardata(I), False, "")
                    SSdata(B, 9) = UCase(Faction)

                    Dim State As String = GetSystem("state", "", Ar_REF_Stardata(I), False, "")
                    SSdata(B, 10) = UCase(State)

                    Dim Security As String = GetSystem("security", "", Ar_REF_Stardata(I), False, "")
                    SSdata(B, 12) = UCase(Security)

                    Dim Economy As String = GetSystem("economy", "", Ar_REF_Stardata(I), False, "")
                    SSdata(B, 13) = UCase(Economy)

                    ' Upper-cased so it can be matched against the upper-cased names in column 2
                    ' of Ar_DBPowers.
                    Dim PG As String = UCase(GetSystem("power", "", Ar_REF_Stardata(I), False, ""))

                    If PG <> "" Then
                        ' Linear search for the first matching name; if none matches, column 17
                        ' keeps the value copied from the existing row.
                        For IV = 1 To AzPowers
                            If PG = UCase(Ar_DBPowers(IV, 2)) Then
                                SSdata(B, 17) = Ar_DBPowers(IV, 1)
                                Exit For
                            End If
                        Next
                    Else
                        ' An empty power result resets the row's power id to 0.
                        SSdata(B, 17) = 0
                    End If

                    ' Write-back starts at column 9, so columns 1 to 8 of the stored row are never
                    ' changed by this routine.
                    For II = 9 To UBound(Launch.Ar_DBStars, 2)
                        Launch.Ar_DBStars(I + 1, II) = SSdata(B, II)
                    Next

                End If

            End If

            TimeEnd = Now()
            Dim Span = TimeEnd.Subtract(TimeStart)
            ' The counters are shared across blocks, so they are updated with Interlocked rather
            ' than plain addition.
            Threading.Interlocked.Add(ProcTicks, Span.Ticks)
            ' Counted for every record in range, including rows skipped by the column 18 or date
            ' checks.
            Threading.Interlocked.Increment(AzProcessed)

            ' The abort flag is checked only after the record is counted, so an aborted block
            ' still reports the record it just finished.
            If AbortUpdate Then Exit For

        Next

        ' Set again even after an abort, so anything waiting on the flag is released either way.
        PP_Systems_BlockReady(B) = True


    End Sub

    ''' <summary>
    ''' Block 14 follows the same steps as block 13, using SSdata row 14 and its own record range.
    ''' </summary>
    Public Sub C32_Stars_Block14()
        Dim B As Integer = 14

        PP_Systems_BlockReady(B) = False

        Dim TimeStart, TimeEnd As Date

        Dim LastRecord As Integer

        If UsedCPUCores = B Then
            LastRecord = UBound(Ar_REF_Stardata)
        Else
            LastRecord = BR * B - 1
        End If

        ' With BR = 1000 this gives records 13000 to 13999, unless block 14 is the last block.
        Dim FirstRecord = BR * (B - 1)

        For I = FirstRecord To LastRecord
            TimeStart = Now()

            If Launch.Ar_DBStars(I + 1, 18) > 0 Then

                Dim UpdateDate As Integer = GetSystem("""date", 0, Ar_REF_Stardata(I), False, "")

                If Launch.Ar_DBStars(I + 1, 16) < UpdateDate Then

                    For II = 1 To UBound(Launch.Ar_DBStars, 2)
                        SSdata(B, II) = Launch.Ar_DBStars(I + 1, II)
                    Next

                    DoUpdate = True
                    SSUpdate(I + 1) = True
                    SSdata(B, 16) = UpdateDate

                    Dim Population As String = GetSystem("population", "", Ar_REF_Stardata(I), False, "")
                    SSdata(B, 15) = Population

                    Dim Government As String = GetSystem("government", "", Ar_REF_Stardata(I), False, "")
                    SSdata(B, 11) = UCase(Government)

                    Dim Allegiance As String = GetSystem("allegiance", "", Ar_REF_Stardata(I), False, "")
                    SSdata(B, 14) = UCase(Allegiance)

                    Dim Faction As String = GetSystem("controllingFaction", "", Ar_REF_Stardata(I), False, "")
                    SSdata(B, 9) = UCase(Faction)

                    Dim State As String = GetSystem("state", "", Ar_REF_Stardata(I), False, "")
                    SSdata(B, 10) = UCase(State)

                    Dim Security As String = GetSystem("security", "", Ar_REF_Stardata(I), False, "")
                    SSdata(B, 12) = UCase(Security)

                    Dim Economy As String = GetSystem("economy", "", Ar_REF_Stardata(I), False, "")
                    SSdata(B, 13) = UCase(Economy)

                    Dim PG As String = UCase(GetSystem("power", "", Ar_REF_Stardata(I), False, ""))

                    If PG <> "" Then
                        For IV = 1 To AzPowers
                            If PG = UCase(Ar_DBPowers(IV, 2)) Then
                                SSdata(B, 17) = Ar_DBPowers(IV, 1)
                                Exit For
                            End If
                        Next
                    Else
                        SSdata(B, 17) = 0
                    End If

                    For II = 9 To UBound(Launch.Ar_DBStars, 2)
                        Launch.Ar_DBStars(I + 1, II) = SSdata(B, II)
                    Next

                End If

            End If

            TimeEnd = Now()
            Dim Span = TimeEnd.Subtract(TimeStart)
            Threading.Interlocked.Add(ProcTicks, Span.Ticks)
            Threading.Interlocked.Increment(AzProcessed)

            If AbortUpdate Then Exit For

        Next

        PP_Systems_BlockReady(B) = True


    End Sub

    ''' <summary>
    ''' Block 15 follows the same steps, using SSdata row 15 and its own record range.
    ''' </summary>
    Public Sub C32_Stars_Block15()
        Dim B As Integer = 15

        PP_Systems_BlockReady(B) = False

        Dim TimeStart, TimeEnd As Date

        Dim LastRecord As Integer

        ' When 15 equals UsedCPUCores, the range runs from BR * 14 to the end of Ar_REF_Stardata.
        If UsedCPUCores = B Then
            LastRecord = UBound(Ar_REF_Stardata)
        Else
            LastRecord = BR * B - 1
        End If

        Dim FirstRecord = BR * (B - 1)

        For I = FirstRecord To LastRecord
            TimeStart = Now()

            If Launch.Ar_DBStars(I + 1, 18) > 0 Then

                Dim UpdateDate As Integer = GetSystem("""date", 0, Ar_REF_Stardata(I), False, "")

                If Launch.Ar_DBStars(I + 1, 16) < UpdateDate Then

                    For II = 1 To UBound(Launch.Ar_DBStars, 2)
                        SSdata(B, II) = Launch.Ar_DBStars(I + 1, II)
                    Next

                    DoUpdate = True
                    SSUpdate(I + 1) = True
                    SSdata(B, 16) = UpdateDate

                    Dim Population As String = GetSystem("population", "", Ar_REF_Stardata(I), False, "")
                    SSdata(B, 15) = Population

                    Dim Government As String = GetSystem("government", "", Ar_REF_Stardata(I), False, "")
                    SSdata(B, 11) = UCase(Government)

                    Dim Allegiance As String = GetSystem("allegiance", "", Ar_REF_Stardata(I), False, "")
                    SSdata(B, 14) = UCase(Allegiance)

                    Dim Faction As String = GetSystem("controllingFaction", "", Ar_REF_Stardata(I), False, "")
                    SSdata(B, 9) = UCase(Faction)

                    Dim State As String = GetSystem("state", "", Ar_REF_Stardata(I), False, "")
                    SSdata(B, 10) = UCase(State)

                    Dim Security As String = GetSystem("security", "", Ar_REF_Stardata(I), False, "")
                    SSdata(B, 12) = UCase(Security)

                    Dim Economy As String = GetSystem("economy", "", Ar_REF_Stardata(I), False, "")
                    SSdata(B, 13) = UCase(Economy)

                    Dim PG As String = UCase(GetSystem("power", "", Ar_REF_Stardata(I), False, ""))

                    If PG <> "" Then
                        For IV = 1 To AzPowers
                            If PG = UCase(Ar_DBPowers(IV, 2)) Then
                                SSdata(B, 17) = Ar_DBPowers(IV, 1)
                                Exit For
                            End If
                        Next
                    Else
                        SSdata(B, 17) = 0
                    End If

                    For II = 9 To UBound(Launch.Ar_DBStars, 2)
                        Launch.Ar_DBStars(I + 1, II) = SSdata(B, II)
                    Next

                End If

            End If

            TimeEnd = Now()
            Dim Span = TimeEnd.Subtract(TimeStart)
            Threading.Interlocked.Add(ProcTicks, Span.Ticks)
            Threading.Interlocked.Increment(AzProcessed)

            If AbortUpdate Then Exit For

        Next

        PP_Systems_BlockReady(B) = True


    End Sub

End Module
