' Refreshes the fifth slice of station rows in Ar_DBRegMarkets, reading each row's station text
' from StationStr and rewriting the row only when that text carries a newer updated_at value than
' column 34. Each changed row is copied into the block's scratch row Mdata(5, ...), its columns
' are overwritten from fields in the text and from the player-ship and rares tables, and the
' scratch row is copied back. The totals ProcTicks and AzProcessed are raised with Interlocked
' calls, and PP_Stations_BlockReady(5) is cleared on entry and set on exit so other code can tell
' when the block has finished.
Partial Module Paralell

    Public Sub C32_Station_Block5()
        Dim r5 As Integer
        Dim q As Date
        Dim i As Integer
        Dim mc As Date
        Dim ts As TimeSpan
        Dim BlockEnd As Integer
        Dim BlockIdx As Integer
        Dim Bdc As Integer
        Dim PB As Integer
        Dim Sname As String
        Dim ix As Integer
        Dim a As Integer
        Dim pc As Integer '= Column
        Dim BCol As String
        Dim bCol1 As String
        Dim bCol0 As String
        Dim StationSys As String
        Dim Fed As Boolean
        Dim Aff As Boolean
        Dim BM As Boolean
        Dim BF As Boolean
        Dim BMT As Boolean
        Dim BI As Boolean
        Dim Ou As Boolean
        Dim iType As Integer
        Dim ip As Integer
        Dim ip1 As Integer
        Dim ibmAr() As String
        Dim pVal As Long
        Dim A1 As Integer
        Dim A2 As String
        Dim A3 As String
        Dim A4 As String
        Dim A5 As String
        Dim A6 As String
        Dim A7 As String
        Dim A8, A9 As String
        Dim ip_1 As String

        ' r5 fixes index 5 for every per-block array used here (PP_Stations_BlockReady, NoUpdate,
        ' Mdata), so this routine only touches its own slot in them.
        r5 = 5

        PP_Stations_BlockReady(r5) = False

        ' When UsedCPUCores is 5 this is the last block and runs to AzDBRegMarkets to take the
        ' remainder; otherwise it ends at BR * 5. With BR = 100 the rows are 401 to 500.
        If UsedCPUCores = r5 Then
            BlockEnd = AzDBRegMarkets
        Else
            BlockEnd = BR * r5
        End If
        BlockIdx = (BR * (r5 - 1)) + 1

        For i = BlockIdx To BlockEnd
            q = Now
            ' StationStr is zero-based while table rows start at 1, hence i - 1; rows with no
            ' string are skipped but are still timed and counted below.
            StationSys = StationStr(i - 1)
            If IsNothing(StationSys) = False Then

                NoUpdate(r5) = False
                ' Column 34 holds the last updated_at seen; if it is equal or later the row is
                ' left alone, otherwise the new stamp is stored before the copy so it travels into
                ' Mdata.
                Bdc = Ar_DBRegMarkets(i, 34)
                PB = GetSystem("updated_at", 0, StationSys)
                If Bdc >= PB Then
                    NoUpdate(r5) = True
                Else
                    Ar_DBRegMarkets(i, 34) = PB
                End If


                If NoUpdate(r5) = False Then
                    ' Work is done on a copy in Mdata and written back at the end, so any column
                    ' not set below keeps its stored value.
                    For ix = 1 To UBound(Ar_DBRegMarkets, 2)
                        Mdata(r5, ix) = Ar_DBRegMarkets(i, ix)
                    Next

                    DoUpdate = True
                    Sname = GetSystem("government""", "", StationSys)
                    Mdata(r5, 28) = Sname

                    A1 = GetSystem("allegiance", 0, StationSys)
                    Mdata(r5, 6) = A1
                    ' The type is fetched only when column 12 is zero, so a nonzero stored type is
                    ' kept.
                    If Mdata(r5, 12) = 0 Then
                        iType = GetSystem("type", 0, StationSys)
                        Mdata(r5, 12) = iType
                    End If

                    ' Quotes are stripped and the remaining text is converted to Boolean on
                    ' assignment, then stored as 1 or 0; the other has_ fields below follow the
                    ' same pattern.
                    Fed = Replace(GetSystem("has_blackmarket", False, StationSys), """", "")

                    If Fed = True Then
                        Mdata(r5, 18) = 1
                    Else
                        Mdata(r5, 18) = 0
                    End If

                    Aff = Replace(GetSystem("has_refuel", False, StationSys), """", "")
                    If Aff = True Then
                        Mdata(r5, 13) = 1
                    Else
                        Mdata(r5, 13) = 0
                    End If

                    BM = Replace(GetSystem("has_rearm", False, StationSys), """", "")
                    If BM = True Then
                        Mdata(r5, 15) = 1
                    Else
                        Mdata(r5, 15) = 0
                    End If

                    BF = Replace(GetSystem("has_repair", False, StationSys), """", "")
                    If BF = True Then
                        Mdata(r5, 14) = 1
                    Else
                        Mdata(r5, 14) = 0
                    End If

                    BMT = Replace(GetSystem("has_material_trader", False, StationSys), """", "")
                    If BMT = True Then
                        Mdata(r5, 36) = 1
                    Else
                        Mdata(r5, 36) = 0
                    End If

                    BI = Replace(GetSystem("has_technology_broker", False, StationSys), """", "")
                    If BI = True Then
                        Mdata(r5, 35) = 1
                    Else
                        Mdata(r5, 35) = 0
                    End If

                    BCol = "has_interstellar_factors" 'index 31
                    Aff = Replace(GetSystem(BCol, False, StationSys), """", "")
                    If Aff = True Then
                        Mdata(r5, 31) = 1
                    Else
                        Mdata(r5, 31) = 0
                    End If


                    BCol = "has_outfitting"
                    Aff = False
                    bCol1 = "selling_modules"
                    Aff = Replace(GetSystem(BCol, Aff, StationSys), """", "")
                    If Aff = True Then
                        Mdata(r5, 16) = 1
                        ' The offset skips the key name plus the three characters after it, then
                        ' takes text up to the next "]". If the text after the skip is a,b] the
                        ' "]" is 4th, ip1 = ip + 4 and length ip1 - ip - 1 = 3 gives a,b. An empty
                        ' list clears the outfitting flag again.
                        ip = InStr(StationSys, bCol1) + Len(bCol1) + 3
                        ip1 = InStr(Mid(StationSys, ip), "]") + ip
                        ip_1 = Mid(StationSys, ip, ip1 - ip - 1)

                        If ip_1 = "" Then
                            Mdata(r5, 16) = 0
                            Mdata(r5, 39) = ""
                        Else
                            Mdata(r5, 16) = 1
                            Mdata(r5, 39) = ip_1
                        End If
                    Else
                        Mdata(r5, 16) = 0
                        Mdata(r5, 39) = ""
                    End If

                    BCol = "has_shipyard" 'index 17
                    Aff = False
                    bCol1 = "selling_ships"
                    pVal = 0
                    Aff = Replace(GetSystem(BCol, Aff, StationSys), """", "")

                    If Aff = True Then
                        Mdata(r5, 17) = 1
                        ' The selling_ships value is stored in column 21 only when the station has
                        ' a shipyard; otherwise column 21 is zeroed.
                        pVal = GetSystem(bCol1, pVal, StationSys)
                        Mdata(r5, 21) = pVal
                    Else
                        Mdata(r5, 17) = 0
                        Mdata(r5, 21) = 0
                    End If

                    'Get Economies

                    bCol0 = "economies"
                    ip = InStr(StationSys, bCol0) + Len(bCol0) + 3
                    ' Here ip1 lands on the "]" itself, so ip1 - ip yields the same list text as
                    ' the outfitting case; quotes are removed before splitting.
                    ip1 = InStr(Mid(StationSys, ip), "]") - 1 + ip
                    ip_1 = Replace(Mid(StationSys, ip, ip1 - ip), """", "")

                    If IsNothing(ip_1) = False Then
                        ' Only the first two comma-separated entries are kept, as columns 7 and 8
                        ' through CInt; an empty list gives 0 for both and a missing second entry
                        ' gives 0 for column 8.
                        ibmAr = ip_1.Split(",")
                        If ibmAr(0) = "" Then
                            A6 = "0"
                            A7 = "0"
                        Else
                            A6 = ibmAr(0)
                            If ibmAr.Length > 1 Then A7 = ibmAr(1) Else A7 = "0"
                        End If
                    Else
                        A6 = "0"
                        A7 = "0"
                    End If

                    Mdata(r5, 7) = CInt(A6)
                    Mdata(r5, 8) = CInt(A7)

                    'Controlling Faction
                    bCol1 = "controllingFaction"

                    A2 = "" 'Faction Name - index 26
                    A3 = "states" '   + System Control State - index 27
                    A4 = ""
                    A2 = GetSystem(bCol1, A2, StationSys)
                    ' The state is looked up only when a faction name came back and is stored
                    ' upper-cased; both columns are blanked otherwise.
                    If A2 <> "" Then
                        Mdata(r5, 26) = A2
                        A4 = GetSystem(A3, A4, StationSys)
                        A4 = UCase(A4)
                        Mdata(r5, 27) = A4
                    Else
                        Mdata(r5, 26) = ""
                        Mdata(r5, 27) = ""
                    End If


                    pc = 19
                    Dim XVal As Long = 0
                    ' Each player ship whose columns 4 and 5 match this row's columns 4 and 2 sets
                    ' bit number Ar_PlayerShips(a, 2) in column 19. Ships with values 1 and 3 give
                    ' 2 + 8 = 10; a repeated value leaves the mask unchanged.
                    For a = 1 To AzPlayerShips
                        If Ar_PlayerShips(a, 4) = Ar_DBRegMarkets(i, 4) And Ar_PlayerShips(a, 5) = Ar_DBRegMarkets(i, 2) Then
                            XVal = XVal Or CLng(2 ^ CDbl(Ar_PlayerShips(a, 2)))

                        End If
                    Next

                    Mdata(r5, pc) = XVal

                    ' The first rares row whose column 7 equals this row's column 38 supplies
                    ' column 20; with no match the copied value stays.
                    For a = 1 To AzRares
                        If Ar_DBRares(a, 7) = Ar_DBRegMarkets(i, 38) Then
                            Mdata(r5, 20) = Ar_DBRares(a, 1)
                            Exit For
                        End If
                    Next

                    A9 = ""
                    ip = InStr(StationSys, "prohibitedCommodities") + Len("prohibitedCommodities") + 3
                    ip1 = InStr(Mid(StationSys, ip), "]") - 1 + ip
                    ' ip1 > ip holds only when at least one character precedes the "]", so an
                    ' empty list stores an empty string.
                    If ip1 > ip Then
                        ip_1 = Replace(Mid(StationSys, ip, ip1 - ip), """", "")
                        Mdata(r5, 37) = ip_1
                    Else
                        Mdata(r5, 37) = A9
                    End If


                    Mdata(r5, 34) = Ar_DBRegMarkets(i, 34)

                    For ix = 1 To UBound(Ar_DBRegMarkets, 2)
                        Ar_DBRegMarkets(i, ix) = Mdata(r5, ix)
                    Next

                End If

            End If
            ' Abort is checked after each row, before that row's time is added; the block is still
            ' marked ready after leaving the loop.
            If AbortUpdate Then Exit For
            mc = Now()
            ts = mc.Subtract(q)
            ' Elapsed ticks and the row count go into shared totals through Interlocked, counting
            ' every row reached in range, including skipped ones.
            Threading.Interlocked.Add(ProcTicks, ts.Ticks)
            Threading.Interlocked.Increment(AzProcessed)


        Next

        PP_Stations_BlockReady(r5) = True

    End Sub

End Module
