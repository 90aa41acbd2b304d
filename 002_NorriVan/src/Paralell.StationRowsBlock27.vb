' Refreshes one slice of the station table Ar_DBRegMarkets from per-station JSON text held in
' StationStr, as block 27 of a set of parallel workers that each take BR consecutive rows. A row
' is refreshed only when the JSON "updated_at" is newer than the stamp stored in column 34. Such a
' row is copied into this block's own scratch row Mdata(27, ...), and its service flags,
' economies, faction, docked-ship mask, rare item and prohibited list are filled in. The whole row
' is then written back to the table. PP_Stations_BlockReady(27) is False while the block runs and
' True once it ends, and ProcTicks and AzProcessed collect timing and progress across all blocks.
Option Strict Off
Option Explicit On

Imports System.Data.SQLite
Imports Newtonsoft.Json
Partial Module Paralell


    Public Sub C32_Station_Block27()
        Dim PrNum As Integer = 27
        ' The flag stays False for the whole run and is set True only after the last row or an
        ' abort.
        PP_Stations_BlockReady(PrNum) = False
        Dim StartT As Date
        Dim EndT As Date
        Dim T1 As Integer
        Dim T2 As Integer
        Dim ST2 As String
        Dim STX As String
        Dim Size As Integer
        Dim Start As Integer
        ' Rows run from BR*26+1 to BR*27, except that the block whose number equals UsedCPUCores
        ' runs to AzDBRegMarkets and so also takes any leftover rows. For example, with BR = 100
        ' this block covers rows 2601 to 2700.
        If UsedCPUCores = PrNum Then
            Size = AzDBRegMarkets
        Else
            Size = BR * PrNum
        End If
        Start = BR * (PrNum - 1) + 1

        For i = Start To Size
            StartT = Now()
            ' StationStr is zero-based while table rows start at 1, hence i - 1. A Nothing entry
            ' leaves the row untouched but is still counted as processed.
            Dim JArray = StationStr(i - 1)
            If Not IsNothing(JArray) Then
                NoUpdate(PrNum) = False
                Dim StationUpdate As Integer = Ar_DBRegMarkets(i, 34)
                Dim tmpupd As Integer = 0
                tmpupd = GetSystem("updated_at", tmpupd, JArray, False, "")
                ' An equal or older stamp marks the row as unchanged and skips it. A newer stamp
                ' is saved in column 34 before the copy below, so the copy already carries it.
                If StationUpdate >= tmpupd Then
                    NoUpdate(PrNum) = True
                Else
                    Ar_DBRegMarkets(i, 34) = tmpupd
                End If
                If NoUpdate(PrNum) = False Then
                    ' Each block works in its own Mdata row, indexed by PrNum, so concurrent
                    ' blocks never share scratch space. The row is loaded whole, so any column not
                    ' set below keeps its stored value.
                    For j = 1 To UBound(Ar_DBRegMarkets, 2)
                        Mdata(PrNum, j) = Ar_DBRegMarkets(i, j)
                    Next
                    DoUpdate = True
                    ' ******************************
                    ' UPDATE FACTION
                    ' 1. GET CONTROLLING FACTION
                    ' 2. GET GOVERNMENT FOR CONTROL STATION
                    Mdata(PrNum, 28) = GetSystem("government""", "", JArray, False, "")
                    Mdata(PrNum, 6) = CInt(GetSystem("allegiance", 0, JArray, False, ""))
                    ' Station type is filled only while it is still 0, so a stored type is never
                    ' overwritten.
                    If Mdata(PrNum, 12) = 0 Then Mdata(PrNum, 12) = CInt(GetSystem("type", 0, JArray, False, ""))
                    Dim sb As Boolean
                    ' Quotes are stripped and the text is converted to Boolean implicitly, which
                    ' Option Strict Off allows. Each has_ flag is stored as 1 or 0.
                    sb = Replace(GetSystem("has_blackmarket", False, JArray, False, ""), """", "")
                    If sb = True Then
                        Mdata(PrNum, 18) = 1
                    Else
                        Mdata(PrNum, 18) = 0
                    End If
                    Dim sr As Boolean
                    sr = Replace(GetSystem("has_refuel", False, JArray, False, ""), """", "")
                    If sr = True Then
                        Mdata(PrNum, 13) = 1
                    Else
                        Mdata(PrNum, 13) = 0
                    End If
                    Dim sras As Boolean
                    sras = Replace(GetSystem("has_rearm", False, JArray, False, ""), """", "")
                    If sras = True Then
                        Mdata(PrNum, 15) = 1
                    Else
                        Mdata(PrNum, 15) = 0
                    End If
                    Dim srs As Boolean
                    srs = Replace(GetSystem("has_repair", False, JArray, False, ""), """", "")
                    If srs = True Then
                        Mdata(PrNum, 14) = 1
                    Else
                        Mdata(PrNum, 14) = 0
                    End If
                    Dim MatT As Boolean
                    MatT = Replace(GetSystem("has_material_trader", False, JArray, False, ""), """", "")
                    If MatT = True Then
                        Mdata(PrNum, 36) = 1
                    Else
                        Mdata(PrNum, 36) = 0
                    End If
                    Dim TechBroker As Boolean
                    TechBroker = Replace(GetSystem("has_technology_broker", False, JArray, False, ""), """", "")
                    If TechBroker = True Then
                        Mdata(PrNum, 35) = 1
                    Else
                        Mdata(PrNum, 35) = 0
                    End If
                    Dim sis As Boolean
                    sis = Replace(GetSystem("has_interstellar_factors", False, JArray, False, ""), """", "")
                    If sis = True Then
                        Mdata(PrNum, 31) = 1
                    Else
                        Mdata(PrNum, 31) = 0
                    End If
                    Dim so As Boolean
                    Dim sm As String = "selling_modules"

                    so = Replace(GetSystem("has_outfitting", False, JArray, False, ""), """", "")
                    If so = True Then
                        Mdata(PrNum, 16) = 1
                        ' The +3 skips the closing quote, colon and opening bracket after the key,
                        ' so T1 is the first character inside the list and T2 - T1 - 1 is the list
                        ' length. For example, an empty list "[]" gives length 0, so outfitting is
                        ' stored as 0 even when has_outfitting is true. The module text keeps its
                        ' quotes.
                        T1 = InStr(JArray, sm) + Len(sm) + 3
                        T2 = InStr(Mid(JArray, T1), "]") + T1
                        ST2 = Mid(JArray, T1, T2 - T1 - 1)
                        If ST2 = "" Then
                            Mdata(PrNum, 16) = 0
                            Mdata(PrNum, 39) = ""
                        Else
                            Mdata(PrNum, 16) = 1
                            Mdata(PrNum, 39) = ST2
                        End If
                    Else
                        Mdata(PrNum, 16) = 0
                        Mdata(PrNum, 39) = ""
                    End If
                    Dim sa As Boolean

                    Dim ss As String = "selling_ships"
                    Dim tmpi As Long = 0
                    sa = Replace(GetSystem("has_shipyard", False, JArray, False, ""), """", "")
                    If sa = True Then
                        Mdata(PrNum, 17) = 1
                        tmpi = GetSystem(ss, tmpi, JArray, False, "")
                        Mdata(PrNum, 21) = tmpi
                    Else
                        Mdata(PrNum, 17) = 0
                        Mdata(PrNum, 21) = 0
                    End If
                    Dim ec As String = "economies"
                    Dim ars() As String
                    ' Here T2 is the position of the closing bracket itself, so T2 - T1 is again
                    ' the list length. Quotes are dropped, and the first two entries become the
                    ' primary (column 7) and secondary (column 8) economy, each defaulting to 0.
                    ' For example, "[3,7]" gives 3 and 7, and "[5]" gives 5 and 0.
                    T1 = InStr(JArray, ec) + Len(ec) + 3
                    T2 = InStr(Mid(JArray, T1), "]") - 1 + T1
                    STX = Replace(Mid(JArray, T1, T2 - T1), """", "")
                    Dim esp As String
                    Dim esc As String
                    If Not IsNothing(STX) Then

                        ars = STX.Split(","c)
                        If ars(0) = "" Then
                            esp = "0"
                            esc = "0"
                        Else
                            esp = ars(0)
                            If UBound(ars) >= 1 Then
                                esc = ars(1)
                            Else
                                esc = "0"
                            End If
                        End If
                    Else
                        esp = "0"
                        esc = "0"
                    End If
                    Mdata(PrNum, 7) = CInt(esp)
                    Mdata(PrNum, 8) = CInt(esc)
                    Dim cntrlfac As String = ""
                    Dim states As String = "states"
                    Dim scntrlfacn As String = ""
                    cntrlfac = GetSystem("controllingFaction", "", JArray, False, "")
                    ' The faction name and its upper-cased states are stored together, and both
                    ' are cleared when the JSON has no controlling faction.
                    If cntrlfac <> "" Then
                        Mdata(PrNum, 26) = cntrlfac
                        scntrlfacn = UCase(GetSystem(states, "", JArray, False, ""))
                        Mdata(PrNum, 27) = scntrlfacn
                    Else
                        Mdata(PrNum, 26) = ""
                        Mdata(PrNum, 27) = ""
                    End If
                    Dim XVal As Long = 0
                    ' A ship is counted when its column 4 equals the station's column 4 and its
                    ' column 5 equals the station's column 2.
                    For k = 1 To AzPlayerShips
                        ' Each player ship docked here sets bit 2^type. For example, ship types 1
                        ' and 3 give 2 + 8 = 10.
                        If Ar_PlayerShips(k, 4) = Ar_DBRegMarkets(i, 4) And Ar_PlayerShips(k, 5) = Ar_DBRegMarkets(i, 2) Then XVal = XVal Or CLng(2 ^ Ar_PlayerShips(k, 2))
                    Next k
                    Mdata(PrNum, 19) = XVal
                    ' The first rare whose column 7 matches the station's column 38 supplies
                    ' column 20. With no match, column 20 keeps its stored value.
                    For k = 1 To AzRares
                        If Ar_DBRares(k, 7) = Ar_DBRegMarkets(i, 38) Then
                            Mdata(PrNum, 20) = Ar_DBRares(k, 1)
                            Exit For
                        End If
                    Next k
                    Dim sProhib As String = "prohibitedCommodities"
                    Dim tmpprohib As String = ""
                    T1 = InStr(JArray, sProhib) + Len(sProhib) + 3
                    T2 = InStr(Mid(JArray, T1), "]") - 1 + T1
                    ' T2 > T1 holds only for a non-empty list, so an empty list stores an empty
                    ' string. Otherwise the entries are kept as comma-separated text without
                    ' quotes.
                    If T2 > T1 Then
                        STX = Replace(Mid(JArray, T1, T2 - T1), """", "")
                        Mdata(PrNum, 37) = STX
                    Else
                        Mdata(PrNum, 37) = tmpprohib
                    End If
                    Mdata(PrNum, 34) = Ar_DBRegMarkets(i, 34)
                    ' The finished scratch row is written back over the whole table row.
                    For k = 1 To UBound(Ar_DBRegMarkets, 2)
                        Ar_DBRegMarkets(i, k) = Mdata(PrNum, k)
                    Next k
                End If
            End If
            ' Abort is checked after the row is written back, and a row that triggers the abort is
            ' not added to the counters.
            If AbortUpdate = True Then Exit For
            EndT = Now()
            Dim TSpan As TimeSpan
            TSpan = EndT.Subtract(StartT)
            ' Interlocked keeps the shared tick total and row count correct while other blocks add
            ' to them at the same time.
            Threading.Interlocked.Add(ProcTicks, TSpan.Ticks)
            Threading.Interlocked.Increment(AzProcessed)
        Next i
        ' This is set after an abort as well, so the block reads as finished either way.
        PP_Stations_BlockReady(PrNum) = True
    End Sub
End Module
