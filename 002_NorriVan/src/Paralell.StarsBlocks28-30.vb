Imports System.Web.HttpUtility


Partial Module Paralell
    ''' <summary>
    ''' Refreshes block 28 of the star list from the downloaded data. N also selects this block's
    ''' scratch row in SSdata, so blocks running at the same time do not share a row.
    ''' </summary>
    Public Sub C32_Stars_Block28()

        'Create data for system updates to sqlite.
        Dim S As Integer
        Dim X As Integer
        Dim P As Date
        Dim D As Date
        Dim TN As System.TimeSpan
        Dim I As Integer
        Dim MA As String
        Dim MB As String
        Dim MC As String
        Dim MD As String
        Dim [ME] As String
        Dim MF As String
        Dim MG As String
        Dim M13 As String
        Dim MP As String
        Dim n As Integer

        'Create system data for updates.
        N = 28

        'Say to update
        PP_Systems_BlockReady(N) = False

        'Which block are we on
        'Based on number of system parallel cores defined.
        'BR = Master block counter based on available cores.
        'N = Block number
        If UsedCPUCores = N Then
            ' The block whose number equals UsedCPUCores runs to the end of the array, so rows
            ' from BR * N on are still covered when the count does not divide evenly.
            S = UBound(Ar_REF_Stardata)
        Else
            S = (BR * N) - 1
        End If
        ' Both bounds are inclusive. For example, with BR = 1000, block 28 visits I = 27000 to
        ' 27999.
        X = BR * (N - 1)
        For I = X To S

            P = DateAndTime.Now

            If Launch.Ar_DBStars(I + 1, 18) > 0 Then

                'JavaScript date for EDDB.io
                MA = """date"
                Dim TS As Integer = 0
                TS = GetSystem(MA, TS, Ar_REF_Stardata(I))

                ' Column 16 holds the stored date. Only a strictly newer download updates the row,
                ' so an equal date leaves it alone.
                If Launch.Ar_DBStars(I + 1, 16) < TS Then

                    'Select every column
                    For C = 1 To UBound(Ar_DBStars, 2)
                        ' Start from the current row so any column not refreshed below keeps its
                        ' stored value.
                        SSdata(N, C) = Launch.Ar_DBStars(I + 1, C)
                    Next

                    ' Set for any updated row and never cleared here.
                    DoUpdate = True
                    'For updating EDSM in the future
                    SSUpdate(I + 1) = True

                    ' Storing the new date makes a repeat run on the same download skip this row.
                    SSdata(N, 16) = TS

                    MA = "population"
                    MB = ""
                    ' Population is stored as returned, unlike the text fields below, which are
                    ' upper-cased.
                    MB = GetSystem(MA, MB, Ar_REF_Stardata(I))
                    'Save it to SQLite
                    SSdata(N, 15) = MB

                    MA = "government"
                    MC = ""
                    MC = GetSystem(MA, MC, Ar_REF_Stardata(I))
                    SSdata(N, 11) = UCase(MC)

                    MA = "allegiance"
                    MD = ""
                    MD = GetSystem(MA, MD, Ar_REF_Stardata(I))
                    SSdata(N, 14) = UCase(MD)

                    MA = "controllingFaction"
                    [ME] = ""
                    [ME] = GetSystem(MA, [ME], Ar_REF_Stardata(I))
                    SSdata(N, 9) = UCase([ME])

                    MA = "state"
                    MF = ""
                    MF = GetSystem(MA, MF, Ar_REF_Stardata(I))
                    SSdata(N, 10) = UCase(MF)

                    MA = "security"
                    MG = ""
                    MG = GetSystem(MA, MG, Ar_REF_Stardata(I))
                    SSdata(N, 12) = UCase(MG)

                    MA = "economy"
                    M13 = ""
                    M13 = GetSystem(MA, M13, Ar_REF_Stardata(I))
                    SSdata(N, 13) = UCase(M13)

                    MA = "power"
                    MP = ""
                    ' Upper-cased here and in the comparison below, so the name match ignores
                    ' case.
                    MP = UCase(GetSystem(MA, MP, Ar_REF_Stardata(I)))

                    'Lets lookup the power and get the ID
                    If Not MP = "" Then
                        ' If no power name matches, column 17 keeps the ID copied from the stored
                        ' row.
                        For UP = 1 To AzPowers
                            If MP = UCase(Ar_DBPowers(UP, 2)) Then
                                SSdata(N, 17) = Ar_DBPowers(UP, 1)
                                Exit For
                            End If
                        Next
                    Else
                        ' A system with no power at all is stored as ID 0.
                        SSdata(N, 17) = 0
                    End If

                    ' Only columns 9 onward are written back, so columns 1 to 8 of the stored row
                    ' are never changed here.
                    For C = 9 To UBound(Ar_DBStars, 2)
                        Ar_DBStars(I + 1, C) = SSdata(N, C)
                    Next

                End If
            End If

            D = Now
            TN = D.Subtract(P)
            ' Elapsed time for each system is added to ProcTicks whether or not the row was
            ' updated.
            Threading.Interlocked.Add(ProcTicks, TN.Ticks)
            Threading.Interlocked.Increment(AzProcessed)

            ' This is checked after counting, so the current system is included in the totals
            ' before stopping.
            If AbortUpdate = True Then Exit For

        Next

        ' The flag reads True once the loop ends, whether it ran to the end or was stopped by
        ' AbortUpdate.
        PP_Systems_BlockReady(N) = True

    End Sub
    ''' <summary>
    ''' Same steps as C32_Stars_Block28, for block 29.
    ''' </summary>
    Public Sub C32_Stars_Block29()

        'Create data for system updates to sqlite.
        Dim S As Integer
        Dim X As Integer
        Dim P As Date
        Dim D As Date
        Dim TN As System.TimeSpan
        Dim I As Integer
        Dim MA As String
        Dim MB As String
        Dim MC As String
        Dim MD As String
        Dim [ME] As String
        Dim MF As String
        Dim MG As String
        Dim M13 As String
        Dim MP As String
        Dim n As Integer

        'Create system data for updates.
        N = 29

        'Say to update
        PP_Systems_BlockReady(N) = False

        'Which block are we on
        'Based on number of system parallel cores defined.
        'BR = Master block counter based on available cores.
        'N = Block number
        If UsedCPUCores = N Then
            S = UBound(Ar_REF_Stardata)
        Else
            S = (BR * N) - 1
        End If
        X = BR * (N - 1)
        For I = X To S

            P = DateAndTime.Now

            If Launch.Ar_DBStars(I + 1, 18) > 0 Then

                'JavaScript date for EDDB.io
                MA = """date"
                Dim TS As Integer = 0
                TS = GetSystem(MA, TS, Ar_REF_Stardata(I))

                If Launch.Ar_DBStars(I + 1, 16) < TS Then

                    'Select every column
                    For C = 1 To UBound(Ar_DBStars, 2)
                        SSdata(N, C) = Launch.Ar_DBStars(I + 1, C)
                    Next

                    DoUpdate = True
                    'For updating EDSM in the future
                    SSUpdate(I + 1) = True

                    SSdata(N, 16) = TS

                    MA = "population"
                    MB = ""
                    MB = GetSystem(MA, MB, Ar_REF_Stardata(I))
                    'Save it to SQLite
                    SSdata(N, 15) = MB

                    MA = "government"
                    MC = ""
                    MC = GetSystem(MA, MC, Ar_REF_Stardata(I))
                    SSdata(N, 11) = UCase(MC)

                    MA = "allegiance"
                    MD = ""
                    MD = GetSystem(MA, MD, Ar_REF_Stardata(I))
                    SSdata(N, 14) = UCase(MD)

                    MA = "controllingFaction"
                    [ME] = ""
                    [ME] = GetSystem(MA, [ME], Ar_REF_Stardata(I))
                    SSdata(N, 9) = UCase([ME])

                    MA = "state"
                    MF = ""
                    MF = GetSystem(MA, MF, Ar_REF_Stardata(I))
                    SSdata(N, 10) = UCase(MF)

                    MA = "security"
                    MG = ""
                    MG = GetSystem(MA, MG, Ar_REF_Stardata(I))
                    SSdata(N, 12) = UCase(MG)

                    MA = "economy"
                    M13 = ""
                    M13 = GetSystem(MA, M13, Ar_REF_Stardata(I))
                    SSdata(N, 13) = UCase(M13)

                    MA = "power"
                    MP = ""
                    MP = UCase(GetSystem(MA, MP, Ar_REF_Stardata(I)))

                    'Lets lookup the power and get the ID
                    If Not MP = "" Then
                        For UP = 1 To AzPowers
                            If MP = UCase(Ar_DBPowers(UP, 2)) Then
                                SSdata(N, 17) = Ar_DBPowers(UP, 1)
                                Exit For
                            End If
                        Next
                    Else
                        SSdata(N, 17) = 0
                    End If

                    For C = 9 To UBound(Ar_DBStars, 2)
                        Ar_DBStars(I + 1, C) = SSdata(N, C)
                    Next

                End If
            End If

            D = Now
            TN = D.Subtract(P)
            Threading.Interlocked.Add(ProcTicks, TN.Ticks)
            Threading.Interlocked.Increment(AzProcessed)

            If AbortUpdate = True Then Exit For

        Next

        PP_Systems_BlockReady(N) = True

    End Sub
    ''' <summary>
    ''' Same steps as C32_Stars_Block28, for block 30. When UsedCPUCores is 30, this block runs to
    ''' the end of Ar_REF_Stardata.
    ''' </summary>
    Public Sub C32_Stars_Block30()

        'Create data for system updates to sqlite.
        Dim S As Integer
        Dim X As Integer
        Dim P As Date
        Dim D As Date
        Dim TN As System.TimeSpan
        Dim I As Integer
        Dim MA As String
        Dim MB As String
        Dim MC As String
        Dim MD As String
        Dim [ME] As String
        Dim MF As String
        Dim MG As String
        Dim M13 As String
        Dim MP As String
        Dim n As Integer

        'Create system data for updates.
        N = 30

        'Say to update
        PP_Systems_BlockReady(N) = False

        'Which block are we on
        'Based on number of system parallel cores defined.
        'BR = Master block counter based on available cores.
        'N = Block number
        If UsedCPUCores = N Then
            S = UBound(Ar_REF_Stardata)
        Else
            S = (BR * N) - 1
        End If
        X = BR * (N - 1)
        For I = X To S

            P = DateAndTime.Now

            If Launch.Ar_DBStars(I + 1, 18) > 0 Then

                'JavaScript date for EDDB.io
                MA = """date"
                Dim TS As Integer = 0
                TS = GetSystem(MA, TS, Ar_REF_Stardata(I))

                If Launch.Ar_DBStars(I + 1, 16) < TS Then

                    'Select every column
                    For C = 1 To UBound(Ar_DBStars, 2)
                        SSdata(N, C) = Launch.Ar_DBStars(I + 1, C)
                    Next

                    DoUpdate = True
                    'For updating EDSM in the future
                    SSUpdate(I + 1) = True

                    SSdata(N, 16) = TS

                    MA = "population"
                    MB = ""
                    MB = GetSystem(MA, MB, Ar_REF_Stardata(I))
                    'Save it to SQLite
                    SSdata(N, 15) = MB

                    MA = "government"
                    MC = ""
                    MC = GetSystem(MA, MC, Ar_REF_Stardata(I))
                    SSdata(N, 11) = UCase(MC)

                    MA = "allegiance"
                    MD = ""
                    MD = GetSystem(MA, MD, Ar_REF_Stardata(I))
                    SSdata(N, 14) = UCase(MD)

                    MA = "controllingFaction"
                    [ME] = ""
                    [ME] = GetSystem(MA, [ME], Ar_REF_Stardata(I))
                    SSdata(N, 9) = UCase([ME])

                    MA = "state"
                    MF = ""
                    MF = GetSystem(MA, MF, Ar_REF_Stardata(I))
                    SSdata(N, 10) = UCase(MF)

                    MA = "security"
                    MG = ""
                    MG = GetSystem(MA, MG, Ar_REF_Stardata(I))
                    SSdata(N, 12) = UCase(MG)

                    MA = "economy"
                    M13 = ""
                    M13 = GetSystem(MA, M13, Ar_REF_Stardata(I))
                    SSdata(N, 13) = UCase(M13)

                    MA = "power"
                    MP = ""
                    MP = UCase(GetSystem(MA, MP, Ar_REF_Stardata(I)))

                    'Lets lookup the power and get the ID
                    If Not MP = "" Then
                        For UP = 1 To AzPowers
                            If MP = UCase(Ar_DBPowers(UP, 2)) Then
                                SSdata(N, 17) = Ar_DBPowers(UP, 1)
                                Exit For
                            End If
                        Next
                    Else
                        SSdata(N, 17) = 0
                    End If

                    For C = 9 To UBound(Ar_DBStars, 2)
                        Ar_DBStars(I + 1, C) = SSdata(N, C)
                    Next

                End If
            End If

            D = Now
            TN = D.Subtract(P)
            Threading.Interlocked.Add(ProcTicks, TN.Ticks)
            Threading.Interlocked.Increment(AzProcessed)

            If AbortUpdate = True Then Exit For

        Next

        PP_Systems_BlockReady(N) = True

    End Sub

End Module
