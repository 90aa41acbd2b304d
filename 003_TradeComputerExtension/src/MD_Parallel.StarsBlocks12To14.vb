' Refreshes star-system rows in Ar_DBStars from the reference entries in
' EXT_NorriVan.Ar_REF_Stardata, with each sub handling one contiguous block of entries so several
' blocks can run at once. For each entry whose stored date is older than the reference date, or
' when RenewData is set, the sub copies the row into its own scratch row SSdata(Z, ...),
' overwrites the descriptive columns with values fetched through GetSystem, and copies columns 9
' onward back. Every entry, skipped or not, adds its elapsed ticks to ProcTicks and increments
' AzProcessed with Interlocked calls, because all blocks share these totals.
' PP_Stars_BlockReady(Z) is False while a block works and True once it stops, and AbortUpdate is
' polled after every entry.
Imports System
Imports System.Collections
Imports System.Data.OleDb
Imports System.Data.SQLite
Imports System.Drawing.Drawing2D
Imports System.Net.Mail
Imports System.Reflection
Imports System.Security.Permissions
Imports System.Windows.Forms
Imports SC = System.ComponentModel
Imports SCG = System.Collections.Generic
Imports WK = System.Net

Partial Module MD_Parallel
    ''' <summary>
    ''' Worker for block 12. The ready flag turns True both when the range is finished and when
    ''' AbortUpdate ends the loop early, so the flag alone does not say which happened.
    ''' </summary>
    Sub C32_Stars_Block12()
        Dim Z As Integer = 12
        ' Cleared before any work so a caller polling the flag does not see a stale True from an
        ' earlier run.
        PP_Stars_BlockReady(Z) = False
        Dim ProcStartTime As DateTime
        Dim BlkEnd As Integer
        Dim BlkStart As Integer
        Dim ProcEndTime As DateTime
        Dim elapsedTime As TimeSpan

        ' Only the block whose number equals UsedCPUCores runs to the last reference entry, so
        ' that block also takes the remainder of an uneven split. Other blocks span BR * (Z - 1)
        ' through BR * Z - 1. With BR = 1000, block 12 covers 11000 to 11999.
        If UsedCPUCores = Z Then
            BlkEnd = UBound(EXT_NorriVan.Ar_REF_Stardata)
        Else
            BlkEnd = EXT_NorriVan.BR * Z - 1
        End If
        ' Ranges meet without gap or overlap: block 11 ends at BR * 11 - 1 and block 12 starts at
        ' BR * 11.
        BlkStart = EXT_NorriVan.BR * (Z - 1)

        ' A indexes the zero-based reference array, while the matching Ar_DBStars row is always A
        ' + 1, so reference entry 11000 pairs with database row 11001.
        For A = BlkStart To BlkEnd
            ' Timing starts before the skip tests, so entries that are skipped still add their
            ' small elapsed time to ProcTicks.
            ProcStartTime = Now
            ' Only rows with a positive column 18 are considered; any other row costs only the
            ' timing and counter steps below.
            If Ar_DBStars(A + 1, 18) > 0 Then
                Dim ValueName = """date"
                Dim RefDate As Integer = 0
                ' RefDate starts at 0 and is passed to GetSystem together with the reference entry
                ' for this row.
                RefDate = GetSystem(ValueName, RefDate, EXT_NorriVan.Ar_REF_Stardata(A), "")

                ' With a stored date of 5 in column 16 and a RefDate of 7 the row is refreshed;
                ' with both at 7 it is skipped unless RenewData is set, in which case every
                ' considered row is rewritten.
                If Ar_DBStars(A + 1, 16) < RefDate Or EXT_NorriVan.RenewData Then
                    ' The whole stored row is copied first, so any column not overwritten below
                    ' keeps its stored value; row Z of SSdata is written only by block Z.
                    For D = 1 To UBound(Ar_DBStars, 2)
                        EXT_NorriVan.SSdata(Z, D) = Ar_DBStars(A + 1, D)
                    Next
                    ' Any block may set DoUpdate; SSUpdate marks the individual row, using the
                    ' same A + 1 row number.
                    EXT_NorriVan.DoUpdate = True
                    EXT_NorriVan.SSUpdate(A + 1) = True

                    EXT_NorriVan.SSdata(Z, 16) = RefDate
                    ValueName = "population"
                    Dim population As String = ""
                    population = GetSystem(ValueName, population, EXT_NorriVan.Ar_REF_Stardata(A), "")
                    ' Population is stored as returned, while the text values that follow are
                    ' uppercased.
                    EXT_NorriVan.SSdata(Z, 15) = population
                    ValueName = "government"
                    Dim government As String = ""
                    government = GetSystem(ValueName, government, EXT_NorriVan.Ar_REF_Stardata(A), "")
                    EXT_NorriVan.SSdata(Z, 11) = UCase(government)
                    ValueName = "allegiance"
                    Dim allegiance As String = ""
                    allegiance = GetSystem(ValueName, allegiance, EXT_NorriVan.Ar_REF_Stardata(A), "")
                    EXT_NorriVan.SSdata(Z, 14) = UCase(allegiance)
                    ValueName = "controllingFaction"
                    Dim controllingFaction As String = ""
                    controllingFaction = GetSystem(ValueName, controllingFaction, EXT_NorriVan.Ar_REF_Stardata(A), "")
                    EXT_NorriVan.SSdata(Z, 9) = UCase(controllingFaction)
                    ValueName = "state"
                    Dim State As String = ""
                    State = GetSystem(ValueName, State, EXT_NorriVan.Ar_REF_Stardata(A), "")
                    EXT_NorriVan.SSdata(Z, 10) = UCase(State)
                    ValueName = "security"
                    Dim security As String = ""
                    security = GetSystem(ValueName, security, EXT_NorriVan.Ar_REF_Stardata(A), "")
                    EXT_NorriVan.SSdata(Z, 12) = UCase(security)
                    ValueName = "economy"
                    Dim economy As String = ""
                    economy = GetSystem(ValueName, economy, EXT_NorriVan.Ar_REF_Stardata(A), "")
                    EXT_NorriVan.SSdata(Z, 13) = UCase(economy)
                    ValueName = "power"
                    Dim OSPower As String = ""
                    ' The power name is uppercased once here and compared with the uppercased
                    ' table names, so matching ignores case.
                    OSPower = UCase(GetSystem(ValueName, OSPower, EXT_NorriVan.Ar_REF_Stardata(A), ""))
                    If OSPower <> "" Then
                        ' A linear search where the first match wins and its column-1 value goes
                        ' into column 17. If nothing matches, column 17 keeps the value copied
                        ' from the stored row.
                        For AB = 1 To AzPowers
                            If OSPower = UCase(Ar_Powers(AB, 2)) Then
                                EXT_NorriVan.SSdata(Z, 17) = Ar_Powers(AB, 1)
                                Exit For
                            End If
                        Next AB
                    Else
                        ' An empty power name always resets column 17 to 0.
                        EXT_NorriVan.SSdata(Z, 17) = 0
                    End If

                    ' The write-back starts at column 9, so columns 1 to 8 of Ar_DBStars are never
                    ' changed by this refresh.
                    For B = 9 To UBound(Ar_DBStars, 2)
                        Ar_DBStars(A + 1, B) = EXT_NorriVan.SSdata(Z, B)
                    Next
                End If
            End If
            ProcEndTime = Now
            elapsedTime = ProcEndTime.Subtract(ProcStartTime)
            ' Interlocked is needed because every running block adds into the same ProcTicks and
            ' AzProcessed totals.
            Threading.Interlocked.Add(EXT_NorriVan.ProcTicks, elapsedTime.Ticks)
            Threading.Interlocked.Increment(AzProcessed)
            ' The abort test comes after the counters, so the entry being processed when
            ' AbortUpdate is set is still counted.
            If AbortUpdate Then
                Exit For
            End If
        Next A

        PP_Stars_BlockReady(Z) = True
    End Sub

    ''' <summary>
    ''' Worker for block 13, identical to block 12 except for Z, which selects both its entry range
    ''' and its scratch row in SSdata.
    ''' </summary>
    Sub C32_Stars_Block13()
        Dim Z As Integer = 13
        PP_Stars_BlockReady(Z) = False
        Dim ProcStartTime As DateTime
        Dim BlkEnd As Integer
        Dim BlkStart As Integer
        Dim ProcEndTime As DateTime
        Dim elapsedTime As TimeSpan

        ' With BR = 1000, block 13 covers 12000 to 12999 unless it is the last block.
        If UsedCPUCores = Z Then
            BlkEnd = UBound(EXT_NorriVan.Ar_REF_Stardata)
        Else
            BlkEnd = EXT_NorriVan.BR * Z - 1
        End If
        BlkStart = EXT_NorriVan.BR * (Z - 1)

        For A = BlkStart To BlkEnd
            ProcStartTime = Now
            ' Column 18 of the database row gates all further work for this entry.
            If Ar_DBStars(A + 1, 18) > 0 Then
                Dim ValueName = """date"
                Dim RefDate As Integer = 0
                RefDate = GetSystem(ValueName, RefDate, EXT_NorriVan.Ar_REF_Stardata(A), "")

                ' Because VB Or does not short-circuit, both the date comparison and RenewData are
                ' evaluated on every pass.
                If Ar_DBStars(A + 1, 16) < RefDate Or EXT_NorriVan.RenewData Then
                    For D = 1 To UBound(Ar_DBStars, 2)
                        EXT_NorriVan.SSdata(Z, D) = Ar_DBStars(A + 1, D)
                    Next
                    EXT_NorriVan.DoUpdate = True
                    ' The flag is raised before any value is fetched, so the row stays marked even
                    ' if the fetched values match what is already stored.
                    EXT_NorriVan.SSUpdate(A + 1) = True

                    EXT_NorriVan.SSdata(Z, 16) = RefDate
                    ValueName = "population"
                    Dim population As String = ""
                    population = GetSystem(ValueName, population, EXT_NorriVan.Ar_REF_Stardata(A), "")
                    EXT_NorriVan.SSdata(Z, 15) = population
                    ValueName = "government"
                    Dim government As String = ""
                    government = GetSystem(ValueName, government, EXT_NorriVan.Ar_REF_Stardata(A), "")
                    EXT_NorriVan.SSdata(Z, 11) = UCase(government)
                    ValueName = "allegiance"
                    Dim allegiance As String = ""
                    allegiance = GetSystem(ValueName, allegiance, EXT_NorriVan.Ar_REF_Stardata(A), "")
                    EXT_NorriVan.SSdata(Z, 14) = UCase(allegiance)
                    ValueName = "controllingFaction"
                    Dim controllingFaction As String = ""
                    controllingFaction = GetSystem(ValueName, controllingFaction, EXT_NorriVan.Ar_REF_Stardata(A), "")
                    EXT_NorriVan.SSdata(Z, 9) = UCase(controllingFaction)
                    ValueName = "state"
                    Dim State As String = ""
                    State = GetSystem(ValueName, State, EXT_NorriVan.Ar_REF_Stardata(A), "")
                    EXT_NorriVan.SSdata(Z, 10) = UCase(State)
                    ValueName = "security"
                    Dim security As String = ""
                    security = GetSystem(ValueName, security, EXT_NorriVan.Ar_REF_Stardata(A), "")
                    EXT_NorriVan.SSdata(Z, 12) = UCase(security)
                    ValueName = "economy"
                    Dim economy As String = ""
                    economy = GetSystem(ValueName, economy, EXT_NorriVan.Ar_REF_Stardata(A), "")
                    EXT_NorriVan.SSdata(Z, 13) = UCase(economy)
                    ValueName = "power"
                    Dim OSPower As String = ""
                    ' UCase is applied to the GetSystem result, so the comparison in the loop
                    ' works on uppercase text on both sides.
                    OSPower = UCase(GetSystem(ValueName, OSPower, EXT_NorriVan.Ar_REF_Stardata(A), ""))
                    If OSPower <> "" Then
                        For AB = 1 To AzPowers
                            If OSPower = UCase(Ar_Powers(AB, 2)) Then
                                ' Column 1 of Ar_Powers holds the value stored for the row, and
                                ' column 2 holds the name that was matched.
                                EXT_NorriVan.SSdata(Z, 17) = Ar_Powers(AB, 1)
                                Exit For
                            End If
                        Next AB
                    Else
                        EXT_NorriVan.SSdata(Z, 17) = 0
                    End If

                    ' Columns 9 through the last one are copied back, including unchanged ones
                    ' such as column 18, which returns with the value copied in earlier.
                    For B = 9 To UBound(Ar_DBStars, 2)
                        Ar_DBStars(A + 1, B) = EXT_NorriVan.SSdata(Z, B)
                    Next
                End If
            End If
            ProcEndTime = Now
            elapsedTime = ProcEndTime.Subtract(ProcStartTime)
            Threading.Interlocked.Add(EXT_NorriVan.ProcTicks, elapsedTime.Ticks)
            ' AzProcessed counts every entry visited across all blocks, including skipped ones.
            Threading.Interlocked.Increment(AzProcessed)
            If AbortUpdate Then
                Exit For
            End If
        Next A

        PP_Stars_BlockReady(Z) = True
    End Sub

    ''' <summary>
    ''' Worker for block 14, the same procedure again with Z = 14.
    ''' </summary>
    Sub C32_Stars_Block14()
        Dim Z As Integer = 14
        PP_Stars_BlockReady(Z) = False
        Dim ProcStartTime As DateTime
        Dim BlkEnd As Integer
        Dim BlkStart As Integer
        Dim ProcEndTime As DateTime
        Dim elapsedTime As TimeSpan

        ' With BR = 1000, block 14 covers 13000 to 13999 unless it is the last block.
        If UsedCPUCores = Z Then
            ' When this is the last block, it runs to the upper bound of Ar_REF_Stardata instead
            ' of BR * 14 - 1, picking up whatever entries remain.
            BlkEnd = UBound(EXT_NorriVan.Ar_REF_Stardata)
        Else
            BlkEnd = EXT_NorriVan.BR * Z - 1
        End If
        BlkStart = EXT_NorriVan.BR * (Z - 1)

        For A = BlkStart To BlkEnd
            ProcStartTime = Now
            If Ar_DBStars(A + 1, 18) > 0 Then
                Dim ValueName = """date"
                Dim RefDate As Integer = 0
                RefDate = GetSystem(ValueName, RefDate, EXT_NorriVan.Ar_REF_Stardata(A), "")

                ' A row with a stored date newer than RefDate is also skipped, since only a
                ' strictly smaller stored date triggers the refresh.
                If Ar_DBStars(A + 1, 16) < RefDate Or EXT_NorriVan.RenewData Then
                    For D = 1 To UBound(Ar_DBStars, 2)
                        EXT_NorriVan.SSdata(Z, D) = Ar_DBStars(A + 1, D)
                    Next
                    EXT_NorriVan.DoUpdate = True
                    EXT_NorriVan.SSUpdate(A + 1) = True

                    EXT_NorriVan.SSdata(Z, 16) = RefDate
                    ValueName = "population"
                    Dim population As String = ""
                    population = GetSystem(ValueName, population, EXT_NorriVan.Ar_REF_Stardata(A), "")
                    EXT_NorriVan.SSdata(Z, 15) = population
                    ValueName = "government"
                    Dim government As String = ""
                    government = GetSystem(ValueName, government, EXT_NorriVan.Ar_REF_Stardata(A), "")
                    EXT_NorriVan.SSdata(Z, 11) = UCase(government)
                    ValueName = "allegiance"
                    Dim allegiance As String = ""
                    allegiance = GetSystem(ValueName, allegiance, EXT_NorriVan.Ar_REF_Stardata(A), "")
                    EXT_NorriVan.SSdata(Z, 14) = UCase(allegiance)
                    ValueName = "controllingFaction"
                    Dim controllingFaction As String = ""
                    controllingFaction = GetSystem(ValueName, controllingFaction, EXT_NorriVan.Ar_REF_Stardata(A), "")
                    EXT_NorriVan.SSdata(Z, 9) = UCase(controllingFaction)
                    ValueName = "state"
                    Dim State As String = ""
                    State = GetSystem(ValueName, State, EXT_NorriVan.Ar_REF_Stardata(A), "")
                    EXT_NorriVan.SSdata(Z, 10) = UCase(State)
                    ValueName = "security"
                    Dim security As String = ""
                    security = GetSystem(ValueName, security, EXT_NorriVan.Ar_REF_Stardata(A), "")
                    EXT_NorriVan.SSdata(Z, 12) = UCase(security)
                    ValueName = "economy"
                    Dim economy As String = ""
                    economy = GetSystem(ValueName, economy, EXT_NorriVan.Ar_REF_Stardata(A), "")
                    EXT_NorriVan.SSdata(Z, 13) = UCase(economy)
                    ValueName = "power"
                    Dim OSPower As String = ""
                    ' An empty result from GetSystem for power leads to the 0 branch below instead
                    ' of the table search.
                    OSPower = UCase(GetSystem(ValueName, OSPower, EXT_NorriVan.Ar_REF_Stardata(A), ""))
                    If OSPower <> "" Then
                        For AB = 1 To AzPowers
                            If OSPower = UCase(Ar_Powers(AB, 2)) Then
                                EXT_NorriVan.SSdata(Z, 17) = Ar_Powers(AB, 1)
                                Exit For
                            End If
                        Next AB
                    Else
                        EXT_NorriVan.SSdata(Z, 17) = 0
                    End If

                    ' Each block writes only the Ar_DBStars rows of its own range, so blocks never
                    ' write the same row.
                    For B = 9 To UBound(Ar_DBStars, 2)
                        Ar_DBStars(A + 1, B) = EXT_NorriVan.SSdata(Z, B)
                    Next
                End If
            End If
            ProcEndTime = Now
            elapsedTime = ProcEndTime.Subtract(ProcStartTime)
            ' Elapsed time is measured with Now, so each entry's contribution is its wall-clock
            ' duration.
            Threading.Interlocked.Add(EXT_NorriVan.ProcTicks, elapsedTime.Ticks)
            Threading.Interlocked.Increment(AzProcessed)
            If AbortUpdate Then
                Exit For
            End If
        Next A

        ' The block is marked ready only after its last row has been written back.
        PP_Stars_BlockReady(Z) = True
    End Sub

End Module
