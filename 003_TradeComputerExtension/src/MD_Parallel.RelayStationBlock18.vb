' Refreshes one slice of the station table from raw station text, as one of several blocks run
' side by side. Each block owns its own row of the Mdata scratch array and its own NoUpdate and
' PP_Station_BlockReady slots. For each station in the slice, the stored updated_at value decides
' whether to parse. A changed row is copied into the scratch row, overwritten field by field from
' the text with GetSystem and substring slicing, and copied back. The shared counters ProcTicks
' and AzProcessed are updated with Interlocked, and the ready flag is cleared on entry and set
' after the loop.
Partial Module MD_Parallel
    'Parallel Processing
    'Block 18
    Sub C32_Relay_Station_Block18()
        Dim BlockNr As Integer = 18

        ' Cleared on entry so the flag reads False for as long as this block is running.
        PP_Station_BlockReady(BlockNr) = False

        Dim R2_T_Start As DateTime
        Dim R2_T_End As DateTime
        Dim StartS As Integer
        Dim EndS As Integer

        ' The slice is BR rows wide: block 18 covers BR*17+1 to BR*18, e.g. BR = 100 gives 1701 to
        ' 1800. When this is the last block in use (UsedCPUCores = 18) it runs to AzArr, so the
        ' rows left over after the even split are also covered.
        For J As Integer = (BR * (BlockNr - 1)) + 1 To If(UsedCPUCores = BlockNr, _
                               AzArr, _
                               (BR * (BlockNr)))

            R2_T_Start = Now()

            ' StationStr is zero-based while station rows start at 1, hence J - 1; a Nothing entry
            ' skips parsing but is still timed and counted.
            Dim xData As String = StationStr(J - 1)

            If IsNothing(xData) = False Then
                'Check if update is needed
                NoUpdate(BlockNr) = False

                Dim ExtVar As Integer = Ar_RelayRegMarkets(J, 34)
                Dim IntServerVar As Integer = GetSystem("updated_at", 0, xData, "")

                ' A row is reparsed only when the text carries a newer updated_at than column 34,
                ' or RenewData forces it; equal values skip. The new value is stored before the
                ' row copy so it travels into Mdata.
                If ExtVar >= IntServerVar And RenewData = False Then
                    NoUpdate(BlockNr) = True
                Else
                    Ar_RelayRegMarkets(J, 34) = IntServerVar
                End If

                If NoUpdate(BlockNr) = False Then


                    ' Copying the whole row first means any column the parsing leaves alone, or
                    ' sets only conditionally such as type (12) and rare (20), keeps its stored
                    ' value when the row is written back.
                    For K As Integer = 1 To UBound(Ar_RelayRegMarkets, 2)
                        Mdata(BlockNr, K) = Ar_RelayRegMarkets(J, K)
                    Next

                    'Updates needed
                    DoUpdate = True


                    Mdata(BlockNr, 28) = GetSystem("government""", "", xData, "")
                    Mdata(BlockNr, 6) = CInt(GetSystem("allegiance", 0, xData, ""))
                    ' A nonzero stored type is kept; the text is read only when none is set.
                    If Mdata(BlockNr, 12) = 0 Then
                        ' Type (12)
                        Mdata(BlockNr, 12) = CInt(GetSystem("type", 0, xData, ""))
                    End If

                    ' has_blackmarket = BM (18)
                    If CBool(Replace(GetSystem("has_blackmarket", False, xData, ""), Chr(34), "")) = True Then
                        Mdata(BlockNr, 18) = 1
                    Else
                        Mdata(BlockNr, 18) = 0
                    End If

                    'has_refuel = FU (13)
                    If CBool(Replace(GetSystem("has_refuel", False, xData, ""), Chr(34), "")) = True Then
                        Mdata(BlockNr, 13) = 1
                    Else
                        Mdata(BlockNr, 13) = 0
                    End If

                    'has_rearm (15)
                    If CBool(Replace(GetSystem("has_rearm", False, xData, ""), Chr(34), "")) = True Then
                        Mdata(BlockNr, 15) = 1
                    Else
                        Mdata(BlockNr, 15) = 0
                    End If

                    ' Like the flags above, the value is read with False as default, its double
                    ' quotes are removed so CBool can parse it, and the column gets 1 or 0.
                    If CBool(Replace(GetSystem("has_repair", False, xData, ""), Chr(34), "")) = True Then
                        Mdata(BlockNr, 14) = 1
                    Else
                        Mdata(BlockNr, 14) = 0
                    End If

                    If CBool(Replace(GetSystem("has_material_trader", False, xData, ""), Chr(34), "")) = True Then
                        Mdata(BlockNr, 36) = 1
                    Else
                        Mdata(BlockNr, 36) = 0
                    End If

                    If CBool(Replace(GetSystem("has_technology_broker", False, xData, ""), Chr(34), "")) = True Then
                        Mdata(BlockNr, 35) = 1
                    Else
                        Mdata(BlockNr, 35) = 0
                    End If

                    If CBool(Replace(GetSystem("has_interstellar_factors", False, xData, ""), Chr(34), "")) = True Then
                        Mdata(BlockNr, 31) = 1
                    Else
                        Mdata(BlockNr, 31) = 0
                    End If


                    'has_outfitting = OT (16)
                    Dim StServ As String = "selling_modules"
                    If CBool(Replace(GetSystem("has_outfitting", False, xData, ""), Chr(34), "")) = True Then
                        Mdata(BlockNr, 16) = 1
                        ' Skips the key name plus three characters (in compact JSON, the closing
                        ' quote, colon and opening bracket) so StartS lands on the first list
                        ' element.
                        StartS = InStr(xData, StServ, CompareMethod.Binary) + Len(StServ) + 3
                        ' EndS points one past the closing bracket, so the length EndS - StartS -
                        ' 1 is the text between the brackets, e.g. a list 12,34 puts ] at offset 6
                        ' and gives length 5.
                        EndS = InStr(Mid(xData, StartS), "]", CompareMethod.Binary) + StartS
                        Dim DetectS As String = Mid(xData, StartS, EndS - StartS - 1)
                        ' An empty module list clears the outfitting flag even when has_outfitting
                        ' is true.
                        If DetectS = "" Then
                            Mdata(BlockNr, 16) = 0
                            Mdata(BlockNr, 39) = ""
                        Else
                            Mdata(BlockNr, 16) = 1
                            Mdata(BlockNr, 39) = DetectS
                        End If
                    Else
                        Mdata(BlockNr, 16) = 0
                        Mdata(BlockNr, 39) = ""
                    End If


                    ' has_shipyard = SHIP-S (17)
                    StServ = "selling_ships"
                    If CBool(Replace(GetSystem("has_shipyard", False, xData, ""), Chr(34), "")) = True Then
                        Mdata(BlockNr, 17) = 1
                        ' Column 21 receives the selling_ships value as a Long, with 0 as default.
                        Mdata(BlockNr, 21) = CLng(GetSystem("selling_ships", CLng(0), xData, ""))
                    Else
                        Mdata(BlockNr, 17) = 0
                        Mdata(BlockNr, 21) = 0
                    End If

                    'update economies (7/8)

                    Dim DE As String = "economies"
                    StartS = InStr(xData, DE, CompareMethod.Binary) + Len(DE) + 3
                    ' Here EndS is the bracket position itself, so EndS - StartS is again the text
                    ' inside the brackets; quotes are then stripped.
                    EndS = InStr(Mid(xData, StartS), "]", CompareMethod.Binary) - 1 + StartS
                    Dim ST As String = Replace(Mid(xData, StartS, EndS - StartS), Chr(34), "")

                    Dim EconData As String
                    Dim EconData2 As String
                    Dim econ() As String
                    Dim Econ1 As String
                    Dim Econ2 As String

                    If IsNothing(ST) = False Then
                        econ = ST.Split(",")
                        ' Economies become columns 7 and 8: 1,4 gives 1 and 4, a single entry 3
                        ' gives 3 and 0, and an empty list gives 0 and 0; entries past the second
                        ' are ignored.
                        If econ(0) = "" Then
                            Econ1 = "0"
                            Econ2 = "0"
                        Else
                            Econ1 = econ(0)
                            If econ.Length > 1 Then
                                Econ2 = econ(1)
                            Else
                                Econ2 = "0"
                            End If
                        End If

                        EconData = Econ1
                        EconData2 = Econ2

                    Else
                        EconData = "0"
                        EconData2 = "0"
                    End If

                    Mdata(BlockNr, 7) = CInt(EconData)
                    Mdata(BlockNr, 8) = CInt(EconData2)

                    'update controllingFaction (26), states (27)

                    Dim CFServ As String = "controllingFaction"
                    Dim CrFa As String = ""
                    Dim CoFac As String = "states"
                    Dim CoFacData As String = ""

                    CrFa = GetSystem(CFServ, CrFa, xData, "")

                    ' Without a controlling faction both faction columns are cleared; otherwise
                    ' states is read and upper-cased.
                    If CrFa <> "" Then
                        'Data found

                        Mdata(BlockNr, 26) = CrFa

                        CoFacData = UCase(GetSystem(CoFac, CoFacData, xData, ""))

                        Mdata(BlockNr, 27) = CoFacData
                    Else
                        Mdata(BlockNr, 26) = ""
                        Mdata(BlockNr, 27) = ""
                    End If

                    'Update PlayerNr (19)
                    Dim X4 As Object = 0
                    ' Each ship docked here sets 2 raised to the power of its column 2 value, e.g.
                    ' values 0 and 3 give 1 + 8 = 9.
                    For DetectP As Integer = 1 To AzPlayerShips
                        ' A ship counts as docked here when its column 4 equals the station's
                        ' column 4 and its column 5 equals the station's column 2; with Or, two
                        ' ships with the same value set the bit only once.
                        If (Ar_PlayerShips(DetectP, 4) = Ar_RelayRegMarkets(J, 4)) And (Ar_PlayerShips(DetectP, 5) = Ar_RelayRegMarkets(J, 2)) Then
                            X4 = X4 Or CLng(2 ^ Ar_PlayerShips(DetectP, 2))
                        End If
                    Next
                    Mdata(BlockNr, 19) = X4


                    For DetectR As Long = 1 To AzRares
                        ' The first rare whose column 8 matches the station's column 38 fills
                        ' column 20; with no match, column 20 keeps the copied value.
                        If Ar_DBRares(DetectR, 8) = Ar_RelayRegMarkets(J, 38) Then
                            Mdata(BlockNr, 20) = Ar_DBRares(DetectR, 1)
                            Exit For
                        End If
                    Next

                    'prohibited commodities (37)
                    Dim StSerProhi As String = "prohibitedCommodities"
                    Dim StTxtProhi As String = ""
                    StartS = InStr(xData, StSerProhi, CompareMethod.Binary) + Len(StSerProhi) + 3
                    EndS = InStr(Mid(xData, StartS), "]", CompareMethod.Binary) - 1 + StartS
                    ' EndS > StartS only when the brackets enclose at least one character, so an
                    ' empty list stores an empty string; otherwise the list text is kept
                    ' comma-separated with quotes removed.
                    If EndS > StartS Then
                        ST = Replace(Mid(xData, StartS, EndS - StartS), Chr(34), "")
                        Mdata(BlockNr, 37) = ST
                    Else
                        Mdata(BlockNr, 37) = StTxtProhi
                    End If

                    'updated_at (34)
                    Mdata(BlockNr, 34) = Ar_RelayRegMarkets(J, 34)

                    'Update stations base data
                    For K As Integer = 1 To UBound(Ar_RelayRegMarkets, 2)
                        ' Writing the scratch row back publishes the update into the station
                        ' table.
                        Ar_RelayRegMarkets(J, K) = Mdata(BlockNr, K)
                    Next
                End If

            End If

            ' Stopping here skips the timing and count for the current station, and the ready flag
            ' is still set after the loop.
            If AbortUpdate = True Then
                Exit For
            End If

            R2_T_End = Now
            Dim Time_Difference_R6 As TimeSpan
            Time_Difference_R6 = R2_T_End.Subtract(R2_T_Start)
            ' Interlocked keeps the add and the increment below atomic because every block adds to
            ' the same ProcTicks and AzProcessed counters.
            Threading.Interlocked.Add(ProcTicks, Time_Difference_R6.Ticks)

            Threading.Interlocked.Increment(AzProcessed)
        Next
        ' Set only after the loop ends, whether it ran to the end of the slice or AbortUpdate
        ' stopped it.
        PP_Station_BlockReady(BlockNr) = True

    End Sub


End Module
