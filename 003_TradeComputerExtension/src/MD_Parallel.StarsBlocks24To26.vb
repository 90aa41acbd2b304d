' Refreshes stored star-system rows in parallel, with each sub here handling one fixed block of
' indexes into Ar_REF_Stardata and the matching Ar_DBStars row one position higher. For each row
' whose column 18 is positive, the sub fetches a date value through GetSystem. When that value is
' newer than column 16, or RenewData is set, the sub rebuilds columns 9 to 17 from further
' GetSystem lookups. Each block stages its work in its own SSdata row, so blocks running at the
' same time never share scratch space. A block clears its PP_Stars_BlockReady flag on entry and
' sets it on exit, adds timing and counts to shared totals with interlocked calls, and stops early
' when AbortUpdate is raised.
Partial Module MD_Parallel
    Public Sub C32_Stars_Block24()
        Dim Zaehler, TR, TZ, Zaehler2 As Integer
        Dim TA, TJ As Date
        Dim TS, TS1 As TimeSpan
        Dim sysad As String
        Dim TESysAddr As Integer

        Dim pp_Block As Integer = 24

        ' Cleared first so anything polling PP_Stars_BlockReady sees this block as busy until the
        ' loop below has finished or been aborted.
        PP_Stars_BlockReady(pp_Block) = False

        ' The block numbered UsedCPUCores runs to the last index of Ar_REF_Stardata, so the rows
        ' left over after the even split are not lost. With BR = 1000, block 24 otherwise covers
        ' indexes 23000 to 23999.
        If UsedCPUCores = pp_Block Then
            TR = UBound(Ar_REF_Stardata)
        Else
            TR = BR * pp_Block - 1
        End If

        ' Zaehler2 indexes Ar_REF_Stardata, while the Ar_DBStars row is addressed as Zaehler2 + 1,
        ' so index 23000 here updates Ar_DBStars row 23001.
        For Zaehler2 = BR * (pp_Block - 1) To TR

            TA = Now
            ' Rows with column 18 at zero or below are skipped without any GetSystem call, but
            ' they are still timed and counted in AzProcessed.
            If Ar_DBStars(Zaehler2 + 1, 18) > 0 Then
                TESysAddr = 0
                TESysAddr = CInt(GetSystem("""date", TESysAddr, Ar_REF_Stardata(Zaehler2), ""))
                ' A row is rebuilt only if the fetched value is larger than the stored column 16,
                ' or if RenewData forces every eligible row. Stored 100 and fetched 120 rebuilds
                ' the row; stored 120 and fetched 120 does not.
                If Ar_DBStars(Zaehler2 + 1, 16) < TESysAddr Or RenewData = True Then
                    ' The whole row is copied first so that columns the lookups below leave unset
                    ' keep their stored values.
                    For Zaehler = 1 To UBound(Ar_DBStars, 2)
                        SSdata(pp_Block, Zaehler) = Ar_DBStars(Zaehler2 + 1, Zaehler)
                    Next
                    ' DoUpdate is only ever set to True here, so blocks writing it at the same
                    ' time cannot undo each other; SSUpdate marks the individual row.
                    DoUpdate = True
                    SSUpdate(Zaehler2 + 1) = True
                    SSdata(pp_Block, 16) = TESysAddr
                    sysad = ""
                    ' Population is stored exactly as returned, while the text fields below are
                    ' all upper-cased.
                    sysad = GetSystem("population", sysad, Ar_REF_Stardata(Zaehler2), "")
                    SSdata(pp_Block, 15) = sysad
                    sysad = ""
                    sysad = GetSystem("government", sysad, Ar_REF_Stardata(Zaehler2), "")
                    SSdata(pp_Block, 11) = UCase(sysad)
                    sysad = ""
                    sysad = GetSystem("allegiance", sysad, Ar_REF_Stardata(Zaehler2), "")
                    SSdata(pp_Block, 14) = UCase(sysad)
                    sysad = ""
                    sysad = GetSystem("controllingFaction", sysad, Ar_REF_Stardata(Zaehler2), "")
                    SSdata(pp_Block, 9) = UCase(sysad)
                    sysad = ""
                    sysad = GetSystem("state", sysad, Ar_REF_Stardata(Zaehler2), "")
                    SSdata(pp_Block, 10) = UCase(sysad)
                    sysad = ""
                    sysad = GetSystem("security", sysad, Ar_REF_Stardata(Zaehler2), "")
                    SSdata(pp_Block, 12) = UCase(sysad)
                    sysad = ""
                    sysad = GetSystem("economy", sysad, Ar_REF_Stardata(Zaehler2), "")
                    SSdata(pp_Block, 13) = UCase(sysad)
                    sysad = ""
                    ' The power name and Ar_Powers column 2 are both upper-cased, so the match
                    ' ignores case. The column 1 value of the first matching entry becomes the
                    ' stored power id; if no entry matches, column 17 keeps the copied value.
                    sysad = UCase(GetSystem("power", sysad, Ar_REF_Stardata(Zaehler2), ""))
                    If sysad <> "" Then
                        For Zaehler = 1 To AzPowers
                            If sysad = UCase(Ar_Powers(Zaehler, 2)) Then
                                SSdata(pp_Block, 17) = Ar_Powers(Zaehler, 1)
                                Exit For
                            End If
                        Next
                    Else
                        ' An empty power name sets column 17 to 0, unlike an unmatched non-empty
                        ' name.
                        SSdata(pp_Block, 17) = 0
                    End If
                    ' Only columns 9 onward are written back, so columns 1 to 8 of Ar_DBStars are
                    ' never changed here.
                    For Zaehler = 9 To UBound(Ar_DBStars, 2)
                        Ar_DBStars(Zaehler2 + 1, Zaehler) = SSdata(pp_Block, Zaehler)
                    Next

                End If
            End If
            TJ = Now
            TS1 = TJ.Subtract(TA)

            ' Interlocked calls keep the shared totals correct while several block subs add to
            ' them at once.
            Threading.Interlocked.Add(ProcTicks, TS1.Ticks)
            Threading.Interlocked.Increment(AzProcessed)

            ' AbortUpdate is checked only after the row has been written back and counted, so a
            ' stop never leaves a row half copied.
            If AbortUpdate Then
                Exit For
            End If
        Next

        ' Also reached after an abort, so whatever waits on this flag is released either way.
        PP_Stars_BlockReady(pp_Block) = True

    End Sub

    Public Sub C32_Stars_Block25()
        Dim Zaehler, TR, TZ, Zaehler2 As Integer
        Dim TA, TJ As Date
        Dim TS, TS1 As TimeSpan
        Dim sysad As String
        Dim TESysAddr As Integer

        Dim pp_Block As Integer = 25

        PP_Stars_BlockReady(pp_Block) = False

        ' With BR = 1000, block 25 covers indexes 24000 to 24999 unless UsedCPUCores is 25. In
        ' that case it runs on to UBound(Ar_REF_Stardata) and takes the remainder.
        If UsedCPUCores = pp_Block Then
            TR = UBound(Ar_REF_Stardata)
        Else
            TR = BR * pp_Block - 1
        End If

        For Zaehler2 = BR * (pp_Block - 1) To TR

            TA = Now
            If Ar_DBStars(Zaehler2 + 1, 18) > 0 Then
                TESysAddr = 0
                ' CInt raises an exception if the returned value cannot be converted to Integer,
                ' which ends this block's loop.
                TESysAddr = CInt(GetSystem("""date", TESysAddr, Ar_REF_Stardata(Zaehler2), ""))
                If Ar_DBStars(Zaehler2 + 1, 16) < TESysAddr Or RenewData = True Then
                    For Zaehler = 1 To UBound(Ar_DBStars, 2)
                        SSdata(pp_Block, Zaehler) = Ar_DBStars(Zaehler2 + 1, Zaehler)
                    Next
                    DoUpdate = True
                    ' SSUpdate is indexed like Ar_DBStars, one above the reference index.
                    SSUpdate(Zaehler2 + 1) = True
                    SSdata(pp_Block, 16) = TESysAddr
                    sysad = ""
                    sysad = GetSystem("population", sysad, Ar_REF_Stardata(Zaehler2), "")
                    SSdata(pp_Block, 15) = sysad
                    sysad = ""
                    sysad = GetSystem("government", sysad, Ar_REF_Stardata(Zaehler2), "")
                    SSdata(pp_Block, 11) = UCase(sysad)
                    sysad = ""
                    sysad = GetSystem("allegiance", sysad, Ar_REF_Stardata(Zaehler2), "")
                    SSdata(pp_Block, 14) = UCase(sysad)
                    sysad = ""
                    sysad = GetSystem("controllingFaction", sysad, Ar_REF_Stardata(Zaehler2), "")
                    SSdata(pp_Block, 9) = UCase(sysad)
                    sysad = ""
                    sysad = GetSystem("state", sysad, Ar_REF_Stardata(Zaehler2), "")
                    SSdata(pp_Block, 10) = UCase(sysad)
                    sysad = ""
                    sysad = GetSystem("security", sysad, Ar_REF_Stardata(Zaehler2), "")
                    SSdata(pp_Block, 12) = UCase(sysad)
                    sysad = ""
                    sysad = GetSystem("economy", sysad, Ar_REF_Stardata(Zaehler2), "")
                    SSdata(pp_Block, 13) = UCase(sysad)
                    sysad = ""
                    sysad = UCase(GetSystem("power", sysad, Ar_REF_Stardata(Zaehler2), ""))
                    If sysad <> "" Then
                        For Zaehler = 1 To AzPowers
                            If sysad = UCase(Ar_Powers(Zaehler, 2)) Then
                                ' Exit For stops at the first match, so duplicate names in
                                ' Ar_Powers resolve to the earliest entry.
                                SSdata(pp_Block, 17) = Ar_Powers(Zaehler, 1)
                                Exit For
                            End If
                        Next
                    Else
                        SSdata(pp_Block, 17) = 0
                    End If
                    ' Column 16 is included in this copy, so the new value becomes the baseline
                    ' for the next comparison.
                    For Zaehler = 9 To UBound(Ar_DBStars, 2)
                        Ar_DBStars(Zaehler2 + 1, Zaehler) = SSdata(pp_Block, Zaehler)
                    Next

                End If
            End If
            TJ = Now
            TS1 = TJ.Subtract(TA)

            ' ProcTicks holds the summed per-row time of all blocks in 100-nanosecond ticks, and
            ' AzProcessed counts every visited row, updated or not.
            Threading.Interlocked.Add(ProcTicks, TS1.Ticks)
            Threading.Interlocked.Increment(AzProcessed)

            If AbortUpdate Then
                Exit For
            End If
        Next

        PP_Stars_BlockReady(pp_Block) = True

    End Sub

    ''' <summary>
    ''' Same steps as blocks 24 and 25, applied to block 26. With BR = 1000 it covers indexes 25000
    ''' to 25999, or up to UBound(Ar_REF_Stardata) when UsedCPUCores is 26.
    ''' </summary>
    Public Sub C32_Stars_Block26()
        Dim Zaehler, TR, TZ, Zaehler2 As Integer
        Dim TA, TJ As Date
        Dim TS, TS1 As TimeSpan
        Dim sysad As String
        Dim TESysAddr As Integer

        Dim pp_Block As Integer = 26

        PP_Stars_BlockReady(pp_Block) = False

        If UsedCPUCores = pp_Block Then
            TR = UBound(Ar_REF_Stardata)
        Else
            TR = BR * pp_Block - 1
        End If

        For Zaehler2 = BR * (pp_Block - 1) To TR

            TA = Now
            ' This gate reads only the stored row, so skipped rows cost no GetSystem call.
            If Ar_DBStars(Zaehler2 + 1, 18) > 0 Then
                TESysAddr = 0
                TESysAddr = CInt(GetSystem("""date", TESysAddr, Ar_REF_Stardata(Zaehler2), ""))
                ' RenewData is read on every row, so setting it during a run affects the rows not
                ' yet visited.
                If Ar_DBStars(Zaehler2 + 1, 16) < TESysAddr Or RenewData = True Then
                    For Zaehler = 1 To UBound(Ar_DBStars, 2)
                        SSdata(pp_Block, Zaehler) = Ar_DBStars(Zaehler2 + 1, Zaehler)
                    Next
                    DoUpdate = True
                    SSUpdate(Zaehler2 + 1) = True
                    SSdata(pp_Block, 16) = TESysAddr
                    sysad = ""
                    sysad = GetSystem("population", sysad, Ar_REF_Stardata(Zaehler2), "")
                    SSdata(pp_Block, 15) = sysad
                    sysad = ""
                    sysad = GetSystem("government", sysad, Ar_REF_Stardata(Zaehler2), "")
                    SSdata(pp_Block, 11) = UCase(sysad)
                    sysad = ""
                    sysad = GetSystem("allegiance", sysad, Ar_REF_Stardata(Zaehler2), "")
                    SSdata(pp_Block, 14) = UCase(sysad)
                    sysad = ""
                    ' The controlling faction lands in column 9, the first column the write-back
                    ' loop copies.
                    sysad = GetSystem("controllingFaction", sysad, Ar_REF_Stardata(Zaehler2), "")
                    SSdata(pp_Block, 9) = UCase(sysad)
                    sysad = ""
                    sysad = GetSystem("state", sysad, Ar_REF_Stardata(Zaehler2), "")
                    SSdata(pp_Block, 10) = UCase(sysad)
                    sysad = ""
                    sysad = GetSystem("security", sysad, Ar_REF_Stardata(Zaehler2), "")
                    SSdata(pp_Block, 12) = UCase(sysad)
                    sysad = ""
                    sysad = GetSystem("economy", sysad, Ar_REF_Stardata(Zaehler2), "")
                    SSdata(pp_Block, 13) = UCase(sysad)
                    sysad = ""
                    sysad = UCase(GetSystem("power", sysad, Ar_REF_Stardata(Zaehler2), ""))
                    If sysad <> "" Then
                        For Zaehler = 1 To AzPowers
                            If sysad = UCase(Ar_Powers(Zaehler, 2)) Then
                                SSdata(pp_Block, 17) = Ar_Powers(Zaehler, 1)
                                Exit For
                            End If
                        Next
                    Else
                        SSdata(pp_Block, 17) = 0
                    End If
                    ' The loop reads the upper bound of Ar_DBStars, so added columns are copied
                    ' back too, as long as SSdata is at least that wide.
                    For Zaehler = 9 To UBound(Ar_DBStars, 2)
                        Ar_DBStars(Zaehler2 + 1, Zaehler) = SSdata(pp_Block, Zaehler)
                    Next

                End If
            End If
            TJ = Now
            TS1 = TJ.Subtract(TA)

            Threading.Interlocked.Add(ProcTicks, TS1.Ticks)
            Threading.Interlocked.Increment(AzProcessed)

            If AbortUpdate Then
                Exit For
            End If
        Next

        ' The flag is set only after the last write-back, so a waiter seeing True can read the
        ' updated Ar_DBStars rows of this block.
        PP_Stars_BlockReady(pp_Block) = True

    End Sub


End Module
