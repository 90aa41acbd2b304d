' Fills in an ID for each registered market row by looking it up in a second table, splitting the
' rows into contiguous blocks that run at the same time on thread-pool threads. PP_MarketIDs
' starts one worker per requested core, then polls each block's ready flag on its own thread while
' updating launcher progress and pumping window messages. Each worker scans its own slice of
' Ar_DBRegMarkets and finds the Ar_EDDB row whose star reference and name match. It writes that
' row's ID, or 0, into column 38. Workers share Interlocked counters (processed rows, elapsed
' ticks) that feed the progress display, and they raise DoUpdate on any match. BR and UsedCPUCores
' must be set before the call so that the slices meet end to end.
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq
Imports System.IO.Ports
Imports System.Runtime.Remoting.Channels


Partial Module MD_Parallel
    ''' <summary>
    ''' Block k is started only when pCores is at least k, so a pCores of 4 starts Blocks 1 to 4,
    ''' while Block1 always starts. The IAsyncResult from BeginInvoke is discarded, so completion is
    ''' seen only through PP_MarketIDs_BlockReady and never through EndInvoke.
    ''' </summary>
    Public Sub PP_MarketIDs(ByVal pCores As Integer)
        Call New Action(AddressOf C32_MarketIDs_Block1).BeginInvoke(Nothing, Nothing)
        If pCores > 1 Then Call New Action(AddressOf C32_MarketIDs_Block2).BeginInvoke(Nothing, Nothing)
        If pCores > 2 Then Call New Action(AddressOf C32_MarketIDs_Block3).BeginInvoke(Nothing, Nothing)
        If pCores > 3 Then Call New Action(AddressOf C32_MarketIDs_Block4).BeginInvoke(Nothing, Nothing)
        If pCores > 4 Then Call New Action(AddressOf C32_MarketIDs_Block5).BeginInvoke(Nothing, Nothing)
        If pCores > 5 Then Call New Action(AddressOf C32_MarketIDs_Block6).BeginInvoke(Nothing, Nothing)
        If pCores > 6 Then Call New Action(AddressOf C32_MarketIDs_Block7).BeginInvoke(Nothing, Nothing)
        If pCores > 7 Then Call New Action(AddressOf C32_MarketIDs_Block8).BeginInvoke(Nothing, Nothing)
        If pCores > 8 Then Call New Action(AddressOf C32_MarketIDs_Block9).BeginInvoke(Nothing, Nothing)
        If pCores > 9 Then Call New Action(AddressOf C32_MarketIDs_Block10).BeginInvoke(Nothing, Nothing)
        If pCores > 10 Then Call New Action(AddressOf C32_MarketIDs_Block11).BeginInvoke(Nothing, Nothing)
        If pCores > 11 Then Call New Action(AddressOf C32_MarketIDs_Block12).BeginInvoke(Nothing, Nothing)
        If pCores > 12 Then Call New Action(AddressOf C32_MarketIDs_Block13).BeginInvoke(Nothing, Nothing)
        If pCores > 13 Then Call New Action(AddressOf C32_MarketIDs_Block14).BeginInvoke(Nothing, Nothing)
        If pCores > 14 Then Call New Action(AddressOf C32_MarketIDs_Block15).BeginInvoke(Nothing, Nothing)
        If pCores > 15 Then Call New Action(AddressOf C32_MarketIDs_Block16).BeginInvoke(Nothing, Nothing)
        If pCores > 16 Then Call New Action(AddressOf C32_MarketIDs_Block17).BeginInvoke(Nothing, Nothing)
        If pCores > 17 Then Call New Action(AddressOf C32_MarketIDs_Block18).BeginInvoke(Nothing, Nothing)
        If pCores > 18 Then Call New Action(AddressOf C32_MarketIDs_Block19).BeginInvoke(Nothing, Nothing)
        If pCores > 19 Then Call New Action(AddressOf C32_MarketIDs_Block20).BeginInvoke(Nothing, Nothing)
        If pCores > 20 Then Call New Action(AddressOf C32_MarketIDs_Block21).BeginInvoke(Nothing, Nothing)
        If pCores > 21 Then Call New Action(AddressOf C32_MarketIDs_Block22).BeginInvoke(Nothing, Nothing)
        If pCores > 22 Then Call New Action(AddressOf C32_MarketIDs_Block23).BeginInvoke(Nothing, Nothing)
        If pCores > 23 Then Call New Action(AddressOf C32_MarketIDs_Block24).BeginInvoke(Nothing, Nothing)
        If pCores > 24 Then Call New Action(AddressOf C32_MarketIDs_Block25).BeginInvoke(Nothing, Nothing)
        If pCores > 25 Then Call New Action(AddressOf C32_MarketIDs_Block26).BeginInvoke(Nothing, Nothing)
        If pCores > 26 Then Call New Action(AddressOf C32_MarketIDs_Block27).BeginInvoke(Nothing, Nothing)
        If pCores > 27 Then Call New Action(AddressOf C32_MarketIDs_Block28).BeginInvoke(Nothing, Nothing)
        If pCores > 28 Then Call New Action(AddressOf C32_MarketIDs_Block29).BeginInvoke(Nothing, Nothing)
        If pCores > 29 Then Call New Action(AddressOf C32_MarketIDs_Block30).BeginInvoke(Nothing, Nothing)
        If pCores > 30 Then Call New Action(AddressOf C32_MarketIDs_Block31).BeginInvoke(Nothing, Nothing)
        If pCores > 31 Then Call New Action(AddressOf C32_MarketIDs_Block32).BeginInvoke(Nothing, Nothing)

        ' The blocks are waited on in order, but since all run at once the loop ends when the
        ' slowest one finishes. Each flag is reset to False once seen, so a later call starts from
        ' cleared flags.
        For I = 1 To pCores
            Do Until PP_MarketIDs_BlockReady(I)
                If My.Forms.VELRELIN_Launcher_UI.Visible = True Then
                    ' For example, 300 of 1200 rows processed gives 25. The result is clamped to
                    ' 100 before it is assigned to the progress bar.
                    Dim Percent As Integer = CInt(AzProcessed / AzDBRegMarkets * 100)
                    If Percent > 100 Then Percent = 100
                    ' The escaped colon in the custom TimeSpan format is a literal separator, so
                    ' the result of Get_Intervall shows as minutes:seconds.
                    My.Forms.VELRELIN_Launcher_UI.TXT_TimeLeft.Text = Get_Intervall(CInt(AzDBRegMarkets), 5).ToString("mm\:ss")
                    My.Forms.VELRELIN_Launcher_UI.EDDB_Progressbar.Value = Percent
                End If
                ' Lets pending window messages run so the form can repaint and respond while this
                ' loop spins.
                Application.DoEvents()
            Loop
            PP_MarketIDs_BlockReady(I) = False
        Next
        ' Set only after every started block has reported ready, including blocks that stopped
        ' early because of AbortUpdate.
        Assign_EDDBID_Complete = True
    End Sub

    Public Sub C32_MarketIDs_Block1()
        ' ThisBlock is the only value that differs between the block methods, and it selects which
        ' slice of rows this worker owns.
        Dim ThisBlock As Integer = 1
        PP_MarketIDs_BlockReady(ThisBlock) = False
        Dim BlockEnd As Integer
        ' Only the final block runs to AzDBRegMarkets and absorbs the remainder. With 1003 rows,
        ' BR = 250 and UsedCPUCores = 4, Block4 covers rows 751 to 1003.
        If UsedCPUCores = ThisBlock Then
            BlockEnd = CInt(AzDBRegMarkets)
        Else
            BlockEnd = BR * ThisBlock
        End If
        Dim Start As Date
        Dim [End] As Date
        Dim Intervall As TimeSpan
        ' Block1 starts at row 1 and, when it is not the last block, ends at BR. Neighbouring
        ' blocks never share a row, so writes to Ar_DBRegMarkets do not overlap.
        For I = (BR * (ThisBlock - 1)) + 1 To BlockEnd
            Start = Now
            ' Rows that already hold a non-zero ID are skipped unless RenewData forces a fresh
            ' lookup.
            If Ar_DBRegMarkets(I, 38) = 0 Or RenewData = True Then 'ID EDDB (ID=38)
                Dim EDDB_ID As Long = 0
                ' Column 3 of the market row is used as the index into Ar_REF_Stars to get the
                ' star reference.
                Dim REF_Star_ID As Long = Ar_REF_Stars(CInt(Ar_DBRegMarkets(I, 3)))
                ' Doubled apostrophes in the name are collapsed before matching, and the cleaned
                ' name is written back into the row.
                If Ar_DBRegMarkets(I, 2).ToString.Contains("''") Then Ar_DBRegMarkets(I, 2) = Replace(CStr(Ar_DBRegMarkets(I, 2)), "''", "'")
                ' A Long compared with Nothing is compared with 0, so an unresolved star skips the
                ' search and leaves the ID at 0.
                If REF_Star_ID <> Nothing Then
                    ' This is a linear scan, so each looked-up row costs up to AzEDDB comparisons.
                    ' The first row that matches both star and name wins.
                    For ii = 1 To AzEDDB
                        If Ar_EDDB(ii, 2) = REF_Star_ID And Ar_EDDB(ii, 5) = Ar_DBRegMarkets(I, 2) Then
                            EDDB_ID = CLng(Ar_EDDB(ii, 11))
                            ' DoUpdate is only ever set to True, so concurrent writes from several
                            ' blocks agree.
                            DoUpdate = True
                            Exit For
                        End If
                    Next
                End If
                ' A 0 written here means the row fails the column 38 test again on the next run
                ' and will be retried.
                Ar_DBRegMarkets(I, 38) = EDDB_ID
            End If
            ' The result is already stored, but this row is not counted in AzProcessed or
            ' ProcTicks. The loop exit still reaches the ready flag below.
            If AbortUpdate Then Exit For
            [End] = Now
            Intervall = [End].Subtract(Start)
            ' Interlocked is needed because every block adds to the same shared totals.
            Threading.Interlocked.Add(ProcTicks, Intervall.Ticks)
            Threading.Interlocked.Increment(AzProcessed)
        Next
        ' Must stay the last statement so the waiting loop in PP_MarketIDs only sees the block as
        ' done after all its writes.
        PP_MarketIDs_BlockReady(ThisBlock) = True
    End Sub

    Public Sub C32_MarketIDs_Block2()
        Dim ThisBlock As Integer = 2
        PP_MarketIDs_BlockReady(ThisBlock) = False
        Dim BlockEnd As Integer
        ' When UsedCPUCores is 2, this block is the last one and runs through AzDBRegMarkets.
        If UsedCPUCores = ThisBlock Then
            BlockEnd = CInt(AzDBRegMarkets)
        Else
            BlockEnd = BR * ThisBlock
        End If
        Dim Start As Date
        Dim [End] As Date
        Dim Intervall As TimeSpan
        ' With BR = 250 this block covers rows 251 to 500.
        For I = (BR * (ThisBlock - 1)) + 1 To BlockEnd
            Start = Now
            If Ar_DBRegMarkets(I, 38) = 0 Or RenewData = True Then 'ID EDDB (ID=38)
                Dim EDDB_ID As Long = 0
                Dim REF_Star_ID As Long = Ar_REF_Stars(CInt(Ar_DBRegMarkets(I, 3)))
                If Ar_DBRegMarkets(I, 2).ToString.Contains("''") Then Ar_DBRegMarkets(I, 2) = Replace(CStr(Ar_DBRegMarkets(I, 2)), "''", "'")
                If REF_Star_ID <> Nothing Then
                    For ii = 1 To AzEDDB
                        If Ar_EDDB(ii, 2) = REF_Star_ID And Ar_EDDB(ii, 5) = Ar_DBRegMarkets(I, 2) Then
                            EDDB_ID = CLng(Ar_EDDB(ii, 11))
                            DoUpdate = True
                            Exit For
                        End If
                    Next
                End If
                Ar_DBRegMarkets(I, 38) = EDDB_ID
            End If
            ' When aborted, the rest of this slice keeps its old column 38 values.
            If AbortUpdate Then Exit For
            [End] = Now
            Intervall = [End].Subtract(Start)
            Threading.Interlocked.Add(ProcTicks, Intervall.Ticks)
            Threading.Interlocked.Increment(AzProcessed)
        Next
        PP_MarketIDs_BlockReady(ThisBlock) = True
    End Sub

    Public Sub C32_MarketIDs_Block3()
        Dim ThisBlock As Integer = 3
        PP_MarketIDs_BlockReady(ThisBlock) = False
        Dim BlockEnd As Integer
        ' When UsedCPUCores is 3, this block takes every row after 2 × BR.
        If UsedCPUCores = ThisBlock Then
            BlockEnd = CInt(AzDBRegMarkets)
        Else
            BlockEnd = BR * ThisBlock
        End If
        Dim Start As Date
        Dim [End] As Date
        Dim Intervall As TimeSpan
        ' With BR = 250 this block covers rows 501 to 750.
        For I = (BR * (ThisBlock - 1)) + 1 To BlockEnd
            Start = Now
            If Ar_DBRegMarkets(I, 38) = 0 Or RenewData = True Then 'ID EDDB (ID=38)
                Dim EDDB_ID As Long = 0
                Dim REF_Star_ID As Long = Ar_REF_Stars(CInt(Ar_DBRegMarkets(I, 3)))
                If Ar_DBRegMarkets(I, 2).ToString.Contains("''") Then Ar_DBRegMarkets(I, 2) = Replace(CStr(Ar_DBRegMarkets(I, 2)), "''", "'")
                If REF_Star_ID <> Nothing Then
                    For ii = 1 To AzEDDB
                        ' Both conditions are always evaluated because VB's And does not
                        ' short-circuit.
                        If Ar_EDDB(ii, 2) = REF_Star_ID And Ar_EDDB(ii, 5) = Ar_DBRegMarkets(I, 2) Then
                            EDDB_ID = CLng(Ar_EDDB(ii, 11))
                            DoUpdate = True
                            Exit For
                        End If
                    Next
                End If
                Ar_DBRegMarkets(I, 38) = EDDB_ID
            End If
            If AbortUpdate Then Exit For
            [End] = Now
            Intervall = [End].Subtract(Start)
            Threading.Interlocked.Add(ProcTicks, Intervall.Ticks)
            Threading.Interlocked.Increment(AzProcessed)
        Next
        PP_MarketIDs_BlockReady(ThisBlock) = True
    End Sub

    Public Sub C32_MarketIDs_Block4()
        Dim ThisBlock As Integer = 4
        PP_MarketIDs_BlockReady(ThisBlock) = False
        Dim BlockEnd As Integer
        ' When UsedCPUCores is 4, this block takes every row after 3 × BR.
        If UsedCPUCores = ThisBlock Then
            BlockEnd = CInt(AzDBRegMarkets)
        Else
            BlockEnd = BR * ThisBlock
        End If
        Dim Start As Date
        Dim [End] As Date
        Dim Intervall As TimeSpan
        ' With BR = 250 this block covers rows 751 to 1000, unless it is the last block.
        For I = (BR * (ThisBlock - 1)) + 1 To BlockEnd
            Start = Now
            If Ar_DBRegMarkets(I, 38) = 0 Or RenewData = True Then 'ID EDDB (ID=38)
                Dim EDDB_ID As Long = 0
                Dim REF_Star_ID As Long = Ar_REF_Stars(CInt(Ar_DBRegMarkets(I, 3)))
                If Ar_DBRegMarkets(I, 2).ToString.Contains("''") Then Ar_DBRegMarkets(I, 2) = Replace(CStr(Ar_DBRegMarkets(I, 2)), "''", "'")
                If REF_Star_ID <> Nothing Then
                    For ii = 1 To AzEDDB
                        If Ar_EDDB(ii, 2) = REF_Star_ID And Ar_EDDB(ii, 5) = Ar_DBRegMarkets(I, 2) Then
                            EDDB_ID = CLng(Ar_EDDB(ii, 11))
                            DoUpdate = True
                            Exit For
                        End If
                    Next
                End If
                Ar_DBRegMarkets(I, 38) = EDDB_ID
            End If
            If AbortUpdate Then Exit For
            [End] = Now
            Intervall = [End].Subtract(Start)
            Threading.Interlocked.Add(ProcTicks, Intervall.Ticks)
            Threading.Interlocked.Increment(AzProcessed)
        Next
        PP_MarketIDs_BlockReady(ThisBlock) = True
    End Sub

    Public Sub C32_MarketIDs_Block5()
        Dim ThisBlock As Integer = 5
        PP_MarketIDs_BlockReady(ThisBlock) = False
        Dim BlockEnd As Integer
        ' When UsedCPUCores is 5, this block takes every row after 4 × BR.
        If UsedCPUCores = ThisBlock Then
            BlockEnd = CInt(AzDBRegMarkets)
        Else
            BlockEnd = BR * ThisBlock
        End If
        Dim Start As Date
        Dim [End] As Date
        Dim Intervall As TimeSpan
        ' With BR = 250 this block covers rows 1001 to 1250.
        For I = (BR * (ThisBlock - 1)) + 1 To BlockEnd
            Start = Now
            If Ar_DBRegMarkets(I, 38) = 0 Or RenewData = True Then 'ID EDDB (ID=38)
                Dim EDDB_ID As Long = 0
                Dim REF_Star_ID As Long = Ar_REF_Stars(CInt(Ar_DBRegMarkets(I, 3)))
                If Ar_DBRegMarkets(I, 2).ToString.Contains("''") Then Ar_DBRegMarkets(I, 2) = Replace(CStr(Ar_DBRegMarkets(I, 2)), "''", "'")
                If REF_Star_ID <> Nothing Then
                    For ii = 1 To AzEDDB
                        If Ar_EDDB(ii, 2) = REF_Star_ID And Ar_EDDB(ii, 5) = Ar_DBRegMarkets(I, 2) Then
                            EDDB_ID = CLng(Ar_EDDB(ii, 11))
                            DoUpdate = True
                            Exit For
                        End If
                    Next
                End If
                Ar_DBRegMarkets(I, 38) = EDDB_ID
            End If
            If AbortUpdate Then Exit For
            [End] = Now
            Intervall = [End].Subtract(Start)
            Threading.Interlocked.Add(ProcTicks, Intervall.Ticks)
            Threading.Interlocked.Increment(AzProcessed)
        Next
        ' PP_MarketIDs waits on this flag only when pCores is at least 5.
        PP_MarketIDs_BlockReady(ThisBlock) = True
    End Sub

End Module
