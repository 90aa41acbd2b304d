' Refreshes block 28 of the station table Ar_DBRegMarkets from the text records in StationStr, one
' table row per index. For each index it compares the stored update stamp with the one parsed from
' the record. Only when the parsed stamp is newer, or when RenewData is set, does it copy the row
' into this block's own row of Mdata, overwrite the parsed fields and write the row back. The
' block marks itself not ready in PP_Station_BlockReady on entry and ready on exit. It adds its
' time and station count to the shared ProcTicks and AzProcessed totals through Interlocked calls.
' Key lookups go through GetSystem, while list fields are cut out of the text directly by
' position.
Partial Module MD_Parallel


    Public Sub C32_Station_Block28()
        Dim BlockNo As Integer = 28
        Dim StartTicks As Date
        Dim EndTicks As Date
        Dim LastIndex As Integer
        Dim ElapsedTicks As TimeSpan
        Dim Px As Integer
        Dim LastId As Integer
        Dim LastTime As Integer
        Dim i As Integer
        Dim j As Integer
        Dim k As Long
        Dim LastSystem As String
        Dim Txt As String
        Dim T2 As Integer
        Dim HasBlackMarket As Boolean
        Dim HasRefuel As Boolean
        Dim HasRearm As Boolean
        Dim HasRepair As Boolean
        Dim HasMatTrader As Boolean
        Dim HasTechBroker As Boolean
        Dim HasIstFactors As Boolean
        Dim HasOutfitting As Boolean
        Dim HasOutfittingStr As String
        Dim HasOutfittingAraStr As String
        Dim HasShipyard As Boolean
        Dim HasShipyardStr As String
        Dim HasShipyards As Long
        Dim StarPorts As String
        Dim Economies As String
        Dim EconArr() As String
        Dim EconRef As String
        Dim EconSec As String
        Dim ControllingFaction As String
        Dim FactionState As String
        Dim FactionContr As String
        Dim FactionStates As String
        Dim OwnPlayerShips As Object
        Dim ProhibitedComms As String
        Dim TryDefaultComms As String

        PP_Station_BlockReady(BlockNo) = False
        Dim CalcCPUCores As Integer
        ' The last used block runs up to AzArr, so rows left over after an even split are covered;
        ' every other block ends at BR times its number. With BR at 100, block 28 handles rows
        ' 2701 to 2800.
        If UsedCPUCores = BlockNo Then CalcCPUCores = AzArr Else CalcCPUCores = BR * BlockNo
        For LastIndex = BR * (BlockNo - 1) + 1 To CalcCPUCores
            StartTicks = Now
            ' StationStr is indexed from zero while table rows start at 1, hence the minus one. A
            ' Nothing entry skips the station, but it is still timed and counted below.
            Dim SystemStr As String = StationStr(LastIndex - 1)
            If Not IsNothing(SystemStr) Then
                NoUpdate(BlockNo) = False
                LastTime = Ar_DBRegMarkets(LastIndex, 34)
                LastSystem = "updated_at"
                LastId = 0
                LastId = GetSystem(LastSystem, LastId, SystemStr, "")
                ' Column 34 holds the stamp from the last refresh. An equal or older parsed stamp
                ' leaves the row untouched unless RenewData forces a refresh. Otherwise the new
                ' stamp is stored before the row is copied, so it travels into Mdata as well.
                If LastTime >= LastId And RenewData = False Then NoUpdate(BlockNo) = True Else Ar_DBRegMarkets(LastIndex, 34) = LastId
                If NoUpdate(BlockNo) = False Then
                    ' Starting from a full copy of the stored row keeps every column the parsing
                    ' below does not set, such as column 20 when no rare matches.
                    For i = 1 To UBound(Ar_DBRegMarkets, 2)
                        Mdata(BlockNo, i) = Ar_DBRegMarkets(LastIndex, i)
                    Next
                    DoUpdate = True
                    LastSystem = "government" & Chr(34)
                    Txt = ""
                    Txt = GetSystem(LastSystem, Txt, SystemStr, "")
                    Mdata(BlockNo, 28) = Txt
                    LastSystem = "allegiance"
                    i = 0
                    i = GetSystem(LastSystem, i, SystemStr, "")
                    Mdata(BlockNo, 6) = i
                    ' The type is read from the record only while column 12 is still 0, so a value
                    ' already stored is kept.
                    If Mdata(BlockNo, 12) = 0 Then
                        LastSystem = "type"
                        i = 0
                        i = GetSystem(LastSystem, i, SystemStr, "")
                        Mdata(BlockNo, 12) = i
                    End If
                    LastSystem = "has_blackmarket"
                    HasBlackMarket = False
                    ' The quotes are stripped and the rest is converted to Boolean by VB's
                    ' implicit conversion, so the text must be true/false or numeric. Each has_
                    ' flag below follows the same pattern and is stored as 1 or 0.
                    HasBlackMarket = Replace(GetSystem(LastSystem, HasBlackMarket, SystemStr, ""), Chr(34), "")
                    If HasBlackMarket Then Mdata(BlockNo, 18) = 1 Else Mdata(BlockNo, 18) = 0
                    LastSystem = "has_refuel"
                    HasRefuel = False
                    HasRefuel = Replace(GetSystem(LastSystem, HasRefuel, SystemStr, ""), Chr(34), "")
                    If HasRefuel Then Mdata(BlockNo, 13) = 1 Else Mdata(BlockNo, 13) = 0
                    LastSystem = "has_rearm"
                    HasRearm = False
                    HasRearm = Replace(GetSystem(LastSystem, HasRearm, SystemStr, ""), Chr(34), "")
                    If HasRearm Then Mdata(BlockNo, 15) = 1 Else Mdata(BlockNo, 15) = 0
                    LastSystem = "has_repair"
                    HasRepair = False
                    HasRepair = Replace(GetSystem(LastSystem, HasRepair, SystemStr, ""), Chr(34), "")
                    If HasRepair Then Mdata(BlockNo, 14) = 1 Else Mdata(BlockNo, 14) = 0
                    LastSystem = "has_material_trader"
                    HasMatTrader = False
                    HasMatTrader = Replace(GetSystem(LastSystem, HasMatTrader, SystemStr, ""), Chr(34), "")
                    If HasMatTrader Then Mdata(BlockNo, 36) = 1 Else Mdata(BlockNo, 36) = 0
                    LastSystem = "has_technology_broker"
                    HasTechBroker = False
                    HasTechBroker = Replace(GetSystem(LastSystem, HasTechBroker, SystemStr, ""), Chr(34), "")
                    If HasTechBroker Then Mdata(BlockNo, 35) = 1 Else Mdata(BlockNo, 35) = 0
                    LastSystem = "has_interstellar_factors"
                    HasIstFactors = False
                    HasIstFactors = Replace(GetSystem(LastSystem, HasIstFactors, SystemStr, ""), Chr(34), "")
                    If HasIstFactors Then Mdata(BlockNo, 31) = 1 Else Mdata(BlockNo, 31) = 0
                    LastSystem = "has_outfitting"
                    HasOutfitting = False
                    HasOutfittingAraStr = "selling_modules"
                    HasOutfitting = Replace(GetSystem(LastSystem, HasOutfitting, SystemStr, ""), Chr(34), "")
                    If HasOutfitting Then
                        Mdata(BlockNo, 16) = 1
                        ' The +3 skips three characters after the key name, so Px lands just past
                        ' them on the first character of the list, assuming a text shaped like
                        ' selling_modules":[.
                        Px = InStr(SystemStr, HasOutfittingAraStr, CompareMethod.Binary) + Len(HasOutfittingAraStr) + 3
                        ' T2 ends up one past the closing bracket. With Px at 100 and the bracket
                        ' at relative position 4, T2 is 104, and the Mid below takes 3 characters:
                        ' the list contents with their quotes kept.
                        T2 = InStr(Mid(SystemStr, Px), "]", CompareMethod.Binary) + Px
                        HasOutfittingStr = Mid(SystemStr, Px, T2 - Px - 1)
                        ' An empty list turns outfitting off even when has_outfitting was true.
                        If HasOutfittingStr = "" Then
                            Mdata(BlockNo, 16) = 0
                            Mdata(BlockNo, 39) = ""
                        Else
                            Mdata(BlockNo, 16) = 1
                            Mdata(BlockNo, 39) = HasOutfittingStr
                        End If
                    Else
                        Mdata(BlockNo, 16) = 0
                        Mdata(BlockNo, 39) = ""
                    End If
                    LastSystem = "has_shipyard"
                    HasShipyard = False
                    HasShipyardStr = "selling_ships"
                    HasShipyards = 0
                    HasShipyard = Replace(GetSystem(LastSystem, HasShipyard, SystemStr, ""), Chr(34), "")
                    If HasShipyard Then
                        Mdata(BlockNo, 17) = 1
                        ' The selling_ships value comes back from GetSystem as a Long and goes to
                        ' column 21; without a shipyard, column 21 is 0.
                        HasShipyards = GetSystem(HasShipyardStr, HasShipyards, SystemStr, "")
                        Mdata(BlockNo, 21) = HasShipyards
                    Else
                        Mdata(BlockNo, 17) = 0
                        Mdata(BlockNo, 21) = 0
                    End If
                    StarPorts = "economies"
                    Px = InStr(SystemStr, StarPorts, CompareMethod.Binary) + Len(StarPorts) + 3
                    ' Here T2 is the bracket's own position, so T2 - Px is again the length of the
                    ' list contents. Quotes are removed before splitting.
                    T2 = InStr(Mid(SystemStr, Px), "]", CompareMethod.Binary) - 1 + Px
                    Economies = Replace(Mid(SystemStr, Px, T2 - Px), Chr(34), "")
                    If Not IsNothing(Economies) Then
                        ' The first entry goes to column 7 and the second, if any, to column 8. A
                        ' list "3","7" gives 3 and 7, a one-entry list gives 0 for the second, and
                        ' an empty list gives 0 for both. Entries must be numeric text for the
                        ' CInt calls below.
                        EconArr = Economies.Split(",")
                        If EconArr(0) = "" Then
                            EconRef = "0"
                            EconSec = "0"
                        Else
                            EconRef = EconArr(0)
                            If UBound(EconArr) >= 1 Then EconSec = EconArr(1) Else EconSec = "0"
                        End If
                    Else
                        EconRef = "0"
                        EconSec = "0"
                    End If
                    Mdata(BlockNo, 7) = CInt(EconRef)
                    Mdata(BlockNo, 8) = CInt(EconSec)
                    'new EDCD Decoding for Faction Status
                    'Set default values
                    ControllingFaction = "controllingFaction"
                    FactionContr = ""
                    FactionState = "states"
                    FactionStates = ""
                    'Faction Controlling System
                    FactionContr = GetSystem(ControllingFaction, FactionContr, SystemStr, "")
                    ' States are read and stored in upper case only when a controlling faction is
                    ' found; otherwise both columns are cleared.
                    If FactionContr <> "" Then
                        Mdata(BlockNo, 26) = FactionContr
                        FactionStates = UCase(GetSystem(FactionState, FactionStates, SystemStr, ""))
                        Mdata(BlockNo, 27) = FactionStates
                    Else
                        Mdata(BlockNo, 26) = ""
                        Mdata(BlockNo, 27) = ""
                    End If
                    ' Reset for each station before the bitmask is built up.
                    OwnPlayerShips = 0
                    For i = 1 To AzPlayerShips
                        ' A ship counts when its columns 4 and 5 equal the station's columns 4 and
                        ' 2. Each counted ship sets 2 raised to its column 2 value, so values 3
                        ' and 5 give 8 + 32 = 40.
                        If Ar_PlayerShips(i, 4) = Ar_DBRegMarkets(LastIndex, 4) And Ar_PlayerShips(i, 5) = Ar_DBRegMarkets(LastIndex, 2) Then OwnPlayerShips = OwnPlayerShips Or CLng(2 ^ Ar_PlayerShips(i, 2))
                    Next
                    Mdata(BlockNo, 19) = OwnPlayerShips
                    ' The first rare whose column 8 equals the station's column 38 supplies column
                    ' 20. With no match, column 20 keeps the value copied from the stored row.
                    For k = 1 To AzRares
                        If Ar_DBRares(k, 8) = Ar_DBRegMarkets(LastIndex, 38) Then
                            Mdata(BlockNo, 20) = Ar_DBRares(k, 1)
                            Exit For
                        End If
                    Next
                    ProhibitedComms = "prohibitedCommodities"
                    TryDefaultComms = ""
                    Px = InStr(SystemStr, ProhibitedComms, CompareMethod.Binary) + Len(ProhibitedComms) + 3
                    T2 = InStr(Mid(SystemStr, Px), "]", CompareMethod.Binary) - 1 + Px
                    ' An empty list puts the bracket right at Px, so T2 equals Px and the column
                    ' gets an empty string instead.
                    If T2 > Px Then
                        Txt = Replace(Mid(SystemStr, Px, T2 - Px), Chr(34), "")
                        Mdata(BlockNo, 37) = Txt
                    Else
                        Mdata(BlockNo, 37) = TryDefaultComms
                    End If
                    ' Column 34 already carries the new stamp through the earlier copy; this
                    ' assigns it once more before the row is written back.
                    Mdata(BlockNo, 34) = Ar_DBRegMarkets(LastIndex, 34)
                    ' Writing the whole scratch row back publishes the refresh to Ar_DBRegMarkets.
                    For j = 1 To UBound(Ar_DBRegMarkets, 2)
                        Ar_DBRegMarkets(LastIndex, j) = Mdata(BlockNo, j)
                    Next
                End If
            End If
            ' AbortUpdate is checked after each station. On exit, the aborted station's time and
            ' count are not added, but the block is still marked ready after the loop.
            If AbortUpdate Then Exit For
            EndTicks = Now
            ElapsedTicks = EndTicks.Subtract(StartTicks)
            ' Interlocked makes each addition atomic, so code on other threads can add to the same
            ' totals. Every index, whether refreshed or skipped, adds one to AzProcessed.
            Threading.Interlocked.Add(ProcTicks, ElapsedTicks.Ticks)
            Threading.Interlocked.Increment(AzProcessed)
        Next
        PP_Station_BlockReady(BlockNo) = True
    End Sub

End Module
