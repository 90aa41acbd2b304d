' Fills in market details for block 12's slice of station rows in Ar_RelayRegMarkets from the
' matching station text in StationStr. For each row whose station timestamp is newer than the
' stored one, or when RenewData is set, the row is copied into this block's scratch row
' Mdata(BlockID, …). Fields parsed with GetSystem and substring searches are written into that
' scratch row, and the whole row is then copied back. PP_Station_BlockReady(12) is False while the
' loop runs and True afterwards. Timing ticks and the processed count go into shared counters
' through Interlocked calls.
Partial Module MD_Parallel
    Public Sub C32_Relay_Station_Block12()
        Dim Result
        Dim BlockID As Integer = 12

        PP_Station_BlockReady(BlockID) = False

        Dim RegStart, RegEnd, WithinChar, WithinCharLast, LineLen, BlockStart As Integer
        Dim Brackets, LocalStr As String
        Dim BracketArr() As String
        Dim i, ProcTest As Integer
        Dim ProcStart, ProcStop As Date
        Dim ProcTime As New TimeSpan

        ' Rows are split into blocks of BR rows. With BR = 100, block 12 covers rows 1101 to 1200.
        ' When block 12 is the last core's block (UsedCPUCores = 12), it runs to AzArr so that it
        ' also takes the leftover rows.
        If UsedCPUCores = BlockID Then
            RegEnd = AzArr
        Else
            RegEnd = BR * BlockID
        End If
        RegStart = BR * (BlockID - 1) + 1

        ' The For bounds are evaluated once, so RegStart and RegEnd can be reused below as scratch
        ' positions without changing which rows are visited. StationStr is indexed from zero, so
        ' row i reads StationStr(i - 1).
        For i = RegStart To RegEnd Step 1

            ProcStart = Now

            'this moves one chunk at a time - ends with .Count lets it automatically skip rows with no data if chunk start empty
            If IsNothing(StationStr(i - 1)) Then
                ' The jump skips only the parsing. The abort check, the timing and the AzProcessed
                ' increment still run for an empty row.
                GoTo ExitLoop
            End If

            NoUpdate(BlockID) = False


            Dim SysUpdated As Integer
            Dim SysString As String
            SysUpdated = Ar_RelayRegMarkets(i, 34)
            SysString = StationStr(i - 1)

            Dim StationUpdated As Integer
            StationUpdated = 0

            StationUpdated = GetSystem("updated_at", StationUpdated, SysString, "")

            ' A stored timestamp in column 34 that is at least the station's updated_at means the
            ' row is unchanged and is skipped. Otherwise the new timestamp is stored before the
            ' row is copied, so the copy already carries it.
            If SysUpdated >= StationUpdated And Not RenewData Then
                NoUpdate(BlockID) = True
            Else
                Ar_RelayRegMarkets(i, 34) = StationUpdated
            End If


            If Not NoUpdate(BlockID) Then


                ' The whole row goes into the scratch row, so any column not rewritten below keeps
                ' its previous value when the row is copied back.
                For x = 1 To UBound(Ar_RelayRegMarkets, 2) Step 1
                    Mdata(BlockID, x) = Ar_RelayRegMarkets(i, x)
                Next

                DoUpdate = True

                Dim ThisGov As String
                ThisGov = ""
                ThisGov = GetSystem("government""", ThisGov, SysString, "")
                Mdata(BlockID, 28) = ThisGov

                Dim ThisA As Integer
                ThisA = 0
                ThisA = GetSystem("allegiance", ThisA, SysString, "")
                Mdata(BlockID, 6) = ThisA

                '1 = OK, 2 = Outpust interdicted
                If Mdata(BlockID, 12) = 0 Then 'The Outposts don't have it
                    ' The type is fetched only when column 12 is still 0, so a nonzero value
                    ' already in the row is never overwritten.
                    Dim ThisOT As Integer
                    ThisOT = 0
                    ThisOT = GetSystem("type", ThisOT, SysString, "")
                    Mdata(BlockID, 12) = ThisOT

                End If

                Dim ThisBM As Boolean
                ThisBM = False
                ' GetSystem's result has its quotes removed and is converted to Boolean by
                ' assignment. Each flag below is then stored as 1 or 0.
                ThisBM = Replace(GetSystem("has_blackmarket", ThisBM, SysString, ""), """", "")

                If ThisBM = False Then
                    Mdata(BlockID, 18) = 0
                Else
                    Mdata(BlockID, 18) = 1
                End If

                Dim ThisFU As Boolean
                ThisFU = False
                ThisFU = Replace(GetSystem("has_refuel", ThisFU, SysString, ""), """", "")

                If ThisFU = False Then
                    Mdata(BlockID, 13) = 0
                Else
                    Mdata(BlockID, 13) = 1
                End If

                Dim ThisRE As Boolean
                ThisRE = False
                ThisRE = Replace(GetSystem("has_rearm", ThisRE, SysString, ""), """", "")

                If ThisRE = False Then
                    Mdata(BlockID, 15) = 0
                Else
                    Mdata(BlockID, 15) = 1
                End If

                Dim ThisRP As Boolean
                ThisRP = False
                ThisRP = Replace(GetSystem("has_repair", ThisRP, SysString, ""), """", "")

                If ThisRP = False Then
                    Mdata(BlockID, 14) = 0
                Else
                    Mdata(BlockID, 14) = 1
                End If

                Dim ThisMT As Boolean
                ThisMT = False
                ThisMT = Replace(GetSystem("has_material_trader", ThisMT, SysString, ""), """", "")

                If ThisMT = False Then
                    Mdata(BlockID, 36) = 0
                Else
                    Mdata(BlockID, 36) = 1
                End If

                Dim ThisTB As Boolean
                ThisTB = False
                ThisTB = Replace(GetSystem("has_technology_broker", ThisTB, SysString, ""), """", "")

                If ThisTB = False Then
                    Mdata(BlockID, 35) = 0
                Else
                    Mdata(BlockID, 35) = 1
                End If

                Dim ThisIF As Boolean
                ThisIF = False
                ThisIF = Replace(GetSystem("has_interstellar_factors", ThisIF, SysString, ""), """", "")

                If ThisIF = False Then
                    Mdata(BlockID, 31) = 0
                Else
                    Mdata(BlockID, 31) = 1
                End If

                Dim ThisOF As Boolean
                ThisOF = False
                Dim ThisOFSub As String = "selling_modules"
                ThisOF = Replace(GetSystem("has_outfitting", ThisOF, SysString, ""), """", "")

                If ThisOF Then
                    Mdata(BlockID, 16) = 1
                    ' The start skips the key plus three characters of separator. RegEnd is the
                    ' relative position of "]" plus RegStart, so the length RegEnd - RegStart - 1
                    ' counts only the characters before "]". For text `1,2]` after the start,
                    ' InStr gives 4 and the length is 3, yielding "1,2".
                    RegStart = InStr(SysString, ThisOFSub, vbBinaryCompare) + Len(ThisOFSub) + 3
                    RegEnd = InStr(Mid(SysString, RegStart), "]", vbBinaryCompare) + RegStart
                    LocalStr = Mid(SysString, RegStart, RegEnd - RegStart - 1)
                    If LocalStr = "" Then
                        Mdata(BlockID, 16) = 0
                        Mdata(BlockID, 39) = ""

                    Else
                        Mdata(BlockID, 16) = 1
                        Mdata(BlockID, 39) = LocalStr
                    End If


                Else
                    Mdata(BlockID, 16) = 0
                    Mdata(BlockID, 39) = ""
                End If

                Dim ThisSH As Boolean
                ThisSH = False
                Dim ThisSHSub As String = "selling_ships"
                Dim ThisSHCount As Long = 0
                ThisSH = Replace(GetSystem("has_shipyard", ThisSH, SysString, ""), """", "")

                If ThisSH Then
                    Mdata(BlockID, 17) = 1
                    ' With a shipyard, column 21 gets the value GetSystem returns for
                    ' selling_ships, converted to Long.
                    ThisSHCount = GetSystem(ThisSHSub, ThisSHCount, SysString, "")
                    Mdata(BlockID, 21) = ThisSHCount
                Else
                    Mdata(BlockID, 17) = 0
                    Mdata(BlockID, 21) = 0
                End If

                'ECONOMY(0)
                Dim Exract As String
                Dim AR_Exract() As String
                Dim PStrong, PWeak As String
                Dim EconomySubString As String = "economies"
                ' Unlike the modules case, RegEnd already subtracts 1, so the length RegEnd -
                ' RegStart also excludes "]". After the quotes are removed, the list is split on
                ' commas.
                RegStart = InStr(SysString, EconomySubString, vbBinaryCompare) + Len(EconomySubString) + 3
                RegEnd = InStr(Mid(SysString, RegStart), "]", vbBinaryCompare) - 1 + RegStart
                Exract = Replace(Mid(SysString, RegStart, RegEnd - RegStart), """", "")

                If Not IsNothing(Exract) Then
                    AR_Exract = Exract.Split(",")
                    'just in case the economy is empty (should not happen anymore, but who knows what they will find)
                    If AR_Exract(0) = "" Then
                        PStrong = "0"
                        PWeak = "0"
                    Else
                        ' The first entry is the strong economy and the second is the weak one. A
                        ' missing second entry becomes "0", and both go through CInt below.
                        PStrong = AR_Exract(0)
                        If UBound(AR_Exract) >= 1 Then
                            PWeak = AR_Exract(1)
                        Else
                            PWeak = "0"
                        End If
                    End If
                Else
                    PStrong = "0"
                    PWeak = "0"
                End If

                Mdata(BlockID, 7) = CInt(PStrong)
                Mdata(BlockID, 8) = CInt(PWeak)


                Dim ThisCF As String = "controllingFaction"
                Dim ThisCfVal As String = ""
                Dim ThisSS As String = "states"
                Dim ThisSSVal As String = ""
                ThisCfVal = GetSystem(ThisCF, ThisCfVal, SysString, "")

                ' States are read, uppercased, only when a controlling faction is present.
                ' Otherwise both columns 26 and 27 are blanked.
                If ThisCfVal <> "" Then
                    Mdata(BlockID, 26) = ThisCfVal
                    ThisSSVal = UCase(GetSystem(ThisSS, ThisSSVal, SysString, ""))
                    Mdata(BlockID, 27) = ThisSSVal
                Else
                    Mdata(BlockID, 26) = ""
                    Mdata(BlockID, 27) = ""
                End If

                Result = 0

                For idx = 1 To AzPlayerShips Step 1
                    ' A player ship matches when its column 4 equals the market's column 4 and its
                    ' column 5 equals the market's column 2.
                    If (Ar_PlayerShips(idx, 4) = Ar_RelayRegMarkets(i, 4) And Ar_PlayerShips(idx, 5) = Ar_RelayRegMarkets(i, 2)) Then
                        ' Each matching ship sets the bit numbered by its column 2. Ships with
                        ' values 1 and 3 give 2 + 8 = 10.
                        Result = Result Or CLng(2 ^ CDbl(Ar_PlayerShips(idx, 2)))

                    End If
                Next

                Mdata(BlockID, 19) = Result

                '20 is rare goods

                For ag = 1 To AzRares Step 1
                    ' The first rare entry whose column 8 equals the market's column 38 supplies
                    ' column 20. If no entry matches, column 20 keeps the copied value.
                    If Ar_DBRares(ag, 8) = Ar_RelayRegMarkets(i, 38) Then
                        Mdata(BlockID, 20) = Ar_DBRares(ag, 1)
                        Exit For
                    End If
                Next


                Dim ThisPC As String = "prohibitedCommodities"
                Dim ThisPCVal As String = ""
                RegStart = InStr(SysString, ThisPC, vbBinaryCompare) + Len(ThisPC) + 3
                RegEnd = InStr(Mid(SysString, RegStart), "]", vbBinaryCompare) - 1 + RegStart
                ' When "]" directly follows the start, RegEnd equals RegStart and an empty string
                ' is stored.
                If RegEnd > RegStart Then
                    LocalStr = Replace(Mid(SysString, RegStart, RegEnd - RegStart), """", "")
                    Mdata(BlockID, 37) = LocalStr
                Else
                    Mdata(BlockID, 37) = ThisPCVal
                End If

                Mdata(BlockID, 34) = Ar_RelayRegMarkets(i, 34) ' MarketUpdated

                ' The finished scratch row replaces the market row, including every column copied
                ' in unchanged.
                For x = 1 To UBound(Ar_RelayRegMarkets, 2) Step 1
                    Ar_RelayRegMarkets(i, x) = Mdata(BlockID, x)
                Next

            End If

ExitLoop:
            ' The abort flag is checked after each row. Exiting here skips the timing and count
            ' for that row.
            If AbortUpdate Then
                Exit For
            End If

            ProcStop = Now

            ProcTime = ProcStop.Subtract(ProcStart)
            ' ProcTicks and AzProcessed are shared counters, so they are updated with Interlocked
            ' calls.
            Threading.Interlocked.Add(ProcTicks, ProcTime.Ticks)

            Threading.Interlocked.Increment(AzProcessed)

        Next i

        ' This is set to True after the loop whether it finished normally or exited through
        ' AbortUpdate.
        PP_Station_BlockReady(BlockID) = True

    End Sub

End Module
