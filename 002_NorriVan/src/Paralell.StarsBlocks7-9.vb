' Refreshes tracked star-system rows in Launch.Ar_DBStars from Files.Ar_REF_Stardata. Each
' C32_Stars_BlockN sub works on its own slice of system indexes and its own Files.SSdata row, and
' its Interlocked counters let slices run side by side. For each tracked system, a sub compares
' the stored column 16 with the value GetSystem returns for the first key. Only when the stored
' value is lower does it rebuild columns 9 to 17 and write them back.
' Files.PP_Systems_BlockReady(block) is False while a sub runs and True once its loop ends.
Partial Module Paralell
    ''' <summary>
    ''' Block 7 handles indexes from BR*6 up to BR*7-1, or up to the last index of Ar_REF_Stardata
    ''' when it is the final block in use.
    ''' </summary>
    Public Sub C32_Stars_Block7()
        ' The block number picks both the index slice and the SSdata scratch row, so two subs with
        ' the same number would overwrite each other's row.
        Dim block As Integer = 7

        ' Cleared before any work, so the flag reads as busy until this sub's loop has stopped.
        Files.PP_Systems_BlockReady(block) = False

        Dim BlockDateStart As Date
        Dim BlockDateStop As Date
        Dim BlockTime As TimeSpan
        Dim BlockEnd As Integer
        Dim BlockStart As Integer

        ' When UsedCPUCores is 7, this block also takes the remainder: with BR = 1000 and UBound
        ' 7449, it runs from 6000 to 7449 instead of stopping at 6999.
        If Launch.UsedCPUCores = block Then 'Last Block gets all remaining items
            BlockEnd = UBound(Files.Ar_REF_Stardata)
        Else
            ' With BR = 1000, block 7 covers ssid 6000 to 6999, end inclusive.
            BlockEnd = Launch.BR * block - 1
        End If

        ' determine start systemID from PP
        BlockStart = Launch.BR * (block - 1)

        ' Now begin looping through systems by System.name
        For ssid = BlockStart To BlockEnd

            BlockDateStart = Now
            ' Ar_DBStars rows sit one above Ar_REF_Stardata positions, so index ssid reads row
            ' ssid + 1; a column 18 value of zero or less skips the system, but it is still timed
            ' and counted below.
            If Launch.Ar_DBStars(ssid + 1, 18) > 0 Then ' Make sure this system is tracked
                Dim Controlled As Integer = Files.GetSystem("""date", 0, Files.Ar_REF_Stardata(ssid), False, "") ' get the marker we want to con
                ' Only a strictly higher fetched value triggers work; an equal value leaves the
                ' row, DoUpdate and SSUpdate untouched.
                If Launch.Ar_DBStars(ssid + 1, 16) < Controlled Then
                    ' The whole current row is copied first, so fields not refilled below keep
                    ' their stored values when the row is written back.
                    For subelement = 1 To UBound(Launch.Ar_DBStars, 2)
                        Files.SSdata(block, subelement) = Launch.Ar_DBStars(ssid + 1, subelement)
                    Next subelement
                    Files.DoUpdate = True
                    ' Records which row changed, using the same ssid + 1 offset as Ar_DBStars.
                    Files.SSUpdate(ssid + 1) = True
                    Files.SSdata(block, 16) = Controlled

                    'LOOP CONTROLLED SECTION
                    Dim OwnerName As String = Files.GetSystem("population", "", Files.Ar_REF_Stardata(ssid), False, "")
                    ' Column 15 is stored as returned, while the text fields below are
                    ' upper-cased.
                    Files.SSdata(block, 15) = OwnerName

                    OwnerName = Files.GetSystem("government", "", Files.Ar_REF_Stardata(ssid), False, "")
                    Files.SSdata(block, 11) = UCase(OwnerName)

                    OwnerName = Files.GetSystem("allegiance", "", Files.Ar_REF_Stardata(ssid), False, "")
                    Files.SSdata(block, 14) = UCase(OwnerName)

                    OwnerName = Files.GetSystem("controllingFaction", "", Files.Ar_REF_Stardata(ssid), False, "")
                    Files.SSdata(block, 9) = UCase(OwnerName)

                    OwnerName = Files.GetSystem("state", "", Files.Ar_REF_Stardata(ssid), False, "")
                    Files.SSdata(block, 10) = UCase(OwnerName)

                    OwnerName = Files.GetSystem("security", "", Files.Ar_REF_Stardata(ssid), False, "")
                    Files.SSdata(block, 12) = UCase(OwnerName)

                    OwnerName = Files.GetSystem("economy", "", Files.Ar_REF_Stardata(ssid), False, "")
                    Files.SSdata(block, 13) = UCase(OwnerName)

                    ' Both sides of the comparison are upper-cased, so the power name matches in
                    ' any letter case; the value from column 1 of the matching Ar_DBPowers row is
                    ' stored.
                    OwnerName = UCase(Files.GetSystem("power", "", Files.Ar_REF_Stardata(ssid), False, ""))
                    If OwnerName <> "" Then
                        ' If the name is non-empty but none of rows 1 to AzPowers matches, column
                        ' 17 keeps the old value copied in above rather than becoming 0.
                        For az = 1 To Launch.AzPowers
                            If OwnerName = UCase(Launch.Ar_DBPowers(az, 2)) Then
                                Files.SSdata(block, 17) = Launch.Ar_DBPowers(az, 1)
                                Exit For
                            End If
                        Next az
                    Else
                        Files.SSdata(block, 17) = 0 ' no ruling power at this time
                    End If

                    ' Columns 1 to 8 are never written back, and columns above 17 return unchanged
                    ' from the copy.
                    For rest = 9 To UBound(Launch.Ar_DBStars, 2)
                        Launch.Ar_DBStars(ssid + 1, rest) = Files.SSdata(block, rest)
                    Next rest

                End If
            End If
            ' Measured for every index, including untracked and unchanged systems, so ProcTicks
            ' totals time over all visited entries.
            BlockDateStop = Now
            BlockTime = BlockDateStop.Subtract(BlockDateStart)
            ' Interlocked keeps additions from concurrently running blocks from being lost.
            Threading.Interlocked.Add(Files.ProcTicks, BlockTime.Ticks)
            ' Counted before the abort check, so the entry that sees the abort is still included.
            Threading.Interlocked.Increment(Launch.AzProcessed)

            ' user abort?
            If Files.AbortUpdate = True Then Exit For

        Next ssid

        ' Also set after an abort, so True means the loop has stopped, not that the whole slice
        ' was processed.
        Files.PP_Systems_BlockReady(block) = True

    End Sub

    ''' <summary>
    ''' Block 8 runs the block 7 steps on indexes BR*7 to BR*8-1, using SSdata row 8 and ready flag
    ''' 8.
    ''' </summary>
    Public Sub C32_Stars_Block8()
        Dim block As Integer = 8

        Files.PP_Systems_BlockReady(block) = False

        Dim BlockDateStart As Date
        Dim BlockDateStop As Date
        Dim BlockTime As TimeSpan
        Dim BlockEnd As Integer
        Dim BlockStart As Integer

        ' With UsedCPUCores = 8, this block ends at UBound(Ar_REF_Stardata); with BR = 1000 and
        ' UBound 8200, it covers 7000 to 8200.
        If Launch.UsedCPUCores = block Then 'Last Block gets all remaining items
            BlockEnd = UBound(Files.Ar_REF_Stardata)
        Else
            ' The end is inclusive, so with BR = 1000 the last index is 7999 and block 9 starts at
            ' 8000 without overlap.
            BlockEnd = Launch.BR * block - 1
        End If

        ' determine start systemID from PP
        BlockStart = Launch.BR * (block - 1)

        ' Now begin looping through systems by System.name
        For ssid = BlockStart To BlockEnd

            BlockDateStart = Now
            If Launch.Ar_DBStars(ssid + 1, 18) > 0 Then ' Make sure this system is tracked
                Dim Controlled As Integer = Files.GetSystem("""date", 0, Files.Ar_REF_Stardata(ssid), False, "") ' get the marker we want to con
                ' The row is rewritten only when the stored column 16 is lower than the fetched
                ' Integer.
                If Launch.Ar_DBStars(ssid + 1, 16) < Controlled Then
                    For subelement = 1 To UBound(Launch.Ar_DBStars, 2)
                        Files.SSdata(block, subelement) = Launch.Ar_DBStars(ssid + 1, subelement)
                    Next subelement
                    ' DoUpdate is one shared flag that any block sets when it finds a change; it
                    ' is only ever set to True here.
                    Files.DoUpdate = True
                    Files.SSUpdate(ssid + 1) = True
                    Files.SSdata(block, 16) = Controlled

                    'LOOP CONTROLLED SECTION
                    Dim OwnerName As String = Files.GetSystem("population", "", Files.Ar_REF_Stardata(ssid), False, "")
                    Files.SSdata(block, 15) = OwnerName

                    OwnerName = Files.GetSystem("government", "", Files.Ar_REF_Stardata(ssid), False, "")
                    Files.SSdata(block, 11) = UCase(OwnerName)

                    OwnerName = Files.GetSystem("allegiance", "", Files.Ar_REF_Stardata(ssid), False, "")
                    Files.SSdata(block, 14) = UCase(OwnerName)

                    OwnerName = Files.GetSystem("controllingFaction", "", Files.Ar_REF_Stardata(ssid), False, "")
                    Files.SSdata(block, 9) = UCase(OwnerName)

                    OwnerName = Files.GetSystem("state", "", Files.Ar_REF_Stardata(ssid), False, "")
                    Files.SSdata(block, 10) = UCase(OwnerName)

                    OwnerName = Files.GetSystem("security", "", Files.Ar_REF_Stardata(ssid), False, "")
                    Files.SSdata(block, 12) = UCase(OwnerName)

                    OwnerName = Files.GetSystem("economy", "", Files.Ar_REF_Stardata(ssid), False, "")
                    Files.SSdata(block, 13) = UCase(OwnerName)

                    OwnerName = UCase(Files.GetSystem("power", "", Files.Ar_REF_Stardata(ssid), False, ""))
                    ' An empty power name clears column 17 to 0 even if a power was stored before.
                    If OwnerName <> "" Then
                        For az = 1 To Launch.AzPowers
                            If OwnerName = UCase(Launch.Ar_DBPowers(az, 2)) Then
                                Files.SSdata(block, 17) = Launch.Ar_DBPowers(az, 1)
                                Exit For
                            End If
                        Next az
                    Else
                        Files.SSdata(block, 17) = 0 ' no ruling power at this time
                    End If

                    ' Each block writes back only the rows in its own slice, so blocks never write
                    ' the same Ar_DBStars row while their slices don't overlap.
                    For rest = 9 To UBound(Launch.Ar_DBStars, 2)
                        Launch.Ar_DBStars(ssid + 1, rest) = Files.SSdata(block, rest)
                    Next rest

                End If
            End If
            BlockDateStop = Now
            BlockTime = BlockDateStop.Subtract(BlockDateStart)
            Threading.Interlocked.Add(Files.ProcTicks, BlockTime.Ticks)
            ' AzProcessed advances once per visited index, whether or not the row changed.
            Threading.Interlocked.Increment(Launch.AzProcessed)

            ' user abort?
            If Files.AbortUpdate = True Then Exit For

        Next ssid

        ' Reached on normal completion and on abort alike.
        Files.PP_Systems_BlockReady(block) = True

    End Sub

    ''' <summary>
    ''' Block 9 repeats the same steps for indexes from BR*8, using SSdata row 9 and ready flag 9.
    ''' </summary>
    Public Sub C32_Stars_Block9()
        Dim block As Integer = 9

        Files.PP_Systems_BlockReady(block) = False

        Dim BlockDateStart As Date
        Dim BlockDateStop As Date
        Dim BlockTime As TimeSpan
        Dim BlockEnd As Integer
        Dim BlockStart As Integer

        ' When 9 blocks are in use, this one ends at the last Ar_REF_Stardata index, so no entry
        ' past BR*9-1 is left out.
        If Launch.UsedCPUCores = block Then 'Last Block gets all remaining items
            BlockEnd = UBound(Files.Ar_REF_Stardata)
        Else
            BlockEnd = Launch.BR * block - 1
        End If

        ' determine start systemID from PP
        BlockStart = Launch.BR * (block - 1)

        ' Now begin looping through systems by System.name
        For ssid = BlockStart To BlockEnd

            BlockDateStart = Now
            ' The tracking gate is checked before any GetSystem call, so untracked systems cost no
            ' lookups.
            If Launch.Ar_DBStars(ssid + 1, 18) > 0 Then ' Make sure this system is tracked
                Dim Controlled As Integer = Files.GetSystem("""date", 0, Files.Ar_REF_Stardata(ssid), False, "") ' get the marker we want to con
                If Launch.Ar_DBStars(ssid + 1, 16) < Controlled Then
                    For subelement = 1 To UBound(Launch.Ar_DBStars, 2)
                        Files.SSdata(block, subelement) = Launch.Ar_DBStars(ssid + 1, subelement)
                    Next subelement
                    Files.DoUpdate = True
                    Files.SSUpdate(ssid + 1) = True
                    ' Column 16 takes the new value, so a later pass skips this system until the
                    ' fetched value rises again.
                    Files.SSdata(block, 16) = Controlled

                    'LOOP CONTROLLED SECTION
                    Dim OwnerName As String = Files.GetSystem("population", "", Files.Ar_REF_Stardata(ssid), False, "")
                    Files.SSdata(block, 15) = OwnerName

                    OwnerName = Files.GetSystem("government", "", Files.Ar_REF_Stardata(ssid), False, "")
                    Files.SSdata(block, 11) = UCase(OwnerName)

                    OwnerName = Files.GetSystem("allegiance", "", Files.Ar_REF_Stardata(ssid), False, "")
                    Files.SSdata(block, 14) = UCase(OwnerName)

                    OwnerName = Files.GetSystem("controllingFaction", "", Files.Ar_REF_Stardata(ssid), False, "")
                    Files.SSdata(block, 9) = UCase(OwnerName)

                    OwnerName = Files.GetSystem("state", "", Files.Ar_REF_Stardata(ssid), False, "")
                    Files.SSdata(block, 10) = UCase(OwnerName)

                    OwnerName = Files.GetSystem("security", "", Files.Ar_REF_Stardata(ssid), False, "")
                    Files.SSdata(block, 12) = UCase(OwnerName)

                    OwnerName = Files.GetSystem("economy", "", Files.Ar_REF_Stardata(ssid), False, "")
                    Files.SSdata(block, 13) = UCase(OwnerName)

                    OwnerName = UCase(Files.GetSystem("power", "", Files.Ar_REF_Stardata(ssid), False, ""))
                    ' A matched power stops the search at its first matching row, so duplicate
                    ' names in Ar_DBPowers resolve to the lowest index.
                    If OwnerName <> "" Then
                        For az = 1 To Launch.AzPowers
                            If OwnerName = UCase(Launch.Ar_DBPowers(az, 2)) Then
                                Files.SSdata(block, 17) = Launch.Ar_DBPowers(az, 1)
                                Exit For
                            End If
                        Next az
                    Else
                        Files.SSdata(block, 17) = 0 ' no ruling power at this time
                    End If

                    ' Columns 9 to 17 come from the rebuilt scratch row, and any higher columns
                    ' come back unchanged.
                    For rest = 9 To UBound(Launch.Ar_DBStars, 2)
                        Launch.Ar_DBStars(ssid + 1, rest) = Files.SSdata(block, rest)
                    Next rest

                End If
            End If
            BlockDateStop = Now
            BlockTime = BlockDateStop.Subtract(BlockDateStart)
            ' Ticks from all blocks add into one total, so ProcTicks is summed work time, not
            ' elapsed wall time.
            Threading.Interlocked.Add(Files.ProcTicks, BlockTime.Ticks)
            Threading.Interlocked.Increment(Launch.AzProcessed)

            ' user abort?
            If Files.AbortUpdate = True Then Exit For

        Next ssid

        ' Set only once the loop exits, whether from finishing the slice or from AbortUpdate.
        Files.PP_Systems_BlockReady(block) = True

    End Sub

End Module
