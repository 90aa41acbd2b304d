' Refreshes block 12 of the shared market table Ar_DBRegMarkets from the per-station text records
' in StationStr, one row at a time. A row is rewritten only when the record's updated_at value is
' newer than the stored column 34. The row is copied into the block's own scratch row Mdata(12,
' ...), its fields are refilled by parsing the text, and then it is copied back.
' PP_Stations_BlockReady(12) is cleared at the start and set when the loop ends. Elapsed ticks and
' the processed count go into ProcTicks and AzProcessed through Interlocked calls.
Partial Module Paralell
    Public Sub C32_Station_Block12()
        Dim BN As Integer = 12
        ' Stays False until the loop below finishes or aborts, so anything polling this flag sees
        ' the block as busy for the whole run.
        PP_Stations_BlockReady(BN) = False
        Dim C32_Tick1 As DateTime
        Dim C32_Tick2 As DateTime
        Dim T1 As TimeSpan
        Dim D As Integer = 1
        Dim T As String
        Dim Planets As Integer
        Dim Res As Integer
        Dim TB2 As String
        Dim ResArr() As String
        Dim Limit As Integer
        Dim DBTimeStamp As Integer
        Dim ProgTimeStamp As Integer

        ' The block whose number equals UsedCPUCores runs to the last market row, taking any
        ' remainder. Other blocks stop at BR*BN.
        If UsedCPUCores = BN Then
            Limit = AzDBRegMarkets
        Else
            Limit = Launch.BR * BN
        End If

        ' The first row is BR*(BN-1)+1. With BR = 100, this block covers rows 1101 through 1200
        ' unless it is the last block.
        D = Launch.BR * (BN - 1) + 1
        For E = D To Limit
            C32_Tick1 = Now
            ' StationStr is read zero-based while the market rows are one-based, hence E - 1.
            TB2 = StationStr(E - 1)

            If Not IsNothing(TB2) Then

                NoUpdate(BN) = False

                DBTimeStamp = CInt(Ar_DBRegMarkets(E, 34))
                ProgTimeStamp = GetSystem("updated_at", 0, TB2, False, "")
                ' Equal or older text leaves the row untouched. Only a strictly newer updated_at
                ' is written into column 34 before the row is rebuilt.
                If DBTimeStamp >= ProgTimeStamp Then
                    NoUpdate(BN) = True
                Else
                    Ar_DBRegMarkets(E, 34) = ProgTimeStamp
                End If

                If NoUpdate(BN) = False Then

                    Dim TimeStamp As String
                    Dim n As Integer
                    Dim T5 As String
                    Dim StationSystem As String
                    Dim StationReserves As String
                    Dim TS12 As String

                    ' Copying the whole row into Mdata means any column not refilled below keeps
                    ' its stored value when the row is written back.
                    For EEV = 1 To UBound(Ar_DBRegMarkets, 2)
                        Mdata(BN, EEV) = Ar_DBRegMarkets(E, EEV)
                    Next
                    DoUpdate = True

                    Mdata(BN, 28) = GetSystem("government""", "", TB2, False, "")
                    Mdata(BN, 6) = CInt(GetSystem("allegiance", 0, TB2, False, ""))
                    If Mdata(BN, 12) = 0 Then
                        Mdata(BN, 12) = CInt(GetSystem("type", 0, TB2, False, ""))
                    End If

                    ' Quotes are stripped before CBool, so a quoted "true" or "false" converts.
                    ' Each flag is stored as 1 or 0.
                    If CBool(Replace(GetSystem("has_blackmarket", False, TB2, False, ""), """", "")) = True Then
                        Mdata(BN, 18) = 1
                    Else
                        Mdata(BN, 18) = 0
                    End If
                    If CBool(Replace(GetSystem("has_refuel", False, TB2, False, ""), """", "")) = True Then
                        Mdata(BN, 13) = 1
                    Else
                        Mdata(BN, 13) = 0
                    End If
                    If CBool(Replace(GetSystem("has_rearm", False, TB2, False, ""), """", "")) = True Then
                        Mdata(BN, 15) = 1
                    Else
                        Mdata(BN, 15) = 0
                    End If
                    If CBool(Replace(GetSystem("has_repair", False, TB2, False, ""), """", "")) = True Then
                        Mdata(BN, 14) = 1
                    Else
                        Mdata(BN, 14) = 0
                    End If
                    If CBool(Replace(GetSystem("has_material_trader", False, TB2, False, ""), """", "")) = True Then
                        Mdata(BN, 36) = 1
                    Else
                        Mdata(BN, 36) = 0
                    End If
                    If CBool(Replace(GetSystem("has_technology_broker", False, TB2, False, ""), """", "")) = True Then
                        Mdata(BN, 35) = 1
                    Else
                        Mdata(BN, 35) = 0
                    End If
                    If CBool(Replace(GetSystem("has_interstellar_factors", False, TB2, False, ""), """", "")) = True Then
                        Mdata(BN, 31) = 1
                    Else
                        Mdata(BN, 31) = 0
                    End If
                    If CBool(Replace(GetSystem("has_outfitting", False, TB2, False, ""), """", "")) = True Then
                        Mdata(BN, 16) = 1
                        ' The +3 skips the three characters between the key name and the list
                        ' contents, and Res lands one past the closing "]". For an empty list
                        ' "[]", the length Res-Planets-1 is 0, so T is empty and outfitting is
                        ' reset to 0.
                        Planets = InStr(TB2, "selling_modules") + Len("selling_modules") + 3
                        Res = InStr(Mid(TB2, Planets), "]") + Planets
                        T = Mid(TB2, Planets, Res - Planets - 1)
                        If T = "" Then
                            Mdata(BN, 16) = 0
                            Mdata(BN, 39) = ""
                        Else
                            Mdata(BN, 16) = 1
                            Mdata(BN, 39) = T
                        End If

                    Else
                        Mdata(BN, 16) = 0
                        Mdata(BN, 39) = ""
                    End If

                    If CBool(Replace(GetSystem("has_shipyard", False, TB2, False, ""), """", "")) = True Then
                        Mdata(BN, 17) = 1
                        Mdata(BN, 21) = CLng(GetSystem("selling_ships", CLng(0), TB2, False, ""))
                    Else
                        Mdata(BN, 17) = 0
                        Mdata(BN, 21) = 0
                    End If

                    ' Here Res sits on the "]" itself, so the length Res-Planets is again just the
                    ' list contents.
                    Planets = InStr(TB2, "economies") + Len("economies") + 3
                    Res = InStr(Mid(TB2, Planets), "]") - 1 + Planets
                    T = Replace(Mid(TB2, Planets, Res - Planets), """", "")
                    If Not IsNothing(T) Then
                        ' The first economy goes to column 7 and the second to column 8. A missing
                        ' entry becomes "0", so a one-item list gives (x, 0).
                        ResArr = T.Split(CChar(","))
                        If ResArr(0) = "" Then
                            TS12 = "0"
                            T5 = "0"
                        Else
                            TS12 = ResArr(0)
                            If ResArr.Length > 1 Then T5 = ResArr(1) Else T5 = "0"
                        End If
                    Else
                        TS12 = "0"
                        T5 = "0"
                    End If
                    Mdata(BN, 7) = CInt(TS12)
                    Mdata(BN, 8) = CInt(T5)
                    ' The states text is stored only when a controlling faction is present.
                    ' Otherwise columns 26 and 27 are both blanked.
                    StationSystem = GetSystem("controllingFaction", "", TB2, False, "")
                    StationReserves = "states"
                    If StationSystem <> "" Then
                        Mdata(BN, 26) = StationSystem
                        Mdata(BN, 27) = UCase(GetSystem(StationReserves, "", TB2, False, ""))
                    Else
                        Mdata(BN, 26) = ""
                        Mdata(BN, 27) = ""
                    End If

                    Dim XVal As Long = 0
                    ' Builds a bitmask of the player ships at this market, using ship column 2 as
                    ' the bit number. Types 1 and 3 give 2 + 8 = 10.
                    For n = 1 To AzPlayerShips
                        If Ar_PlayerShips(n, 4) = Ar_DBRegMarkets(E, 4) And Ar_PlayerShips(n, 5) = Ar_DBRegMarkets(E, 2) Then
                            XVal = XVal Or CLng(2 ^ CDbl(Ar_PlayerShips(n, 2)))
                        End If
                    Next

                    'POPULATE SHIPS
                    Mdata(BN, 19) = XVal

                    'POPULATE RARES
                    For n = 1 To AzRares
                        ' Only the first matching rare is taken. If none matches, column 20 keeps
                        ' the value copied from the row.
                        If Ar_DBRares(n, 7) = Ar_DBRegMarkets(E, 38) Then
                            Mdata(BN, 20) = Ar_DBRares(n, 1)
                            Exit For
                        End If
                    Next
                    'Prohibited Commodities
                    TimeStamp = "prohibitedCommodities"
                    T5 = ""
                    Planets = InStr(TB2, TimeStamp) + Len(TimeStamp) + 3
                    Res = InStr(Mid(TB2, Planets), "]") - 1 + Planets
                    ' Res > Planets means the list has at least one character. An empty list
                    ' stores "" instead.
                    If Res > Planets Then
                        T = Replace(Mid(TB2, Planets, Res - Planets), """", "")
                        Mdata(BN, 37) = T
                    Else
                        Mdata(BN, 37) = T5
                    End If

                    Mdata(BN, 34) = Ar_DBRegMarkets(E, 34)

                    ' Writes the rebuilt row back over row E, including the new timestamp kept in
                    ' column 34.
                    For EEV = 1 To UBound(Ar_DBRegMarkets, 2)
                        Ar_DBRegMarkets(E, EEV) = Mdata(BN, EEV)
                    Next

                End If
            End If
            ' The abort check runs after the row is handled, so a row in progress is finished but
            ' not counted in AzProcessed.
            If AbortUpdate = True Then
                Exit For
            End If
            C32_Tick2 = Now
            T1 = C32_Tick2.Subtract(C32_Tick1)
            ' Interlocked keeps these totals consistent when several blocks add to them at once.
            Threading.Interlocked.Add(ProcTicks, T1.Ticks)
            Threading.Interlocked.Increment(AzProcessed)
        Next

        ' Set on both normal completion and abort.
        PP_Stations_BlockReady(BN) = True
    End Sub
End Module
