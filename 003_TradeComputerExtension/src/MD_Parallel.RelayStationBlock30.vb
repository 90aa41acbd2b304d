''' <summary>
''' Parses cached JSON text for one slice of stations, block 30, and merges the changed fields into
''' the shared station table Ar_RelayRegMarkets. The routine works out its index range from BR and
''' copies each station row into its own scratch row of Mdata. It then overwrites the service flags,
''' economy, faction, player-ship and rare-goods columns from the JSON and local tables, and writes
''' the whole row back. Stations whose updated_at value is not newer than the stored one are skipped
''' unless RenewData is set. PP_Station_BlockReady(30) is cleared on entry and set on exit, and
''' elapsed ticks and a processed count are added with Interlocked calls.
''' </summary>
Module MD_Parallel
    Sub C32_Relay_Station_Block30()
        ' The block number i8 indexes the per-block slots of PP_Station_BlockReady, NoUpdate and
        ' Mdata, so this routine writes only to slot 30 of each.
        Dim i8 As Integer = 30
        PP_Station_BlockReady(i8) = False
        Dim StartTime As DateTime
        Dim SStartPos As Integer
        Dim SEndPos As Integer
        Dim SystemSubString As String
        Dim TempStringArr() As String
        Dim EndTime As DateTime
        Dim UseTimeSpan As TimeSpan
        Dim FirstStation As Integer
        Dim LastStation As Integer
        ' The block numbered UsedCPUCores is the last one and runs to AzArr, taking the remainder;
        ' every other block ends at BR * i8. Example: BR = 100, AzArr = 2950 and 30 cores give
        ' stations 2901 to 2950.
        If UsedCPUCores = i8 Then
            LastStation = AzArr
        Else
            LastStation = BR * i8
        End If
        FirstStation = BR * (i8 - 1) + 1
        For i = FirstStation To LastStation
            StartTime = Now
            ' Station rows are 1-based while StationStr is 0-based, hence i - 1; a Nothing entry
            ' leaves the row untouched but is still timed and counted.
            Dim lo_JSon_T As String = StationStr(i - 1)
            If Not IsNothing(lo_JSon_T) Then
                NoUpdate(i8) = False
                ' Column 34 holds the last stored updated_at value; with 500 stored, a parsed 500
                ' skips the station while a parsed 600 is stored and processed, and RenewData
                ' forces processing even when the value is not newer.
                Dim olddateX As Integer = Ar_RelayRegMarkets(i, 34)
                Dim datafield As String = "updated_at"
                Dim datatype As Integer = 0
                datatype = GetSystem(datafield, datatype, lo_JSon_T, "")
                If olddateX >= datatype And RenewData = False Then
                    NoUpdate(i8) = True
                Else
                    Ar_RelayRegMarkets(i, 34) = datatype
                End If
                If NoUpdate(i8) = False Then
                    ' The row is copied into the scratch row first so that columns not parsed
                    ' below keep their current values when the row is written back at the end.
                    For c = 1 To UBound(Ar_RelayRegMarkets, 2)
                        Mdata(i8, c) = Ar_RelayRegMarkets(i, c)
                    Next
                    DoUpdate = True
                    Dim datafieldXS As String = "government"""
                    Dim datatypeX As String = ""
                    datatypeX = GetSystem(datafieldXS, datatypeX, lo_JSon_T, "")
                    Mdata(i8, 28) = datatypeX
                    datafield = "allegiance"
                    datatype = 0
                    datatype = GetSystem(datafield, datatype, lo_JSon_T, "")
                    Mdata(i8, 6) = datatype
                    ' Type is filled only while column 12 is still 0; a stored nonzero type is
                    ' never replaced.
                    If Mdata(i8, 12) = 0 Then
                        Dim datafieldT As String = "type"
                        Dim datatypeT As Integer = 0
                        datatypeT = GetSystem(datafieldT, datatypeT, lo_JSon_T, "")
                        Mdata(i8, 12) = datatypeT
                    End If
                    datafield = "has_blackmarket"
                    Dim datatypeY As Boolean = False
                    ' Quote characters are stripped from the GetSystem result before it is
                    ' implicitly converted to Boolean; this and each following has_ flag is stored
                    ' as 1 or 0 in its own column.
                    datatypeY = Replace(GetSystem(datafield, datatypeY, lo_JSon_T, ""), """", "")
                    If datatypeY = True Then
                        Mdata(i8, 18) = 1
                    Else
                        Mdata(i8, 18) = 0
                    End If
                    datafield = "has_refuel"
                    Dim datatypeZ As Boolean = False
                    datatypeZ = Replace(GetSystem(datafield, datatypeZ, lo_JSon_T, ""), """", "")
                    If datatypeZ = True Then
                        Mdata(i8, 13) = 1
                    Else
                        Mdata(i8, 13) = 0
                    End If
                    datafield = "has_rearm"
                    Dim datatypeAA As Boolean = False
                    datatypeAA = Replace(GetSystem(datafield, datatypeAA, lo_JSon_T, ""), """", "")
                    If datatypeAA = True Then
                        Mdata(i8, 15) = 1
                    Else
                        Mdata(i8, 15) = 0
                    End If
                    datafield = "has_repair"
                    Dim datatypeAB As Boolean = False
                    datatypeAB = Replace(GetSystem(datafield, datatypeAB, lo_JSon_T, ""), """", "")
                    If datatypeAB = True Then
                        Mdata(i8, 14) = 1
                    Else
                        Mdata(i8, 14) = 0
                    End If
                    datafield = "has_material_trader"
                    Dim datatypeAC As Boolean = False
                    datatypeAC = Replace(GetSystem(datafield, datatypeAC, lo_JSon_T, ""), """", "")
                    If datatypeAC = True Then
                        Mdata(i8, 36) = 1
                    Else
                        Mdata(i8, 36) = 0
                    End If
                    datafield = "has_technology_broker"
                    Dim datatypeAD As Boolean = False
                    datatypeAD = Replace(GetSystem(datafield, datatypeAD, lo_JSon_T, ""), """", "")
                    If datatypeAD = True Then
                        Mdata(i8, 35) = 1
                    Else
                        Mdata(i8, 35) = 0
                    End If
                    datafield = "has_interstellar_factors"
                    Dim datatypeAE As Boolean = False
                    datatypeAE = Replace(GetSystem(datafield, datatypeAE, lo_JSon_T, ""), """", "")
                    If datatypeAE = True Then
                        Mdata(i8, 31) = 1
                    Else
                        Mdata(i8, 31) = 0
                    End If
                    datafield = "has_outfitting"
                    Dim datatypeAF As Boolean = False
                    Dim datafieldAF As String = "selling_modules"
                    datatypeAF = Replace(GetSystem(datafield, datatypeAF, lo_JSon_T, ""), """", "")
                    If datatypeAF = True Then
                        Mdata(i8, 16) = 1
                        ' Adding 3 steps past the key, its closing quote, the colon and the
                        ' opening bracket, and SEndPos lands one past the closing bracket.
                        ' Example: "selling_modules":[12,34] yields "12,34", while an empty list
                        ' yields "" and clears column 16 even though has_outfitting was true.
                        SStartPos = InStr(lo_JSon_T, datafieldAF) + Len(datafieldAF) + 3
                        SEndPos = InStr(Mid(lo_JSon_T, SStartPos), "]") + SStartPos
                        SystemSubString = Mid(lo_JSon_T, SStartPos, SEndPos - SStartPos - 1)
                        If SystemSubString = "" Then
                            Mdata(i8, 16) = 0
                            Mdata(i8, 39) = ""
                        Else
                            Mdata(i8, 16) = 1
                            Mdata(i8, 39) = SystemSubString
                        End If
                    Else
                        Mdata(i8, 16) = 0
                        Mdata(i8, 39) = ""
                    End If
                    datafield = "has_shipyard"
                    Dim datatypeAG As Boolean = False
                    Dim datafieldAG As String = "selling_ships"
                    Dim datatypeAH As Long = 0
                    datatypeAG = Replace(GetSystem(datafield, datatypeAG, lo_JSon_T, ""), """", "")
                    If datatypeAG = True Then
                        Mdata(i8, 17) = 1
                        ' Without a shipyard, both the shipyard flag and the selling_ships value
                        ' in column 21 are set to 0.
                        datatypeAH = GetSystem(datafieldAG, datatypeAH, lo_JSon_T, "")
                        Mdata(i8, 21) = datatypeAH
                    Else
                        Mdata(i8, 17) = 0
                        Mdata(i8, 21) = 0
                    End If
                    Dim datafieldEC As String = "economies"
                    ' Here SEndPos points at the bracket itself, so SEndPos - SStartPos is again
                    ' the content length. After quotes are removed, the first two comma-separated
                    ' items become columns 7 and 8: [4,7] gives 4 and 7, [4] gives 4 and 0, []
                    ' gives 0 and 0.
                    SStartPos = InStr(lo_JSon_T, datafieldEC) + Len(datafieldEC) + 3
                    SEndPos = InStr(Mid(lo_JSon_T, SStartPos), "]") - 1 + SStartPos
                    SystemSubString = Replace(Mid(lo_JSon_T, SStartPos, SEndPos - SStartPos), """", "")
                    Dim EcoString As String
                    Dim EcoID As String
                    If Not IsNothing(SystemSubString) Then
                        TempStringArr = SystemSubString.Split(",")
                        If TempStringArr(0) = "" Then
                            EcoString = "0"
                            EcoID = "0"
                        Else
                            EcoString = TempStringArr(0)
                            If TempStringArr.Length > 1 Then EcoID = TempStringArr(1) Else EcoID = "0"
                        End If
                    Else
                        EcoString = "0"
                        EcoID = "0"
                    End If
                    Mdata(i8, 7) = CInt(EcoString)
                    Mdata(i8, 8) = CInt(EcoID)

                    Dim datafieldFA As String = "controllingFaction"
                    Dim datatypeFA As String = ""
                    Dim datafieldFB As String = "states"
                    Dim datatypeFB As String = ""
                    datatypeFA = GetSystem(datafieldFA, datatypeFA, lo_JSon_T, "")
                    ' States are read, upper-cased, only when a controlling faction was found;
                    ' otherwise both columns 26 and 27 are cleared.
                    If datatypeFA <> "" Then
                        Mdata(i8, 26) = datatypeFA
                        datatypeFB = UCase(GetSystem(datafieldFB, datatypeFB, lo_JSon_T, ""))
                        Mdata(i8, 27) = datatypeFB
                    Else
                        Mdata(i8, 26) = ""
                        Mdata(i8, 27) = ""
                    End If
                    ' aa starts at 0, so a station that no player ship matches stores 0 in column
                    ' 19. A ship matches when its column 4 equals the station's column 4 and its
                    ' column 5 equals the station's column 2.
                    Dim aa As Object = 0
                    For h = 1 To AzPlayerShips
                        If Ar_PlayerShips(h, 4) = Ar_RelayRegMarkets(i, 4) And Ar_PlayerShips(h, 5) = Ar_RelayRegMarkets(i, 2) Then
                            ' Each matching ship sets 2 to the power of its column 2. For example,
                            ' values 0 and 3 give 1 + 8 = 9.
                            aa = aa Or CLng(Math.Pow(2, Ar_PlayerShips(h, 2)))
                        End If
                    Next
                    Mdata(i8, 19) = aa
                    '### Rare G
                    For x = 1 To AzRares
                        ' Only the first rare whose column 8 equals the station's column 38 is
                        ' taken; with no match, column 20 keeps the value copied from the row.
                        If Ar_DBRares(x, 8) = Ar_RelayRegMarkets(i, 38) Then
                            Mdata(i8, 20) = Ar_DBRares(x, 1)
                            Exit For
                        End If
                    Next

                    Dim datafieldZA As String = "prohibitedCommodities"
                    Dim datatypeZA As String = ""
                    SStartPos = InStr(lo_JSon_T, datafieldZA) + Len(datafieldZA) + 3
                    SEndPos = InStr(Mid(lo_JSon_T, SStartPos), "]") - 1 + SStartPos
                    ' SEndPos > SStartPos means at least one character lies between the brackets;
                    ' an empty list stores "" in column 37.
                    If SEndPos > SStartPos Then
                        SystemSubString = Replace(Mid(lo_JSon_T, SStartPos, SEndPos - SStartPos), """", "")
                        Mdata(i8, 37) = SystemSubString
                    Else
                        Mdata(i8, 37) = datatypeZA
                    End If

                    ' The timestamp column is restated from the table, then the full scratch row
                    ' replaces the station row, so every column parsed above takes effect only
                    ' here.
                    Mdata(i8, 34) = Ar_RelayRegMarkets(i, 34)
                    For c = 1 To UBound(Ar_RelayRegMarkets, 2)
                        Ar_RelayRegMarkets(i, c) = Mdata(i8, c)
                    Next
                End If
            End If
            ' The abort flag is checked after each station; leaving here skips this station's
            ' timing and count but still reaches the ready flag below.
            If AbortUpdate = True Then
                Exit For
            End If
            EndTime = Now
            UseTimeSpan = EndTime.Subtract(StartTime)
            ' ProcTicks and AzProcessed are shared totals updated atomically; skipped and empty
            ' stations are counted as well.
            Threading.Interlocked.Add(ProcTicks, UseTimeSpan.Ticks)
            Threading.Interlocked.Increment(AzProcessed)
        Next
        ' Set once the loop ends, whether it reached LastStation or was aborted.
        PP_Station_BlockReady(i8) = True
    End Sub

End Module
