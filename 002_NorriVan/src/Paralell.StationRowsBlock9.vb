' Refreshes the ninth slice of the station rows held in Ar_DBRegMarkets from their matching
' entries in StationStr. This is one of several numbered block routines that can run side by side.
' Each row is copied into this block's own Mdata scratch row, rebuilt from fields read with
' GetSystem or cut out of bracketed lists in the station string, then copied back.
' PP_Stations_BlockReady(9) is False while the routine runs and True when it ends. Shared timing
' and progress counters are updated with Interlocked calls.
Partial Module Paralell



    Public Sub C32_Station_Block9()

        ' This value picks the row range and this block's slots in Mdata, NoUpdate and
        ' PP_Stations_BlockReady, so per-block state stays apart from the other blocks.
        Dim BlockNum As Integer = 9
        PP_Stations_BlockReady(BlockNum) = False

        Dim StartTime As Date
        Dim StopTime As Date
        Dim x As Integer
        Dim Y As Integer
        Dim SectionVal As String
        Dim SectionSplit() As String
        Dim EndVal As Integer

        ' Rows are split into blocks of BR rows; with BR = 100 this block covers rows 801 to 900.
        ' If block 9 is the last core in use, it runs to AzDBRegMarkets instead and takes the
        ' leftover rows.
        If UsedCPUCores = BlockNum Then EndVal = AzDBRegMarkets Else EndVal = (BR * BlockNum)
        For J As Integer = (BR * (BlockNum - 1)) + 1 To EndVal

            StartTime = Now

            ' StationStr is zero-based while the market rows start at 1, hence J - 1.
            Dim st As String = StationStr(J - 1)

            If Not IsNothing(st) Then

                NoUpdate(BlockNum) = False

                Dim StoredUpdate As Integer = CInt(Ar_DBRegMarkets(J, 34))
                Dim SystemUpdate As Integer = CInt(GetSystem("updated_at", 0, st, False, ""))
                ' A row is rebuilt only when the station's updated_at is newer than the stamp in
                ' column 34. The new stamp is written first, so the copy into Mdata below already
                ' carries it.
                If StoredUpdate >= SystemUpdate Then
                    NoUpdate(BlockNum) = True
                Else
                    Ar_DBRegMarkets(J, 34) = SystemUpdate
                End If

                If NoUpdate(BlockNum) = False Then

                    ' The whole row is copied in first, so columns this routine does not set keep
                    ' their old values.
                    For N As Integer = 1 To UBound(Ar_DBRegMarkets, 2)
                        Mdata(BlockNum, N) = Ar_DBRegMarkets(J, N)
                    Next

                    Dim v As String = ""

                    DoUpdate = True
                    Mdata(BlockNum, 28) = GetSystem("government" & Chr(34), v, st, False, "")
                    Mdata(BlockNum, 6) = CInt(GetSystem("allegiance", 0, st, False, ""))
                    ' The type is filled only when the stored value is 0; a known type is never
                    ' overwritten.
                    If Mdata(BlockNum, 12) = 0 Then Mdata(BlockNum, 12) = CInt(GetSystem("type", 0, st, False, ""))

                    Dim v3 As Boolean
                    ' Quotes are removed before CBool. Each service flag is then stored as 1 or 0
                    ' in its own column.
                    v3 = CBool(Replace(GetSystem("has_blackmarket", False, st, False, ""), Chr(34), "", 1))
                    If v3 = True Then Mdata(BlockNum, 18) = 1 Else Mdata(BlockNum, 18) = 0
                    v3 = CBool(Replace(GetSystem("has_refuel", False, st, False, ""), Chr(34), "", 1))
                    If v3 = True Then Mdata(BlockNum, 13) = 1 Else Mdata(BlockNum, 13) = 0
                    v3 = CBool(Replace(GetSystem("has_rearm", False, st, False, ""), Chr(34), "", 1))
                    If v3 = True Then Mdata(BlockNum, 15) = 1 Else Mdata(BlockNum, 15) = 0
                    v3 = CBool(Replace(GetSystem("has_repair", False, st, False, ""), Chr(34), "", 1))
                    If v3 = True Then Mdata(BlockNum, 14) = 1 Else Mdata(BlockNum, 14) = 0
                    v3 = CBool(Replace(GetSystem("has_material_trader", False, st, False, ""), Chr(34), "", 1))
                    If v3 = True Then Mdata(BlockNum, 36) = 1 Else Mdata(BlockNum, 36) = 0
                    v3 = CBool(Replace(GetSystem("has_technology_broker", False, st, False, ""), Chr(34), "", 1))
                    If v3 = True Then Mdata(BlockNum, 35) = 1 Else Mdata(BlockNum, 35) = 0
                    v3 = CBool(Replace(GetSystem("has_interstellar_factors", False, st, False, ""), Chr(34), "", 1))
                    If v3 = True Then Mdata(BlockNum, 31) = 1 Else Mdata(BlockNum, 31) = 0
                    v3 = CBool(Replace(GetSystem("has_outfitting", False, st, False, ""), Chr(34), "", 1))

                    Dim v2 As String = "selling_modules"
                    If v3 = True Then
                        Mdata(BlockNum, 16) = 1
                        ' The start is placed the key length plus three characters past the key,
                        ' for example just after ":[ following the key.
                        x = InStr(st, v2) + Len(v2) + 3
                        ' With "ab]" at x, InStr gives 3, so Y = x + 3 and the cut length is 2. An
                        ' empty "[]" gives length 0.
                        Y = InStr(Mid(st, x), "]") + x
                        SectionVal = Mid(st, x, Y - x - 1)
                        ' Outfitting counts only if the module list is not empty; otherwise column
                        ' 16 is set back to 0.
                        If SectionVal = "" Then
                            Mdata(BlockNum, 16) = 0
                            Mdata(BlockNum, 39) = ""
                        Else
                            Mdata(BlockNum, 16) = 1
                            Mdata(BlockNum, 39) = SectionVal
                        End If
                    Else
                        Mdata(BlockNum, 16) = 0
                        Mdata(BlockNum, 39) = ""
                    End If

                    Dim v4 As Long = 0
                    Dim v5 As String = "selling_ships"

                    v3 = CBool(Replace(GetSystem("has_shipyard", False, st, False, ""), Chr(34), "", 1))
                    If v3 = True Then
                        Mdata(BlockNum, 17) = 1
                        ' Column 21 takes the selling_ships value as a Long, or 0 when there is no
                        ' shipyard.
                        v4 = CLng(GetSystem(v5, v4, st, False, ""))
                        Mdata(BlockNum, 21) = v4
                    Else : Mdata(BlockNum, 17) = 0
                        Mdata(BlockNum, 21) = 0
                    End If

                    Dim v6 As String

                    v6 = "economies"
                    ' Same cut as above, with the -1 folded into Y, so Y - x is the list length.
                    ' Quotes are then stripped.
                    x = InStr(st, v6) + Len(v6) + 3
                    Y = InStr(Mid(st, x), "]") - 1 + x
                    SectionVal = Replace(Mid(st, x, Y - x), Chr(34), "", 1)
                    Dim sc As String
                    Dim fd As String
                    If Not IsNothing(SectionVal) Then
                        SectionSplit = SectionVal.Split(","c)
                        ' An empty list splits into one empty entry. The first two entries become
                        ' columns 7 and 8, and a missing entry becomes "0".
                        If SectionSplit(0) = "" Then
                            sc = "0"
                            fd = "0"
                        Else
                            sc = SectionSplit(0)
                            If SectionSplit.Length > 1 Then fd = SectionSplit(1) Else fd = "0"
                        End If
                    Else
                        sc = "0"
                        fd = "0"
                    End If
                    Mdata(BlockNum, 7) = CInt(sc)
                    Mdata(BlockNum, 8) = CInt(fd)

                    Dim v8 As String
                    Dim v9 As String
                    v8 = GetSystem("controllingFaction", "", st, False, "")
                    ' Without a controlling faction, both the faction and its uppercased states
                    ' are left blank.
                    If v8 <> "" Then
                        Mdata(BlockNum, 26) = v8
                        v9 = GetSystem("states", "", st, False, "")
                        Mdata(BlockNum, 27) = UCase(v9)
                    Else
                        Mdata(BlockNum, 26) = ""
                        Mdata(BlockNum, 27) = ""
                    End If


                    Dim XVal As Long = 0
                    For K As Integer = 1 To AzPlayerShips
                        ' Each player ship matching this row on columns 4 and 5 sets bit 2 ^ (ship
                        ' column 2). For ship values 1 and 3 the mask is 2 Or 8 = 10, and repeated
                        ' values set the same bit again.
                        If (Ar_PlayerShips(K, 4) = Ar_DBRegMarkets(J, 4) And Ar_PlayerShips(K, 5) = Ar_DBRegMarkets(J, 2)) Then
                            XVal = XVal Or CLng(2 ^ CDbl(Ar_PlayerShips(K, 2)))
                        End If
                    Next

                    Mdata(BlockNum, 19) = XVal
                    For K1 As Integer = 1 To AzRares
                        ' Only the first rare whose column 7 matches column 38 is taken. If none
                        ' matches, column 20 keeps its copied value.
                        If Ar_DBRares(K1, 7) = Ar_DBRegMarkets(J, 38) Then
                            Mdata(BlockNum, 20) = Ar_DBRares(K1, 1)
                            Exit For
                        End If
                    Next

                    Dim fp As String = "prohibitedCommodities"
                    Dim v7 As String = ""
                    x = InStr(st, fp) + Len(fp) + 3
                    Y = InStr(Mid(st, x), "]") - 1 + x
                    ' Y > x only when the bracketed prohibited list has at least one character.
                    ' Otherwise the column is blanked.
                    If Y > x Then
                        SectionVal = Replace(Mid(st, x, Y - x), Chr(34), "", 1)
                        Mdata(BlockNum, 37) = SectionVal
                    Else
                        Mdata(BlockNum, 37) = v7
                    End If

                    Mdata(BlockNum, 34) = Ar_DBRegMarkets(J, 34)
                    ' The rebuilt scratch row replaces the stored row.
                    For K As Integer = 1 To UBound(Ar_DBRegMarkets, 2)
                        Ar_DBRegMarkets(J, K) = Mdata(BlockNum, K)
                    Next
                End If

            End If

            ' The abort flag is checked only after a row is finished. The ready flag below is
            ' still set when the loop stops early.
            If AbortUpdate = True Then Exit For

            StopTime = Now
            ' These counters are shared with the other block routines. Interlocked keeps
            ' concurrent adds from being lost. Every row in range is counted, whether it was
            ' rebuilt or skipped.
            Threading.Interlocked.Add(ProcTicks, StopTime.Subtract(StartTime).Ticks)
            Threading.Interlocked.Increment(AzProcessed)

        Next

        PP_Stations_BlockReady(BlockNum) = True

    End Sub

End Module
