' Refreshes one slice of the station table from each entry's text in StationStr; this is the slice
' for block 13, and it only runs parsing when the stored update stamp is older or RenewData is
' set. For each station index in the slice, the stored row in EXT_NorriVan.Ar_RelayRegMarkets is
' copied into the block's own scratch row EXT_NorriVan.Mdata(13, ...). Fields parsed from the
' text, player ships and rares overwrite that scratch row, which is then copied back.
' PP_Station_BlockReady(13) is False while the slice runs and True once it ends. ProcTicks and
' AzProcessed accumulate timing and counts across blocks through Interlocked calls. AbortUpdate
' can stop the loop early.
Partial Module MD_Parallel

    ''' <summary>
    ''' Cores is fixed at 13 and indexes everything this block owns: its ready flag, its NoUpdate
    ''' entry and its Mdata scratch row, so rows do not clash with the other blocks.
    ''' </summary>
    Public Sub C32_Relay_Station_Block13()
        'Tasks for the Relay

        'Reset Ready Flag
        Dim Cores As Integer = 13
        ' Callers can poll this flag; it stays False until the loop finishes or aborts.
        PP_Station_BlockReady(Cores) = False

        'Read Station Data
        Dim Timer1 As Date
        Dim Timer2 As DateTime

        Dim start As Integer
        Dim stopp As Integer
        Dim medstring As String

        Dim ar() As String
        Dim SystemID As String

        Dim dump As String

        Dim AzRange As Integer

        ' The block whose number equals UsedCPUCores takes the tail of the table up to AzArr, so
        ' leftover entries beyond BR per block are not dropped.
        If UsedCPUCores = Cores Then
            AzRange = EXT_NorriVan.AzArr
        Else
            AzRange = EXT_NorriVan.BR * Cores
        End If

        ' With BR = 100 the slice starts at 100 * 12 + 1 = 1201 and ends at 1300, or at AzArr when
        ' UsedCPUCores is 13.
        Dim JRange As Integer = EXT_NorriVan.BR * (Cores - 1) + 1

        For ii = JRange To AzRange
            Timer1 = Now()
            ' StationStr is read zero-based while the table rows are one-based, hence ii - 1.
            SystemID = StationStr(ii - 1)
            ' An entry that is Nothing is skipped, but it still reaches the timing and the
            ' AzProcessed count below.
            If Not IsNothing(SystemID) Then
                'Check for updated data

                EXT_NorriVan.NoUpdate(Cores) = False
                ' Column 34 holds the last update stamp stored for this station.
                Dim last_station_upd As Integer = EXT_NorriVan.Ar_RelayRegMarkets(ii, 34)
                Dim new_station_upd As Integer = 0
                new_station_upd = GetSystem("updated_at", new_station_upd, SystemID, "")

                ' The station is skipped when the stored stamp is at least the new one, unless
                ' RenewData forces a reread; otherwise the new stamp is saved before any parsing.
                If (last_station_upd >= new_station_upd = True) And (EXT_NorriVan.RenewData = False) Then
                    EXT_NorriVan.NoUpdate(Cores) = True
                Else
                    'Save Update Time
                    EXT_NorriVan.Ar_RelayRegMarkets(ii, 34) = new_station_upd
                End If

                'Read Data
                If EXT_NorriVan.NoUpdate(Cores) = False Then

                    'Copy Attributes
                    For jj = 1 To UBound(EXT_NorriVan.Ar_RelayRegMarkets, 2)
                        ' Starting from a copy keeps columns this routine does not rewrite, such
                        ' as a nonzero type in column 12 or a column 20 with no matching rare.
                        EXT_NorriVan.Mdata(Cores, jj) = EXT_NorriVan.Ar_RelayRegMarkets(ii, jj)
                    Next

                    ' DoUpdate is only ever set True here, when any station in the slice was
                    ' reread.
                    EXT_NorriVan.DoUpdate = True

                    'LAWFUL / UNLAWFUL [test]
                    Dim Government As String = ""
                    Government = GetSystem("government""", Government, SystemID, "")
                    EXT_NorriVan.Mdata(Cores, 28) = Government

                    'ALLIANCE
                    Dim Allegiance As Integer = 0
                    Allegiance = GetSystem("allegiance", Allegiance, SystemID, "")
                    EXT_NorriVan.Mdata(Cores, 6) = Allegiance

                    'Fix missing type
                    If EXT_NorriVan.Mdata(Cores, 12) = 0 Then
                        ' The type is fetched only when column 12 is 0, so a type already stored
                        ' is kept.
                        Dim type As Integer = 0
                        type = GetSystem("type", type, SystemID, "")
                        EXT_NorriVan.Mdata(Cores, 12) = type
                    End If

                    'BLACKMARKET
                    Dim BlackMarket As Boolean = False
                    ' Quotes are stripped from the returned text before it converts to Boolean,
                    ' and the result is stored as a 1 or 0 flag; the flags below follow the same
                    ' pattern.
                    BlackMarket = Replace(GetSystem("has_blackmarket", BlackMarket, SystemID, ""), Chr(34), "")
                    If BlackMarket = True Then
                        EXT_NorriVan.Mdata(Cores, 18) = 1
                    Else
                        EXT_NorriVan.Mdata(Cores, 18) = 0
                    End If

                    'REFUEL
                    Dim Refuel As Boolean = False
                    Refuel = Replace(GetSystem("has_refuel", Refuel, SystemID, ""), Chr(34), "")
                    If Refuel = True Then
                        EXT_NorriVan.Mdata(Cores, 13) = 1
                    Else
                        EXT_NorriVan.Mdata(Cores, 13) = 0
                    End If

                    'REARM
                    Dim Rearm As Boolean = False
                    Rearm = Replace(GetSystem("has_rearm", Rearm, SystemID, ""), Chr(34), "")
                    If Rearm = True Then
                        EXT_NorriVan.Mdata(Cores, 15) = 1
                    Else
                        EXT_NorriVan.Mdata(Cores, 15) = 0
                    End If

                    'REPAIR
                    Dim Repair As Boolean = False
                    Repair = Replace(GetSystem("has_repair", Repair, SystemID, ""), Chr(34), "")
                    If Repair = True Then
                        EXT_NorriVan.Mdata(Cores, 14) = 1
                    Else
                        EXT_NorriVan.Mdata(Cores, 14) = 0
                    End If

                    'material_trader
                    Dim has_material_trader As Boolean = False
                    has_material_trader = Replace(GetSystem("has_material_trader", has_material_trader, SystemID, ""), Chr(34), "")
                    If has_material_trader = True Then
                        EXT_NorriVan.Mdata(Cores, 36) = 1
                    Else
                        EXT_NorriVan.Mdata(Cores, 36) = 0
                    End If

                    'technology_broker
                    Dim has_technology_broker As Boolean = False
                    has_technology_broker = Replace(GetSystem("has_technology_broker", has_technology_broker, SystemID, ""), Chr(34), "")
                    If has_technology_broker = True Then
                        EXT_NorriVan.Mdata(Cores, 35) = 1
                    Else
                        EXT_NorriVan.Mdata(Cores, 35) = 0
                    End If

                    'interstellar_factor
                    Dim has_interstellar_factors As Boolean = False
                    has_interstellar_factors = Replace(GetSystem("has_interstellar_factors", has_interstellar_factors, SystemID, ""), Chr(34), "")
                    If has_interstellar_factors = True Then
                        EXT_NorriVan.Mdata(Cores, 31) = 1
                    Else
                        EXT_NorriVan.Mdata(Cores, 31) = 0
                    End If

                    'OUTFITTING
                    Dim Outfitting As Boolean = False
                    Dim searchtext25 As String = "selling_modules"

                    Outfitting = Replace(GetSystem("has_outfitting", Outfitting, SystemID, ""), Chr(34), "")
                    If Outfitting = True Then

                        EXT_NorriVan.Mdata(Cores, 16) = 1

                        ' Skips the key plus three following characters to land on the first
                        ' character of the list. For example, a key found at position 10 with
                        ' length 15 gives start 28.
                        start = InStr(SystemID, searchtext25, CompareMethod.Binary) + Len(searchtext25) + 3
                        ' If "]" is the fourth character from start, stopp is start + 4 and the
                        ' Mid length is 3, taking only the text before the bracket.
                        stopp = InStr(Mid(SystemID, start), "]") + start
                        medstring = Mid(SystemID, start, stopp - start - 1)
                        ' An empty module list clears the outfitting flag even when has_outfitting
                        ' was true.
                        If medstring = "" Then
                            EXT_NorriVan.Mdata(Cores, 16) = 0
                            EXT_NorriVan.Mdata(Cores, 39) = ""
                        Else
                            EXT_NorriVan.Mdata(Cores, 16) = 1
                            EXT_NorriVan.Mdata(Cores, 39) = medstring
                        End If
                    Else
                        'Reset Values
                        EXT_NorriVan.Mdata(Cores, 16) = 0
                        EXT_NorriVan.Mdata(Cores, 39) = ""
                    End If

                    'SHIPYARD + LargePads
                    Dim Shipyard As Boolean = False
                    Dim searchtext19 As String = "selling_ships"

                    Shipyard = Replace(GetSystem("has_shipyard", Shipyard, SystemID, ""), Chr(34), "")
                    Dim alpha As Long = 0
                    If Shipyard = True Then
                        EXT_NorriVan.Mdata(Cores, 17) = 1
                        'LargePads
                        alpha = GetSystem(searchtext19, alpha, SystemID, "")
                        ' Column 21 takes the selling_ships value as a Long; it is reset to 0 when
                        ' there is no shipyard.
                        EXT_NorriVan.Mdata(Cores, 21) = alpha
                    Else
                        'Reset Values
                        EXT_NorriVan.Mdata(Cores, 17) = 0
                        EXT_NorriVan.Mdata(Cores, 21) = 0
                    End If

                    Dim searchtext18 As String = "economies"
                    Dim Station_Economy As String
                    Dim Station_SecondEconomy As String

                    start = InStr(SystemID, searchtext18, CompareMethod.Binary) + Len(searchtext18) + 3
                    ' Here the -1 sits in stopp instead of in the length, so both parsing forms
                    ' take the same text before "]".
                    stopp = InStr(Mid(SystemID, start), "]") - 1 + start
                    medstring = Replace(Mid(SystemID, start, stopp - start), Chr(34), "")
                    If Not IsNothing(medstring) Then
                        ar = medstring.Split(CChar(","))
                        ' A list "5,3" gives economies 5 and 3; "5" gives 5 and 0; an empty list
                        ' gives 0 and 0.
                        If ar(0) = "" Then
                            Station_Economy = "0"
                            Station_SecondEconomy = "0"
                        Else
                            Station_Economy = ar(0)
                            If ar.Length > 1 Then
                                Station_SecondEconomy = ar(1)
                            Else
                                Station_SecondEconomy = "0"
                            End If
                        End If
                    Else
                        Station_Economy = "0"
                        Station_SecondEconomy = "0"
                    End If

                    ' CInt converts the parsed text, so each economy entry must be numeric text.
                    EXT_NorriVan.Mdata(Cores, 7) = CInt(Station_Economy)
                    EXT_NorriVan.Mdata(Cores, 8) = CInt(Station_SecondEconomy)

                    Dim searchtext26 As String = "controllingFaction"
                    Dim controlF As String = ""
                    Dim searchtext20 As String = "states"
                    Dim StationState As String = ""

                    controlF = GetSystem(searchtext26, controlF, SystemID, "")
                    ' States are read only when a controlling faction was found; otherwise both
                    ' columns 26 and 27 are cleared.
                    If controlF <> "" Then
                        EXT_NorriVan.Mdata(Cores, 26) = controlF
                        ' States are stored upper-cased.
                        StationState = UCase(GetSystem(searchtext20, StationState, SystemID, ""))
                        EXT_NorriVan.Mdata(Cores, 27) = StationState
                    Else
                        EXT_NorriVan.Mdata(Cores, 26) = ""
                        EXT_NorriVan.Mdata(Cores, 27) = ""
                    End If

                    'PowerPlay BonusStation
                    Dim BonusPower As Object = 0
                    For ll = 1 To AzPlayerShips
                        ' A ship matches when its columns 4 and 5 equal the station row's columns
                        ' 4 and 2.
                        If (Ar_PlayerShips(ll, 4) = EXT_NorriVan.Ar_RelayRegMarkets(ii, 4)) And (Ar_PlayerShips(ll, 5) = EXT_NorriVan.Ar_RelayRegMarkets(ii, 2)) Then
                            ' Each matching ship sets 2 ^ its column-2 value. For example, values
                            ' 1 and 3 give 2 + 8 = 10.
                            BonusPower = BonusPower Or CLng(2 ^ CDbl(Ar_PlayerShips(ll, 2)))
                        End If
                    Next
                    ' Column 19 ends up 0 when no ship matches.
                    EXT_NorriVan.Mdata(Cores, 19) = BonusPower

                    For llr = 1 To AzRares
                        ' The first rare whose column 8 equals the row's column 38 wins; later
                        ' matches are ignored.
                        If Ar_DBRares(llr, 8) = EXT_NorriVan.Ar_RelayRegMarkets(ii, 38) Then
                            EXT_NorriVan.Mdata(Cores, 20) = Ar_DBRares(llr, 1)
                            Exit For
                        End If
                    Next

                    'CommodityRedux
                    Dim searchtext11 As String = "prohibitedCommodities"
                    dump = ""

                    start = InStr(SystemID, searchtext11, CompareMethod.Binary) + Len(searchtext11) + 3
                    stopp = InStr(Mid(SystemID, start), "]") - 1 + start
                    ' When "]" directly follows start, stopp equals start and the empty text in
                    ' dump is stored instead.
                    If stopp > start Then
                        medstring = Replace(Mid(SystemID, start, stopp - start), Chr(34), "")
                        EXT_NorriVan.Mdata(Cores, 37) = medstring
                    Else
                        EXT_NorriVan.Mdata(Cores, 37) = dump
                    End If

                    'Set Last Market Update Time
                    EXT_NorriVan.Mdata(Cores, 34) = EXT_NorriVan.Ar_RelayRegMarkets(ii, 34)
                    'Return Values
                    For jj = 1 To UBound(EXT_NorriVan.Ar_RelayRegMarkets, 2)
                        ' The copy back includes column 34, so the saved stamp and the parsed
                        ' fields land in the table together.
                        EXT_NorriVan.Ar_RelayRegMarkets(ii, jj) = EXT_NorriVan.Mdata(Cores, jj)
                    Next
                End If
            End If

            ' The abort is checked only after an entry is done, so the current station finishes;
            ' that entry's time and count are not added, and the ready flag is still set below.
            If AbortUpdate = True Then
                Exit For
            End If
            Timer2 = Now()
            Dim procTime As TimeSpan = Timer2.Subtract(Timer1)
            ' Interlocked keeps concurrent additions to the shared counters from being lost; the
            ' ticks are TimeSpan units of 100 nanoseconds.
            Threading.Interlocked.Add(EXT_NorriVan.ProcTicks, procTime.Ticks)
            Threading.Interlocked.Increment(AzProcessed)
        Next ii

        ' Set after a normal finish and after an abort alike.
        PP_Station_BlockReady(Cores) = True

    End Sub

End Module
