' Each sub refreshes one contiguous slice of the shared star tables, and the Interlocked updates
' let several run at once. A sub derives its index range from BLK and BR. For every row with a
' positive column 18, it fetches a date through GetSystem; when that date is newer than column 16,
' it loads fresh system fields into its own SSdata row and copies columns 9 onward back into
' Ar_DBStars. AbortUpdate stops a worker between elements, and PP_Systems_BlockReady(BLK) is
' cleared on entry and set on exit.
Partial Module Paralell

    ''' <summary>
    ''' Worker for block 4; reference entries are read 0-based from Ar_REF_Stardata and written to
    ''' the matching 1-based row i + 1 of Ar_DBStars.
    ''' </summary>
    Sub C32_Stars_Block4()

        Dim BLK As Integer
        BLK = 4
        ' Cleared before any work and set only at the end, so False means this block is still
        ' running.
        PP_Systems_BlockReady(BLK) = False

        ' Determine max/min elements
        Dim MaxEL As Integer
        Dim MinEL As Integer
        ' The block whose number equals UsedCPUCores runs to the upper bound of the reference
        ' array and absorbs the remainder; with BR = 1000, 4 cores and an upper bound of 4350,
        ' block 4 covers 3000 to 4350.
        If UsedCPUCores = BLK Then
            MaxEL = UBound(Ar_REF_Stardata)
        Else
            MaxEL = BR * BLK - 1
        End If
        ' With BR = 1000 this block covers indices 3000 to 3999 inclusive.
        MinEL = (BR * (BLK - 1))

        For i As Integer = MinEL To MaxEL

            Dim CoreStart As Date = Now

            ' Rows whose column 18 is zero or less are skipped but are still timed and counted
            ' below.
            If Ar_DBStars(i + 1, 18) > 0 Then

                Dim B4 As Integer = CInt(GetSystem(Chr(34) & "date", 0, Ar_REF_Stardata(i), False, ""))
                ' Refreshes only when the fetched date is strictly greater, so an equal date
                ' leaves the row and its SSUpdate flag untouched.
                If Ar_DBStars(i + 1, 16) < B4 Then

                    ' Copies the whole current row into this block's own SSdata row, so fields not
                    ' overwritten below keep their stored values and no other block writes the
                    ' same scratch row.
                    For B As Integer = 1 To UBound(Ar_DBStars, 2)
                        SSdata(BLK, B) = Ar_DBStars(i + 1, B)
                    Next

                    ' Raises the shared change flag and the flag for row i + 1; neither is reset
                    ' in this sub.
                    DoUpdate = True
                    SSUpdate(i + 1) = True

                    SSdata(BLK, 16) = B4 ' DateTime
                    SSdata(BLK, 15) = GetSystem("population", "", Ar_REF_Stardata(i), False, "") ' Population
                    SSdata(BLK, 11) = UCase(GetSystem("government", "", Ar_REF_Stardata(i), False, "")) ' Government
                    SSdata(BLK, 14) = UCase(GetSystem("allegiance", "", Ar_REF_Stardata(i), False, "")) ' Allegiance
                    ' Column 9 holds the controlling faction; like the other text fields it is
                    ' stored upper-cased.
                    SSdata(BLK, 9) = UCase(GetSystem("controllingFaction", "", Ar_REF_Stardata(i), False, ""))
                    SSdata(BLK, 10) = UCase(GetSystem("state", "", Ar_REF_Stardata(i), False, "")) ' State
                    SSdata(BLK, 12) = UCase(GetSystem("security", "", Ar_REF_Stardata(i), False, "")) ' Security
                    SSdata(BLK, 13) = UCase(GetSystem("economy", "", Ar_REF_Stardata(i), False, "")) ' Economy

                    ' The power name is matched case-insensitively against column 2 of Ar_DBPowers
                    ' and stored as that row's column 1 value; with no match, column 17 keeps the
                    ' copied value, and an empty name stores 0.
                    Dim PW As String = UCase(GetSystem("power", "", Ar_REF_Stardata(i), False, "")) 'Get controlling Power
                    If PW <> "" Then
                        For J As Integer = 1 To AzPowers
                            If PW = UCase(Ar_DBPowers(J, 2)) Then SSdata(BLK, 17) = Ar_DBPowers(J, 1) : Exit For
                        Next
                    Else
                        SSdata(BLK, 17) = 0
                    End If

                    ' Writes back only columns 9 onward, so columns 1 to 8 of the row are never
                    ' changed here.
                    For I2 As Integer = 9 To UBound(Ar_DBStars, 2)
                        Ar_DBStars(i + 1, I2) = SSdata(BLK, I2)
                    Next

                End If

            End If

            Dim CoreStop As Date = Now
            Dim CoreRunTime As TimeSpan = CoreStop.Subtract(CoreStart)
            ' Other blocks add to the same counters concurrently; every index, refreshed or not,
            ' adds its elapsed ticks and one processed count.
            Threading.Interlocked.Add(ProcTicks, CoreRunTime.Ticks)
            Threading.Interlocked.Increment(AzProcessed)

            ' Checked after the element is counted, so the element being handled at abort time is
            ' included in AzProcessed.
            If AbortUpdate Then Exit For

        Next

        ' Set even after an abort, so True means the block stopped, not that it covered its whole
        ' range.
        PP_Systems_BlockReady(BLK) = True

    End Sub

    ''' <summary>
    ''' Same steps as block 4 for the fifth slice; with BR = 1000 it covers 4000 to 4999 unless it
    ''' is the last block.
    ''' </summary>
    Sub C32_Stars_Block5()

        Dim BLK As Integer
        BLK = 5
        PP_Systems_BlockReady(BLK) = False

        ' Determine max/min elements
        Dim MaxEL As Integer
        Dim MinEL As Integer
        If UsedCPUCores = BLK Then
            MaxEL = UBound(Ar_REF_Stardata)
        Else
            MaxEL = BR * BLK - 1
        End If
        MinEL = (BR * (BLK - 1))

        For i As Integer = MinEL To MaxEL

            Dim CoreStart As Date = Now

            If Ar_DBStars(i + 1, 18) > 0 Then

                ' CInt raises an exception for a value it cannot convert rather than skipping the
                ' row.
                Dim B4 As Integer = CInt(GetSystem(Chr(34) & "date", 0, Ar_REF_Stardata(i), False, ""))
                If Ar_DBStars(i + 1, 16) < B4 Then

                    For B As Integer = 1 To UBound(Ar_DBStars, 2)
                        SSdata(BLK, B) = Ar_DBStars(i + 1, B)
                    Next

                    DoUpdate = True
                    SSUpdate(i + 1) = True

                    SSdata(BLK, 16) = B4 ' DateTime
                    SSdata(BLK, 15) = GetSystem("population", "", Ar_REF_Stardata(i), False, "") ' Population
                    SSdata(BLK, 11) = UCase(GetSystem("government", "", Ar_REF_Stardata(i), False, "")) ' Government
                    SSdata(BLK, 14) = UCase(GetSystem("allegiance", "", Ar_REF_Stardata(i), False, "")) ' Allegiance
                    SSdata(BLK, 9) = UCase(GetSystem("controllingFaction", "", Ar_REF_Stardata(i), False, ""))
                    SSdata(BLK, 10) = UCase(GetSystem("state", "", Ar_REF_Stardata(i), False, "")) ' State
                    SSdata(BLK, 12) = UCase(GetSystem("security", "", Ar_REF_Stardata(i), False, "")) ' Security
                    SSdata(BLK, 13) = UCase(GetSystem("economy", "", Ar_REF_Stardata(i), False, "")) ' Economy

                    Dim PW As String = UCase(GetSystem("power", "", Ar_REF_Stardata(i), False, "")) 'Get controlling Power
                    If PW <> "" Then
                        For J As Integer = 1 To AzPowers
                            ' Exit For stops at the first match, so a duplicate name in
                            ' Ar_DBPowers resolves to the earliest row.
                            If PW = UCase(Ar_DBPowers(J, 2)) Then SSdata(BLK, 17) = Ar_DBPowers(J, 1) : Exit For
                        Next
                    Else
                        SSdata(BLK, 17) = 0
                    End If

                    For I2 As Integer = 9 To UBound(Ar_DBStars, 2)
                        Ar_DBStars(i + 1, I2) = SSdata(BLK, I2)
                    Next

                End If

            End If

            Dim CoreStop As Date = Now
            Dim CoreRunTime As TimeSpan = CoreStop.Subtract(CoreStart)
            Threading.Interlocked.Add(ProcTicks, CoreRunTime.Ticks)
            Threading.Interlocked.Increment(AzProcessed)

            ' An abort leaves the rest of this slice unrefreshed; rows already written back stay
            ' changed.
            If AbortUpdate Then Exit For

        Next

        PP_Systems_BlockReady(BLK) = True

    End Sub

    ''' <summary>
    ''' Sixth slice; with BR = 1000 it starts at index 5000, and when UsedCPUCores is 6 it runs to
    ''' the end of Ar_REF_Stardata.
    ''' </summary>
    Sub C32_Stars_Block6()

        Dim BLK As Integer
        BLK = 6
        PP_Systems_BlockReady(BLK) = False

        ' Determine max/min elements
        Dim MaxEL As Integer
        Dim MinEL As Integer
        If UsedCPUCores = BLK Then
            MaxEL = UBound(Ar_REF_Stardata)
        Else
            MaxEL = BR * BLK - 1
        End If
        MinEL = (BR * (BLK - 1))

        For i As Integer = MinEL To MaxEL

            Dim CoreStart As Date = Now

            If Ar_DBStars(i + 1, 18) > 0 Then

                Dim B4 As Integer = CInt(GetSystem(Chr(34) & "date", 0, Ar_REF_Stardata(i), False, ""))
                If Ar_DBStars(i + 1, 16) < B4 Then

                    ' SSdata row 6 is overwritten for each refreshed element, so every row starts
                    ' from its own stored values rather than leftovers from the previous one.
                    For B As Integer = 1 To UBound(Ar_DBStars, 2)
                        SSdata(BLK, B) = Ar_DBStars(i + 1, B)
                    Next

                    DoUpdate = True
                    SSUpdate(i + 1) = True

                    SSdata(BLK, 16) = B4 ' DateTime
                    SSdata(BLK, 15) = GetSystem("population", "", Ar_REF_Stardata(i), False, "") ' Population
                    SSdata(BLK, 11) = UCase(GetSystem("government", "", Ar_REF_Stardata(i), False, "")) ' Government
                    SSdata(BLK, 14) = UCase(GetSystem("allegiance", "", Ar_REF_Stardata(i), False, "")) ' Allegiance
                    SSdata(BLK, 9) = UCase(GetSystem("controllingFaction", "", Ar_REF_Stardata(i), False, ""))
                    SSdata(BLK, 10) = UCase(GetSystem("state", "", Ar_REF_Stardata(i), False, "")) ' State
                    SSdata(BLK, 12) = UCase(GetSystem("security", "", Ar_REF_Stardata(i), False, "")) ' Security
                    SSdata(BLK, 13) = UCase(GetSystem("economy", "", Ar_REF_Stardata(i), False, "")) ' Economy

                    Dim PW As String = UCase(GetSystem("power", "", Ar_REF_Stardata(i), False, "")) 'Get controlling Power
                    If PW <> "" Then
                        For J As Integer = 1 To AzPowers
                            If PW = UCase(Ar_DBPowers(J, 2)) Then SSdata(BLK, 17) = Ar_DBPowers(J, 1) : Exit For
                        Next
                    Else
                        SSdata(BLK, 17) = 0
                    End If

                    ' Column 17 is written back here too, so an unmatched power keeps the stored
                    ' identifier.
                    For I2 As Integer = 9 To UBound(Ar_DBStars, 2)
                        Ar_DBStars(i + 1, I2) = SSdata(BLK, I2)
                    Next

                End If

            End If

            Dim CoreStop As Date = Now
            Dim CoreRunTime As TimeSpan = CoreStop.Subtract(CoreStart)
            Threading.Interlocked.Add(ProcTicks, CoreRunTime.Ticks)
            Threading.Interlocked.Increment(AzProcessed)

            If AbortUpdate Then Exit For

        Next

        ' Marks block 6 finished, whether it completed or aborted.
        PP_Systems_BlockReady(BLK) = True

    End Sub

End Module
