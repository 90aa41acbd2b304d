' Refreshes the station records in the tenth slice of Ar_DBRegMarkets from each station's raw JSON
' text in StationStr. GetSystem reads single fields, and direct string searches read the bracketed
' lists. A record is skipped when its stored timestamp in column 34 is not older than the text's
' updated_at. Other records are copied into row 10 of Mdata, overwritten field by field, and
' copied back. PP_Stations_BlockReady(10) is False while the slice runs and True once the loop
' ends, including after AbortUpdate stops it early, and per-record time and counts go into
' ProcTicks and AzProcessed.
Partial Module Paralell


    Public Sub C32_Station_Block10()
        Dim BL As Integer = 10
        PP_Stations_BlockReady(BL) = False
        Dim T1, T2 As Date
        Dim LastRcd As Integer
        ' The last block in use takes every record up to AzDBRegMarkets, so the remainder of an
        ' uneven split is covered; other blocks stop at BR*BL.
        If UsedCPUCores = BL Then
            LastRcd = AzDBRegMarkets
        Else
            LastRcd = BR * BL
        End If
        ' With BR = 100 this block covers records 901 to 1000.
        For RcdNo = BR * (BL - 1) + 1 To LastRcd
            T1 = Now
            Dim StationNoStr As String
            ' StationStr is indexed from zero while records start at 1.
            StationNoStr = StationStr(RcdNo - 1)
            Dim DifT As TimeSpan
            If Not IsNothing(StationNoStr) Then
                NoUpdate(BL) = False
                ' Column 34 holds the last updated_at value applied to this record.
                Dim sys_id As Integer = CInt(Ar_DBRegMarkets(RcdNo, 34))
                Dim ServTimeStamp As Integer = GetSystem("updated_at", 0, StationNoStr, False, "")
                ' A stored timestamp equal to or newer than updated_at leaves the record
                ' untouched; otherwise column 34 takes the new value before the row is copied.
                If sys_id >= ServTimeStamp Then
                    NoUpdate(BL) = True
                Else
                    Ar_DBRegMarkets(RcdNo, 34) = ServTimeStamp
                End If
                Dim TQStr As String
                If Not NoUpdate(BL) Then
                    ' Row BL of Mdata is this block's working copy of the record; columns not set
                    ' below keep their stored values.
                    For n = 1 To UBound(Ar_DBRegMarkets, 2)
                        Mdata(BL, n) = Ar_DBRegMarkets(RcdNo, n)
                    Next
                    ' DoUpdate is set whenever this block changes a record and is never cleared
                    ' here.
                    DoUpdate = True
                    TQStr = GetSystem("government""", "", StationNoStr, False, "")
                    Mdata(BL, 28) = TQStr
                    Mdata(BL, 6) = CInt(GetSystem("allegiance", 0, StationNoStr, False, ""))
                    ' The station type is filled only when none is stored yet.
                    If Mdata(BL, 12) = 0 Then
                        Mdata(BL, 12) = CInt(GetSystem("type", 0, StationNoStr, False, ""))
                    End If
                    ' Flags arrive as text, possibly quoted; the quotes are stripped so CBool sees
                    ' true or false, and the result is stored as 1 or 0.
                    If CBool(Replace(GetSystem("has_blackmarket", False, StationNoStr, False, ""), """", "")) Then
                        Mdata(BL, 18) = 1
                    Else
                        Mdata(BL, 18) = 0
                    End If
                    If CBool(Replace(GetSystem("has_refuel", False, StationNoStr, False, ""), """", "")) Then
                        Mdata(BL, 13) = 1
                    Else
                        Mdata(BL, 13) = 0
                    End If
                    If CBool(Replace(GetSystem("has_rearm", False, StationNoStr, False, ""), """", "")) Then
                        Mdata(BL, 15) = 1
                    Else
                        Mdata(BL, 15) = 0
                    End If
                    If CBool(Replace(GetSystem("has_repair", False, StationNoStr, False, ""), """", "")) Then
                        Mdata(BL, 14) = 1
                    Else
                        Mdata(BL, 14) = 0
                    End If
                    If CBool(Replace(GetSystem("has_material_trader", False, StationNoStr, False, ""), """", "")) Then
                        Mdata(BL, 36) = 1
                    Else
                        Mdata(BL, 36) = 0
                    End If
                    If CBool(Replace(GetSystem("has_technology_broker", False, StationNoStr, False, ""), """", "")) Then
                        Mdata(BL, 35) = 1
                    Else
                        Mdata(BL, 35) = 0
                    End If
                    If CBool(Replace(GetSystem("has_interstellar_factors", False, StationNoStr, False, ""), """", "")) Then
                        Mdata(BL, 31) = 1
                    Else
                        Mdata(BL, 31) = 0
                    End If
                    Dim SearchText As String
                    SearchText = "selling_modules"
                    If CBool(Replace(GetSystem("has_outfitting", False, StationNoStr, False, ""), """", "")) Then
                        Mdata(BL, 16) = 1
                        Dim tsp1 As Integer
                        ' The +3 skips the closing quote, colon and opening bracket after the key,
                        ' so for "selling_modules":[12,34] tsp1 lands on the 1 and tsp2 one past
                        ' the closing bracket, giving JLst = 12,34 with any quotes kept.
                        tsp1 = InStr(StationNoStr, SearchText) + Len(SearchText) + 3
                        Dim tsp2 As Integer
                        tsp2 = InStr(Mid(StationNoStr, tsp1), "]") + tsp1
                        Dim JLst As String
                        JLst = Mid(StationNoStr, tsp1, tsp2 - tsp1 - 1)
                        ' An empty list [] yields an empty JLst, so outfitting is recorded as
                        ' absent even when the flag is set.
                        If JLst = "" Then
                            Mdata(BL, 16) = 0
                            Mdata(BL, 39) = ""
                        Else
                            Mdata(BL, 16) = 1
                            Mdata(BL, 39) = JLst
                        End If
                    Else
                        Mdata(BL, 16) = 0
                        Mdata(BL, 39) = ""
                    End If
                    SearchText = "selling_ships"
                    If CBool(Replace(GetSystem("has_shipyard", False, StationNoStr, False, ""), """", "")) Then
                        Mdata(BL, 17) = 1
                        ' The shipyard column takes the numeric value GetSystem returns for
                        ' selling_ships, and 0 when there is no shipyard.
                        Mdata(BL, 21) = CLng(GetSystem(SearchText, 0L, StationNoStr, False, ""))
                    Else
                        Mdata(BL, 17) = 0
                        Mdata(BL, 21) = 0
                    End If
                    Dim vSearchText As String
                    vSearchText = "economies"
                    Dim sp1 As Integer
                    sp1 = InStr(StationNoStr, vSearchText) + Len(vSearchText) + 3
                    Dim sp2 As Integer
                    ' Here sp2 is the position of the closing bracket itself, so sp2 - sp1 is the
                    ' list length; for "economies":["3","7"] Eco becomes 3,7.
                    sp2 = InStr(Mid(StationNoStr, sp1), "]") - 1 + sp1
                    Dim Eco As String
                    Eco = Replace(Mid(StationNoStr, sp1, sp2 - sp1), """", "")
                    Dim vn0,
                        vn1 As String
                    If Not IsNothing(Eco) Then
                        Dim xAr() As String
                        xAr = Eco.Split(",")
                        ' An empty list gives 0 for both economies, and a single entry gives 0 for
                        ' the second.
                        If xAr(0) = "" Then
                            vn0 = "0"
                            vn1 = "0"
                        Else
                            vn0 = xAr(0)
                            If xAr.Length > 1 Then vn1 = xAr(1) Else vn1 = "0"
                        End If
                    Else
                        vn0 = "0"
                        vn1 = "0"
                    End If
                    Mdata(BL, 7) = CInt(vn0)
                    Mdata(BL, 8) = CInt(vn1)
                    Dim ctrlFac As String
                    Dim sts As String
                    Dim state As String
                    ctrlFac = GetSystem("controllingFaction", "", StationNoStr, False, "")
                    sts = "states"
                    state = ""
                    ' Faction and uppercased states are stored only when a controlling faction is
                    ' present; otherwise both columns are cleared.
                    If ctrlFac <> "" Then
                        Mdata(BL, 26) = ctrlFac
                        state = UCase(GetSystem(sts, state, StationNoStr, False, ""))
                        Mdata(BL, 27) = state
                    Else
                        Mdata(BL, 26) = ""
                        Mdata(BL, 27) = ""
                    End If
                    Dim XVal As Long = 0
                    For tx = 1 To AzPlayerShips
                        ' Each player ship whose columns 4 and 5 match this market's columns 4 and
                        ' 2 sets bit number Ar_PlayerShips(tx, 2) in the mask, so ships with
                        ' values 1 and 3 give 2 + 8 = 10.
                        If Ar_PlayerShips(tx, 4) = Ar_DBRegMarkets(RcdNo, 4) And Ar_PlayerShips(tx, 5) = Ar_DBRegMarkets(RcdNo, 2) Then
                            XVal = XVal Or CLng(2 ^ Ar_PlayerShips(tx, 2))
                        End If
                    Next
                    Mdata(BL, 19) = XVal
                    For m = 1 To AzRares
                        ' The first rare whose column 7 matches column 38 supplies column 20; with
                        ' no match, column 20 keeps its copied value.
                        If Ar_DBRares(m, 7) = Ar_DBRegMarkets(RcdNo, 38) Then
                            Mdata(BL, 20) = Ar_DBRares(m, 1)
                            Exit For
                        End If
                    Next
                    Dim prohCommodsSrchStr As String
                    Dim prohCommodsVar1 As String
                    prohCommodsSrchStr = "prohibitedCommodities"
                    prohCommodsVar1 = ""
                    Dim spp1 As Integer
                    spp1 = InStr(StationNoStr, prohCommodsSrchStr) + Len(prohCommodsSrchStr) + 3
                    Dim spp2 As Integer
                    spp2 = InStr(Mid(StationNoStr, spp1), "]") - 1 + spp1
                    ' spp2 equals spp1 when the list is empty, which stores an empty string.
                    If spp2 > spp1 Then
                        Dim pList As String
                        pList = Replace(Mid(StationNoStr, spp1, spp2 - spp1), """", "")
                        Mdata(BL, 37) = pList
                    Else
                        Mdata(BL, 37) = prohCommodsVar1
                    End If
                    Mdata(BL, 34) = Ar_DBRegMarkets(RcdNo, 34)
                    ' The finished working row, including the refreshed timestamp, is copied back
                    ' over the record.
                    For R = 1 To UBound(Ar_DBRegMarkets, 2)
                        Ar_DBRegMarkets(RcdNo, R) = Mdata(BL, R)
                    Next
                End If
            End If
            ' An abort leaves the loop before this record's time and count are added, but the
            ' block is still marked ready below.
            If AbortUpdate Then Exit For
            T2 = Now
            DifT = T2.Subtract(T1)
            ' Interlocked keeps the shared totals correct when other block routines add to them at
            ' the same time; skipped and unchanged records are counted too.
            Threading.Interlocked.Add(ProcTicks, DifT.Ticks)
            Threading.Interlocked.Increment(AzProcessed)
        Next
        PP_Stations_BlockReady(BL) = True
    End Sub

End Module
