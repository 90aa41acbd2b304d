' Refreshes the second block of station rows in the shared Ar_RelayRegMarkets table from
' per-station text held in StationStr, and is built to run alongside other blocks. A row is
' processed when its parsed updated_at is newer than the stored one, or in every case when
' RenewData is set. Each such row is copied into this block's own Mdata scratch row, filled from
' the station text and copied back. Single values come through GetSystem, while bracketed lists
' are cut out by locating the key and the next closing bracket. PP_Station_BlockReady flags
' completion, and ProcTicks and AzProcessed collect timing and row counts with interlocked calls.
Partial Module MD_Parallel


    ''' <summary>
    ''' Takes no arguments and works only on module-level state; proc_block picks which NoUpdate,
    ''' Mdata and PP_Station_BlockReady slots this block uses.
    ''' </summary>
    Public Sub C32_Relay_Station_Block2()
        Dim proc_block As Integer = 2

        ' Cleared before work starts and set again only after the loop ends, including after an
        ' abort, so a waiter can tell when this block has finished.
        PP_Station_BlockReady(proc_block) = False
        Dim LastProcs As New DateTime
        Dim ThisProcs As New DateTime
        Dim LastProcTime As TimeSpan
        Dim StateStart As Integer
        Dim StateEnd As Integer
        Dim StateString As String

        Dim stateas() As String

        Dim lastrow As Integer
        ' With two cores this block runs to AzArr and so covers every row after block 1; otherwise
        ' it stops at BR*2, so BR = 500 gives rows 501 to 1000.
        If UsedCPUCores = 2 Then
            lastrow = AzArr
        Else
            lastrow = BR * 2
        End If
        ' The first row of block 2 is one past the end of block 1, for example 501 when BR is 500.
        Dim rangeend As Integer = BR * (2 - 1) + 1

        For x As Integer = rangeend To lastrow
            LastProcs = Now
            ' StationStr is indexed from zero while table rows start at 1, so row x reads entry
            ' x-1.
            Dim stationdata As String = StationStr(x - 1)

            ' Rows with no station text are skipped but are still timed and counted below.
            If Not IsNothing(stationdata) Then
                NoUpdate(proc_block) = False
                Dim stationupdated As Integer = Ar_RelayRegMarkets(x, 34)
                Dim tmp_string As String = "updated_at"
                Dim tmp_startDate As Integer = 0
                tmp_startDate = GetSystem(tmp_string, tmp_startDate, stationdata, "")
                ' Single-line If: when the stored timestamp in column 34 is at least the parsed
                ' one and RenewData is off, the row is marked unchanged. Otherwise the new
                ' timestamp is written to column 34 before the row is copied, so it travels with
                ' the copy. Stored 1700 with parsed 1650 skips the row, while parsed 1800
                ' refreshes it.
                If stationupdated >= tmp_startDate And Not RenewData Then NoUpdate(proc_block) = True Else Ar_RelayRegMarkets(x, 34) = tmp_startDate

                If NoUpdate(proc_block) = False Then


                    ' Copying the whole row first means columns not parsed below keep their
                    ' current values when the scratch row is written back.
                    For fillpp As Integer = 1 To UBound(Ar_RelayRegMarkets, 2)
                        Mdata(proc_block, fillpp) = Ar_RelayRegMarkets(x, fillpp)
                    Next

                    ' Set only when a row is refreshed; this method never clears it.
                    DoUpdate = True

                    'government
                    Dim get_governmentid As String = "government"""
                    Dim governmentid As String = ""
                    governmentid = GetSystem(get_governmentid, governmentid, stationdata, "")
                    Mdata(proc_block, 28) = governmentid

                    'allegiance
                    Dim get_allegianceid As String = "allegiance"
                    Dim allegianceid As Integer = 0
                    allegianceid = GetSystem(get_allegianceid, allegianceid, stationdata, "")
                    Mdata(proc_block, 6) = allegianceid

                    'type

                    If Mdata(proc_block, 12) = 0 Then
                        Dim get_type As String = "type"
                        Dim tmp_type As Integer = 0
                        tmp_type = GetSystem(get_type, tmp_type, stationdata, "")
                        Mdata(proc_block, 12) = tmp_type
                    End If
                    'has_blackmarket
                    Dim get_hasbm As String = "has_blackmarket"
                    Dim hasbm As Boolean = False
                    ' Quote characters are stripped from the returned text before it is converted
                    ' to Boolean; the same pattern maps each service flag below to 1 or 0 in its
                    ' own column.
                    hasbm = Replace(GetSystem(get_hasbm, hasbm, stationdata, ""), Chr(34), "")
                    If hasbm = True Then
                        Mdata(proc_block, 18) = 1
                    Else
                        Mdata(proc_block, 18) = 0
                    End If

                    'has_refuel
                    Dim get_hasrf As String = "has_refuel"
                    Dim hasrf As Boolean = False
                    hasrf = Replace(GetSystem(get_hasrf, hasrf, stationdata, ""), Chr(34), "")
                    If hasrf = True Then
                        Mdata(proc_block, 13) = 1
                    Else
                        Mdata(proc_block, 13) = 0
                    End If

                    'has rearm
                    Dim get_hasra As String = "has_rearm"
                    Dim hasra As Boolean = False
                    hasra = Replace(GetSystem(get_hasra, hasra, stationdata, ""), Chr(34), "")
                    If hasra = True Then
                        Mdata(proc_block, 15) = 1
                    Else
                        Mdata(proc_block, 15) = 0
                    End If

                    'has repair
                    Dim get_hasrp As String = "has_repair"
                    Dim hasrp As Boolean = False
                    hasrp = Replace(GetSystem(get_hasrp, hasrp, stationdata, ""), Chr(34), "")
                    If hasrp = True Then
                        Mdata(proc_block, 14) = 1
                    Else
                        Mdata(proc_block, 14) = 0
                    End If

                    'has material trader = HAS_MATERIAL_TRADER 1 False
                    Dim get_hasmt As String = "has_material_trader"
                    Dim hasmt As Boolean = False
                    hasmt = Replace(GetSystem(get_hasmt, hasmt, stationdata, ""), Chr(34), "")
                    If hasmt = True Then
                        Mdata(proc_block, 36) = 1
                    Else
                        Mdata(proc_block, 36) = 0
                    End If

                    'has_technology_broker = HAS_TECHNOLOGY_BROKER 1 False
                    Dim get_hastb As String = "has_technology_broker"
                    Dim hastb As Boolean = False
                    hastb = Replace(GetSystem(get_hastb, hastb, stationdata, ""), Chr(34), "")
                    If hastb = True Then
                        Mdata(proc_block, 35) = 1
                    Else
                        Mdata(proc_block, 35) = 0
                    End If

                    'HAS_INTERSTELLAR_FACTORS 1 False
                    Dim get_hasIF As String = "has_interstellar_factors"
                    Dim hasIF As Boolean = False
                    hasIF = Replace(GetSystem(get_hasIF, hasIF, stationdata, ""), Chr(34), "")
                    If hasIF = True Then
                        Mdata(proc_block, 31) = 1
                    Else
                        Mdata(proc_block, 31) = 0
                    End If

                    'outfitting
                    Dim get_hasoutfit As String = "has_outfitting"
                    Dim hasoutfit As Boolean = False
                    Dim selling_modules As String = "selling_modules"
                    hasoutfit = Replace(GetSystem(get_hasoutfit, hasoutfit, stationdata, ""), Chr(34), "")
                    If hasoutfit = True Then
                        Mdata(proc_block, 16) = 1
                        ' Skips the key and the three characters after it to reach the list
                        ' contents. StateEnd then lands one past the closing bracket, so the
                        ' length subtracts 1. For example, contents 12,34] give an offset of 6 and
                        ' a length of 5, which is 12,34; an empty list gives length 0.
                        StateStart = InStr(stationdata, selling_modules) + Len(selling_modules) + 3
                        StateEnd = InStr(Mid$(stationdata, StateStart), "]") + StateStart
                        StateString = Mid$(stationdata, StateStart, StateEnd - StateStart - 1)
                        ' An outfitting flag with an empty module list is stored as no outfitting.
                        If StateString = "" Then
                            Mdata(proc_block, 16) = 0
                            Mdata(proc_block, 39) = ""
                        Else
                            Mdata(proc_block, 16) = 1
                            Mdata(proc_block, 39) = StateString
                        End If
                    Else
                        Mdata(proc_block, 16) = 0
                        Mdata(proc_block, 39) = ""
                    End If

                    'shipyard
                    Dim get_hasshipyard As String = "has_shipyard"
                    Dim hasshipyard As Boolean = False
                    Dim selling_ships As String = "selling_ships"
                    Dim shipstypes_selling As Long = 0
                    hasshipyard = Replace(GetSystem(get_hasshipyard, hasshipyard, stationdata, ""), Chr(34), "")
                    If hasshipyard = True Then
                        Mdata(proc_block, 17) = 1
                        ' selling_ships is read into column 21 only when there is a shipyard;
                        ' otherwise column 21 is reset to 0.
                        shipstypes_selling = GetSystem(selling_ships, shipstypes_selling, stationdata, "")
                        Mdata(proc_block, 21) = shipstypes_selling
                    Else
                        Mdata(proc_block, 17) = 0
                        Mdata(proc_block, 21) = 0
                    End If

                    'economy/second economy

                    Dim get_economy As String = "economies"
                    StateStart = InStr(stationdata, get_economy) + Len(get_economy) + 3
                    ' Here StateEnd points at the closing bracket itself, so the length is
                    ' StateEnd - StateStart with no further subtraction.
                    StateEnd = InStr(Mid$(stationdata, StateStart), "]") - 1 + StateStart
                    StateString = Replace(Mid$(stationdata, StateStart, StateEnd - StateStart), Chr(34), "")

                    Dim fED1 As String
                    Dim fED2 As String

                    If Not IsNothing(StateString) Then

                        ' Only the first two entries are used, for columns 7 and 8, with 0 where
                        ' an entry is missing. For example, 4,7 gives 4 and 7, and a single 5
                        ' gives 5 and 0. An empty list splits into one empty entry and gives 0 and
                        ' 0.
                        stateas = StateString.Split(","c)
                        If stateas(0) = "" Then
                            fED1 = "0"
                            fED2 = "0"
                        Else
                            fED1 = stateas(0)
                            If stateas.Length > 1 Then fED2 = stateas(1) Else fED2 = "0"
                        End If

                    Else
                        fED1 = "0"
                        fED2 = "0"
                    End If

                    ' CInt raises an exception on an entry that is not numeric, and this method
                    ' does not catch it.
                    Mdata(proc_block, 7) = CInt(fED1)
                    Mdata(proc_block, 8) = CInt(fED2)

                    'faction

                    Dim getFactionName As String = "controllingFaction"
                    Dim FactionName As String = ""
                    Dim gettheStatesName As String = "states"
                    Dim StatesName As String = ""
                    ' The states value is read and upper-cased only when a controlling faction
                    ' name is found; otherwise columns 26 and 27 are both cleared.
                    FactionName = GetSystem(getFactionName, FactionName, stationdata, "")
                    If FactionName <> "" Then
                        Mdata(proc_block, 26) = FactionName
                        StatesName = UCase(GetSystem(gettheStatesName, StatesName, stationdata, ""))
                        Mdata(proc_block, 27) = StatesName
                    Else
                        Mdata(proc_block, 26) = ""
                        Mdata(proc_block, 27) = ""
                    End If

                    'player rating

                    Dim pRateC As Object = 0

                    ' Matches ship column 4 against row column 4 and ship column 5 against row
                    ' column 2. The combined mask goes to column 19 and is 0 when no ship matches.
                    For rpa As Integer = 1 To AzPlayerShips
                        If Ar_PlayerShips(rpa, 4) = Ar_RelayRegMarkets(x, 4) And Ar_PlayerShips(rpa, 5) = Ar_RelayRegMarkets(x, 2) Then
                            ' Each matching player ship sets 2 raised to its column-2 value. For
                            ' example, values 0 and 3 give 1+8=9.
                            pRateC = pRateC Or CLng(2 ^ Ar_PlayerShips(rpa, 2))
                        End If
                    Next
                    Mdata(proc_block, 19) = pRateC
                    ' Takes column 1 of the first rares entry whose column 8 equals row column 38;
                    ' with no match, column 20 keeps the value copied from the row.
                    For rare_long As Long = 1 To AzRares
                        If Ar_DBRares(rare_long, 8) = Ar_RelayRegMarkets(x, 38) Then
                            Mdata(proc_block, 20) = Ar_DBRares(rare_long, 1)
                            Exit For
                        End If
                    Next


                    'PP_prohibitedCommodities | array list index /-1

                    Dim getPP_prohibitedCommodities As String = "prohibitedCommodities"
                    Dim PP_prohibitedCommodities As String = ""
                    StateStart = InStr(stationdata, getPP_prohibitedCommodities) + Len(getPP_prohibitedCommodities) + 3
                    StateEnd = InStr(Mid$(stationdata, StateStart), "]") - 1 + StateStart
                    ' Equal positions mean the bracket comes straight after the list start, so an
                    ' empty list stores an empty string in column 37.
                    If StateEnd > StateStart Then
                        StateString = Replace(Mid$(stationdata, StateStart, StateEnd - StateStart), Chr(34), "")
                        Mdata(proc_block, 37) = StateString
                    Else
                        Mdata(proc_block, 37) = PP_prohibitedCommodities
                    End If

                    Mdata(proc_block, 34) = Ar_RelayRegMarkets(x, 34)

                    ' Writes the filled scratch row back over row x, so the changes appear in the
                    ' shared table.
                    For rarp As Integer = 1 To UBound(Ar_RelayRegMarkets, 2)
                        Ar_RelayRegMarkets(x, rarp) = Mdata(proc_block, rarp)
                    Next
                End If

            End If

            ' Lets pending window messages run between rows so the interface stays responsive
            ' during the loop.
            Call Application.DoEvents()

            ' On abort the loop exits before this row's time and count are added.
            If AbortUpdate = True Then Exit For
            ThisProcs = Now
            LastProcTime = ThisProcs.Subtract(LastProcs)
            ' Other blocks add to the same totals, hence the Interlocked calls; every row is
            ' counted here, whether refreshed, unchanged or empty.
            Threading.Interlocked.Add(ProcTicks, LastProcTime.Ticks)
            Threading.Interlocked.Increment(AzProcessed)

        Next x
        PP_Station_BlockReady(proc_block) = True
    End Sub

End Module
