' Updates the ninth slice of the station table during a parallel relay run. For each row in its
' range it reads a station text record. When the record's updated_at is newer than the stored
' value, or RenewData is set, it copies the row into this block's Mdata row, overwrites columns
' with fields parsed from the text, and writes the row back. The last block, when UsedCPUCores
' equals 9, runs to AzArr. Elapsed ticks and processed counts go into totals shared with other
' blocks, and AbortUpdate ends the loop early.
Partial Module MD_Parallel
    Public Sub C32_Relay_Station_Block9()
        Dim BlockNo As Integer = 9

        Dim ThreadStart As Date
        Dim ThreadFinish As Date
        Dim ThreadDiff As TimeSpan

        ' The ready flag is cleared before any row is touched. It is set back to True only after
        ' the loop ends, whether the loop runs through or exits early.
        PP_Station_BlockReady(BlockNo) = False
        Dim bp As Boolean
        Dim brm As Boolean
        Dim br As Boolean
        Dim bs As Boolean
        Dim bt As Boolean
        Dim bu As Boolean
        Dim bv As Boolean
        Dim bw As Boolean
        Dim dr As String
        Dim bx As Boolean

        Dim UpdTime As Integer

        Dim bz As String

        Dim str_fieldname As String
        Dim tmpControllingFaction As String
        Dim tmpStates As String
        Dim strInsert As String
        Dim str_allegiance As Integer
        Dim str_government As String

        Dim poppedcommidityarray As String
        Dim LenPoppedic As Integer

        Dim Startindex As Integer
        Dim Endindex As Integer
        Dim StartPos As Integer
        Dim strInStr As Integer
        Dim tmpExtract As String
        Dim Extract() As String


        ' Other blocks stop at BR times their number, and this one stops at AzArr when it is last,
        ' so leftover rows are covered. With BR = 100, block 9 starts at 100 * 8 + 1 = 801 and
        ' otherwise ends at 900.
        If UsedCPUCores = BlockNo Then
            Endindex = AzArr
        Else
            Endindex = (BR * BlockNo)
        End If
        Startindex = (BR * (BlockNo - 1)) + 1

        For e = Startindex To Endindex

            ThreadStart = Now()

            ' StationStr is indexed from 0 and the table rows from 1, hence e - 1. A Nothing entry
            ' skips all parsing, but its time and count are still added.
            bz = StationStr(e - 1)
            If IsNothing(bz) = False Then
                NoUpdate(BlockNo) = False

                Const RowUpdatedAtColumnIdx As Integer = 34
                Dim FoundRowUpdatedAtValue As Integer = Ar_RelayRegMarkets(e, RowUpdatedAtColumnIdx)
                str_fieldname = "updated_at"
                UpdTime = 0
                UpdTime = GetSystem(str_fieldname, UpdTime, bz, "")
                ' A stored updated_at that is equal or newer means the record is unchanged, unless
                ' RenewData forces a rewrite. Otherwise the new time goes into column 34 before
                ' the row is copied.
                If FoundRowUpdatedAtValue >= UpdTime And RenewData = False Then
                    NoUpdate(BlockNo) = True
                Else
                    Ar_RelayRegMarkets(e, RowUpdatedAtColumnIdx) = UpdTime
                End If

                If NoUpdate(BlockNo) = False Then

                    ' Mdata row BlockNo is this block's own working row. Starting from the full
                    ' existing row keeps every column the parsing below does not overwrite.
                    For c = 1 To UBound(Ar_RelayRegMarkets, 2)
                        Mdata(BlockNo, c) = Ar_RelayRegMarkets(e, c)
                    Next c

                    DoUpdate = True

                    ' A quote character is appended to the searched name, so the key must be
                    ' followed by a quote.
                    str_fieldname = "government" & Chr(34)
                    str_government = ""
                    str_government = (GetSystem(str_fieldname, str_government, bz, ""))

                    Mdata(BlockNo, 28) = str_government

                    str_fieldname = "allegiance"
                    str_allegiance = 0
                    str_allegiance = (GetSystem(str_fieldname, str_allegiance, bz, ""))
                    Mdata(BlockNo, 6) = str_allegiance


                    ' The type field is read only while column 12 is still 0, so a nonzero value
                    ' already there is kept.
                    If Mdata(BlockNo, 12) = 0 Then
                        str_fieldname = "type"
                        str_allegiance = 0
                        str_allegiance = (GetSystem(str_fieldname, str_allegiance, bz, ""))
                        Mdata(BlockNo, 12) = str_allegiance

                    End If

                    str_fieldname = "has_blackmarket"

                    bp = False
                    ' Quotes are stripped from the returned text, and assigning it to a Boolean
                    ' converts it. Text that does not convert raises an exception here and in each
                    ' flag read below.
                    bp = Replace(GetSystem(str_fieldname, bp, bz, ""), Chr(34), "")
                    If bp = True Then
                        Mdata(BlockNo, 18) = 1
                    Else
                        Mdata(BlockNo, 18) = 0
                    End If

                    str_fieldname = "has_refuel"
                    brm = False
                    brm = Replace(GetSystem(str_fieldname, brm, bz, ""), Chr(34), "")
                    If brm = True Then
                        Mdata(BlockNo, 13) = 1
                    Else
                        Mdata(BlockNo, 13) = 0
                    End If
                    '
                    str_fieldname = "has_rearm"
                    br = False
                    br = Replace(GetSystem(str_fieldname, br, bz, ""), Chr(34), "")
                    If br = True Then
                        Mdata(BlockNo, 15) = 1
                    Else
                        Mdata(BlockNo, 15) = 0
                    End If

                    str_fieldname = "has_repair"
                    bs = False
                    bs = Replace(GetSystem(str_fieldname, bs, bz, ""), Chr(34), "")
                    If bs = True Then
                        Mdata(BlockNo, 14) = 1
                    Else
                        Mdata(BlockNo, 14) = 0
                    End If

                    str_fieldname = "has_material_trader"
                    bt = False
                    bt = Replace(GetSystem(str_fieldname, bt, bz, ""), Chr(34), "")
                    If bt = True Then
                        Mdata(BlockNo, 36) = 1
                    Else
                        Mdata(BlockNo, 36) = 0
                    End If

                    str_fieldname = "has_technology_broker"
                    bu = False
                    bu = Replace(GetSystem(str_fieldname, bu, bz, ""), Chr(34), "")
                    If bu = True Then
                        Mdata(BlockNo, 35) = 1
                    Else
                        Mdata(BlockNo, 35) = 0
                    End If

                    str_fieldname = "has_interstellar_factors"
                    bv = False
                    bv = Replace(GetSystem(str_fieldname, bv, bz, ""), Chr(34), "")
                    If bv = True Then
                        Mdata(BlockNo, 31) = 1
                    Else
                        Mdata(BlockNo, 31) = 0
                    End If

                    str_fieldname = "has_outfitting"
                    Dim SearchFacility1 As String = "selling_modules"
                    bw = False
                    bw = Replace(GetSystem(str_fieldname, bw, bz, ""), Chr(34), "")
                    If bw = True Then
                        Mdata(BlockNo, 16) = 1

                        ' StartPos skips the key plus 3 characters to land inside the list after
                        ' selling_modules. If the key sits at position 10, StartPos is 10 + 15 + 3
                        ' = 28. If the key is absent, InStr gives 0 and StartPos is 18.
                        StartPos = InStr(bz, SearchFacility1, CompareMethod.Binary) + Len(SearchFacility1) + 3

                        strInStr = InStr(Mid(bz, StartPos), "]", CompareMethod.Binary) + StartPos
                        ' If ']' is the 5th character counted from StartPos, strInStr is StartPos
                        ' + 5 and the length is 4, which excludes the bracket.
                        tmpExtract = Mid(bz, StartPos, (strInStr - StartPos) - 1)

                        ' An empty module list clears the outfitting flag even when has_outfitting
                        ' read as true.
                        If tmpExtract = "" Then
                            Mdata(BlockNo, 16) = 0
                            Mdata(BlockNo, 39) = ""
                        Else
                            Mdata(BlockNo, 16) = 1
                            Mdata(BlockNo, 39) = tmpExtract
                        End If
                    Else
                        Mdata(BlockNo, 16) = 0
                        Mdata(BlockNo, 39) = ""
                    End If

                    str_fieldname = "has_shipyard"
                    bx = False
                    dr = "selling_ships"
                    Dim myStation As Long = 0
                    bx = Replace(GetSystem(str_fieldname, bx, bz, ""), Chr(34), "")
                    If bx = True Then
                        Mdata(BlockNo, 17) = 1
                        ' Column 21 gets the selling_ships value only when has_shipyard is true,
                        ' and is set to 0 otherwise.
                        myStation = GetSystem(dr, myStation, bz, "")
                        Mdata(BlockNo, 21) = myStation
                    Else
                        Mdata(BlockNo, 17) = 0
                        Mdata(BlockNo, 21) = 0
                    End If

                    str_fieldname = "economies"
                    StartPos = InStr(bz, str_fieldname, CompareMethod.Binary) + Len(str_fieldname) + 3
                    ' Here the -1 is applied to strInStr rather than to the length. The extracted
                    ' span therefore ends just before ']', as in the outfitting parse.
                    strInStr = InStr(Mid(bz, StartPos), "]", CompareMethod.Binary) - 1 + StartPos
                    tmpExtract = Replace(Mid(bz, StartPos, (strInStr - StartPos)), Chr(34), "") '/ Problem address (-8.03125, -150.21875, 42.5)

                    Dim strPrimary As String
                    Dim strSecondary As String

                    If IsNothing(tmpExtract) = False Then
                        ' The first comma-separated entry goes to column 7 and the second to
                        ' column 8, and a missing entry becomes "0". "3,7" gives 3 and 7, "3"
                        ' gives 3 and 0, and an empty list gives 0 and 0. CInt raises an exception
                        ' on non-numeric text.
                        Extract = tmpExtract.Split(",")
                        If Extract(0) = "" Then
                            strPrimary = "0"
                            strSecondary = "0"
                        Else
                            strPrimary = Extract(0)
                            If Extract.Length > 1 Then strSecondary = Extract(1) Else strSecondary = "0"
                        End If
                    Else
                        strPrimary = "0"
                        strSecondary = "0"
                    End If

                    Mdata(BlockNo, 7) = CInt(strPrimary)
                    Mdata(BlockNo, 8) = CInt(strSecondary)

                    str_fieldname = "controllingFaction"
                    tmpControllingFaction = ""
                    tmpStates = ""
                    Dim SearchStates As String = "states"
                    tmpControllingFaction = (GetSystem(str_fieldname, tmpControllingFaction, bz, ""))
                    ' States are read only when a controlling faction was found, and are stored
                    ' upper-cased. With no faction, both columns are cleared.
                    If tmpControllingFaction <> "" Then
                        Mdata(BlockNo, 26) = tmpControllingFaction
                        tmpStates = UCase((GetSystem(SearchStates, tmpStates, bz, "")))
                        Mdata(BlockNo, 27) = tmpStates
                    Else
                        Mdata(BlockNo, 26) = ""
                        Mdata(BlockNo, 27) = ""
                    End If
                    Dim intshipdeals As Object = 0

                    ' Each matching player ship sets 2 to the power of its column 2 value. Values
                    ' 3 and 5 give 8 + 32 = 40.
                    For cz = 1 To AzPlayerShips
                        ' A ship matches when its column 4 equals the row's column 4 and its
                        ' column 5 equals the row's column 2. Since intshipdeals starts at 0,
                        ' column 19 becomes 0 when no ship matches.
                        If Ar_PlayerShips(cz, 4) = Ar_RelayRegMarkets(e, 4) And Ar_PlayerShips(cz, 5) = Ar_RelayRegMarkets(e, 2) Then
                            intshipdeals = intshipdeals Or CLng(System.Math.Pow(2, Ar_PlayerShips(cz, 2)))
                        End If
                    Next
                    Mdata(BlockNo, 19) = intshipdeals

                    For da = 1 To AzRares
                        ' The first rare whose column 8 equals the row's column 38 supplies column
                        ' 20. With no match, column 20 keeps the value copied from the row.
                        If Ar_DBRares(da, 8) = Ar_RelayRegMarkets(e, 38) Then
                            Mdata(BlockNo, 20) = Ar_DBRares(da, 1)
                            Exit For
                        End If
                    Next

                    str_fieldname = "prohibitedCommodities"
                    strInsert = ""

                    StartPos = InStr(bz, str_fieldname, CompareMethod.Binary) + Len(str_fieldname) + 3
                    LenPoppedic = InStr(Mid(bz, StartPos), "]", CompareMethod.Binary) - 1 + StartPos

                    ' Text is stored only when ']' lies past StartPos. For an empty list "[]", ']'
                    ' is the first character, so LenPoppedic equals StartPos and an empty string
                    ' is stored.
                    If LenPoppedic > StartPos Then
                        poppedcommidityarray = Replace(Mid(bz, StartPos, LenPoppedic - StartPos), Chr(34), "")
                        Mdata(BlockNo, 37) = poppedcommidityarray
                    Else
                        Mdata(BlockNo, 37) = strInsert
                    End If

                    ' Column 34 already holds the new updated_at, because it was set in the table
                    ' before the copy into Mdata.
                    Mdata(BlockNo, 34) = Ar_RelayRegMarkets(e, 34)

                    ' The parsed row is written back only to row e. Block ranges do not overlap,
                    ' so each block writes only its own rows.
                    For sf = 1 To UBound(Ar_RelayRegMarkets, 2)
                        Ar_RelayRegMarkets(e, sf) = Mdata(BlockNo, sf)
                    Next sf

                End If

            End If
            ' Exiting here skips the timing and count for the current row, so AzProcessed does not
            ' include it.
            If AbortUpdate = True Then Exit For
            '///

            ThreadFinish = Now()

            ThreadDiff = ThreadFinish.Subtract(ThreadStart)
            ' ProcTicks and AzProcessed are shared with the other blocks. Interlocked makes each
            ' add and increment atomic.
            Threading.Interlocked.Add(ProcTicks, ThreadDiff.Ticks)

            Threading.Interlocked.Increment(AzProcessed)

        Next
        ' This is reached after a normal finish and after an AbortUpdate exit alike, so the flag
        ' only means the loop has ended.
        PP_Station_BlockReady(BlockNo) = True
    End Sub

End Module
