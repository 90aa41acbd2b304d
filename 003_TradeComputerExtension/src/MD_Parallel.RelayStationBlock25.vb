' Refreshes one block of relay-station market rows in the shared Ar_RelayRegMarkets table from the
' raw station text held in StationStr, and is the routine for block 25 of the parallel split. For
' each row in its range it reads the station's updated_at value and skips the row when the stored
' value is at least as new, unless RenewData is set. Otherwise it copies the row into this core's
' Mdata slot, overwrites selected columns with values pulled out of the text through GetSystem or
' bracket scanning, and writes the whole row back. PP_Station_BlockReady(25) is cleared on entry
' and set on exit, and per-station time and counts are added to the shared ProcTicks and
' AzProcessed totals.
Partial Module MD_Parallel
    Public Sub C32_Relay_Station_Block25()
        ' Core picks both the row range and the slot used in the per-core arrays Mdata, NoUpdate
        ' and PP_Station_BlockReady.
        Dim Core As Integer = 25 '<<<<<<<<<<Dimension
        ' Stays False while the block runs and is set True at the end, including after an abort
        ' exit.
        PP_Station_BlockReady(Core) = False
        Dim Start As Date
        Dim Finish As Date

        Dim AzContIN As Integer
        Dim Pos As Integer
        Dim Sect As Integer

        Dim idx As Integer
        Dim length As Integer
        Dim BSub As String

        Dim TVar As TimeSpan
        Dim Tempstr As String

        '<----- Relevel 2024-10-28 ----->
        Dim PPval As String
        Dim dec() As String

        Dim Factstr As String
        Dim Fval As String
        Dim Fact2str As String
        Dim Fval2 As String
        Dim HasFlag As Boolean

        Dim TempInt As Integer
        Dim TempLng As Long
        Dim Supval As String

        Dim ItemCR As Integer

        Dim Factstring As String

        Dim Spenk As Object 'Supply and Max PP marker Value

        ' Blocks are BR rows wide; when this is the last used core it runs to AzArr so the
        ' leftover rows are covered. With BR = 100 this block covers rows 2401 to 2500, or 2401 to
        ' AzArr when UsedCPUCores is 25.
        If UsedCPUCores = Core Then
            AzContIN = AzArr
        Else
            AzContIN = (BR * Core)
        End If

        For Pos = BR * (Core - 1) + 1 To AzContIN
            Start = Now
            ' StationStr is zero-based while the table rows start at 1, hence Pos - 1.
            If Not IsNothing(StationStr(Pos - 1)) Then
                NoUpdate(Core) = False

                TempInt = 0
                TempInt = GetSystem("updated_at", TempInt, StationStr(Pos - 1), "")
                ' Column 34 holds the last seen updated_at; a fresh or forced record stores the
                ' new value here before the row is copied, so it is carried through to the
                ' write-back.
                If CInt(Ar_RelayRegMarkets(Pos, 34)) >= TempInt And Not RenewData Then NoUpdate(Core) = True Else Ar_RelayRegMarkets(Pos, 34) = TempInt
                If Not NoUpdate(Core) Then
                    ' Copying the full row first means every column not refreshed below keeps its
                    ' previous value when the row is written back.
                    For idx = 1 To UBound(Ar_RelayRegMarkets, 2)
                        Mdata(Core, idx) = Ar_RelayRegMarkets(Pos, idx)
                    Next

                    'Need to ensure these remain constants on update
                    DoUpdate = True
                    Sect = 28
                    BSub = ""
                    BSub = GetSystem("government""", BSub, StationStr(Pos - 1), "")
                    Mdata(Core, Sect) = BSub

                    Sect = 6
                    ItemCR = 0
                    ItemCR = GetSystem("allegiance", ItemCR, StationStr(Pos - 1), "")
                    Mdata(Core, Sect) = ItemCR

                    '* Must remain a constant
                    If Mdata(Core, 12) = 0 Then
                        Sect = 12
                        ItemCR = 0
                        ItemCR = GetSystem("type", ItemCR, StationStr(Pos - 1), "")
                        Mdata(Core, Sect) = ItemCR
                    End If

                    Sect = 18
                    HasFlag = False
                    ' The flag text has its quotes stripped before CBool, so "true" becomes 1 and
                    ' "false" becomes 0; the same pattern fills columns 13, 15, 14, 36, 35 and 31
                    ' below.
                    HasFlag = CBool(Replace(GetSystem("has_blackmarket", HasFlag, StationStr(Pos - 1), ""), """", ""))
                    If HasFlag Then
                        Mdata(Core, Sect) = 1
                    Else
                        Mdata(Core, Sect) = 0
                    End If

                    Sect = 13
                    HasFlag = False
                    HasFlag = CBool(Replace(GetSystem("has_refuel", HasFlag, StationStr(Pos - 1), ""), """", ""))
                    If HasFlag Then
                        Mdata(Core, Sect) = 1
                    Else
                        Mdata(Core, Sect) = 0
                    End If


                    Sect = 15
                    HasFlag = False
                    HasFlag = CBool(Replace(GetSystem("has_rearm", HasFlag, StationStr(Pos - 1), ""), """", ""))
                    If HasFlag Then
                        Mdata(Core, Sect) = 1
                    Else
                        Mdata(Core, Sect) = 0
                    End If


                    Sect = 14
                    HasFlag = False
                    HasFlag = CBool(Replace(GetSystem("has_repair", HasFlag, StationStr(Pos - 1), ""), """", ""))
                    If HasFlag Then
                        Mdata(Core, Sect) = 1
                    Else
                        Mdata(Core, Sect) = 0
                    End If


                    Sect = 36
                    HasFlag = False
                    HasFlag = CBool(Replace(GetSystem("has_material_trader", HasFlag, StationStr(Pos - 1), ""), """", ""))
                    If HasFlag Then
                        Mdata(Core, Sect) = 1
                    Else
                        Mdata(Core, Sect) = 0
                    End If

                    Sect = 35
                    HasFlag = False
                    HasFlag = CBool(Replace(GetSystem("has_technology_broker", HasFlag, StationStr(Pos - 1), ""), """", ""))
                    If HasFlag Then
                        Mdata(Core, Sect) = 1
                    Else
                        Mdata(Core, Sect) = 0
                    End If

                    Sect = 31
                    HasFlag = False
                    HasFlag = CBool(Replace(GetSystem("has_interstellar_factors", HasFlag, StationStr(Pos - 1), ""), """", ""))
                    If HasFlag Then
                        Mdata(Core, Sect) = 1
                    Else
                        Mdata(Core, Sect) = 0
                    End If

                    Sect = 16
                    HasFlag = False
                    Factstring = "selling_modules"
                    HasFlag = CBool(Replace(GetSystem("has_outfitting", HasFlag, StationStr(Pos - 1), ""), """", ""))
                    If HasFlag Then
                        Mdata(Core, Sect) = 1
                        ' The 3 skips the closing quote, colon and opening bracket after the key,
                        ' so idx lands on the first character inside the list. The next line sets
                        ' length one past the closing bracket, so the Mid length of length - idx -
                        ' 1 takes just the list contents: for a,b] that is 3 characters, giving
                        ' a,b.
                        idx = InStr(StationStr(Pos - 1), Factstring, CompareMethod.Binary) + Len(Factstring) + 3
                        length = InStr(Mid(StationStr(Pos - 1), idx), "]", CompareMethod.Binary) + idx
                        Tempstr = Mid(StationStr(Pos - 1), idx, length - idx - 1)
                        ' An empty module list clears column 16 even when has_outfitting was true,
                        ' and column 39 holds the raw list text.
                        If Tempstr = "" Then
                            Mdata(Core, Sect) = 0
                            Mdata(Core, 39) = ""
                        Else
                            Mdata(Core, Sect) = 1
                            Mdata(Core, 39) = Tempstr
                        End If
                    Else
                        Mdata(Core, Sect) = 0
                        Mdata(Core, 39) = ""
                    End If

                    Sect = 17
                    HasFlag = False
                    Factstring = "selling_ships"
                    TempLng = 0
                    HasFlag = CBool(Replace(GetSystem("has_shipyard", HasFlag, StationStr(Pos - 1), ""), """", ""))
                    If HasFlag Then
                        Mdata(Core, Sect) = 1
                        ' Column 21 takes the selling_ships value as a Long when there is a
                        ' shipyard and is reset to 0 otherwise.
                        TempLng = GetSystem(Factstring, TempLng, StationStr(Pos - 1), "")
                        Mdata(Core, 21) = TempLng
                    Else
                        Mdata(Core, Sect) = 0
                        Mdata(Core, 21) = 0
                    End If

                    Factstring = "economies"
                    idx = InStr(StationStr(Pos - 1), Factstring, CompareMethod.Binary) + Len(Factstring) + 3
                    ' Here length lands on the closing bracket itself, so length - idx is the list
                    ' length. For "3","5"] the quotes are removed to give 3,5, so column 7 becomes
                    ' 3 and column 8 becomes 5.
                    length = InStr(Mid(StationStr(Pos - 1), idx), "]", CompareMethod.Binary) - 1 + idx
                    Tempstr = Mid(StationStr(Pos - 1), idx, length - idx)

                    Tempstr = Replace(Tempstr, """", "")
                    If Not IsNothing(Tempstr) Then
                        dec = Tempstr.Split(","c)
                        ' An empty list splits into a single empty entry, which maps both columns
                        ' to 0; a single entry gives only column 7 and leaves column 8 at 0.
                        If dec(0) = "" Then
                            PPval = "0"
                            Supval = "0"
                        Else
                            PPval = dec(0)
                            If dec.Length > 1 Then Supval = dec(1) Else Supval = "0"
                        End If
                    Else
                        PPval = "0"
                        Supval = "0"
                    End If

                    Mdata(Core, 7) = CInt(PPval)
                    Mdata(Core, 8) = CInt(Supval)

                    Sect = 26
                    Fval = ""
                    Factstring = "controllingFaction"
                    Fact2str = "states"
                    Fval2 = ""

                    Fval = GetSystem(Factstring, Fval, StationStr(Pos - 1), "")
                    ' With no controlling faction, both column 26 and column 27 (Sect + 1) are
                    ' cleared; otherwise column 27 gets the upper-cased states value.
                    If Fval <> "" Then
                        Mdata(Core, Sect) = Fval
                        Sect = 27
                        Fval2 = UCase(GetSystem(Fact2str, Fval2, StationStr(Pos - 1), ""))
                        Mdata(Core, Sect) = Fval2

                    Else
                        Mdata(Core, Sect) = ""
                        Mdata(Core, Sect + 1) = ""
                    End If


                    '<----- End Revise 2022-05-18 ----->
                    Spenk = 0
                    ' Each matching player ship sets bit 2 raised to its column-2 value. Ships
                    ' with values 0 and 3 give 1 + 8 = 9.
                    For Sup As Integer = 1 To AzPlayerShips
                        '<<<<<<<< Calculates the Supply ship totals
                        'Replacement to a pre-make data array
                        If Ar_PlayerShips(Sup, 4) = Ar_RelayRegMarkets(Pos, 4) And Ar_PlayerShips(Sup, 5) = Ar_RelayRegMarkets(Pos, 2) Then Spenk = Spenk Or CLng(2 ^ CDbl(Ar_PlayerShips(Sup, 2)))
                    Next
                    ' Column 19 is 0 when no player ship matches this market's column 4 and column
                    ' 2 values.
                    Mdata(Core, 19) = Spenk

                    ' Only the first rare whose column 8 matches this market's column 38 is used;
                    ' with no match, column 20 keeps the copied value.
                    For rareF As Long = 1 To AzRares
                        If Ar_DBRares(rareF, 8) = Ar_RelayRegMarkets(Pos, 38) Then
                            Mdata(Core, 20) = Ar_DBRares(rareF, 1)
                            Exit For
                        End If
                    Next

                    Factstring = "prohibitedCommodities"
                    Factstr = ""
                    idx = InStr(StationStr(Pos - 1), Factstring, CompareMethod.Binary) + Len(Factstring) + 3
                    length = InStr(Mid(StationStr(Pos - 1), idx), "]", CompareMethod.Binary) - 1 + idx
                    ' An empty list such as [] puts the bracket right at idx, so length equals idx
                    ' and column 37 is set to an empty string.
                    If length > idx Then
                        Tempstr = Mid(StationStr(Pos - 1), idx, length - idx)

                        Tempstr = Replace(Tempstr, """", "")

                        Mdata(Core, 37) = Tempstr
                    Else
                        Mdata(Core, 37) = Factstr
                    End If



                    '* Clean up all I need is the coordinate line to store when the record was last updated to ensure I don't get duplicate data.
                    Mdata(Core, 34) = Ar_RelayRegMarkets(Pos, 34)
                    ' Writes the refreshed Mdata slot back over the whole table row.
                    For tres As Integer = 1 To UBound(Ar_RelayRegMarkets, 2)
                        Ar_RelayRegMarkets(Pos, tres) = Mdata(Core, tres)
                    Next
                End If
            End If

            ' Exiting here skips the timing and count lines below for the current station.
            If AbortUpdate Then Exit For

            Finish = Now
            TVar = Finish.Subtract(Start)
            ' Interlocked keeps the shared totals consistent when several block routines add to
            ' them at the same time.
            Threading.Interlocked.Add(ProcTicks, TVar.Ticks)

            Threading.Interlocked.Increment(AzProcessed)
        Next

        PP_Station_BlockReady(Core) = True
    End Sub


End Module
