' Refreshes one sixth-numbered slice of the relay market table from per-station text records,
' meant to run alongside sibling block routines that each own a different index range. For every
' row in its range it compares the stored update time with the record's "updated_at" value and
' only re-parses newer records, or all records when RenewData is set. Parsing copies the row into
' this block's private Mdata scratch row, overwrites service flags, economies, faction, carrier
' and rare columns, then copies the scratch row back. PP_Station_BlockReady(6) stays False until
' the whole range is done, and shared progress counters are updated atomically.
Imports Newtonsoft.Json
Imports System.Data.SQLite
Imports System.Math

Partial Module MD_Parallel


    Public Sub C32_Relay_Station_Block6()
        ' Block number used for every per-block slot (PP_Station_BlockReady, NoUpdate, the Mdata
        ' row) and for the index range; each block routine works on its own slot, so only the
        ' shared counters need Interlocked.
        Dim BL = 6
        PP_Station_BlockReady(BL) = False
        Dim a
        Dim start, fin As Date   'holds start- and endtime of procedure
        Dim tick As System.TimeSpan  'holds the time difference

        Dim tx As Integer   'index for start of a commodity field
        Dim ty As Integer   'index for end of a commodity field
        Dim st As String    'holds a substring

        Dim UpperBound As Integer
        Dim LowerBound As Integer

        ' Rows are split into runs of BR; the block whose number equals UsedCPUCores also takes
        ' the remainder up to AzArr. Example: BR = 100 gives rows 501 to 600 here, or 501 to AzArr
        ' when six cores are used.
        If UsedCPUCores = BL Then
            UpperBound = AzArr
        Else
            UpperBound = BR * BL
        End If

        LowerBound = BR * (BL - 1) + 1

        For x = LowerBound To UpperBound


            start = Now      'get the current time

            Dim mStr As String

            ' StationStr is indexed from zero while the market table rows start at one, hence the
            ' offset.
            mStr = StationStr((x) - 1)

            If Not IsNothing(mStr) Then
                NoUpdate(BL) = False
                Dim lastUpdated_at As Integer = Ar_RelayRegMarkets(x, 34)
                Dim tmodified_at As Integer = 0
                Dim tmodified_atStr As String = "updated_at"
                tmodified_at = GetSystem(tmodified_atStr, tmodified_at, mStr, "")
                ' Column 34 holds the last update time seen; an equal or older record is skipped
                ' unless RenewData forces a full refresh, otherwise the new time is stored before
                ' parsing.
                If lastUpdated_at >= tmodified_at _
                    And RenewData = False Then
                    NoUpdate(BL) = True
                Else
                    Ar_RelayRegMarkets(x, 34) = tmodified_at
                End If

                If NoUpdate(BL) = False Then
                    ' Works on a copy so that columns not parsed below keep their previous values
                    ' when the row is written back.
                    For y = 1 To UBound(Ar_RelayRegMarkets, 2)
                        Mdata(BL, y) = Ar_RelayRegMarkets(x, y)
                    Next y

                    DoUpdate = True

                    Dim controllingPowerStr = "government"""
                    Dim controllingPower As String = ""
                    controllingPower = GetSystem(controllingPowerStr, controllingPower, mStr, "")
                    Mdata(BL, 28) = controllingPower

                    Dim allegianceStr = "allegiance"
                    Dim allegiance As Integer = 0
                    allegiance = GetSystem(allegianceStr, allegiance, mStr, "")
                    Mdata(BL, 6) = allegiance

                    'If the station.type is unknown
                    If Mdata(BL, 12) = 0 Then
                        Dim typeStr = "type"
                        Dim type As Integer = 0
                        type = GetSystem(typeStr, type, mStr, "")
                        Mdata(BL, 12) = type
                    End If


                    Dim hasBlackMStr = "has_blackmarket"
                    Dim hasBlackM As Boolean = False
                    ' The returned value has its quote characters removed and is then converted to
                    ' Boolean by VB's implicit string conversion; each flag is stored as 1 or 0.
                    hasBlackM = Replace(GetSystem(hasBlackMStr, hasBlackM, mStr, ""), ChrW(34), "")
                    If hasBlackM Then Mdata(BL, 18) = 1 Else Mdata(BL, 18) = 0

                    Dim hasRefuelStr = "has_refuel"
                    Dim hasRefuel As Boolean = False
                    hasRefuel = Replace(GetSystem(hasRefuelStr, hasRefuel, mStr, ""), ChrW(34), "")
                    If hasRefuel Then Mdata(BL, 13) = 1 Else Mdata(BL, 13) = 0

                    Dim hasRearmStr = "has_rearm"
                    Dim hasRearm As Boolean = False
                    hasRearm = Replace(GetSystem(hasRearmStr, hasRearm, mStr, ""), ChrW(34), "")
                    If hasRearm Then Mdata(BL, 15) = 1 Else Mdata(BL, 15) = 0

                    Dim hasRepairStr = "has_repair"
                    Dim hasRepair As Boolean = False
                    hasRepair = Replace(GetSystem(hasRepairStr, hasRepair, mStr, ""), ChrW(34), "")
                    If hasRepair Then Mdata(BL, 14) = 1 Else Mdata(BL, 14) = 0

                    Dim hasMaterialTraderStr = "has_material_trader"
                    Dim hasMaterialTrader As Boolean = False
                    hasMaterialTrader = Replace(GetSystem(hasMaterialTraderStr, hasMaterialTrader, mStr, ""), ChrW(34), "")
                    If hasMaterialTrader Then Mdata(BL, 36) = 1 Else Mdata(BL, 36) = 0

                    Dim hasTechnologyBrokerStr = "has_technology_broker"
                    Dim hasTechnologyBroker As Boolean = False
                    hasTechnologyBroker = Replace(GetSystem(hasTechnologyBrokerStr, hasTechnologyBroker, mStr, ""), ChrW(34), "")
                    If hasTechnologyBroker Then Mdata(BL, 35) = 1 Else Mdata(BL, 35) = 0

                    Dim hasInterstellarFactorsStr = "has_interstellar_factors"
                    Dim hasInterstellarFactors As Boolean = False
                    hasInterstellarFactors = Replace(GetSystem(hasInterstellarFactorsStr, hasInterstellarFactors, mStr, ""), ChrW(34), "")
                    If hasInterstellarFactors Then Mdata(BL, 31) = 1 Else Mdata(BL, 31) = 0

                    'getting hasOutfitting is a bit tricky since the name part "outfitting" is part of three different things.
                    'station.has_outfitting is a bool. It is represented in the mStr as station.has_outfitting = true or false
                    'station.modules is also part of the same object. a list of modules, all tagged "outfitting" wich are all an outfitting
                    'outfitting is part of "economies:[$economy_colony;:0.5,$economy_extraction;:0.5,$economy_refinery;:0.2,$economy_service;:0.2,$economy_terraforming;:0.2,$economy_industrial;:0.2,$economy_tourism;:0.1]"
                    'we will get the hasOutfitting tagging from modules list
                    Dim hasOutfittingStr = "has_outfitting"
                    Dim hasOutfitting As Boolean = False
                    Dim sellingModulesStr As String = "selling_modules"
                    hasOutfitting = Replace(GetSystem(hasOutfittingStr, hasOutfitting, mStr, ""), ChrW(34), "")
                    If hasOutfitting Then
                        Mdata(BL, 16) = 1
                        ' The list is assumed to start three characters after the key. The length
                        ' passed to Mid is one less than the distance to the first "]", so when
                        ' "]" comes straight after the start, InStr returns 1, ty = tx + 1 and st
                        ' is empty, which resets the outfitting flag to 0 even though
                        ' has_outfitting was true.
                        tx = InStr(mStr, sellingModulesStr) + Len(sellingModulesStr) + 3
                        ty = InStr(Mid(mStr, tx), "]") + tx
                        st = Mid(mStr, tx, ty - tx - 1)
                        If st = "" Then
                            Mdata(BL, 16) = 0
                            Mdata(BL, 39) = ""
                        Else
                            Mdata(BL, 16) = 1
                            Mdata(BL, 39) = st
                        End If
                    Else
                        Mdata(BL, 16) = 0
                        Mdata(BL, 39) = ""
                    End If


                    'hasShipyard and sellingships
                    Dim HasShipyardStr = "has_shipyard"
                    Dim hasShipyard As Boolean = False
                    Dim SellingShipsStr As String = "selling_ships"
                    Dim SellingShips As Int64 = 0

                    hasShipyard = Replace(GetSystem(HasShipyardStr, hasShipyard, mStr, ""), ChrW(34), "")
                    If hasShipyard Then
                        Mdata(BL, 17) = 1
                        SellingShips = GetSystem(SellingShipsStr, SellingShips, mStr, "")
                        Mdata(BL, 21) = SellingShips
                    Else
                        Mdata(BL, 17) = 0
                        Mdata(BL, 21) = 0
                    End If

                    'economyDemand / Economy-Flag / Economy-Name
                    '---------------------------------------------------

                    Dim economiesStr As String = "economies"
                    ' Same three-character offset; here ty lands on the first "]" itself, so Mid
                    ' takes everything before it. Quotes are stripped and the first two
                    ' comma-separated entries become primary and secondary economy, with "0" for
                    ' any missing entry.
                    tx = InStr(mStr, economiesStr) + Len(economiesStr) + 3
                    ty = InStr(Mid(mStr, tx), "]") - 1 + tx
                    st = Replace(Mid(mStr, tx, ty - tx), ChrW(34), "")

                    Dim S2() As String
                    Dim Prim_Economy As String
                    Dim Sec_Economy As String

                    If Not IsNothing(st) Then
                        S2 = st.Split(",")
                        If S2(0) = "" Then
                            Prim_Economy = "0"
                            Sec_Economy = "0"
                        Else
                            Prim_Economy = S2(0)
                            If S2.Length > 1 Then Sec_Economy = S2(1) Else Sec_Economy = "0"
                        End If
                    Else
                        Prim_Economy = "0"
                        Sec_Economy = "0"
                    End If

                    ' CInt needs each entry to be a plain numeric string; an empty list yields 0
                    ' for both columns.
                    Mdata(BL, 7) = CInt(Prim_Economy)
                    Mdata(BL, 8) = CInt(Sec_Economy)


                    'getting information about controlling faction and state
                    Dim controllingFactionStr = "controllingFaction"
                    Dim state_Str = "states"

                    Dim controllingFaction As String = ""
                    Dim state As String = ""


                    ' The states value is only read when a controlling faction is present, and it
                    ' is upper-cased; otherwise both columns are cleared.
                    controllingFaction = GetSystem(controllingFactionStr, controllingFaction, mStr, "")
                    If controllingFaction <> "" Then
                        Mdata(BL, 26) = controllingFaction
                        state = UCase(GetSystem(state_Str, state, mStr, ""))
                        Mdata(BL, 27) = state
                    Else
                        Mdata(BL, 26) = ""
                        Mdata(BL, 27) = ""
                    End If
                    'flag every fleetcarrier that is docked at the station's coordinates
                    a = 0
                    ' Each matching ship sets the bit given by its column 2 value, so ships with
                    ' values 0 and 3 produce 1 Or 8 = 9 in column 19.
                    For i = 1 To AzPlayerShips
                        If Ar_PlayerShips(i, 4) = Ar_RelayRegMarkets(x, 4) _
                            And Ar_PlayerShips(i, 5) = Ar_RelayRegMarkets(x, 2) Then
                            a = a Or CLng(2 ^ Ar_PlayerShips(i, 2))
                        End If
                    Next
                    Mdata(BL, 19) = a

                    'add rares ID
                    For i = 1 To AzRares
                        ' The first rare whose column 8 matches the market's column 38 wins; with
                        ' no match, column 20 keeps the value copied from the row.
                        If Ar_DBRares(i, 8) = Ar_RelayRegMarkets(x, 38) Then
                            Mdata(BL, 20) = (Ar_DBRares(i, 1))
                            Exit For
                        End If
                    Next i


                    Dim prohibitedCommoditiesStr = "prohibitedCommodities"
                    Dim prohibitedCommodities As String = ""
                    tx = InStr(mStr, prohibitedCommoditiesStr) + Len(prohibitedCommoditiesStr) + 3
                    ty = InStr(Mid(mStr, tx), "]") - 1 + tx
                    ' ty equals tx when "]" follows immediately, so an empty list stores the empty
                    ' string instead of calling Mid with length zero.
                    If ty > tx Then
                        st = Replace(Mid(mStr, tx, ty - tx), ChrW(34), "")
                        Mdata(BL, 37) = st
                    Else
                        Mdata(BL, 37) = prohibitedCommodities
                    End If

                    ' Keeps the timestamp column at the value recorded before parsing began, so
                    ' the write-back cannot lose it.
                    Mdata(BL, 34) = Ar_RelayRegMarkets(x, 34)

                    For y = 1 To UBound(Ar_RelayRegMarkets, 2)
                        Ar_RelayRegMarkets(x, y) = Mdata(BL, y)
                    Next y
                End If
            End If

            ' An abort leaves the loop before the timing and counter updates, so the interrupted
            ' row is not counted; skipped and unchanged rows are still counted.
            If AbortUpdate Then Exit For
            fin = Now
            tick = fin.Subtract(start)
            ' ProcTicks and AzProcessed are shared by all block routines, so they are updated with
            ' Interlocked rather than plain addition.
            Threading.Interlocked.Add(ProcTicks, tick.Ticks)
            Threading.Interlocked.Increment(AzProcessed)
        Next x
        ' Signals completion of this block only after the last row has been written back or the
        ' loop was aborted.
        PP_Station_BlockReady(BL) = True
    End Sub


End Module
