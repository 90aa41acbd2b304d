' Refreshes one block of rows in the shared market table from per-station text records, and is
' built to run at the same time as other blocks. The block number and BR fix a contiguous row
' range. The last block stretches to AzDBRegMarkets. For each station whose updated_at is newer
' than the stored one, the row is copied into this block's Mdata scratch row, its fields are
' overwritten from GetSystem lookups and substring searches, and the row is written back.
' PP_Stations_BlockReady marks the block unfinished until the loop ends, and shared counters are
' updated with Interlocked.
Imports Newtonsoft.Json.Linq
Imports Newtonsoft.Json
Imports System.Management

Partial Module Paralell

    Public Sub C32_Station_Block25()
        Dim T1 As DateTime
        Dim T2 As DateTime
        Dim Dur As TimeSpan
        Dim P1 As Integer
        Dim P2 As Integer

        ' RowSt indexes the ready flag, NoUpdate and the Mdata scratch row, so each block uses its
        ' own slots and does not overwrite another block's.
        Dim RowSt As Integer = 25
        ' The flag is set to True again only after the loop, so it stays False while the block is
        ' running. The loop can end normally or by abort.
        PP_Stations_BlockReady(RowSt) = False

        Dim MaxNo As Integer
        ' Only the last used block runs to AzDBRegMarkets, which picks up the rows left over when
        ' the total does not divide evenly. Example: with BR = 100, block 25 covers 2401 to 2500
        ' unless it is the last block.
        If UsedCPUCores = RowSt Then 'final process
            MaxNo = AzDBRegMarkets
        Else
            MaxNo = BR * RowSt
        End If

        Dim MinNo As Integer = BR * (RowSt - 1) + 1

        For Y = MinNo To MaxNo
            T1 = Now
            ' StationStr is read at Y - 1, so its index is one lower than the table row index Y.
            Dim ThisStation As String = StationStr(Y - 1)
            If Not IsNothing(ThisStation) Then
                NoUpdate(RowSt) = False
                Dim X As Integer = Ar_DBRegMarkets(Y, 34)
                Dim XX As Integer = GetSystem("updated_at", 0, ThisStation, False, "")
                ' Column 34 holds the last stored updated_at. The station is skipped when the
                ' stored value is the same or newer. Otherwise the new value is stored before the
                ' row is copied below.
                If X >= XX Then
                    NoUpdate(RowSt) = True
                Else
                    Ar_DBRegMarkets(Y, 34) = XX
                End If
                If Not NoUpdate(RowSt) Then
                    ' The whole row is copied first, so columns that this routine never sets keep
                    ' their values when the row is written back.
                    For i = 1 To UBound(Ar_DBRegMarkets, 2)
                        Mdata(RowSt, i) = Ar_DBRegMarkets(Y, i)
                    Next
                    DoUpdate = True
                    Dim A As String
                    Dim Z As Integer
                    Dim R As Boolean
                    A = GetSystem("government""", "", ThisStation, False, "")
                    Mdata(RowSt, 28) = A
                    Z = GetSystem("allegiance", 0, ThisStation, False, "")
                    Mdata(RowSt, 6) = Z
                    If Mdata(RowSt, 12) = 0 Then
                        Z = GetSystem("type", 0, ThisStation, False, "")
                        Mdata(RowSt, 12) = Z
                    End If
                    ' Quote characters are removed before the result is converted to Boolean. Each
                    ' service flag is then stored as 1 or 0.
                    R = Replace(GetSystem("has_blackmarket", False, ThisStation, False, ""), Chr(34), "")
                    If R Then
                        Mdata(RowSt, 18) = 1
                    Else
                        Mdata(RowSt, 18) = 0
                    End If

                    R = Replace(GetSystem("has_refuel", False, ThisStation, False, ""), Chr(34), "")
                    If R Then
                        Mdata(RowSt, 13) = 1
                    Else
                        Mdata(RowSt, 13) = 0
                    End If
                    R = Replace(GetSystem("has_rearm", False, ThisStation, False, ""), Chr(34), "")
                    If R Then
                        Mdata(RowSt, 15) = 1
                    Else
                        Mdata(RowSt, 15) = 0
                    End If

                    R = Replace(GetSystem("has_repair", False, ThisStation, False, ""), Chr(34), "")
                    If R Then
                        Mdata(RowSt, 14) = 1
                    Else
                        Mdata(RowSt, 14) = 0
                    End If

                    R = Replace(GetSystem("has_material_trader", False, ThisStation, False, ""), Chr(34), "")
                    If R Then
                        Mdata(RowSt, 36) = 1
                    Else
                        Mdata(RowSt, 36) = 0
                    End If

                    R = Replace(GetSystem("has_technology_broker", False, ThisStation, False, ""), Chr(34), "")
                    If R Then
                        Mdata(RowSt, 35) = 1
                    Else
                        Mdata(RowSt, 35) = 0
                    End If

                    R = Replace(GetSystem("has_interstellar_factors", False, ThisStation, False, ""), Chr(34), "")
                    If R Then
                        Mdata(RowSt, 31) = 1
                    Else
                        Mdata(RowSt, 31) = 0
                    End If

                    Dim AStr As String = "selling_modules"
                    R = Replace(GetSystem("has_outfitting", False, ThisStation, False, ""), Chr(34), "")
                    If R Then
                        Mdata(RowSt, 16) = 1
                        ' The start skips three characters after the key name, such as the closing
                        ' quote, colon and bracket in "selling_modules":[.
                        P1 = InStr(ThisStation, AStr) + Len(AStr) + 3
                        ' P2 lands one past the bracket. Example: text "12,34]" starting at P1 =
                        ' 10 gives InStr 6, so P2 = 16, and a length of 16 - 10 - 1 = 5 yields
                        ' "12,34".
                        P2 = InStr(Mid(ThisStation, P1), "]") + P1
                        Dim SellModuleList As String = Mid(ThisStation, P1, P2 - P1 - 1)
                        ' An empty module list clears the outfitting flag, even though
                        ' has_outfitting was true.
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
                    R = Replace(GetSystem("has_shipyard", False, ThisStation, False, ""), Chr(34), "")
                    If R Then
                        Mdata(RowSt, 17) = 1
                        Dim SellShips As Long = GetSystem(SellYards, 0L, ThisStation, False, "")
                        Mdata(RowSt, 21) = SellShips
                    Else
                        Mdata(RowSt, 17) = 0
                        Mdata(RowSt, 21) = 0
                    End If

                    AStr = "economies"
                    P1 = InStr(ThisStation, AStr) + Len(AStr) + 3
                    ' Unlike the modules search, P2 here points at the bracket itself, so the
                    ' length is P2 - P1.
                    P2 = InStr(Mid(ThisStation, P1), "]") - 1 + P1
                    Dim FullAEconomyString As String = Replace(Mid(ThisStation, P1, P2 - P1), Chr(34), "")
                    Dim A1 As String
                    Dim A2 As String
                    If Not IsNothing(FullAEconomyString) Then
                        ' Only the first two economies are kept. If there is no second economy,
                        ' "0" is used, and an empty list gives "0" for both.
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

                    A = GetSystem("controllingFaction", "", ThisStation, False, "")
                    Dim SValue As String = "states"
                    Dim StateStr = ""
                    ' The faction's states are read only when there is a controlling faction.
                    ' Otherwise both columns are cleared.
                    If A <> "" Then
                        Mdata(RowSt, 26) = A
                        StateStr = GetSystem(SValue, StateStr, ThisStation, False, "")
                        Mdata(RowSt, 27) = UCase(StateStr)
                    Else
                        Mdata(RowSt, 26) = ""
                        Mdata(RowSt, 27) = ""
                    End If

                    'Special Resources
                    Dim XVal As Long = 0
                    ' This builds a bit mask of the player ships at this market, setting bit 2 ^ ship
                    ' type for each one. For example, types 0 and 3 give 1 + 8 = 9.
                    For j = 1 To AzPlayerShips
                        ' A player ship belongs to this market when its columns 4 and 5 match the
                        ' market's columns 4 and 2.
                        If Ar_PlayerShips(j, 4) = Ar_DBRegMarkets(Y, 4) And Ar_PlayerShips(j, 5) = Ar_DBRegMarkets(Y, 2) Then
                            XVal = XVal Or CLng(2 ^ CDbl(Ar_PlayerShips(j, 2)))
                        End If
                    Next
                    Mdata(RowSt, 19) = XVal

                    ' The first rare whose column 7 matches the market's column 38 wins. If none
                    ' matches, column 20 keeps the value copied from the row.
                    For j = 1 To AzRares
                        If Ar_DBRares(j, 7) = Ar_DBRegMarkets(Y, 38) Then
                            Mdata(RowSt, 20) = Ar_DBRares(j, 1)
                            Exit For
                        End If
                    Next

                    Dim PStr As String = "prohibitedCommodities"
                    Dim PStr2 As String = ""
                    P1 = InStr(ThisStation, PStr) + Len(PStr) + 3
                    P2 = InStr(Mid(ThisStation, P1), "]") - 1 + P1
                    ' P2 > P1 only when there are characters between the brackets. An empty list
                    ' stores an empty string.
                    If P2 > P1 Then
                        Dim ProhibitedCommodity1 As String = Replace(Mid(ThisStation, P1, P2 - P1), Chr(34), "")
                        Mdata(RowSt, 37) = ProhibitedCommodity1
                    Else
                        Mdata(RowSt, 37) = PStr2
                    End If

                    Mdata(RowSt, 34) = Ar_DBRegMarkets(Y, 34)
                    ' The scratch row replaces the table row, which publishes all the changes at
                    ' once.
                    For i = 1 To UBound(Ar_DBRegMarkets, 2)
                        Ar_DBRegMarkets(Y, i) = Mdata(RowSt, i)
                    Next

                End If

            End If
            ' The abort flag is checked after every station, including skipped ones. The line
            ' after the loop still marks the block ready.
            If AbortUpdate Then Exit For
            T2 = Now
            Dur = T2.Subtract(T1)
            ' Other blocks add to these totals at the same time, so Interlocked is used. Every
            ' visited station is timed and counted, whether or not it was updated.
            Threading.Interlocked.Add(ProcTicks, Dur.Ticks)
            Threading.Interlocked.Increment(AzProcessed)
        Next
        PP_Stations_BlockReady(RowSt) = True
    End Sub

End Module
