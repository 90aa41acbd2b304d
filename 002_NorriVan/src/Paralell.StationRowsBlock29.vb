' Refreshes one numbered block (29) of the regional-market station rows from each station's JSON
' text. Every shared per-block slot (PP_Stations_BlockReady, NoUpdate, Mdata) is indexed by SL, so
' the block works only on its own slot and its own range of rows. For each station whose file
' timestamp is newer than the stored one, the row is copied into Mdata(SL, ...), rewritten field
' by field from GetSystem lookups and from slicing the JSON text, then copied back into
' Ar_DBRegMarkets. Elapsed time and processed counts go into shared totals through Interlocked
' calls. The ready flag is cleared on entry and raised on exit, including after an abort.
Partial Module Paralell

    Public Sub C32_Station_Block29()
        'UPDATE STATION DATA FOR ALL STATIONS WITHIN DB REGIONAL MARKETS

        Dim SL As Integer = 29

        ' Cleared first so anything polling the flag sees this block as busy until the final line
        ' sets it back.
        PP_Stations_BlockReady(SL) = False
        Dim dtPP0 As Date
        Dim dtPP1 As Date
        Dim BRS_TS As TimeSpan

        Dim i1 As Integer
        Dim i2 As Integer
        Dim MrktSrch As String
        Dim MrktSrchEnd As String

        Dim X As Integer

        Dim Loopcount As Integer
        Dim BR_SysID As String

#Region "StatCall"
        ' The block covers rows BR*(SL-1)+1 to BR*SL. For example, with BR = 100 that is 2801 to
        ' 2900. When this is the last block in use (UsedCPUCores = 29), it instead runs to
        ' AzDBRegMarkets so it also takes the remainder rows.
        If UsedCPUCores = SL Then
            Loopcount = AzDBRegMarkets
        Else
            Loopcount = BR * SL
        End If

        For XBR = (BR * (SL - 1)) + 1 To Loopcount
            'BEGIN BLOCK
            dtPP0 = Now

            ' A Nothing entry means there is no JSON for this row, so the row is left untouched
            ' but is still timed and counted below.
            BR_SysID = StationStr(XBR - 1) 'careful! this array starts at 0 and needs -1 to point to the array store id for the station, and +1 for display
            If Not IsNothing(BR_SysID) Then
                NoUpdate(SL) = False

                'market UPDATE_AT check, if market file datetime is equal to or less than db station updated_at, skip this update
                Dim DBUpdatedAt As Integer = Ar_DBRegMarkets(XBR, 34)
                Dim FileUpdatedAt As Integer = GetSystem("updated_at", 0, BR_SysID, False, "")
                ' Column 34 holds the row's updated_at. An equal or older file value marks the
                ' block's NoUpdate slot and skips the row. A newer value is stored immediately, so
                ' it survives the copy into Mdata.
                If DBUpdatedAt >= FileUpdatedAt Then
                    NoUpdate(SL) = True
                Else
                    'update the db station updated_at with updated_at value from file
                    Ar_DBRegMarkets(XBR, 34) = FileUpdatedAt
                End If

                If NoUpdate(SL) = False Then

                    ' Mdata(SL, ...) is this block's scratch row. Starting from the stored row
                    ' means any column not rewritten below keeps its existing value.
                    For i0 = 1 To UBound(Ar_DBRegMarkets, 2) 'copy db regional markets data into object array values
                        Mdata(SL, i0) = Ar_DBRegMarkets(XBR, i0)
                    Next i0

                    ' Shared flag, only ever set to True here, marking that at least one row
                    ' changed.
                    DoUpdate = True

                    'government
                    Mdata(SL, 28) = GetSystem("government""", "", BR_SysID, False, "")

                    'allegiance
                    Mdata(SL, 6) = CInt(GetSystem("allegiance", 0, BR_SysID, False, ""))
                    ' Column 12 is filled from the file only while it is still 0, so an existing
                    ' value is never overwritten.
                    If Mdata(SL, 12) = 0 Then Mdata(SL, 12) = CInt(GetSystem("type", 0, BR_SysID, False, ""))

                    Dim fBL As Boolean
                    Dim fLng As Long

                    ' Quotes are stripped and the remaining text is converted implicitly to
                    ' Boolean. Each has_ flag then becomes 1 or 0 in its column.
                    fBL = Replace(GetSystem("has_blackmarket", False, BR_SysID, False, ""), """", "")
                    'this 1 line shows how to replace bad data in any field pulling from a json string
                    If fBL Then Mdata(SL, 18) = 1 Else Mdata(SL, 18) = 0

                    fBL = Replace(GetSystem("has_refuel", False, BR_SysID, False, ""), """", "")
                    If fBL Then Mdata(SL, 13) = 1 Else Mdata(SL, 13) = 0

                    fBL = Replace(GetSystem("has_rearm", False, BR_SysID, False, ""), """", "")
                    If fBL Then Mdata(SL, 15) = 1 Else Mdata(SL, 15) = 0

                    fBL = Replace(GetSystem("has_repair", False, BR_SysID, False, ""), """", "")
                    If fBL Then Mdata(SL, 14) = 1 Else Mdata(SL, 14) = 0

                    fBL = Replace(GetSystem("has_material_trader", False, BR_SysID, False, ""), """", "")
                    If fBL Then Mdata(SL, 36) = 1 Else Mdata(SL, 36) = 0

                    fBL = Replace(GetSystem("has_technology_broker", False, BR_SysID, False, ""), """", "")
                    If fBL Then Mdata(SL, 35) = 1 Else Mdata(SL, 35) = 0

                    fBL = Replace(GetSystem("has_interstellar_factors", False, BR_SysID, False, ""), """", "")
                    If fBL Then Mdata(SL, 31) = 1 Else Mdata(SL, 31) = 0

                    'outfitting, selling modules
                    fBL = Replace(GetSystem("has_outfitting", False, BR_SysID, False, ""), """", "")
                    Dim m_sr = "selling_modules"
                    If fBL Then
                        Mdata(SL, 16) = 1
                        ' i1 points 3 characters past the key, i2 just past the closing "]". Mid
                        ' takes i2-i1-1 characters. For example, text "a,b]" gives i2 = i1+4 and
                        ' length 3, so "a,b". A list that closes immediately gives length 0, and
                        ' outfitting is reset to 0 even though the flag was true.
                        i1 = InStr(BR_SysID, m_sr) + Len(m_sr) + 3
                        i2 = InStr(Mid(BR_SysID, i1), "]") + i1
                        MrktSrchEnd = Mid(BR_SysID, i1, i2 - i1 - 1)
                        If MrktSrchEnd = "" Then
                            Mdata(SL, 16) = 0
                            Mdata(SL, 39) = "" 'no modules available but has a outfitting tag
                        Else
                            Mdata(SL, 16) = 1
                            Mdata(SL, 39) = MrktSrchEnd
                        End If

                    Else
                        Mdata(SL, 16) = 0
                        Mdata(SL, 39) = "" ' no modules available
                    End If

                    'sell ships
                    fBL = Replace(GetSystem("has_shipyard", False, BR_SysID, False, ""), """", "")
                    m_sr = "selling_ships"
                    fLng = 0
                    If fBL Then
                        Mdata(SL, 17) = 1
                        ' Ship availability is whatever GetSystem returns for selling_ships, read
                        ' as a Long into column 21. It stays 0 when there is no shipyard.
                        fLng = GetSystem(m_sr, fLng, BR_SysID, False, "")
                        Mdata(SL, 21) = fLng
                    Else
                        Mdata(SL, 17) = 0
                        Mdata(SL, 21) = 0 'no ships available
                    End If

                    'economies
                    MrktSrch = "economies"
                    i1 = InStr(BR_SysID, MrktSrch) + Len(MrktSrch) + 3
                    ' Same slicing as for modules, with the -1 applied to i2 instead of the
                    ' length. Quotes are removed and the list is split on commas. The first two
                    ' entries become economies 1 and 2, each defaulting to "0", and both must
                    ' convert with CInt.
                    i2 = InStr(Mid(BR_SysID, i1), "]") - 1 + i1

                    MrktSrchEnd = Replace(Mid(BR_SysID, i1, i2 - i1), """", "")
                    Dim Economy1 As String
                    Dim Economy2 As String
                    If Not IsNothing(MrktSrchEnd) Then
                        Dim MS() As String = MrktSrchEnd.Split(","c)
                        If MS(0) = "" Then
                            Economy1 = "0"
                            Economy2 = "0"
                        Else
                            Economy1 = MS(0)
                            If MS.Length > 1 Then Economy2 = MS(1) Else Economy2 = "0"
                        End If
                    Else
                        Economy1 = "0"
                        Economy2 = "0"
                    End If

                    Mdata(SL, 7) = CInt(Economy1)
                    Mdata(SL, 8) = CInt(Economy2)

                    'controlling faction and its state
                    MrktSrch = "controllingFaction"
                    Dim StrControllingFaction As String = ""
                    Dim fStrStates As String = "states"
                    Dim StrControllingFactionState As String = ""
                    StrControllingFaction = GetSystem(MrktSrch, StrControllingFaction, BR_SysID, False, "")
                    ' An empty controlling faction clears both the faction column and its state
                    ' column. The state is uppercased before storing.
                    If Not StrControllingFaction = "" Then
                        Mdata(SL, 26) = StrControllingFaction
                        StrControllingFactionState = GetSystem(fStrStates, StrControllingFactionState, BR_SysID, False, "")
                        Mdata(SL, 27) = UCase(StrControllingFactionState)
                        'don't reset major faction data here, sql Tab5 and update act on tab 7.
                    Else
                        Mdata(SL, 26) = ""
                        Mdata(SL, 27) = ""
                    End If

                    'SHIPS PRESENT
                    'if mdata 19 = 0 then ships are not present
                    Dim XVal As Long = 0
                    For X = 1 To AzPlayerShips
                        ' A player ship matches when its columns 4 and 5 equal this row's columns
                        ' 4 and 2. Its column 2 value selects a bit. For example, matching values
                        ' 0 and 3 give 1 Or 8 = 9, and 0 means no ships present.
                        If (Ar_PlayerShips(X, 4) = Ar_DBRegMarkets(XBR, 4)) And (Ar_PlayerShips(X, 5) = Ar_DBRegMarkets(XBR, 2)) Then
                            XVal = XVal Or CLng(2 ^ CDbl(Ar_PlayerShips(X, 2)))
                        End If
                    Next
                    Mdata(SL, 19) = XVal

                    'rare factory located here, else nothing
                    For X = 1 To AzRares
                        ' The first rare whose column 7 equals row column 38 sets column 20. If
                        ' none match, column 20 keeps the value copied from the row.
                        If Ar_DBRares(X, 7) = Ar_DBRegMarkets(XBR, 38) Then Mdata(SL, 20) = Ar_DBRares(X, 1) : Exit For
                    Next

                    'prohibited commodities
                    MrktSrch = "prohibitedCommodities"
                    Dim m_FC0 As String = ""
                    i1 = InStr(BR_SysID, MrktSrch) + Len(MrktSrch) + 3
                    i2 = InStr(Mid(BR_SysID, i1), "]") - 1 + i1
                    ' i2 <= i1 happens when "]" directly follows the opening, which stores an
                    ' empty string instead of slicing.
                    If i2 <= i1 Then
                        Mdata(SL, 37) = m_FC0
                    Else
                        MrktSrchEnd = Replace(Mid(BR_SysID, i1, i2 - i1), """", "")
                        Mdata(SL, 37) = MrktSrchEnd
                    End If

                    Mdata(SL, 34) = Ar_DBRegMarkets(XBR, 34)

                    'save loop cycled station record data for inserts or updates
                    For i0 = 1 To UBound(Ar_DBRegMarkets, 2)
                        Ar_DBRegMarkets(XBR, i0) = Mdata(SL, i0)
                    Next i0

                End If
            End If
            ' An abort is checked after each station. Stopping here skips the timing for that
            ' station, yet the block still reports ready.
            If AbortUpdate = True Then Exit For
            dtPP1 = Now
            ' Interlocked keeps the shared ProcTicks and AzProcessed totals consistent while other
            ' blocks add to them at the same time.
            BRS_TS = dtPP1.Subtract(dtPP0) : Threading.Interlocked.Add(ProcTicks, BRS_TS.Ticks) : Threading.Interlocked.Increment(AzProcessed)
        Next XBR 'for loop increments, loads array start point for BR's array sections
#End Region
        PP_Stations_BlockReady(SL) = True
    End Sub

End Module
