' Refreshes one contiguous slice of the market table from raw station text, as parallel block 29.
' For each row in its range whose station text is present, it compares the stored update stamp
' with the text's updated_at and leaves the row alone if nothing is newer and RenewData is False.
' A changed row is copied into this block's own Mdata row, and service flags, economies, faction,
' docked-ship bits, rare goods and prohibited commodities are filled in before the row is copied
' back. PP_Station_BlockReady(29) is False while the block runs and True when it ends, and the
' shared time and count totals are added with Interlocked calls.
Partial Module MD_Parallel

    Public Sub C32_Station_Block29()

        ' Ct picks this block's own slots in PP_Station_BlockReady, NoUpdate and Mdata, so no two
        ' blocks write the same scratch row.
        Const Ct As Integer = 29
        Dim a
        PP_Station_BlockReady(Ct) = False
        Dim Start, Finish As Date
        Dim azSt As Integer
        Dim Ks As Integer
        Dim Store As String
        Dim Out() As String
        Dim p1 As Integer
        Dim p2 As Integer
        Dim a_Test As String
        Dim b_Test As Boolean
        Dim c_Test As Boolean
        Dim d_Test As Boolean
        Dim e_Test As Boolean
        Dim f_Test As Boolean
        Dim g_Test As Boolean
        Dim h_Test As Boolean
        Dim i_Test As Boolean
        Dim k_Test As Boolean
        Dim w_Test As String
        Dim n_Test As Long
        Dim p_Test As String
        Dim q_Test As String
        Dim r_Test As String
        Dim s_Test As String
        Dim t_Test As String
        Dim o_Test As String

        Dim Azd As Integer
        ' Rows run from Ct*BR-BR+1 to BR*Ct, so with BR = 100 this block covers rows 2801 to 2900.
        ' If block 29 is the last used core, it runs on to AzArr and picks up the leftover rows.
        If UsedCPUCores = Ct Then Azd = AzArr Else Azd = BR * Ct ' Devide MarketDB to Amount of Cores
        For azSt = Ct * BR - BR + 1 To Azd
            Start = Now
            ' StationStr is indexed from zero while market rows start at 1, hence azSt - 1.
            If Not IsNothing(StationStr(azSt - 1)) Then

                NoUpdate(Ct) = False
                Dim Upd_Old As Integer = Ar_DBRegMarkets(azSt, 34)
                Dim Upd_New As Integer = 0
                Upd_New = GetSystem("updated_at", Upd_New, StationStr(azSt - 1), "")
                ' Column 34 holds the last applied stamp. A new stamp is stored here before the
                ' row copy, so it travels into Mdata and back.
                If Upd_Old >= Upd_New And RenewData = False Then
                    NoUpdate(Ct) = True
                Else
                    Ar_DBRegMarkets(azSt, 34) = Upd_New
                End If


                If NoUpdate(Ct) = False Then

                    ' Copying the whole row first means every column not rewritten below goes back
                    ' unchanged.
                    For Ks = 1 To UBound(Ar_DBRegMarkets, 2) Step 1
                        Mdata(Ct, Ks) = Ar_DBRegMarkets(azSt, Ks)
                    Next Ks

                    DoUpdate = True

                    Mdata(Ct, 28) = GetSystem("government" & Chr(34), "", StationStr(azSt - 1), "")
                    Mdata(Ct, 6) = CInt(GetSystem("allegiance", 0, StationStr(azSt - 1), ""))

                    ' The station type is filled only while it is still 0, so a known type is
                    ' never overwritten.
                    If Mdata(Ct, 12) = 0 Then Mdata(Ct, 12) = CInt(GetSystem("type", 0, StationStr(azSt - 1), ""))

                    ' Each flag has its quotes stripped so the text can be compared with True. A
                    ' match stores 1 in the column and anything else stores 0.
                    If Replace(GetSystem("has_blackmarket", b_Test, StationStr(azSt - 1), ""), Chr(34), "") = True Then Mdata(Ct, 18) = 1 Else Mdata(Ct, 18) = 0
                    If Replace(GetSystem("has_refuel", c_Test, StationStr(azSt - 1), ""), Chr(34), "") = True Then Mdata(Ct, 13) = 1 Else Mdata(Ct, 13) = 0
                    If Replace(GetSystem("has_rearm", d_Test, StationStr(azSt - 1), ""), Chr(34), "") = True Then Mdata(Ct, 15) = 1 Else Mdata(Ct, 15) = 0
                    If Replace(GetSystem("has_repair", e_Test, StationStr(azSt - 1), ""), Chr(34), "") = True Then Mdata(Ct, 14) = 1 Else Mdata(Ct, 14) = 0
                    If Replace(GetSystem("has_material_trader", f_Test, StationStr(azSt - 1), ""), Chr(34), "") = True Then Mdata(Ct, 36) = 1 Else Mdata(Ct, 36) = 0
                    If Replace(GetSystem("has_technology_broker", g_Test, StationStr(azSt - 1), ""), Chr(34), "") = True Then Mdata(Ct, 35) = 1 Else Mdata(Ct, 35) = 0
                    If Replace(GetSystem("has_interstellar_factors", h_Test, StationStr(azSt - 1), ""), Chr(34), "") = True Then Mdata(Ct, 31) = 1 Else Mdata(Ct, 31) = 0
                    If Replace(GetSystem("has_outfitting", i_Test, StationStr(azSt - 1), ""), Chr(34), "") = True Then

                        Mdata(Ct, 16) = 1
                        ' p1 skips the key plus quote, colon and "[". p2 lands one past the next
                        ' "]". So "selling_modules":[12,34] gives Store = "12,34", and [] gives
                        ' "".
                        a_Test = "selling_modules" : p1 = InStr(StationStr(azSt - 1), a_Test) + Len(a_Test) + 3 : p2 = InStr(Mid(StationStr(azSt - 1), p1), "]") + p1 : Store = Mid(StationStr(azSt - 1), p1, p2 - p1 - 1)

                        ' An empty module list clears the outfitting flag even when has_outfitting
                        ' is true.
                        If Store = "" Then ' check lenght, with 3 so removed [] characters at start and end
                            Mdata(Ct, 16) = 0
                            Mdata(Ct, 39) = ""
                        Else
                            Mdata(Ct, 16) = 1 : Mdata(Ct, 39) = Store
                        End If
                    Else
                        Mdata(Ct, 16) = 0
                        Mdata(Ct, 39) = ""
                    End If


                    If Replace(GetSystem("has_shipyard", k_Test, StationStr(azSt - 1), ""), Chr(34), "") = True Then
                        Mdata(Ct, 17) = 1 : n_Test = 0 : n_Test = GetSystem("selling_ships", n_Test, StationStr(azSt - 1), "") : Mdata(Ct, 21) = n_Test
                    Else
                        Mdata(Ct, 17) = 0 : Mdata(Ct, 21) = 0
                    End If

                    ' Here p2 points at the "]" itself. So "economies":["4","7"] gives "4,7" once
                    ' the quotes are removed.
                    w_Test = "economies" : p1 = InStr(StationStr(azSt - 1), w_Test) + Len(w_Test) + 3 : p2 = InStr(Mid(StationStr(azSt - 1), p1), "]") - 1 + p1 : Store = Replace(Mid(StationStr(azSt - 1), p1, p2 - p1), Chr(34), "")

                    If Not IsNothing(Store) Then
                        Out = Store.Split(",")

                        ' An empty list splits into one empty item, and both economies become 0.
                        ' With a single economy, the second becomes 0.
                        If Out(0) = "" Then
                            p_Test = "0" : q_Test = "0"
                        Else
                            p_Test = Out(0) : q_Test = If(Out.Length > 1, Out(1), "0")
                        End If
                    Else
                        p_Test = "0" : q_Test = "0"
                    End If

                    Mdata(Ct, 7) = CInt(p_Test) : Mdata(Ct, 8) = CInt(q_Test)

                    r_Test = GetSystem("controllingFaction", "", StationStr(azSt - 1), "")
                    ' Faction states are stored only alongside a non-empty controlling faction.
                    ' Otherwise both columns are cleared.
                    If r_Test <> "" Then
                        Mdata(Ct, 26) = r_Test : s_Test = UCase(GetSystem("states", "", StationStr(azSt - 1), "")) : Mdata(Ct, 27) = s_Test
                    Else
                        Mdata(Ct, 26) = "" : Mdata(Ct, 27) = ""
                    End If

                    ' a is reset so one row's ship bits never carry into the next.
                    a = 0
                    For Ks = 1 To AzPlayerShips Step 1
                        ' Each owned ship docked here sets 2 to the power of its type, so types 1
                        ' and 3 give 10.
                        If Ar_PlayerShips(Ks, 4) = Ar_DBRegMarkets(azSt, 4) And Ar_PlayerShips(Ks, 5) = Ar_DBRegMarkets(azSt, 2) Then a = a Or CLng(2 ^ Ar_PlayerShips(Ks, 2))
                    Next Ks

                    Mdata(Ct, 19) = a
                    ' The first rare whose column 8 equals the row's column 38 wins. With no
                    ' match, column 20 keeps its stored value.
                    For Rs As Long = 1 To AzRares Step 1
                        If Ar_DBRares(Rs, 8) = Ar_DBRegMarkets(azSt, 38) Then Mdata(Ct, 20) = Ar_DBRares(Rs, 1) : Exit For
                    Next Rs

                    t_Test = "prohibitedCommodities"

                    o_Test = ""
                    p1 = InStr(StationStr(azSt - 1), t_Test) + Len(t_Test) + 3
                    p2 = InStr(Mid(StationStr(azSt - 1), p1), "]") - 1 + p1
                    ' p2 > p1 only when there is text between the brackets. "[]" leaves the column
                    ' empty.
                    If p2 > p1 Then
                        Store = Replace(Mid(StationStr(azSt - 1), p1, p2 - p1), Chr(34), "") : Mdata(Ct, 37) = Store
                    Else
                        Mdata(Ct, 37) = o_Test
                    End If

                    Mdata(Ct, 34) = Ar_DBRegMarkets(azSt, 34)

                    ' Writing back the whole Mdata row is what makes the changes and the new stamp
                    ' stick.
                    For Ks = 1 To UBound(Ar_DBRegMarkets, 2) Step 1
                        Ar_DBRegMarkets(azSt, Ks) = Mdata(Ct, Ks)
                    Next Ks
                End If ' No Update
            End If ' Empty

            ' On abort, the loop ends before this row's time and count are added.
            If AbortUpdate Then Exit For
            Finish = Now
            Dim Duration As System.TimeSpan = Finish.Subtract(Start)
            ' Other blocks add to the same totals, so Interlocked keeps each addition whole.
            Threading.Interlocked.Add(ProcTicks, Duration.Ticks)
            Threading.Interlocked.Increment(AzProcessed)
        Next azSt

        ' The flag is set whether the loop finished or was aborted.
        PP_Station_BlockReady(Ct) = True

    End Sub


End Module
