Partial Module MD_Parallel


    ''' <summary>
    ''' Refreshes the stations of block 24 in Ar_DBRegMarkets from the downloaded text in
    ''' StationStr, using only the slots indexed by Ci in the shared per-block arrays.
    ''' </summary>
    Public Sub C32_Station_Block24()


        Dim Ci As Integer = 24

        ' Cleared here and set again only after the loop, so the block reads as not ready while it
        ' runs, and also after an abort.
        PP_Station_BlockReady(Ci) = False



        Dim BlockEnd As Integer

        ' The last used block runs to AzArr and takes the remainder; the others end at BR * Ci,
        ' e.g. BR = 100 gives stations 2301 to 2400.
        If UsedCPUCores = Ci Then
            BlockEnd = AzArr
        Else
            BlockEnd = BR * Ci
        End If


        Dim BlockStart As Integer = BR * (Ci - 1) + 1

        Dim StartDate, EndDate As Date

        For I = BlockStart To BlockEnd

            StartDate = Now

            ' StationStr is zero-based while market rows are one-based, hence I - 1.
            Dim aSystem As String = StationStr(I - 1)

            If Not IsNothing(aSystem) Then


                NoUpdate(Ci) = False

                Dim UpdtC1 As Integer = Ar_DBRegMarkets(I, 34)

                Dim ItmToGet1 As String = "updated_at"
                Dim ItmRepl1 As Integer = 0
                Dim UpdtC2 As Integer = 0

                UpdtC2 = GetSystem(ItmToGet1, UpdtC2, aSystem, "")


                ' A station is skipped when its stored updated_at is not older than the downloaded
                ' one, unless RenewData forces a refresh.
                If UpdtC1 >= UpdtC2 And RenewData = False Then
                    NoUpdate(Ci) = True
                Else
                    ' Stored before the row is copied to Mdata, so the copy-back at the end keeps
                    ' the new timestamp.
                    Ar_DBRegMarkets(I, 34) = UpdtC2
                End If


                If Not NoUpdate(Ci) = True Then


                    ' The whole row is copied first so columns not rewritten below keep their
                    ' values.
                    For J = 1 To UBound(Ar_DBRegMarkets, 2)
                        Mdata(Ci, J) = Ar_DBRegMarkets(I, J)
                    Next

                    DoUpdate = True


                    Dim ItmToGet As String = "government" & Chr(34)
                    Dim jg As String = ""
                    Dim GovOut As String = GetSystem(ItmToGet, jg, aSystem, "")

                    Mdata(Ci, 28) = GovOut



                    Dim ItmToGet10 As String = "allegiance"
                    Dim ItmRepl10 As Integer = 0
                    Dim AllOut As Integer = 0

                    AllOut = GetSystem(ItmToGet10, AllOut, aSystem, "")

                    Mdata(Ci, 6) = AllOut

                    ' The station type is fetched only while the stored value is still zero.
                    If Mdata(Ci, 12) = 0 Then
                        Dim ItmToGet12 As String = "type"
                        Dim ItmRepl12 As Integer = 0

                        ItmRepl12 = GetSystem(ItmToGet12, ItmRepl12, aSystem, "")
                        Mdata(Ci, 12) = ItmRepl12
                    End If


                    Dim ItmToGet2 As String = "has_blackmarket"
                    Dim bm As Boolean = False
                    ' Quotes are stripped and the remaining text is converted to Boolean.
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

                        ' Skips the key name plus three characters to land on the list content;
                        ' hsr2 ends up one past the closing bracket, so the length is hsr2 - hsr1
                        ' - 1.
                        hsr1 = InStr(aSystem, ItmToGet8) + Len(ItmToGet8) + 3
                        hsr2 = InStr(Mid(aSystem, hsr1), "]") + hsr1

                        Dim hsr3 As String = Mid(aSystem, hsr1, hsr2 - hsr1 - 1)

                        ' An empty module list clears the outfitting flag even when has_outfitting
                        ' is true.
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

                        LngVar = GetSystem(ItmToGet7, LngVar, aSystem, "")
                        Mdata(Ci, 21) = LngVar
                    Else
                        Mdata(Ci, 17) = 0
                        Mdata(Ci, 21) = 0
                    End If


                    Dim sr1, sr2, sr3 As Integer
                    Dim srstr As String
                    Dim ItmToGet9 As String = "economies"

                    sr1 = InStr(aSystem, ItmToGet9) + Len(ItmToGet9) + 3
                    ' Points at the last character before the bracket, e.g. sr1 = 50 with "]" at
                    ' relative position 6 gives sr2 = 55 and a length of 5.
                    sr2 = InStr(Mid(aSystem, sr1), "]") - 1 + sr1
                    sr3 = sr2 - sr1
                    srstr = Replace(Mid(aSystem, sr1, sr3), Chr(34), "")

                    Dim V1 As String
                    Dim V2 As String
                    If Not IsNothing(srstr) Then
                        Dim RV() As String = srstr.Split(",")
                        ' An empty list yields zeros; otherwise only the first two entries are
                        ' used, and CInt below needs numeric text.
                        If RV(0) = "" Then
                            V1 = "0"
                            V2 = "0"
                        Else
                            V1 = RV(0)
                            V2 = RV(1)
                        End If
                    Else
                        V1 = "0"
                        V2 = "0"
                    End If


                    Mdata(Ci, 7) = CInt(V1)
                    Mdata(Ci, 8) = CInt(V2)


                    Dim ItmToGet11 As String = "controllingFaction"
                    Dim jq As String = ""
                    Dim ItmToGet1111 As String = "states"

                    Dim jq1 As String = ""

                    jq = GetSystem(ItmToGet11, jq, aSystem, "")

                    ' States are read only when a controlling faction is present, and are stored
                    ' upper-cased.
                    If jq <> "" Then
                        Mdata(Ci, 26) = jq

                        jq1 = UCase(GetSystem(ItmToGet1111, jq1, aSystem, ""))
                        Mdata(Ci, 27) = jq1
                    Else
                        Mdata(Ci, 26) = ""
                        Mdata(Ci, 27) = ""
                    End If

                    ' Builds a bitmask of player ships docked here, with each ship adding 2 ^ its
                    ' column 2, e.g. values 0 and 3 give 1 + 8 = 9.
                    Dim jadd As Object = 0

                    For PS = 1 To AzPlayerShips
                        If (Ar_PlayerShips(PS, 4) = Ar_DBRegMarkets(I, 4)) And (Ar_PlayerShips(PS, 5) = Ar_DBRegMarkets(I, 2)) Then
                            jadd = jadd + (2 ^ Ar_PlayerShips(PS, 2))
                        End If
                    Next

                    Mdata(Ci, 19) = jadd

                    ' Takes the first rare whose column 8 matches; with no match, column 20 keeps
                    ' the copied value.
                    For RX = 1 To AzRares

                        If Ar_DBRares(RX, 8) = Ar_DBRegMarkets(I, 38) Then
                            Mdata(Ci, 20) = Ar_DBRares(RX, 1)
                            Exit For
                        End If
                    Next

                    Dim ItmToGet31 As String = "prohibitedCommodities"

                    Dim sadd11 As String = ""
                    Dim sr11, sr12 As Integer

                    sr11 = InStr(aSystem, ItmToGet31) + Len(ItmToGet31) + 3
                    sr12 = InStr(Mid(aSystem, sr11), "]") - 1 + sr11
                    ' An empty list stores an empty string.
                    If sr12 > sr11 Then
                        srstr = Replace(Mid(aSystem, sr11, sr12 - sr11), Chr(34), "")
                        Mdata(Ci, 37) = srstr
                    Else
                        Mdata(Ci, 37) = sadd11
                    End If


                    Mdata(Ci, 34) = Ar_DBRegMarkets(I, 34)


                    For MD = 1 To UBound(Ar_DBRegMarkets, 2)
                        Ar_DBRegMarkets(I, MD) = Mdata(Ci, MD)
                    Next

                End If

            End If

            ' Checked after each station; on abort the current station is neither timed nor
            ' counted.
            If AbortUpdate = True Then Exit For

            EndDate = Now

            Dim tspan As TimeSpan = EndDate.Subtract(StartDate)

            ' Skipped stations are timed and counted as well.
            ProcTicks = ProcTicks + tspan.Ticks

            AzProcessed = AzProcessed + 1


        Next

        PP_Station_BlockReady(Ci) = True

    End Sub


End Module
