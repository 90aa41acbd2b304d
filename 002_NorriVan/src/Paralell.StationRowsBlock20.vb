' Refreshes one slice of the station table Ar_DBRegMarkets (the twentieth block) in a way that
' lets it run alongside other blocks. For each row it reads the matching station string from
' StationStr. Only when that string's updated_at is newer than the stored value does it change the
' row. It copies the row into the block's own scratch row Mdata(20, ...), overwrites the service
' flags, economies, faction, ship bitmask, rare item and prohibited goods, then copies the scratch
' row back. Per-row timing and a processed count go into shared counters through Interlocked
' calls, and PP_Stations_BlockReady(20) shows whether the block has finished.
Partial Module Paralell

    Public Sub C32_Station_Block20()

        Dim BlockID As Integer = 20
        ' The flag stays False while rows are processed and is set True at the end, even after an
        ' abort.
        PP_Stations_BlockReady(BlockID) = False
        Dim SDate As DateTime
        Dim EDate As DateTime
        Dim SubDateDiff As TimeSpan

        Dim x1, y1 As Integer
        Dim a1 As String
        Dim mA As String()
        Dim upper As Integer

        ' When this is the last block in use, it runs to AzDBRegMarkets so it also takes the
        ' leftover rows. For example, with BR = 100 this block otherwise covers rows 1901 to 2000.
        If UsedCPUCores = BlockID Then
            upper = AzDBRegMarkets
        Else
            upper = BR * BlockID
        End If

        For B = BR * (BlockID - 1) + 1 To upper
            SDate = Now
            ' Rows are numbered from 1 but StationStr from 0, so row B reads StationStr(B - 1). A
            ' Nothing entry leaves the row untouched but is still timed and counted below.
            Dim sa As String = StationStr(B - 1)
            If Not IsNothing(sa) Then
                NoUpdate(BlockID) = False
                Dim lta As Integer = Ar_DBRegMarkets(B, 34)
                Dim nfa As Integer = GetSystem("updated_at", 0, sa, False, "")
                ' Equal timestamps count as unchanged, so only a strictly newer updated_at
                ' rebuilds the row. The new value is stored in column 34 before the row is copied
                ' into Mdata.
                If lta >= nfa Then
                    NoUpdate(BlockID) = True
                Else
                    Ar_DBRegMarkets(B, 34) = nfa
                End If
                If Not NoUpdate(BlockID) Then
                    ' Starting from the full current row keeps every column the code below does
                    ' not set, such as column 20 when no rare item matches.
                    For m = 1 To UBound(Ar_DBRegMarkets, 2)
                        Mdata(BlockID, m) = Ar_DBRegMarkets(B, m)
                    Next

                    DoUpdate = True
                    Dim gv As String = GetSystem("government""", "", sa, False, "")
                    Mdata(BlockID, 28) = gv
                    Dim ga As Integer = GetSystem("allegiance", 0, sa, False, "")
                    Mdata(BlockID, 6) = ga
                    ' The type is fetched only while column 12 is still 0, so a nonzero stored
                    ' type is kept.
                    If Mdata(BlockID, 12) = 0 Then
                        Dim btp As Integer = GetSystem("type", 0, sa, False, "")
                        Mdata(BlockID, 12) = btp
                    End If

                    ' The text, with quotes stripped, is converted to Boolean and stored as 1 or
                    ' 0. Each has_ field below uses the same pattern.
                    Dim vbm As Boolean = Replace(GetSystem("has_blackmarket", False, sa, False, ""), """", "")
                    If vbm = True Then
                        Mdata(BlockID, 18) = 1
                    Else
                        Mdata(BlockID, 18) = 0
                    End If

                    Dim vrf As Boolean = Replace(GetSystem("has_refuel", False, sa, False, ""), """", "")
                    If vrf = True Then
                        Mdata(BlockID, 13) = 1
                    Else
                        Mdata(BlockID, 13) = 0
                    End If

                    Dim vra As Boolean = Replace(GetSystem("has_rearm", False, sa, False, ""), """", "")
                    If vra = True Then
                        Mdata(BlockID, 15) = 1
                    Else
                        Mdata(BlockID, 15) = 0
                    End If

                    Dim vrp As Boolean = Replace(GetSystem("has_repair", False, sa, False, ""), """", "")
                    If vrp = True Then
                        Mdata(BlockID, 14) = 1
                    Else
                        Mdata(BlockID, 14) = 0
                    End If

                    Dim var As Boolean = Replace(GetSystem("has_material_trader", False, sa, False, ""), """", "")
                    If var = True Then
                        Mdata(BlockID, 36) = 1
                    Else
                        Mdata(BlockID, 36) = 0
                    End If

                    Dim vtb As Boolean = Replace(GetSystem("has_technology_broker", False, sa, False, ""), """", "")
                    If vtb = True Then
                        Mdata(BlockID, 35) = 1
                    Else
                        Mdata(BlockID, 35) = 0
                    End If

                    Dim vts As Boolean = Replace(GetSystem("has_interstellar_factors", False, sa, False, ""), """", "")
                    If vts = True Then
                        Mdata(BlockID, 31) = 1
                    Else
                        Mdata(BlockID, 31) = 0
                    End If

                    Dim vout As Boolean = Replace(GetSystem("has_outfitting", False, sa, False, ""), """", "")
                    a1 = "selling_modules"
                    If vout = True Then
                        Mdata(BlockID, 16) = 1
                        ' The list starts after the name plus three more characters and ends
                        ' before the next "]". For example, a name followed by ":[ab] gives ab. An
                        ' empty list clears the outfitting flag even when has_outfitting is true.
                        x1 = InStr(sa, a1) + Len(a1) + 3
                        y1 = InStr(Mid(sa, x1), "]") + x1
                        Dim s1 As String = Mid(sa, x1, y1 - x1 - 1)
                        If s1 = "" Then
                            Mdata(BlockID, 16) = 0
                            Mdata(BlockID, 39) = ""
                        Else
                            Mdata(BlockID, 16) = 1
                            Mdata(BlockID, 39) = s1
                        End If
                    Else
                        Mdata(BlockID, 16) = 0
                        Mdata(BlockID, 39) = ""
                    End If
                    a1 = "selling_ships"
                    Dim vshp As Boolean = Replace(GetSystem("has_shipyard", False, sa, False, ""), """", "")
                    If vshp = True Then
                        Mdata(BlockID, 17) = 1
                        Dim vshpv As Long = GetSystem(a1, 0L, sa, False, "")
                        Mdata(BlockID, 21) = vshpv
                    Else
                        Mdata(BlockID, 17) = 0
                        Mdata(BlockID, 21) = 0
                    End If
                    a1 = "economies"
                    x1 = InStr(sa, a1) + Len(a1) + 3
                    ' For example, economies":[1,4] yields the slice 1,4, which puts 1 in column 7
                    ' and 4 in column 8. An empty list gives 0 and 0, and a single entry gives 0
                    ' for the second column.
                    y1 = InStr(Mid(sa, x1), "]") - 1 + x1
                    Dim s = Replace(Mid(sa, x1, y1 - x1), """", "")
                    Dim s2, s3 As String
                    If Not IsNothing(s) Then
                        mA = s.Split(",")
                        If mA(0) = "" Then
                            s2 = "0"
                            s3 = "0"
                        Else
                            s2 = mA(0)
                            If mA.Length > 1 Then s3 = mA(1) Else s3 = "0"
                        End If
                    Else
                        s2 = "0"
                        s3 = "0"
                    End If
                    Mdata(BlockID, 7) = CInt(s2)
                    Mdata(BlockID, 8) = CInt(s3)
                    Dim j3 As String = GetSystem("controllingFaction", "", sa, False, "")
                    Dim j1 As String = "states"
                    Dim j2 As String = ""
                    ' States are read and uppercased only when a controlling faction is present;
                    ' otherwise both columns are blanked.
                    If j3 <> "" Then
                        Mdata(BlockID, 26) = j3
                        j2 = UCase(GetSystem(j1, j2, sa, False, ""))
                        Mdata(BlockID, 27) = j2
                    Else
                        Mdata(BlockID, 26) = ""
                        Mdata(BlockID, 27) = ""
                    End If
                    Dim XVal As Long = 0
                    ' Every matching ship ORs in 2 raised to its column 2 value, which builds a
                    ' bitmask. No matches leaves 0.
                    For b3 = 1 To AzPlayerShips
                        ' A ship counts only when its column 4 matches the row's column 4 and its
                        ' column 5 matches the row's column 2. For example, matches with column 2
                        ' values 1 and 3 give 2 + 8 = 10.
                        If Ar_PlayerShips(b3, 4) = Ar_DBRegMarkets(B, 4) And Ar_PlayerShips(b3, 5) = Ar_DBRegMarkets(B, 2) Then
                            XVal = XVal Or CLng(2 ^ CDbl(Ar_PlayerShips(b3, 2)))
                        End If
                    Next
                    Mdata(BlockID, 19) = XVal
                    For b2 = 1 To AzRares
                        ' Only the first rare whose column 7 equals the row's column 38 is used.
                        If Ar_DBRares(b2, 7) = Ar_DBRegMarkets(B, 38) Then
                            Mdata(BlockID, 20) = Ar_DBRares(b2, 1)
                            Exit For
                        End If
                    Next
                    Dim c1 As String = "prohibitedCommodities"
                    Dim c2 As String = ""
                    x1 = InStr(sa, c1) + Len(c1) + 3
                    y1 = InStr(Mid(sa, x1), "]") - 1 + x1
                    ' y1 exceeds x1 only when at least one character comes before the closing
                    ' bracket; otherwise column 37 gets the empty string.
                    If y1 > x1 Then
                        Dim ps As String = Replace(Mid(sa, x1, y1 - x1), """", "")
                        Mdata(BlockID, 37) = ps
                    Else
                        Mdata(BlockID, 37) = c2
                    End If
                    Mdata(BlockID, 34) = Ar_DBRegMarkets(B, 34)
                    ' Copying the whole scratch row back is what commits the update; without it
                    ' every change above would be lost.
                    For m = 1 To UBound(Ar_DBRegMarkets, 2)
                        Ar_DBRegMarkets(B, m) = Mdata(BlockID, m)
                    Next
                End If
            End If
            ' The abort check runs after a row finishes, so that row is neither timed nor counted,
            ' and the block still reaches the ready flag.
            If AbortUpdate = True Then Exit For
            EDate = Now
            SubDateDiff = EDate.Subtract(SDate)
            ' Interlocked makes each addition atomic, so concurrent updates to these shared totals
            ' are not lost.
            Threading.Interlocked.Add(ProcTicks, SubDateDiff.Ticks)
            Threading.Interlocked.Increment(AzProcessed)
        Next
        PP_Stations_BlockReady(BlockID) = True

    End Sub

End Module
