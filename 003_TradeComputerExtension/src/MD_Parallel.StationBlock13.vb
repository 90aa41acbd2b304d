' Refreshes block 13, one contiguous slice of the station table, from per-station text records,
' and is built to run alongside other block routines. For each index in the slice it compares the
' stored update stamp with the record's "updated_at" value. Only when the record is newer, or
' RenewData is set, does it load the row into Mdata row 13, overwrite the fields parsed from the
' record and copy the row back. PP_Station_BlockReady(13) is cleared on entry and set on exit.
' ProcTicks and AzProcessed are shared counters updated through Interlocked, and AbortUpdate ends
' the slice early.
Partial Module MD_Parallel
    ''' <summary>
    ''' Mdata row SC_No is the scratch row for every station in this slice, so each station's values
    ''' pass through it before being written back to Ar_DBRegMarkets.
    ''' </summary>
    Public Sub C32_Station_Block13()
        PP_Station_BlockReady(13) = False
        Dim StartT As DateTime
        Dim StopT As DateTime
        Dim TickDifference As TimeSpan
        Dim MarketTimeStamp As Integer
        Dim HighestStation As Integer
        Dim CaseX As Object

        Dim SC_No As Integer = 13
        ' Block n covers BR*(n-1)+1 through BR*n; with BR = 100, block 13 covers 1201 to 1300.
        ' When this is the last used core, the upper end stretches to AzArr so the leftover rows
        ' are handled too.
        If UsedCPUCores = SC_No Then
            HighestStation = AzArr
        Else
            HighestStation = (BR * (SC_No))
        End If
        For db_index = (BR * (SC_No - 1) + 1) To HighestStation
            StartT = Now 'Benchmark
            ' StationStr is zero-based while db_index starts at 1, hence the -1. A Nothing record
            ' skips parsing, but the station still counts in the benchmark totals.
            Dim db_string As String = StationStr(db_index - 1)
            If Not IsNothing(db_string) Then
                'Update filter:
                NoUpdate(SC_No) = False
                MarketTimeStamp = Ar_DBRegMarkets(db_index, 34)
                Dim UpdatedDBMarketTimeStamp As Integer = GetSystem("updated_at", 0, db_string)
                ' With a stored stamp of 500 and a record stamp of 480 the station is skipped.
                ' With a record stamp of 520, column 34 becomes 520 and the fields are parsed
                ' again.
                If MarketTimeStamp >= UpdatedDBMarketTimeStamp And Not RenewData Then
                    NoUpdate(SC_No) = True
                Else
                    Ar_DBRegMarkets(db_index, 34) = UpdatedDBMarketTimeStamp 'Update if needed in database
                End If
                If NoUpdate(SC_No) = False Then
                    ' The scratch row starts as a copy of the current row, so columns not parsed
                    ' below keep their stored values.
                    For colm As Integer = 1 To UBound(Ar_DBRegMarkets, 2)
                        Mdata(SC_No, colm) = Ar_DBRegMarkets(db_index, colm)
                    Next
                    DoUpdate = True 'standard is true, mostly because initially government entry is needed which gets inserted also in ModuleData
                    Mdata(SC_No, 28) = GetSystem("government""", "", db_string) 'government
                    Mdata(SC_No, 6) = CInt(GetSystem("allegiance", 0, db_string)) 'allegiance
                    If Mdata(SC_No, 12) = 0 Then Mdata(SC_No, 12) = CInt(GetSystem("type", 0, db_string))  'type
                    ' The flags come back as text that may be quoted, so quotes are removed before
                    ' CBool. Each flag sets its column to 1 or 0.
                    If CBool(Replace(GetSystem("has_blackmarket", False, db_string), """", "")) = True Then
                        Mdata(SC_No, 18) = 1
                    Else
                        Mdata(SC_No, 18) = 0
                    End If 'has_blackmarket
                    If CBool(Replace(GetSystem("has_refuel", False, db_string), """", "")) = True Then
                        Mdata(SC_No, 13) = 1
                    Else
                        Mdata(SC_No, 13) = 0
                    End If 'has_refuel
                    If CBool(Replace(GetSystem("has_rearm", False, db_string), """", "")) = True Then
                        Mdata(SC_No, 15) = 1
                    Else
                        Mdata(SC_No, 15) = 0
                    End If 'has_rearm
                    If CBool(Replace(GetSystem("has_repair", False, db_string), """", "")) = True Then
                        Mdata(SC_No, 14) = 1
                    Else
                        Mdata(SC_No, 14) = 0
                    End If 'has_repair
                    If CBool(Replace(GetSystem("has_material_trader", False, db_string), """", "")) Then
                        Mdata(SC_No, 36) = 1
                    Else
                        Mdata(SC_No, 36) = 0
                    End If 'has_material_trader
                    If CBool(Replace(GetSystem("has_technology_broker", False, db_string), """", "")) Then
                        Mdata(SC_No, 35) = 1
                    Else
                        Mdata(SC_No, 35) = 0
                    End If 'has_technology_broker
                    If CBool(Replace(GetSystem("has_interstellar_factors", False, db_string), """", "")) Then
                        Mdata(SC_No, 31) = 1
                    Else
                        Mdata(SC_No, 31) = 0
                    End If 'has_interstellar_factors
                    If CBool(Replace(GetSystem("has_outfitting", False, db_string), """", "")) Then
                        Mdata(SC_No, 16) = 1
                        Dim StartB As Integer
                        Dim StopB As Integer
                        Dim ModulesString As String
                        Dim Compare As String = "selling_modules"
                        ' StartB skips the key and the three characters after it. StopB lands one
                        ' past the first "]" from there, so the length StopB-StartB-1 leaves out
                        ' the bracket. If "]" is the 5th character from StartB, StopB is StartB+5
                        ' and 4 characters are taken.
                        StartB = (InStr(db_string, Compare) + Len(Compare) + 3) 'search the start...
                        StopB = (InStr(Mid(db_string, StartB), "]")) + StartB 'search the ] closing "selling_modules"
                        ModulesString = Mid(db_string, StartB, StopB - StartB - 1)
                        ' An empty module list clears the outfitting flag even though
                        ' has_outfitting was true.
                        If ModulesString = "" Then
                            Mdata(SC_No, 16) = 0
                            Mdata(SC_No, 39) = ""
                        Else
                            Mdata(SC_No, 16) = 1
                            Mdata(SC_No, 39) = ModulesString
                        End If
                    Else
                        Mdata(SC_No, 16) = 0
                        Mdata(SC_No, 39) = ""
                    End If 'has_outfitting
                    If CBool(Replace(GetSystem("has_shipyard", False, db_string), """", "")) Then
                        Mdata(SC_No, 17) = 1
                        Dim ShipID As Long = GetSystem("selling_ships", 0L, db_string)
                        Mdata(SC_No, 21) = ShipID 'has_shipyard Ship
                    Else
                        Mdata(SC_No, 17) = 0
                        Mdata(SC_No, 21) = 0
                    End If 'has_shipyard

                    Dim Cp As String
                    Cp = "economies" 'primaly economy
                    Dim StartA As Integer
                    Dim StopA As Integer
                    Dim StationString As String
                    ' This scan uses the same offset, but StopA lands on the "]" itself, so the
                    ' length is StopA-StartA. Quotes are removed and the text is split on commas.
                    StartA = (InStr(db_string, Cp) + Len(Cp) + 3) 'search the start...
                    StopA = (InStr(Mid(db_string, StartA), "]") - 1) + StartA 'search the ] closing "economies"
                    StationString = Replace(Mid(db_string, StartA, StopA - StartA), """", "")
                    Dim PrimaryEconomy As String
                    Dim SecondaryEconomy As String
                    If Not IsNothing(StationString) Then
                        Dim economy() As String 'Economy (sec/market) + Y, N (factor) + Marketit
                        economy = StationString.Split(",")
                        ' "3,7" gives primary 3 and secondary 7, "3" gives 3 and 0, and an empty
                        ' list gives 0 and 0. CInt below needs numeric entries.
                        If economy(0) = "" Then
                            PrimaryEconomy = "0"
                            SecondaryEconomy = "0"
                        Else
                            PrimaryEconomy = economy(0)
                            If economy.Length > 1 Then SecondaryEconomy = economy(1) Else SecondaryEconomy = "0"
                        End If
                    Else
                        PrimaryEconomy = "0"
                        SecondaryEconomy = "0"
                    End If
                    Mdata(SC_No, 7) = CInt(PrimaryEconomy)
                    Mdata(SC_No, 8) = CInt(SecondaryEconomy)
                    'controllingFaction
                    Dim controllingFaction As String = "" 'controllingFaction:
                    Dim StatesArr = "states"
                    Dim statesStr As String = ""
                    controllingFaction = GetSystem("controllingFaction", controllingFaction, db_string)
                    ' States are read only when a controlling faction is present. Otherwise both
                    ' columns are emptied so old values do not survive.
                    If controllingFaction <> "" Then
                        Mdata(SC_No, 26) = controllingFaction
                        statesStr = UCase(GetSystem(StatesArr, statesStr, db_string))
                        Mdata(SC_No, 27) = statesStr
                    Else
                        Mdata(SC_No, 26) = ""
                        Mdata(SC_No, 27) = ""
                    End If
                    'Own Player Ship:
                    CaseX = 0
                    ' Each player ship whose columns 4 and 5 match the station's columns 4 and 2
                    ' sets bit Ar_PlayerShips(cx, 2) in the mask. Matching ships with values 1 and
                    ' 3 give 2 + 8 = 10.
                    For cx = 1 To AzPlayerShips
                        If Ar_PlayerShips(cx, 4) = Ar_DBRegMarkets(db_index, 4) And Ar_PlayerShips(cx, 5) = Ar_DBRegMarkets(db_index, 2) Then CaseX = CaseX Or CLng(2 ^ Ar_PlayerShips(cx, 2))
                    Next
                    Mdata(SC_No, 19) = CaseX 'PlayerShipBitmask
                    'Rare goods schauen ob vorhanden:
                    For rr As Long = 1 To AzRares
                        ' The first rare whose column 8 equals the station's column 38 sets column
                        ' 20. With no match, column 20 keeps the value copied from the row.
                        If Ar_DBRares(rr, 8) = Ar_DBRegMarkets(db_index, 38) Then
                            Mdata(SC_No, 20) = Ar_DBRares(rr, 1)
                            Exit For
                        End If
                    Next
                    'ProhibitedCommodity
                    Dim ProhibitedCommodity As String = "prohibitedCommodities"
                    Dim ProhibitedCommodityStr As String = ""
                    StartA = (InStr(db_string, ProhibitedCommodity) + Len(ProhibitedCommodity) + 3) 'search the start...
                    StopA = (InStr(Mid(db_string, StartA), "]") - 1) + StartA 'search the ] closing "prohibitedCommodities"
                    ' StopA not past StartA means nothing lies between the key and "]", so an
                    ' empty string is stored instead.
                    If StopA > StartA Then
                        StationString = Replace(Mid(db_string, StartA, StopA - StartA), """", "")
                        Mdata(SC_No, 37) = StationString
                    Else
                        Mdata(SC_No, 37) = ProhibitedCommodityStr
                    End If
                    Mdata(SC_No, 34) = Ar_DBRegMarkets(db_index, 34) 'UpdatedAt
                    ' Writing the whole scratch row back publishes every parsed field at once,
                    ' including the stamp set above.
                    For Filtercolm As Integer = 1 To UBound(Ar_DBRegMarkets, 2)
                        Ar_DBRegMarkets(db_index, Filtercolm) = Mdata(SC_No, Filtercolm)
                    Next
                End If
            End If
            ' The abort check comes before the timing lines, so the station processed when the
            ' abort is seen is not added to ProcTicks or AzProcessed.
            If AbortUpdate = True Then Exit For 'need to break because of storing and the new allocating of the data ....
            'Benchmark
            StopT = Now()
            TickDifference = StopT.Subtract(StartT)
            ' Interlocked keeps the shared totals consistent when several block routines add to
            ' them at the same time.
            Threading.Interlocked.Add(ProcTicks, TickDifference.Ticks)
            Threading.Interlocked.Increment(AzProcessed)
        Next

        ' The ready flag is set after the loop ends, whether it finished normally or left early
        ' through AbortUpdate.
        PP_Station_BlockReady(13) = True
    End Sub
End Module
