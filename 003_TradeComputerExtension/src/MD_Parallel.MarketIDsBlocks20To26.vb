' Resolves a station ID for each registered market row and stores it in column 38 of
' Ar_DBRegMarkets, with the work split into fixed row slices numbered 20 through 26 so each sub
' touches a disjoint part of the shared array. Each sub derives its slice from BR and its block
' number, and the block whose number equals UsedCPUCores also takes every trailing row up to
' AzDBRegMarkets. For each row needing work, it maps the star through Ar_REF_Stars and scans
' Ar_EDDB for a row with that star and station name. Progress is added to the shared ProcTicks and
' AzProcessed counters through Interlocked calls, and PP_MarketIDs_BlockReady(Proc) is cleared on
' entry and set on exit.
Imports Trade_Computer_Extension.MD_VELRELIN_Vars
Imports System.Math
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq

Partial Module MD_Parallel

#Region "Market IDs - Blocks 20-26"

    ''' <summary>
    ''' Handles slice 20; the six subs below repeat these steps with only the block number changed,
    ''' so a change to the lookup has to be made in all seven to keep the slices consistent.
    ''' </summary>
    Public Sub C32_MarketIDs_Block20()

        Dim Proc As Integer = 20
        ' Cleared before any row is touched, so a waiter cannot see a True left over from an
        ' earlier run of this slice.
        PP_MarketIDs_BlockReady(Proc) = False
        Dim ProcStr As Integer
        Dim TimeStr As DateTime
        Dim TimeEnd As DateTime
        Dim Timex As New TimeSpan

        ' The last block in use takes the remainder: with BR = 100 and AzDBRegMarkets = 2037,
        ' block 20 as the last one runs rows 1901 to 2037, while as a middle block it stops at
        ' 2000.
        If UsedCPUCores = Proc Then
            ProcStr = AzDBRegMarkets
        Else
            ProcStr = BR * Proc
        End If

        ' Rows are 1-based, and block Proc starts one past BR * (Proc - 1), where the previous
        ' block ends, so no row is written by two blocks.
        For r As Integer = BR * (Proc - 1) + 1 To ProcStr Step 1

            TimeStr = Now()

            ' Rows that already hold a nonzero station ID are skipped unless RenewData is True; a
            ' row left at 0 by a failed match is tried again on the next run.
            If Ar_DBRegMarkets(r, 38) = 0 Or RenewData = True Then
                Dim Station2 As Long = 0&
                ' Column 3 indexes Ar_REF_Stars, and the star ID it yields is compared against
                ' column 2 of Ar_EDDB.
                Dim StarID2 As Long = Ar_REF_Stars(Ar_DBRegMarkets(r, 3))
                ' Doubled single quotes are collapsed in place so the name can equal the one in
                ' Ar_EDDB column 5; the row keeps the collapsed form afterwards.
                If Ar_DBRegMarkets(r, 2).ToString.Contains("''") Then
                    Ar_DBRegMarkets(r, 2) = Replace(Ar_DBRegMarkets(r, 2), "''", "'")
                End If
                ' A star ID of 0 converts to False, so the scan is skipped and the row's station
                ' ID is set to 0.
                If StarID2 Then
                    ' Linear scan over rows 1 to AzEDDB; the first row matching both star and name
                    ' wins, and any later duplicates are ignored.
                    For kz As Integer = 1 To AzEDDB
                        If Ar_EDDB(kz, 2) = StarID2 And Ar_EDDB(kz, 5) = Ar_DBRegMarkets(r, 2) Then
                            Station2 = Ar_EDDB(kz, 11)
                            ' Raised only when a match is found; rows that stay unmatched leave
                            ' DoUpdate as it was.
                            DoUpdate = True
                            Exit For
                        End If
                    Next
                End If
                ' Written even when nothing matched, so under RenewData a stored ID becomes 0 if
                ' the star or name no longer matches.
                Ar_DBRegMarkets(r, 38) = Station2
            End If

            ' Checked after the row is written, so the row being handled when an abort is seen
            ' stays updated but is not counted in AzProcessed or ProcTicks.
            If AbortUpdate = True Then Exit For

            TimeEnd = Now
            Timex = TimeEnd.Subtract(TimeStr)
            ' Both counters are also updated by the other blocks' subs, hence the atomic add and
            ' increment instead of plain assignments.
            Threading.Interlocked.Add(ProcTicks, Timex.Ticks)
            Threading.Interlocked.Increment(AzProcessed)

        Next
        ' Reached after an abort as well, so this flag alone does not mean every row in the slice
        ' was handled.
        PP_MarketIDs_BlockReady(Proc) = True

    End Sub

    ''' <summary>
    ''' Slice 21 covers rows BR * 20 + 1 to BR * 21, or runs on to AzDBRegMarkets when UsedCPUCores
    ''' is 21.
    ''' </summary>
    Public Sub C32_MarketIDs_Block21()

        Dim Proc As Integer = 21
        PP_MarketIDs_BlockReady(Proc) = False
        Dim ProcStr As Integer
        Dim TimeStr As DateTime
        Dim TimeEnd As DateTime
        Dim Timex As New TimeSpan

        If UsedCPUCores = Proc Then
            ProcStr = AzDBRegMarkets
        Else
            ProcStr = BR * Proc
        End If

        For r As Integer = BR * (Proc - 1) + 1 To ProcStr Step 1

            TimeStr = Now()

            ' With RenewData True, every row in the slice is resolved again, so the work grows
            ' with the slice size times AzEDDB.
            If Ar_DBRegMarkets(r, 38) = 0 Or RenewData = True Then
                Dim Station2 As Long = 0&
                Dim StarID2 As Long = Ar_REF_Stars(Ar_DBRegMarkets(r, 3))
                If Ar_DBRegMarkets(r, 2).ToString.Contains("''") Then
                    Ar_DBRegMarkets(r, 2) = Replace(Ar_DBRegMarkets(r, 2), "''", "'")
                End If
                If StarID2 Then
                    For kz As Integer = 1 To AzEDDB
                        If Ar_EDDB(kz, 2) = StarID2 And Ar_EDDB(kz, 5) = Ar_DBRegMarkets(r, 2) Then
                            Station2 = Ar_EDDB(kz, 11)
                            DoUpdate = True
                            Exit For
                        End If
                    Next
                End If
                Ar_DBRegMarkets(r, 38) = Station2
            End If

            If AbortUpdate = True Then Exit For

            TimeEnd = Now
            Timex = TimeEnd.Subtract(TimeStr)
            Threading.Interlocked.Add(ProcTicks, Timex.Ticks)
            Threading.Interlocked.Increment(AzProcessed)

        Next
        PP_MarketIDs_BlockReady(Proc) = True

    End Sub

    ''' <summary>
    ''' Slice 22; with BR = 50 it runs rows 1051 to 1100 unless it is the last block in use.
    ''' </summary>
    Public Sub C32_MarketIDs_Block22()

        Dim Proc As Integer = 22
        PP_MarketIDs_BlockReady(Proc) = False
        Dim ProcStr As Integer
        Dim TimeStr As DateTime
        Dim TimeEnd As DateTime
        Dim Timex As New TimeSpan

        If UsedCPUCores = Proc Then
            ProcStr = AzDBRegMarkets
        Else
            ProcStr = BR * Proc
        End If

        For r As Integer = BR * (Proc - 1) + 1 To ProcStr Step 1

            TimeStr = Now()

            If Ar_DBRegMarkets(r, 38) = 0 Or RenewData = True Then
                Dim Station2 As Long = 0&
                Dim StarID2 As Long = Ar_REF_Stars(Ar_DBRegMarkets(r, 3))
                If Ar_DBRegMarkets(r, 2).ToString.Contains("''") Then
                    Ar_DBRegMarkets(r, 2) = Replace(Ar_DBRegMarkets(r, 2), "''", "'")
                End If
                If StarID2 Then
                    For kz As Integer = 1 To AzEDDB
                        If Ar_EDDB(kz, 2) = StarID2 And Ar_EDDB(kz, 5) = Ar_DBRegMarkets(r, 2) Then
                            Station2 = Ar_EDDB(kz, 11)
                            DoUpdate = True
                            Exit For
                        End If
                    Next
                End If
                Ar_DBRegMarkets(r, 38) = Station2
            End If

            ' Exits before timing, so the aborted row adds nothing to ProcTicks.
            If AbortUpdate = True Then Exit For

            TimeEnd = Now
            Timex = TimeEnd.Subtract(TimeStr)
            Threading.Interlocked.Add(ProcTicks, Timex.Ticks)
            Threading.Interlocked.Increment(AzProcessed)

        Next
        PP_MarketIDs_BlockReady(Proc) = True

    End Sub

    ''' <summary>
    ''' Slice 23 starts at BR * 22 + 1; the lookup and counters are the same as in block 20.
    ''' </summary>
    Public Sub C32_MarketIDs_Block23()

        Dim Proc As Integer = 23
        PP_MarketIDs_BlockReady(Proc) = False
        Dim ProcStr As Integer
        Dim TimeStr As DateTime
        Dim TimeEnd As DateTime
        Dim Timex As New TimeSpan

        If UsedCPUCores = Proc Then
            ProcStr = AzDBRegMarkets
        Else
            ProcStr = BR * Proc
        End If

        For r As Integer = BR * (Proc - 1) + 1 To ProcStr Step 1

            TimeStr = Now()

            If Ar_DBRegMarkets(r, 38) = 0 Or RenewData = True Then
                Dim Station2 As Long = 0&
                Dim StarID2 As Long = Ar_REF_Stars(Ar_DBRegMarkets(r, 3))
                If Ar_DBRegMarkets(r, 2).ToString.Contains("''") Then
                    Ar_DBRegMarkets(r, 2) = Replace(Ar_DBRegMarkets(r, 2), "''", "'")
                End If
                If StarID2 Then
                    For kz As Integer = 1 To AzEDDB
                        If Ar_EDDB(kz, 2) = StarID2 And Ar_EDDB(kz, 5) = Ar_DBRegMarkets(r, 2) Then
                            Station2 = Ar_EDDB(kz, 11)
                            DoUpdate = True
                            Exit For
                        End If
                    Next
                End If
                Ar_DBRegMarkets(r, 38) = Station2
            End If

            If AbortUpdate = True Then Exit For

            TimeEnd = Now
            Timex = TimeEnd.Subtract(TimeStr)
            Threading.Interlocked.Add(ProcTicks, Timex.Ticks)
            Threading.Interlocked.Increment(AzProcessed)

        Next
        PP_MarketIDs_BlockReady(Proc) = True

    End Sub

    ''' <summary>
    ''' Slice 24 covers rows BR * 23 + 1 to BR * 24, or the remainder up to AzDBRegMarkets when
    ''' UsedCPUCores is 24.
    ''' </summary>
    Public Sub C32_MarketIDs_Block24()

        Dim Proc As Integer = 24
        PP_MarketIDs_BlockReady(Proc) = False
        Dim ProcStr As Integer
        Dim TimeStr As DateTime
        Dim TimeEnd As DateTime
        Dim Timex As New TimeSpan

        If UsedCPUCores = Proc Then
            ProcStr = AzDBRegMarkets
        Else
            ProcStr = BR * Proc
        End If

        For r As Integer = BR * (Proc - 1) + 1 To ProcStr Step 1

            TimeStr = Now()

            If Ar_DBRegMarkets(r, 38) = 0 Or RenewData = True Then
                Dim Station2 As Long = 0&
                Dim StarID2 As Long = Ar_REF_Stars(Ar_DBRegMarkets(r, 3))
                If Ar_DBRegMarkets(r, 2).ToString.Contains("''") Then
                    Ar_DBRegMarkets(r, 2) = Replace(Ar_DBRegMarkets(r, 2), "''", "'")
                End If
                If StarID2 Then
                    For kz As Integer = 1 To AzEDDB
                        If Ar_EDDB(kz, 2) = StarID2 And Ar_EDDB(kz, 5) = Ar_DBRegMarkets(r, 2) Then
                            Station2 = Ar_EDDB(kz, 11)
                            DoUpdate = True
                            Exit For
                        End If
                    Next
                End If
                Ar_DBRegMarkets(r, 38) = Station2
            End If

            If AbortUpdate = True Then Exit For

            TimeEnd = Now
            Timex = TimeEnd.Subtract(TimeStr)
            Threading.Interlocked.Add(ProcTicks, Timex.Ticks)
            Threading.Interlocked.Increment(AzProcessed)

        Next
        PP_MarketIDs_BlockReady(Proc) = True

    End Sub

    ''' <summary>
    ''' Slice 25; with BR = 10 it runs rows 241 to 250 as a middle block.
    ''' </summary>
    Public Sub C32_MarketIDs_Block25()

        Dim Proc As Integer = 25
        PP_MarketIDs_BlockReady(Proc) = False
        Dim ProcStr As Integer
        Dim TimeStr As DateTime
        Dim TimeEnd As DateTime
        Dim Timex As New TimeSpan

        If UsedCPUCores = Proc Then
            ProcStr = AzDBRegMarkets
        Else
            ProcStr = BR * Proc
        End If

        For r As Integer = BR * (Proc - 1) + 1 To ProcStr Step 1

            TimeStr = Now()

            If Ar_DBRegMarkets(r, 38) = 0 Or RenewData = True Then
                Dim Station2 As Long = 0&
                Dim StarID2 As Long = Ar_REF_Stars(Ar_DBRegMarkets(r, 3))
                If Ar_DBRegMarkets(r, 2).ToString.Contains("''") Then
                    Ar_DBRegMarkets(r, 2) = Replace(Ar_DBRegMarkets(r, 2), "''", "'")
                End If
                If StarID2 Then
                    For kz As Integer = 1 To AzEDDB
                        If Ar_EDDB(kz, 2) = StarID2 And Ar_EDDB(kz, 5) = Ar_DBRegMarkets(r, 2) Then
                            Station2 = Ar_EDDB(kz, 11)
                            DoUpdate = True
                            Exit For
                        End If
                    Next
                End If
                Ar_DBRegMarkets(r, 38) = Station2
            End If

            If AbortUpdate = True Then Exit For

            TimeEnd = Now
            Timex = TimeEnd.Subtract(TimeStr)
            Threading.Interlocked.Add(ProcTicks, Timex.Ticks)
            Threading.Interlocked.Increment(AzProcessed)

        Next
        PP_MarketIDs_BlockReady(Proc) = True

    End Sub

    ''' <summary>
    ''' Slice 26 starts at BR * 25 + 1 and, as the last block in use, ends at AzDBRegMarkets.
    ''' </summary>
    Public Sub C32_MarketIDs_Block26()

        Dim Proc As Integer = 26
        PP_MarketIDs_BlockReady(Proc) = False
        Dim ProcStr As Integer
        Dim TimeStr As DateTime
        Dim TimeEnd As DateTime
        Dim Timex As New TimeSpan

        If UsedCPUCores = Proc Then
            ProcStr = AzDBRegMarkets
        Else
            ProcStr = BR * Proc
        End If

        For r As Integer = BR * (Proc - 1) + 1 To ProcStr Step 1

            TimeStr = Now()

            If Ar_DBRegMarkets(r, 38) = 0 Or RenewData = True Then
                Dim Station2 As Long = 0&
                Dim StarID2 As Long = Ar_REF_Stars(Ar_DBRegMarkets(r, 3))
                If Ar_DBRegMarkets(r, 2).ToString.Contains("''") Then
                    Ar_DBRegMarkets(r, 2) = Replace(Ar_DBRegMarkets(r, 2), "''", "'")
                End If
                If StarID2 Then
                    For kz As Integer = 1 To AzEDDB
                        If Ar_EDDB(kz, 2) = StarID2 And Ar_EDDB(kz, 5) = Ar_DBRegMarkets(r, 2) Then
                            Station2 = Ar_EDDB(kz, 11)
                            DoUpdate = True
                            Exit For
                        End If
                    Next
                End If
                Ar_DBRegMarkets(r, 38) = Station2
            End If

            If AbortUpdate = True Then Exit For

            TimeEnd = Now
            Timex = TimeEnd.Subtract(TimeStr)
            Threading.Interlocked.Add(ProcTicks, Timex.Ticks)
            Threading.Interlocked.Increment(AzProcessed)

        Next
        ' Set whether the loop ran to its end or left through AbortUpdate.
        PP_MarketIDs_BlockReady(Proc) = True

    End Sub

#End Region

End Module
