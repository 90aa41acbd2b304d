' Refreshes stored star and system rows in parallel. Each of the three procedures owns one
' contiguous slice of Ar_REF_Stardata, chosen from its CoreIndex and the block size BR. For each
' star whose Ar_DBStars row has a positive column 18, it reads a date from GetSystem. When that
' date is newer than the stored one, or RenewData is set, it rebuilds the row in SSdata row
' CoreIndex and copies columns 9 onward back into Ar_DBStars, marking the change in DoUpdate and
' SSUpdate. Shared counters ProcTicks and AzProcessed are raised with Interlocked calls, and
' PP_Stars_BlockReady(CoreIndex) goes False on entry and True on exit as the sign that the block
' has finished.
Imports Trade_Computer_Extension.EXT_NorriVan
Imports Trade_Computer_Extension.MD_VELRELIN_Functions
Imports Trade_Computer_Extension.MD_VELRELIN_Vars

Partial Module MD_Parallel

#Region "Parallel Procedures C32"

    ''' <summary>
    ''' Refreshes star indexes BR*26 through BR*27-1. When this is the last core
    ''' in use, it runs to the end of Ar_REF_Stardata instead. For example, with BR = 1000 it covers
    ''' 26000 to 26999.
    ''' </summary>
    Public Sub C32_Stars_Block27()

        'creates and updates clean Stars and Systems resources in SSData() array - block27

        Const CoreIndex As Integer = 27
        ' Cleared first so that anything reading this flag sees the block as busy until the loop
        ' below ends, including an early end on AbortUpdate.
        PP_Stars_BlockReady(CoreIndex) = False

        Dim StartOfLoop As Date
        Dim EndOfLoop As Date
        Dim Elapsed As TimeSpan
        Dim UpperIndexToProcess As Integer

        ' The last core in use takes every index up to UBound(Ar_REF_Stardata). For example, with
        ' BR = 1000, UsedCPUCores = 27 and a last index of 27300, this block runs 26000 to 27300
        ' instead of stopping at 26999.
        If UsedCPUCores = CoreIndex Then
            UpperIndexToProcess = UBound(Ar_REF_Stardata)
        Else
            UpperIndexToProcess = BR * CoreIndex - 1
        End If

        ' Ar_DBStars and SSUpdate are offset by one from Ar_REF_Stardata: reference entry FST is
        ' row FST + 1 in both.
        For FST As Integer = (BR * (CoreIndex - 1)) To UpperIndexToProcess

            ' Timing wraps every visited index, skipped or not, so ProcTicks and AzProcessed both
            ' include stars that needed no work.
            StartOfLoop = Now()

            ' Only rows with a positive column 18 are considered for a refresh; the others fall
            ' straight through to the counters.
            If Ar_DBStars(FST + 1, 18) > 0 Then

                Dim CompDat As Integer = 0
                ' The value returned by GetSystem becomes the comparison date, and the starting 0
                ' is passed in as its second argument.
                CompDat = GetSystem("""date", CompDat, Ar_REF_Stardata(FST), "")


                'REWRITE ALL ROWS
                If Ar_DBStars(FST + 1, 16) < CompDat Or RenewData = True Then
                    ' A row is rebuilt when its stored date in column 16 is older than CompDat, or
                    ' for every selected row when RenewData is True; an equal date counts as
                    ' current. The whole row is copied into this block's own row CoreIndex of
                    ' SSdata first, so any column not overwritten below keeps its stored value.
                    For col As Integer = 1 To UBound(Ar_DBStars, 2)
                        SSdata(CoreIndex, col) = Ar_DBStars(FST + 1, col)
                    Next col

                    ' DoUpdate is only set here and is not cleared in these procedures, so it
                    ' stays True once any block has rebuilt a row.
                    DoUpdate = True
                    ' SSUpdate records exactly which rows were rebuilt, by the same FST + 1 index
                    ' used for Ar_DBStars.
                    SSUpdate(FST + 1) = True

                    'manipulate date
                    SSdata(CoreIndex, 16) = CompDat

                    ' Each value fetched below goes to a fixed column: population to 15,
                    ' government to 11, allegiance to 14, controllingFaction to 9, state to 10,
                    ' security to 12, economy to 13, and the power id to 17.
                    Dim CDP As String
                    Dim CGV As String
                    Dim CAL As String
                    Dim CCF As String
                    Dim CST As String
                    Dim CSC As String
                    Dim CEC As String
                    Dim CPW As String

                    CDP = ""
                    'population
                    CDP = GetSystem("population", CDP, Ar_REF_Stardata(FST), "")
                    ' Population is stored exactly as returned, while the text fields after it are
                    ' upper-cased.
                    SSdata(CoreIndex, 15) = CDP

                    CGV = ""
                    'government
                    CGV = GetSystem("government", CGV, Ar_REF_Stardata(FST), "")
                    ' Upper-casing stores each text field in a single case whatever case the
                    ' source uses.
                    SSdata(CoreIndex, 11) = UCase(CGV)

                    CAL = ""
                    'allegiance
                    CAL = GetSystem("allegiance", CAL, Ar_REF_Stardata(FST), "")
                    SSdata(CoreIndex, 14) = UCase(CAL)

                    CCF = ""
                    'controllingFaction
                    CCF = GetSystem("controllingFaction", CCF, Ar_REF_Stardata(FST), "")
                    SSdata(CoreIndex, 9) = UCase(CCF)

                    CST = ""
                    'state
                    CST = GetSystem("state", CST, Ar_REF_Stardata(FST), "")
                    SSdata(CoreIndex, 10) = UCase(CST)

                    CSC = ""
                    'security
                    CSC = GetSystem("security", CSC, Ar_REF_Stardata(FST), "")
                    SSdata(CoreIndex, 12) = UCase(CSC)

                    CEC = ""
                    'economy
                    CEC = GetSystem("economy", CEC, Ar_REF_Stardata(FST), "")
                    SSdata(CoreIndex, 13) = UCase(CEC)

                    CPW = ""
                    'power
                    CPW = UCase(GetSystem("power", CPW, Ar_REF_Stardata(FST), ""))

                    ' The upper-cased power name is compared with the upper-cased column 2 of
                    ' Ar_Powers rows 1 to AzPowers, and the first match's column 1 value goes into
                    ' column 17. If no row matches, column 17 keeps the value copied from
                    ' Ar_DBStars; an empty name stores 0.
                    If CPW <> "" Then
                        For pos As Integer = 1 To AzPowers
                            If CPW = UCase(Ar_Powers(pos, 2)) Then
                                SSdata(CoreIndex, 17) = Ar_Powers(pos, 1)
                                Exit For
                            End If
                        Next pos
                    Else
                        SSdata(CoreIndex, 17) = 0
                    End If


                    ' Columns 1 to 8 were only copied into SSdata and not changed, so the
                    ' write-back starts at column 9.
                    For col As Integer = 9 To UBound(Ar_DBStars, 2)
                        Ar_DBStars(FST + 1, col) = SSdata(CoreIndex, col)
                    Next col
                End If

            End If

            EndOfLoop = Now()
            Elapsed = EndOfLoop.Subtract(StartOfLoop)
            ' Interlocked keeps these adds correct while several block procedures update the same
            ' counters at once.
            Threading.Interlocked.Add(ProcTicks, Elapsed.Ticks)
            Threading.Interlocked.Increment(AzProcessed)

            ' The abort check comes after the counters, so the star just visited is counted before
            ' the loop stops.
            If AbortUpdate = True Then Exit For

        Next FST

        ' This line is also reached after an abort, because Exit For leaves only the loop.
        PP_Stars_BlockReady(CoreIndex) = True

    End Sub

    ''' <summary>
    ''' This has the same steps as block 27 and covers indexes BR*27 through BR*28-1, or to the end of
    ''' the list when this is the last used core.
    ''' </summary>
    Public Sub C32_Stars_Block28()

        'creates and updates clean Stars and Systems resources in SSData() array - block28

        Const CoreIndex As Integer = 28
        ' Cleared on entry and set again at the end, exactly as in block 27.
        PP_Stars_BlockReady(CoreIndex) = False

        Dim StartOfLoop As Date
        Dim EndOfLoop As Date
        Dim Elapsed As TimeSpan
        Dim UpperIndexToProcess As Integer

        ' With BR = 1000 this block starts at 27000 and ends at 27999, or at
        ' UBound(Ar_REF_Stardata) when UsedCPUCores is 28.
        If UsedCPUCores = CoreIndex Then
            UpperIndexToProcess = UBound(Ar_REF_Stardata)
        Else
            UpperIndexToProcess = BR * CoreIndex - 1
        End If

        For FST As Integer = (BR * (CoreIndex - 1)) To UpperIndexToProcess

            StartOfLoop = Now()

            ' Column 18 must be positive for the star to be looked at; otherwise only the timing
            ' and count are recorded.
            If Ar_DBStars(FST + 1, 18) > 0 Then

                Dim CompDat As Integer = 0
                CompDat = GetSystem("""date", CompDat, Ar_REF_Stardata(FST), "")


                'REWRITE ALL ROWS
                If Ar_DBStars(FST + 1, 16) < CompDat Or RenewData = True Then
                    ' The rebuild runs for a stored date in column 16 older than CompDat, or for
                    ' every selected row when RenewData is True, and it starts from a full copy of
                    ' the stored row.
                    For col As Integer = 1 To UBound(Ar_DBStars, 2)
                        SSdata(CoreIndex, col) = Ar_DBStars(FST + 1, col)
                    Next col

                    DoUpdate = True
                    SSUpdate(FST + 1) = True

                    'manipulate date
                    SSdata(CoreIndex, 16) = CompDat

                    Dim CDP As String
                    Dim CGV As String
                    Dim CAL As String
                    Dim CCF As String
                    Dim CST As String
                    Dim CSC As String
                    Dim CEC As String
                    Dim CPW As String

                    CDP = ""
                    'population
                    CDP = GetSystem("population", CDP, Ar_REF_Stardata(FST), "")
                    SSdata(CoreIndex, 15) = CDP

                    CGV = ""
                    'government
                    CGV = GetSystem("government", CGV, Ar_REF_Stardata(FST), "")
                    SSdata(CoreIndex, 11) = UCase(CGV)

                    CAL = ""
                    'allegiance
                    CAL = GetSystem("allegiance", CAL, Ar_REF_Stardata(FST), "")
                    SSdata(CoreIndex, 14) = UCase(CAL)

                    CCF = ""
                    'controllingFaction
                    CCF = GetSystem("controllingFaction", CCF, Ar_REF_Stardata(FST), "")
                    SSdata(CoreIndex, 9) = UCase(CCF)

                    CST = ""
                    'state
                    CST = GetSystem("state", CST, Ar_REF_Stardata(FST), "")
                    SSdata(CoreIndex, 10) = UCase(CST)

                    CSC = ""
                    'security
                    CSC = GetSystem("security", CSC, Ar_REF_Stardata(FST), "")
                    SSdata(CoreIndex, 12) = UCase(CSC)

                    CEC = ""
                    'economy
                    CEC = GetSystem("economy", CEC, Ar_REF_Stardata(FST), "")
                    SSdata(CoreIndex, 13) = UCase(CEC)

                    CPW = ""
                    'power
                    CPW = UCase(GetSystem("power", CPW, Ar_REF_Stardata(FST), ""))

                    ' An unmatched power name leaves column 17 at its copied value, and an empty
                    ' name sets it to 0.
                    If CPW <> "" Then
                        For pos As Integer = 1 To AzPowers
                            If CPW = UCase(Ar_Powers(pos, 2)) Then
                                SSdata(CoreIndex, 17) = Ar_Powers(pos, 1)
                                Exit For
                            End If
                        Next pos
                    Else
                        SSdata(CoreIndex, 17) = 0
                    End If


                    ' Only columns 9 onward are written back into Ar_DBStars.
                    For col As Integer = 9 To UBound(Ar_DBStars, 2)
                        Ar_DBStars(FST + 1, col) = SSdata(CoreIndex, col)
                    Next col
                End If

            End If

            EndOfLoop = Now()
            Elapsed = EndOfLoop.Subtract(StartOfLoop)
            ' These counters are shared with the other block procedures, hence the Interlocked
            ' calls.
            Threading.Interlocked.Add(ProcTicks, Elapsed.Ticks)
            Threading.Interlocked.Increment(AzProcessed)

            If AbortUpdate = True Then Exit For

        Next FST

        ' Set whether the loop finished or stopped on AbortUpdate.
        PP_Stars_BlockReady(CoreIndex) = True

    End Sub

    ''' <summary>
    ''' This has the same steps as block 27 and covers indexes BR*28 through BR*29-1, or to the end of
    ''' the list when this is the last used core.
    ''' </summary>
    Public Sub C32_Stars_Block29()

        'creates and updates clean Stars and Systems resources in SSData() array - block29

        Const CoreIndex As Integer = 29
        ' Marks block 29 as busy until its loop ends.
        PP_Stars_BlockReady(CoreIndex) = False

        Dim StartOfLoop As Date
        Dim EndOfLoop As Date
        Dim Elapsed As TimeSpan
        Dim UpperIndexToProcess As Integer

        ' With BR = 1000 this block starts at 28000 and ends at 28999, or at
        ' UBound(Ar_REF_Stardata) when UsedCPUCores is 29.
        If UsedCPUCores = CoreIndex Then
            UpperIndexToProcess = UBound(Ar_REF_Stardata)
        Else
            UpperIndexToProcess = BR * CoreIndex - 1
        End If

        For FST As Integer = (BR * (CoreIndex - 1)) To UpperIndexToProcess

            StartOfLoop = Now()

            ' Ar_DBStars row FST + 1 matches reference entry FST.
            If Ar_DBStars(FST + 1, 18) > 0 Then

                Dim CompDat As Integer = 0
                CompDat = GetSystem("""date", CompDat, Ar_REF_Stardata(FST), "")


                'REWRITE ALL ROWS
                If Ar_DBStars(FST + 1, 16) < CompDat Or RenewData = True Then
                    ' SSdata row 29 is this block's scratch row, filled from the stored row before
                    ' any field is replaced.
                    For col As Integer = 1 To UBound(Ar_DBStars, 2)
                        SSdata(CoreIndex, col) = Ar_DBStars(FST + 1, col)
                    Next col

                    DoUpdate = True
                    SSUpdate(FST + 1) = True

                    'manipulate date
                    SSdata(CoreIndex, 16) = CompDat

                    Dim CDP As String
                    Dim CGV As String
                    Dim CAL As String
                    Dim CCF As String
                    Dim CST As String
                    Dim CSC As String
                    Dim CEC As String
                    Dim CPW As String

                    CDP = ""
                    'population
                    CDP = GetSystem("population", CDP, Ar_REF_Stardata(FST), "")
                    SSdata(CoreIndex, 15) = CDP

                    CGV = ""
                    'government
                    CGV = GetSystem("government", CGV, Ar_REF_Stardata(FST), "")
                    SSdata(CoreIndex, 11) = UCase(CGV)

                    CAL = ""
                    'allegiance
                    CAL = GetSystem("allegiance", CAL, Ar_REF_Stardata(FST), "")
                    SSdata(CoreIndex, 14) = UCase(CAL)

                    CCF = ""
                    'controllingFaction
                    CCF = GetSystem("controllingFaction", CCF, Ar_REF_Stardata(FST), "")
                    SSdata(CoreIndex, 9) = UCase(CCF)

                    CST = ""
                    'state
                    CST = GetSystem("state", CST, Ar_REF_Stardata(FST), "")
                    SSdata(CoreIndex, 10) = UCase(CST)

                    CSC = ""
                    'security
                    CSC = GetSystem("security", CSC, Ar_REF_Stardata(FST), "")
                    SSdata(CoreIndex, 12) = UCase(CSC)

                    CEC = ""
                    'economy
                    CEC = GetSystem("economy", CEC, Ar_REF_Stardata(FST), "")
                    SSdata(CoreIndex, 13) = UCase(CEC)

                    CPW = ""
                    'power
                    CPW = UCase(GetSystem("power", CPW, Ar_REF_Stardata(FST), ""))

                    ' The lookup stops at the first Ar_Powers row whose upper-cased name matches.
                    If CPW <> "" Then
                        For pos As Integer = 1 To AzPowers
                            If CPW = UCase(Ar_Powers(pos, 2)) Then
                                SSdata(CoreIndex, 17) = Ar_Powers(pos, 1)
                                Exit For
                            End If
                        Next pos
                    Else
                        SSdata(CoreIndex, 17) = 0
                    End If


                    ' Columns 1 to 8 of Ar_DBStars are left as they were.
                    For col As Integer = 9 To UBound(Ar_DBStars, 2)
                        Ar_DBStars(FST + 1, col) = SSdata(CoreIndex, col)
                    Next col
                End If

            End If

            EndOfLoop = Now()
            Elapsed = EndOfLoop.Subtract(StartOfLoop)
            ' Every visited index adds its elapsed ticks and one to the processed count.
            Threading.Interlocked.Add(ProcTicks, Elapsed.Ticks)
            Threading.Interlocked.Increment(AzProcessed)

            ' AbortUpdate is checked once per star, so a stop request takes effect after the
            ' current star finishes.
            If AbortUpdate = True Then Exit For

        Next FST

        ' Reached after either a full pass or an abort.
        PP_Stars_BlockReady(CoreIndex) = True

    End Sub

#End Region

End Module
