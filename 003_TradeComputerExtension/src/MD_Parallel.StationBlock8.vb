' Refreshes one slice of the station market table, the eighth block, by parsing each station's
' text record and writing the results back into shared arrays. The sub picks its row range from
' the block number. For each station it compares the stored update time with the record's
' updated_at value and skips stations that have not changed, unless a full renewal is requested.
' Changed rows are copied into the block's own row of EXT_NorriVan.Mdata, filled field by field
' from GetSystem lookups and bracketed lists, then copied back. Elapsed ticks and the processed
' count go to shared counters through Interlocked, and PP_Station_BlockReady(8) marks when the
' block is finished.
Imports System.Data.SQLite
Imports System.Management

Module MD_Parallel
    Public Sub C32_Station_Block8()
        Dim c As Integer = 8
        ' The ready flag for this block stays False for the whole run and is set True only after
        ' the loop ends, whether it reached the last row or stopped on AbortUpdate.
        PP_Station_BlockReady(c) = False
        Dim TimeBefore, TimeAfter As DateTime
        Dim TimeSpan As TimeSpan
        Dim s, e As Integer
        Dim equ As Object
        Dim token As String
        Dim delimiterChars() As Char = {","c}
        Dim words As String()
        Dim AzThreads As Integer
        ' The block whose number equals UsedCPUCores also takes the rows past BR times that count,
        ' up to AzArr; any other block ends at BR*c.
        If UsedCPUCores = c Then
            AzThreads = EXT_NorriVan.AzArr
        Else
            AzThreads = EXT_NorriVan.BR * c
        End If
        ' Worked example: with BR=100 and c=8 the loop runs rows 701 to 800, so each block number
        ' gets its own run of BR rows.
        Dim AzF As Integer = EXT_NorriVan.BR * (c - 1) + 1
        For i As Integer = AzF To AzThreads
            TimeBefore = Now
            ' Rows in Ar_DBRegMarkets start at 1 while StationStr is indexed from 0, hence i-1.
            Dim station As String = StationStr(i - 1)
            If Not IsNothing(station) Then
                EXT_NorriVan.NoUpdate(c) = False
                ' Column 34 holds the last stored updated_at value; a row is reparsed only if the
                ' record's value is newer or RenewData forces it, and the new value is saved
                ' before parsing.
                Dim oldupdate As Integer = Ar_DBRegMarkets(i, 34)
                Dim updstr As String = "updated_at"
                Dim updated As Integer = 0
                updated = CInt(GetSystem(updstr, updated, station, ""))
                If oldupdate >= updated And (EXT_NorriVan.RenewData = False) Then
                    EXT_NorriVan.NoUpdate(c) = True
                Else
                    Ar_DBRegMarkets(i, 34) = updated
                End If
                If EXT_NorriVan.NoUpdate(c) = False Then
                    ' Starting from a copy of the whole row keeps the columns this sub leaves
                    ' alone, such as a nonzero type in column 12 or the column 20 value when no
                    ' rare matches.
                    For j As Integer = 1 To UBound(Ar_DBRegMarkets, 2)
                        EXT_NorriVan.Mdata(c, j) = Ar_DBRegMarkets(i, j)
                    Next
                    EXT_NorriVan.DoUpdate = True
                    Dim govstr As String = "government" & Chr(34)
                    Dim government As String = ""
                    government = GetSystem(govstr, government, station, "")
                    EXT_NorriVan.Mdata(c, 28) = government
                    Dim allegstr As String = "allegiance"
                    Dim allegiance As Integer = 0
                    allegiance = CInt(GetSystem(allegstr, allegiance, station, ""))
                    EXT_NorriVan.Mdata(c, 6) = allegiance
                    If EXT_NorriVan.Mdata(c, 12) = 0 Then
                        Dim tystr As String = "type"
                        Dim type As Integer = 0
                        type = CInt(GetSystem(tystr, type, station, ""))
                        EXT_NorriVan.Mdata(c, 12) = type
                    End If
                    Dim blkstr As String = "has_blackmarket"
                    Dim BlackMarket As Boolean = False
                    ' Quotes are stripped before the text is converted to Boolean; each service
                    ' flag below follows the same pattern and stores 1 or 0 in its own column.
                    BlackMarket = Replace(GetSystem(blkstr, BlackMarket, station, ""), Chr(34), "")
                    If BlackMarket = True Then
                        EXT_NorriVan.Mdata(c, 18) = 1
                    Else
                        EXT_NorriVan.Mdata(c, 18) = 0
                    End If
                    Dim rfstr As String = "has_refuel"
                    Dim Refuel As Boolean = False
                    Refuel = Replace(GetSystem(rfstr, Refuel, station, ""), Chr(34), "")
                    If Refuel = True Then
                        EXT_NorriVan.Mdata(c, 13) = 1
                    Else
                        EXT_NorriVan.Mdata(c, 13) = 0
                    End If
                    Dim rastr As String = "has_rearm"
                    Dim Rearm As Boolean = False
                    Rearm = Replace(GetSystem(rastr, Rearm, station, ""), Chr(34), "")
                    If Rearm = True Then
                        EXT_NorriVan.Mdata(c, 15) = 1
                    Else
                        EXT_NorriVan.Mdata(c, 15) = 0
                    End If
                    Dim reparstr As String = "has_repair"
                    Dim Repair As Boolean = False
                    Repair = Replace(GetSystem(reparstr, Repair, station, ""), Chr(34), "")
                    If Repair = True Then
                        EXT_NorriVan.Mdata(c, 14) = 1
                    Else
                        EXT_NorriVan.Mdata(c, 14) = 0
                    End If
                    Dim matradstr As String = "has_material_trader"
                    Dim MatTrader As Boolean = False
                    MatTrader = Replace(GetSystem(matradstr, MatTrader, station, ""), Chr(34), "")
                    If MatTrader = True Then
                        EXT_NorriVan.Mdata(c, 36) = 1
                    Else
                        EXT_NorriVan.Mdata(c, 36) = 0
                    End If
                    Dim techbstr As String = "has_technology_broker"
                    Dim TechBroker As Boolean = False
                    TechBroker = Replace(GetSystem(techbstr, TechBroker, station, ""), Chr(34), "")
                    If TechBroker = True Then
                        EXT_NorriVan.Mdata(c, 35) = 1
                    Else
                        EXT_NorriVan.Mdata(c, 35) = 0
                    End If
                    Dim intfacstr As String = "has_interstellar_factors"
                    Dim Factor As Boolean = False
                    Factor = Replace(GetSystem(intfacstr, Factor, station, ""), Chr(34), "")
                    If Factor = True Then
                        EXT_NorriVan.Mdata(c, 31) = 1
                    Else
                        EXT_NorriVan.Mdata(c, 31) = 0
                    End If
                    Dim outfstr As String = "has_outfitting"
                    Dim Outfitting As Boolean = False
                    Dim modsstr As String = "selling_modules"
                    Outfitting = Replace(GetSystem(outfstr, Outfitting, station, ""), Chr(34), "")
                    If Outfitting = True Then
                        EXT_NorriVan.Mdata(c, 16) = 1
                        ' The +3 skips the three characters between the key and the list contents;
                        ' e lands one past the closing bracket, so the length e-s-1 stops just
                        ' before it. An empty list, where ] comes first, gives length 0 and clears
                        ' the outfitting flag even when has_outfitting was true.
                        s = InStr(station, modsstr) + Len(modsstr) + 3
                        e = InStr(Mid(station, s), "]") + s
                        token = Mid(station, s, e - s - 1)
                        If token = "" Then
                            EXT_NorriVan.Mdata(c, 16) = 0
                            EXT_NorriVan.Mdata(c, 39) = ""
                        Else
                            EXT_NorriVan.Mdata(c, 16) = 1
                            EXT_NorriVan.Mdata(c, 39) = token
                        End If
                    Else
                        EXT_NorriVan.Mdata(c, 16) = 0
                        EXT_NorriVan.Mdata(c, 39) = ""
                    End If
                    Dim shipyardstr As String = "has_shipyard"
                    Dim Shipyard As Boolean = False
                    Dim shipsstr As String = "selling_ships"
                    Dim ShipId As Long = 0
                    Shipyard = Replace(GetSystem(shipyardstr, Shipyard, station, ""), Chr(34), "")
                    If Shipyard = True Then
                        EXT_NorriVan.Mdata(c, 17) = 1
                        ' Only the value GetSystem returns for selling_ships is stored, as a Long,
                        ' in column 21; without a shipyard the column is reset to 0.
                        ShipId = CLng(GetSystem(shipsstr, ShipId, station, ""))
                        EXT_NorriVan.Mdata(c, 21) = ShipId
                    Else
                        EXT_NorriVan.Mdata(c, 17) = 0
                        EXT_NorriVan.Mdata(c, 21) = 0
                    End If
                    Dim ecstr As String = "economies"
                    Dim econs As String
                    Dim econ1 As String
                    Dim econ2 As String
                    s = InStr(station, ecstr) + Len(ecstr) + 3
                    ' Here e sits on the closing bracket itself, so e-s is the list length. For
                    ' contents 3,7 column 7 gets 3 and column 8 gets 7; a single entry 3 gives 3
                    ' and 0, and an empty list gives 0 and 0.
                    e = InStr(Mid(station, s), "]") - 1 + s
                    token = Replace(Mid(station, s, e - s), Chr(34), "")
                    If Not IsNothing(token) Then
                        econs = token
                        words = econs.Split(delimiterChars)
                        If words(0) = "" Then
                            econ1 = "0"
                            econ2 = "0"
                        Else
                            econ1 = words(0)
                            If words.Length > 1 Then
                                econ2 = words(1)
                            Else
                                econ2 = "0"
                            End If
                        End If
                    Else
                        econ1 = "0"
                        econ2 = "0"
                    End If
                    EXT_NorriVan.Mdata(c, 7) = CInt(econ1)
                    EXT_NorriVan.Mdata(c, 8) = CInt(econ2)
                    Dim cfstr As String = "controllingFaction"
                    Dim statestr As String = "states"
                    Dim ControllingFaction As String = ""
                    Dim States As String = ""
                    ControllingFaction = GetSystem(cfstr, ControllingFaction, station, "")
                    ' States are read only when a controlling faction is present; otherwise both
                    ' columns are cleared so values from the copied row do not remain.
                    If ControllingFaction <> "" Then
                        EXT_NorriVan.Mdata(c, 26) = ControllingFaction
                        States = UCase(GetSystem(statestr, States, station, ""))
                        EXT_NorriVan.Mdata(c, 27) = States
                    Else
                        EXT_NorriVan.Mdata(c, 26) = ""
                        EXT_NorriVan.Mdata(c, 27) = ""
                    End If
                    equ = 0
                    ' Each ship matching this station's columns 4 and 2 sets 2 to the power of its
                    ' column 2 value; values 1 and 3 give 2+8=10.
                    For AzP As Integer = 1 To AzPlayerShips
                        If Ar_PlayerShips(AzP, 4) = Ar_DBRegMarkets(i, 4) And Ar_PlayerShips(AzP, 5) = Ar_DBRegMarkets(i, 2) Then
                            ' Because bits are combined with Or, several matching ships with the
                            ' same column 2 value still set that bit only once.
                            equ = equ Or CLng(Math.Pow(2, Ar_PlayerShips(AzP, 2)))
                        End If
                    Next
                    EXT_NorriVan.Mdata(c, 19) = equ
                    ' The first rare whose column 8 equals this market's column 38 supplies column
                    ' 20; later matches are ignored.
                    For azR As Long = 1 To AzRares
                        If Ar_DBRares(azR, 8) = Ar_DBRegMarkets(i, 38) Then
                            EXT_NorriVan.Mdata(c, 20) = Ar_DBRares(azR, 1)
                            Exit For
                        End If
                    Next
                    Dim procstr As String = "prohibitedCommodities"
                    Dim proh As String
                    Dim prohibited As String = ""
                    s = InStr(station, procstr) + Len(procstr) + 3
                    e = InStr(Mid(station, s), "]") - 1 + s
                    ' e > s holds only when the list has at least one character; otherwise column
                    ' 37 is cleared to an empty string.
                    If e > s Then
                        token = Replace(Mid(station, s, e - s), Chr(34), "")
                        proh = token
                        EXT_NorriVan.Mdata(c, 37) = proh
                    Else
                        EXT_NorriVan.Mdata(c, 37) = prohibited
                    End If
                    ' Column 34 already carries the new updated_at saved above, so the row written
                    ' back holds the value the next run compares against.
                    EXT_NorriVan.Mdata(c, 34) = Ar_DBRegMarkets(i, 34)
                    ' The filled Mdata row is copied back in full, so row i ends with both the
                    ' kept and the newly parsed columns.
                    For j As Integer = 1 To UBound(Ar_DBRegMarkets, 2)
                        Ar_DBRegMarkets(i, j) = EXT_NorriVan.Mdata(c, j)
                    Next
                End If
            End If
            ' AbortUpdate is checked after each row, so the row on which the loop stops is not
            ' added to ProcTicks or AzProcessed.
            If AbortUpdate = True Then
                Exit For
            End If
            TimeAfter = Now
            TimeSpan = TimeAfter.Subtract(TimeBefore)
            ' Interlocked keeps the shared tick total and processed count correct when several
            ' blocks add to them at once; rows with no station text or no change are counted too.
            Threading.Interlocked.Add(EXT_NorriVan.ProcTicks, TimeSpan.Ticks)
            Threading.Interlocked.Increment(AzProcessed)
        Next
        PP_Station_BlockReady(c) = True
    End Sub

End Module
