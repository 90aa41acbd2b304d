' Refreshes one slice of the station market table: the rows that fall in the index range for CPUID
' 16. For each row, the station's raw text in StationStr has its updated_at value compared with
' column 34 of Ar_DBRegMarkets. A newer row, or any row when RenewData is set, is copied into this
' core's own row of Mdata, has its fields re-parsed from the text, and is copied back. Per-core
' scratch data and Interlocked counters let the routine run beside other blocks.
' PP_Station_BlockReady(16) goes False on entry and True on exit, so a caller can wait for the
' block to finish.
Partial Module MD_Parallel


    Public Sub C32_Station_Block16()
        Dim CPUID As Integer
        CPUID = 16
        ' Cleared first so a waiter sees this block as busy until the last line sets it True,
        ' which also happens after an abort.
        PP_Station_BlockReady(CPUID) = False
        Dim BlockEnd As Integer
        ' Example: with BR = 100 this block covers rows 1501 to 1600. When UsedCPUCores is 16,
        ' this is the last block and runs to AzArr, so rows beyond BR * 16 are still handled.
        If UsedCPUCores = CPUID Then
            BlockEnd = AzArr
        Else
            BlockEnd = BR * CPUID
        End If
        ' Ar_DBRegMarkets rows are 1-based, while StationStr is read at i - 1, so it is 0-based.
        For i = BR * (CPUID - 1) + 1 To BlockEnd
            Dim QueryStart As DateTime = Now
            Dim StationARR As String = StationStr(i - 1)
            Dim sTime As TimeSpan

            ' A missing station string skips all parsing, but the record is still timed and
            ' counted below.
            If Not IsNothing(StationARR) Then
                NoUpdate(CPUID) = False
                Dim IST As Integer
                IST = Ar_DBRegMarkets(i, 34)
                Dim Timestring = "updated_at"
                Dim Timenum As Integer = 0
                Timenum = GetSystem(Timestring, Timenum, StationARR, "")

                ' A stored time at column 34 that is not older than the text's updated_at means
                ' nothing changed, and RenewData forces a re-parse anyway. Otherwise the new time
                ' is stored first, so it is copied out to Mdata and back with the row.
                If IST >= Timenum And Not RenewData Then
                    NoUpdate(CPUID) = True
                Else

                    Ar_DBRegMarkets(i, 34) = Timenum
                End If

                If NoUpdate(CPUID) = False Then
                    ' Work happens on this core's own Mdata row, so fields not re-parsed below
                    ' keep their current values when the row is written back.
                    For u = 1 To UBound(Ar_DBRegMarkets, 2)
                        Mdata(CPUID, u) = Ar_DBRegMarkets(i, u)
                    Next
                    ' DoUpdate is shared, but it is only ever set to True here, so concurrent
                    ' writers agree.
                    DoUpdate = True

                    Dim Teststr = "government" & Chr(34)
                    Dim OriginalString As String = ""
                    OriginalString = GetSystem(Teststr, OriginalString, StationARR, "")
                    Mdata(CPUID, 28) = OriginalString

                    Dim Teststr2 = "allegiance"
                    Dim OriginalString2 As Integer = 0

                    OriginalString2 = GetSystem(Teststr2, OriginalString2, StationARR, "")
                    Mdata(CPUID, 6) = OriginalString2


                    If Mdata(CPUID, 12) = 0 Then ' Do not overwrite existing Type
                        Teststr2 = "type"
                        OriginalString2 = 0

                        OriginalString2 = GetSystem(Teststr2, OriginalString2, StationARR, "")
                        Mdata(CPUID, 12) = OriginalString2
                    End If

                    Teststr2 = "has_blackmarket"
                    Dim OriginalString3 As Boolean = False

                    ' The flag text has its quotes stripped and is converted to Boolean on
                    ' assignment, then stored as 1 or 0. Text that is not a Boolean literal raises
                    ' a cast error.
                    OriginalString3 = Replace(GetSystem(Teststr2, OriginalString3, StationARR, ""), Chr(34), "")
                    If OriginalString3 = True Then
                        Mdata(CPUID, 18) = 1
                    Else
                        Mdata(CPUID, 18) = 0
                    End If

                    Teststr2 = "has_refuel"
                    Dim OriginalString4 As Boolean = False

                    OriginalString4 = Replace(GetSystem(Teststr2, OriginalString4, StationARR, ""), Chr(34), "")
                    If OriginalString4 = True Then
                        Mdata(CPUID, 13) = 1
                    Else
                        Mdata(CPUID, 13) = 0
                    End If

                    Teststr2 = "has_rearm"
                    Dim OriginalString5 As Boolean = False

                    OriginalString5 = Replace(GetSystem(Teststr2, OriginalString5, StationARR, ""), Chr(34), "")
                    If OriginalString5 = True Then
                        Mdata(CPUID, 15) = 1
                    Else
                        Mdata(CPUID, 15) = 0
                    End If

                    Teststr2 = "has_repair"
                    Dim OriginalString6 As Boolean = False

                    OriginalString6 = Replace(GetSystem(Teststr2, OriginalString6, StationARR, ""), Chr(34), "")
                    If OriginalString6 = True Then
                        Mdata(CPUID, 14) = 1
                    Else
                        Mdata(CPUID, 14) = 0
                    End If

                    Teststr2 = "has_material_trader"
                    Dim OriginalString7A As Boolean = False

                    OriginalString7A = Replace(GetSystem(Teststr2, OriginalString7A, StationARR, ""), Chr(34), "")
                    If OriginalString7A = True Then
                        Mdata(CPUID, 36) = 1
                    Else
                        Mdata(CPUID, 36) = 0
                    End If

                    Teststr2 = "has_technology_broker"
                    Dim OriginalString7B As Boolean = False

                    OriginalString7B = Replace(GetSystem(Teststr2, OriginalString7B, StationARR, ""), Chr(34), "")
                    If OriginalString7B = True Then
                        Mdata(CPUID, 35) = 1
                    Else
                        Mdata(CPUID, 35) = 0
                    End If

                    Teststr2 = "has_interstellar_factors"
                    Dim OriginalString7 As Boolean = False

                    OriginalString7 = Replace(GetSystem(Teststr2, OriginalString7, StationARR, ""), Chr(34), "")
                    If OriginalString7 = True Then
                        Mdata(CPUID, 31) = 1
                    Else
                        Mdata(CPUID, 31) = 0
                    End If


                    Teststr2 = "has_outfitting"

                    Dim OriginalString8 As Boolean = False
                    Dim Teststr8 As String
                    Teststr8 = "selling_modules"
                    Dim StartPos8 As Integer
                    Dim EndPos8 As Integer
                    Dim Result8 As String
                    OriginalString8 = Replace(GetSystem(Teststr2, OriginalString8, StationARR, ""), Chr(34), "")

                    If OriginalString8 = True Then
                        Mdata(CPUID, 16) = 1

                        ' The offset of 3 skips the closing quote, colon and opening bracket after
                        ' the key, assuming there are no spaces. Example: a key at 100 puts
                        ' StartPos8 at 118; a ']' fifth in the rest gives EndPos8 = 123 and a
                        ' 4-character Result8 covering 118 to 121.
                        StartPos8 = InStr(StationARR, Teststr8) + Len(Teststr8) + 3
                        EndPos8 = InStr(Mid(StationARR, StartPos8), "]") + StartPos8
                        Result8 = Mid(StationARR, StartPos8, EndPos8 - StartPos8 - 1)
                        ' An outfitting flag with an empty module list is recorded as no
                        ' outfitting.
                        If Result8 = "" Then
                            Mdata(CPUID, 16) = 0
                            Mdata(CPUID, 39) = ""
                        Else
                            Mdata(CPUID, 16) = 1
                            Mdata(CPUID, 39) = Result8
                        End If
                    Else
                        Mdata(CPUID, 16) = 0
                        Mdata(CPUID, 39) = ""
                    End If


                    Teststr2 = "has_shipyard"

                    Dim OriginalString9 As Boolean = False
                    Dim Teststr9 As String
                    Teststr9 = "selling_ships"

                    Dim Result9 As Long = 0

                    OriginalString9 = Replace(GetSystem(Teststr2, OriginalString9, StationARR, ""), Chr(34), "")

                    If OriginalString9 = True Then
                        Mdata(CPUID, 17) = 1

                        ' Column 21 takes whatever GetSystem returns for selling_ships, as a Long.
                        ' Without a shipyard, both columns are zeroed.
                        Result9 = GetSystem(Teststr9, Result9, StationARR, "")
                        Mdata(CPUID, 21) = Result9
                    Else

                        Mdata(CPUID, 17) = 0
                        Mdata(CPUID, 21) = 0

                    End If


                    Dim teststr3 As String = ""
                    teststr3 = "economies"
                    ' Uses the same offset scheme, but endpos3 lands on the ']' itself, so the
                    ' length excludes it. Only the first two entries are kept, as integers in
                    ' columns 7 and 8, and an empty or one-entry list fills the gaps with 0.
                    ' Example: [3,7,2] gives 3 and 7. Entries must be numeric text, or CInt raises
                    ' an error.
                    Dim startpos3 As Integer = InStr(StationARR, teststr3) + Len(teststr3) + 3
                    Dim endpos3 As Integer = InStr(Mid(StationARR, startpos3), "]") - 1 + startpos3
                    Dim analzestr As String = Replace(Mid(StationARR, startpos3, (endpos3 - startpos3)), Chr(34), "")
                    Dim splitresult As String()
                    Dim val1 As String
                    Dim val2 As String
                    If Not IsNothing(analzestr) Then
                        splitresult = analzestr.Split(",")
                        If splitresult(0) = "" Then
                            val1 = "0"
                            val2 = "0"
                        Else
                            val1 = splitresult(0)
                            If splitresult.Length > 1 Then val2 = splitresult(1) Else val2 = "0"
                        End If
                    Else
                        val1 = "0"
                        val2 = "0"
                    End If
                    Mdata(CPUID, 7) = CInt(val1)
                    Mdata(CPUID, 8) = CInt(val2)

                    Dim teststr4 As String = "controllingFaction"
                    Dim originalstr4 As String = ""
                    Dim teststr5 As String = "states"
                    Dim originalstr5 As String = ""
                    originalstr4 = GetSystem(teststr4, originalstr4, StationARR, "")
                    ' Faction states are read only when a controlling faction is present, and are
                    ' upper-cased. Otherwise both columns are cleared so old values do not linger.
                    If originalstr4 <> "" Then
                        Mdata(CPUID, 26) = originalstr4
                        originalstr5 = UCase(GetSystem(teststr5, originalstr5, StationARR, ""))
                        Mdata(CPUID, 27) = originalstr5
                    Else
                        Mdata(CPUID, 26) = ""
                        Mdata(CPUID, 27) = ""
                    End If

                    Dim CommodArray As Object = 0
                    ' Builds a bit mask: each player ship whose columns 4 and 5 match this
                    ' market's columns 4 and 2 sets bit 2 ^ (ship column 2). Example: ships with 3
                    ' and 5 there give 8 Or 32 = 40. CLng lets bits above 31 fit.
                    For j = 1 To AzPlayerShips
                        If Ar_PlayerShips(j, 4) = Ar_DBRegMarkets(i, 4) And Ar_PlayerShips(j, 5) = Ar_DBRegMarkets(i, 2) Then
                            CommodArray = CommodArray Or CLng(2 ^ (Ar_PlayerShips(j, 2)))
                        End If
                    Next


                    Mdata(CPUID, 19) = CommodArray

                    ' The first rare whose column 8 equals market column 38 supplies column 20.
                    ' With no match, the copied value stays.
                    For z = 1 To AzRares
                        If Ar_DBRares(z, 8) = Ar_DBRegMarkets(i, 38) Then
                            Mdata(CPUID, 20) = Ar_DBRares(z, 1)
                            Exit For
                        End If
                    Next

                    Dim teststr10 As String
                    teststr10 = "prohibitedCommodities"
                    Dim startpos10 As Integer
                    Dim endpos10 As Integer
                    Dim c10 As String

                    Dim ResCom10 As String = ""

                    startpos10 = InStr(StationARR, teststr10) + Len(teststr10) + 3
                    endpos10 = InStr(Mid(StationARR, startpos10), "]") - 1 + startpos10

                    ' Only a non-empty list between the brackets is stored, with quotes removed so
                    ' the commas remain as separators. An empty list stores an empty string.
                    If endpos10 > startpos10 Then
                        c10 = Replace(Mid(StationARR, startpos10, (endpos10 - startpos10)), Chr(34), "")
                        Mdata(CPUID, 37) = c10
                    Else
                        Mdata(CPUID, 37) = ResCom10
                    End If

                    Mdata(CPUID, 34) = Ar_DBRegMarkets(i, 34)

                    ' Writes the whole scratch row back. This block writes only rows in its own
                    ' index range, so each row is written from one place.
                    For u = 1 To UBound(Ar_DBRegMarkets, 2)
                        Ar_DBRegMarkets(i, u) = Mdata(CPUID, u)
                    Next

                End If
            End If


            ' Checked after each record. An abort leaves the current record untimed and uncounted,
            ' and the ready flag below is still set.
            If AbortUpdate = True Then Exit For
            Dim QueryEnd As DateTime = Now
            sTime = QueryEnd.Subtract(QueryStart)
            ' Interlocked because ProcTicks and AzProcessed are shared totals that may be updated
            ' from other threads.
            Threading.Interlocked.Add(ProcTicks, sTime.Ticks)
            Threading.Interlocked.Increment(AzProcessed)
        Next
        PP_Station_BlockReady(CPUID) = True
    End Sub

End Module
