' Refreshes one slice of the regional-market station table, the slice numbered 8, from per-station
' text records, and is meant to run alongside the other numbered blocks. For each station whose
' record carries a newer updated_at, the routine copies the station's row into this block's own
' scratch row of Mdata and overwrites service flags, economies, faction, ship, rare and
' prohibited-goods columns parsed from the record. It then writes the row back.
' PP_Stations_BlockReady(8) is cleared on entry and set on exit, so other code can tell when this
' slice is finished, and timing and progress go into counters shared across blocks.
Partial Module Paralell
    Public Sub C32_Station_Block8()

        Const py As Integer = 8 'Proc Block #

        PP_Stations_BlockReady(py) = False

        Dim StartTime, EndTime As Date
        Dim zzTicks As TimeSpan
        Dim CommaPosition1, CommaPosition2 As Integer
        Dim ToBePurch As String
        Dim ToBeSold() As String
        Dim StationStatsZenlalioDB As String
        Dim EndPos As Integer
        Dim CurS As String

        ' The block that matches UsedCPUCores runs to the end of the table and takes the
        ' remainder; other blocks stop at BR*py. With BR = 100, this block covers stations 701 to
        ' 800, or 701 to AzDBRegMarkets when it is the last block.
        If UsedCPUCores = py Then
            EndPos = AzDBRegMarkets
        Else
            EndPos = BR * py
        End If

        For pv As Integer = BR * (py - 1) + 1 To EndPos  'Each Station in the Regional Markets

            StartTime = Now
            StationStatsZenlalioDB = StationStr(pv - 1)
            ' A station without a record is skipped, but it is still timed and counted below.
            If IsNothing(StationStatsZenlalioDB) Then
            Else
                ' NoUpdate and Mdata are indexed by py, so each parallel block uses its own slot
                ' and row.
                NoUpdate(py) = False
                Dim OldUpdate As Integer = Ar_DBRegMarkets(pv, 34) 'updated_at from the DB
                Dim NewUpdate As Integer = GetSystem("updated_at", 0, StationStatsZenlalioDB)
                ' Equal timestamps count as unchanged, so the row is rebuilt only when the record
                ' is strictly newer; the new stamp is stored in column 34 before the row is
                ' copied.
                If OldUpdate >= NewUpdate Then
                    NoUpdate(py) = True
                Else
                    Ar_DBRegMarkets(pv, 34) = NewUpdate
                End If


                If NoUpdate(py) = False Then


                    ' Starts from the existing row, so any column not set below keeps its stored
                    ' value.
                    For py1 As Integer = 1 To UBound(Ar_DBRegMarkets, 2) 'Set the Market data for this station in the data sheet
                        Mdata(py, py1) = Ar_DBRegMarkets(pv, py1)
                    Next


                    'Create the updated info to put in to the database for each station

                    DoUpdate = True
                    Dim gov As String = ""

                    gov = GetSystem("government""", "", StationStatsZenlalioDB)

                    Mdata(py, 28) = gov


                    Dim al As Integer = 0
                    al = GetSystem("allegiance", al, StationStatsZenlalioDB)
                    Mdata(py, 6) = al


                    ' The station type is filled in only while column 12 is still zero; once it is
                    ' set, it is never overwritten.
                    If Mdata(py, 12) = 0 Then
                        Dim ty As Integer = 0
                        ty = GetSystem("type", ty, StationStatsZenlalioDB)
                        Mdata(py, 12) = ty
                    End If

                    Dim blackm As Boolean = False
                    ' Quote characters are stripped from the returned text before it is converted
                    ' to Boolean; the flag becomes 1 or 0 in column 18, and the same pattern
                    ' follows for the other services.
                    blackm = Replace(GetSystem("has_blackmarket", blackm, StationStatsZenlalioDB), """", "")
                    If blackm Then
                        Mdata(py, 18) = 1
                    Else
                        Mdata(py, 18) = 0
                    End If

                    Dim refu As Boolean = False
                    refu = Replace(GetSystem("has_refuel", refu, StationStatsZenlalioDB), """", "")
                    If refu Then
                        Mdata(py, 13) = 1
                    Else
                        Mdata(py, 13) = 0
                    End If

                    Dim rearm As Boolean = False
                    rearm = Replace(GetSystem("has_rearm", rearm, StationStatsZenlalioDB), """", "")
                    If rearm Then
                        Mdata(py, 15) = 1
                    Else
                        Mdata(py, 15) = 0
                    End If

                    Dim repair As Boolean = False
                    repair = Replace(GetSystem("has_repair", repair, StationStatsZenlalioDB), """", "")
                    If repair Then
                        Mdata(py, 14) = 1
                    Else
                        Mdata(py, 14) = 0
                    End If

                    'trading goods items
                    Dim TradingGoods As Boolean = False
                    TradingGoods = Replace(GetSystem("has_material_trader", TradingGoods, StationStatsZenlalioDB), """", "")
                    If TradingGoods Then
                        Mdata(py, 36) = 1
                    Else
                        Mdata(py, 36) = 0
                    End If

                    'tech broker items
                    Dim TechBroker As Boolean = False
                    TechBroker = Replace(GetSystem("has_technology_broker", TechBroker, StationStatsZenlalioDB), """", "")
                    If TechBroker Then
                        Mdata(py, 35) = 1
                    Else
                        Mdata(py, 35) = 0
                    End If

                    'Interstellar contact
                    Dim IntFac As Boolean = False
                    IntFac = Replace(GetSystem("has_interstellar_factors", IntFac, StationStatsZenlalioDB), """", "")
                    If IntFac Then
                        Mdata(py, 31) = 1
                    Else
                        Mdata(py, 31) = 0
                    End If

                    'Outfitting items
                    Dim sellingmodules As Boolean = False
                    CurS = "selling_modules"
                    sellingmodules = Replace(GetSystem("has_outfitting", sellingmodules, StationStatsZenlalioDB), """", "")
                    If sellingmodules Then
                        Mdata(py, 16) = 1
                        ' Starts three characters past the key name, then takes the text up to the
                        ' next "]". For example, with the key at 10, the start is 10+15+3 = 28; a
                        ' bracket found 5 characters into the remainder gives an end of 33 and a
                        ' length of 4. An empty list clears the outfitting flag even when
                        ' has_outfitting is true.
                        CommaPosition1 = InStr(StationStatsZenlalioDB, CurS) + Len(CurS) + 3
                        CommaPosition2 = InStr(Mid(StationStatsZenlalioDB, CommaPosition1), "]") + CommaPosition1
                        ToBePurch = Mid(StationStatsZenlalioDB, CommaPosition1, CommaPosition2 - CommaPosition1 - 1)
                        If ToBePurch = "" Then
                            Mdata(py, 16) = 0
                            Mdata(py, 39) = ""
                        Else
                            Mdata(py, 16) = 1
                            Mdata(py, 39) = ToBePurch
                        End If
                    Else
                        Mdata(py, 16) = 0
                        Mdata(py, 39) = ""
                    End If

                    'ship items
                    Dim sellingships As Boolean = False
                    CurS = "selling_ships"
                    Dim val As Long = 0
                    sellingships = Replace(GetSystem("has_shipyard", sellingships, StationStatsZenlalioDB), """", "")
                    If sellingships Then
                        Mdata(py, 17) = 1
                        val = GetSystem(CurS, val, StationStatsZenlalioDB)
                        Mdata(py, 21) = val
                    Else
                        Mdata(py, 17) = 0
                        Mdata(py, 21) = 0
                    End If

                    ' Here the end is the bracket's own position, so the length is just the text
                    ' before it; quotes are removed, unlike the module list.
                    CommaPosition1 = InStr(StationStatsZenlalioDB, "economies") + Len("economies") + 3
                    CommaPosition2 = InStr(Mid(StationStatsZenlalioDB, CommaPosition1), "]") - 1 + CommaPosition1
                    ToBePurch = Replace(Mid(StationStatsZenlalioDB, CommaPosition1, (CommaPosition2 - CommaPosition1)), """", "")

                    Dim Buy As String
                    Dim Sell As String
                    If IsNothing(ToBePurch) Then
                        Buy = "0"
                        Sell = "0"
                    Else
                        ' The first comma-separated value becomes Buy and the second becomes Sell,
                        ' each defaulting to "0"; CInt needs both to be numeric text.
                        ToBeSold = ToBePurch.Split(CChar(","))
                        If ToBeSold(0) = "" Then
                            Buy = "0"
                            Sell = "0"
                        Else
                            Buy = ToBeSold(0)
                            If ToBeSold.Length > 1 Then Sell = ToBeSold(1) Else Sell = "0"
                        End If
                    End If

                    Mdata(py, 7) = CInt(Buy) 'BuyCommodValue
                    Mdata(py, 8) = CInt(Sell) 'SellCommodValue


                    'Add Galaxy Controlling factions

                    Dim FN2 As String = "controllingFaction"
                    Dim FN3 As String = ""
                    Dim FN4 As String = "states"
                    Dim FN5 As String = ""
                    Dim CF As String

                    ' The faction states are read only when a controlling faction is present, and
                    ' they are stored in upper case; otherwise both columns are cleared.
                    CF = GetSystem(FN2, FN3, StationStatsZenlalioDB)
                    If CF <> "" Then
                        Mdata(py, 26) = CF
                        FN5 = UCase(GetSystem(FN4, FN5, StationStatsZenlalioDB))
                        Mdata(py, 27) = FN5
                    Else
                        Mdata(py, 26) = ""
                        Mdata(py, 27) = ""
                    End If

                    Dim XVal As Long = 0
                    ' Builds a bitmask of the player's ships at this station, each adding 2^column
                    ' 2. Values 0 and 3 give 1+8 = 9.
                    For ds As Integer = 1 To AzPlayerShips ' reserving in betweeen ship orders
                        ' A ship counts for this station when its column 4 matches the station's
                        ' column 4 and its column 5 matches the station's column 2.
                        If Ar_PlayerShips(ds, 4) = Ar_DBRegMarkets(pv, 4) And Ar_PlayerShips(ds, 5) = Ar_DBRegMarkets(pv, 2) Then
                            ' Because OR is used, two ships with the same column-2 value set the
                            ' same bit only once.
                            XVal = XVal Or CLng(2 ^ CDbl(Ar_PlayerShips(ds, 2)))
                        End If
                    Next
                    Mdata(py, 19) = XVal

                    ' The first rare whose column 7 equals the station's column 38 wins; if none
                    ' matches, column 20 keeps its copied value.
                    For es As Integer = 1 To AzRares
                        If Ar_DBRares(es, 7) = Ar_DBRegMarkets(pv, 38) Then
                            Mdata(py, 20) = Ar_DBRares(es, 1) ' get rares for the current station
                            Exit For
                        End If
                    Next

                    'add legal not legal

                    Dim WPStr3 As String = "prohibitedCommodities"
                    Dim WPStr4 As String = ""

                    CommaPosition1 = InStr(StationStatsZenlalioDB, WPStr3) + Len(WPStr3) + 3
                    CommaPosition2 = InStr(Mid(StationStatsZenlalioDB, CommaPosition1), "]") - 1 + CommaPosition1


                    ' The list is stored only when there is at least one character before the "]";
                    ' otherwise column 37 is cleared.
                    If CommaPosition2 > CommaPosition1 Then
                        ToBePurch = Replace(Mid(StationStatsZenlalioDB, CommaPosition1, CommaPosition2 - CommaPosition1), """", "")
                        Mdata(py, 37) = ToBePurch
                    Else
                        Mdata(py, 37) = WPStr4
                    End If

                    ' Column 34 already holds the new updated_at stored earlier, so the write-back
                    ' keeps the refreshed timestamp.
                    Mdata(py, 34) = Ar_DBRegMarkets(pv, 34) 'KeepOldUpdatedDate

                    For p As Integer = 1 To UBound(Ar_DBRegMarkets, 2)
                        Ar_DBRegMarkets(pv, p) = Mdata(py, p)
                    Next
                End If

            End If

            ' On abort the loop exits before timing, so the current station is neither timed nor
            ' counted.
            If AbortUpdate = True Then
                Exit For
            End If
            EndTime = Now
            zzTicks = EndTime.Subtract(StartTime)
            ' Interlocked is used because every block adds to the same ProcTicks and AzProcessed
            ' totals at the same time.
            Threading.Interlocked.Add(ProcTicks, zzTicks.Ticks)
            Threading.Interlocked.Increment(AzProcessed)


        Next


        ' Set even after an abort, so anything waiting on this flag is released in either case.
        PP_Stations_BlockReady(py) = True

    End Sub

End Module
