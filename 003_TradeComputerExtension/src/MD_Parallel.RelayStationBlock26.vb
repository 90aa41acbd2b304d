' Refreshes the rows of the relay station table Ar_RelayRegMarkets that fall in block 26, using
' the JSON-like station text held in StationStr. A row is skipped unless its updated_at value is
' newer than the stored column 34, or RenewData is set. A changed row is copied into this block's
' own scratch row of Mdata, overwritten field by field from GetSystem lookups and bracketed-list
' slicing, then copied back whole. PP_Station_BlockReady(26) stays False until the loop ends, and
' time and row counts go into shared counters through Interlocked.
Imports System.Data.SQLite
Imports System.Math
Imports Newtonsoft.Json.Linq
Partial Module MD_Parallel
#Region "Relay"
    Sub C32_Relay_Station_Block26()
        Dim ShipMask As Object
        Dim Blocknr = 26
        ' Cleared first so that anything polling this flag sees the block as busy until it is set
        ' again after the loop.
        PP_Station_BlockReady(Blocknr) = False
        Dim StartTime As Date
        Dim EndTime As Date
        Dim ProcTime As TimeSpan

        Dim RelayInStr As Integer
        Dim RelayInEnd As Integer
        Dim Str As String
        Dim PartStr As String
        Dim NSA As String()
        Dim DummyInt As Integer
        Dim GovStr As String
        Dim Econ1 As String
        Dim Econ2 As String
        Dim FactionStr As String
        Dim StatesStr As String
        Dim HasBlackmarket As Boolean
        Dim HasRefuel As Boolean
        Dim HasRearm As Boolean
        Dim HasRepair As Boolean
        Dim HasMaterialTrader As Boolean
        Dim HasTechBroker As Boolean
        Dim HasInterFactors As Boolean
        Dim HasOutfitting As Boolean
        Dim HasShipyard As Boolean

        Dim EndNr As Integer
        Dim RareStr$

        ' When 26 cores are used this is the last block, so it runs to AzArr and takes the
        ' remainder that BR-sized blocks leave over. Otherwise it ends at BR*26; for example, BR =
        ' 100 gives rows 2501 to 2600.
        If UsedCPUCores = Blocknr Then
            EndNr = AzArr
        Else
            EndNr = BR * Blocknr
        End If

        ' with Selection of the Blocks, not all Blocks are Used
        ' only the relevant Block is used in the Parallel Loop
        For x% = BR * (Blocknr - 1) + 1 To EndNr
            StartTime = Now

            ' StationStr is zero-based while table rows start at 1, hence x - 1. A Nothing entry
            ' is not parsed but still counts as processed.
            Str = StationStr(x - 1)
            If Not IsNothing(Str) Then
                NoUpdate(Blocknr) = False
                Dim StationDate As Integer = Ar_RelayRegMarkets(x, 34)
                Dim KeyString As String = "updated_at"
                Dim DefaultVal1 As Integer = 0
                Dim UpdateString As Integer
                UpdateString = GetSystem(KeyString, DefaultVal1, Str, "")
                ' An equal or older timestamp leaves the row untouched unless a full renewal was
                ' requested.
                If StationDate >= UpdateString And RenewData = False Then
                    NoUpdate(Blocknr) = True
                Else
                    ' Stored before the row is copied into Mdata, so the copied row already
                    ' carries the new timestamp.
                    Ar_RelayRegMarkets(x, 34) = UpdateString
                End If

                If Not NoUpdate(Blocknr) Then
                    ' Mdata is indexed by block number, so parallel blocks each fill a separate
                    ' scratch row instead of sharing one buffer.
                    For x1 = 1 To UBound(Ar_RelayRegMarkets, 2)
                        Mdata(Blocknr, x1) = Ar_RelayRegMarkets(x, x1)
                    Next
                    ' Shared flag that any block sets once it changes a row; it is not reset here.
                    DoUpdate = True
                    ' Here Starts the Data Collection
                    KeyString = "government"""
                    GovStr = ""
                    GovStr = GetSystem(KeyString, GovStr, Str, "")
                    Mdata(Blocknr, 28) = GovStr
                    KeyString = "allegiance"
                    DummyInt = 0
                    DummyInt = GetSystem(KeyString, DummyInt, Str, "")
                    Mdata(Blocknr, 6) = DummyInt
                    ' The station type is read from the text only while column 12 is still 0, so a
                    ' stored type is kept.
                    If Mdata(Blocknr, 12) = 0 Then
                        KeyString = "type"
                        Dim StationType As Integer = 0
                        StationType = GetSystem(KeyString, StationType, Str, "")
                        Mdata(Blocknr, 12) = StationType
                    End If
                    KeyString = "has_blackmarket"
                    HasBlackmarket = False
                    ' Quotes are stripped so that text such as "true" converts implicitly to
                    ' Boolean. Each service flag is stored as 1 or 0: blackmarket 18, refuel 13,
                    ' repair 14, rearm 15, outfitting 16, shipyard 17, interstellar factors 31,
                    ' technology broker 35, material trader 36.
                    HasBlackmarket = Replace(GetSystem(KeyString, HasBlackmarket, Str, ""), """", "")
                    If HasBlackmarket = True Then
                        Mdata(Blocknr, 18) = 1
                    Else
                        Mdata(Blocknr, 18) = 0
                    End If
                    KeyString = "has_refuel"
                    HasRefuel = False
                    HasRefuel = Replace(GetSystem(KeyString, HasRefuel, Str, ""), """", "")
                    If HasRefuel = True Then
                        Mdata(Blocknr, 13) = 1
                    Else
                        Mdata(Blocknr, 13) = 0
                    End If
                    KeyString = "has_rearm"
                    HasRearm = False
                    HasRearm = Replace(GetSystem(KeyString, HasRearm, Str, ""), """", "")
                    If HasRearm = True Then
                        Mdata(Blocknr, 15) = 1
                    Else
                        Mdata(Blocknr, 15) = 0
                    End If
                    KeyString = "has_repair"
                    HasRepair = False
                    HasRepair = Replace(GetSystem(KeyString, HasRepair, Str, ""), """", "")
                    If HasRepair = True Then
                        Mdata(Blocknr, 14) = 1
                    Else
                        Mdata(Blocknr, 14) = 0
                    End If
                    KeyString = "has_material_trader"
                    HasMaterialTrader = False
                    HasMaterialTrader = Replace(GetSystem(KeyString, HasMaterialTrader, Str, ""), """", "")
                    If HasMaterialTrader = True Then
                        Mdata(Blocknr, 36) = 1
                    Else
                        Mdata(Blocknr, 36) = 0
                    End If
                    KeyString = "has_technology_broker"
                    HasTechBroker = False
                    HasTechBroker = Replace(GetSystem(KeyString, HasTechBroker, Str, ""), """", "")
                    If HasTechBroker = True Then
                        Mdata(Blocknr, 35) = 1
                    Else
                        Mdata(Blocknr, 35) = 0
                    End If
                    KeyString = "has_interstellar_factors"
                    HasInterFactors = False
                    HasInterFactors = Replace(GetSystem(KeyString, HasInterFactors, Str, ""), """", "")
                    If HasInterFactors = True Then
                        Mdata(Blocknr, 31) = 1
                    Else
                        Mdata(Blocknr, 31) = 0
                    End If
                    KeyString = "has_outfitting"
                    HasOutfitting = False
                    Dim KeyString1 As String = "selling_modules"
                    HasOutfitting = Replace(GetSystem(KeyString, HasOutfitting, Str, ""), """", "")
                    If HasOutfitting = True Then
                        Mdata(Blocknr, 16) = 1
                        ' The +3 steps past the key's closing quote, the colon and the opening
                        ' bracket. With selling_modules":[12,34], the "]" is sixth in the rest of
                        ' the string, so RelayInEnd - RelayInStr - 1 gives a length of 5, which
                        ' yields "12,34".
                        RelayInStr = InStr(Str, KeyString1) + Len(KeyString1) + 3
                        RelayInEnd = InStr(Mid(Str, RelayInStr), "]") + RelayInStr
                        PartStr = Mid(Str, RelayInStr, RelayInEnd - RelayInStr - 1)
                        ' An empty list such as [] gives a length of 0, which clears column 16
                        ' even though has_outfitting was true.
                        If PartStr = "" Then
                            Mdata(Blocknr, 16) = 0
                            Mdata(Blocknr, 39) = ""
                        Else
                            Mdata(Blocknr, 16) = 1
                            Mdata(Blocknr, 39) = PartStr
                        End If
                    Else
                        Mdata(Blocknr, 16) = 0
                        Mdata(Blocknr, 39) = ""
                    End If

                    KeyString = "has_shipyard"
                    HasShipyard = False
                    Dim KeyString2 As String = "selling_ships"
                    Dim DefaultVal3 As Long = 0
                    HasShipyard = Replace(GetSystem(KeyString, HasShipyard, Str, ""), """", "")
                    If HasShipyard = True Then
                        Mdata(Blocknr, 17) = 1
                        ' The selling_ships value is read only for stations with a shipyard;
                        ' otherwise column 21 is reset to 0.
                        DefaultVal3 = GetSystem(KeyString2, DefaultVal3, Str, "")
                        Mdata(Blocknr, 21) = DefaultVal3
                    Else
                        Mdata(Blocknr, 17) = 0
                        Mdata(Blocknr, 21) = 0
                    End If

                    KeyString = "economies"
                    RelayInStr = InStr(Str, KeyString) + Len(KeyString) + 3
                    ' Here the -1 sits inside RelayInEnd, so the slice length is again the bracket
                    ' position minus one, the same as the outfitting slice.
                    RelayInEnd = InStr(Mid(Str, RelayInStr), "]") - 1 + RelayInStr
                    PartStr = Replace(Mid(Str, RelayInStr, RelayInEnd - RelayInStr), """", "")
                    If Not IsNothing(PartStr) Then
                        NSA = PartStr.Split(","c)
                        ' An empty list splits to a single "", so both economies default to "0".
                        ' Only the first two entries are used.
                        If NSA(0) = "" Then
                            Econ1 = "0"
                            Econ2 = "0"
                        Else
                            Econ1 = NSA(0)
                            If NSA.Length > 1 Then Econ2 = NSA(1) Else Econ2 = "0"
                        End If

                    Else
                        Econ1 = "0"
                        Econ2 = "0"
                    End If

                    ' CInt raises an error if an economy entry is not numeric.
                    Mdata(Blocknr, 7) = CInt(Econ1)
                    Mdata(Blocknr, 8) = CInt(Econ2)

                    KeyString = "controllingFaction"
                    FactionStr = ""
                    Dim KeyString1a As String = "states"
                    StatesStr = ""
                    FactionStr = GetSystem(KeyString, FactionStr, Str, "")
                    If FactionStr <> "" Then
                        Mdata(Blocknr, 26) = FactionStr
                        ' States are stored uppercased and only when a controlling faction is
                        ' present; otherwise both columns are blanked.
                        StatesStr = UCase(GetSystem(KeyString1a, StatesStr, Str, ""))
                        Mdata(Blocknr, 27) = StatesStr
                    Else
                        Mdata(Blocknr, 26) = ""
                        Mdata(Blocknr, 27) = ""
                    End If

                    ' Builds a bitmask of player ships whose columns 4 and 5 match this station's
                    ' columns 4 and 2.
                    ShipMask = 0
                    For n = 1 To AzPlayerShips
                        If Ar_PlayerShips(n, 4) = Ar_RelayRegMarkets(x, 4) And
                       Ar_PlayerShips(n, 5) = Ar_RelayRegMarkets(x, 2) Then
                            ' Each matching ship sets bit 2^(ship column 2). For example, values 0
                            ' and 3 give 1 Or 8 = 9, and a duplicate value leaves the mask
                            ' unchanged.
                            ShipMask = ShipMask Or CLng(2 ^ CDbl(Ar_PlayerShips(n, 2)))
                        End If
                    Next
                    Mdata(Blocknr, 19) = ShipMask

                    ' Takes column 1 of the first rare whose column 8 equals station column 38.
                    ' With no match, column 20 keeps the value copied from the table.
                    For n = 1 To AzRares
                        If Ar_DBRares(n, 8) = Ar_RelayRegMarkets(x, 38) Then
                            Mdata(Blocknr, 20) = Ar_DBRares(n, 1)
                            Exit For
                        End If
                    Next

                    KeyString = "prohibitedCommodities"
                    RareStr$ = ""
                    RelayInStr = InStr(Str, KeyString) + Len(KeyString) + 3
                    RelayInEnd = InStr(Mid(Str, RelayInStr), "]") - 1 + RelayInStr
                    ' For [] the bracket is the first character, so RelayInEnd equals RelayInStr
                    ' and an empty string is stored instead of slicing.
                    If RelayInEnd > RelayInStr Then
                        PartStr = Replace(Mid(Str, RelayInStr, RelayInEnd - RelayInStr), """", "")
                        Mdata(Blocknr, 37) = PartStr
                    Else
                        Mdata(Blocknr, 37) = RareStr
                    End If
                    Mdata(Blocknr, 34) = Ar_RelayRegMarkets(x, 34)

                    ' Writes the whole scratch row back, including columns this pass did not
                    ' touch.
                    For x1 = 1 To UBound(Ar_RelayRegMarkets, 2)
                        Ar_RelayRegMarkets(x, x1) = Mdata(Blocknr, x1)
                    Next
                End If
            End If

            ' An abort leaves before this row's time and count are added, but the ready flag below
            ' is still set.
            If AbortUpdate Then Exit For
            EndTime = Now
            ProcTime = EndTime.Subtract(StartTime)
            ' Other blocks add to the same counters at the same time, so plain += could lose
            ' updates.
            Threading.Interlocked.Add(ProcTicks, ProcTime.Ticks)
            Threading.Interlocked.Increment(AzProcessed)
        Next
        PP_Station_BlockReady(Blocknr) = True
    End Sub
#End Region
End Module
