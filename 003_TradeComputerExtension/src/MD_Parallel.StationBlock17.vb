' Refreshes block 17's share of the station rows in Ar_DBRegMarkets from the raw station text in
' StationStr, running alongside the other numbered blocks. A station is reworked only if its
' source timestamp is newer than the stored one, or for every station when RenewData is set. Its
' row is then copied into this block's scratch row of MData, filled from the text through
' GetSystem and by hand-parsing bracketed lists, and copied back. PP_Station_BlockReady, NoUpdate,
' DoUpdate and AbortUpdate are shared with the other blocks, and the shared counters ProcTicks and
' AzProcessed are changed only through Interlocked calls.
Partial Module MD_Parallel

    ' parallel threads

    Public Sub C32_Station_Block17()

        ' Picks both this block's slice of station indices and its own entries in the per-block
        ' arrays PP_Station_BlockReady, NoUpdate and MData.
        Dim BlockNo As Integer = 17
        Dim FromTime As DateTime
        Dim ToTime As DateTime
        Dim DiffTime As TimeSpan
        Dim ArBound As Integer
        Dim FromT As Integer
        Dim ToT As Integer
        Dim DefField As String
        Dim Economy() As String
        Dim Available As Object
        Dim StrField As String
        Dim StrField2 As String
        Dim CheckFor As String
        Dim updated_at As Integer
        Dim government As String
        Dim allegiance As Integer
        Dim typeOutposts As Integer
        Dim has_blackmarket As Boolean
        Dim hasRefuel As Boolean
        Dim hasRearm As Boolean
        Dim has_repair As Boolean
        Dim hasMaterialTrader As Boolean
        Dim hasTechBroker As Boolean
        Dim hasIPServices As Boolean
        Dim hasOutfitting As Boolean
        Dim Hassy As Boolean
        Dim selling_ships As Long
        Dim prim_economy As String
        Dim sec_economy As String
        Dim controllingFaction As String

        ' Cleared on entry and set again only after the loop, so it reads True only once this
        ' block has finished its slice or stopped on AbortUpdate.
        PP_Station_BlockReady(BlockNo) = False

        ' The block whose number equals the core count takes every remaining row up to AzArr, so
        ' the rows left over by the division into blocks are still covered; any other block ends
        ' at BR times its number.
        If UsedCPUCores = BlockNo Then
            ArBound = AzArr
        Else
            ArBound = (BR * BlockNo)
        End If

        ' With BR = 100 this block covers indices 1601 to 1700. The blocks' ranges do not overlap,
        ' so no two blocks write the same row of Ar_DBRegMarkets.
        For i = (BR * (BlockNo - 1) + 1) To ArBound

            FromTime = Now
            ' StationStr is indexed from 0 while the row index i starts at 1, hence i - 1.
            Dim SystemStr As String = StationStr(i - 1)
            If IsNothing(SystemStr) = False Then
                NoUpdate(BlockNo) = False
                Dim DBLastMarketUpdate As Integer = CInt(Ar_DBRegMarkets(i, 34))
                StrField = "updated_at"
                updated_at = 0
                updated_at = CInt(GetSystem(StrField, updated_at, SystemStr))
                ' A stored timestamp equal to or later than the source one means nothing changed,
                ' unless RenewData forces a full refresh.
                If DBLastMarketUpdate >= updated_at And RenewData = False Then
                    ' No updates!
                    NoUpdate(BlockNo) = True
                Else
                    ' The new timestamp is written into the row before the row is copied into
                    ' MData, so it travels through the scratch row and is written back at the end.
                    Ar_DBRegMarkets(i, 34) = updated_at
                End If
                If NoUpdate(BlockNo) = False Then

                    ' Preset Data with already known infos
                    For w = 1 To UBound(Ar_DBRegMarkets, 2)
                        ' The scratch row starts as a copy of the stored row, so any column not
                        ' refreshed below keeps its old value when the row is copied back.
                        MData(BlockNo, w) = Ar_DBRegMarkets(i, w)
                    Next

                    ' Any block that refreshes at least one station sets this shared flag, and
                    ' nothing here clears it.
                    DoUpdate = True

                    ' get government
                    StrField = "government"""
                    government = ""
                    government = GetSystem(StrField, government, SystemStr)
                    MData(BlockNo, 28) = government

                    ' get allegiance
                    StrField = "allegiance"
                    allegiance = 0
                    allegiance = CInt(GetSystem(StrField, allegiance, SystemStr))
                    MData(BlockNo, 6) = allegiance

                    ' retype for Outposts
                    If MData(BlockNo, 12) = 0 Then
                        ' The type is read from the text only when column 12 is still 0, so a type
                        ' already stored is never overwritten.
                        StrField = "type"
                        typeOutposts = 0
                        typeOutposts = CInt(GetSystem(StrField, typeOutposts, SystemStr))
                        MData(BlockNo, 12) = typeOutposts
                    End If

                    ' get has_blackmarket
                    StrField = "has_blackmarket"
                    has_blackmarket = False
                    ' Double quotes are stripped before CBool, so a quoted value such as "true"
                    ' converts the same as a bare one. The flag is stored as 1 or 0 rather than as
                    ' a Boolean.
                    has_blackmarket = CBool(Replace(GetSystem(StrField, has_blackmarket, SystemStr), Chr(34), ""))

                    If has_blackmarket = True Then
                        MData(BlockNo, 18) = 1
                    Else
                        MData(BlockNo, 18) = 0
                    End If

                    ' get hasRefuel
                    StrField = "has_refuel"
                    hasRefuel = False
                    hasRefuel = CBool(Replace(GetSystem(StrField, hasRefuel, SystemStr), Chr(34), ""))
                    If hasRefuel = True Then
                        MData(BlockNo, 13) = 1
                    Else
                        MData(BlockNo, 13) = 0
                    End If

                    ' get hasRearm
                    StrField = "has_rearm"
                    hasRearm = False
                    hasRearm = CBool(Replace(GetSystem(StrField, hasRearm, SystemStr), Chr(34), ""))
                    If hasRearm = True Then
                        MData(BlockNo, 15) = 1
                    Else
                        MData(BlockNo, 15) = 0
                    End If

                    ' get has_repair
                    StrField = "has_repair"
                    has_repair = False
                    has_repair = CBool(Replace(GetSystem(StrField, has_repair, SystemStr), Chr(34), ""))
                    If has_repair = True Then
                        MData(BlockNo, 14) = 1
                    Else
                        MData(BlockNo, 14) = 0
                    End If

                    ' get hasMaterialTrader
                    StrField = "has_material_trader"
                    hasMaterialTrader = False
                    hasMaterialTrader = CBool(Replace(GetSystem(StrField, hasMaterialTrader, SystemStr), Chr(34), ""))
                    If hasMaterialTrader = True Then
                        MData(BlockNo, 36) = 1
                    Else
                        MData(BlockNo, 36) = 0
                    End If

                    ' get hasTechBroker
                    StrField = "has_technology_broker"
                    hasTechBroker = False
                    hasTechBroker = CBool(Replace(GetSystem(StrField, hasTechBroker, SystemStr), Chr(34), ""))
                    If hasTechBroker = True Then
                        MData(BlockNo, 35) = 1
                    Else
                        MData(BlockNo, 35) = 0
                    End If

                    ' get hasIPServices
                    StrField = "has_interstellar_factors"
                    hasIPServices = False
                    hasIPServices = CBool(Replace(GetSystem(StrField, hasIPServices, SystemStr), Chr(34), ""))
                    If hasIPServices = True Then
                        MData(BlockNo, 31) = 1
                    Else
                        MData(BlockNo, 31) = 0
                    End If

                    ' get hasOutfitting
                    StrField = "has_outfitting"
                    hasOutfitting = False
                    ' The module list is read straight from the text instead of through GetSystem,
                    ' and only when has_outfitting is true.
                    CheckFor = "selling_modules"
                    hasOutfitting = CBool(Replace(GetSystem(StrField, hasOutfitting, SystemStr), Chr(34), ""))
                    If hasOutfitting = True Then
                        MData(BlockNo, 16) = 1
                        ' Adding the key length plus 3 steps past the key's closing quote, the
                        ' colon and the opening bracket. In "selling_modules":[12,34], FromT lands
                        ' on the 1.
                        FromT = InStr(SystemStr, CheckFor) + Len(CheckFor) + 3
                        ' If the first "]" is the k-th character from FromT, ToT is FromT + k. In
                        ' the example k = 6, so the slice length ToT - FromT - 1 is 5, giving
                        ' "12,34".
                        ToT = InStr(Mid(SystemStr, FromT), "]") + FromT
                        DefField = Mid(SystemStr, FromT, ToT - FromT - 1)
                        ' An empty list "[]" gives k = 1 and a zero-length slice, so the station
                        ' is recorded without outfitting even though the flag said true.
                        If DefField = "" Then
                            MData(BlockNo, 16) = 0
                            MData(BlockNo, 39) = ""
                        Else
                            MData(BlockNo, 16) = 1
                            MData(BlockNo, 39) = DefField
                        End If
                    Else
                        MData(BlockNo, 16) = 0
                        MData(BlockNo, 39) = ""
                    End If


                    ' get has_shipyard
                    StrField = "has_shipyard"
                    Hassy = False
                    ' Ship sales are read through GetSystem as a single Long, unlike the module
                    ' list, and only when has_shipyard is true.
                    CheckFor = "selling_ships"
                    selling_ships = 0
                    Hassy = CBool(Replace(GetSystem(StrField, Hassy, SystemStr), Chr(34), ""))
                    If Hassy = True Then
                        MData(BlockNo, 17) = 1
                        selling_ships = CLng(GetSystem(CheckFor, selling_ships, SystemStr))
                        MData(BlockNo, 21) = selling_ships
                    Else
                        MData(BlockNo, 17) = 0
                        MData(BlockNo, 21) = 0
                    End If

                    ' get Economy (Wert integer, values)
                    CheckFor = "economies"

                    ' Uses the same bracket arithmetic as the module list, except that ToT already
                    ' points at the last character inside the list. ["4","7"] with quotes removed
                    ' becomes "4,7".
                    FromT = InStr(SystemStr, CheckFor) + Len(CheckFor) + 3
                    ToT = (InStr(Mid(SystemStr, FromT), "]") - 1) + FromT
                    DefField = Replace(Mid(SystemStr, FromT, ToT - FromT), Chr(34), "")
                    If IsNothing(DefField) = False Then
                        Economy = DefField.Split(CChar(","))
                        ' An empty list gives 0 for both economies. "4,7" gives 4 and 7, and a
                        ' single "4" gives 4 and 0. Both values must be numeric, because they pass
                        ' through CInt below.
                        If Economy(0) = "" Then
                            prim_economy = "0"
                            sec_economy = "0"
                        Else
                            prim_economy = Economy(0)
                            If Economy.Length > 1 Then sec_economy = Economy(1) Else sec_economy = "0"
                        End If
                    Else
                        prim_economy = "0"
                        sec_economy = "0"
                    End If
                    MData(BlockNo, 7) = CInt(prim_economy)
                    MData(BlockNo, 8) = CInt(sec_economy)

                    ' get Controlling Faction
                    StrField = "controllingFaction"
                    controllingFaction = ""
                    CheckFor = "states"
                    StrField2 = ""
                    controllingFaction = GetSystem(StrField, controllingFaction, SystemStr)
                    ' The states text is fetched and upper-cased only when a controlling faction
                    ' is present; otherwise both faction columns are cleared.
                    If controllingFaction <> "" Then
                        MData(BlockNo, 26) = controllingFaction
                        StrField2 = UCase(GetSystem(CheckFor, StrField2, SystemStr))
                        MData(BlockNo, 27) = StrField2
                    Else
                        MData(BlockNo, 26) = ""
                        MData(BlockNo, 27) = ""
                    End If

                    '   Set BaseShipsBit
                    Available = 0
                    ' Each player ship docked at this station sets the bit for its ship type, 2 ^
                    ' type; ships of types 3 and 5 give 8 + 32 = 40.
                    For j = 1 To AzPlayerShips
                        ' Selects the player ships whose columns 4 and 5 match this station row's
                        ' columns 4 and 2. Since the mask starts at 0, a station with no such ship
                        ' stores 0.
                        If Ar_PlayerShips(j, 4) = Ar_DBRegMarkets(i, 4) And Ar_PlayerShips(j, 5) = Ar_DBRegMarkets(i, 2) Then
                            ' Add Ships in Station...
                            Available = Available Or CLng(2 ^ CDbl(Ar_PlayerShips(j, 2)))
                        End If
                    Next
                    MData(BlockNo, 19) = Available

                    ' get rare ID 
                    For r = 1 To AzRares
                        ' Stores in column 20 the column-1 value of the first rare whose column 8
                        ' equals the station's column 38. If none matches, column 20 keeps the
                        ' value copied from the stored row.
                        If Ar_DBRares(r, 8) = Ar_DBRegMarkets(i, 38) Then
                            ' found it
                            MData(BlockNo, 20) = Ar_DBRares(r, 1)
                            Exit For
                        End If
                    Next

                    ' prohibitedCommodities
                    StrField = "prohibitedCommodities"
                    DefField = ""
                    FromT = InStr(SystemStr, StrField) + Len(StrField) + 3
                    ToT = (InStr(Mid(SystemStr, FromT), "]") - 1) + FromT
                    ' ToT equals FromT for an empty list "[]", and column 37 is then set to an
                    ' empty string. Otherwise it gets the list contents with quotes removed.
                    If ToT > FromT Then
                        DefField = Replace(Mid(SystemStr, FromT, ToT - FromT), Chr(34), "")
                        MData(BlockNo, 37) = DefField
                    Else
                        MData(BlockNo, 37) = DefField
                    End If

                    ' Copies the timestamp written before the scratch row was filled back into
                    ' column 34, so the refreshed row carries it.
                    MData(BlockNo, 34) = Ar_DBRegMarkets(i, 34)

                    ' Writes the whole scratch row back to this station's row. MData(BlockNo, ...)
                    ' is reused for the next station.
                    For w = 1 To UBound(Ar_DBRegMarkets, 2)
                        Ar_DBRegMarkets(i, w) = MData(BlockNo, w)
                    Next

                End If
            End If


            ' The abort flag is checked once per station, so the station being worked on is
            ' finished first. Its time and count are not added, and the ready flag is still set
            ' after the loop.
            If AbortUpdate = True Then Exit For

            ToTime = Now
            DiffTime = ToTime.Subtract(FromTime)

            ' Elapsed ticks and the processed count are added for every station in the slice,
            ' whether refreshed, skipped as unchanged or empty. Interlocked is used because all
            ' blocks add to the same counters at once.
            Threading.Interlocked.Add(ProcTicks, DiffTime.Ticks)
            Threading.Interlocked.Increment(AzProcessed)

        Next

        PP_Station_BlockReady(BlockNo) = True

    End Sub


End Module
