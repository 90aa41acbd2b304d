' Refreshes one slice of the market table, block 26, from per-station text records, so that
' several blocks can run side by side. The block number and BR fix the row range. Each row's
' station record is read from StationStr, and the row is skipped if its stored update stamp is not
' older than the record's. For a newer record the row is copied into the block's own Mdata row,
' selected columns are overwritten with parsed values, and the row is copied back. Shared counters
' are updated atomically, and PP_Stations_BlockReady(26) turns True once the loop ends.
Partial Module Paralell

    Public Sub C32_Station_Block26()
        Dim X As Integer = 26

        ' Stays False until the loop below ends, including when it stops early on AbortUpdate.
        PP_Stations_BlockReady(X) = False

        Dim DT1 As DateTime
        Dim DT2 As DateTime

        Dim I As Integer
        Dim K As Integer

        Dim P, P1 As Integer
        Dim P2 As String
        Dim P3() As String
        Dim P4, P5, NewUpdate As String
        Dim MaxDB As Integer
        Dim StartDB As Integer
        Dim AllowedNrs As String
        Dim Xbool As Boolean
        Dim Xbool2 As Boolean
        Dim Xbool3 As Boolean
        Dim Xbool4 As Boolean
        Dim Xbool5 As Boolean
        Dim Xbool6 As Boolean
        Dim Xbool7 As Boolean
        Dim Xbool8 As Boolean
        Dim XStr As String
        Dim XStr2 As String

        ' The block numbered UsedCPUCores runs to the last row, so the rows left over after
        ' dividing by BR are covered; other blocks end at BR * X.
        If UsedCPUCores = X Then
            MaxDB = AzDBRegMarkets
        Else
            MaxDB = (BR * X)
        End If

        ' Example with BR = 100: this block covers rows 2501 to 2600, which adjoins block 25's
        ' range, so the blocks never share a row.
        StartDB = (BR * (X - 1)) + 1

        For I = StartDB To MaxDB

            DT1 = Now
            ' StationStr is zero-based while table rows start at 1, hence I - 1. A Nothing entry
            ' leaves the row untouched but is still counted as processed.
            Dim B_StarInfo As String = StationStr(I - 1)

            If Not IsNothing(B_StarInfo) Then

                'Systems con STATIONSTRING RICHIESTI DA LISTING MARKETS
                NoUpdate(X) = False
                ' Column 34 holds the last applied updated_at. An equal or older stamp marks the
                ' row unchanged; a newer one is stored before the row is copied below.
                Dim StoredUpdate As Integer = CInt(Ar_DBRegMarkets(I, 34))
                Dim UpdatedAt As Integer = 0
                UpdatedAt = CInt(GetSystem("updated_at", UpdatedAt, B_StarInfo))
                If StoredUpdate >= UpdatedAt Then
                    NoUpdate(X) = True
                Else
                    Ar_DBRegMarkets(I, 34) = UpdatedAt
                End If

                If NoUpdate(X) = False Then

                    ' Mdata row X is this block's scratch copy. Copying every column first keeps
                    ' the values that are not parsed below.
                    For K = 1 To UBound(Ar_DBRegMarkets, 2)
                        Mdata(X, K) = Ar_DBRegMarkets(I, K)
                    Next K

                    DoUpdate = True
                    Mdata(X, 28) = GetSystem("government""", "", B_StarInfo) ''ID government

                    Mdata(X, 6) = CInt(GetSystem("allegiance", 0, B_StarInfo)) ''ID allegiance

                    ' A station type already stored is kept; the record's type fills the column
                    ' only when it is zero.
                    If Mdata(X, 12) = 0 Then
                        Mdata(X, 12) = CInt(GetSystem("type", 0, B_StarInfo)) ''id station type
                    End If

                    ' Quotes are stripped so the text converts to Boolean. Each flag becomes 1 or
                    ' 0 in its column.
                    Xbool = Replace(GetSystem("has_blackmarket", False, B_StarInfo), """", "")
                    If Xbool = True Then Mdata(X, 18) = 1 Else Mdata(X, 18) = 0
                    Xbool2 = Replace(GetSystem("has_refuel", False, B_StarInfo), """", "")
                    If Xbool2 = True Then Mdata(X, 13) = 1 Else Mdata(X, 13) = 0
                    Xbool3 = Replace(GetSystem("has_rearm", False, B_StarInfo), """", "")
                    If Xbool3 = True Then Mdata(X, 15) = 1 Else Mdata(X, 15) = 0
                    Xbool4 = Replace(GetSystem("has_repair", False, B_StarInfo), """", "")
                    If Xbool4 = True Then Mdata(X, 14) = 1 Else Mdata(X, 14) = 0

                    'NEW ADDED ON MARKET
                    Xbool5 = Replace(GetSystem("has_material_trader", False, B_StarInfo), """", "")
                    If Xbool5 = True Then Mdata(X, 36) = 1 Else Mdata(X, 36) = 0
                    Xbool6 = Replace(GetSystem("has_technology_broker", False, B_StarInfo), """", "")
                    If Xbool6 = True Then Mdata(X, 35) = 1 Else Mdata(X, 35) = 0
                    Xbool7 = Replace(GetSystem("has_interstellar_factors", False, B_StarInfo), """", "")
                    If Xbool7 = True Then Mdata(X, 31) = 1 Else Mdata(X, 31) = 0

                    'NEW ADDED ON SHIPYARD
                    P2 = "selling_modules"
                    Xbool8 = Replace(GetSystem("has_outfitting", False, B_StarInfo), """", "")
                    If Xbool8 = True Then
                        Mdata(X, 16) = 1
                        ' Skips the key and the three characters after it to land inside the list.
                        ' AllowedNrs is the text up to the next closing bracket, so
                        ' "selling_modules":[12,34] gives 12,34 and an empty list clears the
                        ' outfitting flag.
                        P = InStr(B_StarInfo, P2) + Len(P2) + 3
                        P1 = InStr(Mid(B_StarInfo, P), "]") + P
                        AllowedNrs = Mid(B_StarInfo, P, P1 - P - 1)
                        If AllowedNrs = "" Then
                            Mdata(X, 16) = 0
                            Mdata(X, 39) = ""
                        Else
                            Mdata(X, 16) = 1
                            Mdata(X, 39) = AllowedNrs
                        End If
                    Else
                        Mdata(X, 16) = 0
                        Mdata(X, 39) = ""

                    End If

                    Dim P3a As String = "selling_ships"
                    Dim Xlng2 As Long = 0
                    Dim Xbool9 As Boolean = Replace(GetSystem("has_shipyard", False, B_StarInfo), """", "")

                    If Xbool9 = True Then
                        Mdata(X, 17) = 1
                        Xlng2 = GetSystem(P3a, Xlng2, B_StarInfo)
                        Mdata(X, 21) = Xlng2
                    Else
                        Mdata(X, 17) = 0
                        Mdata(X, 21) = 0
                    End If
                    'NEW ADDED ON SHIPYARD

                    Dim P6a As String = "economies"

                    ' Uses the same bracket slicing as for modules. Example: ["1","4"] becomes
                    ' 1,4, so column 7 gets 1 and column 8 gets 4; a missing second entry gives 0.
                    P = InStr(B_StarInfo, P6a) + Len(P6a) + 3
                    P1 = InStr(Mid(B_StarInfo, P), "]") - 1 + P
                    P4 = Replace(Mid(B_StarInfo, P, P1 - P), """", "")

                    If Not IsNothing(P4) Then
                        P3 = P4.Split(","c)
                        If P3(0) = "" Then
                            P5 = "0"
                            NewUpdate = "0"
                        Else
                            P5 = P3(0)
                            If P3.Length > 1 Then NewUpdate = P3(1) Else NewUpdate = "0"
                        End If
                    Else
                        P5 = "0"
                        NewUpdate = "0"
                    End If

                    Mdata(X, 7) = CInt(P5)
                    Mdata(X, 8) = CInt(NewUpdate)

                    Dim P8d As String = "controllingFaction"
                    XStr = ""
                    Dim P9 As String = "states"
                    XStr2 = ""
                    ' States are read only when a controlling faction is present, and they are
                    ' stored in uppercase.
                    XStr = GetSystem(P8d, XStr, B_StarInfo)
                    If XStr <> "" Then
                        Mdata(X, 26) = XStr '' Controlling Faction
                        XStr2 = UCase(GetSystem(P9, XStr2, B_StarInfo))
                        Mdata(X, 27) = XStr2 '' STATES of Controlling Faction
                    Else
                        Mdata(X, 26) = ""
                        Mdata(X, 27) = ""
                    End If

                    Dim XVal As Long = 0
                    ' Each docked player ship sets bit 2^type. Example: types 1 and 3 give 10.
                    For K = 1 To AzPlayerShips
                        ' A ship counts as docked here when its columns 4 and 5 match this
                        ' market's columns 4 and 2. Or-ing means repeated types set the same bit
                        ' only once.
                        If Ar_PlayerShips(K, 4) = Ar_DBRegMarkets(I, 4) And Ar_PlayerShips(K, 5) = Ar_DBRegMarkets(I, 2) Then
                            XVal = XVal Or CLng(2 ^ CDbl(Ar_PlayerShips(K, 2)))
                        End If
                    Next
                    Mdata(X, 19) = XVal

                    ' The first rare whose column 7 equals market column 38 wins. With no match,
                    ' column 20 keeps its copied value.
                    For K = 1 To AzRares
                        If Ar_DBRares(K, 7) = Ar_DBRegMarkets(I, 38) Then
                            Mdata(X, 20) = Ar_DBRares(K, 1)
                            Exit For
                        End If
                    Next

                    Dim P9c As String = "prohibitedCommodities"
                    Dim NewUpdate2 As String = ""

                    P = InStr(B_StarInfo, P9c) + Len(P9c) + 3
                    P1 = InStr(Mid(B_StarInfo, P), "]") - 1 + P

                    ' P1 > P only when the brackets hold at least one character; an empty list
                    ' stores an empty string.
                    If P1 > P Then
                        P4 = Replace(Mid(B_StarInfo, P, P1 - P), """", "")
                        Mdata(X, 37) = P4
                    Else
                        Mdata(X, 37) = NewUpdate2
                    End If

                    Mdata(X, 34) = Ar_DBRegMarkets(I, 34)

                    For K = 1 To UBound(Ar_DBRegMarkets, 2)
                        Ar_DBRegMarkets(I, K) = Mdata(X, K)
                    Next K

                End If

            End If

            ' Checked after each row. The block still reports ready after an abort.
            If AbortUpdate = True Then Exit For

            DT2 = Now
            ' Interlocked keeps the shared totals correct if several blocks add to them at once.
            Threading.Interlocked.Add(ProcTicks, (DT2.Subtract(DT1)).Ticks)
            Threading.Interlocked.Increment(AzProcessed)

        Next I

        PP_Stations_BlockReady(X) = True

    End Sub

End Module
