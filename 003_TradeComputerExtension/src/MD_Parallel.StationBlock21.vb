' Refreshes one slice of the station market table from station JSON text, as block 21 of a set of
' parallel workers that each own a contiguous row range. A row is skipped when its stored
' updated_at value is at least as new as the text's, unless RenewData is set. Otherwise the row is
' copied into this worker's own Mdata row, station fields are parsed into fixed columns, and the
' row is written back to Ar_DBRegMarkets. Shared state is touched only through per-core slots, the
' DoUpdate flag and interlocked counters. PP_Station_BlockReady(21) is False while the block runs
' and True once it ends.
Partial Module MD_Parallel

    Public Sub C32_Station_Block21()

        Dim CoreIdx As Integer = 21

        PP_Station_BlockReady(CoreIdx) = False

        Dim AzTo As Integer

        ' The last used core runs to AzArr so rows beyond a whole number of blocks are not
        ' dropped. With BR = 100 this block covers rows 2001 to 2100, or 2001 to 2057 when it is
        ' the last core and AzArr is 2057.
        If UsedCPUCores = CoreIdx Then AzTo = AzArr Else AzTo = BR * CoreIdx
        Dim StartIdx As Integer = BR * (CoreIdx - 1) + 1

        For x = StartIdx To AzTo
            Dim DtStart As Date = Now
            ' StationStr is zero-based while market rows start at 1. A Nothing entry leaves the
            ' row untouched but is still timed and counted.
            Dim json As String = StationStr(x - 1)
            If Not IsNothing(json) Then
                NoUpdate(CoreIdx) = False
                Dim OldPt As Integer = Ar_DBRegMarkets(x, 34)
                Dim PrevUpdated As Integer = 0       'last_updated, eingefügt für Performance DB
                Dim FdName As String = "updated_at"
                PrevUpdated = GetSystem(FdName, PrevUpdated, json)
                ' The new updated_at value is stored before parsing, so the next run compares
                ' against it.
                If OldPt >= PrevUpdated And RenewData = False Then
                    NoUpdate(CoreIdx) = True
                Else
                    Ar_DBRegMarkets(x, 34) = PrevUpdated
                End If
                If NoUpdate(CoreIdx) = False Then
                    ' Copying the whole row first keeps every column the text does not set.
                    For y = 1 To UBound(Ar_DBRegMarkets, 2)
                        Mdata(CoreIdx, y) = Ar_DBRegMarkets(x, y)
                    Next
                    DoUpdate = True
                    Dim FdString As String = "government" & Chr(34)
                    Dim MsData As String = ""
                    MsData = GetSystem(FdString, MsData, json)
                    Mdata(CoreIdx, 28) = MsData
                    FdString = "allegiance"
                    Dim Allegiance As Integer = 0
                    Allegiance = GetSystem(FdString, Allegiance, json)
                    Mdata(CoreIdx, 6) = Allegiance
                    ' The type is filled only while column 12 is still 0, so a stored type is
                    ' never overwritten.
                    If Mdata(CoreIdx, 12) = 0 Then
                        Dim TypeMs As Integer = 0
                        FdString = "type"
                        TypeMs = GetSystem(FdString, TypeMs, json)
                        Mdata(CoreIdx, 12) = TypeMs
                    End If
                    Dim has_blackmarket As Boolean = False
                    FdString = "has_blackmarket"
                    ' Quotes are stripped before CBool, so the value must be text CBool accepts.
                    ' Each flag is stored as 1 or 0.
                    has_blackmarket = CBool(Replace(GetSystem(FdString, has_blackmarket, json), Chr(34), ""))
                    If has_blackmarket Then Mdata(CoreIdx, 18) = 1 Else Mdata(CoreIdx, 18) = 0
                    Dim has_refuel As Boolean = False
                    FdString = "has_refuel"
                    has_refuel = CBool(Replace(GetSystem(FdString, has_refuel, json), Chr(34), ""))
                    If has_refuel Then Mdata(CoreIdx, 13) = 1 Else Mdata(CoreIdx, 13) = 0
                    Dim has_rearm As Boolean = False
                    FdString = "has_rearm"
                    has_rearm = CBool(Replace(GetSystem(FdString, has_rearm, json), Chr(34), ""))
                    If has_rearm Then Mdata(CoreIdx, 15) = 1 Else Mdata(CoreIdx, 15) = 0
                    Dim has_repair As Boolean = False
                    FdString = "has_repair"
                    has_repair = CBool(Replace(GetSystem(FdString, has_repair, json), Chr(34), ""))
                    If has_repair Then Mdata(CoreIdx, 14) = 1 Else Mdata(CoreIdx, 14) = 0
                    Dim has_material_trader As Boolean = False
                    FdString = "has_material_trader"
                    has_material_trader = CBool(Replace(GetSystem(FdString, has_material_trader, json), Chr(34), ""))                'eingefügt 1.6.9
                    If has_material_trader Then Mdata(CoreIdx, 36) = 1 Else Mdata(CoreIdx, 36) = 0
                    Dim has_technology_broker As Boolean = False
                    FdString = "has_technology_broker"
                    has_technology_broker = CBool(Replace(GetSystem(FdString, has_technology_broker, json), Chr(34), ""))                'eingefügt 1.6.9
                    If has_technology_broker Then Mdata(CoreIdx, 35) = 1 Else Mdata(CoreIdx, 35) = 0
                    Dim has_interstellar_factors As Boolean = False
                    FdString = "has_interstellar_factors"
                    has_interstellar_factors = CBool(Replace(GetSystem(FdString, has_interstellar_factors, json), Chr(34), ""))                'eingefügt 1.6.9
                    If has_interstellar_factors Then Mdata(CoreIdx, 31) = 1 Else Mdata(CoreIdx, 31) = 0
                    Dim has_outfitting As Boolean = False
                    Dim TestString As String = "selling_modules"
                    Dim StPos As Integer
                    Dim EndPos As Integer
                    Dim OtString As String
                    FdString = "has_outfitting"
                    has_outfitting = CBool(Replace(GetSystem(FdString, has_outfitting, json), Chr(34), ""))
                    If has_outfitting Then
                        Mdata(CoreIdx, 16) = 1
                        ' The + 3 skips the quote, colon and opening bracket after the key. For
                        ' "selling_modules":[12,34], EndPos - StPos - 1 is the length up to the
                        ' closing bracket, giving 12,34.
                        StPos = InStr(json, TestString) + Len(TestString) + 3
                        EndPos = InStr(Mid(json, StPos), "]") + StPos
                        OtString = Mid(json, StPos, EndPos - StPos - 1)
                        ' An empty module list resets column 16 to 0 even though has_outfitting
                        ' was true.
                        If OtString = "" Then
                            Mdata(CoreIdx, 16) = 0
                            Mdata(CoreIdx, 39) = ""
                        Else
                            Mdata(CoreIdx, 16) = 1                                              'eingefügt 1.7.8
                            Mdata(CoreIdx, 39) = OtString                                           'eingefügt 1.7.8
                        End If
                    Else
                        Mdata(CoreIdx, 16) = 0
                        Mdata(CoreIdx, 39) = ""
                    End If
                    Dim has_shipyard As Boolean = False
                    TestString = "selling_ships"
                    Dim ShipYard As Long = 0
                    FdString = "has_shipyard"
                    has_shipyard = CBool(Replace(GetSystem(FdString, has_shipyard, json), Chr(34), ""))
                    ' Both branches write columns 17 and 21, so no value from the copied row
                    ' survives.
                    If has_shipyard Then
                        Mdata(CoreIdx, 17) = 1
                        ShipYard = GetSystem(TestString, ShipYard, json)
                        Mdata(CoreIdx, 21) = ShipYard
                    Else
                        Mdata(CoreIdx, 17) = 0
                        Mdata(CoreIdx, 21) = 0
                    End If
                    TestString = "economies"                                                'eingefügt 1.7.7
                    Dim StPos01 As Integer = InStr(json, TestString) + Len(TestString) + 3
                    ' EndPos01 is the closing bracket itself, so Mid takes exactly the list body.
                    ' For "economies":["4","7"], EcoStr becomes 4,7.
                    Dim EndPos01 As Integer = InStr(Mid(json, StPos01), "]") - 1 + StPos01
                    Dim EcoStr As String = Replace(Mid(json, StPos01, EndPos01 - StPos01), Chr(34), "")
                    Dim TpEcoStr() As String
                    Dim econ1 As String
                    Dim econ2 As String
                    If Not IsNothing(EcoStr) Then
                        TpEcoStr = EcoStr.Split(",")
                        ' An empty list gives 0 for both economies, and a single entry gives 0 for
                        ' the second. Entries past the second are ignored.
                        If TpEcoStr(0) = "" Then
                            econ1 = "0"
                            econ2 = "0"
                        Else
                            econ1 = TpEcoStr(0)
                            If TpEcoStr.Length > 1 Then econ2 = TpEcoStr(1) Else econ2 = "0"
                        End If
                    Else
                        econ1 = "0"
                        econ2 = "0"
                    End If
                    ' CInt needs each kept entry to be numeric text. For 4,7, column 7 gets 4 and
                    ' column 8 gets 7.
                    Mdata(CoreIdx, 7) = CInt(econ1)
                    Mdata(CoreIdx, 8) = CInt(econ2)
                    Dim SysState As String = ""
                    Dim ControlString As String = "controllingFaction"
                    FdString = "states"
                    Dim PopState As String = ""
                    SysState = GetSystem(ControlString, SysState, json)
                    ' The upper-cased states value is read only when a controllingFaction value
                    ' was found; otherwise both columns are cleared.
                    If SysState <> "" Then
                        Mdata(CoreIdx, 26) = SysState
                        PopState = UCase(GetSystem(FdString, PopState, json))
                        Mdata(CoreIdx, 27) = PopState
                    Else
                        Mdata(CoreIdx, 26) = ""
                        Mdata(CoreIdx, 27) = ""
                    End If
                    Dim PlayerShip As Object = 0                            'neu ab 1.6.3
                    ' Each player ship docked here, matched on columns 4 and 5, sets bit 2 to the
                    ' power of its index. Ships with indices 0 and 3 give 1 + 8 = 9. The mask has
                    ' each index once, however many ships have it.
                    For u As Integer = 1 To AzPlayerShips
                        If Ar_PlayerShips(u, 4) = Ar_DBRegMarkets(x, 4) And Ar_PlayerShips(u, 5) = Ar_DBRegMarkets(x, 2) Then
                            PlayerShip = PlayerShip Or CLng(2 ^ CDbl(Ar_PlayerShips(u, 2)))
                        End If

                    Next
                    ' The mask is rebuilt from Ar_PlayerShips on every update rather than merged
                    ' with the old value, and is 0 when nothing matches.
                    Mdata(CoreIdx, 19) = PlayerShip
                    ' Only the first rare whose column 8 equals column 38 of the row is used. With
                    ' no match, column 20 keeps the copied value.
                    For r As Long = 1 To AzRares
                        If Ar_DBRares(r, 8) = Ar_DBRegMarkets(x, 38) Then
                            Mdata(CoreIdx, 20) = Ar_DBRares(r, 1)
                            Exit For
                        End If
                    Next
                    Dim ProString = "prohibitedCommodities"                                             'eingefügt 1.6.3
                    Dim ProStr As String = ""
                    StPos = InStr(json, ProString) + Len(ProString) + 3
                    EndPos = InStr(Mid(json, StPos), "]") - 1 + StPos
                    ' An empty list leaves EndPos equal to StPos, so column 37 gets an empty
                    ' string.
                    If EndPos > StPos Then
                        OtString = Replace(Mid(json, StPos, EndPos - StPos), Chr(34), "")
                        Mdata(CoreIdx, 37) = OtString
                    Else
                        Mdata(CoreIdx, 37) = ProStr
                    End If
                    ' Column 34 keeps the updated_at value stored above for the next comparison.
                    Mdata(CoreIdx, 34) = Ar_DBRegMarkets(x, 34)           'eingefügt für Performance DB
                    ' Block ranges do not overlap and each core has its own Mdata row, so no two
                    ' workers write the same market row.
                    For y = 1 To UBound(Ar_DBRegMarkets, 2)
                        Ar_DBRegMarkets(x, y) = Mdata(CoreIdx, y)
                    Next
                End If
            End If
            ' An abort leaves the loop before this row's time and count are added, but the ready
            ' flag is still set below.
            If AbortUpdate Then Exit For
            Dim DtEnd As Date = Now
            Dim DtDiff As TimeSpan = DtEnd.Subtract(DtStart)
            ' Every block worker adds to the same ProcTicks and AzProcessed, hence the interlocked
            ' calls. ProcTicks sums per-row time in 100-nanosecond ticks, skipped rows included.
            Threading.Interlocked.Add(ProcTicks, DtDiff.Ticks)
            Threading.Interlocked.Increment(AzProcessed)
        Next

        ' The flag is set last, so it turns True only after every row in the range is handled or
        ' the loop is aborted.
        PP_Station_BlockReady(CoreIdx) = True

    End Sub

End Module
