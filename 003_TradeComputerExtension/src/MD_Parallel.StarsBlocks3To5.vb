' Refreshes the in-memory star system table from reference data for blocks 3, 4 and 5. Each block
' is a contiguous range of system indexes sized by BR, so the three methods can run side by side.
' Each method walks its range and skips rows whose column 18 is not above zero. A row whose stored
' date is older than the reference date, or any row when RenewData is set, is rebuilt in the
' block's own scratch row SSdata(BC), and columns 9 onward are written back. Changed rows are
' flagged in SSUpdate and DoUpdate, and each visited system adds its elapsed ticks and a count to
' shared totals through Interlocked calls.
Imports System.Data.SQLite
Imports System.IO.Directory
Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging
Imports Trade_Computer_Extension.CLS_SQL
Imports System.Management

Partial Module MD_Parallel

    Public Sub C32_Stars_Block3()
        ' BC is the block number. It picks the index range, the scratch row in SSdata and the
        ' ready flag slot, so the three methods differ only in this value.
        Dim BC As Integer = 3

        ' Cleared first, so the flag reads False until this block's loop has ended.
        PP_Stars_BlockReady(BC) = False

        Dim T1 As Date
        Dim T2 As Date
        Dim SystemsMax As Integer

        ' The block whose number equals UsedCPUCores is the last one and runs to the end of the
        ' reference data, so systems past the last whole block of BR are not skipped. With BR =
        ' 1000, three cores and UBound 3499, block 3 covers 2000 to 3499.
        If UsedCPUCores = BC Then
            SystemsMax = UBound(Ar_REF_Stardata)
        Else
            SystemsMax = BR * BC - 1
        End If
        ' With BR = 1000, block 3 covers SysID 2000 to 2999. Table rows are
        ' one higher than reference indexes, so these are rows 2001 to 3000.
        For SysID As Integer = BR * (BC - 1) To SystemsMax
            T1 = Now

            ' Only rows with a positive column 18 are refreshed; the others are still timed and
            ' counted below.
            If Ar_DBStars(SysID + 1, 18) > 0 Then
                Dim SysDate As Integer = 0 : SysDate = GetSystem("""date", SysDate, Ar_REF_Stardata(SysID))
                ' A row is rebuilt when its stored date in column 16 is older than the reference
                ' date, or always when RenewData is set; an equal or newer stored date leaves the
                ' row unchanged.
                If Ar_DBStars(SysID + 1, 16) < SysDate Or RenewData Then
                    ' The whole stored row is copied into this block's scratch row first, so
                    ' columns not overwritten below keep their stored values.
                    For X As Integer = 1 To UBound(Ar_DBStars, 2)
                        SSdata(BC, X) = Ar_DBStars(SysID + 1, X)
                    Next
                    ' Row SysID + 1 is marked for writing back. DoUpdate is shared by all blocks
                    ' and is only set to True here, never cleared.
                    DoUpdate = True
                    SSUpdate(SysID + 1) = True
                    SSdata(BC, 16) = SysDate

                    Dim Sstr As String = "" : Sstr = GetSystem("population", Sstr, Ar_REF_Stardata(SysID))
                    ' Population is stored as returned, without the upper-casing applied to the
                    ' text fields below.
                    SSdata(BC, 15) = Sstr

                    Dim SstrGov As String = "" : SstrGov = GetSystem("government", SstrGov, Ar_REF_Stardata(SysID))
                    ' Text fields are stored upper-cased, so values that differ only in case end
                    ' up identical.
                    SSdata(BC, 11) = UCase(SstrGov)

                    Dim SstrAlleg As String = "" : SstrAlleg = GetSystem("allegiance", SstrAlleg, Ar_REF_Stardata(SysID))
                    SSdata(BC, 14) = UCase(SstrAlleg)

                    Dim SstrControllingFaction As String = "" : SstrControllingFaction = GetSystem("controllingFaction", SstrControllingFaction, Ar_REF_Stardata(SysID))
                    SSdata(BC, 9) = UCase(SstrControllingFaction)

                    Dim Sstate As String = "" : Sstate = GetSystem("state", Sstate, Ar_REF_Stardata(SysID))
                    SSdata(BC, 10) = UCase(Sstate)

                    Dim Ssecurity As String = "" : Ssecurity = GetSystem("security", Ssecurity, Ar_REF_Stardata(SysID))
                    SSdata(BC, 12) = UCase(Ssecurity)

                    Dim Seconomy As String = "" : Seconomy = GetSystem("economy", Seconomy, Ar_REF_Stardata(SysID))
                    SSdata(BC, 13) = UCase(Seconomy)

                    Dim Spower As String = "" : Spower = UCase(GetSystem("power", Spower, Ar_REF_Stardata(SysID)))
                    If Spower <> "" Then
                        ' The power name is matched without regard to case against column 2 of
                        ' Ar_Powers, and the id from column 1 of the first match is stored. If no
                        ' entry matches, column 17 keeps the value copied from the stored row.
                        For C As Integer = 1 To AzPowers
                            If Spower = UCase(Ar_Powers(C, 2)) Then
                                SSdata(BC, 17) = Ar_Powers(C, 1) : Exit For
                            End If
                        Next

                    Else
                        ' An empty power name stores 0.
                        SSdata(BC, 17) = 0
                    End If
                    ' Only columns 9 onward are written back; columns 1 to 8 of the stored row are
                    ' not changed here.
                    For X As Integer = 9 To UBound(Ar_DBStars, 2)
                        Ar_DBStars(SysID + 1, X) = SSdata(BC, X)
                    Next
                End If
            End If

            T2 = Now
            Dim Span As TimeSpan = T2.Subtract(T1)
            ' Interlocked.Add keeps the shared tick total correct when several blocks add at once.
            ' Skipped rows add the time of their short check too.
            Threading.Interlocked.Add(ProcTicks, Span.Ticks)

            Threading.Interlocked.Increment(AzProcessed)
            ' The abort check comes after the count, so the system just handled is still counted
            ' in AzProcessed.
            If AbortUpdate Then Exit For

        Next
        ' Set after the loop, whether the loop reached SystemsMax or left early on AbortUpdate.
        PP_Stars_BlockReady(BC) = True
    End Sub

    ''' <summary>
    ''' Same steps as block 3, for block 4. With BR = 1000 it covers SysID 3000 to 3999, or runs to
    ''' the end of the reference data when four cores are used.
    ''' </summary>
    Public Sub C32_Stars_Block4()
        Dim BC As Integer = 4

        PP_Stars_BlockReady(BC) = False

        Dim T1 As Date
        Dim T2 As Date
        Dim SystemsMax As Integer

        ' Block 4 is the last block when four cores are used. With BR = 1000 and UBound 4210, it
        ' covers SysID 3000 to 4210.
        If UsedCPUCores = BC Then
            SystemsMax = UBound(Ar_REF_Stardata)
        Else
            SystemsMax = BR * BC - 1
        End If
        For SysID As Integer = BR * (BC - 1) To SystemsMax
            T1 = Now

            If Ar_DBStars(SysID + 1, 18) > 0 Then
                Dim SysDate As Integer = 0 : SysDate = GetSystem("""date", SysDate, Ar_REF_Stardata(SysID))
                ' Same rule as block 3: rebuild when the stored date is older than the reference
                ' date, or when RenewData is set.
                If Ar_DBStars(SysID + 1, 16) < SysDate Or RenewData Then
                    For X As Integer = 1 To UBound(Ar_DBStars, 2)
                        SSdata(BC, X) = Ar_DBStars(SysID + 1, X)
                    Next
                    DoUpdate = True
                    SSUpdate(SysID + 1) = True
                    SSdata(BC, 16) = SysDate

                    Dim Sstr As String = "" : Sstr = GetSystem("population", Sstr, Ar_REF_Stardata(SysID))
                    SSdata(BC, 15) = Sstr

                    Dim SstrGov As String = "" : SstrGov = GetSystem("government", SstrGov, Ar_REF_Stardata(SysID))
                    SSdata(BC, 11) = UCase(SstrGov)

                    Dim SstrAlleg As String = "" : SstrAlleg = GetSystem("allegiance", SstrAlleg, Ar_REF_Stardata(SysID))
                    SSdata(BC, 14) = UCase(SstrAlleg)

                    Dim SstrControllingFaction As String = "" : SstrControllingFaction = GetSystem("controllingFaction", SstrControllingFaction, Ar_REF_Stardata(SysID))
                    SSdata(BC, 9) = UCase(SstrControllingFaction)

                    Dim Sstate As String = "" : Sstate = GetSystem("state", Sstate, Ar_REF_Stardata(SysID))
                    SSdata(BC, 10) = UCase(Sstate)

                    Dim Ssecurity As String = "" : Ssecurity = GetSystem("security", Ssecurity, Ar_REF_Stardata(SysID))
                    SSdata(BC, 12) = UCase(Ssecurity)

                    Dim Seconomy As String = "" : Seconomy = GetSystem("economy", Seconomy, Ar_REF_Stardata(SysID))
                    SSdata(BC, 13) = UCase(Seconomy)

                    Dim Spower As String = "" : Spower = UCase(GetSystem("power", Spower, Ar_REF_Stardata(SysID)))
                    If Spower <> "" Then
                        ' A power name with no match in Ar_Powers leaves column 17 at its stored
                        ' value.
                        For C As Integer = 1 To AzPowers
                            If Spower = UCase(Ar_Powers(C, 2)) Then
                                SSdata(BC, 17) = Ar_Powers(C, 1) : Exit For
                            End If
                        Next

                    Else
                        SSdata(BC, 17) = 0
                    End If
                    ' Writes back from SSdata row 4, which only this block uses, so the blocks
                    ' share no scratch data.
                    For X As Integer = 9 To UBound(Ar_DBStars, 2)
                        Ar_DBStars(SysID + 1, X) = SSdata(BC, X)
                    Next
                End If
            End If

            T2 = Now
            Dim Span As TimeSpan = T2.Subtract(T1)
            Threading.Interlocked.Add(ProcTicks, Span.Ticks)

            Threading.Interlocked.Increment(AzProcessed)
            ' On abort the loop ends, but the ready flag below is still set to True.
            If AbortUpdate Then Exit For

        Next
        PP_Stars_BlockReady(BC) = True
    End Sub

    ''' <summary>
    ''' Same steps as block 3, for block 5. With BR = 1000 it covers SysID 4000 to 4999, or runs to
    ''' the end of the reference data when five cores are used.
    ''' </summary>
    Public Sub C32_Stars_Block5()
        Dim BC As Integer = 5

        PP_Stars_BlockReady(BC) = False

        Dim T1 As Date
        Dim T2 As Date
        Dim SystemsMax As Integer

        ' Block 5 is the last block when five cores are used. Otherwise it stops at BR * 5 - 1,
        ' which is 4999 with BR = 1000.
        If UsedCPUCores = BC Then
            SystemsMax = UBound(Ar_REF_Stardata)
        Else
            SystemsMax = BR * BC - 1
        End If
        ' The range starts at BR * 4, which is 4000 with BR = 1000, directly after block 4's last
        ' index.
        For SysID As Integer = BR * (BC - 1) To SystemsMax
            T1 = Now

            If Ar_DBStars(SysID + 1, 18) > 0 Then
                Dim SysDate As Integer = 0 : SysDate = GetSystem("""date", SysDate, Ar_REF_Stardata(SysID))
                If Ar_DBStars(SysID + 1, 16) < SysDate Or RenewData Then
                    For X As Integer = 1 To UBound(Ar_DBStars, 2)
                        SSdata(BC, X) = Ar_DBStars(SysID + 1, X)
                    Next
                    DoUpdate = True
                    SSUpdate(SysID + 1) = True
                    SSdata(BC, 16) = SysDate

                    Dim Sstr As String = "" : Sstr = GetSystem("population", Sstr, Ar_REF_Stardata(SysID))
                    SSdata(BC, 15) = Sstr

                    Dim SstrGov As String = "" : SstrGov = GetSystem("government", SstrGov, Ar_REF_Stardata(SysID))
                    SSdata(BC, 11) = UCase(SstrGov)

                    Dim SstrAlleg As String = "" : SstrAlleg = GetSystem("allegiance", SstrAlleg, Ar_REF_Stardata(SysID))
                    SSdata(BC, 14) = UCase(SstrAlleg)

                    Dim SstrControllingFaction As String = "" : SstrControllingFaction = GetSystem("controllingFaction", SstrControllingFaction, Ar_REF_Stardata(SysID))
                    SSdata(BC, 9) = UCase(SstrControllingFaction)

                    Dim Sstate As String = "" : Sstate = GetSystem("state", Sstate, Ar_REF_Stardata(SysID))
                    SSdata(BC, 10) = UCase(Sstate)

                    Dim Ssecurity As String = "" : Ssecurity = GetSystem("security", Ssecurity, Ar_REF_Stardata(SysID))
                    SSdata(BC, 12) = UCase(Ssecurity)

                    Dim Seconomy As String = "" : Seconomy = GetSystem("economy", Seconomy, Ar_REF_Stardata(SysID))
                    SSdata(BC, 13) = UCase(Seconomy)

                    Dim Spower As String = "" : Spower = UCase(GetSystem("power", Spower, Ar_REF_Stardata(SysID)))
                    ' An empty power name stores 0 in column 17; a name with no match keeps the
                    ' stored value.
                    If Spower <> "" Then
                        For C As Integer = 1 To AzPowers
                            If Spower = UCase(Ar_Powers(C, 2)) Then
                                SSdata(BC, 17) = Ar_Powers(C, 1) : Exit For
                            End If
                        Next

                    Else
                        SSdata(BC, 17) = 0
                    End If
                    For X As Integer = 9 To UBound(Ar_DBStars, 2)
                        Ar_DBStars(SysID + 1, X) = SSdata(BC, X)
                    Next
                End If
            End If

            T2 = Now
            Dim Span As TimeSpan = T2.Subtract(T1)
            ' The tick total is shared with blocks 3 and 4 and added to atomically.
            Threading.Interlocked.Add(ProcTicks, Span.Ticks)

            Threading.Interlocked.Increment(AzProcessed)
            If AbortUpdate Then Exit For

        Next
        ' Marks block 5 finished, also when the loop left early on AbortUpdate.
        PP_Stars_BlockReady(BC) = True
    End Sub

End Module
