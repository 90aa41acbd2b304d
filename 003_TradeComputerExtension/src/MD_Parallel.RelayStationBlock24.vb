' Refreshes the 24th of up to 32 contiguous slices of the station table, and can run alongside the
' other blocks. A station is processed when its raw text in StationStr carries an update stamp
' newer than column 34 of Ar_RelayRegMarkets, or when RenewData forces it. For such a station, the
' row is copied into this core's scratch row of Mdata. Service flags, outfitting, shipyard,
' economies, faction, player ships, rarity and prohibited goods are then parsed into fixed
' columns, and the row is written back. PP_Station_BlockReady(24) marks the block busy while it
' runs, shared counters are updated with Interlocked, and AbortUpdate can end the slice early.
Partial Module MD_Parallel
    '#################################################################################################################################################################################################################################

    Public Sub C32_Relay_Station_Block24()

        ' Parallel Processing Core 24 of 32

        ' every processor core will process data from the variable containing all stations per run

        ' RefreshTimer = entire cycle
        ' PPS_UpdateFreq = time after which the individual core will run again. Therefore it has to be shorter as the cycle or the cores will have to idle

        ' Reset the status of that core - when run by the timer, each core should finish at the same time
        Dim PPCore As Int32 = 24

        ' Cleared first so a waiting caller sees this block as busy until the flag is set again at
        ' the end, which also happens when AbortUpdate ends the loop early.
        PP_Station_BlockReady(PPCore) = False

        Dim t_start As DateTime, t_end As DateTime, t_elapsed As TimeSpan

        Dim divPos1 As Int32, divPos2 As Int32
        Dim Markets As String, Splitter() As String

        Dim Ubnd As Int32

        Dim c As Int32
        ' The last used core runs to AzArr so the rows left over after dividing by BR are still
        ' processed; any other core stops at BR * 24.
        If UsedCPUCores = PPCore Then
            Ubnd = AzArr
        Else
            Ubnd = BR * PPCore
        End If

        Dim Lbnd As Int32
        ' Rows are 1-based: with BR = 100 this core handles rows 2301 to 2400 while core 23 ends
        ' at 2300, so slices do not overlap and each row is written by one core only.
        Lbnd = (BR * (PPCore - 1)) + 1
        For i = Lbnd To Ubnd
            t_start = Now

            ' StationStr is zero-based, hence i - 1 for table row i.
            Markets = StationStr(i - 1)
            If IsNothing(Markets) = False Then

                ' NoUpdate is kept per core and reset for every station before the stamp check.
                NoUpdate(PPCore) = False

                Dim EDUpdate As Int32 = Ar_RelayRegMarkets(i, 34)
                Dim EDDATA As Int32 = 0
                EDDATA = GetSystem("updated_at", EDDATA, Markets, "")

                ' The station is skipped when its stored stamp is at least the stamp in the text
                ' and RenewData is off; otherwise the newer stamp is saved into column 34 before
                ' parsing.
                If (EDUpdate >= EDDATA) And RenewData = False Then
                    NoUpdate(PPCore) = True
                Else
                    Ar_RelayRegMarkets(i, 34) = EDDATA
                End If

                If NoUpdate(PPCore) = False Then

                    ' Copying the row into this core's own Mdata row means columns not rewritten
                    ' below keep their current values, and no other core touches this scratch row.
                    For ii = 1 To UBound(Ar_RelayRegMarkets, 2)
                        Mdata(PPCore, ii) = Ar_RelayRegMarkets(i, ii)
                    Next ii

                    ' DoUpdate is shared by all cores and is only ever set to True here.
                    DoUpdate = True

                    Dim EDGovern As String = ""
                    EDGovern = GetSystem("government""", EDGovern, Markets, "")
                    Mdata(PPCore, 28) = EDGovern

                    Dim EDAlleg As Int32 = 0
                    EDAlleg = GetSystem("allegiance", EDAlleg, Markets, "")
                    Mdata(PPCore, 6) = EDAlleg

                    ' If no station type available -> look at system data
                    If Mdata(PPCore, 12) = 0 Then
                        Dim EDType As Int32 = 0
                        EDType = GetSystem("type", EDType, Markets, "")
                        Mdata(PPCore, 12) = EDType
                    End If

                    Dim BlackM As Boolean = False
                    ' New station data structure no '!
                    BlackM = Replace(GetSystem("has_blackmarket", BlackM, Markets, ""), ControlChars.Quote, "")

                    ' The text value has its quotes stripped and is converted to Boolean on
                    ' assignment; every service flag below follows this pattern, stored as 1 or 0
                    ' in its own column (black market 18, refuel 13, repair 14, rearm 15, material
                    ' trader 36, technology broker 35, interstellar factors 31).
                    If BlackM = True Then
                        Mdata(PPCore, 18) = 1
                    Else
                        Mdata(PPCore, 18) = 0
                    End If

                    Dim EDRefuel As Boolean = False
                    EDRefuel = Replace(GetSystem("has_refuel", EDRefuel, Markets, ""), ControlChars.Quote, "")

                    If EDRefuel = True Then
                        Mdata(PPCore, 13) = 1
                    Else
                        Mdata(PPCore, 13) = 0
                    End If

                    Dim EDRearm As Boolean = False
                    EDRearm = Replace(GetSystem("has_rearm", EDRearm, Markets, ""), ControlChars.Quote, "")

                    If EDRearm = True Then
                        Mdata(PPCore, 15) = 1
                    Else
                        Mdata(PPCore, 15) = 0
                    End If

                    Dim EDRepair As Boolean = False
                    EDRepair = Replace(GetSystem("has_repair", EDRepair, Markets, ""), ControlChars.Quote, "")

                    If EDRepair = True Then
                        Mdata(PPCore, 14) = 1
                    Else
                        Mdata(PPCore, 14) = 0
                    End If

                    Dim EDMltr As Boolean = False
                    EDMltr = Replace(GetSystem("has_material_trader", EDMltr, Markets, ""), ControlChars.Quote, "")

                    If EDMltr = True Then
                        Mdata(PPCore, 36) = 1
                    Else
                        Mdata(PPCore, 36) = 0
                    End If

                    Dim EDTchbrk As Boolean = False
                    EDTchbrk = Replace(GetSystem("has_technology_broker", EDTchbrk, Markets, ""), ControlChars.Quote, "")

                    If EDTchbrk = True Then
                        Mdata(PPCore, 35) = 1
                    Else
                        Mdata(PPCore, 35) = 0
                    End If

                    ' Holds the information if the station offers the UC

                    Dim EDUC As Boolean = False
                    EDUC = Replace(GetSystem("has_interstellar_factors", EDUC, Markets, ""), ControlChars.Quote, "")

                    If EDUC = True Then
                        Mdata(PPCore, 31) = 1
                    Else
                        Mdata(PPCore, 31) = 0
                    End If

                    Dim EDOutfit As Boolean = False

                    Dim Seller As String = "selling_modules"
                    EDOutfit = Replace(GetSystem("has_outfitting", EDOutfit, Markets, ""), ControlChars.Quote, "")

                    If EDOutfit = True Then
                        Mdata(PPCore, 16) = 1
                        ' divPos1 skips the key plus three characters to land inside the bracket;
                        ' for "selling_modules":[5,7] the Mid returns 5,7, while an empty [] gives
                        ' "" so column 16 falls back to 0 although outfitting is flagged.
                        divPos1 = InStr(Markets, Seller) + Len(Seller) + 3
                        divPos2 = InStr(Mid(Markets, divPos1), "]") + divPos1
                        Dim Mstr As String = Mid(Markets, divPos1, divPos2 - divPos1 - 1)
                        If Mstr = "" Then
                            Mdata(PPCore, 16) = 0
                            Mdata(PPCore, 39) = ""
                        Else
                            Mdata(PPCore, 16) = 1
                            Mdata(PPCore, 39) = Mstr
                        End If
                    Else
                        Mdata(PPCore, 16) = 0
                        Mdata(PPCore, 39) = ""
                    End If


                    Dim EDShipyard As Boolean = False
                    Dim Ship As String = "selling_ships"
                    Dim ShipData As Long = 0
                    EDShipyard = Replace(GetSystem("has_shipyard", EDShipyard, Markets, ""), ControlChars.Quote, "")

                    If EDShipyard = True Then
                        Mdata(PPCore, 17) = 1
                        ' Column 21 takes the shipyard value as a Long and is set to 0 when there
                        ' is no shipyard.
                        ShipData = GetSystem(Ship, ShipData, Markets, "")

                        ' retain known strings
                        Mdata(PPCore, 21) = ShipData
                    Else
                        Mdata(PPCore, 17) = 0
                        Mdata(PPCore, 21) = 0
                    End If

                    Dim Econ As String = "economies"
                    Dim Eco1 As String, Eco2 As String
                    ' Same bracket scan as the modules list, but quotes are removed and only the
                    ' first two comma-separated entries are kept; ["4","7","9"] gives 4 and 7, one
                    ' entry gives that entry and 0, an empty list gives 0 and 0.
                    divPos1 = InStr(Markets, Econ) + Len(Econ) + 3
                    divPos2 = InStr(Mid(Markets, divPos1), "]") - 1 + divPos1
                    Dim MStr2 As String = Replace(Mid(Markets, divPos1, divPos2 - divPos1), ControlChars.Quote, "")

                    If IsNothing(MStr2) = False Then
                        Splitter = MStr2.Split(","c)
                        If Splitter(0) = "" Then
                            Eco1 = "0"
                            Eco2 = "0"
                        Else
                            Eco1 = Splitter(0)
                            If Splitter.Length > 1 Then Eco2 = Splitter(1) Else Eco2 = "0"
                        End If
                    Else
                        Eco1 = "0"
                        Eco2 = "0"
                    End If

                    ' CInt turns the two economy entries into integers for columns 7 and 8.
                    Mdata(PPCore, 7) = CInt(Eco1)
                    Mdata(PPCore, 8) = CInt(Eco2)

                    Dim Fstr As String = "controllingFaction"
                    Dim fstr_str As String = ""
                    Dim st_str As String = "states"
                    Dim state As String = ""

                    ' retrieve allegiance of controlling power
                    fstr_str = GetSystem(Fstr, fstr_str, Markets, "")

                    ' The faction text goes to column 26 and the upper-cased states to column 27;
                    ' both are cleared when no faction is found, so an older state is not kept.
                    If fstr_str <> "" Then
                        Mdata(PPCore, 26) = fstr_str

                        state = UCase(GetSystem(st_str, state, Markets, ""))

                        Mdata(PPCore, 27) = state
                    Else
                        Mdata(PPCore, 26) = ""
                        Mdata(PPCore, 27) = ""
                    End If

                    ' Find LOD Players -> look up if player is in this system, OR=suresult
                    Dim PShip As Object = 0
                    Dim y As Int32
                    ' PShip starts at 0, so a station with no matching ship stores 0 in column 19;
                    ' a ship matches when its columns 4 and 5 equal this row's columns 4 and 2.
                    For y = 1 To AzPlayerShips
                        If Ar_PlayerShips(y, 4) = Ar_RelayRegMarkets(i, 4) And Ar_PlayerShips(y, 5) = Ar_RelayRegMarkets(i, 2) Then
                            ' Each ship sets 2 raised to the value in its column 2. For example,
                            ' values 1 and 3 give 2 + 8 = 10.
                            PShip = PShip Or CLng(2 ^ CDbl(Ar_PlayerShips(y, 2)))
                        End If
                    Next
                    Mdata(PPCore, 19) = PShip

                    ' Resolve the rarities found in this station
                    Dim rs As Int64
                    ' Only the first rare whose column 8 equals the row's column 38 is used; if
                    ' none matches, column 20 keeps the value copied from the row.
                    For rs = 1 To AzRares
                        If Ar_DBRares(rs, 8) = Ar_RelayRegMarkets(i, 38) Then
                            Mdata(PPCore, 20) = Ar_DBRares(rs, 1)
                            Exit For
                        End If
                    Next

                    ' Prohibited commodities list
                    Dim ProhibitCom As String = "prohibitedCommodities"
                    Dim ProhibitStr As String = ""
                    divPos1 = InStr(Markets, ProhibitCom) + Len(ProhibitCom) + 3
                    divPos2 = InStr(Mid(Markets, divPos1), "]") - 1 + divPos1

                    ' divPos2 exceeds divPos1 only when there is text before the closing bracket,
                    ' so an empty list stores "" in column 37.
                    If divPos2 > divPos1 Then
                        MStr2 = Replace(Mid(Markets, divPos1, divPos2 - divPos1), ControlChars.Quote, "")
                        Mdata(PPCore, 37) = MStr2
                    Else
                        Mdata(PPCore, 37) = ProhibitStr
                    End If

                    ' EDUpdate time -> all EDDATA is stamped with the same time
                    Mdata(PPCore, 34) = Ar_RelayRegMarkets(i, 34)

                    ' Writes the whole scratch row back to the shared table; since slices do not
                    ' overlap, no other core writes this row.
                    For c = 1 To UBound(Ar_RelayRegMarkets, 2)
                        Ar_RelayRegMarkets(i, c) = Mdata(PPCore, c)
                    Next c
                End If
            End If

            ' Checked after every station, processed or skipped; on abort the loop exits before
            ' this station's time is counted.
            If AbortUpdate = True Then
                Exit For
            End If

            t_end = Now
            t_elapsed = t_end.Subtract(t_start)
            ' Interlocked is used because every core adds to the same ProcTicks and AzProcessed;
            ' skipped stations are timed and counted as well.
            Threading.Interlocked.Add(ProcTicks, t_elapsed.Ticks)
            Threading.Interlocked.Increment(AzProcessed)

        Next

        PP_Station_BlockReady(PPCore) = True
    End Sub

    '############################################################################################################################################################################################################################
End Module
