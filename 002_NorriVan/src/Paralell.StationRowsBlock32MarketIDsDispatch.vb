' Fills station and market-ID data into the shared market table Ar_DBRegMarkets by splitting its
' rows into contiguous blocks, one block per worker, each identified by pCore. PP_MarketIDs starts
' the market-ID workers asynchronously, then polls each worker's PP_Stations_BlockReady flag while
' pumping UI messages and showing progress. C32_MarketIDs_Block1 resolves column 38 by matching a
' row's system and name against Ar_EDDB. C32_Station_Block32 parses the station text from
' StationStr into the other columns and reads column 38 to find rare goods, so market IDs need
' resolving before the station pass. Workers add to AzProcessed and ProcTicks through Interlocked
' calls, stop early on AbortUpdate, and each keeps its own scratch row in Mdata and its own flag
' in NoUpdate.
Partial Module Paralell
    ''' <summary>
    ''' Worker for block 32: handles rows BR*31+1 to BR*32, or to AzDBRegMarkets when 32 cores are
    ''' used. With BR = 100 it starts at row 3101. A row is reparsed only when the updated_at value
    ''' in its station text is newer than its stored column 34.
    ''' </summary>
    Public Sub C32_Station_Block32()
        Dim pCore As Integer = 32
        Dim pICore As Integer = pCore - 1 'must be PCount -1
        ' Cleared on entry and set True only after the loop, so PP_MarketIDs keeps spinning while
        ' this block runs.
        PP_Stations_BlockReady(pCore) = False
        Dim timeB As DateTime
        Dim timeF As DateTime
        Dim MarketBlock As Integer
        '===========================================================================================================
        'markets-------------------------------------------------------------------
        'station update    ===========================================================
        If UsedCPUCores = pCore Then
            MarketBlock = AzDBRegMarkets
        Else
            MarketBlock = BR * pCore
        End If
        ' Rows of Ar_DBRegMarkets are counted from 1 here.
        For x1 = BR * pICore + 1 To MarketBlock
            timeB = DateAndTime.Now
            ' StationStr is indexed from 0, so row x1 reads entry x1 - 1. A Nothing entry leaves
            ' the row unchanged, but it is still timed and counted below.
            Dim tmpStation As String = StationStr(x1 - 1)
            If Not IsNothing(tmpStation) = True Then
                ' NoUpdate has one slot per worker, so clearing it per row does not touch other
                ' blocks.
                NoUpdate(pCore) = False
                Dim xID As Integer
                ' xID holds the stored timestamp and lid the one from the text. If the stored
                ' value is 500 and the text also says 500, NoUpdate becomes True and the row is
                ' skipped.
                Dim lid As Integer
                'get old timestamp
                xID = Ar_DBRegMarkets(x1, 34)
                'get new timestamp
                'see if we need to update
                lid = GetSystem("updated_at", 0, tmpStation)
                'put in data
                If xID >= lid Then
                    NoUpdate(pCore) = True
                Else
                    ' The new timestamp is stored before the row is copied into Mdata, so the copy
                    ' and the later write-back both carry it.
                    Ar_DBRegMarkets(x1, 34) = lid
                End If
                If NoUpdate(pCore) = False Then
                    'do update
                    For K1 = 1 To UBound(Ar_DBRegMarkets, 2)
                        ' The whole row goes into this worker's own Mdata row, so columns not
                        ' parsed below keep their values when the row is written back.
                        Mdata(pCore, K1) = Ar_DBRegMarkets(x1, K1)
                    Next K1
                    '----------------------------------------------------------------
                    'primary updates here-
                    DoUpdate = True
                    'get goverment id
                    Dim vovt As String
                    ' The key passed here ends with a double-quote character. The text found is
                    ' stored in column 28.
                    vovt = GetSystem("government" & Chr(34), "", tmpStation)
                    Mdata(pCore, 28) = vovt

                    Dim gg As Integer
                    'get allegiance id
                    gg = GetSystem("allegiance", 0, tmpStation)
                    Mdata(pCore, 6) = gg
                    'get type id
                    If Mdata(pCore, 12) = 0 Then 'not set!
                        gg = GetSystem("type", 0, tmpStation)
                        Mdata(pCore, 12) = gg
                    End If

                    Dim kb As Boolean
                    'get has_blackmarket
                    kb = Replace(GetSystem("has_blackmarket", False, tmpStation), Chr(34), "") 'fix blank
                    If kb = True Then
                        Mdata(pCore, 18) = 1
                    Else
                        Mdata(pCore, 18) = 0
                    End If

                    'get has_refuel
                    kb = Replace(GetSystem("has_refuel", False, tmpStation), Chr(34), "") 'fix blank
                    If kb = True Then
                        Mdata(pCore, 13) = 1
                    Else
                        Mdata(pCore, 13) = 0
                    End If

                    'get has_rearm
                    kb = Replace(GetSystem("has_rearm", False, tmpStation), Chr(34), "") 'fix blank
                    If kb = True Then
                        Mdata(pCore, 15) = 1
                    Else
                        Mdata(pCore, 15) = 0
                    End If

                    'get has_repair 
                    kb = Replace(GetSystem("has_repair", False, tmpStation), Chr(34), "") 'fix blank
                    If kb = True Then
                        Mdata(pCore, 14) = 1
                    Else
                        Mdata(pCore, 14) = 0
                    End If

                    'has_material_trader 
                    kb = Replace(GetSystem("has_material_trader", False, tmpStation), Chr(34), "") 'fix blank
                    If kb = True Then
                        Mdata(pCore, 36) = 1
                    Else
                        Mdata(pCore, 36) = 0
                    End If

                    'has_technology_broker
                    kb = Replace(GetSystem("has_technology_broker", False, tmpStation), Chr(34), "") 'fix blank
                    If kb = True Then
                        Mdata(pCore, 35) = 1
                    Else
                        Mdata(pCore, 35) = 0
                    End If

                    'has_interstellar_factors
                    kb = Replace(GetSystem("has_interstellar_factors", False, tmpStation), Chr(34), "") 'fix blank
                    If kb = True Then
                        Mdata(pCore, 31) = 1
                    Else
                        Mdata(pCore, 31) = 0
                    End If

                    'has_outfitting
                    'find snippet
                    Dim kv As Boolean
                    Dim finder As String
                    Dim startPos As Int32
                    Dim EndPos As Int32
                    Dim footer As String
                    Dim tmpstr As String
                    ' With outfitting, column 16 ends up 1 only if the selling_modules list has
                    ' content, and column 39 holds that raw content.
                    kv = Replace(GetSystem("has_outfitting", False, tmpStation), Chr(34), "") 'fix blank
                    footer = "selling_modules"
                    If kv = True Then
                        Mdata(pCore, 16) = 1
                        ' For "selling_modules":[12,34] the +3 steps past the name's closing
                        ' quote, the colon and the opening bracket, so startPos lands on the 1.
                        startPos = InStr(tmpStation, footer, vbBinaryCompare) + Len(footer) + 3
                        ' InStr on the remaining text gives the bracket's relative position, so
                        ' EndPos is one past the first ] after startPos.
                        EndPos = InStr(Mid(tmpStation, startPos), "]", vbBinaryCompare) + startPos
                        ' Length EndPos - startPos - 1 takes the text between the brackets, 12,34.
                        ' An empty [] gives "", which clears column 16 even when has_outfitting is
                        ' true.
                        tmpstr = Mid(tmpStation, startPos, EndPos - startPos - 1)
                        If tmpstr = "" Then
                            Mdata(pCore, 16) = 0
                            Mdata(pCore, 39) = ""
                        Else
                            Mdata(pCore, 16) = 1
                            Mdata(pCore, 39) = tmpstr
                        End If
                    Else
                        Mdata(pCore, 16) = 0
                        Mdata(pCore, 39) = ""
                    End If

                    'has_shipyard
                    Dim shipnumber As Int64
                    kv = Replace(GetSystem("has_shipyard", False, tmpStation), Chr(34), "") 'fix blank
                    footer = "selling_ships"
                    shipnumber = 0
                    If kv = True Then
                        Mdata(pCore, 17) = 1
                        ' The value read for selling_ships, with 0 as default, goes to column 21.
                        ' Without a shipyard, column 21 is 0.
                        shipnumber = GetSystem(footer, shipnumber, tmpStation)
                        Mdata(pCore, 21) = shipnumber
                    Else
                        Mdata(pCore, 17) = 0
                        Mdata(pCore, 21) = 0
                    End If

                    'economies
                    footer = "economies"
                    startPos = InStr(tmpStation, footer, vbBinaryCompare) + Len(footer) + 3
                    ' Here EndPos points at the ] itself, so length EndPos - startPos below takes
                    ' the same inner text as the module scan.
                    EndPos = InStr(Mid(tmpStation, startPos), "]", vbBinaryCompare) - 1 + startPos
                    ' For ["4","7"] the quotes are removed, leaving 4,7. The split then puts 4
                    ' into column 7 and 7 into column 8.
                    tmpstr = Replace(Mid(tmpStation, startPos, EndPos - startPos), Chr(34), "")
                    Dim exs() As String
                    Dim ec1 As String
                    Dim ec2 As String
                    If Not IsNothing(tmpstr) Then
                        exs = tmpstr.Split(",")
                        ' An empty list gives 0 for both economies, and a list with one entry
                        ' gives 0 for the second.
                        If exs(0) = "" Then
                            ec1 = "0"
                            ec2 = "0"
                        Else
                            ec1 = exs(0)
                            If exs.Length > 1 Then ec2 = exs(1) Else ec2 = "0"
                        End If
                    Else
                        ec1 = "0"
                        ec2 = "0"
                    End If
                    ' CInt needs each part to be numeric text.
                    Mdata(pCore, 7) = CInt(ec1)
                    Mdata(pCore, 8) = CInt(ec2)
                    Dim sxa As String = "controllingFaction"
                    Dim sxb As String = ""
                    Dim sxc As String = "states"
                    Dim sxd As String = ""
                    ' States are uppercased and stored only when a controlling faction is found.
                    ' With no faction, columns 26 and 27 are both cleared.
                    sxb = GetSystem(sxa, sxb, tmpStation)
                    If sxb <> "" Then
                        Mdata(pCore, 26) = sxb
                        sxd = UCase(GetSystem(sxc, sxd, tmpStation))
                        Mdata(pCore, 27) = sxd
                    Else
                        Mdata(pCore, 26) = ""
                        Mdata(pCore, 27) = ""
                    End If
                    'last visit
                    Dim XVal As Long = 0
                    'ships
                    For Xsn = 1 To AzPlayerShips
                        'test if the ship is in same system
                        If (Ar_PlayerShips(Xsn, 4) = Ar_DBRegMarkets(x1, 4) And
                         Ar_PlayerShips(Xsn, 5) = Ar_DBRegMarkets(x1, 2)) Then
                            ' A ship counts when its column 4 matches the market's column 4 and
                            ' its column 5 matches the market name in column 2. Its column 2 value
                            ' n sets bit 2^n, so ships with 0 and 3 give 1 Or 8 = 9. n must stay
                            ' within 0 to 62 for the result to fit a Long.
                            XVal = XVal Or CLng(Math.Pow(2, Ar_PlayerShips(Xsn, 2)))
                        End If
                    Next
                    Mdata(pCore, 19) = XVal

                    'rare production Mdata(X,2,20)
                    'find it
                    For R1 = 1 To AzRares
                        ' The first rare whose column 7 equals this row's market ID in column 38
                        ' sets column 20. If none matches, column 20 keeps its copied value.
                        If Ar_DBRares(R1, 7) = Ar_DBRegMarkets(x1, 38) Then
                            'found
                            Mdata(pCore, 20) = Ar_DBRares(R1, 1)
                            Exit For
                        End If
                    Next

                    'pc
                    'get blank
                    footer = "prohibitedCommodities"
                    Dim pc As String = ""
                    startPos = InStr(tmpStation, footer, vbBinaryCompare) + Len(footer) + 3
                    EndPos = InStr(Mid(tmpStation, startPos), "]", vbBinaryCompare) - 1 + startPos
                    ' EndPos exceeds startPos only when the brackets hold text. An empty [] stores
                    ' the empty pc string instead.
                    If EndPos > startPos Then
                        tmpstr = Replace(Mid(tmpStation, startPos, EndPos - startPos), Chr(34), "")
                        Mdata(pCore, 37) = tmpstr
                    Else
                        Mdata(pCore, 37) = pc
                    End If
                    ' This writes back the timestamp already set to lid above, so column 34 does
                    ' not change.
                    Mdata(pCore, 34) = Ar_DBRegMarkets(x1, 34)
                    'put in datatable
                    For K1 = 1 To UBound(Ar_DBRegMarkets, 2)
                        ' Copying back the full row publishes all parsed fields at once. Only this
                        ' worker writes these rows, because blocks do not overlap.
                        Ar_DBRegMarkets(x1, K1) = Mdata(pCore, K1)
                    Next K1
                End If
            End If
            'need to test for any issues with speed 
            If AbortUpdate = True Then Exit For
            ' When AbortUpdate is set, the loop exits before this point, so the aborted row adds
            ' nothing to ProcTicks or AzProcessed.
            timeF = DateAndTime.Now
            Dim dResult As TimeSpan
            dResult = timeF.Subtract(timeB)
            ' Every worker adds to the same counters, so the updates are atomic. AzProcessed
            ' drives the progress figure in PP_MarketIDs.
            Threading.Interlocked.Add(ProcTicks, dResult.Ticks)
            Threading.Interlocked.Increment(AzProcessed)
        Next x1
        ' Set even after an abort, so the waiting loop in PP_MarketIDs can finish.
        PP_Stations_BlockReady(pCore) = True
    End Sub

    ''' <summary>
    ''' Starts workers 1 to pCores, with at most 32 started, and then blocks the calling thread
    ''' until every block's ready flag turns True.
    ''' </summary>
    Public Sub PP_MarketIDs(pCores As Integer)
        Dim MarketIDs_Block1 As New Action(AddressOf C32_MarketIDs_Block1)
        ' BeginInvoke returns at once and runs the worker on a thread-pool thread. Completion is
        ' tracked only through PP_Stations_BlockReady, not EndInvoke.
        MarketIDs_Block1.BeginInvoke(Nothing, Nothing)
        If pCores > 1 Then
            Dim MarketIDs_Block2 As New Action(AddressOf C32_MarketIDs_Block2)
            MarketIDs_Block2.BeginInvoke(Nothing, Nothing)
        End If
        If pCores > 2 Then
            Dim MarketIDs_Block3 As New Action(AddressOf C32_MarketIDs_Block3)
            MarketIDs_Block3.BeginInvoke(Nothing, Nothing)
        End If
        If pCores > 3 Then
            Dim MarketIDs_Block4 As New Action(AddressOf C32_MarketIDs_Block4)
            MarketIDs_Block4.BeginInvoke(Nothing, Nothing)
        End If
        If pCores > 4 Then
            Dim MarketIDs_Block5 As New Action(AddressOf C32_MarketIDs_Block5)
            MarketIDs_Block5.BeginInvoke(Nothing, Nothing)
        End If
        If pCores > 5 Then
            Dim MarketIDs_Block6 As New Action(AddressOf C32_MarketIDs_Block6)
            MarketIDs_Block6.BeginInvoke(Nothing, Nothing)
        End If
        If pCores > 6 Then
            Dim MarketIDs_Block7 As New Action(AddressOf C32_MarketIDs_Block7)
            MarketIDs_Block7.BeginInvoke(Nothing, Nothing)
        End If
        If pCores > 7 Then
            Dim MarketIDs_Block8 As New Action(AddressOf C32_MarketIDs_Block8)
            MarketIDs_Block8.BeginInvoke(Nothing, Nothing)
        End If
        If pCores > 8 Then
            Dim MarketIDs_Block9 As New Action(AddressOf C32_MarketIDs_Block9)
            MarketIDs_Block9.BeginInvoke(Nothing, Nothing)
        End If
        If pCores > 9 Then
            Dim MarketIDs_Block10 As New Action(AddressOf C32_MarketIDs_Block10)
            MarketIDs_Block10.BeginInvoke(Nothing, Nothing)
        End If
        If pCores > 10 Then
            Dim MarketIDs_Block11 As New Action(AddressOf C32_MarketIDs_Block11)
            MarketIDs_Block11.BeginInvoke(Nothing, Nothing)
        End If
        If pCores > 11 Then
            Dim MarketIDs_Block12 As New Action(AddressOf C32_MarketIDs_Block12)
            MarketIDs_Block12.BeginInvoke(Nothing, Nothing)
        End If
        If pCores > 12 Then
            Dim MarketIDs_Block13 As New Action(AddressOf C32_MarketIDs_Block13)
            MarketIDs_Block13.BeginInvoke(Nothing, Nothing)
        End If
        If pCores > 13 Then
            Dim MarketIDs_Block14 As New Action(AddressOf C32_MarketIDs_Block14)
            MarketIDs_Block14.BeginInvoke(Nothing, Nothing)
        End If
        If pCores > 14 Then
            Dim MarketIDs_Block15 As New Action(AddressOf C32_MarketIDs_Block15)
            MarketIDs_Block15.BeginInvoke(Nothing, Nothing)
        End If
        If pCores > 15 Then
            Dim MarketIDs_Block16 As New Action(AddressOf C32_MarketIDs_Block16)
            MarketIDs_Block16.BeginInvoke(Nothing, Nothing)
        End If
        If pCores > 16 Then
            Dim MarketIDs_Block17 As New Action(AddressOf C32_MarketIDs_Block17)
            MarketIDs_Block17.BeginInvoke(Nothing, Nothing)
        End If
        If pCores > 17 Then
            Dim MarketIDs_Block18 As New Action(AddressOf C32_MarketIDs_Block18)
            MarketIDs_Block18.BeginInvoke(Nothing, Nothing)
        End If
        If pCores > 18 Then
            Dim MarketIDs_Block19 As New Action(AddressOf C32_MarketIDs_Block19)
            MarketIDs_Block19.BeginInvoke(Nothing, Nothing)
        End If
        If pCores > 19 Then
            Dim MarketIDs_Block20 As New Action(AddressOf C32_MarketIDs_Block20)
            MarketIDs_Block20.BeginInvoke(Nothing, Nothing)
        End If
        If pCores > 20 Then
            Dim MarketIDs_Block21 As New Action(AddressOf C32_MarketIDs_Block21)
            MarketIDs_Block21.BeginInvoke(Nothing, Nothing)
        End If
        If pCores > 21 Then
            Dim MarketIDs_Block22 As New Action(AddressOf C32_MarketIDs_Block22)
            MarketIDs_Block22.BeginInvoke(Nothing, Nothing)
        End If
        If pCores > 22 Then
            Dim MarketIDs_Block23 As New Action(AddressOf C32_MarketIDs_Block23)
            MarketIDs_Block23.BeginInvoke(Nothing, Nothing)
        End If
        If pCores > 23 Then
            Dim MarketIDs_Block24 As New Action(AddressOf C32_MarketIDs_Block24)
            MarketIDs_Block24.BeginInvoke(Nothing, Nothing)
        End If
        If pCores > 24 Then
            Dim MarketIDs_Block25 As New Action(AddressOf C32_MarketIDs_Block25)
            MarketIDs_Block25.BeginInvoke(Nothing, Nothing)
        End If
        If pCores > 25 Then
            Dim MarketIDs_Block26 As New Action(AddressOf C32_MarketIDs_Block26)
            MarketIDs_Block26.BeginInvoke(Nothing, Nothing)
        End If
        If pCores > 26 Then
            Dim MarketIDs_Block27 As New Action(AddressOf C32_MarketIDs_Block27)
            MarketIDs_Block27.BeginInvoke(Nothing, Nothing)
        End If
        If pCores > 27 Then
            Dim MarketIDs_Block28 As New Action(AddressOf C32_MarketIDs_Block28)
            MarketIDs_Block28.BeginInvoke(Nothing, Nothing)
        End If
        If pCores > 28 Then
            Dim MarketIDs_Block29 As New Action(AddressOf C32_MarketIDs_Block29)
            MarketIDs_Block29.BeginInvoke(Nothing, Nothing)
        End If
        If pCores > 29 Then
            Dim MarketIDs_Block30 As New Action(AddressOf C32_MarketIDs_Block30)
            MarketIDs_Block30.BeginInvoke(Nothing, Nothing)
        End If
        If pCores > 30 Then
            Dim MarketIDs_Block31 As New Action(AddressOf C32_MarketIDs_Block31)
            MarketIDs_Block31.BeginInvoke(Nothing, Nothing)
        End If
        If pCores > 31 Then
            Dim MarketIDs_Block32 As New Action(AddressOf C32_MarketIDs_Block32)
            MarketIDs_Block32.BeginInvoke(Nothing, Nothing)
        End If
        ' Flags are awaited in order from 1 to pCores. A block that finishes early simply stays
        ' True until its turn comes.
        For x1 = 1 To pCores
            Do While PP_Stations_BlockReady(x1) = False
                ' / is floating division, so 250 processed of 1000 rows shows 25%. AzProcessed is
                ' not reset here, so the figure is correct only if it starts at 0.
                Tray.Text = "Updating station ID's..." & AzProcessed / AzDBRegMarkets * 100 & "%"
                ' DoEvents keeps the UI responding while this thread spins.
                Application.DoEvents()
            Loop
            ' Resetting to False means the next call cannot mistake a stale True for a finished
            ' worker before that worker clears its flag.
            PP_Stations_BlockReady(x1) = False
        Next x1
    End Sub

    ''' <summary>
    ''' Worker for block 1: handles rows 1 to BR, or the whole table when a single core is used. For
    ''' each row without a market ID, it looks up the ID in Ar_EDDB.
    ''' </summary>
    Public Sub C32_MarketIDs_Block1()
        Dim pCore As Integer = 1
        Dim pICore As Integer = pCore - 1 'must be PCount -1
        PP_Stations_BlockReady(pCore) = False
        Dim timeB As DateTime
        Dim timeF As DateTime
        Dim MarketBlock As Integer
        '======================================================================================
        If UsedCPUCores = pCore Then
            MarketBlock = AzDBRegMarkets
        Else
            MarketBlock = BR * pCore
        End If
        For x1 = BR * pICore + 1 To MarketBlock
            timeB = DateAndTime.Now
            'get system
            If Ar_DBRegMarkets(x1, 38) = 0 Then 'no station 
                Dim tCID As Int32 = 0
                ' Column 3 indexes Ar_REF_Stars to get the system value that Ar_EDDB keeps in its
                ' column 3. A result of 0 means no known system.
                Dim tnSys As Integer = Ar_REF_Stars(Ar_DBRegMarkets(x1, 3))
                ' Doubled apostrophes are collapsed, so A''B becomes A'B and can equal Ar_EDDB
                ' column 5. The cleaned name stays in the table even when no system is found.
                If Ar_DBRegMarkets(x1, 2).ToString.Contains("''") = True Then
                    Ar_DBRegMarkets(x1, 2) = Replace(Ar_DBRegMarkets(x1, 2), "''", "'")
                End If
                ' With no system, the search is skipped and tCID stays 0, so 0 is stored.
                If tnSys = 0 Then GoTo NoST
                'lookup marketname
                For X1n = 1 To AzEDDB
                    ' Linear scan over all of Ar_EDDB for each unresolved row. The first entry
                    ' with both a matching system and a matching name wins, and its column 11
                    ' becomes the market ID.
                    If (Ar_EDDB(X1n, 3) = tnSys And Ar_EDDB(X1n, 5) = Ar_DBRegMarkets(x1, 2)) Then
                        tCID = Ar_EDDB(X1n, 11)
                        ' Set only when an ID is found, so a run that resolves nothing leaves
                        ' DoUpdate as it was.
                        DoUpdate = True
                        Exit For
                    End If
                Next
NoST:
                Ar_DBRegMarkets(x1, 38) = tCID
            End If
            ' An abort stops the block before timing and counting this row, and then sets the
            ' ready flag.
            If AbortUpdate = True Then Exit For
            timeF = DateAndTime.Now
            Dim dResult As TimeSpan
            dResult = timeF.Subtract(timeB)
            Threading.Interlocked.Add(ProcTicks, dResult.Ticks)
            Threading.Interlocked.Increment(AzProcessed)
        Next x1
        PP_Stations_BlockReady(pCore) = True
    End Sub
End Module
