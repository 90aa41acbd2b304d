' Refreshes the star-system table Launch.Ar_DBStars from the reference rows in Ar_REF_Stardata by
' splitting the rows into contiguous ranges of BR rows and running one block routine per core in
' the background. PP_Stars starts the block routines through delegate BeginInvoke, then spins on
' the calling thread, pumping messages and showing progress, until each started block sets its
' PP_Systems_BlockReady slot. Each block compares a row's stored date with the reference date.
' When the reference is newer, the block rebuilds the row in its own SSdata scratch row, copies it
' back and flags it in SSUpdate. ProcTicks and AzProcessed are shared by all blocks and changed
' only through Interlocked, and each block checks AbortUpdate after every row.
Partial Module Paralell


    ''' <summary>
    ''' pCores decides how many block routines start and how many ready flags are awaited. Block 1
    ''' starts whatever the value, so with pCores of zero or less block 1 still runs while the wait
    ''' loop is skipped.
    ''' </summary>
    Public Sub PP_Stars(pCores As Integer)
        '--------------------------
        'PRIMARY: PARALELL PROCESSING
        'Processing TARGET: Systems 
        'DESCRIPTION: 
        'This function manages the processing of systems by dispatching batches of work to parallel processing threads.
        '--------------------------
        Dim C32_Systems_Block1 As System.Action = AddressOf C32_Stars_Block1
        Dim C32_Systems_Block2 As System.Action = AddressOf C32_Stars_Block2
        Dim C32_Systems_Block3 As System.Action = AddressOf C32_Stars_Block3
        Dim C32_Systems_Block4 As System.Action = AddressOf C32_Stars_Block4
        Dim C32_Systems_Block5 As System.Action = AddressOf C32_Stars_Block5
        Dim C32_Systems_Block6 As System.Action = AddressOf C32_Stars_Block6
        Dim C32_Systems_Block7 As System.Action = AddressOf C32_Stars_Block7
        Dim C32_Systems_Block8 As System.Action = AddressOf C32_Stars_Block8
        Dim C32_Systems_Block9 As System.Action = AddressOf C32_Stars_Block9
        Dim C32_Systems_Block10 As System.Action = AddressOf C32_Stars_Block10
        Dim C32_Systems_Block11 As System.Action = AddressOf C32_Stars_Block11
        Dim C32_Systems_Block12 As System.Action = AddressOf C32_Stars_Block12
        Dim C32_Systems_Block13 As System.Action = AddressOf C32_Stars_Block13
        Dim C32_Systems_Block14 As System.Action = AddressOf C32_Stars_Block14
        Dim C32_Systems_Block15 As System.Action = AddressOf C32_Stars_Block15
        Dim C32_Systems_Block16 As System.Action = AddressOf C32_Stars_Block16
        Dim C32_Systems_Block17 As System.Action = AddressOf C32_Stars_Block17
        Dim C32_Systems_Block18 As System.Action = AddressOf C32_Stars_Block18
        Dim C32_Systems_Block19 As System.Action = AddressOf C32_Stars_Block19
        Dim C32_Systems_Block20 As System.Action = AddressOf C32_Stars_Block20
        Dim C32_Systems_Block21 As System.Action = AddressOf C32_Stars_Block21
        Dim C32_Systems_Block22 As System.Action = AddressOf C32_Stars_Block22
        Dim C32_Systems_Block23 As System.Action = AddressOf C32_Stars_Block23
        Dim C32_Systems_Block24 As System.Action = AddressOf C32_Stars_Block24
        Dim C32_Systems_Block25 As System.Action = AddressOf C32_Stars_Block25
        Dim C32_Systems_Block26 As System.Action = AddressOf C32_Stars_Block26
        Dim C32_Systems_Block27 As System.Action = AddressOf C32_Stars_Block27
        Dim C32_Systems_Block28 As System.Action = AddressOf C32_Stars_Block28
        Dim C32_Systems_Block29 As System.Action = AddressOf C32_Stars_Block29
        Dim C32_Systems_Block30 As System.Action = AddressOf C32_Stars_Block30
        Dim C32_Systems_Block31 As System.Action = AddressOf C32_Stars_Block31
        Dim C32_Systems_Block32 As System.Action = AddressOf C32_Stars_Block32
        ' BeginInvoke queues the delegate to run on a thread pool thread and returns at once.
        ' Callback and state are Nothing and EndInvoke is not called, so the block's
        ' PP_Systems_BlockReady slot is the only sign that it finished.
        C32_Systems_Block1.BeginInvoke(Nothing, Nothing)
        ' Block n starts only when pCores > n - 1, so pCores = 3 starts blocks 1 to 3 and skips
        ' the rest. The blocks choose the last range from UsedCPUCores, not pCores, so all rows
        ' are covered only when the two values agree.
        If pCores > 1 Then C32_Systems_Block2.BeginInvoke(Nothing, Nothing)
        If pCores > 2 Then C32_Systems_Block3.BeginInvoke(Nothing, Nothing)
        If pCores > 3 Then C32_Systems_Block4.BeginInvoke(Nothing, Nothing)
        If pCores > 4 Then C32_Systems_Block5.BeginInvoke(Nothing, Nothing)
        If pCores > 5 Then C32_Systems_Block6.BeginInvoke(Nothing, Nothing)
        If pCores > 6 Then C32_Systems_Block7.BeginInvoke(Nothing, Nothing)
        If pCores > 7 Then C32_Systems_Block8.BeginInvoke(Nothing, Nothing)
        If pCores > 8 Then C32_Systems_Block9.BeginInvoke(Nothing, Nothing)
        If pCores > 9 Then C32_Systems_Block10.BeginInvoke(Nothing, Nothing)
        If pCores > 10 Then C32_Systems_Block11.BeginInvoke(Nothing, Nothing)
        If pCores > 11 Then C32_Systems_Block12.BeginInvoke(Nothing, Nothing)
        If pCores > 12 Then C32_Systems_Block13.BeginInvoke(Nothing, Nothing)
        If pCores > 13 Then C32_Systems_Block14.BeginInvoke(Nothing, Nothing)
        If pCores > 14 Then C32_Systems_Block15.BeginInvoke(Nothing, Nothing)
        If pCores > 15 Then C32_Systems_Block16.BeginInvoke(Nothing, Nothing)
        If pCores > 16 Then C32_Systems_Block17.BeginInvoke(Nothing, Nothing)
        If pCores > 17 Then C32_Systems_Block18.BeginInvoke(Nothing, Nothing)
        If pCores > 18 Then C32_Systems_Block19.BeginInvoke(Nothing, Nothing)
        If pCores > 19 Then C32_Systems_Block20.BeginInvoke(Nothing, Nothing)
        If pCores > 20 Then C32_Systems_Block21.BeginInvoke(Nothing, Nothing)
        If pCores > 21 Then C32_Systems_Block22.BeginInvoke(Nothing, Nothing)
        If pCores > 22 Then C32_Systems_Block23.BeginInvoke(Nothing, Nothing)
        If pCores > 23 Then C32_Systems_Block24.BeginInvoke(Nothing, Nothing)
        If pCores > 24 Then C32_Systems_Block25.BeginInvoke(Nothing, Nothing)
        If pCores > 25 Then C32_Systems_Block26.BeginInvoke(Nothing, Nothing)
        If pCores > 26 Then C32_Systems_Block27.BeginInvoke(Nothing, Nothing)
        If pCores > 27 Then C32_Systems_Block28.BeginInvoke(Nothing, Nothing)
        If pCores > 28 Then C32_Systems_Block29.BeginInvoke(Nothing, Nothing)
        If pCores > 29 Then C32_Systems_Block30.BeginInvoke(Nothing, Nothing)
        If pCores > 30 Then C32_Systems_Block31.BeginInvoke(Nothing, Nothing)
        If pCores > 31 Then C32_Systems_Block32.BeginInvoke(Nothing, Nothing)

        ' Flags are polled in block order, but every started block must report before the method
        ' returns, so the order only decides which block is waited on first.
        For PP = 1 To pCores
            Do Until PP_Systems_BlockReady(PP) = True
                ' Progress counts rows visited by all blocks together. For example, AzProcessed =
                ' 2500 and AzDBStars = 10000 show 25%. AzDBStars must be above zero for this
                ' division.
                Launch.Tray.Text = "Updating star systems..." & CInt(Launch.AzProcessed / Launch.AzDBStars * 100) & "%"
                ' Pumps the message queue so the user interface keeps responding while this thread
                ' busy-waits on the flag.
                Application.DoEvents()
            Loop
            ' Resetting the slot after it is seen means a later call starts from False and waits
            ' for the new run instead of passing on the old True.
            PP_Systems_BlockReady(PP) = False
        Next

    End Sub


    Sub C32_Stars_Block1() 'Block 1
        ' The slot reads False while the block is working and turns True only at the end of the
        ' routine.
        PP_Systems_BlockReady(1) = False
        Dim SD, SD2 As Date
        Dim efox As Integer
        ' The block whose number equals UsedCPUCores is the last one and runs to the final index.
        ' That covers the leftover rows when BR does not divide the count evenly. For example,
        ' with BR = 1000 and four cores, block 2 ends at D = 1999 and block 4 runs to UBound.
        If UsedCPUCores = 1 Then
            efox = UBound(Ar_REF_Stardata)
        Else
            efox = BR * 1 - 1
        End If
        For D = Launch.BR * 0 To efox
            SD = Now
            ' Ar_DBStars rows are counted from 1 and Ar_REF_Stardata rows from 0, so reference row
            ' D pairs with database row D + 1. Rows whose column 18 is zero or less are skipped
            ' but still timed and counted below.
            If Launch.Ar_DBStars(D + 1, 18) > 0 Then

                Dim DBDate As Integer = CInt(GetSystem("""date", 0, Ar_REF_Stardata(D)))

                ' Only rows whose stored date in column 16 is older than the reference date are
                ' rebuilt. Equal or newer dates leave the row untouched.
                If Launch.Ar_DBStars(D + 1, 16) < DBDate Then

                    ' The whole row is copied into SSdata row 1 first, so columns not refreshed
                    ' below keep their current values when written back. Each block owns its own
                    ' SSdata row, which keeps the threads' scratch data apart.
                    For F = 1 To UBound(Launch.Ar_DBStars, 2)
                        SSdata(1, F) = Launch.Ar_DBStars(D + 1, F)
                    Next
                    ' DoUpdate is only ever set to True here, so concurrent writes from several
                    ' blocks agree. SSUpdate marks this database row as changed.
                    DoUpdate = True
                    SSUpdate(D + 1) = True

                    'Population
                    SSdata(1, 16) = DBDate
                    Dim Population As String = GetSystem("population", "", Ar_REF_Stardata(D), False, "")
                    ' Population is stored as returned, while the text fields below are
                    ' upper-cased before storing.
                    SSdata(1, 15) = Population

                    'Get Government
                    Dim Government As String = GetSystem("government", "", Ar_REF_Stardata(D), False, "")
                    SSdata(1, 11) = UCase(Government)

                    'Get Allegiance
                    Dim Allegiance As String = GetSystem("allegiance", "", Ar_REF_Stardata(D), False, "")
                    SSdata(1, 14) = UCase(Allegiance)

                    'Get Controlling Faction
                    Dim ControllingFaction As String = GetSystem("controllingFaction", "", Ar_REF_Stardata(D), False, "")
                    SSdata(1, 9) = UCase(ControllingFaction)

                    'Get State
                    Dim State As String = GetSystem("state", "", Ar_REF_Stardata(D), False, "")
                    SSdata(1, 10) = UCase(State)

                    'Get Security
                    Dim Security As String = GetSystem("security", "", Ar_REF_Stardata(D), False, "")
                    SSdata(1, 12) = UCase(Security)

                    'Get Economy
                    Dim Economy As String = GetSystem("economy", "", Ar_REF_Stardata(D), False, "")
                    SSdata(1, 13) = UCase(Economy)

                    'Get Power
                    Dim Power As String = UCase(GetSystem("power", "", Ar_REF_Stardata(D), False, ""))
                    'Propagate Power ID into SS
                    If Power <> "" Then
                        ' Power names are compared upper-cased against column 2 of Ar_DBPowers,
                        ' and the matching entry's column 1 is stored as the ID. If no name
                        ' matches, column 17 keeps the ID copied in from the row.
                        For PE = 1 To AzPowers
                            If Power = UCase(Ar_DBPowers(PE, 2)) Then
                                SSdata(1, 17) = Ar_DBPowers(PE, 1)
                                Exit For
                            End If
                        Next
                    Else
                        ' An empty power clears the ID to 0.
                        SSdata(1, 17) = 0
                    End If


                    ' Only columns 9 onward are written back, so this routine never changes
                    ' columns 1 to 8 of the database row.
                    For F = 9 To UBound(Launch.Ar_DBStars, 2)
                        Launch.Ar_DBStars(D + 1, F) = SSdata(1, F)
                    Next
                End If
            End If

            SD2 = Now
            Dim SDE = SD2.Subtract(SD)
            ' Both values are shared by every block, hence the Interlocked calls. The count rises
            ' for skipped rows too, so it tracks rows visited rather than rows changed.
            Threading.Interlocked.Add(ProcTicks, SDE.Ticks)
            Threading.Interlocked.Increment(AzProcessed)
            ' The abort check runs after each row. Leaving the loop still reaches the ready flag
            ' below, so PP_Stars stops waiting for this block.
            If AbortUpdate = True Then Exit For

        Next D

        ' This is the block's only completion signal to PP_Stars.
        PP_Systems_BlockReady(1) = True
    End Sub

    ''' <summary>
    ''' Same row logic as C32_Stars_Block1, but with ready slot 2 and SSdata row 2, which no other
    ''' block writes.
    ''' </summary>
    Sub C32_Stars_Block2() 'Block 2
        PP_Systems_BlockReady(2) = False
        Dim SD, SD2 As Date
        Dim efox As Integer
        ' Example: BR = 1000 with two cores and a last index of 2499 gives block 2 the range 1000
        ' to 2499. With more cores the range stops at 1999.
        If UsedCPUCores = 2 Then
            efox = UBound(Ar_REF_Stardata)
        Else
            efox = BR * 2 - 1
        End If
        ' Starts at BR * 1, one past the end value of block 1.
        For D = Launch.BR * 1 To efox
            SD = Now
            If Launch.Ar_DBStars(D + 1, 18) > 0 Then

                Dim DBDate As Integer = CInt(GetSystem("""date", 0, Ar_REF_Stardata(D)))

                If Launch.Ar_DBStars(D + 1, 16) < DBDate Then

                    For F = 1 To UBound(Launch.Ar_DBStars, 2)
                        ' Scratch row 2 keeps this thread's working copy apart from block 1's row
                        ' 1 while both run at the same time.
                        SSdata(2, F) = Launch.Ar_DBStars(D + 1, F)
                    Next
                    DoUpdate = True
                    SSUpdate(D + 1) = True

                    'Population
                    SSdata(2, 16) = DBDate
                    Dim Population As String = GetSystem("population", "", Ar_REF_Stardata(D), False, "")
                    SSdata(2, 15) = Population

                    'Get Government
                    Dim Government As String = GetSystem("government", "", Ar_REF_Stardata(D), False, "")
                    SSdata(2, 11) = UCase(Government)

                    'Get Allegiance
                    Dim Allegiance As String = GetSystem("allegiance", "", Ar_REF_Stardata(D), False, "")
                    SSdata(2, 14) = UCase(Allegiance)

                    'Get Controlling Faction
                    Dim ControllingFaction As String = GetSystem("controllingFaction", "", Ar_REF_Stardata(D), False, "")
                    SSdata(2, 9) = UCase(ControllingFaction)

                    'Get State
                    Dim State As String = GetSystem("state", "", Ar_REF_Stardata(D), False, "")
                    SSdata(2, 10) = UCase(State)

                    'Get Security
                    Dim Security As String = GetSystem("security", "", Ar_REF_Stardata(D), False, "")
                    SSdata(2, 12) = UCase(Security)

                    'Get Economy
                    Dim Economy As String = GetSystem("economy", "", Ar_REF_Stardata(D), False, "")
                    SSdata(2, 13) = UCase(Economy)

                    'Get Power
                    Dim Power As String = UCase(GetSystem("power", "", Ar_REF_Stardata(D), False, ""))
                    'Propagate Power ID into SS
                    If Power <> "" Then
                        For PE = 1 To AzPowers
                            If Power = UCase(Ar_DBPowers(PE, 2)) Then
                                SSdata(2, 17) = Ar_DBPowers(PE, 1)
                                Exit For
                            End If
                        Next
                    Else
                        SSdata(2, 17) = 0
                    End If

                    ' Rows in this block's range are written only by this block, so the write-back
                    ' does not overlap with other threads.
                    For F = 9 To UBound(Launch.Ar_DBStars, 2)
                        Launch.Ar_DBStars(D + 1, F) = SSdata(2, F)
                    Next
                End If
            End If
            SD2 = Now
            Dim SDE = SD2.Subtract(SD)
            Threading.Interlocked.Add(ProcTicks, SDE.Ticks)
            Threading.Interlocked.Increment(AzProcessed)
            ' An abort ends this block after its current row, and the ready flag below is still
            ' set.
            If AbortUpdate = True Then Exit For

        Next D

        PP_Systems_BlockReady(2) = True
    End Sub

    ''' <summary>
    ''' Processes rows BR * 2 to BR * 3 - 1, or up to the last index when this is the last block,
    ''' with the same steps as C32_Stars_Block1 but using ready slot 3 and SSdata row 3.
    ''' </summary>
    Sub C32_Stars_Block3() 'Block 3
        PP_Systems_BlockReady(3) = False
        Dim SD, SD2 As Date
        Dim efox As Integer
        ' Example: BR = 500, three cores and a last index of 1620 give this block the range 1000
        ' to 1620, taking the 121 rows past 1499.
        If UsedCPUCores = 3 Then
            efox = UBound(Ar_REF_Stardata)
        Else
            efox = BR * 3 - 1
        End If
        ' Starts at BR * 2, one past the end value of block 2.
        For D = Launch.BR * 2 To efox
            SD = Now
            If Launch.Ar_DBStars(D + 1, 18) > 0 Then


                Dim DBDate As Integer = CInt(GetSystem("""date", 0, Ar_REF_Stardata(D)))

                ' As in the other blocks, a row is rebuilt only when its column 16 date is
                ' strictly below the reference date.
                If Launch.Ar_DBStars(D + 1, 16) < DBDate Then

                    For F = 1 To UBound(Launch.Ar_DBStars, 2)
                        SSdata(3, F) = Launch.Ar_DBStars(D + 1, F)
                    Next
                    DoUpdate = True
                    SSUpdate(D + 1) = True

                    'Population
                    SSdata(3, 16) = DBDate
                    Dim Population As String = GetSystem("population", "", Ar_REF_Stardata(D), False, "")
                    SSdata(3, 15) = Population

                    'Get Government
                    Dim Government As String = GetSystem("government", "", Ar_REF_Stardata(D), False, "")
                    SSdata(3, 11) = UCase(Government)

                    'Get Allegiance
                    Dim Allegiance As String = GetSystem("allegiance", "", Ar_REF_Stardata(D), False, "")
                    SSdata(3, 14) = UCase(Allegiance)

                    'Get Controlling Faction
                    Dim ControllingFaction As String = GetSystem("controllingFaction", "", Ar_REF_Stardata(D), False, "")
                    SSdata(3, 9) = UCase(ControllingFaction)

                    'Get State
                    Dim State As String = GetSystem("state", "", Ar_REF_Stardata(D), False, "")
                    SSdata(3, 10) = UCase(State)

                    'Get Security
                    Dim Security As String = GetSystem("security", "", Ar_REF_Stardata(D), False, "")
                    SSdata(3, 12) = UCase(Security)

                    'Get Economy
                    Dim Economy As String = GetSystem("economy", "", Ar_REF_Stardata(D), False, "")
                    SSdata(3, 13) = UCase(Economy)

                    'Get Power
                    Dim Power As String = UCase(GetSystem("power", "", Ar_REF_Stardata(D), False, ""))
                    'Propagate Power ID into SS
                    If Power <> "" Then
                        For PE = 1 To AzPowers
                            If Power = UCase(Ar_DBPowers(PE, 2)) Then
                                ' Exit For keeps the first matching entry if Ar_DBPowers lists the
                                ' same name more than once.
                                SSdata(3, 17) = Ar_DBPowers(PE, 1)
                                Exit For
                            End If
                        Next
                    Else
                        SSdata(3, 17) = 0
                    End If

                    For F = 9 To UBound(Launch.Ar_DBStars, 2)
                        ' Writes back from SSdata row 3 only, so this block's results never mix
                        ' with another block's scratch data.
                        Launch.Ar_DBStars(D + 1, F) = SSdata(3, F)
                    Next
                End If
            End If
            SD2 = Now
            Dim SDE = SD2.Subtract(SD)
            Threading.Interlocked.Add(ProcTicks, SDE.Ticks)
            Threading.Interlocked.Increment(AzProcessed)
            If AbortUpdate = True Then Exit For

        Next D

        ' Signals PP_Stars that block 3 is finished, whether its range was completed or cut short
        ' by AbortUpdate.
        PP_Systems_BlockReady(3) = True
    End Sub


End Module
