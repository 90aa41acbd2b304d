' Refreshes the eighth block of relay market rows from per-station text records, one station at a
' time, so that several such blocks can run side by side on separate threads. Each station string
' is paired with the row of Ar_RelayRegMarkets at the same one-based index, and it is skipped
' unless its updated_at is newer than the stored one or RenewData forces a refresh. A changed row
' is copied into this block's own row of Mdata, its service flags, economies, faction, outfitting
' and prohibited lists are parsed from the text, and the whole row is written back. Shared
' progress counters are updated atomically, and PP_Station_BlockReady marks the block as finished.
Imports System.Data.SQLite
Imports Newtonsoft.Json
Partial Module MD_Parallel


#Region "Settings"


#Region "Start_ProcessStation_Relay"


#Region "Start_ProcessStation_Relay_Thread8"
    Sub C32_Relay_Station_Block8()

        ' The block number picks this block's slice of stations, its scratch row in Mdata, its
        ' NoUpdate slot and its ready flag.
        Dim c As Integer = 8
        ' The flag stays False for the whole loop, so anything waiting on it sees this block as
        ' busy until the last line.
        PP_Station_BlockReady(c) = False

        Dim starttime As DateTime
        Dim endtime As DateTime
        Dim elapsedspan As TimeSpan
        Dim RangeEnd As Integer
        ' When this is the last block in use, it runs to AzArr and takes every row left over after
        ' the earlier full blocks of size BR; otherwise it ends at BR times the block number.
        If UsedCPUCores = c Then
            RangeEnd = EXT_NorriVan.AzArr
        Else
            RangeEnd = EXT_NorriVan.BR * c
        End If

        ' With BR = 100 this block covers rows 701 to 800, while StationStr is zero-based and is
        ' read at indexes 700 to 799.
        For d = EXT_NorriVan.BR * (c - 1) + 1 To RangeEnd
            starttime = Now
            Dim sStation As String = StationStr(d - 1)

            If Not IsNothing(sStation) Then

                EXT_NorriVan.NoUpdate(c) = False
                ' Column 34 holds the updated_at value from the last refresh of this row, and it
                ' is compared with the value now in the station text.
                Dim ExistingUpdateAt As Integer = CInt(EXT_NorriVan.Ar_RelayRegMarkets(d, 34))
                Dim NewUpdateAt As Integer = 0
                NewUpdateAt = GetSystem("updated_at", NewUpdateAt, sStation, "")
                ' An equal or older timestamp leaves the row untouched unless RenewData is set;
                ' the new timestamp is stored before the copy into Mdata, so the copy already
                ' carries it.
                If ExistingUpdateAt >= NewUpdateAt And Not EXT_NorriVan.RenewData Then
                    EXT_NorriVan.NoUpdate(c) = True
                Else
                    EXT_NorriVan.Ar_RelayRegMarkets(d, 34) = NewUpdateAt
                End If

                If EXT_NorriVan.NoUpdate(c) = False Then

                    ' Loading the whole row first keeps every column that the parsing below does
                    ' not set, such as a station type that is already known.
                    For e = 1 To UBound(EXT_NorriVan.Ar_RelayRegMarkets, 2)
                        EXT_NorriVan.Mdata(c, e) = EXT_NorriVan.Ar_RelayRegMarkets(d, e)
                    Next

                    EXT_NorriVan.DoUpdate = True

                    Dim SysGovernment As String = ""
                    SysGovernment = GetSystem("government""", SysGovernment, sStation, "")
                    EXT_NorriVan.Mdata(c, 28) = SysGovernment
                    Dim SysAllegiance As Integer = 0
                    SysAllegiance = GetSystem("allegiance", SysAllegiance, sStation, "")
                    EXT_NorriVan.Mdata(c, 6) = SysAllegiance
                    ' The station type is read from the text only while column 12 is still zero,
                    ' so a known type is never overwritten.
                    If EXT_NorriVan.Mdata(c, 12) = 0 Then
                        Dim SysStationTypeID As Integer = 0
                        SysStationTypeID = GetSystem("type", SysStationTypeID, sStation, "")
                        EXT_NorriVan.Mdata(c, 12) = SysStationTypeID
                    End If
                    Dim SysBlackMarket As Boolean = False
                    ' Double quotes are stripped so a quoted true or false converts; text that is
                    ' neither boolean text nor a number makes CBool raise InvalidCastException.
                    SysBlackMarket = CBool(Replace(GetSystem("has_blackmarket", SysBlackMarket, sStation, ""), """", ""))
                    If SysBlackMarket = True Then
                        EXT_NorriVan.Mdata(c, 18) = 1
                    Else
                        EXT_NorriVan.Mdata(c, 18) = 0
                    End If
                    Dim SysIsRefuel As Boolean = False
                    SysIsRefuel = CBool(Replace(GetSystem("has_refuel", SysIsRefuel, sStation, ""), """", ""))
                    If SysIsRefuel = True Then
                        EXT_NorriVan.Mdata(c, 13) = 1
                    Else
                        EXT_NorriVan.Mdata(c, 13) = 0
                    End If
                    Dim SysIsRearm As Boolean = False
                    SysIsRearm = CBool(Replace(GetSystem("has_rearm", SysIsRearm, sStation, ""), """", ""))
                    If SysIsRearm = True Then
                        EXT_NorriVan.Mdata(c, 15) = 1
                    Else
                        EXT_NorriVan.Mdata(c, 15) = 0
                    End If
                    Dim SysIsRepair As Boolean = False
                    SysIsRepair = CBool(Replace(GetSystem("has_repair", SysIsRepair, sStation, ""), """", ""))
                    If SysIsRepair = True Then
                        EXT_NorriVan.Mdata(c, 14) = 1
                    Else
                        EXT_NorriVan.Mdata(c, 14) = 0
                    End If
                    Dim SysIsMaterialTrader As Boolean = False
                    SysIsMaterialTrader = CBool(Replace(GetSystem("has_material_trader", SysIsMaterialTrader, sStation, ""), """", ""))
                    If SysIsMaterialTrader = True Then
                        EXT_NorriVan.Mdata(c, 36) = 1
                    Else
                        EXT_NorriVan.Mdata(c, 36) = 0
                    End If
                    Dim SysIsTechBroker As Boolean = False
                    SysIsTechBroker = CBool(Replace(GetSystem("has_technology_broker", SysIsTechBroker, sStation, ""), """", ""))
                    If SysIsTechBroker = True Then
                        EXT_NorriVan.Mdata(c, 35) = 1
                    Else
                        EXT_NorriVan.Mdata(c, 35) = 0
                    End If
                    Dim SysIsInterstellarFactors As Boolean = False
                    SysIsInterstellarFactors = CBool(Replace(GetSystem("has_interstellar_factors",
                                                                       SysIsInterstellarFactors, sStation, ""), """", ""))
                    If SysIsInterstellarFactors = True Then
                        EXT_NorriVan.Mdata(c, 31) = 1
                    Else
                        EXT_NorriVan.Mdata(c, 31) = 0
                    End If
                    Dim SysIsOutfitting As Boolean = False
                    Dim SysName = "selling_modules"
                    SysIsOutfitting = CBool(Replace(GetSystem("has_outfitting", SysIsOutfitting, sStation, ""), """", ""))
                    If SysIsOutfitting = True Then
                        EXT_NorriVan.Mdata(c, 16) = 1
                        ' The start skips the key, its closing quote, the colon and the opening
                        ' bracket; for "selling_modules":[1,2], this finds the first character
                        ' after the bracket.
                        Dim ObjNameStart As Integer = InStr(sStation, SysName) + Len(SysName) + 3
                        Dim ObjNameEnd As Integer = InStr(Mid(sStation, ObjNameStart), "]") + ObjNameStart
                        ' In that example the bracket is found four characters in, so the length
                        ' is 4 - 1 = 3 and the text is 1,2; an empty list gives length 0.
                        Dim ObjNameStr As String = Mid(sStation, ObjNameStart, ObjNameEnd - ObjNameStart - 1)
                        ' A station that reports outfitting but lists no modules is stored as
                        ' having no outfitting.
                        If ObjNameStr = "" Then
                            EXT_NorriVan.Mdata(c, 16) = 0
                            EXT_NorriVan.Mdata(c, 39) = ""
                        Else
                            EXT_NorriVan.Mdata(c, 16) = 1
                            EXT_NorriVan.Mdata(c, 39) = ObjNameStr
                        End If
                    Else
                        EXT_NorriVan.Mdata(c, 16) = 0
                        EXT_NorriVan.Mdata(c, 39) = ""
                    End If
                    Dim SysIsShipyard As Boolean = False
                    Dim ShSysName = "selling_ships"
                    Dim SysEDSMShipSalesOnly As Long = 0
                    SysIsShipyard = CBool(Replace(GetSystem("has_shipyard", SysIsShipyard, sStation, ""), """", ""))
                    If SysIsShipyard = True Then
                        EXT_NorriVan.Mdata(c, 17) = 1
                        'Detect EDSM Ship Sales Only stations
                        SysEDSMShipSalesOnly = GetSystem(ShSysName, SysEDSMShipSalesOnly, sStation, "")
                        EXT_NorriVan.Mdata(c, 21) = SysEDSMShipSalesOnly
                    Else
                        EXT_NorriVan.Mdata(c, 17) = 0
                        EXT_NorriVan.Mdata(c, 21) = 0
                    End If

                    Dim SysName2 = "economies"
                    ' This uses the same bracket scan as the module list, but the minus one is in
                    ' the end position, so the length is end minus start.
                    Dim ObjAzStart As Integer = InStr(sStation, SysName2) + Len(SysName2) + 3
                    Dim ObjAzEnd As Integer = InStr(Mid(sStation, ObjAzStart), "]") - 1 + ObjAzStart
                    Dim ObjAzStr As String
                    ObjAzStr = Replace(Mid(sStation, ObjAzStart, ObjAzEnd - ObjAzStart), """", "")
                    Dim SysEconomy As String
                    Dim SysSecEconomy As String
                    If Not IsNothing(ObjAzStr) Then
                        ' For ["4","10"] the quotes are removed to give 4,10, so column 7 gets 4
                        ' and column 8 gets 10; an empty list gives 0 for both, and a single entry
                        ' leaves the secondary economy at 0.
                        Dim EconomiesArray As String() = ObjAzStr.Split(New Char() {","c})
                        If EconomiesArray(0) = "" Then
                            SysEconomy = "0"
                            SysSecEconomy = "0"
                        Else
                            SysEconomy = EconomiesArray(0)
                            If EconomiesArray.Length > 1 Then SysSecEconomy = EconomiesArray(1) Else SysSecEconomy = "0"
                        End If
                    Else
                        SysEconomy = "0"
                        SysSecEconomy = "0"
                    End If
                    ' CInt raises an exception if an economy entry is not numeric text.
                    EXT_NorriVan.Mdata(c, 7) = CInt(SysEconomy)
                    EXT_NorriVan.Mdata(c, 8) = CInt(SysSecEconomy)

                    Dim SysControllingFaction As String = ""
                    Dim SysControllingFactionStateStr As String = "states"
                    Dim SysControllingFactionState As String = ""
                    SysControllingFaction = GetSystem("controllingFaction", SysControllingFaction, sStation, "")
                    If SysControllingFaction <> "" Then
                        EXT_NorriVan.Mdata(c, 26) = SysControllingFaction
                        ' The faction state is read and upper-cased only when a controlling
                        ' faction is present; otherwise both columns are cleared.
                        SysControllingFactionState = UCase(GetSystem(SysControllingFactionStateStr, SysControllingFactionState, sStation, ""))
                        EXT_NorriVan.Mdata(c, 27) = SysControllingFactionState
                    Else
                        EXT_NorriVan.Mdata(c, 26) = ""
                        EXT_NorriVan.Mdata(c, 27) = ""
                    End If

                    Dim SysPlayerOwnedShipyard As Object = 0
                    ' A ship counts for this station when its column 4 matches the row's column 4
                    ' and its column 5 matches the row's column 2.
                    For PPO = 1 To AzPlayerShips
                        If (Ar_PlayerShips(PPO, 4) = EXT_NorriVan.Ar_RelayRegMarkets(d, 4)) And
                       (Ar_PlayerShips(PPO, 5) = EXT_NorriVan.Ar_RelayRegMarkets(d, 2)) Then
                            ' Each matching ship sets the bit for its type in column 2, so ships
                            ' of types 0 and 3 give 1 Or 8 = 9; ships of the same type set the
                            ' same bit only once.
                            SysPlayerOwnedShipyard = SysPlayerOwnedShipyard Or CLng(2 ^ Ar_PlayerShips(PPO, 2))
                        End If
                    Next
                    EXT_NorriVan.Mdata(c, 19) = SysPlayerOwnedShipyard

                    ' Only the first rare whose column 8 equals the row's column 38 is used; with
                    ' no match, column 20 keeps the value copied from the row.
                    For SysRareID = 1 To AzRares
                        If Ar_DBRares(SysRareID, 8) = EXT_NorriVan.Ar_RelayRegMarkets(d, 38) Then
                            EXT_NorriVan.Mdata(c, 20) = Ar_DBRares(SysRareID, 1)
                            Exit For
                        End If
                    Next

                    Dim SysProhibited As String = "prohibitedCommodities"
                    Dim SysProhibitedStr As String = ""
                    ' This repeats the bracket scan for the prohibited list, and it reuses
                    ' ObjAzStr for the text.
                    Dim ObjProhStart As Integer = InStr(sStation, SysProhibited) + Len(SysProhibited) + 3
                    Dim ObjProhEnd As Integer = InStr(Mid(sStation, ObjProhStart), "]") - 1 + ObjProhStart
                    ' An empty list leaves no characters between the brackets, so column 37 is set
                    ' to an empty string.
                    If ObjProhEnd > ObjProhStart Then
                        ObjAzStr = Replace(Mid(sStation, ObjProhStart, ObjProhEnd - ObjProhStart), """", "")
                        EXT_NorriVan.Mdata(c, 37) = ObjAzStr
                    Else
                        EXT_NorriVan.Mdata(c, 37) = SysProhibitedStr
                    End If

                    EXT_NorriVan.Mdata(c, 34) = EXT_NorriVan.Ar_RelayRegMarkets(d, 34)

                    ' Writing back the whole row makes the stored row match Mdata exactly, and
                    ' rows outside this block's range are never touched.
                    For f = 1 To UBound(EXT_NorriVan.Ar_RelayRegMarkets, 2)
                        EXT_NorriVan.Ar_RelayRegMarkets(d, f) = EXT_NorriVan.Mdata(c, f)
                    Next

                End If

            End If

            ' An abort stops the loop before the station's time and count are recorded, and the
            ' ready flag below is still set.
            If AbortUpdate Then
                Exit For
            End If

            endtime = Now
            elapsedspan = endtime.Subtract(starttime)
            ' Interlocked is needed because every block thread adds to the same ProcTicks and
            ' AzProcessed; the count also includes stations that were skipped or empty.
            Threading.Interlocked.Add(EXT_NorriVan.ProcTicks, elapsedspan.Ticks)
            Threading.Interlocked.Increment(AzProcessed)

        Next
        ' This is set on normal completion and after an abort alike, so it only tells a caller
        ' that this block has stopped.
        PP_Station_BlockReady(c) = True

   End Sub
#End Region

#End Region

#End Region

End Module
