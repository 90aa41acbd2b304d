' Refreshes one slice of the station table as one of several parallel workers; the worker number,
' 31, selects both its slice and its own row of the shared Mdata scratch array. For each station
' row it compares the stored update time with the "updated_at" value read from that row's station
' text and skips rows that are not newer. Changed rows are copied into Mdata, rebuilt from the
' station text, the player ships and the rare goods table, then copied back.
' PP_Stations_BlockReady(31) is cleared on entry and set only after the loop, and ProcTicks and
' AzProcessed are shared totals updated atomically.
Partial Module Paralell
    Public Sub C32_Station_Block31()
        Dim f As Date, o As Date
        Dim depth As Integer = 31
        PP_Stations_BlockReady(depth) = False
        Dim pos, spos1 As Integer
        Dim ss As String
        Dim sd() As String
        Dim endpoint, startpoint As Integer
        ' Example: with BR = 100 this worker starts at 3001 and ends at 3100, but when it is the
        ' last core the end becomes AzDBRegMarkets so rows past the last full slice are still
        ' covered.
        If UsedCPUCores = depth Then
            endpoint = AzDBRegMarkets
        Else
            endpoint = BR * (depth)
        End If
        startpoint = BR * (depth - 1) + 1
        For p = startpoint To endpoint
            f = Now
            Dim ssmkt As String = StationStr(p - 1)
            ' Rows with no station text jump to the timing step, so they still count toward
            ' AzProcessed.
            If IsNothing(ssmkt) Then GoTo Skip
            NoUpdate(depth) = False
            Dim t1 As Integer = Ar_DBRegMarkets(p, 34)
            Dim t2 As Integer = GetSystem("updated_at", 0, ssmkt)
            ' Column 34 holds the last update time seen; equal or older means unchanged, while a
            ' newer time is stored before the copy into Mdata, so the row carries it forward.
            If t1 >= t2 Then
                NoUpdate(depth) = True
            Else
                Ar_DBRegMarkets(p, 34) = t2
            End If
            If NoUpdate(depth) Then GoTo Skip
            ' Each worker uses its own Mdata row, so workers never write to the same scratch
            ' cells.
            For k = 1 To UBound(Ar_DBRegMarkets, 2)
                Mdata(depth, k) = Ar_DBRegMarkets(p, k)
            Next
            DoUpdate = True
            Dim gov As String
            gov = GetSystem("government""", "", ssmkt)
            Mdata(depth, 28) = gov
            Dim facID As Integer
            facID = GetSystem("allegiance", 0, ssmkt)
            Mdata(depth, 6) = facID
            If Mdata(depth, 12) = 0 Then
                Dim TypeID As Integer
                TypeID = GetSystem("type", 0, ssmkt)
                Mdata(depth, 12) = TypeID
            End If

            ' Quotes are stripped before CBool, and CBool throws on any text that is not a boolean
            ' or numeric form.
            If CBool(Replace(GetSystem("has_blackmarket", False, ssmkt), """"c, "")) Then
                Mdata(depth, 18) = 1
            Else
                Mdata(depth, 18) = 0
            End If

            If CBool(Replace(GetSystem("has_refuel", False, ssmkt), """"c, "")) Then
                Mdata(depth, 13) = 1
            Else
                Mdata(depth, 13) = 0
            End If

            If CBool(Replace(GetSystem("has_rearm", False, ssmkt), """"c, "")) Then
                Mdata(depth, 15) = 1
            Else
                Mdata(depth, 15) = 0
            End If

            If CBool(Replace(GetSystem("has_repair", False, ssmkt), """"c, "")) Then
                Mdata(depth, 14) = 1
            Else
                Mdata(depth, 14) = 0
            End If

            If CBool(Replace(GetSystem("has_material_trader", False, ssmkt), """"c, "")) Then
                Mdata(depth, 36) = 1
            Else
                Mdata(depth, 36) = 0
            End If

            If CBool(Replace(GetSystem("has_technology_broker", False, ssmkt), """"c, "")) Then
                Mdata(depth, 35) = 1
            Else
                Mdata(depth, 35) = 0
            End If

            If CBool(Replace(GetSystem("has_interstellar_factors", False, ssmkt), """"c, "")) Then
                Mdata(depth, 31) = 1
            Else
                Mdata(depth, 31) = 0
            End If

            If CBool(Replace(GetSystem("has_outfitting", False, ssmkt), """"c, "")) Then
                Mdata(depth, 16) = 1
                Dim str1 As String = "selling_modules"
                ' Example: for text "selling_modules":[1,2] at position 1, InStr gives 2, pos = 2
                ' + 15 + 3 = 20 (the '1'), spos1 = 4 + 20 = 24, and the length 24 - 20 - 1 = 3
                ' yields "1,2".
                pos = InStr(ssmkt, str1) + Len(str1) + 3
                spos1 = InStr(Mid(ssmkt, pos), "]") + pos
                ss = Mid(ssmkt, pos, spos1 - pos - 1)
                ' An empty module list clears the outfitting flag even though has_outfitting was
                ' true.
                If ss = "" Then
                    Mdata(depth, 16) = 0
                    Mdata(depth, 39) = ""
                Else
                    Mdata(depth, 16) = 1
                    Mdata(depth, 39) = ss
                End If
            Else
                Mdata(depth, 16) = 0
                Mdata(depth, 39) = ""
            End If

            If CBool(Replace(GetSystem("has_shipyard", False, ssmkt), """"c, "")) Then
                Dim st As String = "selling_ships"
                Dim ib As Long = 0
                Mdata(depth, 17) = 1
                ib = GetSystem(st, ib, ssmkt)
                Mdata(depth, 21) = ib
            Else
                Mdata(depth, 17) = 0
                Mdata(depth, 21) = 0
            End If
            Dim str As String = "economies"
            pos = InStr(ssmkt, str) + Len(str) + 3
            ' This subtracts 1 here instead of from the length, so the slice matches the modules
            ' case: "economies":[3,7] gives "3,7".
            spos1 = InStr(Mid(ssmkt, pos), "]") - 1 + pos
            ss = Replace(Mid(ssmkt, pos, spos1 - pos), """"c, "")
            Dim primeEcon As String
            Dim secEcon As String

            If Not IsNothing(ss) Then
                sd = ss.Split(","c)
                ' An empty list gives "0" for both economies and a single entry gives secondary
                ' "0"; CInt then throws on any non-numeric entry.
                If sd(0) = "" Then
                    primeEcon = "0"
                    secEcon = "0"
                Else
                    primeEcon = sd(0)
                    If sd.Length > 1 Then secEcon = sd(1) Else secEcon = "0"
                End If
            Else
                primeEcon = "0"
                secEcon = "0"
            End If

            Mdata(depth, 7) = CInt(primeEcon)
            Mdata(depth, 8) = CInt(secEcon)

            Dim controllingFaction As String = ""
            Dim states As String = "states"
            Dim ssString As String = ""
            controllingFaction = GetSystem("controllingFaction", controllingFaction, ssmkt)
            If controllingFaction <> "" Then
                Mdata(depth, 26) = controllingFaction
                ssString = GetSystem(states, ssString, ssmkt)
                Mdata(depth, 27) = UCase(ssString)
            Else
                Mdata(depth, 26) = ""
                Mdata(depth, 27) = ""
            End If


            ' Ship Based Supply

            Dim XVal As Long = 0
            For k = 1 To AzPlayerShips
                If Ar_PlayerShips(k, 4) = Ar_DBRegMarkets(p, 4) And Ar_PlayerShips(k, 5) = Ar_DBRegMarkets(p, 2) Then
                    ' Each matching ship sets the bit numbered by its column 2, so types 1 and 3
                    ' give 2 + 8 = 10 and duplicates leave the mask unchanged.
                    XVal = XVal Or CLng(2 ^ (Ar_PlayerShips(k, 2)))
                End If
            Next
            Mdata(depth, 19) = XVal


            'Rare Goods
            For k = 1 To AzRares
                ' The first matching rare wins; with no match, column 20 keeps the value copied
                ' from the row.
                If Ar_DBRares(k, 7) = Ar_DBRegMarkets(p, 38) Then
                    Mdata(depth, 20) = Ar_DBRares(k, 1)
                    Exit For
                End If
            Next

            'prohibited commodities
            Dim matchStr As String = "prohibitedCommodities"
            Dim ms1 As String = ""
            pos = InStr(ssmkt, matchStr) + Len(matchStr) + 3
            spos1 = InStr(Mid(ssmkt, pos), "]") - 1 + pos
            ' The list is stored only when at least one character lies before the closing bracket,
            ' otherwise column 37 becomes empty.
            If spos1 > pos Then
                ss = Replace(Mid(ssmkt, pos, spos1 - pos), """"c, "")
                Mdata(depth, 37) = ss
            Else
                Mdata(depth, 37) = ms1
            End If

            Mdata(depth, 34) = Ar_DBRegMarkets(p, 34)

            'Save the data from - Mdata()
            For k = 1 To UBound(Ar_DBRegMarkets, 2)
                Ar_DBRegMarkets(p, k) = Mdata(depth, k)
            Next
Skip:
            ' Checked after every row, skipped ones included; aborting leaves later rows untouched
            ' but still marks the block ready.
            If AbortUpdate Then Exit For
            o = Now
            Dim elapsedSpan As New TimeSpan(o.Subtract(f).Ticks)
            ' Other workers add to these totals at the same time, so the atomic calls keep updates
            ' from being lost.
            Threading.Interlocked.Add(ProcTicks, elapsedSpan.Ticks)
            Threading.Interlocked.Increment(AzProcessed)
        Next
        PP_Stations_BlockReady(depth) = True
    End Sub

End Module
