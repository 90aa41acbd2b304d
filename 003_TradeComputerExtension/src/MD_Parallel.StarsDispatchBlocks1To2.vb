' Updates star-system rows in Ar_DBStars in parallel. The index range of Ar_REF_Stardata is split
' into consecutive slices of BR records, and each slice is handled by its own block method on a
' background delegate. Each block reads fields with GetSystem, stages them in its own SSdata row
' keyed by the block number, and writes them back into the matching Ar_DBStars row. PP_EDDB_Stars
' starts up to pCores blocks and then waits on each block's PP_Stars_BlockReady flag in turn,
' while updating the launcher's progress bar from the shared AzProcessed and ProcTicks counters.
Partial Module MD_Parallel

#Region "New Concept V2"

    'Multi DBStars-DB-Update
    Public Sub PP_EDDB_Stars(pCores As Integer)
        ' Each block runs asynchronously through the delegate's BeginInvoke. The IAsyncResult is
        ' discarded, so the only completion signal is the block's PP_Stars_BlockReady flag.
        Dim xT1 As Action = AddressOf C32_Stars_Block1
        xT1.BeginInvoke(Nothing, Nothing)
        ' Block k is started only when pCores > k-1, so pCores = 3 starts blocks 1 to 3. Values
        ' above 32 start no more blocks, but the wait loop below still expects a ready flag for
        ' every index up to pCores.
        If pCores > 1 Then
            Dim xT2 As Action = AddressOf C32_Stars_Block2
            xT2.BeginInvoke(Nothing, Nothing)
        End If
        If pCores > 2 Then
            Dim xT3 As Action = AddressOf C32_Stars_Block3
            xT3.BeginInvoke(Nothing, Nothing)
        End If
        If pCores > 3 Then
            Dim xT4 As Action = AddressOf C32_Stars_Block4
            xT4.BeginInvoke(Nothing, Nothing)
        End If
        If pCores > 4 Then
            Dim xT5 As Action = AddressOf C32_Stars_Block5
            xT5.BeginInvoke(Nothing, Nothing)
        End If
        If pCores > 5 Then
            Dim xT6 As Action = AddressOf C32_Stars_Block6
            xT6.BeginInvoke(Nothing, Nothing)
        End If
        If pCores > 6 Then
            Dim xT7 As Action = AddressOf C32_Stars_Block7
            xT7.BeginInvoke(Nothing, Nothing)
        End If
        If pCores > 7 Then
            Dim xT8 As Action = AddressOf C32_Stars_Block8
            xT8.BeginInvoke(Nothing, Nothing)
        End If
        If pCores > 8 Then
            Dim xT9 As Action = AddressOf C32_Stars_Block9
            xT9.BeginInvoke(Nothing, Nothing)
        End If
        If pCores > 9 Then
            Dim xT10 As Action = AddressOf C32_Stars_Block10
            xT10.BeginInvoke(Nothing, Nothing)
        End If
        If pCores > 10 Then
            Dim xT11 As Action = AddressOf C32_Stars_Block11
            xT11.BeginInvoke(Nothing, Nothing)
        End If
        If pCores > 11 Then
            Dim xT12 As Action = AddressOf C32_Stars_Block12
            xT12.BeginInvoke(Nothing, Nothing)
        End If
        If pCores > 12 Then
            Dim xT13 As Action = AddressOf C32_Stars_Block13
            xT13.BeginInvoke(Nothing, Nothing)
        End If
        If pCores > 13 Then
            Dim xT14 As Action = AddressOf C32_Stars_Block14
            xT14.BeginInvoke(Nothing, Nothing)
        End If
        If pCores > 14 Then
            Dim xT15 As Action = AddressOf C32_Stars_Block15
            xT15.BeginInvoke(Nothing, Nothing)
        End If
        If pCores > 15 Then
            Dim xT16 As Action = AddressOf C32_Stars_Block16
            xT16.BeginInvoke(Nothing, Nothing)
        End If
        If pCores > 16 Then
            Dim xT17 As Action = AddressOf C32_Stars_Block17
            xT17.BeginInvoke(Nothing, Nothing)
        End If
        If pCores > 17 Then
            Dim xT18 As Action = AddressOf C32_Stars_Block18
            xT18.BeginInvoke(Nothing, Nothing)
        End If
        If pCores > 18 Then
            Dim xT19 As Action = AddressOf C32_Stars_Block19
            xT19.BeginInvoke(Nothing, Nothing)
        End If
        If pCores > 19 Then
            Dim xT20 As Action = AddressOf C32_Stars_Block20
            xT20.BeginInvoke(Nothing, Nothing)
        End If
        If pCores > 20 Then
            Dim xT21 As Action = AddressOf C32_Stars_Block21
            xT21.BeginInvoke(Nothing, Nothing)
        End If
        If pCores > 21 Then
            Dim xT22 As Action = AddressOf C32_Stars_Block22
            xT22.BeginInvoke(Nothing, Nothing)
        End If
        If pCores > 22 Then
            Dim xT23 As Action = AddressOf C32_Stars_Block23
            xT23.BeginInvoke(Nothing, Nothing)
        End If
        If pCores > 23 Then
            Dim xT24 As Action = AddressOf C32_Stars_Block24
            xT24.BeginInvoke(Nothing, Nothing)
        End If
        If pCores > 24 Then
            Dim xT25 As Action = AddressOf C32_Stars_Block25
            xT25.BeginInvoke(Nothing, Nothing)
        End If
        If pCores > 25 Then
            Dim xT26 As Action = AddressOf C32_Stars_Block26
            xT26.BeginInvoke(Nothing, Nothing)
        End If
        If pCores > 26 Then
            Dim xT27 As Action = AddressOf C32_Stars_Block27
            xT27.BeginInvoke(Nothing, Nothing)
        End If
        If pCores > 27 Then
            Dim xT28 As Action = AddressOf C32_Stars_Block28
            xT28.BeginInvoke(Nothing, Nothing)
        End If
        If pCores > 28 Then
            Dim xT29 As Action = AddressOf C32_Stars_Block29
            xT29.BeginInvoke(Nothing, Nothing)
        End If
        If pCores > 29 Then
            Dim xT30 As Action = AddressOf C32_Stars_Block30
            xT30.BeginInvoke(Nothing, Nothing)
        End If
        If pCores > 30 Then
            Dim xT31 As Action = AddressOf C32_Stars_Block31
            xT31.BeginInvoke(Nothing, Nothing)
        End If
        If pCores > 31 Then
            Dim xT32 As Action = AddressOf C32_Stars_Block32
            xT32.BeginInvoke(Nothing, Nothing)
        End If
        ' Progress-Bar etc.
        For i As Integer = 1 To pCores
            ' Blocks are awaited in order 1..pCores. A block that finishes early just keeps its
            ' flag True until the loop reaches its index.
            Do Until PP_Stars_BlockReady(i) = True
                If VELRELIN_Launcher_UI.Visible = True Then
                    ' AzProcessed counts records from all blocks. For example, 250 of AzDBStars =
                    ' 1000 gives CInt(25.0) = 25.
                    Dim PB_val = CInt(AzProcessed / AzDBStars * 100)
                    If PB_val > 100 Then PB_val = 100
                    ' Get_Intervall's result is shown as minutes:seconds.
                    VELRELIN_Launcher_UI.TXT_TimeLeft.Text = Get_Intervall(AzDBStars, 5).ToString("mm\:ss")
                    VELRELIN_Launcher_UI.EDDB_Progressbar.Value = PB_val
                End If
                ' Pumping messages while waiting keeps the launcher window responsive, because
                ' this loop runs on the calling UI thread.
                Application.DoEvents()
            Loop
            ' Clearing the flag after it is consumed leaves it False for the next call of
            ' PP_EDDB_Stars.
            PP_Stars_BlockReady(i) = False
        Next
    End Sub

#Region "Single Blocks"

    ''' <summary>
    ''' Block 1 processes source indices 0 to BR-1, or through the last index of Ar_REF_Stardata
    ''' when it is the only block. Every other block follows the same steps with its own Thread
    ''' number.
    ''' </summary>
    Public Sub C32_Stars_Block1()
        Dim Thread As Integer = 1

        ' The flag is cleared at the start and set again at the very end, even after an abort, so
        ' the dispatcher's wait for this block always finishes.
        PP_Stars_BlockReady(Thread) = False

        Dim OldTic As DateTime
        Dim NewTic As DateTime
        Dim ProcTic As TimeSpan

        Dim Uplim As Integer = 0
        ' The block whose number equals UsedCPUCores takes all remaining records. For example,
        ' with BR = 1000, two cores and a last index of 2499, block 2 covers 1000 to 2499. Slices
        ' are sized from UsedCPUCores, so it is expected to equal the pCores passed to the
        ' dispatcher.
        If UsedCPUCores = Thread Then
            Uplim = UBound(Ar_REF_Stardata)
        Else
            ' Any other block stops just before the next block's first index.
            Uplim = BR * Thread - 1
        End If

        ' With BR = 1000, block 2 runs lup from 1000 to 1999.
        For lup As Integer = BR * (Thread - 1) To Uplim

            OldTic = Now

            ' Ar_DBStars rows are one-based and offset by one from Ar_REF_Stardata, so source
            ' index lup maps to row lup+1. Only rows with a positive value in column 18 are
            ' considered.
            If Ar_DBStars(lup + 1, 18) > 0 Then
                Dim LUF As Integer = 0
                ' The value read from the source record is converted to an Integer and compared
                ' with column 16, which is where this block stores it.
                LUF = CInt(GetSystem("""date", LUF, Ar_REF_Stardata(lup)))

                ' A row is refreshed when its stored column-16 value is lower than the source
                ' value, or always when RenewData is set. VB's Or evaluates both sides.
                If Ar_DBStars(lup + 1, 16) < LUF Or RenewData = True Then
                    Dim vPop As String
                    Dim vGov As String
                    Dim vAll As String
                    Dim vCon As String
                    Dim vSta As String
                    Dim vSec As String
                    Dim vEco As String
                    Dim vPow As String

                    ' The whole current row is copied into this block's own SSdata row first, so
                    ' fields that are not overwritten below keep their existing values.
                    For i As Integer = 1 To UBound(Ar_DBStars, 2)
                        SSdata(Thread, i) = Ar_DBStars(lup + 1, i)
                    Next

                    ' DoUpdate is shared by all blocks and is only ever set True here. SSUpdate
                    ' marks which rows changed.
                    DoUpdate = True
                    SSUpdate(lup + 1) = True

                    'Update Timestamp
                    SSdata(Thread, 16) = LUF

                    'Population
                    vPop = ""
                    vPop = GetSystem("population", vPop, Ar_REF_Stardata(lup))
                    ' Population is stored as returned. The text fields below are stored in upper
                    ' case.
                    SSdata(Thread, 15) = vPop

                    'Government
                    vGov = ""
                    vGov = GetSystem("government", vGov, Ar_REF_Stardata(lup))
                    SSdata(Thread, 11) = UCase(vGov)

                    'Allegiance
                    vAll = ""
                    vAll = GetSystem("allegiance", vAll, Ar_REF_Stardata(lup))
                    SSdata(Thread, 14) = UCase(vAll)

                    'Controlling Faction
                    vCon = ""
                    vCon = GetSystem("controllingFaction", vCon, Ar_REF_Stardata(lup))
                    SSdata(Thread, 9) = UCase(vCon)

                    'State
                    vSta = ""
                    vSta = GetSystem("state", vSta, Ar_REF_Stardata(lup))
                    SSdata(Thread, 10) = UCase(vSta)

                    'Security
                    vSec = ""
                    vSec = GetSystem("security", vSec, Ar_REF_Stardata(lup))
                    SSdata(Thread, 12) = UCase(vSec)

                    'Economy
                    vEco = ""
                    vEco = GetSystem("economy", vEco, Ar_REF_Stardata(lup))
                    SSdata(Thread, 13) = UCase(vEco)

                    'Powers
                    vPow = ""
                    ' Power names are matched case-insensitively by upper-casing both sides
                    ' against column 2 of Ar_Powers, and column 1 of the match is stored.
                    vPow = UCase(GetSystem("power", vPow, Ar_REF_Stardata(lup)))
                    If vPow <> "" Then
                        For i As Integer = 1 To AzPowers
                            ' The first match wins. If nothing matches, column 17 keeps the value
                            ' copied from the row.
                            If vPow = UCase(Ar_Powers(i, 2)) Then
                                SSdata(Thread, 17) = Ar_Powers(i, 1)
                                Exit For
                            End If
                        Next
                    Else
                        ' An empty power value always resets column 17 to 0.
                        SSdata(Thread, 17) = 0
                    End If

                    ' Only columns 9 to the last column are written back. Columns 1 to 8 are
                    ' copied into SSdata but never changed in the row.
                    For i As Integer = 9 To UBound(Ar_DBStars, 2)
                        Ar_DBStars(lup + 1, i) = SSdata(Thread, i)
                    Next
                End If
            End If

            NewTic = Now
            ProcTic = NewTic.Subtract(OldTic)
            ' Timing and the processed count are updated atomically because every block adds to
            ' them. Skipped rows are counted too, so AzProcessed reaches the full record count.
            Threading.Interlocked.Add(ProcTicks, ProcTic.Ticks)
            Threading.Interlocked.Increment(AzProcessed)

            ' AbortUpdate is checked once per record, so an abort takes effect after the current
            ' record.
            If AbortUpdate = True Then
                Exit For
            End If
        Next

        ' Setting this flag lets the dispatcher's wait move on from this block.
        PP_Stars_BlockReady(Thread) = True
    End Sub
    ''' <summary>
    ''' Same steps as block 1 with Thread = 2: it reads and writes SSdata row 2 and covers source
    ''' indices BR to 2*BR-1, or through the end when UsedCPUCores is 2.
    ''' </summary>
    Public Sub C32_Stars_Block2()
        Dim Thread As Integer = 2

        PP_Stars_BlockReady(Thread) = False

        Dim OldTic As DateTime
        Dim NewTic As DateTime
        Dim ProcTic As TimeSpan

        Dim Uplim As Integer = 0
        ' With two or more cores in use, block 2 is the tail block only when UsedCPUCores is
        ' exactly 2.
        If UsedCPUCores = Thread Then
            Uplim = UBound(Ar_REF_Stardata)
        Else
            Uplim = BR * Thread - 1
        End If

        For lup As Integer = BR * (Thread - 1) To Uplim

            OldTic = Now

            ' Same gate as block 1: row lup+1 with a positive column 18.
            If Ar_DBStars(lup + 1, 18) > 0 Then
                Dim LUF As Integer = 0
                LUF = CInt(GetSystem("""date", LUF, Ar_REF_Stardata(lup)))

                If Ar_DBStars(lup + 1, 16) < LUF Or RenewData = True Then
                    Dim vPop As String
                    Dim vGov As String
                    Dim vAll As String
                    Dim vCon As String
                    Dim vSta As String
                    Dim vSec As String
                    Dim vEco As String
                    Dim vPow As String

                    ' SSdata row 2 belongs to this block alone, so staging here does not overlap
                    ' block 1's row 1.
                    For i As Integer = 1 To UBound(Ar_DBStars, 2)
                        SSdata(Thread, i) = Ar_DBStars(lup + 1, i)
                    Next

                    DoUpdate = True
                    SSUpdate(lup + 1) = True

                    'Update Timestamp
                    SSdata(Thread, 16) = LUF

                    'Population
                    vPop = ""
                    vPop = GetSystem("population", vPop, Ar_REF_Stardata(lup))
                    SSdata(Thread, 15) = vPop

                    'Government
                    vGov = ""
                    vGov = GetSystem("government", vGov, Ar_REF_Stardata(lup))
                    SSdata(Thread, 11) = UCase(vGov)

                    'Allegiance
                    vAll = ""
                    vAll = GetSystem("allegiance", vAll, Ar_REF_Stardata(lup))
                    SSdata(Thread, 14) = UCase(vAll)

                    'Controlling Faction
                    vCon = ""
                    vCon = GetSystem("controllingFaction", vCon, Ar_REF_Stardata(lup))
                    SSdata(Thread, 9) = UCase(vCon)

                    'State
                    vSta = ""
                    vSta = GetSystem("state", vSta, Ar_REF_Stardata(lup))
                    SSdata(Thread, 10) = UCase(vSta)

                    'Security
                    vSec = ""
                    vSec = GetSystem("security", vSec, Ar_REF_Stardata(lup))
                    SSdata(Thread, 12) = UCase(vSec)

                    'Economy
                    vEco = ""
                    vEco = GetSystem("economy", vEco, Ar_REF_Stardata(lup))
                    SSdata(Thread, 13) = UCase(vEco)

                    'Powers
                    vPow = ""
                    ' Same power lookup as block 1. An unmatched non-empty name leaves the
                    ' previous column-17 value.
                    vPow = UCase(GetSystem("power", vPow, Ar_REF_Stardata(lup)))
                    If vPow <> "" Then
                        For i As Integer = 1 To AzPowers
                            If vPow = UCase(Ar_Powers(i, 2)) Then
                                SSdata(Thread, 17) = Ar_Powers(i, 1)
                                Exit For
                            End If
                        Next
                    Else
                        SSdata(Thread, 17) = 0
                    End If

                    ' Writes back columns 9 onward into the shared Ar_DBStars. Each block writes
                    ' only to rows inside its own index slice.
                    For i As Integer = 9 To UBound(Ar_DBStars, 2)
                        Ar_DBStars(lup + 1, i) = SSdata(Thread, i)
                    Next
                End If
            End If

            NewTic = Now
            ProcTic = NewTic.Subtract(OldTic)
            Threading.Interlocked.Add(ProcTicks, ProcTic.Ticks)
            ' Both counters are shared with every other block, hence the Interlocked calls.
            Threading.Interlocked.Increment(AzProcessed)

            ' An abort ends this block's loop, but the ready flag below is still set.
            If AbortUpdate = True Then
                Exit For
            End If
        Next

        ' The dispatcher clears this flag again after it has observed it.
        PP_Stars_BlockReady(Thread) = True
    End Sub

#End Region

#End Region

End Module
