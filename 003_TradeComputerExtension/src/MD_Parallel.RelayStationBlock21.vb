' Refreshes the rows of the station table Ar_RelayRegMarkets that belong to parallel block 21,
' using the raw text for each station in StationStr. A row is reparsed only when its updated_at
' value is newer than the stored one, or when RenewData is set. A reparsed row is copied into this
' block's scratch row Mdata(21, ·), overwritten field by field from the text and from the
' player-ship and rares tables, and then copied back. PP_Station_BlockReady(21) is False while the
' loop runs and becomes True once it ends, even after an abort. Time spent and row counts are
' added to ProcTicks and AzProcessed through Interlocked calls.
Partial Module MD_Parallel

    Public Sub C32_Relay_Station_Block21()
        ' The block number selects both the row range and the Mdata, NoUpdate and
        ' PP_Station_BlockReady entries that this routine writes.
        Dim Proc As Integer = 21
        PP_Station_BlockReady(Proc) = False
        Dim Start, Stop_ As DateTime
        Dim DiffTimer As TimeSpan
        Dim Result, pos, pos2 As Integer
        Dim trans As String
        Dim RowsWithEvents As Object

        ' When this block is the last one (its number equals UsedCPUCores), it runs to AzArr so
        ' the leftover rows are covered; any other block stops at BR*Proc. For example, with BR =
        ' 100 this block covers rows 2001 to 2100.
        If UsedCPUCores = Proc Then
            Result = AzArr  'result is maximum of array for last block of data
        Else
            Result = (BR * Proc)
        End If
        For x As Integer = BR * (Proc - 1) + 1 To Result

            Start = Now()
            ' Table rows start at 1 while StationStr starts at 0, hence x - 1. A Nothing entry
            ' leaves the row untouched, but it is still timed and counted.
            Dim pstr As String = StationStr(x - 1)
            If Not IsNothing(pstr) Then
                NoUpdate(Proc) = False
                ' Column 34 holds the updated_at value last applied to this row. When the row is
                ' reparsed, the new value is stored there first, so the copy into Mdata below
                ' already carries it.
                Dim CheckTime As Integer = CInt(Ar_RelayRegMarkets(x, 34))
                Dim updateStr = "updated_at"
                Dim updateAt As Integer = 0
                updateAt = CInt(GetSystem(updateStr, updateAt, pstr, ""))
                If CheckTime >= updateAt And RenewData = False Then
                    NoUpdate(Proc) = True
                Else
                    Ar_RelayRegMarkets(x, 34) = updateAt
                End If
                If Not NoUpdate(Proc) Then
                    ' Starting from the current row means any column not rewritten below keeps its
                    ' value, for example column 20 when no rare matches.
                    For x1 As Integer = 1 To UBound(Ar_RelayRegMarkets, 2)
                        Mdata(Proc, x1) = Ar_RelayRegMarkets(x, x1)
                    Next
                    ' This routine only ever sets DoUpdate to True, so the flag marks that at
                    ' least one row was reparsed.
                    DoUpdate = True
                    Dim Systemgovernment As String = "government"""
                    Dim SystemgovernmentL As String = ""
                    SystemgovernmentL = GetSystem(Systemgovernment, SystemgovernmentL, pstr, "")  ' get system government string as string from pstr string
                    Mdata(Proc, 28) = SystemgovernmentL
                    Dim Systemallegiance As String = "allegiance"
                    Dim SystemallegianceL As Integer = 0
                    SystemallegianceL = GetSystem(Systemallegiance, SystemallegianceL, pstr, "")
                    Mdata(Proc, 6) = SystemallegianceL
                    ' The type is read from the text only when the row has none (0); a nonzero
                    ' type is kept.
                    If Mdata(Proc, 12) = 0 Then
                        Dim Systemtype As String = "type"
                        Dim SystemtypeL As Integer = 0
                        SystemtypeL = GetSystem(Systemtype, SystemtypeL, pstr, "")
                        Mdata(Proc, 12) = SystemtypeL
                    End If
                    Dim SBlackmarket As String = "has_blackmarket"
                    Dim SBlackmarketL As Boolean = False
                    ' Quotes are stripped before CBool, so true and "true" convert alike. Any text
                    ' that is not a Boolean makes CBool throw.
                    SBlackmarketL = CBool(Replace(GetSystem(SBlackmarket, SBlackmarketL, pstr, ""), """", ""))
                    If SBlackmarketL Then Mdata(Proc, 18) = 1 Else Mdata(Proc, 18) = 0
                    Dim SRefuel As String = "has_refuel"
                    Dim SRefuelL As Boolean = False
                    SRefuelL = CBool(Replace(GetSystem(SRefuel, SRefuelL, pstr, ""), """", ""))
                    If SRefuelL Then Mdata(Proc, 13) = 1 Else Mdata(Proc, 13) = 0
                    Dim SReArm As String = "has_rearm"
                    Dim SReArmL As Boolean = False
                    SReArmL = CBool(Replace(GetSystem(SReArm, SReArmL, pstr, ""), """", ""))
                    If SReArmL Then Mdata(Proc, 15) = 1 Else Mdata(Proc, 15) = 0
                    Dim SRepair As String = "has_repair"
                    Dim SRepairL As Boolean = False
                    SRepairL = CBool(Replace(GetSystem(SRepair, SRepairL, pstr, ""), """", ""))
                    If SRepairL Then Mdata(Proc, 14) = 1 Else Mdata(Proc, 14) = 0
                    Dim SMaterialTrader As String = "has_material_trader"
                    Dim SMaterialTraderL As Boolean = False
                    SMaterialTraderL = CBool(Replace(GetSystem(SMaterialTrader, SMaterialTraderL, pstr, ""), """", ""))
                    If SMaterialTraderL Then Mdata(Proc, 36) = 1 Else Mdata(Proc, 36) = 0
                    Dim STechBroker As String = "has_technology_broker"
                    Dim STechBrokerL As Boolean = False
                    STechBrokerL = CBool(Replace(GetSystem(STechBroker, STechBrokerL, pstr, ""), """", ""))
                    If STechBrokerL Then Mdata(Proc, 35) = 1 Else Mdata(Proc, 35) = 0
                    Dim SInterstellar As String = "has_interstellar_factors"
                    Dim SInterstellarL As Boolean = False
                    SInterstellarL = CBool(Replace(GetSystem(SInterstellar, SInterstellarL, pstr, ""), """", ""))
                    If SInterstellarL Then Mdata(Proc, 31) = 1 Else Mdata(Proc, 31) = 0
                    Dim SOutfitting As String = "has_outfitting"
                    Dim SOutfittingL As Boolean = False
                    Dim Soutfittingstring As String = "selling_modules"
                    SOutfittingL = CBool(Replace(GetSystem(SOutfitting, SOutfittingL, pstr, ""), """", ""))
                    If SOutfittingL Then
                        Mdata(Proc, 16) = 1
                        ' The offset of 3 skips the closing quote, colon and opening bracket after
                        ' the key, so pos lands on the first character inside the list, and trans
                        ' runs up to the next ]. For selling_modules":[12,34] trans is 12,34. An
                        ' empty list gives an empty trans, which clears the outfitting flag even
                        ' though has_outfitting was true.
                        pos = InStr(pstr, Soutfittingstring) + Len(Soutfittingstring) + 3
                        pos2 = InStr(Mid$(pstr, pos), "]") + pos
                        trans = Mid$(pstr, pos, pos2 - pos - 1)
                        If trans = "" Then
                            Mdata(Proc, 16) = 0
                            Mdata(Proc, 39) = "" ' unlisted module string
                        Else
                            Mdata(Proc, 16) = 1
                            Mdata(Proc, 39) = trans
                        End If
                    Else
                        Mdata(Proc, 16) = 0
                        Mdata(Proc, 39) = "" ' unlisted module string
                    End If
                    Dim SShipyard As String = "has_shipyard"
                    Dim SShipyardL As Boolean = False
                    Dim Sshipyardstring As String = "selling_ships"
                    Dim Sshipyardtrans As Long = 0
                    SShipyardL = CBool(Replace(GetSystem(SShipyard, SShipyardL, pstr, ""), """", ""))
                    If SShipyardL Then
                        Mdata(Proc, 17) = 1
                        Sshipyardtrans = GetSystem(Sshipyardstring, Sshipyardtrans, pstr, "")
                        Mdata(Proc, 21) = Sshipyardtrans
                    Else
                        Mdata(Proc, 17) = 0
                        Mdata(Proc, 21) = 0
                    End If

                    Dim SEcon As String = "economies"
                    Dim Me1, Me2 As String
                    ' This uses the same bracket slicing as the modules, except that the -1 moves
                    ' pos2 onto the ] so the length pos2 - pos excludes it. Quotes are removed,
                    ' and the first two comma-separated entries become columns 7 and 8, with
                    ' missing entries defaulting to 0. For example, ["4","7"] gives 4 and 7, ["4"]
                    ' gives 4 and 0, and [] gives 0 and 0.
                    pos = InStr(pstr, SEcon) + Len(SEcon) + 3
                    pos2 = InStr(Mid$(pstr, pos), "]") - 1 + pos 'update 1.7.1
                    Dim substring As String = Replace(Mid$(pstr, pos, (pos2 - pos)), """", "")
                    If Not IsNothing(substring) Then
                        Dim arstr() As String = substring.Split((","))
                        If arstr(0) = "" Then
                            Me1 = "0"
                            Me2 = "0"
                        Else
                            Me1 = arstr(0)
                            If arstr.Length > 1 Then Me2 = arstr(1) Else Me2 = "0"
                        End If
                    Else
                        Me1 = "0"
                        Me2 = "0"
                    End If
                    Mdata(Proc, 7) = CInt(Me1)
                    Mdata(Proc, 8) = CInt(Me2)
                    Dim controllingFaction As String = "controllingFaction"
                    Dim ControllingFactionL As String = ""
                    Dim StateStr As String = "states"
                    Dim StateStrL As String = ""
                    ControllingFactionL = GetSystem(controllingFaction, ControllingFactionL, pstr, "")
                    ' States are read, upper-cased, only when a controlling faction is present;
                    ' without one, both columns are cleared.
                    If ControllingFactionL <> "" Then
                        Mdata(Proc, 26) = ControllingFactionL
                        StateStrL = UCase(GetSystem(StateStr, StateStrL, pstr, ""))
                        Mdata(Proc, 27) = StateStrL
                    Else
                        Mdata(Proc, 26) = ""
                        Mdata(Proc, 27) = ""
                    End If

                    ' Player ships at this station

                    RowsWithEvents = 0
                    ' Each player ship docked here sets bit 2^(its column 2 value) in a mask. For
                    ' example, values 0 and 3 give 1+8=9.
                    For i0 As Integer = 1 To AzPlayerShips
                        ' A ship matches when its column 4 equals this row's column 4 and its
                        ' column 5 equals this row's column 2.
                        If Ar_PlayerShips(i0, 4) = Ar_RelayRegMarkets(x, 4) And Ar_PlayerShips(i0, 5) = Ar_RelayRegMarkets(x, 2) Then RowsWithEvents = RowsWithEvents Or CLng(2 ^ (Ar_PlayerShips(i0, 2)))
                    Next
                    Mdata(Proc, 19) = RowsWithEvents

                    ' The first rare whose column 8 equals this row's column 38 supplies column
                    ' 20. With no match, column 20 keeps the value copied from the row.
                    For i2 As Long = 1 To AzRares
                        If Ar_DBRares(i2, 8) = Ar_RelayRegMarkets(x, 38) Then
                            Mdata(Proc, 20) = Ar_DBRares(i2, 1)
                            Exit For
                        End If
                    Next

                    Dim SProhibitedcommodities As String = "prohibitedCommodities"
                    Dim SProhibitedcommoditiesL As String = ""
                    ' For an empty list the ] sits right at pos, so pos2 equals pos and the column
                    ' gets the empty string instead of a slice.
                    pos = InStr(pstr, SProhibitedcommodities) + Len(SProhibitedcommodities) + 3
                    pos2 = InStr(Mid$(pstr, pos), "]") - 1 + pos
                    If pos2 > pos Then
                        substring = Replace(Mid$(pstr, pos, (pos2 - pos)), """", "")
                        Mdata(Proc, 37) = substring
                    Else
                        Mdata(Proc, 37) = SProhibitedcommoditiesL
                    End If

                    Mdata(Proc, 34) = Ar_RelayRegMarkets(x, 34)
                    ' Every column of the scratch row is copied back, so the table row changes
                    ' only after all fields have been parsed.
                    For i1 As Integer = 1 To UBound(Ar_RelayRegMarkets, 2)
                        Ar_RelayRegMarkets(x, i1) = Mdata(Proc, i1)
                    Next
                End If
            End If

            ' The abort flag is checked after each row. Leaving here skips the timing and count
            ' for that row and goes straight to marking the block ready.
            If AbortUpdate Then Exit For

            Stop_ = Now()
            DiffTimer = Stop_.Subtract(Start)
            ' The counters are updated with Interlocked so that concurrent additions from other
            ' callers are not lost.
            Threading.Interlocked.Add(ProcTicks, DiffTimer.Ticks)
            Threading.Interlocked.Increment(AzProcessed)

        Next

        ' This flag is set after an abort as well, so anything waiting on it is released in both
        ' cases.
        PP_Station_BlockReady(Proc) = True
    End Sub

End Module
