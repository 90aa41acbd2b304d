' Refreshes one block of station rows, block 21, inside the shared market table Ar_DBRegMarkets
' from the station text held in StationStr. The block covers rows BR*20+1 to BR*21, or to
' AzDBRegMarkets when this is the last block. A row is updated only when its updated_at value is
' newer than column 34. The row is then copied into this block's own Mdata scratch row,
' overwritten with fields parsed from the text, and copied back. PP_Stations_BlockReady(21) is
' cleared on entry and set on exit, and the shared ProcTicks and AzProcessed counters are updated
' through Interlocked.
Partial Module Paralell
    Public Sub C32_Station_Block21()
        Dim BlockNr As Integer
        Dim t3 As Date
        Dim t4 As Date
        BlockNr = 21
        PP_Stations_BlockReady(BlockNr) = False
        Dim tDiff As TimeSpan
        Dim x As Integer
        Dim braceBegin As Integer
        Dim braceEnd As Integer
        Dim typeList As String
        Dim RowData As String
        Dim sVal As String
        Dim StationArray() As String
        Dim BlockMax As Integer
        Dim BlockMin As Integer
        ' The block whose number equals UsedCPUCores is the last one and takes every remaining row
        ' up to AzDBRegMarkets. For example, with BR = 100 and a higher core count, this block
        ' covers rows 2001 to 2100.
        If UsedCPUCores = BlockNr Then
            BlockMax = AzDBRegMarkets
        Else
            BlockMax = BR * BlockNr
        End If
        BlockMin = BR * (BlockNr - 1) + 1
        For i = BlockMin To BlockMax
            t3 = Now
            ' StationStr is indexed from zero while the market rows start at 1, so row i reads
            ' entry i-1.
            RowData = StationStr(i - 1)
            If Not IsNothing(RowData) Then
                NoUpdate(BlockNr) = False
                ' Column 34 holds the last stored updated_at value. A row is rewritten only when
                ' the text carries a larger one, and the new value is saved straight away so that
                ' it is copied back with the rest.
                Dim TestInt As Integer = Ar_DBRegMarkets(i, 34)
                Dim RefInt As Integer = GetSystem("updated_at", 0, RowData, False) 'returns int (0)
                If TestInt >= RefInt Then
                    'No update needed' System is already deemed "fresh" in DB
                    NoUpdate(BlockNr) = True
                Else
                    'System needs update to DB
                    Ar_DBRegMarkets(i, 34) = RefInt
                End If
                If Not NoUpdate(BlockNr) Then
                    Dim g As String
                    Dim a As Integer
                    Dim cb_BlackMarket As Boolean 'has_blackmarket
                    Dim cb_refuel As Boolean ' has_refuel
                    Dim cb_rearm As Boolean ' has_rearm
                    Dim cb_repair As Boolean ' has_repair
                    Dim cb_trader As Boolean ' has_material_trader
                    Dim cb_broker As Boolean ' has_technology_broker
                    Dim cb_factors As Boolean ' has_interstellar_factors
                    Dim cb_outfit As Boolean '' has_outfitting
                    Dim ModuleString As String 'selling_modules
                    Dim si_broker As Integer
                    Dim cb_shipy As Boolean ' has_shipyard
                    Dim ShipsReady As String ''selling_ships
                    Dim SS As Long
                    Dim tx As String
                    Dim EARS As String 'economies
                    Dim carr As String() 'economies
                    Dim El As String ' economies 1 And 2
                    Dim sys_FactionName As String
                    Dim sys_FactionState As String
                    Dim cb_Restricted As String = "" 'prohibitedCommodities
                    ' Mdata is indexed by block number, so each block works in its own scratch
                    ' row. Loading every column first keeps the values that are not parsed below.
                    For c = 1 To UBound(Ar_DBRegMarkets, 2)
                        Mdata(BlockNr, c) = Ar_DBRegMarkets(i, c)
                    Next c
                    ' DoUpdate is set whenever any row in any block changes, and it is never
                    ' cleared here.
                    DoUpdate = True
                    g = GetSystem("government""", "", RowData, False) 'String returned
                    Mdata(BlockNr, 28) = g
                    a = GetSystem("allegiance", 0, RowData, False) 'Returns int (0)
                    Mdata(BlockNr, 6) = a
                    ' The type is filled from the text only when the stored value is zero. A
                    ' nonzero type already in the table is kept.
                    If Mdata(BlockNr, 12) = 0 Then
                        Mdata(BlockNr, 12) = GetSystem("type", 0, RowData, False) 'Returns int (0)
                    End If
                    ' Quotes are stripped before CBool, so both a quoted and an unquoted true or
                    ' false convert. Each service flag is stored as 1 or 0.
                    cb_BlackMarket = CBool(Replace(GetSystem("has_blackmarket", False, RowData, False), """", ""))
                    If cb_BlackMarket Then
                        Mdata(BlockNr, 18) = 1
                    Else
                        Mdata(BlockNr, 18) = 0
                    End If
                    cb_refuel = CBool(Replace(GetSystem("has_refuel", False, RowData, False), """", ""))
                    If cb_refuel Then
                        Mdata(BlockNr, 13) = 1
                    Else
                        Mdata(BlockNr, 13) = 0
                    End If
                    cb_rearm = CBool(Replace(GetSystem("has_rearm", False, RowData, False), """", ""))
                    If cb_rearm Then
                        Mdata(BlockNr, 15) = 1
                    Else
                        Mdata(BlockNr, 15) = 0
                    End If
                    cb_repair = CBool(Replace(GetSystem("has_repair", False, RowData, False), """", ""))
                    If cb_repair Then
                        Mdata(BlockNr, 14) = 1
                    Else
                        Mdata(BlockNr, 14) = 0
                    End If
                    cb_trader = CBool(Replace(GetSystem("has_material_trader", False, RowData, False), """", ""))
                    If cb_trader Then
                        Mdata(BlockNr, 36) = 1
                    Else
                        Mdata(BlockNr, 36) = 0
                    End If
                    cb_broker = CBool(Replace(GetSystem("has_technology_broker", False, RowData, False), """", ""))
                    If cb_broker Then
                        Mdata(BlockNr, 35) = 1
                    Else
                        Mdata(BlockNr, 35) = 0
                    End If
                    cb_factors = CBool(Replace(GetSystem("has_interstellar_factors", False, RowData, False), """", ""))
                    If cb_factors Then
                        Mdata(BlockNr, 31) = 1
                    Else
                        Mdata(BlockNr, 31) = 0
                    End If
                    cb_outfit = CBool(Replace(GetSystem("has_outfitting", False, RowData, False), """", ""))
                    If cb_outfit Then
                        Mdata(BlockNr, 16) = 1
                        ModuleString = "selling_modules"
                        ' The start skips the key and the three characters after it. With the key
                        ' at position 10, x = 10 + 15 + 3 = 28. If "]" is the fifth character from
                        ' there, braceEnd = 33 and sVal takes the 4 characters before it.
                        x = InStr(RowData, ModuleString) + Len(ModuleString) + 3
                        braceEnd = InStr(Mid(RowData, x), "]") + x
                        sVal = Mid(RowData, x, braceEnd - x - 1)
                        ' An outfitting flag with an empty module list is stored as 0, so column
                        ' 16 reflects the list and not only the flag.
                        If sVal = "" Then
                            Mdata(BlockNr, 16) = 0
                            Mdata(BlockNr, 39) = ""
                        Else
                            Mdata(BlockNr, 16) = 1
                            Mdata(BlockNr, 39) = sVal
                        End If
                    Else
                        Mdata(BlockNr, 16) = 0
                        Mdata(BlockNr, 39) = ""
                    End If
                    cb_shipy = CBool(Replace(GetSystem("has_shipyard", False, RowData, False), """", ""))
                    If cb_shipy Then
                        Mdata(BlockNr, 17) = 1
                        SS = GetSystem("selling_ships", 0, RowData, False) 'Returns Long (0&)
                        Mdata(BlockNr, 21) = SS
                    Else
                        Mdata(BlockNr, 17) = 0
                        Mdata(BlockNr, 21) = 0
                    End If
                    EARS = "economies"
                    x = InStr(RowData, EARS) + Len(EARS) + 3
                    ' This computes the end as one less than the outfitting version. The substring
                    ' therefore runs to the character just before "]" and has the same length.
                    braceEnd = InStr(Mid(RowData, x), "]") - 1 + x
                    sVal = Replace(Mid(RowData, x, braceEnd - x), """", "")
                    If Not IsNothing(sVal) Then
                        ' The first two comma-separated economies go to columns 7 and 8, and a
                        ' missing one becomes "0". For example, "3,7" stores 3 and 7, and "5"
                        ' stores 5 and 0.
                        carr = sVal.Split(CChar(","))
                        If carr(0) = "" Then
                            El = "0"
                            tx = "0"
                        Else
                            El = carr(0)
                            If carr.Length > 1 Then
                                tx = carr(1)
                            Else
                                tx = "0"
                            End If
                        End If
                    Else
                        El = "0"
                        tx = "0"
                    End If
                    Mdata(BlockNr, 7) = CInt(El)
                    Mdata(BlockNr, 8) = CInt(tx)
                    sys_FactionName = GetSystem("controllingFaction", "", RowData, False)
                    ' The faction state is read only when a controlling faction exists. It is
                    ' upper-cased before storing, and both columns are blanked otherwise.
                    If sys_FactionName <> "" Then
                        Mdata(BlockNr, 26) = sys_FactionName
                        sys_FactionState = UCase(GetSystem("states", "", RowData, False))
                        Mdata(BlockNr, 27) = sys_FactionState
                    Else
                        Mdata(BlockNr, 26) = ""
                        Mdata(BlockNr, 27) = ""
                    End If
                    Dim XVal As Long = 0
                    ' Builds a bit mask over the player ships whose columns 4 and 5 match this
                    ' market's columns 4 and 2. Each match sets the bit given by the ship's column
                    ' 2. For example, values 1 and 3 give 2 + 8 = 10, and a repeated value leaves
                    ' the mask unchanged.
                    For c = 1 To AzPlayerShips
                        If Ar_PlayerShips(c, 4) = Ar_DBRegMarkets(i, 4) And Ar_PlayerShips(c, 5) = Ar_DBRegMarkets(i, 2) Then
                            XVal = XVal Or CLng(2 ^ CDbl(Ar_PlayerShips(c, 2)))
                        End If
                    Next c
                    Mdata(BlockNr, 19) = XVal
                    ' Only the first rare entry whose column 7 matches market column 38 is used.
                    ' If none match, column 20 keeps the value copied from the table.
                    For c = 1 To AzRares
                        If Ar_DBRares(c, 7) = Ar_DBRegMarkets(i, 38) Then
                            Mdata(BlockNr, 20) = Ar_DBRares(c, 1)
                            Exit For
                        End If
                    Next c
                    Dim arch = "prohibitedCommodities"
                    x = InStr(RowData, arch) + Len(arch) + 3
                    braceEnd = InStr(Mid(RowData, x), "]") - 1 + x
                    ' braceEnd equals x when "]" follows immediately, meaning an empty list. In
                    ' that case the stored value falls back to cb_Restricted instead.
                    If braceEnd > x Then
                        sVal = Replace(Mid(RowData, x, braceEnd - x), """", "")
                        Mdata(BlockNr, 37) = sVal
                    Else
                        Mdata(BlockNr, 37) = cb_Restricted
                    End If
                    Mdata(BlockNr, 34) = Ar_DBRegMarkets(i, 34)
                    ' Writing the scratch row back completes the update of row i. Only this
                    ' block's rows of the shared table are touched.
                    For c = 1 To UBound(Ar_DBRegMarkets, 2)
                        Ar_DBRegMarkets(i, c) = Mdata(BlockNr, c)
                    Next c
                End If
            End If
            ' AbortUpdate is checked only after a row has been fully written back, so an abort
            ' never leaves a row half copied. Aborted rows are not timed or counted.
            If AbortUpdate Then
                Exit For
            Else
                t4 = Now
                tDiff = t4.Subtract(t3)
                ' Interlocked keeps ProcTicks and AzProcessed consistent when other blocks add to
                ' them concurrently. Skipped rows and empty entries are counted too.
                Threading.Interlocked.Add(ProcTicks, tDiff.Ticks)
                Threading.Interlocked.Increment(AzProcessed)
            End If
        Next

        ' The ready flag is set even after an abort, so anything waiting on it is released either
        ' way.
        PP_Stations_BlockReady(BlockNr) = True
    End Sub


End Module
