Imports Newtonsoft.Json
Imports System.Text.Encoding
Imports System.Windows.Forms.DataVisualization.Charting
Imports System.Math
Imports System.Threading.Thread
Imports Newtonsoft.Json.Linq
Partial Module MD_Parallel
    ''' <summary>
    ''' Processes block K of the station rows, with each block covering BR rows.
    ''' PP_Station_BlockReady(K) is False while the block runs and True once it ends.
    ''' </summary>
    Public Sub C32_Relay_Station_Block10()
        Dim K As Integer = 10
        PP_Station_BlockReady(K) = False
        Dim ProcStart, ProcStop As DateTime
        ' Procedure updates Mdata dataset for every station ID
        Dim StartRow, EndRow, E1, E2 As Integer
        Dim S2 As String
        Dim SPos As String
        Dim L() As String
        Dim TR As TimeSpan
        ' The last used core also takes the remainder up to AzArr. Otherwise, with BR = 1000 and K
        ' = 10, the block covers rows 9001 to 10000.
        If UsedCPUCores = K Then
            EndRow = AzArr
        Else
            EndRow = BR * K
        End If
        StartRow = BR * (K - 1) + 1
        ' StationStr array is sequentialy read with all stations
        For I = StartRow To EndRow
            ProcStart = Now()
            ' StationStr is zero-based while the market rows start at 1, hence I - 1.
            SPos = StationStr(I - 1)
            If IsNothing(SPos) = False Then '  Array Element is not empty
                NoUpdate(K) = False
                ' Set up record with dynamic data
                E1 = Ar_RelayRegMarkets(I, 34)
                E2 = GetSystem("updated_at", 0, SPos, "")
                ' Rows whose stored updated_at is not older than the new one are skipped unless
                ' RenewData forces a refresh.
                If E1 >= E2 And RenewData = False Then
                    NoUpdate(K) = True
                Else
                    ' The new timestamp is stored before the row is copied, so it reaches Mdata
                    ' and is written back with the row.
                    Ar_RelayRegMarkets(I, 34) = E2 ' Only changed stations have updated_at value
                End If
                If NoUpdate(K) = False Then
                    ' Set up record with dynamic data
                    ' Default market record
                    For J = 1 To UBound(Ar_RelayRegMarkets, 2)
                        ' The whole row is copied first, so columns not touched below keep their
                        ' previous values.
                        Mdata(K, J) = Ar_RelayRegMarkets(I, J)
                    Next J
                    ' DoUpdate is set by any block that changes a row. This block never resets it.
                    DoUpdate = True
                    ' Update market data with dynamic data
                    Dim SS As String = "" '  Default pilot faction
                    SS = GetSystem("government""", SS, SPos, "")
                    Mdata(K, 28) = SS
                    '  Station data - syncronised to system data
                    Dim IValue As Integer = 0  '  allegiance
                    IValue = GetSystem("allegiance", IValue, SPos, "")
                    Mdata(K, 6) = IValue
                    ' The type is filled from the station text only when the row has none yet.
                    If Mdata(K, 12) = 0 Then      ' If system data type not available y stations data
                        IValue = 0  '  type
                        IValue = GetSystem("type", IValue, SPos, "")
                        Mdata(K, 12) = IValue
                    End If
                    Dim BV As Boolean = False   '  has_blackmarket
                    BV = False
                    ' Quotes are stripped so that a quoted true or false can convert to Boolean.
                    BV = Replace(GetSystem("has_blackmarket", BV, SPos, ""), """", "")
                    If BV = True Then
                        Mdata(K, 18) = 1
                    Else
                        Mdata(K, 18) = 0
                    End If
                    BV = False '  has_refuel
                    BV = Replace(GetSystem("has_refuel", BV, SPos, ""), """", "")
                    If BV = True Then
                        Mdata(K, 13) = 1
                    Else
                        Mdata(K, 13) = 0
                    End If
                    BV = False '  has_rearm
                    BV = Replace(GetSystem("has_rearm", BV, SPos, ""), """", "")
                    If BV = True Then
                        Mdata(K, 15) = 1
                    Else
                        Mdata(K, 15) = 0
                    End If
                    BV = False '  has_repair
                    BV = Replace(GetSystem("has_repair", BV, SPos, ""), """", "")
                    If BV = True Then
                        Mdata(K, 14) = 1
                    Else
                        Mdata(K, 14) = 0
                    End If
                    BV = False '  has_material_trader
                    BV = Replace(GetSystem("has_material_trader", BV, SPos, ""), """", "")
                    If BV = True Then
                        Mdata(K, 36) = 1
                    Else
                        Mdata(K, 36) = 0
                    End If
                    BV = False '  has_technology_broker
                    BV = Replace(GetSystem("has_technology_broker", BV, SPos, ""), """", "")
                    If BV = True Then
                        Mdata(K, 35) = 1
                    Else
                        Mdata(K, 35) = 0
                    End If
                    BV = False '  has_interstellar_factors
                    BV = Replace(GetSystem("has_interstellar_factors", BV, SPos, ""), """", "")
                    If BV = True Then
                        Mdata(K, 31) = 1
                    Else
                        Mdata(K, 31) = 0
                    End If
                    BV = False  '   has_outfitting
                    S2 = "selling_modules"
                    BV = Replace(GetSystem("has_outfitting", BV, SPos, ""), """", "")
                    If BV = True Then
                        Mdata(K, 16) = 1
                        ' The + 3 relies on fixed spacing between the key and its opening bracket.
                        E1 = InStr(SPos, S2) + Len(S2) + 3
                        E2 = InStr(Mid(SPos, E1), "]") + E1
                        ' The length stops just before the "]". If the bracket follows
                        ' immediately, the list is empty and outfitting is cleared.
                        SS = Mid(SPos, E1, E2 - E1 - 1)
                        If SS = "" Then
                            Mdata(K, 16) = 0
                            Mdata(K, 39) = ""
                        Else
                            Mdata(K, 16) = 1
                            Mdata(K, 39) = SS ' Outfitting list
                        End If
                    Else
                        Mdata(K, 16) = 0
                        Mdata(K, 39) = ""
                    End If
                    BV = False  '   has_shipyard
                    S2 = "selling_ships"
                    Dim LV As Long = 0  '   selling_ships
                    BV = Replace(GetSystem("has_shipyard", BV, SPos, ""), """", "")
                    If BV = True Then
                        Mdata(K, 17) = 1
                        LV = GetSystem(S2, LV, SPos, "")
                        Mdata(K, 21) = LV  '   Shipyard register ID
                    Else
                        Mdata(K, 17) = 0
                        Mdata(K, 21) = 0
                    End If
                    ' Station Economy dynamic data
                    S2 = "economies"  '  economies": [{"economy": "Tourism","proportion": 1}]
                    E1 = InStr(SPos, S2) + Len(S2) + 3 ' Economy block starts after "economies": ["
                    ' E2 points at the closing "]", so the slice E1 to E2 - E1 excludes it.
                    E2 = InStr(Mid(SPos, E1), "]") - 1 + E1 ' Economy block ends 
                    SS = Replace(Mid(SPos, E1, E2 - E1), """", "")
                    Dim LS, LP As String
                    If IsNothing(SS) = False Then
                        L = SS.Split(",")
                        ' An empty economy list yields 0 for both the set and sub IDs.
                        If L(0) = "" Then
                            LS = "0"
                            LP = "0"
                        Else
                            LS = L(0)
                            If L.Length > 1 Then LP = L(1) Else LP = "0"
                        End If
                    Else
                        LS = "0"
                        LP = "0"
                    End If
                    Mdata(K, 7) = CInt(LS)  '  economySetID 
                    Mdata(K, 8) = CInt(LP)  '  economySubID
                    '  Faction info for station very similar to system
                    S2 = "controllingFaction"
                    Dim SContr As String = ""
                    Dim STemp As String = "states"
                    Dim SStat As String = "" '  Default pilot faction
                    SContr = GetSystem(S2, SContr, SPos, "")
                    ' With no controlling faction, both the faction and its states are cleared.
                    If SContr <> "" Then
                        Mdata(K, 26) = SContr
                        SStat = UCase(GetSystem(STemp, SStat, SPos, ""))
                        Mdata(K, 27) = SStat
                    Else
                        Mdata(K, 26) = ""
                        Mdata(K, 27) = ""
                    End If
                    ' Calculate faction presence for each station
                    Dim LL As Object = 0
                    For J As Integer = 1 To AzPlayerShips
                        If Ar_PlayerShips(J, 4) = Ar_RelayRegMarkets(I, 4) And Ar_PlayerShips(J, 5) = Ar_RelayRegMarkets(I, 2) Then
                            ' Each matching ship sets 2 raised to its index as a bit flag. For
                            ' example, indices 0 and 3 give 1 + 8 = 9.
                            LL = LL Or CLng(2 ^ CDbl(Ar_PlayerShips(J, 2))) ' Using flag index to cover up to 64 player factions
                        End If
                    Next
                    Mdata(K, 19) = LL
                    ' Assign economy broadcaster station ID. Every market will be checked for ID and ID value will be inserted for each system
                    For J As Long = 1 To AzRares
                        ' The first matching rare entry wins. With no match, column 20 keeps its
                        ' copied value.
                        If Ar_DBRares(J, 8) = Ar_RelayRegMarkets(I, 38) Then
                            Mdata(K, 20) = Ar_DBRares(J, 1)
                            Exit For
                        End If
                    Next J
                    ' Restricted items
                    '"prohibitedCommodities": [
                    '                "anarchy",
                    '                "slaves"
                    '            ],
                    S2 = "prohibitedCommodities"
                    Dim SC As String = ""
                    E1 = InStr(SPos, S2) + Len(S2) + 3  '  Reads items between [] brackets of prohibitedCommodities element
                    E2 = InStr(Mid(SPos, E1), "]") - 1 + E1
                    ' The prohibited list is stored only when there is text between the brackets.
                    ' Otherwise it is set to empty.
                    If E2 > E1 Then
                        S2 = Replace(Mid(SPos, E1, E2 - E1), """", "")  '  Reads items between separated by commas
                        Mdata(K, 37) = S2
                    Else
                        Mdata(K, 37) = SC
                    End If
                    '  Saving last updated variable
                    Mdata(K, 34) = Ar_RelayRegMarkets(I, 34)
                    ' Collecting dynamic now entries
                    For J As Integer = 1 To UBound(Ar_RelayRegMarkets, 2)
                        Ar_RelayRegMarkets(I, J) = Mdata(K, J)
                    Next J
                End If
            End If
            ' Abort is checked after the row is finished, and the aborted row is not added to the
            ' timing or the processed count.
            If AbortUpdate Then
                Exit For
            End If
            ProcStop = Now()
            TR = ProcStop.Subtract(ProcStart)
            Threading.Interlocked.Add(ProcTicks, TR.Ticks)
            Threading.Interlocked.Increment(AzProcessed)
        Next I
        ' This is set even after an abort, so anything waiting on the block is released.
        PP_Station_BlockReady(K) = True
    End Sub
End Module
