' Refreshes one slice of the station table Ar_DBRegMarkets, block 17, from the station source
' texts held in StationStr, one row at a time. A row is changed only when its source has a newer
' updated_at than column 34. Such a row is copied into this block's own row of Mdata, and its
' flags, economies, faction, prohibited commodities, player-ship mask and rare item are rewritten
' from the text. It is then copied back. PP_Stations_BlockReady(17) is cleared on entry and set on
' exit, and ProcTicks and AzProcessed are totals that other blocks also add to.
Partial Module Paralell
    ''' <summary>
    ''' Expects BR, UsedCPUCores, AzDBRegMarkets, StationStr and the player-ship and rare tables to
    ''' be filled first; StationStr is indexed from zero while table rows start at one.
    ''' </summary>
    Public Sub C32_Station_Block17()
        Dim BNum As Integer = 17
        ' Cleared first so code waiting on this flag sees the block as busy until the loop below
        ' has finished.
        PP_Stations_BlockReady(BNum) = False
        '---------------------------------------------------------------------------------------------
        Dim PS As DateTime
        Dim PE As DateTime
        Dim Mc_NumStart As Integer
        Dim Mc_NumEnd As Integer
        Dim Mc_str As String
        '---------------------------------------------------------------------------------------------
        Dim Ar_Mc() As String
        Dim P As TimeSpan
        Dim Blkstart As Integer
        Dim BlkEnd As Integer
        ' The last block in use takes every row up to AzDBRegMarkets, so rows left over from
        ' dividing the table into BR-sized blocks are not lost.
        If UsedCPUCores = BNum Then
            BlkEnd = AzDBRegMarkets
        Else
            BlkEnd = (BR * BNum)
        End If
        ' Worked example: with BR = 100 the slice starts at 100*17 - 99 = 1601 and normally ends
        ' at 1700.
        Blkstart = ((BR * BNum) - (BR - 1))
        For I = Blkstart To BlkEnd
            PS = Now 'Get the start time of the process--------------
            'Get the station data---------------------------------------------------------------------------
            Dim Mc_Source As String = StationStr(I - 1)
            ' A row with no source text is left as it is but still counted in the timing totals
            ' below.
            If Not IsNothing(Mc_Source) Then
                NoUpdate(BNum) = False
                Dim Updated_at As Integer = CInt(GetSystem("updated_at", 0, Mc_Source, False, ""))
                ' An equal timestamp also counts as no change; otherwise the newer value is stored
                ' at once, before the row is copied into Mdata.
                If CInt(Ar_DBRegMarkets(I, 34)) >= Updated_at Then
                    NoUpdate(BNum) = True
                Else
                    Ar_DBRegMarkets(I, 34) = Updated_at
                End If
                If Not NoUpdate(BNum) Then
                    ' The whole row is copied so columns not rewritten below keep their current
                    ' values when the row is copied back.
                    For t As Integer = 1 To UBound(Ar_DBRegMarkets, 2)
                        Mdata(BNum, t) = Ar_DBRegMarkets(I, t)
                    Next
                    ' Only ever set here, never cleared, so it reports that at least one row in
                    ' some block changed.
                    DoUpdate = True
                    'Get the system data------------------------------------------------------------------------------------------------------
                    Mdata(BNum, 28) = GetSystem("government""", "", Mc_Source, False, "") '                                               28, S.government.government,
                    Mdata(BNum, 6) = CInt(GetSystem("allegiance", 0, Mc_Source, False, "")) '                                            6, allegiance,
                    ' A station type already set is kept; the source value is used only when the
                    ' column is still zero.
                    If Mdata(BNum, 12) = 0 Then Mdata(BNum, 12) = CInt(GetSystem("type", 0, Mc_Source, False, "")) '                    12, Station.type,
                    ' Quotes are stripped and the remaining text goes through Visual Basic's
                    ' implicit String-to-Boolean conversion; the same pattern is used for each
                    ' flag below.
                    Dim Blackmarket As Boolean = Replace(GetSystem("has_blackmarket", False, Mc_Source, False, ""), """", "")
                    If Blackmarket Then Mdata(BNum, 18) = 1 Else Mdata(BNum, 18) = 0 '                                                  18, has_blackmarket,
                    Dim hrf As Boolean = Replace(GetSystem("has_refuel", False, Mc_Source, False, ""), """", "")
                    If hrf Then Mdata(BNum, 13) = 1 Else Mdata(BNum, 13) = 0 '                                                          13, has_refuel,
                    Dim has_rearm As Boolean = Replace(GetSystem("has_rearm", False, Mc_Source, False, ""), """", "")
                    If has_rearm Then Mdata(BNum, 15) = 1 Else Mdata(BNum, 15) = 0 '                                                     15, has_rearm,
                    Dim has_repair As Boolean = Replace(GetSystem("has_repair", False, Mc_Source, False, ""), """", "")
                    If has_repair Then Mdata(BNum, 14) = 1 Else Mdata(BNum, 14) = 0 '                                                    14, has_repair,
                    Dim has_material_trader As Boolean = Replace(GetSystem("has_material_trader", False, Mc_Source, False, ""), """", "")
                    If has_material_trader Then Mdata(BNum, 36) = 1 Else Mdata(BNum, 36) = 0 '                                           36, has_material_trader,
                    Dim hasbroker As Boolean = Replace(GetSystem("has_technology_broker", False, Mc_Source, False, ""), """", "")
                    If hasbroker Then Mdata(BNum, 35) = 1 Else Mdata(BNum, 35) = 0 '                                                     35, has_technology_broker,
                    Dim hinf As Boolean = Replace(GetSystem("has_interstellar_factors", False, Mc_Source, False, ""), """", "")
                    If hinf Then Mdata(BNum, 31) = 1 Else Mdata(BNum, 31) = 0 '                                                          31, has_interstellar_factors,
                    Dim hsout As Boolean = Replace(GetSystem("has_outfitting", False, Mc_Source, False, ""), """", "")
                    If hsout Then
                        Mdata(BNum, 16) = 1 '                                                                                            16, has_outfitting,
                        ' The start skips the key name plus three more characters, and the end is
                        ' one past the next "]". For example, if "]" is the fifth character from
                        ' the start, Mc_NumEnd is start + 5 and four characters are taken.
                        Mc_NumStart = InStr(Mc_Source, "selling_modules") + Len("selling_modules") + 3
                        Mc_NumEnd = InStr(Mid(Mc_Source, Mc_NumStart), "]") + (Mc_NumStart)
                        Mc_str = Mid(Mc_Source, Mc_NumStart, (Mc_NumEnd - Mc_NumStart) - 1)
                        ' An empty module list clears the outfitting flag even though
                        ' has_outfitting was true.
                        If Mc_str = "" Then
                            Mdata(BNum, 16) = 0 '                                                                                        16, has_outfitting,
                            Mdata(BNum, 39) = "" '                                                                                       39, outfitting_data,
                        Else
                            Mdata(BNum, 16) = 1 '                                                                                        16, has_outfitting,
                            Mdata(BNum, 39) = Mc_str '                                                                                   39, outfitting_data,
                        End If
                    Else
                        Mdata(BNum, 16) = 0 '                                                                                            16, has_outfitting,
                        Mdata(BNum, 39) = "" '                                                                                           39, outfitting_data,
                    End If
                    Dim hship As Boolean = Replace(GetSystem("has_shipyard", False, Mc_Source, False, ""), """", "")
                    If hship Then
                        Mdata(BNum, 17) = 1 '                                                                                            17, has_shipyard,
                        ' When a shipyard exists, selling_ships is stored as a Long rather than as
                        ' text; without one, column 21 is zeroed.
                        Mdata(BNum, 21) = CLng(GetSystem("selling_ships", 0L, Mc_Source, False, "")) '                                   21, shipyard_data,
                    Else
                        Mdata(BNum, 17) = 0 '                                                                                            17, has_shipyard,
                        Mdata(BNum, 21) = 0 '                                                                                            21, shipyard_data,
                    End If
                    Dim Eco_Search_Str As String = "economies"
                    Mc_NumStart = InStr(Mc_Source, Eco_Search_Str) + Len(Eco_Search_Str) + 3
                    ' The same search as for modules, but the end is one character earlier, so the
                    ' length is taken directly. For example, with the text 1,4] the "]" is the
                    ' fourth character, Mc_NumEnd is start + 3, and "1,4" is taken.
                    Mc_NumEnd = InStr(Mid(Mc_Source, Mc_NumStart), "]") - 1 + (Mc_NumStart)
                    Mc_str = Replace(Mid(Mc_Source, Mc_NumStart, (Mc_NumEnd - Mc_NumStart)), """", "")
                    Dim E_name As String = ""
                    Dim E_value As String = "0"
                    If Not IsNothing(Mc_str) Then
                        ' The first comma-separated value becomes the economy and the second
                        ' becomes the second economy. A missing second value gives "0", and an
                        ' empty list sets both to zero.
                        Ar_Mc = Mc_str.Split(",")
                        If Ar_Mc(0) = "" Then
                            E_name = 0
                            E_value = 0
                        Else
                            E_name = Ar_Mc(0)
                            If Ar_Mc.Length > 1 Then E_value = Ar_Mc(1) Else E_value = "0"
                        End If
                    Else
                        E_name = 0
                        E_value = 0
                    End If
                    ' Both values pass through CInt, so the economies are stored as numbers, not
                    ' names.
                    Mdata(BNum, 7) = CInt(E_name) '                                                                                      7, economy,
                    Mdata(BNum, 8) = CInt(E_value) '                                                                                     8, secondEconomy,
                    'Get Controlling Faction--------------------------------------------------------------------------------------------------------------------
                    Dim CF As String = GetSystem("controllingFaction", "", Mc_Source, False, "")
                    ' The state text is stored only when a controlling faction is present, and in
                    ' upper case; otherwise both columns are blanked.
                    If CF <> "" Then
                        Dim CFN As String = GetSystem("states", "", Mc_Source, False, "")
                        Mdata(BNum, 26) = CF '                                                                                           26, controllingfaction,
                        Mdata(BNum, 27) = UCase(CFN) '                                                                                   27, controlstate
                    Else
                        Mdata(BNum, 26) = "" '                                                                                           26, controlingfaction
                        Mdata(BNum, 27) = "" '                                                                                           27, controlstate
                    End If
                    '-------------------------------------------------------------------------------------------------------------------------------------------
                    Dim XVal As Long = 0
                    ' A bit is set for each player ship whose columns 4 and 5 match this row's
                    ' columns 4 and 2. For example, matching ships with column 2 values 0 and 3
                    ' give 1 Or 8 = 9.
                    For X = 1 To AzPlayerShips
                        If (Ar_PlayerShips(X, 4) = Ar_DBRegMarkets(I, 4)) And (Ar_PlayerShips(X, 5) = Ar_DBRegMarkets(I, 2)) Then XVal = XVal Or CLng(2 ^ Ar_PlayerShips(X, 2))
                    Next
                    Mdata(BNum, 19) = XVal '                                                                                             19, blackwhitemarketcode
                    ' The first matching rare wins; with no match, column 20 keeps the value
                    ' copied from the row.
                    For X = 1 To AzRares
                        If Ar_DBRares(X, 7) = Ar_DBRegMarkets(I, 38) Then '                                                              7, system_id,
                            Mdata(BNum, 20) = Ar_DBRares(X, 1) '                                                                         20, station_rare_id,
                            Exit For
                        End If
                    Next
                    'Upate Station Data-------------------------------------------------------------------------------------------------------------------------
                    Dim Pc_search_str As String = "prohibitedCommodities"
                    Dim Pc_str As String = ""
                    Mc_NumStart = InStr(Mc_Source, Pc_search_str) + Len(Pc_search_str) + 3
                    Mc_NumEnd = InStr(Mid(Mc_Source, Mc_NumStart), "]") - 1 + (Mc_NumStart)
                    ' Only a list with at least one character before "]" is stored; otherwise the
                    ' column is set to an empty string.
                    If Mc_NumEnd > Mc_NumStart Then
                        Mc_str = Replace(Mid(Mc_Source, Mc_NumStart, (Mc_NumEnd - Mc_NumStart)), """", "")
                        Mdata(BNum, 37) = Mc_str '                                                                                   37, prohibitedCommodities
                    Else
                        Mdata(BNum, 37) = Pc_str '                                                                                   37, prohibitedCommodities
                    End If
                    ' Keeps the newer timestamp written into the table above, since the copy back
                    ' overwrites every column.
                    Mdata(BNum, 34) = Ar_DBRegMarkets(I, 34) '                                                                       34, updated_at
                    ' Writes the finished Mdata row back over table row I, covering every column
                    ' from 1 to the table's upper bound.
                    For y = 1 To UBound(Ar_DBRegMarkets, 2)
                        Ar_DBRegMarkets(I, y) = Mdata(BNum, y)
                    Next
                End If
            End If
            '-----------------------------------------------------------------------------------------------------------------------
            If AbortUpdate Then Exit For
            PE = Now '  Get the end time of the process-----------------------------
            P = PE.Subtract(PS) 'Caculate the process time
            ' Interlocked keeps the shared tick and row totals consistent when other blocks add to
            ' them at the same time.
            Threading.Interlocked.Add(ProcTicks, P.Ticks)
            Threading.Interlocked.Increment(AzProcessed)
        Next
        ' Set whether the loop finished or was ended by AbortUpdate.
        PP_Stations_BlockReady(BNum) = True 'Acknoledge that the block is ready
    End Sub

End Module
