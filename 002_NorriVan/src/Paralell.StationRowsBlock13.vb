' Refreshes one slice of the market table, block 13, from station text held in StationStr. Each
' row is compared on column 34 against the text's updated_at value, and only newer rows are
' rebuilt. A rebuilt row is copied into the block's scratch row Mdata(BlockID, …), has its service
' flags, economies, faction, ship, rare and prohibited-goods columns overwritten, and is then
' copied back. PP_Stations_BlockReady(BlockID) is False while the block runs and True once it
' finishes or aborts. Timing and progress go into the shared ProcTicks and AzProcessed counters.
Partial Module Paralell
    Sub C32_Station_Block13()
        Dim BlockID As Integer = 13
        Dim MF1 As Date
        Dim MF2 As Date
        Dim t_span As TimeSpan
        Dim Commaloc, CommaLoc2 As Integer
        Dim SubStr As String
        Dim TArr() As String
        Dim XEndLimit As Integer
        Dim XStart As Integer
        Dim XRepeat As Integer
        Dim Eds_System As String
        Dim UpdatedAt, UpdatedAtL As Integer
        Dim hasBlackMarket, hasRefuel, hasRearm, hasRepair, hasMatTrader, hasTechBroker, Hasintstellarfactors, hasOutfitting, hasShipyard As Boolean
        Dim RES1 As String
        Dim E1, E2 As String
        Dim ControllingFaction, States As String
        PP_Stations_BlockReady(BlockID) = False
        ' Only the block whose number equals UsedCPUCores runs to AzDBRegMarkets, so it also takes
        ' the leftover rows. Other blocks stop at BR * BlockID, so with BR = 100 this block covers
        ' rows 1201 to 1300.
        If UsedCPUCores = BlockID Then
            XEndLimit = AzDBRegMarkets
        Else
            XEndLimit = BR * BlockID
        End If
        For XStart = BR * (BlockID - 1) + 1 To XEndLimit
            MF1 = Now
            ' StationStr is indexed from zero while table rows start at one, hence XStart - 1.
            Eds_System = StationStr(XStart - 1)
            If IsNothing(Eds_System) = False Then
                NoUpdate(BlockID) = False
                UpdatedAt = CInt(Ar_DBRegMarkets(XStart, 34))
                UpdatedAtL = CInt(GetSystem("updated_at", 0, Eds_System, False, ""))
                ' Equal timestamps also count as no update. A newer timestamp is written into
                ' column 34 before the row is copied into Mdata, so the copy-back keeps it.
                If UpdatedAt >= UpdatedAtL Then
                    NoUpdate(BlockID) = True
                Else
                    Ar_DBRegMarkets(XStart, 34) = UpdatedAtL
                End If
                If NoUpdate(BlockID) = False Then
                    ' The whole row is copied first, so columns this routine never rewrites come
                    ' back unchanged at the copy-back below.
                    For XRepeat = 1 To UBound(Ar_DBRegMarkets, 2)
                        Mdata(BlockID, XRepeat) = Ar_DBRegMarkets(XStart, XRepeat)
                    Next

                    DoUpdate = True
                    Mdata(BlockID, 28) = GetSystem("government""", "", Eds_System, False, "")
                    Mdata(BlockID, 6) = CInt(GetSystem("allegiance", 0, Eds_System, False, ""))

                    ' A nonzero column 12 is kept, and the type is read only when the column is
                    ' zero.
                    If Mdata(BlockID, 12) = 0 Then 'Automated type ONLY if not happend to be St Type
                        Mdata(BlockID, 12) = CInt(GetSystem("type", 0, Eds_System, False, ""))
                    End If

                    ' Quotes are stripped before CBool, because CBool throws on text other than a
                    ' boolean word. The same pattern repeats for each service flag below.
                    hasBlackMarket = CBool(Replace(GetSystem("has_blackmarket", False, Eds_System, False, ""), """", ""))
                    If hasBlackMarket = True Then
                        Mdata(BlockID, 18) = 1
                    Else
                        Mdata(BlockID, 18) = 0
                    End If

                    hasRefuel = CBool(Replace(GetSystem("has_refuel", False, Eds_System, False, ""), """", ""))
                    If hasRefuel = True Then
                        Mdata(BlockID, 13) = 1
                    Else
                        Mdata(BlockID, 13) = 0
                    End If

                    hasRearm = CBool(Replace(GetSystem("has_rearm", False, Eds_System, False, ""), """", ""))
                    If hasRearm = True Then
                        Mdata(BlockID, 15) = 1
                    Else
                        Mdata(BlockID, 15) = 0
                    End If

                    hasRepair = CBool(Replace(GetSystem("has_repair", False, Eds_System, False, ""), """", ""))
                    If hasRepair = True Then
                        Mdata(BlockID, 14) = 1
                    Else
                        Mdata(BlockID, 14) = 0
                    End If

                    hasMatTrader = CBool(Replace(GetSystem("has_material_trader", False, Eds_System, False, ""), """", ""))
                    If hasMatTrader = True Then
                        Mdata(BlockID, 36) = 1
                    Else
                        Mdata(BlockID, 36) = 0
                    End If

                    hasTechBroker = CBool(Replace(GetSystem("has_technology_broker", False, Eds_System, False, ""), """", ""))
                    If hasTechBroker = True Then
                        Mdata(BlockID, 35) = 1
                    Else
                        Mdata(BlockID, 35) = 0
                    End If

                    Hasintstellarfactors = CBool(Replace(GetSystem("has_interstellar_factors", False, Eds_System, False, ""), """", ""))
                    If Hasintstellarfactors = True Then
                        Mdata(BlockID, 31) = 1
                    Else
                        Mdata(BlockID, 31) = 0
                    End If

                    hasOutfitting = CBool(Replace(GetSystem("has_outfitting", False, Eds_System, False, ""), """", ""))


                    If hasOutfitting = True Then
                        Mdata(BlockID, 16) = 1
                        SubStr = "selling_modules"
                        ' The position skips the key name plus three more characters to reach the
                        ' start of the list contents.
                        Commaloc = InStr(Eds_System, SubStr) + Len(SubStr) + 3
                        ' Adding Commaloc to the offset of "]" points one past the bracket, so the
                        ' length below subtracts 1. For example, with Commaloc 50 and "]" at 55,
                        ' InStr returns 6, CommaLoc2 is 56 and five characters, 50 to 54, are
                        ' taken.
                        CommaLoc2 = InStr(Mid(Eds_System, Commaloc), "]") + Commaloc
                        RES1 = Mid(Eds_System, Commaloc, CommaLoc2 - Commaloc - 1)
                        ' An outfitting station with an empty module list is stored as having no
                        ' outfitting.
                        If RES1 = "" Then
                            Mdata(BlockID, 16) = 0
                            Mdata(BlockID, 39) = ""
                        Else
                            Mdata(BlockID, 16) = 1
                            Mdata(BlockID, 39) = RES1
                        End If
                    Else
                        Mdata(BlockID, 16) = 0
                        Mdata(BlockID, 39) = ""
                    End If

                    hasShipyard = CBool(Replace(GetSystem("has_shipyard", False, Eds_System, False, ""), """", ""))
                    If hasShipyard = True Then
                        Mdata(BlockID, 17) = 1
                        Mdata(BlockID, 21) = CLng(GetSystem("selling_ships", 0L, Eds_System, False, ""))
                    Else
                        Mdata(BlockID, 17) = 0
                        Mdata(BlockID, 21) = 0
                    End If

                    'Economy
                    SubStr = "economies"
                    Commaloc = InStr(Eds_System, SubStr) + Len(SubStr) + 3
                    ' Here the -1 makes CommaLoc2 the index of "]" itself, so the length is just
                    ' CommaLoc2 - Commaloc. For example, Commaloc 50 and "]" at 53 give a length
                    ' of 3.
                    CommaLoc2 = InStr(Mid(Eds_System, Commaloc), "]") - 1 + Commaloc
                    RES1 = Replace(Mid(Eds_System, Commaloc, CommaLoc2 - Commaloc), """", "")
                    If IsNothing(RES1) = False Then
                        TArr = RES1.Split(",")
                        ' An empty list gives economies 0 and 0, and a single entry gives a second
                        ' economy of 0. CInt below needs each entry to be numeric text.
                        If TArr(0) = "" Then
                            E1 = "0"
                            E2 = "0"
                        Else
                            E1 = TArr(0)
                            If TArr.Length > 1 Then E2 = TArr(1) Else E2 = "0"
                        End If
                    Else
                        E1 = "0"
                        E2 = "0"
                    End If

                    Mdata(BlockID, 7) = CInt(E1)
                    Mdata(BlockID, 8) = CInt(E2)

                    ControllingFaction = GetSystem("controllingFaction", "", Eds_System, False, "")
                    ' The states column is read only when a controlling faction exists; otherwise
                    ' both columns are cleared.
                    If ControllingFaction <> "" Then
                        Mdata(BlockID, 26) = ControllingFaction
                        States = UCase(GetSystem("states", "", Eds_System, False, ""))
                        Mdata(BlockID, 27) = States
                    Else
                        Mdata(BlockID, 26) = ""
                        Mdata(BlockID, 27) = ""
                    End If

                    'Detect player ships
                    Dim XVal As Long = 0
                    ' A ship matches when its columns 4 and 5 equal the market row's columns 4 and
                    ' 2. Two matching ships of the same type set the same bit once, because the
                    ' bits are combined with Or.
                    For XRepeat = 1 To AzPlayerShips
                        If Ar_PlayerShips(XRepeat, 4) = Ar_DBRegMarkets(XStart, 4) And Ar_PlayerShips(XRepeat, 5) = Ar_DBRegMarkets(XStart, 2) Then
                            ' Each matching ship adds 2 to the power of its type, so types 1 and 3
                            ' give 2 + 8 = 10.
                            XVal = XVal Or CLng(2 ^ Ar_PlayerShips(XRepeat, 2))
                        End If
                    Next

                    Mdata(BlockID, 19) = XVal

                    ' Only the first rare whose column 7 matches column 38 is used. With no match,
                    ' column 20 keeps the value copied from the row.
                    For XRepeat = 1 To AzRares
                        If Ar_DBRares(XRepeat, 7) = Ar_DBRegMarkets(XStart, 38) Then
                            Mdata(BlockID, 20) = Ar_DBRares(XRepeat, 1)
                            Exit For
                        End If
                    Next

                    SubStr = "prohibitedCommodities"
                    Dim DefVal As String = ""
                    Commaloc = InStr(Eds_System, SubStr) + Len(SubStr) + 3
                    CommaLoc2 = InStr(Mid(Eds_System, Commaloc), "]") - 1 + Commaloc
                    ' An empty list leaves CommaLoc2 equal to Commaloc, so column 37 is cleared
                    ' instead of taking a slice.
                    If CommaLoc2 > Commaloc Then
                        RES1 = Replace(Mid(Eds_System, Commaloc, CommaLoc2 - Commaloc), """", "")
                        Mdata(BlockID, 37) = RES1
                    Else
                        Mdata(BlockID, 37) = DefVal
                    End If

                    Mdata(BlockID, 34) = Ar_DBRegMarkets(XStart, 34)
                    ' Writing Mdata back to the row is the only step that changes Ar_DBRegMarkets,
                    ' apart from column 34 set earlier.
                    For XRepeat = 1 To UBound(Ar_DBRegMarkets, 2)
                        Ar_DBRegMarkets(XStart, XRepeat) = Mdata(BlockID, XRepeat)
                    Next
                End If
            End If

            ' The abort is checked after each row. On abort the current row is not timed or
            ' counted, but the ready flag is still set below.
            If AbortUpdate = True Then Exit For
            MF2 = Now
            t_span = MF2.Subtract(MF1)
            ' Interlocked keeps the add and increment atomic when other threads update the same
            ' counters.
            Threading.Interlocked.Add(ProcTicks, t_span.Ticks)
            Threading.Interlocked.Increment(AzProcessed)
        Next
        PP_Stations_BlockReady(BlockID) = True
    End Sub

End Module
