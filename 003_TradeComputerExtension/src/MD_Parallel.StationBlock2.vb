' Refreshes the second slice of the station market table in place, so that several such blocks can
' run side by side over separate row ranges. For each row in its range it reads the station text
' and compares its updated_at value with the timestamp stored in column 34. It rebuilds the row
' when that value is newer or when RenewData is set. A rebuild copies the row into this block's
' own scratch row Mdata(2, ...), overwrites columns from GetSystem lookups, bracketed lists cut
' from the text and player-ship and rare-goods matches, then writes the whole row back. Progress
' goes into shared interlocked counters, and PP_Station_BlockReady(2) signals completion.
Partial Module MD_Parallel

    ''' <summary>
    ''' Block number 2 of the parallel station update; the fixed index i picks this block's slot in
    ''' PP_Station_BlockReady, NoUpdate and Mdata, so each block works on its own scratch state.
    ''' </summary>
    Public Sub C32_Station_Block2()
        Dim i As Integer = 2
        Dim StartTS As Date
        Dim EndTS As Date
        Dim carr As TimeSpan
        Dim azC As Object
        ' Cleared first so anything polling this flag sees the block as busy until the loop below
        ' ends.
        PP_Station_BlockReady(i) = False
        Dim eindex As Integer
        ' When this is the last block in use it runs to AzArr and takes any remainder rows;
        ' otherwise it stops at BR times i. Example: BR = 100 and AzArr = 230 give rows 101 to 230
        ' with two cores, and rows 101 to 200 with three.
        If UsedCPUCores = i Then
            eindex = AzArr
        Else : eindex = BR * i
        End If

        For n As Integer = (BR * (i - 1)) + 1 To eindex
            StartTS = Now
            ' StationStr is zero-based while market table rows start at 1, hence n - 1. A Nothing
            ' entry skips the rebuild, but the row is still timed and counted below.
            Dim sysname As String = MD_VELRELIN_Vars.StationStr(n - 1)
            If Not IsNothing(sysname) Then
                NoUpdate(i) = False
                Dim oldTS As Integer = Ar_DBRegMarkets(n, 34)
                Dim tstring As String = "updated_at"
                Dim MTS As Integer = 0
                MTS = GetSystem(tstring, MTS, sysname, "")
                ' The row is rebuilt when the fetched updated_at is newer than column 34, or
                ' whenever RenewData is set; the new timestamp is stored at once so the copy into
                ' Mdata carries it.
                If oldTS >= MTS And RenewData = False Then
                    NoUpdate(i) = True
                Else
                    Ar_DBRegMarkets(n, 34) = MTS
                End If

                If NoUpdate(i) = False Then    'Kein Update notwendig; sprich es gibt keine Veränderung.
                    ' Starts from the current row so that columns not set below keep their old
                    ' values, including column 20 when no rare matches.
                    For x As Integer = 1 To UBound(Ar_DBRegMarkets, 2)
                        Mdata(i, x) = Ar_DBRegMarkets(n, x)
                    Next
                    ' Shared flag that this code only ever sets to True, marking that at least one
                    ' row changed.
                    DoUpdate = True

                    'Economy allgemein mit ändern, wenn Change auch Change (IRL 2 Wochen Lag)
                    Dim estring As String = "government"""
                    Dim govstring As String = ""
                    govstring = GetSystem(estring, govstring, sysname, "")
                    Mdata(i, 28) = govstring
                    'Gov Type 16=AnarchicCorp,17=AnarchicSyndic,18=Corp,19=Default,20=Dic,21=Anarchic,22=Military
                    '640=Gov
                    Dim istring As String = "allegiance"
                    Dim allianzstring As Integer = 0
                    allianzstring = GetSystem(istring, allianzstring, sysname, "")
                    Mdata(i, 6) = allianzstring

                    ' Station type is fetched only while column 12 is still 0, so a stored type is
                    ' kept.
                    If Mdata(i, 12) = 0 Then
                        Dim typstring As String = "type"
                        Dim StationType As Integer = 0
                        StationType = GetSystem(typstring, StationType, sysname, "")
                        Mdata(i, 12) = StationType
                    End If

                    Dim bstring As String = "has_blackmarket"      '656=hasblackmarket
                    Dim color As Boolean = False
                    ' Double quotes are stripped from the returned value before it converts to
                    ' Boolean, and the result is stored as 1 or 0; each has_ flag below follows
                    ' the same pattern.
                    color = Replace(GetSystem(bstring, color, sysname, ""), Chr(34), "")
                    If color = True Then
                        Mdata(i, 18) = 1
                    Else
                        Mdata(i, 18) = 0
                    End If

                    Dim fstring As String = "has_refuel"
                    Dim farbe As Boolean = False
                    farbe = Replace(GetSystem(fstring, farbe, sysname, ""), Chr(34), "")
                    If farbe = True Then
                        Mdata(i, 13) = 1
                    Else
                        Mdata(i, 13) = 0
                    End If

                    Dim gstring As String = "has_rearm"      '1024=hasrearm
                    Dim rearm As Boolean = False
                    rearm = Replace(GetSystem(gstring, rearm, sysname, ""), Chr(34), "")
                    If rearm = True Then
                        Mdata(i, 15) = 1
                    Else
                        Mdata(i, 15) = 0
                    End If

                    Dim qstring As String = "has_repair"
                    Dim repair As Boolean = False
                    repair = Replace(GetSystem(qstring, repair, sysname, ""), Chr(34), "")
                    If repair = True Then
                        Mdata(i, 14) = 1
                    Else
                        Mdata(i, 14) = 0
                    End If

                    Dim dstring As String = "has_material_trader"      '2816=has_material_trader
                    Dim trader As Boolean = False
                    trader = Replace(GetSystem(dstring, trader, sysname, ""), Chr(34), "")
                    If trader = True Then
                        Mdata(i, 36) = 1
                    Else
                        Mdata(i, 36) = 0
                    End If

                    Dim btstring As String = "has_technology_broker"
                    Dim techbroker As Boolean = False
                    techbroker = Replace(GetSystem(btstring, techbroker, sysname, ""), Chr(34), "")
                    If techbroker = True Then
                        Mdata(i, 35) = 1
                    Else
                        Mdata(i, 35) = 0
                    End If

                    Dim sstring As String = "has_interstellar_factors"
                    Dim interstellarf As Boolean = False
                    interstellarf = Replace(GetSystem(sstring, interstellarf, sysname, ""), Chr(34), "")
                    If interstellarf = True Then
                        Mdata(i, 31) = 1
                    Else
                        Mdata(i, 31) = 0
                    End If

                    'Outfitting
                    Dim hstring As String = "has_outfitting"      '1024=hasoutfitting
                    Dim outfitting As Boolean = False
                    Dim ostring As String = "selling_modules"

                    outfitting = Replace(GetSystem(hstring, outfitting, sysname, ""), Chr(34), "")
                    If outfitting = True Then
                        Mdata(i, 16) = 1

                        'Find Outfitting data <outfittingz> ..
                        Dim modStart As Integer = InStr(sysname, ostring) + Len(ostring) + 3
                        Dim modEnd As Integer = InStr(Mid(sysname, modStart), "]") + modStart
                        Dim modren As String = Mid(sysname, modStart, modEnd - modStart - 1)
                        If modren = "" Then
                            Mdata(i, 16) = 0
                            Mdata(i, 39) = ""
                        Else
                            Mdata(i, 16) = 1
                            Mdata(i, 39) = modren
                        End If

                    Else
                        Mdata(i, 16) = 0
                        Mdata(i, 39) = ""
                    End If


                    'Hat die API Shipyarddaten
                    Dim ishistring As String = "has_shipyard"        '4096=hasshipyard
                    Dim ishipyard As Boolean = False
                    Dim shipyards As String = "selling_ships"
                    Dim sanzahl As Long = 0        'sellingships -> Anzahl 

                    ishipyard = Replace(GetSystem(ishistring, ishipyard, sysname, ""), Chr(34), "")
                    If ishipyard = True Then
                        Mdata(i, 17) = 1
                        ' The selling_ships count is read only for stations with a shipyard;
                        ' otherwise column 21 is reset to 0.
                        sanzahl = GetSystem(shipyards, sanzahl, sysname, "")
                        Mdata(i, 21) = sanzahl
                    Else
                        Mdata(i, 17) = 0
                        Mdata(i, 21) = 0
                    End If

                    'Economy
                    Dim econstring = "economies"
                    ' Same bracket cut as for modules: azII points just before the ], so Mid takes
                    ' azII - azI characters, and quotes are removed before splitting.
                    Dim azI As Integer = InStr(sysname, econstring) + Len(econstring) + 3
                    Dim azII As Integer = InStr(Mid(sysname, azI), "]") - 1 + azI
                    Dim ereturn As String = Replace(Mid(sysname, azI, azII - azI), Chr(34), "")
                    Dim myArr As String()
                    Dim econOne As String
                    Dim econTwo As String
                    If Not IsNothing(ereturn) Then
                        ' Only the first two economy entries are kept; a missing second entry
                        ' becomes 0, and an empty list gives 0 for both. Both values must be
                        ' numeric text for CInt below.
                        myArr = ereturn.Split(CChar(","))
                        If myArr(0) = "" Then
                            econOne = "0"
                            econTwo = "0"
                        Else
                            econOne = myArr(0)              'Bearbeitung der Clans und Faction-String
                            If myArr.Length > 1 Then econTwo = myArr(1) Else econTwo = "0"
                        End If
                    Else
                        econOne = "0"
                        econTwo = "0"
                    End If

                    Mdata(i, 7) = CInt(econOne)
                    Mdata(i, 8) = CInt(econTwo)

                    'Controlling Faction und State

                    Dim conFac As String = "controllingFaction"
                    Dim controllingFaction As String = ""
                    Dim state As String = "states"
                    Dim fstate As String = ""

                    controllingFaction = GetSystem(conFac, controllingFaction, sysname, "")
                    ' The state is fetched and upper-cased only when there is a controlling
                    ' faction; otherwise both columns are emptied.
                    If controllingFaction <> "" Then
                        Mdata(i, 26) = controllingFaction
                        fstate = UCase(GetSystem(state, fstate, sysname, ""))
                        Mdata(i, 27) = fstate

                    Else
                        Mdata(i, 26) = ""
                        Mdata(i, 27) = ""
                    End If

                    'Ships, Rares und Data Berechnung
                    azC = 0
                    ' Builds a bit mask of the player's ships at this station. A ship matches when
                    ' its columns 4 and 5 equal the market row's columns 4 and 2, and it sets the
                    ' bit numbered by its column 2. Example: matching ships with values 0 and 3
                    ' give 1 Or 8 = 9.
                    For o As Integer = 1 To AzPlayerShips
                        If Ar_PlayerShips(o, 4) = Ar_DBRegMarkets(n, 4) And
                                Ar_PlayerShips(o, 5) = Ar_DBRegMarkets(n, 2) Then
                            azC = azC Or CLng(2 ^ CDbl(Ar_PlayerShips(o, 2)))
                        End If
                    Next
                    Mdata(i, 19) = azC
                    ' Takes the first rare whose column 8 equals the row's column 38; later
                    ' matches are ignored.
                    For o As Long = 1 To AzRares
                        If Ar_DBRares(o, 8) = Ar_DBRegMarkets(n, 38) Then
                            Mdata(i, 20) = Ar_DBRares(o, 1)
                            Exit For
                        End If
                    Next

                    'ProhibitedGoods
                    Dim cstring As String = "prohibitedCommodities"
                    Dim strProhib As String = ""
                    azI = InStr(sysname, cstring) + Len(cstring) + 3
                    azII = InStr(Mid(sysname, azI), "]") - 1 + azI
                    ' Bracket contents are stored only when they are non-empty; otherwise column
                    ' 37 is set to the empty string.
                    If azII > azI Then
                        ereturn = Replace(Mid(sysname, azI, azII - azI), Chr(34), "")
                        Mdata(i, 37) = ereturn
                    Else
                        Mdata(i, 37) = strProhib
                    End If

                    ' Keeps the timestamp set above in the row that is written back.
                    Mdata(i, 34) = Ar_DBRegMarkets(n, 34)
                    ' Writes the scratch row back to row n; each block owns its own range of rows,
                    ' so blocks never write the same row.
                    For o As Integer = 1 To UBound(Ar_DBRegMarkets, 2)
                        Ar_DBRegMarkets(n, o) = Mdata(i, o)
                    Next
                End If
            End If


            ' Lets the UI process pending messages between rows so the application stays
            ' responsive during the loop.
            Application.DoEvents()

            ' An abort leaves the loop before this row is timed or counted; the ready flag below
            ' is still set.
            If AbortUpdate Then Exit For

            EndTS = Now
            carr = EndTS.Subtract(StartTS)
            ' Elapsed ticks and the processed count are shared by all blocks, so both are updated
            ' atomically.
            Threading.Interlocked.Add(ProcTicks, carr.Ticks)
            Threading.Interlocked.Increment(AzProcessed)

        Next
        ' Set both after normal completion and after an abort.
        PP_Station_BlockReady(i) = True

    End Sub

End Module
