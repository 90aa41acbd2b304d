' Refreshes one fixed slice of the station table, block 19, from the JSON text held for each
' station, and raises a per-block ready flag when the slice is done. Each row whose JSON carries a
' newer updated_at than the stored one is copied into this block's own scratch row of Mdata,
' overwritten field by field with values cut from the JSON, then copied back. Rows with no JSON or
' no newer timestamp are left as they were. Rows are still timed and counted in shared totals, and
' an abort request stops the slice after the current row.
Partial Module Paralell
    Public Sub C32_Station_Block19()
        Dim OB As Integer = 19
        ' Cleared first so anything polling the flag sees this block as busy until the loop ends.
        PP_Stations_BlockReady(OB) = False
        Dim s_time As Date, e_time As Date, sp1 As Integer, sp2 As Integer, s1 As String, ar() As String
        Dim BLC As Integer, EndBLC As Integer
        ' BLC is the last row: the block numbered UsedCPUCores takes every remaining row up to
        ' AzDBRegMarkets, any other block stops at BR*19.
        If UsedCPUCores = OB Then BLC = AzDBRegMarkets Else BLC = BR * OB
        ' First row of the slice, e.g. BR = 100 gives rows 1801 to 1900.
        EndBLC = BR * (OB - 1) + 1
        For z As Integer = EndBLC To BLC
            s_time = Date.Now
            ' StationStr is zero-based while the market rows start at 1.
            Dim jsons As String = StationStr(z - 1)
            If Not IsNothing(jsons) Then
                NoUpdate(OB) = False
                Dim lastupdated As Integer = Ar_DBRegMarkets(z, 34)
                Dim supdated As Integer = GetSystem("updated_at", 0, jsons, False, "")
                ' Equal or older timestamps skip the row; a newer one is stored in column 34
                ' before the row is copied below.
                If lastupdated >= supdated Then NoUpdate(OB) = True Else Ar_DBRegMarkets(z, 34) = supdated
                If Not NoUpdate(OB) Then
                    ' Mdata row OB is this block's private work copy of the market row.
                    For i As Integer = 1 To UBound(Ar_DBRegMarkets, 2)
                        Mdata(OB, i) = Ar_DBRegMarkets(z, i)
                    Next
                    DoUpdate = True
                    Mdata(OB, 28) = GetSystem("government""", "", jsons, False, "")
                    Mdata(OB, 6) = CInt(GetSystem("allegiance", 0, jsons, False, ""))
                    If Mdata(OB, 12) = 0 Then Mdata(OB, 12) = CInt(GetSystem("type", 0, jsons, False, ""))
                    ' Quotes are stripped so CBool receives a bare true or false.
                    If CBool(Replace(GetSystem("has_blackmarket", False, jsons, False, ""), """", "")) Then Mdata(OB, 18) = 1 Else Mdata(OB, 18) = 0
                    If CBool(Replace(GetSystem("has_refuel", False, jsons, False, ""), """", "")) Then Mdata(OB, 13) = 1 Else Mdata(OB, 13) = 0
                    If CBool(Replace(GetSystem("has_rearm", False, jsons, False, ""), """", "")) Then Mdata(OB, 15) = 1 Else Mdata(OB, 15) = 0
                    If CBool(Replace(GetSystem("has_repair", False, jsons, False, ""), """", "")) Then Mdata(OB, 14) = 1 Else Mdata(OB, 14) = 0
                    If CBool(Replace(GetSystem("has_material_trader", False, jsons, False, ""), """", "")) Then Mdata(OB, 36) = 1 Else Mdata(OB, 36) = 0
                    If CBool(Replace(GetSystem("has_technology_broker", False, jsons, False, ""), """", "")) Then Mdata(OB, 35) = 1 Else Mdata(OB, 35) = 0
                    If CBool(Replace(GetSystem("has_interstellar_factors", False, jsons, False, ""), """", "")) Then Mdata(OB, 31) = 1 Else Mdata(OB, 31) = 0
                    Dim t1 As String = "selling_modules"
                    If CBool(Replace(GetSystem("has_outfitting", False, jsons, False, ""), """", "")) Then
                        Mdata(OB, 16) = 1
                        ' The +3 skips the closing quote, colon and opening bracket, e.g.
                        ' selling_modules":[1,2] gives the text 1,2 before the ].
                        sp1 = InStr(jsons, t1) + Len(t1) + 3
                        sp2 = InStr(Mid$(jsons, sp1), "]") + sp1
                        Dim st As String = Mid$(jsons, sp1, sp2 - sp1 - 1)
                        ' An empty module list clears the outfitting flag even when has_outfitting
                        ' is true.
                        If st = "" Then Mdata(OB, 16) = 0 : Mdata(OB, 39) = "" Else Mdata(OB, 16) = 1 : Mdata(OB, 39) = st
                    Else
                        Mdata(OB, 16) = 0 : Mdata(OB, 39) = ""
                    End If
                    Dim t2 As String = "selling_ships"
                    If CBool(Replace(GetSystem("has_shipyard", False, jsons, False, ""), """", "")) Then
                        Mdata(OB, 17) = 1
                        Mdata(OB, 21) = CLng(GetSystem(t2, CLng(0), jsons, False, ""))
                    Else
                        Mdata(OB, 17) = 0
                        Mdata(OB, 21) = 0
                    End If
                    Dim t3 As String = "economies"
                    sp1 = InStr(jsons, t3) + Len(t3) + 3
                    sp2 = InStr(Mid$(jsons, sp1), "]") - 1 + sp1
                    ' Same bracket scan as above, but sp2 already points at the last character
                    ' before ], so the length is sp2 - sp1.
                    s1 = Replace(Mid$(jsons, sp1, sp2 - sp1), """", "")
                    Dim p1 As Integer, p2 As Integer
                    If Not IsNothing(s1) Then
                        ar = s1.Split(",")
                        ' Only the first two economies are kept; a single one gives 0 for the
                        ' second.
                        If ar(0) = "" Then p1 = "0" : p2 = "0" Else p1 = ar(0) : p2 = If(ar.Length > 1, ar(1), "0")
                    Else
                        p1 = "0" : p2 = "0"
                    End If
                    Mdata(OB, 7) = p1 : Mdata(OB, 8) = p2
                    Dim presystem_controllingfaction As String = "controllingFaction"
                    Dim bufsystem_controllingfaction As String = "", bufsystem_state As String = ""
                    bufsystem_controllingfaction = GetSystem(presystem_controllingfaction, "", jsons, False, "")
                    If bufsystem_controllingfaction <> "" Then
                        Mdata(OB, 26) = bufsystem_controllingfaction
                        bufsystem_state = UCase(GetSystem("states", bufsystem_state, jsons, False, ""))
                        Mdata(OB, 27) = bufsystem_state
                    Else
                        Mdata(OB, 26) = "" : Mdata(OB, 27) = ""
                    End If

                    Dim XVal As Long = 0
                    For i As Integer = 1 To AzPlayerShips
                        ' A ship matches when its columns 4 and 5 equal the market's columns 4 and
                        ' 2.
                        If Ar_PlayerShips(i, 4) = Ar_DBRegMarkets(z, 4) And Ar_PlayerShips(i, 5) = Ar_DBRegMarkets(z, 2) Then
                            ' Sets the bit numbered by the ship's column 2, e.g. values 0 and 3
                            ' give 1 Or 8 = 9.
                            XVal = XVal Or CLng(2 ^ Ar_PlayerShips(i, 2))
                        End If
                    Next : Mdata(OB, 19) = XVal

                    For i As Integer = 1 To AzRares
                        ' The first rare whose column 7 matches column 38 wins; with no match
                        ' column 20 keeps its copied value.
                        If Ar_DBRares(i, 7) = Ar_DBRegMarkets(z, 38) Then
                            Mdata(OB, 20) = Ar_DBRares(i, 1) : Exit For
                        End If
                    Next
                    Dim itm19 As String = "prohibitedCommodities", st16 As String = ""
                    sp1 = InStr(jsons, itm19) + Len(itm19) + 3
                    sp2 = InStr(Mid$(jsons, sp1), "]") - 1 + sp1
                    ' sp2 equals sp1 when the list is empty, which stores an empty string.
                    If sp2 > sp1 Then
                        s1 = Replace(Mid$(jsons, sp1, sp2 - sp1), """", "")
                        Mdata(OB, 37) = s1
                    Else
                        Mdata(OB, 37) = st16
                    End If
                    ' Carries the updated_at value stored in column 34 into the row written back.
                    Mdata(OB, 34) = Ar_DBRegMarkets(z, 34)

                    For i As Integer = 1 To UBound(Ar_DBRegMarkets, 2)
                        Ar_DBRegMarkets(z, i) = Mdata(OB, i)
                    Next
                End If
            End If
            ' Checked after the row is processed, so the aborted row is not timed or counted.
            If AbortUpdate Then Exit For
            e_time = Date.Now
            ' Interlocked keeps the shared totals consistent when other threads add to them at the
            ' same time.
            Threading.Interlocked.Add(ProcTicks, e_time.Subtract(s_time).Ticks)
            Threading.Interlocked.Increment(AzProcessed)
        Next
        ' Set even after an abort, so waiters are not left blocked.
        PP_Stations_BlockReady(OB) = True
    End Sub
End Module
