' Refreshes station rows in the 24th and 25th slices of the shared Ar_DBRegMarkets table from the
' raw station text in StationStr, with one routine per slice. Each routine works out its row range
' from BR and UsedCPUCores. It then compares the stored updated_at stamp in column 34 with the one
' in the record. For rows that are newer, or when RenewData forces a refresh, it copies the row
' into its own Mdata scratch row. It fills in service flags, module and commodity lists,
' economies, faction and state, a player-ship bitmask and the rare-item id, then writes the row
' back. Timing and row counts go into ProcTicks and AzProcessed, PP_Station_BlockReady marks a
' finished slice, and AbortUpdate ends a slice early.
Partial Module MD_Parallel


    ''' <summary>
    ''' Processes slice 24. The block number Ci selects the range of rows, the ready flag, the
    ''' NoUpdate entry and the Mdata scratch row, so this slice never writes into another slice's
    ''' scratch data.
    ''' </summary>
    Public Sub C32_Station_Block24()


        Dim Ci As Integer = 24

        ' The flag is cleared on entry and set again after the loop, so a caller polling
        ' PP_Station_BlockReady sees this slice as busy while it runs.
        PP_Station_BlockReady(Ci) = False



        Dim BlockEnd As Integer

        ' The last slice in use runs to AzArr, so rows left over after dividing by BR are still
        ' covered. For example, with BR = 100 and 24 cores, the range is 2301 to AzArr, while with
        ' more cores it is 2301 to 2400.
        If UsedCPUCores = Ci Then
            BlockEnd = AzArr
        Else
            BlockEnd = BR * Ci
        End If


        ' With BR = 100 this gives 100 * 23 + 1 = 2301, just past slice 23's last row (2300), so
        ' the slices do not overlap.
        Dim BlockStart As Integer = BR * (Ci - 1) + 1

        Dim StartDate, EndDate As Date

        For I = BlockStart To BlockEnd

            StartDate = Now

            Dim aSystem As String = StationStr(I - 1)

            ' A missing record skips all the work for this row, but the row is still timed and
            ' counted below.
            If Not IsNothing(aSystem) Then


                ' NoUpdate(Ci) is reset for each row, so a skipped row does not carry over to the
                ' next one.
                NoUpdate(Ci) = False

                Dim UpdtC1 As Integer = Ar_DBRegMarkets(I, 34)

                Dim ItmToGet1 As String = "updated_at"
                Dim ItmRepl1 As Integer = 0
                Dim UpdtC2 As Integer = 0

                UpdtC2 = GetSystem(ItmToGet1, UpdtC2, aSystem, "")


                ' An equal stamp counts as unchanged, so only a strictly newer record is
                ' refreshed, unless RenewData is set. The new stamp is stored before the copy
                ' below, so Mdata picks it up.
                If UpdtC1 >= UpdtC2 And RenewData = False Then
                    NoUpdate(Ci) = True
                Else
                    Ar_DBRegMarkets(I, 34) = UpdtC2
                End If


                If Not NoUpdate(Ci) = True Then


                    ' The whole current row is copied first, so any column not rewritten below
                    ' keeps its old value when the row is written back.
                    For J = 1 To UBound(Ar_DBRegMarkets, 2)
                        Mdata(Ci, J) = Ar_DBRegMarkets(I, J)
                    Next

                    ' DoUpdate is only ever set here, never cleared, so it reports that at least
                    ' one row changed.
                    DoUpdate = True


                    ' This key carries a trailing double quote, unlike the other keys. Block25
                    ' passes the same text as the literal "government""".
                    Dim ItmToGet As String = "government" & Chr(34)
                    Dim jg As String = ""
                    Dim GovOut As String = GetSystem(ItmToGet, jg, aSystem, "")

                    Mdata(Ci, 28) = GovOut



                    Dim ItmToGet10 As String = "allegiance"
                    Dim ItmRepl10 As Integer = 0
                    Dim AllOut As Integer = 0

                    AllOut = GetSystem(ItmToGet10, AllOut, aSystem, "")

                    Mdata(Ci, 6) = AllOut

                    ' The station type is fetched only while column 12 is still 0. Once it is set,
                    ' later refreshes keep the stored value.
                    If Mdata(Ci, 12) = 0 Then
                        Dim ItmToGet12 As String = "type"
                        Dim ItmRepl12 As Integer = 0

                        ItmRepl12 = GetSystem(ItmToGet12, ItmRepl12, aSystem, "")
                        Mdata(Ci, 12) = ItmRepl12
                    End If


                    Dim ItmToGet2 As String = "has_blackmarket"
                    Dim bm As Boolean = False
                    ' Quotes are stripped and the text is converted to Boolean by VB's implicit
                    ' conversion, so the value must read as true or false (or as a number). The
                    ' same pattern sets each 0/1 service column below: 13 refuel, 15 rearm, 14
                    ' repair, 36 material trader, 35 technology broker, 31 interstellar factors.
                    bm = Replace(GetSystem(ItmToGet2, bm, aSystem, ""), Chr(34), "")
                    If bm = True Then
                        Mdata(Ci, 18) = 1
                    Else
                        Mdata(Ci, 18) = 0
                    End If


                    Dim ItmToGet3 As String = "has_refuel"
                    Dim rf As Boolean = False
                    rf = Replace(GetSystem(ItmToGet3, rf, aSystem, ""), Chr(34), "")
                    If rf = True Then
                        Mdata(Ci, 13) = 1
                    Else
                        Mdata(Ci, 13) = 0
                    End If

                    Dim ItmToGet4 As String = "has_rearm"
                    Dim ra As Boolean = False
                    ra = Replace(GetSystem(ItmToGet4, ra, aSystem, ""), Chr(34), "")
                    If ra = True Then
                        Mdata(Ci, 15) = 1
                    Else
                        Mdata(Ci, 15) = 0
                    End If

                    Dim ItmToGet5 As String = "has_repair"
                    Dim rp As Boolean = False
                    rp = Replace(GetSystem(ItmToGet5, rp, aSystem, ""), Chr(34), "")
                    If rp = True Then
                        Mdata(Ci, 14) = 1
                    Else
                        Mdata(Ci, 14) = 0
                    End If

                    Dim ItmToGet13 As String = "has_material_trader"
                    Dim th As Boolean = False
                    th = Replace(GetSystem(ItmToGet13, th, aSystem, ""), Chr(34), "")
                    If th = True Then
                        Mdata(Ci, 36) = 1
                    Else
                        Mdata(Ci, 36) = 0
                    End If

                    Dim ItmToGet21 As String = "has_technology_broker"
                    Dim tb As Boolean = False
                    tb = Replace(GetSystem(ItmToGet21, tb, aSystem, ""), Chr(34), "")
                    If tb = True Then
                        Mdata(Ci, 35) = 1
                    Else
                        Mdata(Ci, 35) = 0
                    End If


                    Dim ItmToGet30 As String = "has_interstellar_factors"
                    Dim if30 As Boolean = False
                    if30 = Replace(GetSystem(ItmToGet30, if30, aSystem, ""), Chr(34), "")
                    If if30 = True Then
                        Mdata(Ci, 31) = 1
                    Else
                        Mdata(Ci, 31) = 0
                    End If


                    Dim ItmToGet22 As String = "has_outfitting"
                    Dim hsr As Boolean = False
                    Dim ItmToGet8 As String = "selling_modules"
                    hsr = Replace(GetSystem(ItmToGet22, hsr, aSystem, ""), Chr(34), "")
                    If hsr = True Then
                        Mdata(Ci, 16) = 1
                        Dim hsr1, hsr2 As Integer

                        ' Starts three characters past the key name. The module list runs up to
                        ' the next "]": if the text after that start is a,b]..., InStr returns 4
                        ' and Mid takes 4 - 1 = 3 characters, giving a,b, with any quotes left in
                        ' place.
                        hsr1 = InStr(aSystem, ItmToGet8) + Len(ItmToGet8) + 3
                        hsr2 = InStr(Mid(aSystem, hsr1), "]") + hsr1

                        Dim hsr3 As String = Mid(aSystem, hsr1, hsr2 - hsr1 - 1)

                        ' An empty list, where "]" comes first, turns the outfitting flag back to
                        ' 0 even though has_outfitting was true.
                        If hsr3 = "" Then
                            Mdata(Ci, 16) = 0
                            Mdata(Ci, 39) = ""
                        Else
                            Mdata(Ci, 16) = 1
                            Mdata(Ci, 39) = hsr3
                        End If


                    Else
                        Mdata(Ci, 16) = 0
                        Mdata(Ci, 39) = ""
                    End If

                    Dim ItmToGet6 As String = "has_shipyard"
                    Dim hsy As Boolean = False
                    Dim ItmToGet7 As String = "selling_ships"
                    Dim LngVar As Long = 0
                    hsy = Replace(GetSystem(ItmToGet6, hsy, aSystem, ""), Chr(34), "")
                    If hsy = True Then


                        Mdata(Ci, 17) = 1

                        ' The ships value is read only when there is a shipyard. Otherwise column
                        ' 21 is set to 0.
                        LngVar = GetSystem(ItmToGet7, LngVar, aSystem, "")
                        Mdata(Ci, 21) = LngVar
                    Else
                        Mdata(Ci, 17) = 0
                        Mdata(Ci, 21) = 0
                    End If


                    Dim sr1, sr2, sr3 As Integer
                    Dim srstr As String
                    Dim ItmToGet9 As String = "economies"

                    ' Takes the text between the key and the next "]", the same way as the module
                    ' list, but strips the quotes. The first two comma-separated entries become
                    ' columns 7 and 8: 1,4 gives 1 and 4, 3 gives 3 and 0, and an empty list gives
                    ' 0 and 0.
                    sr1 = InStr(aSystem, ItmToGet9) + Len(ItmToGet9) + 3
                    sr2 = InStr(Mid(aSystem, sr1), "]") - 1 + sr1
                    sr3 = sr2 - sr1
                    srstr = Replace(Mid(aSystem, sr1, sr3), Chr(34), "")

                    Dim V1 As String
                    Dim V2 As String
                    If Not IsNothing(srstr) Then
                        Dim RV() As String = srstr.Split(",")
                        If RV(0) = "" Then
                            V1 = "0"
                            V2 = "0"
                        Else
                            V1 = RV(0)
                            If RV.Length > 1 Then V2 = RV(1) Else V2 = "0"
                        End If
                    Else
                        V1 = "0"
                        V2 = "0"
                    End If


                    ' CInt needs each entry to be numeric text, and the zero defaults above make
                    ' sure an empty list converts cleanly.
                    Mdata(Ci, 7) = CInt(V1)
                    Mdata(Ci, 8) = CInt(V2)


                    Dim ItmToGet11 As String = "controllingFaction"
                    Dim jq As String = ""
                    Dim ItmToGet1111 As String = "states"

                    Dim jq1 As String = ""

                    jq = GetSystem(ItmToGet11, jq, aSystem, "")

                    ' The states are read only when a controlling faction is present. They are
                    ' stored in upper case, and both columns are cleared when there is no faction.
                    If jq <> "" Then
                        Mdata(Ci, 26) = jq

                        jq1 = UCase(GetSystem(ItmToGet1111, jq1, aSystem, ""))
                        Mdata(Ci, 27) = jq1
                    Else
                        Mdata(Ci, 26) = ""
                        Mdata(Ci, 27) = ""
                    End If

                    ' Builds a bitmask of player ships docked here, with each ship setting 2 ^ its
                    ' column 2, e.g. values 0 and 3 give 1 + 8 = 9.
                    Dim jadd As Object = 0

                    ' A ship matches this market when its columns 4 and 5 equal the market's
                    ' columns 4 and 2.
                    For PS = 1 To AzPlayerShips
                        If (Ar_PlayerShips(PS, 4) = Ar_DBRegMarkets(I, 4)) And (Ar_PlayerShips(PS, 5) = Ar_DBRegMarkets(I, 2)) Then
                            jadd = jadd Or CLng(2 ^ Ar_PlayerShips(PS, 2))
                        End If
                    Next

                    Mdata(Ci, 19) = jadd

                    ' Takes the first rare item whose column 8 equals the market's column 38. If
                    ' none matches, column 20 keeps the value copied from the row.
                    For RX = 1 To AzRares

                        If Ar_DBRares(RX, 8) = Ar_DBRegMarkets(I, 38) Then
                            Mdata(Ci, 20) = Ar_DBRares(RX, 1)
                            Exit For
                        End If
                    Next

                    Dim ItmToGet31 As String = "prohibitedCommodities"

                    Dim sadd11 As String = ""
                    Dim sr11, sr12 As Integer

                    ' If no "]" follows the key, InStr gives 0 and sr12 = sr11 - 1, so the test
                    ' fails and an empty string is stored. An immediate "]" also gives an empty
                    ' string.
                    sr11 = InStr(aSystem, ItmToGet31) + Len(ItmToGet31) + 3
                    sr12 = InStr(Mid(aSystem, sr11), "]") - 1 + sr11
                    If sr12 > sr11 Then
                        srstr = Replace(Mid(aSystem, sr11, sr12 - sr11), Chr(34), "")
                        Mdata(Ci, 37) = srstr
                    Else
                        Mdata(Ci, 37) = sadd11
                    End If


                    ' Column 34 already holds the new stamp from the copy above, and this line
                    ' keeps it equal to the table's value before the write-back.
                    Mdata(Ci, 34) = Ar_DBRegMarkets(I, 34)


                    ' Writes the full scratch row back to row I. Slices cover disjoint row ranges,
                    ' so each table row is written by only one slice.
                    For MD = 1 To UBound(Ar_DBRegMarkets, 2)
                        Ar_DBRegMarkets(I, MD) = Mdata(Ci, MD)
                    Next

                End If

            End If

            ' The check comes after the row's work but before timing, so on abort the current row
            ' is neither timed nor counted, and the ready flag below is still set.
            If AbortUpdate = True Then Exit For

            EndDate = Now

            Dim tspan As TimeSpan = EndDate.Subtract(StartDate)

            ' Both totals are updated with Interlocked, so other routines adding to the same
            ' counters at the same time do not lose updates.
            Threading.Interlocked.Add(ProcTicks, tspan.Ticks)

            Threading.Interlocked.Increment(AzProcessed)


        Next

        PP_Station_BlockReady(Ci) = True

    End Sub

    ''' <summary>
    ''' Processes slice 25 with the same steps and column layout as C32_Station_Block24, using RowSt
    ''' as the block number. The GetSystem default values are passed as literals here (0, "", False,
    ''' 0L) instead of through locals.
    ''' </summary>
    Public Sub C32_Station_Block25()
        Dim T1 As DateTime
        Dim T2 As DateTime
        Dim Dur As TimeSpan
        Dim P1 As Integer
        Dim P2 As Integer

        Dim RowSt As Integer = 25
        PP_Station_BlockReady(RowSt) = False

        Dim MaxNo As Integer
        If UsedCPUCores = RowSt Then 'final process
            MaxNo = AzArr
        Else
            MaxNo = BR * RowSt
        End If

        ' With BR = 100 this gives 2401, one past slice 24's last row of 2400.
        Dim MinNo As Integer = BR * (RowSt - 1) + 1

        For Y = MinNo To MaxNo
            T1 = Now
            Dim ThisStation As String = StationStr(Y - 1)
            If Not IsNothing(ThisStation) Then
                NoUpdate(RowSt) = False
                Dim X As Integer = Ar_DBRegMarkets(Y, 34)
                Dim XX As Integer = GetSystem("updated_at", 0, ThisStation, "")
                ' Column 34 holds the stored updated_at value. The row is refreshed only when the
                ' record is strictly newer, and an equal stamp is skipped, unless RenewData forces a
                ' refresh.
                If X >= XX And RenewData = False Then
                    NoUpdate(RowSt) = True
                Else
                    Ar_DBRegMarkets(Y, 34) = XX
                End If
                ' NoUpdate is read back from the shared array rather than a local, and this
                ' routine alone writes entry RowSt.
                If Not NoUpdate(RowSt) Then
                    For i = 1 To UBound(Ar_DBRegMarkets, 2)
                        Mdata(RowSt, i) = Ar_DBRegMarkets(Y, i)
                    Next
                    DoUpdate = True
                    Dim A As String
                    Dim Z As Integer
                    Dim R As Boolean
                    ' The doubled quote inside the literal gives the key government followed by a
                    ' double quote, the same text Block24 builds with Chr(34).
                    A = GetSystem("government""", "", ThisStation, "")
                    Mdata(RowSt, 28) = A
                    Z = GetSystem("allegiance", 0, ThisStation, "")
                    Mdata(RowSt, 6) = Z
                    If Mdata(RowSt, 12) = 0 Then
                        Z = GetSystem("type", 0, ThisStation, "")
                        Mdata(RowSt, 12) = Z
                    End If
                    ' As in Block24, the quote-stripped text is converted implicitly to Boolean,
                    ' and each has_ key sets a 0/1 service column.
                    R = Replace(GetSystem("has_blackmarket", False, ThisStation, ""), Chr(34), "")
                    If R Then
                        Mdata(RowSt, 18) = 1
                    Else
                        Mdata(RowSt, 18) = 0
                    End If

                    R = Replace(GetSystem("has_refuel", False, ThisStation, ""), Chr(34), "")
                    If R Then
                        Mdata(RowSt, 13) = 1
                    Else
                        Mdata(RowSt, 13) = 0
                    End If
                    R = Replace(GetSystem("has_rearm", False, ThisStation, ""), Chr(34), "")
                    If R Then
                        Mdata(RowSt, 15) = 1
                    Else
                        Mdata(RowSt, 15) = 0
                    End If

                    R = Replace(GetSystem("has_repair", False, ThisStation, ""), Chr(34), "")
                    If R Then
                        Mdata(RowSt, 14) = 1
                    Else
                        Mdata(RowSt, 14) = 0
                    End If

                    R = Replace(GetSystem("has_material_trader", False, ThisStation, ""), Chr(34), "")
                    If R Then
                        Mdata(RowSt, 36) = 1
                    Else
                        Mdata(RowSt, 36) = 0
                    End If

                    R = Replace(GetSystem("has_technology_broker", False, ThisStation, ""), Chr(34), "")
                    If R Then
                        Mdata(RowSt, 35) = 1
                    Else
                        Mdata(RowSt, 35) = 0
                    End If

                    R = Replace(GetSystem("has_interstellar_factors", False, ThisStation, ""), Chr(34), "")
                    If R Then
                        Mdata(RowSt, 31) = 1
                    Else
                        Mdata(RowSt, 31) = 0
                    End If

                    Dim AStr As String = "selling_modules"
                    R = Replace(GetSystem("has_outfitting", False, ThisStation, ""), Chr(34), "")
                    If R Then
                        Mdata(RowSt, 16) = 1
                        ' P2 - P1 - 1 is the length up to just before the first "]" after P1. An
                        ' empty list clears the outfitting flag in column 16.
                        P1 = InStr(ThisStation, AStr) + Len(AStr) + 3
                        P2 = InStr(Mid(ThisStation, P1), "]") + P1
                        Dim SellModuleList As String = Mid(ThisStation, P1, P2 - P1 - 1)
                        If SellModuleList = "" Then
                            Mdata(RowSt, 16) = 0
                            Mdata(RowSt, 39) = ""
                        Else
                            Mdata(RowSt, 16) = 1
                            Mdata(RowSt, 39) = SellModuleList
                        End If
                    Else
                        Mdata(RowSt, 16) = 0
                        Mdata(RowSt, 39) = ""
                    End If

                    Dim SellYards As String = "selling_ships"
                    R = Replace(GetSystem("has_shipyard", False, ThisStation, ""), Chr(34), "")
                    If R Then
                        Mdata(RowSt, 17) = 1
                        Dim SellShips As Long = GetSystem(SellYards, 0L, ThisStation, "")
                        Mdata(RowSt, 21) = SellShips
                    Else
                        Mdata(RowSt, 17) = 0
                        Mdata(RowSt, 21) = 0
                    End If

                    AStr = "economies"
                    P1 = InStr(ThisStation, AStr) + Len(AStr) + 3
                    ' Here P2 already has 1 subtracted, so the length is P2 - P1 and the economies
                    ' text ends just before "]".
                    P2 = InStr(Mid(ThisStation, P1), "]") - 1 + P1
                    Dim FullAEconomyString As String = Replace(Mid(ThisStation, P1, P2 - P1), Chr(34), "")
                    Dim A1 As String
                    Dim A2 As String
                    If Not IsNothing(FullAEconomyString) Then
                        Dim ASplit As String() = FullAEconomyString.Split(","c)
                        If ASplit(0) = "" Then
                            A1 = "0"
                            A2 = "0"
                        Else
                            A1 = ASplit(0)
                            If ASplit.Length > 1 Then A2 = ASplit(1) Else A2 = "0"
                        End If

                    Else
                        A1 = "0"
                        A2 = "0"
                    End If
                    Mdata(RowSt, 7) = CInt(A1)
                    Mdata(RowSt, 8) = CInt(A2)

                    A = GetSystem("controllingFaction", "", ThisStation, "")
                    Dim SValue As String = "states"
                    ' This declaration has no type, so the type of StateStr follows the project's
                    ' Option Infer setting.
                    Dim StateStr = ""
                    If A <> "" Then
                        Mdata(RowSt, 26) = A
                        StateStr = GetSystem(SValue, StateStr, ThisStation, "")
                        Mdata(RowSt, 27) = UCase(StateStr)
                    Else
                        Mdata(RowSt, 26) = ""
                        Mdata(RowSt, 27) = ""
                    End If

                    'Special Resources
                    Dim XVal As Long = 0
                    ' This builds a bit mask of the player ships at this market, setting 2 ^ ship
                    ' type for each one. For example, types 0 and 3 give 1 + 8 = 9.
                    For j = 1 To AzPlayerShips
                        If Ar_PlayerShips(j, 4) = Ar_DBRegMarkets(Y, 4) And Ar_PlayerShips(j, 5) = Ar_DBRegMarkets(Y, 2) Then
                            ' CDbl makes the power a floating-point value, and CLng turns it back
                            ' into a whole number before the Or.
                            XVal = XVal Or CLng(2 ^ CDbl(Ar_PlayerShips(j, 2)))
                        End If
                    Next
                    Mdata(RowSt, 19) = XVal

                    For j = 1 To AzRares
                        If Ar_DBRares(j, 8) = Ar_DBRegMarkets(Y, 38) Then
                            Mdata(RowSt, 20) = Ar_DBRares(j, 1)
                            Exit For
                        End If
                    Next

                    Dim PStr As String = "prohibitedCommodities"
                    Dim PStr2 As String = ""
                    ' If no "]" follows, P2 ends up before P1 and column 37 gets the empty PStr2.
                    ' Otherwise the quote-stripped list up to "]" is stored.
                    P1 = InStr(ThisStation, PStr) + Len(PStr) + 3
                    P2 = InStr(Mid(ThisStation, P1), "]") - 1 + P1
                    If P2 > P1 Then
                        Dim ProhibitedCommodity1 As String = Replace(Mid(ThisStation, P1, P2 - P1), Chr(34), "")
                        Mdata(RowSt, 37) = ProhibitedCommodity1
                    Else
                        Mdata(RowSt, 37) = PStr2
                    End If

                    Mdata(RowSt, 34) = Ar_DBRegMarkets(Y, 34)
                    ' Copies the finished scratch row back over row Y. Only rows MinNo to MaxNo
                    ' are touched, and those belong to this slice alone.
                    For i = 1 To UBound(Ar_DBRegMarkets, 2)
                        Ar_DBRegMarkets(Y, i) = Mdata(RowSt, i)
                    Next

                End If

            End If
            ' Exits before timing, so an aborted row is not counted in AzProcessed, but the ready
            ' flag is still set after the loop.
            If AbortUpdate Then Exit For
            T2 = Now
            Dur = T2.Subtract(T1)
            Threading.Interlocked.Add(ProcTicks, Dur.Ticks)
            Threading.Interlocked.Increment(AzProcessed)
        Next
        PP_Station_BlockReady(RowSt) = True
    End Sub

End Module
