' Refreshes block 18 of the station table from per-station text, alongside other blocks that share
' counters updated through Interlocked. Rows Start..Finish of Ar_DBRegMarkets are visited in turn.
' A row is refreshed only when the "updated_at" value read from its text in StationStr is newer
' than the timestamp stored in column 34. A refreshed row is copied into this core's scratch row
' of Mdata. Selected columns are then overwritten, either with values from GetSystem or with text
' cut between a key and the next "]", and the row is written back. Per-core slots in
' PP_Stations_BlockReady, NoUpdate and Mdata keep the blocks apart.
Partial Module Paralell
    Public Sub C32_Station_Block18()
        Dim CoreID As Integer
        CoreID = 18
        ' Marks this block as in progress; it is set back to True only after the loop ends.
        PP_Stations_BlockReady(CoreID) = False
        Dim f, tat As Date
        Dim w, zi, rd As Integer
        Dim Mw, rw As String
        Dim sngs() As String
        Dim u As Long
        Dim Finish, Start, g, Ia, Try21, Mu, Ka, i As Integer
        Dim Sy, PPoS, plPoS, Pname, Pamount As String
        Dim Mz, Mf, Mh, Mg, MT0, MT1, Miif, Mi, MSY As Boolean
        Dim Mt As Long
        ' The block covers rows BR*(CoreID-1)+1 to BR*CoreID, so with BR=100 that is rows 1701 to
        ' 1800. When this is the last core in use, Finish becomes AzDBRegMarkets so the remainder
        ' rows are covered too.
        If UsedCPUCores = CoreID Then
            Finish = AzDBRegMarkets
        Else
            Finish = BR * CoreID
        End If
        Start = BR * (CoreID - 1) + 1
        For g = Start To Finish
            f = Now
            ' StationStr is indexed from zero while table rows start at 1, so row g reads entry
            ' g-1.
            Sy = StationStr(g - 1)
            If Not IsNothing(Sy) Then
                NoUpdate(CoreID) = False
                Ia = Ar_DBRegMarkets(g, 34)
                PPoS = "updated_at"
                Try21 = 0
                rd = GetSystem(PPoS, Try21, Sy)
                ' An equal or older timestamp leaves the row untouched. A newer one is stored
                ' first, so the copy into Mdata below already carries it.
                If Ia >= rd Then
                    NoUpdate(CoreID) = True
                Else
                    Ar_DBRegMarkets(g, 34) = rd
                End If
                If NoUpdate(CoreID) = False Then
                    ' The whole row is copied so that any column not rewritten below keeps its
                    ' stored value, for example column 20 when no rare matches or column 12 when
                    ' it is already set.
                    For i = 1 To UBound(Ar_DBRegMarkets, 2)
                        Mdata(CoreID, i) = Ar_DBRegMarkets(g, i)
                    Next i
                    ' DoUpdate is shared and is only ever set here, never cleared.
                    DoUpdate = True

                    PPoS = "government"""
                    Mw = ""
                    Mw = GetSystem(PPoS, Mw, Sy)
                    Mdata(CoreID, 28) = Mw
                    PPoS = "allegiance"
                    Mu = 0
                    Mu = GetSystem(PPoS, Mu, Sy)
                    Mdata(CoreID, 6) = Mu

                    '=================================================================================================
                    If Mdata(CoreID, 12) = 0 Then
                        ' The type is fetched only while column 12 is still 0, so a stored
                        ' non-zero type is kept.
                        PPoS = "type"
                        Mu = 0
                        Mu = GetSystem(PPoS, Mu, Sy)
                        Mdata(CoreID, 12) = Mu
                    End If
                    '=================================================================================================
                    PPoS = "has_blackmarket"
                    ' Quotes are stripped before the text is converted to Boolean, and each
                    ' service flag is stored as 1 or 0 in its own column.
                    Mz = 0
                    Mz = Replace(GetSystem(PPoS, Mz, Sy), ChrW(34), "")
                    If Mz = True Then
                        Mdata(CoreID, 18) = 1
                    Else
                        Mdata(CoreID, 18) = 0
                    End If
                    PPoS = "has_refuel"
                    Mf = 0
                    Mf = Replace(GetSystem(PPoS, Mf, Sy), ChrW(34), "")
                    If Mf = True Then
                        Mdata(CoreID, 13) = 1
                    Else
                        Mdata(CoreID, 13) = 0
                    End If
                    PPoS = "has_rearm"
                    Mh = 0
                    Mh = Replace(GetSystem(PPoS, Mh, Sy), ChrW(34), "")
                    If Mh = True Then
                        Mdata(CoreID, 15) = 1
                    Else
                        Mdata(CoreID, 15) = 0
                    End If
                    PPoS = "has_repair"
                    Mg = 0
                    Mg = Replace(GetSystem(PPoS, Mg, Sy), ChrW(34), "")
                    If Mg = True Then
                        Mdata(CoreID, 14) = 1
                    Else
                        Mdata(CoreID, 14) = 0
                    End If
                    PPoS = "has_material_trader"
                    MT0 = 0
                    MT0 = Replace(GetSystem(PPoS, MT0, Sy), ChrW(34), "")
                    If MT0 = True Then
                        Mdata(CoreID, 36) = 1
                    Else
                        Mdata(CoreID, 36) = 0
                    End If
                    PPoS = "has_technology_broker"
                    MT1 = 0
                    MT1 = Replace(GetSystem(PPoS, MT1, Sy), ChrW(34), "")
                    If MT1 = True Then
                        Mdata(CoreID, 35) = 1
                    Else
                        Mdata(CoreID, 35) = 0
                    End If
                    PPoS = "has_interstellar_factors"
                    Miif = 0
                    Miif = Replace(GetSystem(PPoS, Miif, Sy), ChrW(34), "")
                    If Miif = True Then
                        Mdata(CoreID, 31) = 1
                    Else
                        Mdata(CoreID, 31) = 0
                    End If
                    '=================================================================================================
                    PPoS = "has_outfitting"
                    Mi = 0
                    plPoS = "selling_modules"
                    Mi = Replace(GetSystem(PPoS, Mi, Sy), ChrW(34), "")
                    If Mi = True Then
                        Mdata(CoreID, 16) = 1
                        ' With the text selling_modules":[1,2], w skips the key plus three
                        ' characters to land on "1". The next "]" sits 4 characters on, so zi=w+4
                        ' and Mw="1,2".
                        w = InStr(Sy, plPoS) + Len(plPoS) + 3
                        zi = InStr(Mid(Sy, w), "]") + w
                        Mw = Mid(Sy, w, zi - w - 1)
                        ' An empty list "[]" gives Mw="", which clears the outfitting flag even
                        ' though has_outfitting was true.
                        If Mw = "" Then
                            Mdata(CoreID, 16) = 0
                            Mdata(CoreID, 39) = ""
                        Else
                            Mdata(CoreID, 16) = 1
                            Mdata(CoreID, 39) = Mw
                        End If
                    Else
                        Mdata(CoreID, 16) = 0
                        Mdata(CoreID, 39) = ""
                    End If
                    '=================================================================================================
                    PPoS = "has_shipyard"
                    MSY = 0
                    plPoS = "selling_ships"
                    Mt = 0
                    MSY = Replace(GetSystem(PPoS, MSY, Sy), ChrW(34), "")
                    If MSY = True Then
                        Mdata(CoreID, 17) = 1
                        ' Ships are read only for stations with a shipyard; otherwise column 21 is
                        ' reset to 0.
                        Mt = GetSystem(plPoS, Mt, Sy)
                        Mdata(CoreID, 21) = Mt
                    Else
                        Mdata(CoreID, 17) = 0
                        Mdata(CoreID, 21) = 0
                    End If
                    '=================================================================================================
                    PPoS = "economies"
                    ' Here zi points at the character before "]", so the length is zi-w. For
                    ' economies":["3","5"] that yields "3,5" once quotes are removed.
                    w = InStr(Sy, PPoS) + Len(PPoS) + 3
                    zi = InStr(Mid(Sy, w), "]") - 1 + w
                    Mw = Replace(Mid(Sy, w, zi - w), ChrW(34), "")
                    If IsNothing(Mw) = False Then
                        sngs = Mw.Split(",")
                        ' Empty list "[]" gives 0 and 0; a single entry gives that value and
                        ' amount 0; otherwise the first two entries fill columns 7 and 8.
                        If sngs(0) = "" Then
                            Pname = "0"
                            Pamount = "0"
                        Else
                            Pname = sngs(0)
                            If sngs.Length > 1 Then Pamount = sngs(1) Else Pamount = "0"
                        End If
                    Else
                        Pname = "0"
                        Pamount = "0"
                    End If
                    Mdata(CoreID, 7) = CInt(Pname)
                    Mdata(CoreID, 8) = CInt(Pamount)
                    '=================================================================================================
                    PPoS = "controllingFaction"
                    Mw = ""
                    plPoS = "states"
                    rw = ""
                    Mw = GetSystem(PPoS, Mw, Sy)
                    ' States are read and upper-cased only when a controlling faction is present;
                    ' otherwise both columns are cleared.
                    If Mw <> "" Then
                        Mdata(CoreID, 26) = Mw
                        rw = UCase(GetSystem(plPoS, rw, Sy))
                        Mdata(CoreID, 27) = rw
                    Else
                        Mdata(CoreID, 26) = ""
                        Mdata(CoreID, 27) = ""
                    End If
                    '=================================================================================================
                    Dim XVal As Long = 0
                    ' Bitmask of the ship types whose columns 4 and 5 match this station's columns
                    ' 4 and 2; types 1 and 3 give 2+8=10. Two ships of the same type t set
                    ' the bit 2^t only once.
                    For Ka = 1 To AzPlayerShips
                        ' The bit index is ship column 2, so type 0 sets bit value 1.
                        If Ar_PlayerShips(Ka, 4) = Ar_DBRegMarkets(g, 4) And Ar_PlayerShips(Ka, 5) = Ar_DBRegMarkets(g, 2) Then XVal = XVal Or CLng(2 ^ (Ar_PlayerShips(Ka, 2)))
                    Next Ka
                    Mdata(CoreID, 19) = XVal
                    '=================================================================================================
                    For Ka = 1 To AzRares
                        ' Only the first rare whose column 7 equals station column 38 is used;
                        ' with no match column 20 keeps its copied value.
                        If Ar_DBRares(Ka, 7) = Ar_DBRegMarkets(g, 38) Then
                            Mdata(CoreID, 20) = Ar_DBRares(Ka, 1)
                            Exit For
                        End If
                    Next Ka
                    '=================================================================================================
                    '===========================================================================================
                    'Update prohibitedCommodities
                    PPoS = "prohibitedCommodities"
                    plPoS = ""
                    w = InStr(Sy, PPoS) + Len(PPoS) + 3
                    zi = InStr(Mid(Sy, w), "]") - 1 + w
                    ' For "[]", zi equals w, so the column is set to the empty string in plPoS.
                    If zi > w Then
                        Mw = Replace(Mid(Sy, w, zi - w), ChrW(34), "")
                        Mdata(CoreID, 37) = Mw 'prohibited
                    Else
                        Mdata(CoreID, 37) = plPoS
                    End If
                    '=================================================================================================
                    Mdata(CoreID, 34) = Ar_DBRegMarkets(g, 34)
                    For Ka = 1 To UBound(Ar_DBRegMarkets, 2)
                        Ar_DBRegMarkets(g, Ka) = Mdata(CoreID, Ka)
                    Next Ka
                End If
            End If

            ' AbortUpdate is checked after every row, including rows that were skipped, and the
            ' ready flag is still set after leaving.
            If AbortUpdate = True Then Exit For
            tat = Now
            ' Each row's elapsed ticks are added atomically to ProcTicks, and AzProcessed counts
            ' every visited row, because other blocks update the same totals.
            u = tat.Subtract(f).Ticks
            Threading.Interlocked.Add(ProcTicks, u)
            Threading.Interlocked.Increment(AzProcessed)
        Next g
        ' Signals that this block has finished or stopped.
        PP_Stations_BlockReady(CoreID) = True
    End Sub
End Module
