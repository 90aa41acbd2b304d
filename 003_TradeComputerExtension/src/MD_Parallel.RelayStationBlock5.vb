' Refreshes the fifth slice of the relay station table from per-station data strings, with one
' worker per slice so that several can run side by side. A station is rewritten when its stored
' update stamp is older than the stamp in its string, or always when RenewData is set. Its table
' row is copied into this worker's Mdata row, overwritten field by field from the string, and
' copied back. PP_Station_BlockReady for this slice stays False while the loop runs. Time spent
' and stations processed are added to counters that all workers share.
Partial Module MD_Parallel

#Region "Classes"
    Public Sub C32_Relay_Station_Block5()
        ' The slice number picks the block range, the ready flag, the NoUpdate entry and the Mdata
        ' row that this worker owns.
        Dim _thread As Integer = 5
        PP_Station_BlockReady(_thread) = False
        Dim _start, _startLoop, _endLoop As Date
        Dim g, m As Integer
        Dim sr As String
        Dim MdataT As String
        Dim ar() As String
        Dim db, ancvalue As Object
        Dim vl1, vl2, vl3, vl4, fs, cstate, fstate As String
        Dim tspan As TimeSpan
        Dim block As Integer

        ' block management ac+az, block, startloop 
        If UsedCPUCores = _thread Then
            block = AzArr
        Else
            block = (BR * _thread)
        End If

        ' Slice 5 runs from BR*4+1 to block. With BR = 100 that is rows 401 to 500, or 401 to
        ' AzArr when this is the last used core, so the final slice also takes any leftover rows.
        ' StationStr is indexed one lower than the table row.
        For zr = BR * (_thread - 1) + 1 To block

            _start = Now()
            sr = StationStr(zr - 1)

            If Not IsNothing(sr) Then

                NoUpdate(_thread) = False

                Dim LocVal As Integer = Ar_RelayRegMarkets(zr, 34)
                Dim SysVal As Integer = 0

                ' does EDSM offer a new update ?
                SysVal = CInt(GetSystem("updated_at", 0, sr, ""))
                ' Column 34 holds the stored update stamp. A stored stamp equal to or newer than
                ' the string's skips the station unless RenewData is set. Otherwise the new stamp
                ' is written into the row first, so the copy into Mdata carries it.
                If LocVal >= SysVal And Not RenewData Then
                    NoUpdate(_thread) = True
                Else
                    Ar_RelayRegMarkets(zr, 34) = SysVal
                End If

                If Not NoUpdate(_thread) Then

                    ' Starting from a copy of the whole row keeps every column the string does not
                    ' supply.
                    For i As Integer = 1 To UBound(Ar_RelayRegMarkets, 2)
                        Mdata(_thread, i) = Ar_RelayRegMarkets(zr, i)
                    Next
                    ' DoUpdate is set whenever any station row is rewritten.
                    DoUpdate = True

                    Mdata(_thread, 28) = GetSystem("government""", "", sr, "") ' government

                    Mdata(_thread, 6) = CInt(GetSystem("allegiance", 0, sr, "")) ' allegiance
                    ' State is only filled when column 12 is still 0, so a known state is kept.
                    If Mdata(_thread, 12) = 0 Then
                        Mdata(_thread, 12) = CInt(GetSystem("type", 0, sr, "")) ' State
                    End If

                    ' The value with quotes removed is tested as a Boolean and stored as 1 or 0.
                    ' The same pattern fills columns 13, 15, 14, 36, 35 and 31.
                    db = False : db = Replace(GetSystem("has_blackmarket", db, sr, ""), Chr(34), "") ' blackmarket
                    If db Then Mdata(_thread, 18) = 1 Else Mdata(_thread, 18) = 0

                    db = False : db = Replace(GetSystem("has_refuel", db, sr, ""), Chr(34), "") ' refuel
                    If db Then Mdata(_thread, 13) = 1 Else Mdata(_thread, 13) = 0

                    db = False : db = Replace(GetSystem("has_rearm", db, sr, ""), Chr(34), "") ' rearm
                    If db Then Mdata(_thread, 15) = 1 Else Mdata(_thread, 15) = 0

                    db = False : db = Replace(GetSystem("has_repair", db, sr, ""), Chr(34), "") ' repair
                    If db Then Mdata(_thread, 14) = 1 Else Mdata(_thread, 14) = 0

                    db = False : db = Replace(GetSystem("has_material_trader", db, sr, ""), Chr(34), "") ' material 
                    If db Then Mdata(_thread, 36) = 1 Else Mdata(_thread, 36) = 0

                    db = False : db = Replace(GetSystem("has_technology_broker", db, sr, ""), Chr(34), "") ' technology
                    If db Then Mdata(_thread, 35) = 1 Else Mdata(_thread, 35) = 0

                    db = False : db = Replace(GetSystem("has_interstellar_factors", db, sr, ""), Chr(34), "") ' factor
                    If db Then Mdata(_thread, 31) = 1 Else Mdata(_thread, 31) = 0

                    db = False : vl1 = "selling_modules" : db = Replace(GetSystem("has_outfitting", db, sr, ""), Chr(34), "") ' outfitting 
                    If db Then
                        Mdata(_thread, 16) = 1
                        ' g lands three characters past the key name, where the bracketed list
                        ' begins, and m - g - 1 counts the characters before the next "]". For
                        ' list text "a,b]" that count is 3, giving "a,b". An empty list clears the
                        ' outfitting flag even when has_outfitting is true.
                        g = InStr(sr, vl1) + Len(vl1) + 3
                        m = InStr(Mid(sr, g), "]") + g
                        vl2 = Mid(sr, g, m - g - 1)
                        If vl2 = "" Then
                            Mdata(_thread, 16) = 0
                            Mdata(_thread, 39) = ""
                        Else
                            Mdata(_thread, 16) = 1
                            Mdata(_thread, 39) = vl2
                        End If
                    Else
                        Mdata(_thread, 16) = 0
                        Mdata(_thread, 39) = ""
                    End If

                    db = False : vl1 = "selling_ships" : db = Replace(GetSystem("has_shipyard", db, sr, ""), Chr(34), "") ' ships
                    If db Then
                        ' The selling_ships value is read as a number into column 21. Without a
                        ' shipyard, both columns are 0.
                        Mdata(_thread, 17) = 1 : db = CLng(0)
                        db = GetSystem(vl1, db, sr, "")
                        Mdata(_thread, 21) = CLng(db)
                    Else
                        Mdata(_thread, 17) = 0 : Mdata(_thread, 21) = 0
                    End If

                    vl1 = "economies"
                    g = InStr(sr, vl1) + Len(vl1) + 3
                    ' Same list extraction as above. "3,7" gives primary 3 and secondary 7, a
                    ' single "4" gives 4 and 0, and an empty list gives 0 and 0.
                    m = InStr(Mid(sr, g), "]") - 1 + g
                    vl2 = Replace(Mid(sr, g, m - g), Chr(34), "")
                    If Not IsNothing(vl2) Then
                        ar = vl2.Split(CChar(","))
                        If ar(0) = "" Then vl3 = "0" : vl4 = "0" Else vl3 = ar(0) : vl4 = If(ar.Length > 1, ar(1), "0")
                    Else
                        vl3 = "0" : vl4 = "0"
                    End If
                    Mdata(_thread, 7) = CInt(vl3) ' primary eco 
                    Mdata(_thread, 8) = CInt(vl4) ' secondary eco

                    ' controlling faction and state
                    vl1 = "controllingFaction" : fs = "" : cstate = "states" : fstate = ""
                    fs = GetSystem(vl1, fs, sr, "")
                    ' Faction and its upper-cased state are only read when a controlling faction
                    ' is found; otherwise both columns are cleared.
                    If fs <> "" Then
                        Mdata(_thread, 26) = fs ' controling Faction

                        fstate = UCase(GetSystem(cstate, fstate, sr, "")) ' controlling State
                        Mdata(_thread, 27) = fstate ' controlling Faction State
                    Else
                        Mdata(_thread, 26) = ""
                        Mdata(_thread, 27) = ""
                    End If

                    ' ship locations
                    ancvalue = 0
                    For z = 1 To AzPlayerShips
                        ' Each ship docked at this station sets the bit given by its column 2. For
                        ' example, ships with values 0 and 3 give 1 + 8 = 9.
                        If Ar_PlayerShips(z, 4) = Ar_RelayRegMarkets(zr, 4) And Ar_PlayerShips(z, 5) = Ar_RelayRegMarkets(zr, 2) Then ancvalue = ancvalue Or CLng(2 ^ (Ar_PlayerShips(z, 2)))
                    Next
                    ' A ship counts as docked here when its columns 4 and 5 equal the row's
                    ' columns 4 and 2.
                    Mdata(_thread, 19) = ancvalue ' playership

                    ' rare goods
                    For f = 1 To AzRares
                        ' The first rare good whose column 8 matches the row's column 38 wins.
                        ' With no match, column 20 keeps its copied value.
                        If Ar_DBRares(f, 8) = Ar_RelayRegMarkets(zr, 38) Then Mdata(_thread, 20) = Ar_DBRares(f, 1) : Exit For ' set rare goods
                    Next

                    ' prohibited commodities
                    vl1 = "prohibitedCommodities" : vl2 = ""
                    g = InStr(sr, vl1) + Len(vl1) + 3
                    m = InStr(Mid(sr, g), "]") - 1 + g
                    ' An empty list "[]" leaves m equal to g, so an empty string is stored.
                    If m > g Then
                        vl2 = Replace(Mid(sr, g, m - g), Chr(34), "")
                        Mdata(_thread, 37) = vl2
                    Else
                        Mdata(_thread, 37) = vl2
                    End If

                    Mdata(_thread, 34) = Ar_RelayRegMarkets(zr, 34) ' EDSM update flag
                    For f = 1 To UBound(Ar_RelayRegMarkets, 2)
                        Ar_RelayRegMarkets(zr, f) = Mdata(_thread, f)
                    Next
                End If

            End If

            ' An abort leaves the loop before this station's time and count are added.
            If AbortUpdate Then Exit For

            ' process monitoring
            _endLoop = Now()
            tspan = _endLoop.Subtract(_start)
            ' Workers for the other slices add to the same counters, so the additions are atomic.
            Threading.Interlocked.Add(ProcTicks, tspan.Ticks)
            Threading.Interlocked.Increment(AzProcessed)

        Next

        ' Marks this slice finished whether the loop ended normally or by abort.
        PP_Station_BlockReady(_thread) = True

    End Sub

#End Region


End Module
