' Refreshes rows of the star table Ar_DBStars from reference records in Ar_REF_Stardata, one slice
' of BR rows for each of blocks 22 to 24. Each sub copies a row into its own SSdata scratch row,
' overwrites the system fields read through GetSystem, and writes columns 9 onward back to the
' table. Each block clears its PP_Systems_BlockReady entry on entry and sets it again on exit.
' Timing and row counts go into ProcTicks and AzProcessed, which all blocks share and update
' through Interlocked.
Imports System.Data.SQLite
Imports Newtonsoft.Json.Linq

Partial Module Paralell
    Public Sub C32_Stars_Block22()
        '/// CORE Level 32 Processing for Stars /// STARS

        Dim bc As Integer = 22
        ' Cleared first so anything polling PP_Systems_BlockReady sees this block as busy until
        ' its loop ends. The flag is set True again even when the loop stops early on AbortUpdate.
        PP_Systems_BlockReady(bc) = False

        Dim ti As DateTime
        Dim tf As DateTime
        Dim tt As TimeSpan

        Dim rg As Integer
        ' The slice runs from BR*(bc-1) to BR*bc - 1, both ends included. With BR = 1000 this block
        ' covers a = 21000 to 21999. If this is the last block in use, it runs on to the end of
        ' Ar_REF_Stardata so the remainder is not lost.
        If UsedCPUCores = bc Then rg = UBound(Ar_REF_Stardata) Else rg = (BR * bc) - 1
        ' Ar_REF_Stardata is indexed from zero and star rows from one, so reference entry a pairs
        ' with row a + 1 throughout. For example, a = 21000 reads row 21001.
        For a = (BR * (bc - 1)) To rg
            '/// One row at a time

            ti = Now
            '//////////////////////////////////////////////////////////////////
            'LOAD DATA
            '//////////////////////////////////////////////////////////////////
            If Ar_DBStars(a + 1, 18) > 0 Then
                ' Only rows whose column 18 is positive get here. CInt throws if the returned
                ' value cannot convert to an integer, and the exception leaves the sub before the
                ' ready flag is set back to True.
                Dim NewDate As Integer = CInt(GetSystem("""date", CObj(0), Ar_REF_Stardata(a), False, ""))
                ' Column 16 acts as a version stamp. The row is rewritten only when the reference
                ' date is strictly newer, so a stored 500 against a new 500 leaves it untouched.
                If Ar_DBStars(a + 1, 16) < NewDate Then
                    ' The whole row is staged in this block's own SSdata row, so fields the
                    ' reference does not supply keep their current values. No other block writes
                    ' the same scratch row.
                    For col = 1 To UBound(Ar_DBStars, 2)
                        SSdata(bc, col) = Ar_DBStars(a + 1, col)
                    Next
                    ' DoUpdate is one flag that any block may set. SSUpdate marks this exact star
                    ' row as changed.
                    DoUpdate = True
                    SSUpdate(a + 1) = True

                    SSdata(bc, 16) = NewDate

                    'population
                    Dim pop As String = GetSystem("population", "", Ar_REF_Stardata(a), False, "")
                    ' Population is stored as returned, while the text fields below are
                    ' upper-cased, so matches on them do not depend on case.
                    SSdata(bc, 15) = pop

                    'government
                    Dim gov As String = GetSystem("government", "", Ar_REF_Stardata(a), False, "")
                    SSdata(bc, 11) = UCase(gov)

                    'allegiance
                    Dim al As String = GetSystem("allegiance", "", Ar_REF_Stardata(a), False, "")
                    SSdata(bc, 14) = UCase(al)

                    'faction
                    Dim maf As String = GetSystem("controllingFaction", "", Ar_REF_Stardata(a), False, "")
                    SSdata(bc, 9) = UCase(maf)

                    'state
                    Dim sta As String = GetSystem("state", "", Ar_REF_Stardata(a), False, "")
                    SSdata(bc, 10) = UCase(sta)

                    'security
                    Dim sec As String = GetSystem("security", "", Ar_REF_Stardata(a), False, "")
                    SSdata(bc, 12) = UCase(sec)

                    'economy
                    Dim eco As String = GetSystem("economy", "", Ar_REF_Stardata(a), False, "")
                    SSdata(bc, 13) = UCase(eco)

                    'power
                    Dim pwr As String = UCase(GetSystem("power", "", Ar_REF_Stardata(a), False, ""))
                    ' An empty power stores 0. Otherwise the name is compared case-insensitively
                    ' with column 2 of Ar_DBPowers, and the first match supplies its column 1
                    ' value. If nothing matches, column 17 keeps the value copied from the row.
                    If pwr <> "" Then
                        For d = 1 To AzPowers
                            If pwr = UCase(Ar_DBPowers(d, 2)) Then
                                SSdata(bc, 17) = Ar_DBPowers(d, 1)
                                Exit For
                            End If
                        Next
                    Else
                        SSdata(bc, 17) = 0
                    End If

                    'System DATA
                    'Write the line data over
                    For col = 9 To UBound(Ar_DBStars, 2)
                        ' Only columns 9 to the last are written back, so columns 1 to 8 are never
                        ' changed by this step.
                        Ar_DBStars(a + 1, col) = SSdata(bc, col)
                    Next

                End If
            End If

            tf = Now
            tt = tf.Subtract(ti)
            ' Every row in the slice is timed and counted, including rows skipped by the checks
            ' above. Interlocked keeps concurrent additions from other blocks from being lost.
            Threading.Interlocked.Add(ProcTicks, tt.Ticks)
            Threading.Interlocked.Increment(AzProcessed)
            ' AbortUpdate is checked only after a full row, so an abort never leaves a row half
            ' written back.
            If AbortUpdate Then Exit For
        Next

        PP_Systems_BlockReady(bc) = True

    End Sub

    ''' <summary>
    ''' Runs the same steps as block 22, using slice 23 and SSdata row 23.
    ''' </summary>
    Public Sub C32_Stars_Block23()
        '/// CORE Level 32 Processing for Stars /// STARS

        Dim bc As Integer = 23
        ' Cleared on entry and set again after the loop, also when an abort ends it early.
        PP_Systems_BlockReady(bc) = False

        Dim ti As DateTime
        Dim tf As DateTime
        Dim tt As TimeSpan

        Dim rg As Integer
        ' With BR = 1000 this covers a = 22000 to 22999, or runs to the end of Ar_REF_Stardata
        ' when this is the last block in use.
        If UsedCPUCores = bc Then rg = UBound(Ar_REF_Stardata) Else rg = (BR * bc) - 1
        ' Reference entry a pairs with star row a + 1; a = 22000 reads row 22001.
        For a = (BR * (bc - 1)) To rg
            '/// One row at a time

            ti = Now
            '//////////////////////////////////////////////////////////////////
            'LOAD DATA
            '//////////////////////////////////////////////////////////////////
            If Ar_DBStars(a + 1, 18) > 0 Then
                Dim NewDate As Integer = CInt(GetSystem("""date", CObj(0), Ar_REF_Stardata(a), False, ""))
                ' The row is rewritten only when the stored date in column 16 is older than the
                ' reference date; equal dates skip it.
                If Ar_DBStars(a + 1, 16) < NewDate Then
                    For col = 1 To UBound(Ar_DBStars, 2)
                        ' Staging into SSdata row 23 keeps this block's scratch values apart from
                        ' the other blocks.
                        SSdata(bc, col) = Ar_DBStars(a + 1, col)
                    Next
                    DoUpdate = True
                    SSUpdate(a + 1) = True

                    SSdata(bc, 16) = NewDate

                    'population
                    Dim pop As String = GetSystem("population", "", Ar_REF_Stardata(a), False, "")
                    SSdata(bc, 15) = pop

                    'government
                    Dim gov As String = GetSystem("government", "", Ar_REF_Stardata(a), False, "")
                    SSdata(bc, 11) = UCase(gov)

                    'allegiance
                    Dim al As String = GetSystem("allegiance", "", Ar_REF_Stardata(a), False, "")
                    SSdata(bc, 14) = UCase(al)

                    'faction
                    Dim maf As String = GetSystem("controllingFaction", "", Ar_REF_Stardata(a), False, "")
                    SSdata(bc, 9) = UCase(maf)

                    'state
                    Dim sta As String = GetSystem("state", "", Ar_REF_Stardata(a), False, "")
                    SSdata(bc, 10) = UCase(sta)

                    'security
                    Dim sec As String = GetSystem("security", "", Ar_REF_Stardata(a), False, "")
                    SSdata(bc, 12) = UCase(sec)

                    'economy
                    Dim eco As String = GetSystem("economy", "", Ar_REF_Stardata(a), False, "")
                    SSdata(bc, 13) = UCase(eco)

                    'power
                    Dim pwr As String = UCase(GetSystem("power", "", Ar_REF_Stardata(a), False, ""))
                    If pwr <> "" Then
                        For d = 1 To AzPowers
                            If pwr = UCase(Ar_DBPowers(d, 2)) Then
                                ' The first entry of Ar_DBPowers whose upper-cased name matches
                                ' wins. Without a match, the value copied from the row stays.
                                SSdata(bc, 17) = Ar_DBPowers(d, 1)
                                Exit For
                            End If
                        Next
                    Else
                        SSdata(bc, 17) = 0
                    End If

                    'System DATA
                    'Write the line data over
                    For col = 9 To UBound(Ar_DBStars, 2)
                        ' Columns 1 to 8 are left as they were; only 9 onward are copied back.
                        Ar_DBStars(a + 1, col) = SSdata(bc, col)
                    Next

                End If
            End If

            tf = Now
            tt = tf.Subtract(ti)
            ' Rows skipped by either check still add their elapsed ticks and one count.
            Threading.Interlocked.Add(ProcTicks, tt.Ticks)
            Threading.Interlocked.Increment(AzProcessed)
            ' An abort takes effect only between rows.
            If AbortUpdate Then Exit For
        Next

        PP_Systems_BlockReady(bc) = True

    End Sub

    ''' <summary>
    ''' Runs the same steps as block 22, using slice 24 and SSdata row 24.
    ''' </summary>
    Public Sub C32_Stars_Block24()
        '/// CORE Level 32 Processing for Stars /// STARS

        Dim bc As Integer = 24
        ' Stays False while the slice is in progress, including for the whole time an exception
        ' would leave the sub.
        PP_Systems_BlockReady(bc) = False

        Dim ti As DateTime
        Dim tf As DateTime
        Dim tt As TimeSpan

        Dim rg As Integer
        ' With BR = 1000 this covers a = 23000 to 23999, or runs to the end of Ar_REF_Stardata
        ' when this is the last block in use.
        If UsedCPUCores = bc Then rg = UBound(Ar_REF_Stardata) Else rg = (BR * bc) - 1
        ' Reference entry a pairs with star row a + 1; a = 23000 reads row 23001.
        For a = (BR * (bc - 1)) To rg
            '/// One row at a time

            ti = Now
            '//////////////////////////////////////////////////////////////////
            'LOAD DATA
            '//////////////////////////////////////////////////////////////////
            If Ar_DBStars(a + 1, 18) > 0 Then
                Dim NewDate As Integer = CInt(GetSystem("""date", CObj(0), Ar_REF_Stardata(a), False, ""))
                ' Only a strictly newer reference date leads to a rewrite of this row.
                If Ar_DBStars(a + 1, 16) < NewDate Then
                    For col = 1 To UBound(Ar_DBStars, 2)
                        ' Every column is staged first, so a later assignment that is skipped
                        ' leaves the existing value in place.
                        SSdata(bc, col) = Ar_DBStars(a + 1, col)
                    Next
                    DoUpdate = True
                    SSUpdate(a + 1) = True

                    SSdata(bc, 16) = NewDate

                    'population
                    Dim pop As String = GetSystem("population", "", Ar_REF_Stardata(a), False, "")
                    SSdata(bc, 15) = pop

                    'government
                    Dim gov As String = GetSystem("government", "", Ar_REF_Stardata(a), False, "")
                    SSdata(bc, 11) = UCase(gov)

                    'allegiance
                    Dim al As String = GetSystem("allegiance", "", Ar_REF_Stardata(a), False, "")
                    SSdata(bc, 14) = UCase(al)

                    'faction
                    Dim maf As String = GetSystem("controllingFaction", "", Ar_REF_Stardata(a), False, "")
                    SSdata(bc, 9) = UCase(maf)

                    'state
                    Dim sta As String = GetSystem("state", "", Ar_REF_Stardata(a), False, "")
                    SSdata(bc, 10) = UCase(sta)

                    'security
                    Dim sec As String = GetSystem("security", "", Ar_REF_Stardata(a), False, "")
                    SSdata(bc, 12) = UCase(sec)

                    'economy
                    Dim eco As String = GetSystem("economy", "", Ar_REF_Stardata(a), False, "")
                    SSdata(bc, 13) = UCase(eco)

                    'power
                    Dim pwr As String = UCase(GetSystem("power", "", Ar_REF_Stardata(a), False, ""))
                    If pwr <> "" Then
                        For d = 1 To AzPowers
                            If pwr = UCase(Ar_DBPowers(d, 2)) Then
                                ' The stored value comes from column 1 of the first matching power
                                ' entry.
                                SSdata(bc, 17) = Ar_DBPowers(d, 1)
                                Exit For
                            End If
                        Next
                    Else
                        ' An empty power name resets column 17 to 0 rather than keeping the old
                        ' value.
                        SSdata(bc, 17) = 0
                    End If

                    'System DATA
                    'Write the line data over
                    For col = 9 To UBound(Ar_DBStars, 2)
                        ' Only columns 9 onward are copied back into the star row.
                        Ar_DBStars(a + 1, col) = SSdata(bc, col)
                    Next

                End If
            End If

            tf = Now
            tt = tf.Subtract(ti)
            ' ProcTicks and AzProcessed are shared with the other blocks, so they are only changed
            ' through Interlocked.
            Threading.Interlocked.Add(ProcTicks, tt.Ticks)
            Threading.Interlocked.Increment(AzProcessed)
            If AbortUpdate Then Exit For
        Next

        ' Set after the loop whether it ran to rg or stopped on AbortUpdate.
        PP_Systems_BlockReady(bc) = True

    End Sub
End Module
