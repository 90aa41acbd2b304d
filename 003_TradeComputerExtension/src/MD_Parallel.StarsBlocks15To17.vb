Partial Module MD_Parallel

    'Prepare for missing data by using default key value

    Public Sub C32_Stars_Block15()
        Dim BN As Integer = 15 ' Block Number
        ' The flag is cleared at the start and set at the very end, also after an abort, so
        ' anything waiting on it sees the block as done only once the loop has exited.
        PP_Stars_BlockReady(BN) = False
        Dim tmpA As Date 'for timing test
        Dim tmpE As Date 'for timing test
        Dim ZeitS As TimeSpan 'for timing test
        Dim UBstardata As Integer

        If UsedCPUCores = BN Then
            UBstardata = UBound(Ar_REF_Stardata)
        Else
            ' Block BN covers indices BR*(BN-1) to BR*BN-1, so with BR = 1000 block 15 runs from
            ' 14000 to 14999. The block numbered UsedCPUCores runs instead to the end of the
            ' reference data, which picks up the remainder after the last full block.
            UBstardata = BR * BN - 1
        End If

        For istar As Integer = BR * (BN - 1) To UBstardata
            'Do we need to process any data at all?
            '+++++++++++++++++++++++++++++++++++++++
            'increment index because first record is empty
            tmpA = Now 'timing
            ' Only rows with a positive column 18 are refreshed. The other rows are still timed
            ' and counted below.
            If Ar_DBStars(istar + 1, 18) > 0 Then
                Dim Nkey As String
                Dim DBdate As Integer = 0
                Nkey = """date" ' Database records are surrounded by double quotes - therefore unusual pattern
                DBdate = CInt(GetSystem(Nkey, DBdate, Ar_REF_Stardata(istar), ""))
                ' If the reference date comes back as 0, a stored date of 0 or more is not
                ' refreshed unless RenewData is set.
                If Ar_DBStars(istar + 1, 16) < DBdate Or RenewData Then
                    'copy r to w, then update from spansh
                    '++++++++++++++++++++++++++++++++++++
                    For i As Integer = 1 To UBound(Ar_DBStars, 2)
                        ' Each block works in its own SSdata row BN, so blocks running in parallel
                        ' never share a scratch row.
                        SSdata(BN, i) = Ar_DBStars(istar + 1, i)
                    Next i
                    ' Blocks only ever set this shared flag here, so it shows that at least one
                    ' record was changed.
                    DoUpdate = True
                    SSUpdate(istar + 1) = True
                    ' Column 16 takes the reference date, so the next run compares against the
                    ' newer value.
                    SSdata(BN, 16) = DBdate
                    Dim KeyString As String
                    Dim AktualString As String
                    KeyString = "population"
                    AktualString = ""
                    AktualString = GetSystem(KeyString, AktualString, Ar_REF_Stardata(istar), "")
                    SSdata(BN, 15) = AktualString 'Population 
                    KeyString = "government"
                    AktualString = ""
                    AktualString = GetSystem(KeyString, AktualString, Ar_REF_Stardata(istar), "")
                    ' Every text field except population is stored in upper case.
                    SSdata(BN, 11) = UCase(AktualString) 'Government 
                    KeyString = "allegiance"
                    AktualString = ""
                    AktualString = GetSystem(KeyString, AktualString, Ar_REF_Stardata(istar), "")
                    SSdata(BN, 14) = UCase(AktualString) 'Allegiance 
                    KeyString = "controllingFaction"
                    AktualString = ""
                    AktualString = GetSystem(KeyString, AktualString, Ar_REF_Stardata(istar), "")
                    SSdata(BN, 9) = UCase(AktualString) 'Faction 
                    KeyString = "state"
                    AktualString = ""
                    AktualString = GetSystem(KeyString, AktualString, Ar_REF_Stardata(istar), "")
                    SSdata(BN, 10) = UCase(AktualString) 'FactionState 
                    KeyString = "security"
                    AktualString = ""
                    AktualString = GetSystem(KeyString, AktualString, Ar_REF_Stardata(istar), "")
                    SSdata(BN, 12) = UCase(AktualString) 'Security 
                    KeyString = "economy"
                    AktualString = ""
                    AktualString = GetSystem(KeyString, AktualString, Ar_REF_Stardata(istar), "")
                    SSdata(BN, 13) = UCase(AktualString) 'Economy 
                    'Determine also the control power ID - which was in one case empty
                    KeyString = "power"
                    AktualString = ""
                    AktualString = UCase(GetSystem(KeyString, AktualString, Ar_REF_Stardata(istar), ""))
                    If AktualString <> "" Then
                        For iPower As Integer = 1 To AzPowers
                            ' Both sides are uppercased, so the name match ignores case.
                            If AktualString = UCase(Ar_Powers(iPower, 2)) Then
                                ' If a non-empty power name matches no entry in Ar_Powers, column
                                ' 17 keeps the ID copied from the stored row. Only an empty name
                                ' resets it to 0.
                                SSdata(BN, 17) = Ar_Powers(iPower, 1)
                                Exit For
                            End If
                        Next iPower
                    Else
                        SSdata(BN, 17) = 0
                    End If

                    ' Only columns 9 onward are written back, so this routine never changes
                    ' columns 1 to 8 of the stored row.
                    For iSSdata As Integer = 9 To UBound(Ar_DBStars, 2)
                        Ar_DBStars(istar + 1, iSSdata) = SSdata(BN, iSSdata)
                    Next iSSdata
                End If
            End If
            tmpE = Now 'timing
            ZeitS = tmpE.Subtract(tmpA) 'timing
            ' Elapsed time for every index, whether skipped or updated, is added to the shared
            ' ProcTicks total.
            Threading.Interlocked.Add(ProcTicks, ZeitS.Ticks) 'timing
            Threading.Interlocked.Increment(AzProcessed) 'count number of processed entries 
            ' The abort is checked only after the current record has been finished and timed.
            If AbortUpdate Then Exit For ' ExitBlock
        Next istar
        PP_Stars_BlockReady(BN) = True

    End Sub
    Public Sub C32_Stars_Block16()
        ' Same steps as block 15, applied to block 16's range. With BR = 1000 it runs from 15000
        ' to 15999, or to the end of the data when it is the last used block.
        Dim BN As Integer = 16 ' Block Number
        PP_Stars_BlockReady(BN) = False
        Dim tmpA As Date 'for timing test
        Dim tmpE As Date 'for timing test
        Dim ZeitS As TimeSpan 'for timing test
        Dim UBstardata As Integer

        If UsedCPUCores = BN Then
            UBstardata = UBound(Ar_REF_Stardata)
        Else
            UBstardata = BR * BN - 1
        End If

        For istar As Integer = BR * (BN - 1) To UBstardata
            'Do we need to process any data at all?
            '+++++++++++++++++++++++++++++++++++++++
            'increment index because first record is empty
            tmpA = Now 'timing
            If Ar_DBStars(istar + 1, 18) > 0 Then
                Dim Nkey As String
                Dim DBdate As Integer = 0
                Nkey = """date" ' Database records are surrounded by double quotes - therefore unusual pattern
                DBdate = CInt(GetSystem(Nkey, DBdate, Ar_REF_Stardata(istar), ""))
                If Ar_DBStars(istar + 1, 16) < DBdate Or RenewData Then
                    'copy r to w, then update from spansh
                    '++++++++++++++++++++++++++++++++++++
                    For i As Integer = 1 To UBound(Ar_DBStars, 2)
                        ' Row 16 of SSdata belongs to this block alone.
                        SSdata(BN, i) = Ar_DBStars(istar + 1, i)
                    Next i
                    DoUpdate = True
                    SSUpdate(istar + 1) = True
                    SSdata(BN, 16) = DBdate
                    Dim KeyString As String
                    Dim AktualString As String
                    KeyString = "population"
                    AktualString = ""
                    AktualString = GetSystem(KeyString, AktualString, Ar_REF_Stardata(istar), "")
                    SSdata(BN, 15) = AktualString 'Population 
                    KeyString = "government"
                    AktualString = ""
                    AktualString = GetSystem(KeyString, AktualString, Ar_REF_Stardata(istar), "")
                    SSdata(BN, 11) = UCase(AktualString) 'Government 
                    KeyString = "allegiance"
                    AktualString = ""
                    AktualString = GetSystem(KeyString, AktualString, Ar_REF_Stardata(istar), "")
                    SSdata(BN, 14) = UCase(AktualString) 'Allegiance 
                    KeyString = "controllingFaction"
                    AktualString = ""
                    AktualString = GetSystem(KeyString, AktualString, Ar_REF_Stardata(istar), "")
                    SSdata(BN, 9) = UCase(AktualString) 'Faction 
                    KeyString = "state"
                    AktualString = ""
                    AktualString = GetSystem(KeyString, AktualString, Ar_REF_Stardata(istar), "")
                    SSdata(BN, 10) = UCase(AktualString) 'FactionState 
                    KeyString = "security"
                    AktualString = ""
                    AktualString = GetSystem(KeyString, AktualString, Ar_REF_Stardata(istar), "")
                    SSdata(BN, 12) = UCase(AktualString) 'Security 
                    KeyString = "economy"
                    AktualString = ""
                    AktualString = GetSystem(KeyString, AktualString, Ar_REF_Stardata(istar), "")
                    SSdata(BN, 13) = UCase(AktualString) 'Economy 
                    'Determine also the control power ID - which was in one case empty
                    KeyString = "power"
                    AktualString = ""
                    AktualString = UCase(GetSystem(KeyString, AktualString, Ar_REF_Stardata(istar), ""))
                    If AktualString <> "" Then
                        For iPower As Integer = 1 To AzPowers
                            If AktualString = UCase(Ar_Powers(iPower, 2)) Then
                                ' An unmatched non-empty power name leaves the copied ID in column
                                ' 17 unchanged.
                                SSdata(BN, 17) = Ar_Powers(iPower, 1)
                                Exit For
                            End If
                        Next iPower
                    Else
                        SSdata(BN, 17) = 0
                    End If

                    For iSSdata As Integer = 9 To UBound(Ar_DBStars, 2)
                        Ar_DBStars(istar + 1, iSSdata) = SSdata(BN, iSSdata)
                    Next iSSdata
                End If
            End If
            tmpE = Now 'timing
            ZeitS = tmpE.Subtract(tmpA) 'timing
            Threading.Interlocked.Add(ProcTicks, ZeitS.Ticks) 'timing
            Threading.Interlocked.Increment(AzProcessed) 'count number of processed entries 
            If AbortUpdate Then Exit For ' ExitBlock
        Next istar
        ' Set even after an abort, once the loop has exited.
        PP_Stars_BlockReady(BN) = True

    End Sub
    Public Sub C32_Stars_Block17()
        ' Same steps as block 15, applied to block 17's range. With BR = 1000 it runs from 16000
        ' to 16999, or to the end of the data when it is the last used block.
        Dim BN As Integer = 17 ' Block Number
        PP_Stars_BlockReady(BN) = False
        Dim tmpA As Date 'for timing test
        Dim tmpE As Date 'for timing test
        Dim ZeitS As TimeSpan 'for timing test
        Dim UBstardata As Integer

        If UsedCPUCores = BN Then
            UBstardata = UBound(Ar_REF_Stardata)
        Else
            UBstardata = BR * BN - 1
        End If

        For istar As Integer = BR * (BN - 1) To UBstardata
            'Do we need to process any data at all?
            '+++++++++++++++++++++++++++++++++++++++
            'increment index because first record is empty
            tmpA = Now 'timing
            If Ar_DBStars(istar + 1, 18) > 0 Then
                Dim Nkey As String
                Dim DBdate As Integer = 0
                Nkey = """date" ' Database records are surrounded by double quotes - therefore unusual pattern
                DBdate = CInt(GetSystem(Nkey, DBdate, Ar_REF_Stardata(istar), ""))
                If Ar_DBStars(istar + 1, 16) < DBdate Or RenewData Then
                    'copy r to w, then update from spansh
                    '++++++++++++++++++++++++++++++++++++
                    For i As Integer = 1 To UBound(Ar_DBStars, 2)
                        ' Row 17 of SSdata belongs to this block alone.
                        SSdata(BN, i) = Ar_DBStars(istar + 1, i)
                    Next i
                    DoUpdate = True
                    SSUpdate(istar + 1) = True
                    SSdata(BN, 16) = DBdate
                    Dim KeyString As String
                    Dim AktualString As String
                    KeyString = "population"
                    AktualString = ""
                    AktualString = GetSystem(KeyString, AktualString, Ar_REF_Stardata(istar), "")
                    SSdata(BN, 15) = AktualString 'Population 
                    KeyString = "government"
                    AktualString = ""
                    AktualString = GetSystem(KeyString, AktualString, Ar_REF_Stardata(istar), "")
                    SSdata(BN, 11) = UCase(AktualString) 'Government 
                    KeyString = "allegiance"
                    AktualString = ""
                    AktualString = GetSystem(KeyString, AktualString, Ar_REF_Stardata(istar), "")
                    SSdata(BN, 14) = UCase(AktualString) 'Allegiance 
                    KeyString = "controllingFaction"
                    AktualString = ""
                    AktualString = GetSystem(KeyString, AktualString, Ar_REF_Stardata(istar), "")
                    SSdata(BN, 9) = UCase(AktualString) 'Faction 
                    KeyString = "state"
                    AktualString = ""
                    AktualString = GetSystem(KeyString, AktualString, Ar_REF_Stardata(istar), "")
                    SSdata(BN, 10) = UCase(AktualString) 'FactionState 
                    KeyString = "security"
                    AktualString = ""
                    AktualString = GetSystem(KeyString, AktualString, Ar_REF_Stardata(istar), "")
                    SSdata(BN, 12) = UCase(AktualString) 'Security 
                    KeyString = "economy"
                    AktualString = ""
                    AktualString = GetSystem(KeyString, AktualString, Ar_REF_Stardata(istar), "")
                    SSdata(BN, 13) = UCase(AktualString) 'Economy 
                    'Determine also the control power ID - which was in one case empty
                    KeyString = "power"
                    AktualString = ""
                    AktualString = UCase(GetSystem(KeyString, AktualString, Ar_REF_Stardata(istar), ""))
                    If AktualString <> "" Then
                        For iPower As Integer = 1 To AzPowers
                            If AktualString = UCase(Ar_Powers(iPower, 2)) Then
                                ' An unmatched non-empty power name leaves the copied ID in column
                                ' 17 unchanged.
                                SSdata(BN, 17) = Ar_Powers(iPower, 1)
                                Exit For
                            End If
                        Next iPower
                    Else
                        SSdata(BN, 17) = 0
                    End If

                    For iSSdata As Integer = 9 To UBound(Ar_DBStars, 2)
                        Ar_DBStars(istar + 1, iSSdata) = SSdata(BN, iSSdata)
                    Next iSSdata
                End If
            End If
            tmpE = Now 'timing
            ZeitS = tmpE.Subtract(tmpA) 'timing
            Threading.Interlocked.Add(ProcTicks, ZeitS.Ticks) 'timing
            Threading.Interlocked.Increment(AzProcessed) 'count number of processed entries 
            If AbortUpdate Then Exit For ' ExitBlock
        Next istar
        ' Set even after an abort, once the loop has exited.
        PP_Stars_BlockReady(BN) = True

    End Sub

End Module
