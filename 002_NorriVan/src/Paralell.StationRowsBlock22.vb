' Refreshes block 22's slice of the shared market table Ar_DBRegMarkets from the station text in
' StationStr, as one block of a parallel pass in which each block owns its own range of rows. For
' each row whose text has an updated_at newer than column 34, the row is copied into this block's
' scratch row Mdata(Block, ...). Fields are then parsed out of the text into fixed columns, and
' the scratch row is copied back. Per-block slots in PP_Stations_BlockReady, NoUpdate and Mdata
' keep blocks apart, while ProcTicks and AzProcessed are shared totals updated through
' Interlocked. PP_Stations_BlockReady(22) reads False while the loop runs and True once it ends,
' including after an abort.
Partial Module Paralell
    Public Sub C32_Station_Block22()
        Dim Block As Integer = 22
        Dim StartTime As Date
        ' Cleared first so anything polling the flag sees the block as busy until the last line
        ' sets it again.
        PP_Stations_BlockReady(Block) = False
        Dim EndTime As Date
        Dim LastRow As Integer
        ' The block whose number equals UsedCPUCores is the last one and runs to AzDBRegMarkets,
        ' so rows beyond a whole multiple of BR are still covered.
        If UsedCPUCores = Block Then
            LastRow = AzDBRegMarkets
        Else
            LastRow = BR * Block
        End If
        ' With BR = 100, block 22 starts at row 100 * 21 + 1 = 2101 and, unless it is the last
        ' block, ends at 2200.
        For Row As Integer = (BR * (Block - 1)) + 1 To LastRow
            StartTime = Now 'Start Timer
            ' StationStr is zero-based while market rows start at 1, hence Row - 1. A Nothing
            ' entry skips parsing, but the row is still timed and counted below.
            Dim StationData As String = StationStr(Row - 1)

            If Not IsNothing(StationData) Then
                NoUpdate(Block) = False

                ' Column 34 holds the updated_at last applied. The row is rebuilt only when the
                ' text's value is strictly larger, and the new value is stored before the copy
                ' into the scratch row.
                Dim LastUpdate As Integer = Ar_DBRegMarkets(Row, 34)
                Dim UpdatedAt As Integer = 0
                UpdatedAt = GetSystem("updated_at", UpdatedAt, StationData, False, "")

                If LastUpdate >= UpdatedAt Then
                    NoUpdate(Block) = True
                Else
                    Ar_DBRegMarkets(Row, 34) = UpdatedAt
                End If

                If Not NoUpdate(Block) Then
                    Dim Government As String
                    Dim Allegiance As Integer
                    Dim HasBlackmarket As Boolean
                    Dim HasRefuel As Boolean
                    Dim HasRearm As Boolean
                    Dim HasRepair As Boolean
                    Dim HasMaterialTrader As Boolean
                    Dim HasTechnologyBroker As Boolean
                    Dim HasInterstellarFactors As Boolean
                    Dim HasOutfitting As Boolean
                    Dim ModulesKey As String
                    Dim HasShipyard As Boolean
                    Dim ShipsKey As String
                    Dim Ships As Long
                    Dim StartPos As Integer
                    Dim EndPos As Integer
                    Dim Section As String
                    Dim Parts() As String
                    Dim FactionKey As String
                    Dim Faction As String
                    Dim EconomiesKey As String
                    Dim StatesKey As String
                    Dim Economy1 As String
                    Dim Economy2 As String

                    ' Seeding the scratch row from the current row keeps every column the parsing
                    ' below leaves alone, such as 20 when no rare matches.
                    For x As Integer = 1 To UBound(Ar_DBRegMarkets, 2)
                        Mdata(Block, x) = Ar_DBRegMarkets(Row, x)
                    Next

                    'Gather Station Data
                    DoUpdate = True

                    Government = ""
                    Government = GetSystem("government""", Government, StationData, False, "")
                    Mdata(Block, 28) = Government

                    Allegiance = 0
                    Allegiance = GetSystem("allegiance", Allegiance, StationData, False, "")
                    Mdata(Block, 6) = Allegiance

                    ' The type is read only while column 12 is still 0, so a stored type is never
                    ' overwritten.
                    If Mdata(Block, 12) = 0 Then
                        Dim StationType As Integer = 0
                        StationType = GetSystem("type", StationType, StationData, False, "")
                        Mdata(Block, 12) = StationType
                    End If

                    HasBlackmarket = False
                    ' Quote characters are stripped before CBool so a quoted true or false
                    ' converts; each flag is stored as 1 or 0 in its own column.
                    HasBlackmarket = CBool(Replace(GetSystem("has_blackmarket", HasBlackmarket, StationData, False, ""), """", ""))
                    If HasBlackmarket Then
                        Mdata(Block, 18) = 1
                    Else
                        Mdata(Block, 18) = 0
                    End If

                    HasRefuel = False
                    HasRefuel = CBool(Replace(GetSystem("has_refuel", HasRefuel, StationData, False, ""), """", ""))
                    If HasRefuel Then
                        Mdata(Block, 13) = 1
                    Else
                        Mdata(Block, 13) = 0
                    End If

                    HasRearm = False
                    HasRearm = CBool(Replace(GetSystem("has_rearm", HasRearm, StationData, False, ""), """", ""))
                    If HasRearm Then
                        Mdata(Block, 15) = 1
                    Else
                        Mdata(Block, 15) = 0
                    End If

                    HasRepair = False
                    HasRepair = CBool(Replace(GetSystem("has_repair", HasRepair, StationData, False, ""), """", ""))
                    If HasRepair Then
                        Mdata(Block, 14) = 1
                    Else
                        Mdata(Block, 14) = 0
                    End If

                    HasMaterialTrader = False
                    HasMaterialTrader = CBool(Replace(GetSystem("has_material_trader", HasMaterialTrader, StationData, False, ""), """", ""))
                    If HasMaterialTrader Then
                        Mdata(Block, 36) = 1
                    Else
                        Mdata(Block, 36) = 0
                    End If

                    HasTechnologyBroker = False
                    HasTechnologyBroker = CBool(Replace(GetSystem("has_technology_broker", HasTechnologyBroker, StationData, False, ""), """", ""))
                    If HasTechnologyBroker Then
                        Mdata(Block, 35) = 1
                    Else
                        Mdata(Block, 35) = 0
                    End If

                    HasInterstellarFactors = False
                    HasInterstellarFactors = CBool(Replace(GetSystem("has_interstellar_factors", HasInterstellarFactors, StationData, False, ""), """", ""))
                    If HasInterstellarFactors Then
                        Mdata(Block, 31) = 1
                    Else
                        Mdata(Block, 31) = 0
                    End If

                    HasOutfitting = False
                    ModulesKey = "selling_modules"
                    HasOutfitting = CBool(Replace(GetSystem("has_outfitting", HasOutfitting, StationData, False, ""), """", ""))
                    If HasOutfitting Then
                        Mdata(Block, 16) = 1
                        ' The + 3 steps over the closing quote, colon and opening bracket after
                        ' the key, so StartPos is the first character inside the list. EndPos
                        ' lands one past the ], so the length EndPos - StartPos - 1 takes exactly
                        ' the text inside, with quotes kept.
                        StartPos = InStr(StationData, ModulesKey) + Len(ModulesKey) + 3
                        EndPos = InStr(Mid(StationData, StartPos), "]") + StartPos
                        Section = Mid(StationData, StartPos, EndPos - StartPos - 1)
                        ' An outfitting flag with an empty module list is still stored as 0.
                        If Section = "" Then
                            Mdata(Block, 16) = 0
                            Mdata(Block, 39) = ""
                        Else
                            Mdata(Block, 16) = 1
                            Mdata(Block, 39) = Section
                        End If
                    Else
                        Mdata(Block, 16) = 0
                        Mdata(Block, 39) = ""
                    End If

                    HasShipyard = False
                    ShipsKey = "selling_ships"
                    Ships = 0
                    HasShipyard = CBool(Replace(GetSystem("has_shipyard", HasShipyard, StationData, False, ""), """", ""))
                    If HasShipyard Then
                        Mdata(Block, 17) = 1
                        ' Column 21 gets the selling_ships value as a Long; without a shipyard it
                        ' is 0.
                        Ships = GetSystem(ShipsKey, Ships, StationData, False, "")
                        Mdata(Block, 21) = Ships
                    Else
                        Mdata(Block, 17) = 0
                        Mdata(Block, 21) = 0
                    End If

                    EconomiesKey = "economies"
                    ' For text starting "economies":[3,5], the key is found at 2 and StartPos = 2
                    ' + 9 + 3 = 14. Mid from 14 is 3,5], the ] is at relative position 4, EndPos =
                    ' 4 - 1 + 14 = 17, and the section is 3,5.
                    StartPos = InStr(StationData, EconomiesKey) + Len(EconomiesKey) + 3
                    EndPos = InStr(Mid(StationData, StartPos), "]") - 1 + StartPos
                    Section = Replace(Mid(StationData, StartPos, EndPos - StartPos), """", "")

                    If Not IsNothing(Section) Then
                        Parts = Section.Split(","c)
                        ' An empty list gives one empty part, and both economies become 0. A
                        ' single entry leaves the second at 0, and entries past the second are
                        ' ignored.
                        If Parts(0) = "" Then
                            Economy1 = "0"
                            Economy2 = "0"
                        Else
                            Economy1 = Parts(0)
                            If Parts.Length > 1 Then Economy2 = Parts(1) Else Economy2 = "0"
                        End If
                    Else
                        Economy1 = "0"
                        Economy2 = "0"
                    End If
                    ' CInt needs numeric text here, which is why the quotes were removed from the
                    ' section.
                    Mdata(Block, 7) = CInt(Economy1)
                    Mdata(Block, 8) = CInt(Economy2)

                    FactionKey = "controllingFaction"
                    Faction = ""
                    StatesKey = "states"
                    Dim States As String = ""
                    Faction = GetSystem(FactionKey, Faction, StationData, False, "")
                    ' States are read and uppercased only when a controlling faction is present;
                    ' otherwise both columns are emptied.
                    If Faction <> "" Then
                        Mdata(Block, 26) = Faction
                        States = UCase(GetSystem(StatesKey, States, StationData, False, ""))
                        Mdata(Block, 27) = States
                    Else
                        Mdata(Block, 26) = ""
                        Mdata(Block, 27) = ""
                    End If

                    Dim XVal As Long = 0
                    For Z As Integer = 1 To AzPlayerShips
                        If Ar_PlayerShips(Z, 4) = Ar_DBRegMarkets(Row, 4) And Ar_PlayerShips(Z, 5) = Ar_DBRegMarkets(Row, 2) Then
                            ' Each player ship docked here (its columns 4 and 5 match this row's
                            ' columns 4 and 2) ORs in 2 to the power of its column 2 value; ships 0
                            ' and 3 give 1 + 8 = 9.
                            XVal = XVal Or CLng(2 ^ CDbl(Ar_PlayerShips(Z, 2)))
                        End If
                    Next
                    Mdata(Block, 19) = XVal

                    ' The first rare whose column 7 equals this row's column 38 supplies column
                    ' 20. Without a match, the value copied from the row stays.
                    For Z As Integer = 1 To AzRares
                        If Ar_DBRares(Z, 7) = Ar_DBRegMarkets(Row, 38) Then
                            Mdata(Block, 20) = Ar_DBRares(Z, 1)
                            Exit For
                        End If
                    Next

                    Dim ProhibitedKey As String = "prohibitedCommodities"
                    Dim NoProhibited As String = ""
                    StartPos = InStr(StationData, ProhibitedKey) + Len(ProhibitedKey) + 3
                    EndPos = InStr(Mid(StationData, StartPos), "]") - 1 + StartPos
                    ' An empty list leaves EndPos equal to StartPos, so the column gets an empty
                    ' string. Otherwise the quotes are removed and the comma-separated text is
                    ' kept whole.
                    If EndPos > StartPos Then
                        Section = Replace(Mid(StationData, StartPos, EndPos - StartPos), """", "")
                        Mdata(Block, 37) = Section
                    Else
                        Mdata(Block, 37) = NoProhibited
                    End If

                    ' Column 34 was set to UpdatedAt before the copy, so the write-back keeps the
                    ' new timestamp.
                    Mdata(Block, 34) = Ar_DBRegMarkets(Row, 34)

                    ' Copying the whole scratch row back stores every parsed column for this row
                    ' in one pass.
                    For u As Integer = 1 To UBound(Ar_DBRegMarkets, 2)
                        Ar_DBRegMarkets(Row, u) = Mdata(Block, u)
                    Next

                End If
            End If
            ' The abort check comes before timing, so an aborted row is neither timed nor counted,
            ' and leaving the loop still reaches the ready flag.
            If AbortUpdate Then Exit For
            EndTime = Now
            Dim Elapsed As New TimeSpan
            Elapsed = EndTime.Subtract(StartTime)
            ' Every block adds to the same totals, so Interlocked keeps the sums of elapsed ticks
            ' and processed rows exact under concurrency; skipped rows are included.
            Threading.Interlocked.Add(ProcTicks, Elapsed.Ticks)
            Threading.Interlocked.Increment(AzProcessed)
        Next
        PP_Stations_BlockReady(Block) = True

    End Sub
End Module
