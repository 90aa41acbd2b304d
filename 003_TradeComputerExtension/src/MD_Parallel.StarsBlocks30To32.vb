' Three workers, each with a different block number from 30 to 32, refresh a contiguous slice of
' the star-system table from the reference records so that the slices can run in parallel. Each
' worker clears its PP_Stars_BlockReady flag and walks its index range. For every active system
' whose reference date is newer than its Last_Processed value, or for every active system when
' RenewData is set, it stages the row in its own SSdata row, fills in the political fields and
' writes them back. All workers add to the shared counters ProcTicks and AzProcessed through
' Interlocked calls. AbortUpdate stops a worker early, and the ready flag is set again when the
' worker returns.
Partial Module MD_Parallel

    ''' <summary>
    ''' Refreshes block 30; the other two workers differ only in the value of BC, so any change here
    ''' must be copied to them.
    ''' </summary>
    Public Sub C32_Stars_Block30()

        Dim BC As Integer = 30
        ' Cleared first so that anything reading PP_Stars_BlockReady sees this block as busy until
        ' the loop below has finished or been aborted.
        PP_Stars_BlockReady(BC) = False

        Dim UBnd As Integer
        Dim LBnd As Integer

        Dim SD2 As Date
        Dim SD1 As Date
        Dim SDs As TimeSpan

        ' Only the block whose number equals UsedCPUCores runs to the end of Ar_REF_Stardata. That
        ' picks up the remainder left over by BR; every other block stops at BR * BC - 1.
        If UsedCPUCores = BC Then
            UBnd = UBound(Ar_REF_Stardata)
        Else
            UBnd = BR * BC - 1
        End If
        ' With BR = 1000, block 30 covers indexes 29000 to 29999.
        LBnd = BR * (BC - 1)

        ' Ar_REF_Stardata is indexed by u, while Ar_DBStars and SSUpdate use u + 1, so reference
        ' entry 0 maps to database row 1.
        For u = LBnd To UBnd   ' go through all systems of the database
            SD1 = Now()

            ' Only rows with a positive column 18 are refreshed; the other rows are skipped but
            ' are still timed and counted below.
            If Ar_DBStars(u + 1, 18) > 0 Then
                ' The search key is a double quote followed by date; the result is held as an
                ' Integer and compared with column 16.
                Dim tt As String = Chr(34) & "date"  ' update only the records that are older
                Dim SDate As Integer = 0
                SDate = GetSystem(tt, SDate, Ar_REF_Stardata(u), "")

                ' Because of the Or, RenewData forces a refresh even when the stored date is not
                ' older: stored 500 and reference 500 skips the row unless RenewData is True.
                If Ar_DBStars(u + 1, 16) < SDate Or RenewData Then ' Last_Processed < SDate
                    Dim tmpPopulation As String
                    Dim tmpGovernment As String
                    Dim tmpAllegiance As String
                    Dim tmpControlling As String
                    Dim tmpState As String
                    Dim tmpSecurity As String
                    Dim tmpEconomy As String
                    Dim tmpPower As String

                    ' The whole row is staged in this block's own SSdata row BC, so the parallel
                    ' workers never share a scratch row.
                    For z = 1 To UBound(Ar_DBStars, 2) ' fill it up with the existing data
                        SSdata(BC, z) = Ar_DBStars(u + 1, z)
                    Next

                    DoUpdate = True
                    ' SSUpdate marks this row as changed, and DoUpdate is only ever set to True in
                    ' this method.
                    SSUpdate(u + 1) = True
                    SSdata(BC, 16) = SDate  'Last_Processed

                    Dim td As String = "population"
                    tmpPopulation = ""
                    ' Population is stored as returned, unlike the text fields below, which are
                    ' uppercased.
                    tmpPopulation = GetSystem(td, tmpPopulation, Ar_REF_Stardata(u), "")
                    SSdata(BC, 15) = tmpPopulation

                    td = "government"
                    tmpGovernment = ""
                    tmpGovernment = GetSystem(td, tmpGovernment, Ar_REF_Stardata(u), "")
                    SSdata(BC, 11) = UCase(tmpGovernment)

                    td = "allegiance"
                    tmpAllegiance = ""
                    tmpAllegiance = GetSystem(td, tmpAllegiance, Ar_REF_Stardata(u), "")
                    SSdata(BC, 14) = UCase(tmpAllegiance)

                    td = "controllingFaction"
                    tmpControlling = ""
                    tmpControlling = GetSystem(td, tmpControlling, Ar_REF_Stardata(u), "")
                    SSdata(BC, 9) = UCase(tmpControlling)

                    td = "state"
                    tmpState = ""
                    tmpState = GetSystem(td, tmpState, Ar_REF_Stardata(u), "")
                    SSdata(BC, 10) = UCase(tmpState)

                    td = "security"
                    tmpSecurity = ""
                    tmpSecurity = GetSystem(td, tmpSecurity, Ar_REF_Stardata(u), "")
                    SSdata(BC, 12) = UCase(tmpSecurity)

                    td = "economy"
                    tmpEconomy = ""
                    tmpEconomy = GetSystem(td, tmpEconomy, Ar_REF_Stardata(u), "")
                    SSdata(BC, 13) = UCase(tmpEconomy)

                    td = "power"
                    tmpPower = ""
                    tmpPower = UCase(GetSystem(td, tmpPower, Ar_REF_Stardata(u), ""))

                    ' Both names are uppercased, so the match ignores case; if no Ar_Powers entry
                    ' matches, column 17 keeps the value copied from the existing row.
                    If Not tmpPower = "" Then
                        For p = 1 To AzPowers
                            If tmpPower = UCase(Ar_Powers(p, 2)) Then
                                SSdata(BC, 17) = Ar_Powers(p, 1)
                                Exit For
                            End If
                        Next
                    Else
                        SSdata(BC, 17) = 0
                    End If


                    ' Only columns 9 onward are written back, so columns 1 to 8 of the database
                    ' row keep their values even though they were staged.
                    For w = 9 To UBound(Ar_DBStars, 2)
                        Ar_DBStars(u + 1, w) = SSdata(BC, w)
                    Next

                End If
            End If

            ' finish the calculations
            SD2 = Now()
            ' Elapsed time is measured for every visited index, including skipped rows, and added
            ' in ticks to the shared total.
            SDs = SD2.Subtract(SD1)
            Threading.Interlocked.Add(ProcTicks, SDs.Ticks)
            ' AzProcessed counts each visited index once, whether or not the row was refreshed.
            Threading.Interlocked.Increment(AzProcessed)

            ' The abort flag is checked only after the current row has been written back and
            ' counted, so that row is completed before the worker stops.
            If AbortUpdate Then Exit For

        Next

        ' Set even after an abort, so the flag means the worker has stopped, not that its whole
        ' range was processed.
        PP_Stars_BlockReady(BC) = True

    End Sub

    ''' <summary>
    ''' Same steps as block 30 with BC = 31; the range, the SSdata row and the ready flag all follow
    ''' from BC.
    ''' </summary>
    Public Sub C32_Stars_Block31()

        Dim BC As Integer = 31
        PP_Stars_BlockReady(BC) = False

        Dim UBnd As Integer
        Dim LBnd As Integer

        Dim SD2 As Date
        Dim SD1 As Date
        Dim SDs As TimeSpan

        ' Example: with UsedCPUCores = 31, BR = 1000 and UBound(Ar_REF_Stardata) = 30420, this
        ' block runs from 30000 to 30420; with UsedCPUCores = 32 it stops at 30999.
        If UsedCPUCores = BC Then
            UBnd = UBound(Ar_REF_Stardata)
        Else
            UBnd = BR * BC - 1
        End If
        ' With BR = 1000, block 31 covers indexes 30000 to 30999.
        LBnd = BR * (BC - 1)

        For u = LBnd To UBnd   ' go through all systems of the database
            SD1 = Now()

            ' Reading Ar_DBStars(u + 1, ...) requires Ar_DBStars to have at least UBnd + 1 rows.
            If Ar_DBStars(u + 1, 18) > 0 Then
                Dim tt As String = Chr(34) & "date"  ' update only the records that are older
                Dim SDate As Integer = 0
                SDate = GetSystem(tt, SDate, Ar_REF_Stardata(u), "")

                If Ar_DBStars(u + 1, 16) < SDate Or RenewData Then ' Last_Processed < SDate
                    Dim tmpPopulation As String
                    Dim tmpGovernment As String
                    Dim tmpAllegiance As String
                    Dim tmpControlling As String
                    Dim tmpState As String
                    Dim tmpSecurity As String
                    Dim tmpEconomy As String
                    Dim tmpPower As String

                    For z = 1 To UBound(Ar_DBStars, 2) ' fill it up with the existing data
                        SSdata(BC, z) = Ar_DBStars(u + 1, z)
                    Next

                    DoUpdate = True
                    SSUpdate(u + 1) = True
                    SSdata(BC, 16) = SDate  'Last_Processed

                    Dim td As String = "population"
                    tmpPopulation = ""
                    ' Each field is fetched from the same reference record with its own key, and
                    ' the fetched value replaces the staged one even when it is empty.
                    tmpPopulation = GetSystem(td, tmpPopulation, Ar_REF_Stardata(u), "")
                    SSdata(BC, 15) = tmpPopulation

                    td = "government"
                    tmpGovernment = ""
                    tmpGovernment = GetSystem(td, tmpGovernment, Ar_REF_Stardata(u), "")
                    SSdata(BC, 11) = UCase(tmpGovernment)

                    td = "allegiance"
                    tmpAllegiance = ""
                    tmpAllegiance = GetSystem(td, tmpAllegiance, Ar_REF_Stardata(u), "")
                    SSdata(BC, 14) = UCase(tmpAllegiance)

                    td = "controllingFaction"
                    tmpControlling = ""
                    tmpControlling = GetSystem(td, tmpControlling, Ar_REF_Stardata(u), "")
                    SSdata(BC, 9) = UCase(tmpControlling)

                    td = "state"
                    tmpState = ""
                    tmpState = GetSystem(td, tmpState, Ar_REF_Stardata(u), "")
                    SSdata(BC, 10) = UCase(tmpState)

                    td = "security"
                    tmpSecurity = ""
                    tmpSecurity = GetSystem(td, tmpSecurity, Ar_REF_Stardata(u), "")
                    SSdata(BC, 12) = UCase(tmpSecurity)

                    td = "economy"
                    tmpEconomy = ""
                    tmpEconomy = GetSystem(td, tmpEconomy, Ar_REF_Stardata(u), "")
                    SSdata(BC, 13) = UCase(tmpEconomy)

                    td = "power"
                    tmpPower = ""
                    tmpPower = UCase(GetSystem(td, tmpPower, Ar_REF_Stardata(u), ""))

                    If Not tmpPower = "" Then
                        ' Ar_Powers is searched from row 1 to AzPowers; column 2 holds the name
                        ' being compared and column 1 the value stored in column 17.
                        For p = 1 To AzPowers
                            If tmpPower = UCase(Ar_Powers(p, 2)) Then
                                SSdata(BC, 17) = Ar_Powers(p, 1)
                                Exit For
                            End If
                        Next
                    Else
                        SSdata(BC, 17) = 0
                    End If


                    For w = 9 To UBound(Ar_DBStars, 2)
                        Ar_DBStars(u + 1, w) = SSdata(BC, w)
                    Next

                End If
            End If

            ' finish the calculations
            SD2 = Now()
            SDs = SD2.Subtract(SD1)
            ' Interlocked is used because every block worker adds to ProcTicks and AzProcessed at
            ' the same time.
            Threading.Interlocked.Add(ProcTicks, SDs.Ticks)
            Threading.Interlocked.Increment(AzProcessed)

            If AbortUpdate Then Exit For

        Next

        PP_Stars_BlockReady(BC) = True

    End Sub

    ''' <summary>
    ''' Last of the three workers, with BC = 32; the per-row logic is the same as in block 30.
    ''' </summary>
    Public Sub C32_Stars_Block32()

        Dim BC As Integer = 32
        PP_Stars_BlockReady(BC) = False

        Dim UBnd As Integer
        Dim LBnd As Integer

        Dim SD2 As Date
        Dim SD1 As Date
        Dim SDs As TimeSpan

        ' When UsedCPUCores is 32, this final block takes the remainder: BR = 1000 and
        ' UBound(Ar_REF_Stardata) = 31500 give the range 31000 to 31500.
        If UsedCPUCores = BC Then
            UBnd = UBound(Ar_REF_Stardata)
        Else
            UBnd = BR * BC - 1
        End If
        ' With BR = 1000, block 32 covers indexes 31000 to 31999.
        LBnd = BR * (BC - 1)

        ' If UBnd is below LBnd, for example when UBound(Ar_REF_Stardata) is less than 31000 and
        ' UsedCPUCores is 32, the loop runs zero times and the block is marked ready at once.
        For u = LBnd To UBnd   ' go through all systems of the database
            SD1 = Now()

            If Ar_DBStars(u + 1, 18) > 0 Then
                Dim tt As String = Chr(34) & "date"  ' update only the records that are older
                Dim SDate As Integer = 0
                ' If SDate comes back as 0, the row is refreshed only when column 16 is below 0 or
                ' RenewData is set.
                SDate = GetSystem(tt, SDate, Ar_REF_Stardata(u), "")

                If Ar_DBStars(u + 1, 16) < SDate Or RenewData Then ' Last_Processed < SDate
                    Dim tmpPopulation As String
                    Dim tmpGovernment As String
                    Dim tmpAllegiance As String
                    Dim tmpControlling As String
                    Dim tmpState As String
                    Dim tmpSecurity As String
                    Dim tmpEconomy As String
                    Dim tmpPower As String

                    For z = 1 To UBound(Ar_DBStars, 2) ' fill it up with the existing data
                        SSdata(BC, z) = Ar_DBStars(u + 1, z)
                    Next

                    DoUpdate = True
                    SSUpdate(u + 1) = True
                    ' Column 16 takes the reference date, so a later run without RenewData skips
                    ' this row until the reference date rises.
                    SSdata(BC, 16) = SDate  'Last_Processed

                    Dim td As String = "population"
                    tmpPopulation = ""
                    tmpPopulation = GetSystem(td, tmpPopulation, Ar_REF_Stardata(u), "")
                    SSdata(BC, 15) = tmpPopulation

                    td = "government"
                    tmpGovernment = ""
                    tmpGovernment = GetSystem(td, tmpGovernment, Ar_REF_Stardata(u), "")
                    SSdata(BC, 11) = UCase(tmpGovernment)

                    td = "allegiance"
                    tmpAllegiance = ""
                    tmpAllegiance = GetSystem(td, tmpAllegiance, Ar_REF_Stardata(u), "")
                    SSdata(BC, 14) = UCase(tmpAllegiance)

                    td = "controllingFaction"
                    tmpControlling = ""
                    tmpControlling = GetSystem(td, tmpControlling, Ar_REF_Stardata(u), "")
                    SSdata(BC, 9) = UCase(tmpControlling)

                    td = "state"
                    tmpState = ""
                    tmpState = GetSystem(td, tmpState, Ar_REF_Stardata(u), "")
                    SSdata(BC, 10) = UCase(tmpState)

                    td = "security"
                    tmpSecurity = ""
                    tmpSecurity = GetSystem(td, tmpSecurity, Ar_REF_Stardata(u), "")
                    SSdata(BC, 12) = UCase(tmpSecurity)

                    td = "economy"
                    tmpEconomy = ""
                    tmpEconomy = GetSystem(td, tmpEconomy, Ar_REF_Stardata(u), "")
                    SSdata(BC, 13) = UCase(tmpEconomy)

                    td = "power"
                    tmpPower = ""
                    ' Unlike the other fields, power is uppercased before the empty check and the
                    ' lookup.
                    tmpPower = UCase(GetSystem(td, tmpPower, Ar_REF_Stardata(u), ""))

                    If Not tmpPower = "" Then
                        For p = 1 To AzPowers
                            If tmpPower = UCase(Ar_Powers(p, 2)) Then
                                SSdata(BC, 17) = Ar_Powers(p, 1)
                                Exit For
                            End If
                        Next
                    Else
                        SSdata(BC, 17) = 0
                    End If


                    For w = 9 To UBound(Ar_DBStars, 2)
                        Ar_DBStars(u + 1, w) = SSdata(BC, w)
                    Next

                End If
            End If

            ' finish the calculations
            SD2 = Now()
            SDs = SD2.Subtract(SD1)
            Threading.Interlocked.Add(ProcTicks, SDs.Ticks)
            Threading.Interlocked.Increment(AzProcessed)

            ' Checked once per index, so once AbortUpdate is set the worker finishes the current
            ' row and processes no further rows.
            If AbortUpdate Then Exit For

        Next

        PP_Stars_BlockReady(BC) = True

    End Sub

End Module
