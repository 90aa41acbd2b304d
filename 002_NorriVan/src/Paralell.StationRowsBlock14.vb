' Refreshes one fixed slice of the station table, block 14, from each station's text record, so
' that it can run alongside other block routines. Each station row is copied into row x of the
' shared scratch array Mdata, has its fields overwritten with values read through GetSystem or cut
' from the text, and is copied back. PP_Stations_BlockReady(x) is False while the block runs and
' True once it ends. The shared counters ProcTicks and AzProcessed are changed only through
' Interlocked calls.
Partial Module Paralell
    Public Sub C32_Station_Block14()
        Dim x As Integer = 14

        PP_Stations_BlockReady(x) = False

        Dim F1 As DateTime
        Dim F2 As DateTime
        Dim RTicks As TimeSpan

        Dim AzLimit As Integer

        ' The last block in use takes every remaining row up to AzDBRegMarkets, so rows beyond an
        ' even split are not lost. Other blocks stop at BR * x. With BR = 100, block 14 covers
        ' rows 1301 to 1400.
        If UsedCPUCores = x Then
            AzLimit = AzDBRegMarkets
        Else
            AzLimit = BR * x
        End If

        Dim y As Integer
        Dim StartingStation As Integer = BR * (x - 1) + 1

        Dim xstart As Integer
        Dim xfinished As Integer
        Dim xsubstring As String

        Dim tcStrArry As String()

        For i As Integer = StartingStation To AzLimit
            F1 = Now


            ' StationStr is zero-based while the table rows are one-based, hence i - 1.
            Dim AStation As String = StationStr(i - 1)

            ' A missing record skips all parsing, but the timing and counting at the end of the
            ' loop still happen.
            If Not IsNothing(AStation) Then

                NoUpdate(x) = False

                y = Ar_DBRegMarkets(i, 34)

                Dim UpdatedAt As Integer = 0
                UpdatedAt = GetSystem("updated_at", UpdatedAt, AStation, False, "")

                ' Column 34 holds the stored updated_at value. An equal or older fetched value
                ' means the row is left untouched. A newer one is written back first, so it is
                ' carried into Mdata by the copy below.
                If y >= UpdatedAt Then
                    NoUpdate(x) = True
                Else
                    Ar_DBRegMarkets(i, 34) = UpdatedAt
                End If

                If NoUpdate(x) = False Then

                    ' Every column is staged in Mdata row x, so columns this routine does not set
                    ' keep their stored values when the row is copied back.
                    For p = 1 To UBound(Ar_DBRegMarkets, 2)
                        Mdata(x, p) = Ar_DBRegMarkets(i, p)
                    Next

                    DoUpdate = True

                    Dim j As String = ""
                    j = GetSystem("government""", j, AStation, False, "")

                    Mdata(x, 28) = j

                    Dim iv As Integer = 0
                    iv = GetSystem("allegiance", iv, AStation, False, "")

                    Mdata(x, 6) = iv

                    If Mdata(x, 12) = 0 Then
                        Dim it As Integer = 0
                        it = GetSystem("type", it, AStation, False, "")

                        Mdata(x, 12) = it
                    End If

                    ' Each has_* value is turned into 1 or 0 after its quote characters are
                    ' removed. CBool needs text it can read as a Boolean.
                    If CBool(Replace(GetSystem("has_blackmarket", False, AStation, False, ""), """", "")) = True Then
                        Mdata(x, 18) = 1
                    Else
                        Mdata(x, 18) = 0
                    End If

                    If CBool(Replace(GetSystem("has_refuel", False, AStation, False, ""), """", "")) = True Then
                        Mdata(x, 13) = 1
                    Else
                        Mdata(x, 13) = 0
                    End If

                    If CBool(Replace(GetSystem("has_rearm", False, AStation, False, ""), """", "")) = True Then
                        Mdata(x, 15) = 1
                    Else
                        Mdata(x, 15) = 0
                    End If

                    If CBool(Replace(GetSystem("has_repair", False, AStation, False, ""), """", "")) = True Then
                        Mdata(x, 14) = 1
                    Else
                        Mdata(x, 14) = 0
                    End If

                    If CBool(Replace(GetSystem("has_material_trader", False, AStation, False, ""), """", "")) = True Then
                        Mdata(x, 36) = 1
                    Else
                        Mdata(x, 36) = 0
                    End If

                    If CBool(Replace(GetSystem("has_technology_broker", False, AStation, False, ""), """", "")) = True Then
                        Mdata(x, 35) = 1
                    Else
                        Mdata(x, 35) = 0
                    End If

                    If CBool(Replace(GetSystem("has_interstellar_factors", False, AStation, False, ""), """", "")) = True Then
                        Mdata(x, 31) = 1
                    Else
                        Mdata(x, 31) = 0
                    End If

                    Dim MLook As String = "selling_modules"

                    If CBool(Replace(GetSystem("has_outfitting", False, AStation, False, ""), """", "")) Then
                        Mdata(x, 16) = 1
                        ' The start position is three characters past the key name. The end is the
                        ' first "]" after that point. The taken length xfinished - xstart - 1
                        ' stops one character before the bracket. If "]" is the 5th character from
                        ' xstart, the 4 characters before it are taken.
                        xstart = InStr(AStation, MLook) + Len(MLook) + 3
                        xfinished = InStr(Mid(AStation, xstart), "]") + xstart

                        xsubstring = Mid(AStation, xstart, xfinished - xstart - 1)
                        ' An outfitting flag with an empty module list is stored as no outfitting.
                        If xsubstring = "" Then
                            Mdata(x, 16) = 0
                            Mdata(x, 39) = ""
                        Else
                            Mdata(x, 16) = 1
                            Mdata(x, 39) = xsubstring
                        End If
                    Else
                        Mdata(x, 16) = 0
                        Mdata(x, 39) = ""
                    End If

                    Dim SLook As String = "selling_ships"
                    Dim SVal As Long = 0

                    If CBool(Replace(GetSystem("has_shipyard", False, AStation, False, ""), """", "")) Then
                        Mdata(x, 17) = 1
                        SVal = GetSystem(SLook, SVal, AStation, False, "")
                        Mdata(x, 21) = SVal
                    Else
                        Mdata(x, 17) = 0
                        Mdata(x, 21) = 0
                    End If

                    Dim ELook As String = "economies"
                    xstart = InStr(AStation, ELook) + Len(ELook) + 3
                    ' This uses the same bounds as the module list, written with the -1 in
                    ' xfinished instead of in the length.
                    xfinished = InStr(Mid(AStation, xstart), "]") - 1 + xstart
                    xsubstring = Replace(Mid(AStation, xstart, xfinished - xstart), """", "")

                    Dim TheVarOne As String
                    Dim TheVarTwo As String

                    If Not IsNothing(xsubstring) Then
                        ' Only the first two list entries are kept, as columns 7 and 8. A missing
                        ' second entry or an empty list gives "0". CInt then needs each kept entry
                        ' to be numeric.
                        tcStrArry = xsubstring.Split(","c)
                        If tcStrArry(0) = "" Then
                            TheVarOne = "0"
                            TheVarTwo = "0"
                        Else
                            TheVarOne = tcStrArry(0)
                            If tcStrArry.Length > 1 Then TheVarTwo = tcStrArry(1) Else TheVarTwo = "0"
                        End If
                    Else
                        TheVarOne = "0"
                        TheVarTwo = "0"
                    End If

                    Mdata(x, 7) = CInt(TheVarOne)
                    Mdata(x, 8) = CInt(TheVarTwo)

                    Dim Linfluence As String = "controllingFaction"
                    Dim TheInfluence As String = ""
                    Dim TheState As String = "states"
                    Dim ActualState As String = ""

                    TheInfluence = GetSystem(Linfluence, TheInfluence, AStation, False, "")

                    ' The state is read and upper-cased only when a controlling faction is
                    ' present. Otherwise both columns are cleared.
                    If TheInfluence <> "" Then
                        Mdata(x, 26) = TheInfluence
                        ActualState = UCase(GetSystem(TheState, ActualState, AStation, False, ""))
                        Mdata(x, 27) = ActualState
                    Else
                        Mdata(x, 26) = ""
                        Mdata(x, 27) = ""
                    End If

                    Dim XVal As Long = 0

                    For g As Integer = 1 To AzPlayerShips
                        If Ar_PlayerShips(g, 4) = Ar_DBRegMarkets(i, 4) And Ar_PlayerShips(g, 5) = Ar_DBRegMarkets(i, 2) Then
                            ' Each matching player ship sets bit 2 ^ (ship column 2). A ship
                            ' matches when its columns 4 and 5 equal the station's columns 4 and
                            ' 2. Ships with values 1 and 3 give 2 + 8 = 10. Duplicate values leave
                            ' the bit set once.
                            XVal = XVal Or CLng(2 ^ CDbl(Ar_PlayerShips(g, 2)))
                        End If
                    Next

                    Mdata(x, 19) = XVal

                    ' Only the first rare whose column 7 equals the station's column 38 is used.
                    ' With no match, column 20 keeps the value copied from the table.
                    For z As Integer = 1 To AzRares
                        If Ar_DBRares(z, 7) = Ar_DBRegMarkets(i, 38) Then
                            Mdata(x, 20) = Ar_DBRares(z, 1)

                            Exit For
                        End If
                    Next

                    Dim PLook As String = "prohibitedCommodities"
                    Dim PSubstring As String = ""
                    xstart = InStr(AStation, PLook) + Len(PLook) + 3
                    xfinished = InStr(Mid(AStation, xstart), "]") - 1 + xstart

                    ' The list is stored only when at least one character lies before the "]".
                    ' Otherwise an empty string is stored.
                    If xfinished > xstart Then
                        xsubstring = Replace(Mid(AStation, xstart, xfinished - xstart), """", "")

                        Mdata(x, 37) = xsubstring
                    Else
                        Mdata(x, 37) = PSubstring
                    End If

                    Mdata(x, 34) = Ar_DBRegMarkets(i, 34)

                    ' This writes the staged row back over the table row, which makes the
                    ' refreshed values visible outside this block.
                    For p = 1 To UBound(Ar_DBRegMarkets, 2)
                        Ar_DBRegMarkets(i, p) = Mdata(x, p)
                    Next

                End If
            End If

            ' The abort check runs once per station, after the current row is written. The block
            ' then still reaches the line that marks it ready.
            If AbortUpdate = True Then
                Exit For
            End If

            F2 = Now
            RTicks = F2.Subtract(F1)

            ' Interlocked makes each add and increment atomic, so concurrent blocks do not lose
            ' updates to the shared totals. Skipped stations are counted and timed too.
            Threading.Interlocked.Add(ProcTicks, RTicks.Ticks)

            Threading.Interlocked.Increment(AzProcessed)
        Next

        PP_Stations_BlockReady(x) = True
    End Sub
End Module
