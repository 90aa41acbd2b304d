' Three worker routines each refresh one fixed slice of the star reference data against the
' in-memory star table, so that several slices can be processed in parallel. Each worker walks its
' slice of Ar_REF_Stardata. For every row whose stored date is older than the reference date, or
' for every row when RenewData is set, it copies the matching Ar_DBStars row into its own SSdata
' row, overwrites the descriptive columns from the reference record through GetSystem, and writes
' columns 9 onward back. All workers add to ProcTicks and AzProcessed with Interlocked calls,
' raise DoUpdate and per-row SSUpdate flags, and check AbortUpdate after each row.
' PP_Stars_BlockReady(Block) is cleared on entry and set on exit, so a caller can tell when a
' slice is finished.
Imports System
Imports System.Math
Imports System.Data.OleDb
Imports System.Drawing.Drawing2D
Imports System.Text.RegularExpressions.Regex
Imports System.Threading.Thread
Imports Newtonsoft.Json.JsonConvert
Imports Newtonsoft.Json.Formatting
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq
Imports Microsoft.VisualBasic.FileIO
Imports Microsoft.VisualBasic.ApplicationServices
Imports DW = System.Drawing.SystemColors
Imports TD = Trade_Computer_Extension.MD_VELRELIN_Declarations
Imports CF = Trade_Computer_Extension.MD_VELRELIN_Functions
Imports CS = Trade_Computer_Extension.MD_VELRELIN_Vars
Imports ED = Trade_Computer_Extension.EXT_VELRELIN_Declarations
Imports ZO = Trade_Computer_Extension.ZO_ShowPG
Imports QR = Trade_Computer_Extension.MD_QuadrantDistances

Partial Module MD_Parallel

#Region "Block 6"
    ''' <summary>
    ''' Block 6 of the star refresh reads BR, UsedCPUCores, Ar_REF_Stardata and Ar_DBStars as they
    ''' stand, so those must be set before it starts.
    ''' </summary>
    Public Sub C32_Stars_Block6()
        Dim Block = 6

        ' The flag is cleared first, so anything polling it sees the block as busy until the loop
        ' ends, including an early exit on abort.
        PP_Stars_BlockReady(Block) = False

        ' PB and PBC mark the start and end of each row, so that row's elapsed time can be added
        ' to ProcTicks.
        Dim PB As Date
        Dim PBC As Date

        Dim StartBlock As Integer
        Dim EndBlock As Integer

        ' Only the worker whose number equals UsedCPUCores runs to the end of the reference data.
        ' This picks up any rows left over when the slices are BR wide. For example, with BR =
        ' 1000 block 6 starts at 5000 and stops at 5999, unless it is the last worker, in which
        ' case it stops at UBound.
        If UsedCPUCores = Block Then EndBlock = UBound(Ar_REF_Stardata) Else EndBlock = (BR * Block - 1)
        StartBlock = (BR * (Block - 1))

        ' Reference rows are counted from 0 while Ar_DBStars rows are counted from 1, so reference
        ' index n pairs with table row n + 1; for example, n = 5000 reads and writes row 5001.
        For n = StartBlock To EndBlock
            PB = Now

            ' Only rows with a positive column 18 are considered; any other row is still timed and
            ' counted below but left unchanged.
            If Ar_DBStars(n + 1, 18) > 0 Then
                ' Only the date key is passed with a leading double-quote character; every other
                ' key is a plain name.
                Dim uDate As String = Chr(34) & "date"
                ' The result is held as an Integer, so the test below compares it numerically with
                ' the stored date in column 16.
                Dim uDateSystems As Integer = 0
                uDateSystems = GetSystem(uDate, uDateSystems, Ar_REF_Stardata(n), "")
                ' A row is rewritten when the reference date is strictly newer, for example stored
                ' 100 against reference 120, or always when RenewData is set; equal dates leave
                ' the row alone.
                If Ar_DBStars(n + 1, 16) < uDateSystems Or RenewData Then 'new data

                    ' The whole row is copied into this worker's own SSdata row first, so fields
                    ' the reference data does not replace keep their current values.
                    For Z = 1 To UBound(Ar_DBStars, 2)
                        SSdata(Block, Z) = Ar_DBStars(n + 1, Z)
                    Next
                    ' DoUpdate records that at least one row changed, and SSUpdate records which
                    ' table row needs saving.
                    DoUpdate = True
                    SSUpdate(n + 1) = True

                    ' Date and population are stored as returned, while the text fields below are
                    ' upper-cased so that later comparisons do not depend on letter case.
                    SSdata(Block, 16) = uDateSystems
                    Dim uPopulation As String = "population"
                    Dim uPopulationSystems As String = ""
                    uPopulationSystems = GetSystem(uPopulation, uPopulationSystems, Ar_REF_Stardata(n), "")

                    SSdata(Block, 15) = uPopulationSystems

                    Dim uGovernment As String = "government"
                    Dim uGovernmentSystem As String = ""
                    uGovernmentSystem = GetSystem(uGovernment, uGovernmentSystem, Ar_REF_Stardata(n), "")

                    SSdata(Block, 11) = UCase(uGovernmentSystem)

                    Dim uAllegiance As String = "allegiance"
                    Dim uAllegianceSystem As String = ""
                    uAllegianceSystem = GetSystem(uAllegiance, uAllegianceSystem, Ar_REF_Stardata(n), "")

                    SSdata(Block, 14) = UCase(uAllegianceSystem)

                    Dim uControllingFactionState As String = "controllingFaction"
                    Dim uControllingFactionSystem As String = ""
                    uControllingFactionSystem = GetSystem(uControllingFactionState, uControllingFactionSystem, Ar_REF_Stardata(n), "")

                    SSdata(Block, 9) = UCase(uControllingFactionSystem)

                    Dim uState As String = "state"
                    Dim uStateSystem As String = ""
                    uStateSystem = GetSystem(uState, uStateSystem, Ar_REF_Stardata(n), "")

                    SSdata(Block, 10) = UCase(uStateSystem)

                    Dim uSecurity As String = "security"
                    Dim uSecuritySystem As String = ""
                    uSecuritySystem = GetSystem(uSecurity, uSecuritySystem, Ar_REF_Stardata(n), "")

                    SSdata(Block, 12) = UCase(uSecuritySystem)

                    Dim uEconomy As String = "economy"
                    Dim uEconomySystem As String = ""
                    uEconomySystem = GetSystem(uEconomy, uEconomySystem, Ar_REF_Stardata(n), "")

                    SSdata(Block, 13) = UCase(uEconomySystem)

                    Dim uPower As String = "power"
                    Dim uPowerSystem As String = ""
                    ' The power name is matched against column 2 of Ar_Powers without regard to
                    ' case, and the id in column 1 goes into column 17; for example, "abc" matches
                    ' an entry named "Abc". If no entry matches, column 17 keeps the value copied
                    ' from the table.
                    uPowerSystem = UCase(GetSystem(uPower, uPowerSystem, Ar_REF_Stardata(n), ""))
                    If uPowerSystem <> "" Then
                        For dR = 1 To AzPowers
                            If uPowerSystem = UCase(Ar_Powers(dR, 2)) Then
                                SSdata(Block, 17) = Ar_Powers(dR, 1)
                                Exit For
                            End If
                        Next
                    Else
                        ' An empty power name sets column 17 to 0.
                        SSdata(Block, 17) = 0
                    End If

                    ' Only columns 9 onward are written back, so this refresh never alters columns
                    ' 1 to 8 of the table row.
                    For q = 9 To UBound(Ar_DBStars, 2)
                        Ar_DBStars(n + 1, q) = SSdata(Block, q)
                    Next
                End If
            End If

            ' Elapsed time is added even for skipped rows, so ProcTicks covers every row this
            ' worker visits.
            PBC = Now
            Dim TSE As TimeSpan = PBC.Subtract(PB)
            Threading.Interlocked.Add(ProcTicks, TSE.Ticks)

            ' AzProcessed is shared by all workers and counts each visited row, skipped or not,
            ' which is why the increment is atomic.
            Threading.Interlocked.Increment(AzProcessed)

            ' The abort flag is checked only after the current row is finished, so a row is never
            ' left half written back.
            If AbortUpdate Then Exit For
        Next

        ' The flag is set after an abort too, so waiting code is released either way.
        PP_Stars_BlockReady(Block) = True

    End Sub
#End Region

#Region "Block 7"
    ''' <summary>
    ''' Block 7 repeats the block 6 steps on the seventh slice and uses SSdata row 7 as its scratch
    ''' row.
    ''' </summary>
    Public Sub C32_Stars_Block7()
        Dim Block = 7

        PP_Stars_BlockReady(Block) = False

        Dim PB As Date
        Dim PBC As Date

        Dim StartBlock As Integer
        Dim EndBlock As Integer

        ' Block 7 starts at BR * 6 and ends at BR * 7 - 1, unless it is the last used worker, in which
        ' case it runs to the end of the reference data.
        If UsedCPUCores = Block Then EndBlock = UBound(Ar_REF_Stardata) Else EndBlock = (BR * Block - 1)
        ' With BR = 1000, block 7 covers reference rows 6000 to 6999 and table rows 6001 to 7000.
        StartBlock = (BR * (Block - 1))

        For n = StartBlock To EndBlock
            PB = Now

            ' Rows whose column 18 is not positive are skipped but still timed and counted.
            If Ar_DBStars(n + 1, 18) > 0 Then
                Dim uDate As String = Chr(34) & "date"
                Dim uDateSystems As Integer = 0
                uDateSystems = GetSystem(uDate, uDateSystems, Ar_REF_Stardata(n), "")
                ' A strictly newer reference date or a set RenewData triggers the rewrite; an
                ' equal or older date does not.
                If Ar_DBStars(n + 1, 16) < uDateSystems Or RenewData Then 'new data

                    ' Copying the full row first preserves any column that the reference data
                    ' leaves untouched.
                    For Z = 1 To UBound(Ar_DBStars, 2)
                        SSdata(Block, Z) = Ar_DBStars(n + 1, Z)
                    Next
                    DoUpdate = True
                    SSUpdate(n + 1) = True

                    SSdata(Block, 16) = uDateSystems
                    Dim uPopulation As String = "population"
                    Dim uPopulationSystems As String = ""
                    uPopulationSystems = GetSystem(uPopulation, uPopulationSystems, Ar_REF_Stardata(n), "")

                    SSdata(Block, 15) = uPopulationSystems

                    Dim uGovernment As String = "government"
                    Dim uGovernmentSystem As String = ""
                    uGovernmentSystem = GetSystem(uGovernment, uGovernmentSystem, Ar_REF_Stardata(n), "")

                    SSdata(Block, 11) = UCase(uGovernmentSystem)

                    Dim uAllegiance As String = "allegiance"
                    Dim uAllegianceSystem As String = ""
                    uAllegianceSystem = GetSystem(uAllegiance, uAllegianceSystem, Ar_REF_Stardata(n), "")

                    SSdata(Block, 14) = UCase(uAllegianceSystem)

                    Dim uControllingFactionState As String = "controllingFaction"
                    Dim uControllingFactionSystem As String = ""
                    uControllingFactionSystem = GetSystem(uControllingFactionState, uControllingFactionSystem, Ar_REF_Stardata(n), "")

                    SSdata(Block, 9) = UCase(uControllingFactionSystem)

                    Dim uState As String = "state"
                    Dim uStateSystem As String = ""
                    uStateSystem = GetSystem(uState, uStateSystem, Ar_REF_Stardata(n), "")

                    SSdata(Block, 10) = UCase(uStateSystem)

                    Dim uSecurity As String = "security"
                    Dim uSecuritySystem As String = ""
                    uSecuritySystem = GetSystem(uSecurity, uSecuritySystem, Ar_REF_Stardata(n), "")

                    SSdata(Block, 12) = UCase(uSecuritySystem)

                    Dim uEconomy As String = "economy"
                    Dim uEconomySystem As String = ""
                    uEconomySystem = GetSystem(uEconomy, uEconomySystem, Ar_REF_Stardata(n), "")

                    SSdata(Block, 13) = UCase(uEconomySystem)

                    Dim uPower As String = "power"
                    Dim uPowerSystem As String = ""
                    ' The power id is found by comparing upper-cased names; if nothing matches,
                    ' column 17 keeps the copied value.
                    uPowerSystem = UCase(GetSystem(uPower, uPowerSystem, Ar_REF_Stardata(n), ""))
                    If uPowerSystem <> "" Then
                        For dR = 1 To AzPowers
                            If uPowerSystem = UCase(Ar_Powers(dR, 2)) Then
                                SSdata(Block, 17) = Ar_Powers(dR, 1)
                                Exit For
                            End If
                        Next
                    Else
                        SSdata(Block, 17) = 0
                    End If

                    ' Columns 1 to 8 are never written back.
                    For q = 9 To UBound(Ar_DBStars, 2)
                        Ar_DBStars(n + 1, q) = SSdata(Block, q)
                    Next
                End If
            End If

            PBC = Now
            Dim TSE As TimeSpan = PBC.Subtract(PB)
            Threading.Interlocked.Add(ProcTicks, TSE.Ticks)

            Threading.Interlocked.Increment(AzProcessed)

            ' Stopping here after a whole row keeps each written-back row complete.
            If AbortUpdate Then Exit For
        Next

        ' Ready is signalled even when the loop stopped on abort.
        PP_Stars_BlockReady(Block) = True
    End Sub
#End Region

#Region "Block 8"
    ''' <summary>
    ''' Block 8 repeats the same steps on the eighth slice and uses SSdata row 8, so it never shares
    ''' a scratch row with another block.
    ''' </summary>
    Public Sub C32_Stars_Block8()
        Dim Block = 8

        PP_Stars_BlockReady(Block) = False

        Dim PB As Date
        Dim PBC As Date

        Dim StartBlock As Integer
        Dim EndBlock As Integer

        ' Block 8 starts at BR * 7 and ends at BR * 8 - 1, unless it is the last used worker, in which
        ' case it runs to the end of the reference data.
        If UsedCPUCores = Block Then EndBlock = UBound(Ar_REF_Stardata) Else EndBlock = (BR * Block - 1)
        ' With BR = 1000, UsedCPUCores = 8 and a reference upper bound of 8423, block 8 runs from
        ' 7000 to 8423, which takes in the 423 rows beyond the even slices.
        StartBlock = (BR * (Block - 1))

        For n = StartBlock To EndBlock
            PB = Now

            ' Reference row n is checked against table row n + 1, and only a positive column 18
            ' allows an update.
            If Ar_DBStars(n + 1, 18) > 0 Then
                Dim uDate As String = Chr(34) & "date"
                Dim uDateSystems As Integer = 0
                uDateSystems = GetSystem(uDate, uDateSystems, Ar_REF_Stardata(n), "")
                ' The date read just above decides whether the row is refreshed unless RenewData
                ' forces it.
                If Ar_DBStars(n + 1, 16) < uDateSystems Or RenewData Then 'new data

                    ' The scratch row starts as an exact copy, so unmatched fields survive the
                    ' refresh.
                    For Z = 1 To UBound(Ar_DBStars, 2)
                        SSdata(Block, Z) = Ar_DBStars(n + 1, Z)
                    Next
                    DoUpdate = True
                    SSUpdate(n + 1) = True

                    SSdata(Block, 16) = uDateSystems
                    Dim uPopulation As String = "population"
                    Dim uPopulationSystems As String = ""
                    uPopulationSystems = GetSystem(uPopulation, uPopulationSystems, Ar_REF_Stardata(n), "")

                    SSdata(Block, 15) = uPopulationSystems

                    Dim uGovernment As String = "government"
                    Dim uGovernmentSystem As String = ""
                    uGovernmentSystem = GetSystem(uGovernment, uGovernmentSystem, Ar_REF_Stardata(n), "")

                    SSdata(Block, 11) = UCase(uGovernmentSystem)

                    Dim uAllegiance As String = "allegiance"
                    Dim uAllegianceSystem As String = ""
                    uAllegianceSystem = GetSystem(uAllegiance, uAllegianceSystem, Ar_REF_Stardata(n), "")

                    SSdata(Block, 14) = UCase(uAllegianceSystem)

                    Dim uControllingFactionState As String = "controllingFaction"
                    Dim uControllingFactionSystem As String = ""
                    uControllingFactionSystem = GetSystem(uControllingFactionState, uControllingFactionSystem, Ar_REF_Stardata(n), "")

                    SSdata(Block, 9) = UCase(uControllingFactionSystem)

                    Dim uState As String = "state"
                    Dim uStateSystem As String = ""
                    uStateSystem = GetSystem(uState, uStateSystem, Ar_REF_Stardata(n), "")

                    SSdata(Block, 10) = UCase(uStateSystem)

                    Dim uSecurity As String = "security"
                    Dim uSecuritySystem As String = ""
                    uSecuritySystem = GetSystem(uSecurity, uSecuritySystem, Ar_REF_Stardata(n), "")

                    SSdata(Block, 12) = UCase(uSecuritySystem)

                    Dim uEconomy As String = "economy"
                    Dim uEconomySystem As String = ""
                    uEconomySystem = GetSystem(uEconomy, uEconomySystem, Ar_REF_Stardata(n), "")

                    SSdata(Block, 13) = UCase(uEconomySystem)

                    Dim uPower As String = "power"
                    Dim uPowerSystem As String = ""
                    ' The looked-up power name is upper-cased before it is compared with each
                    ' upper-cased entry.
                    uPowerSystem = UCase(GetSystem(uPower, uPowerSystem, Ar_REF_Stardata(n), ""))
                    If uPowerSystem <> "" Then
                        For dR = 1 To AzPowers
                            If uPowerSystem = UCase(Ar_Powers(dR, 2)) Then
                                SSdata(Block, 17) = Ar_Powers(dR, 1)
                                Exit For
                            End If
                        Next
                    Else
                        ' A missing power name clears the id to 0, unlike an unmatched name, which
                        ' leaves the id unchanged.
                        SSdata(Block, 17) = 0
                    End If

                    ' Write-back starts at column 9, leaving the first eight columns as they were.
                    For q = 9 To UBound(Ar_DBStars, 2)
                        Ar_DBStars(n + 1, q) = SSdata(Block, q)
                    Next
                End If
            End If

            PBC = Now
            Dim TSE As TimeSpan = PBC.Subtract(PB)
            ' The elapsed ticks for this row are added atomically, because every worker adds to
            ' the same total.
            Threading.Interlocked.Add(ProcTicks, TSE.Ticks)

            Threading.Interlocked.Increment(AzProcessed)

            If AbortUpdate Then Exit For
        Next

        ' Setting the flag last tells waiting code that every row of this slice, or every row up
        ' to an abort, has been handled.
        PP_Stars_BlockReady(Block) = True
    End Sub
#End Region

End Module
