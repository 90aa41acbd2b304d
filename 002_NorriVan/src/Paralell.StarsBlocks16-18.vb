' Refreshes rows of the star-system table Ar_DBStars from the reference rows in Ar_REF_Stardata,
' split into numbered blocks that can run side by side; blocks 16 to 18 here are identical apart
' from BlockNumber. A block walks its slice of reference rows. Where a row has data and a newer
' reference date, it copies the table row into its own SSdata scratch row, overwrites the system
' fields from GetSystem, and writes columns 9 onward back. Blocks share the Interlocked progress
' counters, the DoUpdate and SSUpdate flags and the AbortUpdate stop flag. PP_Systems_BlockReady
' for the block is cleared on entry and set on exit to mark when its work is done.
Partial Module Paralell
    Public Sub C32_Stars_Block16()
        'Up to 18 Cores supported...

        Dim BlockNumber As Integer = 16

        ' Cleared first so that anything watching this block sees it as busy until the loop below
        ' has finished.
        PP_Systems_BlockReady(BlockNumber) = False

        Dim PP_Start As DateTime
        Dim PP_End As DateTime
        Dim PP_Time As TimeSpan

        Dim BlockMax As Integer
        ' The block whose number equals UsedCPUCores is the last one in use, so it runs to the end
        ' of the reference array and takes any leftover rows. Other blocks stop at their fixed
        ' boundary. With BR = 1000, block 16 covers reference rows 15000 to 15999, or 15000 to the
        ' last row if 16 cores are used.
        If UsedCPUCores = BlockNumber Then
            BlockMax = UBound(Ar_REF_Stardata)
        Else
            BlockMax = BR * BlockNumber - 1
        End If
        ' Ar_REF_Stardata is read at Z while Ar_DBStars is read at Z + 1, so table row n pairs
        ' with reference row n - 1.
        For Z As Integer = BR * (BlockNumber - 1) To BlockMax
            PP_Start = Now
            If Ar_DBStars(Z + 1, 18) > 0 Then 'If we have enough data to work with from EDDN

                Dim sdate As Integer = GetSystem("""date", 0, Ar_REF_Stardata(Z), False, "")
                ' A row is rewritten only when its stored date in column 16 is older than the
                ' reference date; an equal or earlier reference date leaves it untouched.
                If Ar_DBStars(Z + 1, 16) < sdate Then

                    ' The whole row is copied into this block's own SSdata row first. Columns not
                    ' refreshed below keep their stored values, and no two blocks write into the
                    ' same scratch row.
                    For Y As Integer = 1 To UBound(Ar_DBStars, 2)
                        SSdata(BlockNumber, Y) = Ar_DBStars(Z + 1, Y)
                    Next

                    ' DoUpdate records that at least one row changed, while SSUpdate flags this
                    ' particular table row.
                    DoUpdate = True
                    SSUpdate(Z + 1) = True

                    SSdata(BlockNumber, 16) = sdate

                    ' Population is stored as returned, while the text fields below are
                    ' upper-cased to match the upper-cased power comparison.
                    SSdata(BlockNumber, 15) = GetSystem("population", "", Ar_REF_Stardata(Z), False, "")
                    SSdata(BlockNumber, 11) = UCase(GetSystem("government", "", Ar_REF_Stardata(Z), False, ""))
                    SSdata(BlockNumber, 14) = UCase(GetSystem("allegiance", "", Ar_REF_Stardata(Z), False, ""))
                    SSdata(BlockNumber, 9) = UCase(GetSystem("controllingFaction", "", Ar_REF_Stardata(Z), False, ""))
                    SSdata(BlockNumber, 10) = UCase(GetSystem("state", "", Ar_REF_Stardata(Z), False, ""))
                    SSdata(BlockNumber, 12) = UCase(GetSystem("security", "", Ar_REF_Stardata(Z), False, ""))
                    SSdata(BlockNumber, 13) = UCase(GetSystem("economy", "", Ar_REF_Stardata(Z), False, ""))

                    Dim System_Power As String = UCase(GetSystem("power", "", Ar_REF_Stardata(Z), False, ""))

                    ' The power name is matched case-insensitively against column 2 of
                    ' Ar_DBPowers, and the first match's column 1 value is stored. An empty name
                    ' stores 0, and a name with no match leaves the value copied from the row.
                    If System_Power <> "" Then
                        For CT As Integer = 1 To AzPowers
                            If System_Power = UCase(Ar_DBPowers(CT, 2)) Then
                                SSdata(BlockNumber, 17) = Ar_DBPowers(CT, 1)
                                Exit For
                            End If
                        Next CT
                    Else
                        SSdata(BlockNumber, 17) = 0
                    End If
                    ' Only columns 9 onward are written back, so columns 1 to 8 of the table row
                    ' keep their earlier values.
                    For Y As Integer = 9 To UBound(Ar_DBStars, 2)
                        Ar_DBStars(Z + 1, Y) = SSdata(BlockNumber, Y)
                    Next
                End If
            End If
            ' Time and count are recorded for every row, skipped ones included, and added with
            ' Interlocked because all blocks add to the same ProcTicks and AzProcessed.
            PP_End = Now
            PP_Time = PP_End.Subtract(PP_Start)
            Threading.Interlocked.Add(ProcTicks, PP_Time.Ticks)
            Threading.Interlocked.Increment(AzProcessed)
            ' The stop flag is checked only after a row is complete, so a row is never left half
            ' written back.
            If AbortUpdate Then Exit For
        Next

        ' Reached both on normal completion and after an abort exit from the loop.
        PP_Systems_BlockReady(BlockNumber) = True
    End Sub
    Public Sub C32_Stars_Block17()
        'Up to 18 Cores supported...

        Dim BlockNumber As Integer = 17

        ' Same flow as block 16, with BlockNumber 17 selecting both the slice of rows and the
        ' SSdata scratch row.
        PP_Systems_BlockReady(BlockNumber) = False

        Dim PP_Start As DateTime
        Dim PP_End As DateTime
        Dim PP_Time As TimeSpan

        Dim BlockMax As Integer
        If UsedCPUCores = BlockNumber Then
            BlockMax = UBound(Ar_REF_Stardata)
        Else
            ' With BR = 1000 this block covers rows 16000 to 16999 unless UsedCPUCores is 17.
            BlockMax = BR * BlockNumber - 1
        End If
        For Z As Integer = BR * (BlockNumber - 1) To BlockMax
            PP_Start = Now
            If Ar_DBStars(Z + 1, 18) > 0 Then 'If we have enough data to work with from EDDN

                Dim sdate As Integer = GetSystem("""date", 0, Ar_REF_Stardata(Z), False, "")
                ' Skipped rows still count toward AzProcessed further down, so progress reaches
                ' the full total either way.
                If Ar_DBStars(Z + 1, 16) < sdate Then

                    For Y As Integer = 1 To UBound(Ar_DBStars, 2)
                        SSdata(BlockNumber, Y) = Ar_DBStars(Z + 1, Y)
                    Next

                    DoUpdate = True
                    SSUpdate(Z + 1) = True

                    SSdata(BlockNumber, 16) = sdate

                    SSdata(BlockNumber, 15) = GetSystem("population", "", Ar_REF_Stardata(Z), False, "")
                    SSdata(BlockNumber, 11) = UCase(GetSystem("government", "", Ar_REF_Stardata(Z), False, ""))
                    SSdata(BlockNumber, 14) = UCase(GetSystem("allegiance", "", Ar_REF_Stardata(Z), False, ""))
                    SSdata(BlockNumber, 9) = UCase(GetSystem("controllingFaction", "", Ar_REF_Stardata(Z), False, ""))
                    SSdata(BlockNumber, 10) = UCase(GetSystem("state", "", Ar_REF_Stardata(Z), False, ""))
                    SSdata(BlockNumber, 12) = UCase(GetSystem("security", "", Ar_REF_Stardata(Z), False, ""))
                    SSdata(BlockNumber, 13) = UCase(GetSystem("economy", "", Ar_REF_Stardata(Z), False, ""))

                    Dim System_Power As String = UCase(GetSystem("power", "", Ar_REF_Stardata(Z), False, ""))

                    If System_Power <> "" Then
                        For CT As Integer = 1 To AzPowers
                            If System_Power = UCase(Ar_DBPowers(CT, 2)) Then
                                ' Ar_DBPowers is scanned from 1 to AzPowers, so entries beyond
                                ' AzPowers are never considered.
                                SSdata(BlockNumber, 17) = Ar_DBPowers(CT, 1)
                                Exit For
                            End If
                        Next CT
                    Else
                        SSdata(BlockNumber, 17) = 0
                    End If
                    For Y As Integer = 9 To UBound(Ar_DBStars, 2)
                        Ar_DBStars(Z + 1, Y) = SSdata(BlockNumber, Y)
                    Next
                End If
            End If
            PP_End = Now
            PP_Time = PP_End.Subtract(PP_Start)
            Threading.Interlocked.Add(ProcTicks, PP_Time.Ticks)
            Threading.Interlocked.Increment(AzProcessed)
            ' On abort the remaining rows of this slice are neither processed nor counted.
            If AbortUpdate Then Exit For
        Next

        PP_Systems_BlockReady(BlockNumber) = True
    End Sub
    Public Sub C32_Stars_Block18()
        'Up to 18 Cores supported...

        Dim BlockNumber As Integer = 18

        PP_Systems_BlockReady(BlockNumber) = False

        Dim PP_Start As DateTime
        Dim PP_End As DateTime
        Dim PP_Time As TimeSpan

        Dim BlockMax As Integer
        ' When UsedCPUCores is 18, this block takes the tail of the array from BR * 17 onward.
        If UsedCPUCores = BlockNumber Then
            BlockMax = UBound(Ar_REF_Stardata)
        Else
            BlockMax = BR * BlockNumber - 1
        End If
        ' With BR = 1000 the slice starts at row 17000 and, unless this is the last block, ends at
        ' 17999.
        For Z As Integer = BR * (BlockNumber - 1) To BlockMax
            PP_Start = Now
            If Ar_DBStars(Z + 1, 18) > 0 Then 'If we have enough data to work with from EDDN

                Dim sdate As Integer = GetSystem("""date", 0, Ar_REF_Stardata(Z), False, "")
                If Ar_DBStars(Z + 1, 16) < sdate Then

                    For Y As Integer = 1 To UBound(Ar_DBStars, 2)
                        SSdata(BlockNumber, Y) = Ar_DBStars(Z + 1, Y)
                    Next

                    DoUpdate = True
                    SSUpdate(Z + 1) = True

                    ' The new date is written into the scratch row, so after the write-back a
                    ' later run skips this row unless the reference date moves forward again.
                    SSdata(BlockNumber, 16) = sdate

                    SSdata(BlockNumber, 15) = GetSystem("population", "", Ar_REF_Stardata(Z), False, "")
                    SSdata(BlockNumber, 11) = UCase(GetSystem("government", "", Ar_REF_Stardata(Z), False, ""))
                    SSdata(BlockNumber, 14) = UCase(GetSystem("allegiance", "", Ar_REF_Stardata(Z), False, ""))
                    SSdata(BlockNumber, 9) = UCase(GetSystem("controllingFaction", "", Ar_REF_Stardata(Z), False, ""))
                    SSdata(BlockNumber, 10) = UCase(GetSystem("state", "", Ar_REF_Stardata(Z), False, ""))
                    SSdata(BlockNumber, 12) = UCase(GetSystem("security", "", Ar_REF_Stardata(Z), False, ""))
                    SSdata(BlockNumber, 13) = UCase(GetSystem("economy", "", Ar_REF_Stardata(Z), False, ""))

                    Dim System_Power As String = UCase(GetSystem("power", "", Ar_REF_Stardata(Z), False, ""))

                    If System_Power <> "" Then
                        For CT As Integer = 1 To AzPowers
                            If System_Power = UCase(Ar_DBPowers(CT, 2)) Then
                                SSdata(BlockNumber, 17) = Ar_DBPowers(CT, 1)
                                Exit For
                            End If
                        Next CT
                    Else
                        SSdata(BlockNumber, 17) = 0
                    End If
                    ' The write-back reads the same SSdata row this block filled above, so it must
                    ' come after every field has been set.
                    For Y As Integer = 9 To UBound(Ar_DBStars, 2)
                        Ar_DBStars(Z + 1, Y) = SSdata(BlockNumber, Y)
                    Next
                End If
            End If
            PP_End = Now
            PP_Time = PP_End.Subtract(PP_Start)
            Threading.Interlocked.Add(ProcTicks, PP_Time.Ticks)
            Threading.Interlocked.Increment(AzProcessed)
            If AbortUpdate Then Exit For
        Next

        ' Set after the final counter update, so the counters already include this block's rows.
        PP_Systems_BlockReady(BlockNumber) = True
    End Sub
End Module
