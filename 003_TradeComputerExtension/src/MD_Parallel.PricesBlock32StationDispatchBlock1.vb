' Refreshes market records held in ar_DBRegMarkets from raw price and station text, splitting the
' records into contiguous slices of BR rows, one per worker block. PP_Stations sets the record
' count AzArr, starts up to 32 station blocks asynchronously, then polls each block's ready flag
' in turn while driving the launcher progress bar and pumping UI messages. Each block clears its
' ready flag on entry and sets it when it finishes or stops early. The blocks share ProcTicks and
' AzProcessed, updated with Interlocked, and use the block number as their own index into Mdata,
' NoUpdate and the ready flags.
Partial Module MD_Parallel

#Region "Parallel Processing Prices"

#Disable Warning BC42105 ' Funktionswerte werden nicht von allen Codepfaden zurückgegeben.
#Disable Warning BC42106 ' Funktionswerte werden nicht von allen Codepfaden zurückgegeben.
    ''' <summary>
    ''' Refreshes the update date, update time and column 40 for the last slice (block 32) from the
    ''' colon-separated entries in PriceStr.
    ''' </summary>
    Public Sub C32_Prices_Block32()

        Const CB As Integer = 32
        PP_Prices_BlockReady(CB) = False
        Dim b, a As Date
        Dim MaxAz As Integer
        Dim StartAz As Integer
        ' The block whose number equals UsedCPUCores runs to AzArr so it also takes the remainder
        ' rows; with BR = 100 this block starts at 3101 and ends at 3200, or at AzArr if it is the
        ' last block in use.
        If UsedCPUCores = CB Then
            MaxAz = AzArr
        Else
            MaxAz = BR * CB
        End If
        StartAz = BR * (CB - 1) + 1
        For ID As Integer = StartAz To MaxAz
            b = Now
            ' Market rows start at 1 while PriceStr starts at 0, so row ID reads entry ID - 1.
            Dim strPrice As String = PriceStr(ID - 1)
            If IsNothing(strPrice) = False Then
                ' Each entry needs at least three fields: field 1 goes to column 40 and field 2
                ' holds the update time as an OLE Automation date number.
                Dim segs() As String = strPrice.Split(":"c)
                ' TryCDec falls back to 0 when field 2 does not convert, which gives OLE date 0
                ' before the year shift.
                Dim EDDB_Updated As Date = Date.FromOADate(Convert.ToDouble(TryCDec(segs(2), 0)))
                Dim EDDB_UpdatedADD As Date = EDDB_Updated.AddYears(1286)
                ' The integer part of the shifted OLE value is the day number and the fraction is
                ' the time of day, so 45000.75 gives day 45000 and time 18:00:00.
                Dim EDDB_UpdatedDate As Integer = CInt(Fix(EDDB_UpdatedADD.ToOADate))
                Dim EDDB_UpdatedTime As String = Date.FromOADate(EDDB_UpdatedADD.ToOADate - EDDB_UpdatedDate).ToString("HH:mm:ss")
                Dim Coll_updated_at_D As Integer = ar_DBRegMarkets(ID, 10)
                ' Rows are only overwritten by a strictly newer day unless RenewData forces a
                ' rewrite; a newer time on the same day is not enough.
                If EDDB_UpdatedDate > Coll_updated_at_D Or RenewData = True Then
                    ar_DBRegMarkets(ID, 10) = EDDB_UpdatedDate
                    ar_DBRegMarkets(ID, 11) = EDDB_UpdatedTime
                    ar_DBRegMarkets(ID, 40) = segs(1)
                End If
            End If
            ' The ready flag is set before leaving so anything polling it sees this block as
            ' finished even when it stops early.
            If EDDB_Breaker = True Then
                PP_Prices_BlockReady(CB) = True
                Exit Sub
            End If
            a = Now
            Dim tDiff As TimeSpan = a.Subtract(b)
            ' Several blocks add to these counters at once, hence the Interlocked calls; the
            ' elapsed time per record and the processed count feed the progress display.
            Threading.Interlocked.Add(ProcTicks, tDiff.Ticks)
            Threading.Interlocked.Increment(AzProcessed)
        Next
        PP_Prices_BlockReady(CB) = True
    End Sub

#Enable Warning BC42106 ' Funktionswerte werden nicht von allen Codepfaden zurückgegeben.
#Enable Warning BC42105 ' Funktionswerte werden nicht von allen Codepfaden zurückgegeben.

#End Region

#Region "Parallel Processing Stations"
    ''' <summary>
    ''' AzArr must be set before any block starts, because the block that takes the remainder rows
    ''' reads it as its last row.
    ''' </summary>
    Public Sub PP_Stations(pCores As Integer)
        If Relay_Updating = True Then
            AzArr = AzRelayRegMarkets
        Else
            AzArr = AzDBRegMarkets
        End If
        ' BeginInvoke starts each block asynchronously and returns at once; block n is started
        ' only when pCores is greater than n - 1, so pCores = 4 starts blocks 1 to 4.
        Call New System.Action(AddressOf C32_Station_Block1).BeginInvoke(Nothing, Nothing)
        If pCores > 1 Then Call New System.Action(AddressOf C32_Station_Block2).BeginInvoke(Nothing, Nothing)
        If pCores > 2 Then Call New System.Action(AddressOf C32_Station_Block3).BeginInvoke(Nothing, Nothing)
        If pCores > 3 Then Call New System.Action(AddressOf C32_Station_Block4).BeginInvoke(Nothing, Nothing)
        If pCores > 4 Then Call New System.Action(AddressOf C32_Station_Block5).BeginInvoke(Nothing, Nothing)
        If pCores > 5 Then Call New System.Action(AddressOf C32_Station_Block6).BeginInvoke(Nothing, Nothing)
        If pCores > 6 Then Call New System.Action(AddressOf C32_Station_Block7).BeginInvoke(Nothing, Nothing)
        If pCores > 7 Then Call New System.Action(AddressOf C32_Station_Block8).BeginInvoke(Nothing, Nothing)
        If pCores > 8 Then Call New System.Action(AddressOf C32_Station_Block9).BeginInvoke(Nothing, Nothing)
        If pCores > 9 Then Call New System.Action(AddressOf C32_Station_Block10).BeginInvoke(Nothing, Nothing)
        If pCores > 10 Then Call New System.Action(AddressOf C32_Station_Block11).BeginInvoke(Nothing, Nothing)
        If pCores > 11 Then Call New System.Action(AddressOf C32_Station_Block12).BeginInvoke(Nothing, Nothing)
        If pCores > 12 Then Call New System.Action(AddressOf C32_Station_Block13).BeginInvoke(Nothing, Nothing)
        If pCores > 13 Then Call New System.Action(AddressOf C32_Station_Block14).BeginInvoke(Nothing, Nothing)
        If pCores > 14 Then Call New System.Action(AddressOf C32_Station_Block15).BeginInvoke(Nothing, Nothing)
        If pCores > 15 Then Call New System.Action(AddressOf C32_Station_Block16).BeginInvoke(Nothing, Nothing)
        If pCores > 16 Then Call New System.Action(AddressOf C32_Station_Block17).BeginInvoke(Nothing, Nothing)
        If pCores > 17 Then Call New System.Action(AddressOf C32_Station_Block18).BeginInvoke(Nothing, Nothing)
        If pCores > 18 Then Call New System.Action(AddressOf C32_Station_Block19).BeginInvoke(Nothing, Nothing)
        If pCores > 19 Then Call New System.Action(AddressOf C32_Station_Block20).BeginInvoke(Nothing, Nothing)
        If pCores > 20 Then Call New System.Action(AddressOf C32_Station_Block21).BeginInvoke(Nothing, Nothing)
        If pCores > 21 Then Call New System.Action(AddressOf C32_Station_Block22).BeginInvoke(Nothing, Nothing)
        If pCores > 22 Then Call New System.Action(AddressOf C32_Station_Block23).BeginInvoke(Nothing, Nothing)
        If pCores > 23 Then Call New System.Action(AddressOf C32_Station_Block24).BeginInvoke(Nothing, Nothing)
        If pCores > 24 Then Call New System.Action(AddressOf C32_Station_Block25).BeginInvoke(Nothing, Nothing)
        If pCores > 25 Then Call New System.Action(AddressOf C32_Station_Block26).BeginInvoke(Nothing, Nothing)
        If pCores > 26 Then Call New System.Action(AddressOf C32_Station_Block27).BeginInvoke(Nothing, Nothing)
        If pCores > 27 Then Call New System.Action(AddressOf C32_Station_Block28).BeginInvoke(Nothing, Nothing)
        If pCores > 28 Then Call New System.Action(AddressOf C32_Station_Block29).BeginInvoke(Nothing, Nothing)
        If pCores > 29 Then Call New System.Action(AddressOf C32_Station_Block30).BeginInvoke(Nothing, Nothing)
        If pCores > 30 Then Call New System.Action(AddressOf C32_Station_Block31).BeginInvoke(Nothing, Nothing)
        If pCores > 31 Then Call New System.Action(AddressOf C32_Station_Block32).BeginInvoke(Nothing, Nothing)
        Dim MaxCores As Integer = pCores
        ' Waits for the blocks in order 1 to pCores; a later block that finishes first is simply
        ' picked up when the loop reaches it.
        For CB As Integer = 1 To MaxCores
            Do Until PP_Station_BlockReady(CB) = True
                If VELRELIN_Launcher_UI.Visible = True Then
                    ' The processed count is summed over all blocks, so 250 of 1000 markets gives
                    ' 25; the cap keeps the progress bar within its range.
                    Dim percentage As Integer = AzProcessed / AzDBRegMarkets * 100
                    If percentage > 100 Then percentage = 100
                    VELRELIN_Launcher_UI.TXT_TimeLeft.Text = Get_Intervall(AzDBRegMarkets, 5).ToString("mm\:ss")
                    VELRELIN_Launcher_UI.EDDB_Progressbar.Value = percentage
                End If
                ' DoEvents keeps the launcher window responsive and repainting while this thread
                ' spins on the flag.
                Application.DoEvents()
            Loop
            ' Clearing the flag after it was seen makes the next run wait again instead of finding
            ' a True left over from this one.
            PP_Station_BlockReady(CB) = False
        Next
    End Sub

    ''' <summary>
    ''' Parses each station entry in slice 1 and, when it is newer than the stored update day or
    ''' RenewData is set, rebuilds the whole market row through the scratch row Mdata(1, ...) and
    ''' writes it back.
    ''' </summary>
    Public Sub C32_Station_Block1()
        Const CB As Integer = 1
        Dim az_pwr As Object
        Dim NameSegment As String
        PP_Station_BlockReady(CB) = False
        Dim b, a As Date
        Dim ix1, ix2 As Integer
        Dim sys As String
        Dim sys_arr() As String
        Dim MaxAz As Integer
        Dim StartAz As Integer
        ' The slice bounds follow the same rule as in the price block: rows BR * (CB - 1) + 1 to
        ' BR * CB, or to AzArr for the last block in use.
        If UsedCPUCores = CB Then
            MaxAz = AzArr
        Else
            MaxAz = BR * CB
        End If
        StartAz = BR * (CB - 1) + 1
        For id As Integer = StartAz To MaxAz
            b = Now
            Dim strStation As String = StationStr(id - 1)

            If IsNothing(strStation) = False Then
                ' NoUpdate is indexed by the block number, so each block keeps its own skip flag
                ' while the blocks run together.
                NoUpdate(CB) = False
                Dim CarUpdated_at_D As Integer = ar_DBRegMarkets(id, 34)
                NameSegment = "updated_at"
                Dim updated_at_D As Integer = 0
                updated_at_D = GetSystem(NameSegment, updated_at_D, strStation, "")
                ' A stored day equal to or later than the parsed one skips the row; when the row
                ' is not skipped, column 34 is updated first, so the copy into Mdata already
                ' carries the new day.
                If CarUpdated_at_D >= updated_at_D And RenewData = False Then
                    NoUpdate(CB) = True

                Else
                    ar_DBRegMarkets(id, 34) = updated_at_D

                End If
                If NoUpdate(CB) = False Then

                    ' The row is copied into this block's Mdata row first, so any column not set
                    ' below keeps its stored value when the row is written back.
                    For col As Integer = 1 To UBound(ar_DBRegMarkets, 2)
                        Mdata(CB, col) = ar_DBRegMarkets(id, col)
                    Next
                    ' DoUpdate is shared and only ever set to True here, marking that at least one
                    ' row changed.
                    DoUpdate = True

                    ' The search key is government followed by a double quote character.
                    NameSegment = "government" & CStr(""""c)
                    Dim GovType As String = ""
                    GovType = GetSystem(NameSegment, GovType, strStation, "")
                    Mdata(CB, 28) = GovType
                    NameSegment = "allegiance"
                    Dim Allegiance As Integer = 0
                    Allegiance = GetSystem(NameSegment, Allegiance, strStation, "")
                    Mdata(CB, 6) = Allegiance

                    ' The station type is read only while column 12 is still 0, so a type stored
                    ' earlier is kept.
                    If Mdata(CB, 12) = 0 Then
                        NameSegment = "type"
                        Dim StationType As Integer = 0
                        StationType = GetSystem(NameSegment, StationType, strStation, "")
                        Mdata(CB, 12) = StationType
                    End If

                    NameSegment = "has_blackmarket"
                    Dim isBM As Boolean = False
                    ' Quotes are stripped and the text is converted to Boolean on assignment, so a
                    ' value such as true or false works and text that does not convert raises an
                    ' error; the same pattern sets columns 13, 15, 14, 36, 35 and 31 to 1 or 0.
                    isBM = Replace(GetSystem(NameSegment, isBM, strStation, ""), CStr(""""c), "")
                    If isBM = True Then
                        Mdata(CB, 18) = 1
                    Else
                        Mdata(CB, 18) = 0
                    End If

                    NameSegment = "has_refuel"
                    Dim isR As Boolean = False
                    isR = Replace(GetSystem(NameSegment, isR, strStation, ""), CStr(""""c), "")
                    If isR = True Then
                        Mdata(CB, 13) = 1
                    Else
                        Mdata(CB, 13) = 0
                    End If

                    NameSegment = "has_rearm"
                    Dim isRE As Boolean = False
                    isRE = Replace(GetSystem(NameSegment, isRE, strStation, ""), CStr(""""c), "")
                    If isRE = True Then
                        Mdata(CB, 15) = 1
                    Else
                        Mdata(CB, 15) = 0
                    End If

                    NameSegment = "has_repair"
                    Dim isRP As Boolean = False
                    isRP = Replace(GetSystem(NameSegment, isRP, strStation, ""), CStr(""""c), "")
                    If isRP = True Then
                        Mdata(CB, 14) = 1
                    Else
                        Mdata(CB, 14) = 0
                    End If

                    NameSegment = "has_material_trader"
                    Dim isMM As Boolean = False
                    isMM = Replace(GetSystem(NameSegment, isMM, strStation, ""), CStr(""""c), "")
                    If isMM = True Then
                        Mdata(CB, 36) = 1
                    Else
                        Mdata(CB, 36) = 0
                    End If

                    NameSegment = "has_technology_broker"
                    Dim isTB As Boolean = False
                    isTB = Replace(GetSystem(NameSegment, isTB, strStation, ""), CStr(""""c), "")
                    If isTB = True Then
                        Mdata(CB, 35) = 1
                    Else
                        Mdata(CB, 35) = 0
                    End If

                    NameSegment = "has_interstellar_factors"
                    Dim isIFC As Boolean = False
                    isIFC = Replace(GetSystem(NameSegment, isIFC, strStation, ""), CStr(""""c), "")
                    If isIFC = True Then
                        Mdata(CB, 31) = 1
                    Else
                        Mdata(CB, 31) = 0
                    End If

                    NameSegment = "has_outfitting"
                    Dim isOT As Boolean = False
                    Dim SId As String = "selling_modules"
                    isOT = Replace(GetSystem(NameSegment, isOT, strStation, ""), CStr(""""c), "")
                    If isOT = True Then
                        Mdata(CB, 16) = 1
                        ' With text such as "selling_modules":[1,2,3], ix1 skips the name, its
                        ' closing quote, the colon and the bracket and lands on 1; ix2 is one past
                        ' the closing bracket, so the length ix2 - ix1 - 1 yields 1,2,3.
                        ix1 = InStr(strStation, SId, CompareMethod.Binary) + Len(SId) + 3
                        ix2 = InStr(Mid(strStation, ix1), "]") + ix1
                        sys = Mid(strStation, ix1, ix2 - ix1 - 1)

                        ' An empty list such as [] yields an empty string, which clears the
                        ' outfitting flag even though has_outfitting was true.
                        If sys = "" Then
                            Mdata(CB, 16) = 0
                            Mdata(CB, 39) = ""
                        Else
                            Mdata(CB, 16) = 1
                            Mdata(CB, 39) = sys
                        End If
                    Else
                        Mdata(CB, 16) = 0
                        Mdata(CB, 39) = ""
                    End If

                    NameSegment = "has_shipyard"
                    Dim isTS As Boolean = False
                    Dim ShipID As String = "selling_ships"
                    Dim ShipLink As Long = 0

                    isTS = Replace(GetSystem(NameSegment, isTS, strStation, ""), CStr(""""c), "")
                    If isTS = True Then
                        Mdata(CB, 17) = 1
                        ' When there is no shipyard, both the shipyard flag and column 21 are
                        ' reset to 0.
                        ShipLink = GetSystem(ShipID, ShipLink, strStation, "")
                        Mdata(CB, 21) = ShipLink
                    Else
                        Mdata(CB, 17) = 0
                        Mdata(CB, 21) = 0
                    End If

                    Dim EcName As String = "economies"
                    ' The same offsets as for selling_modules are used, but ix2 here points at the
                    ' bracket itself, so "economies":[1,4] gives 1,4 once quotes are removed.
                    ix1 = InStr(strStation, EcName, CompareMethod.Binary) + Len(EcName) + 3
                    ix2 = InStr(Mid(strStation, ix1), "]") - 1 + ix1
                    sys = Replace(Mid(strStation, ix1, ix2 - ix1), CStr(""""c), "")
                    Dim macro As String
                    Dim sub_ As String
                    If IsNothing(sys) = False Then
                        sys_arr = sys.Split(","c)

                        ' The first entry is read as macro and the second as sub; a single entry
                        ' gives sub 0. Both must convert with CInt.
                        If sys_arr(0) = "" Then
                            macro = "0"
                            sub_ = "0"
                        Else
                            macro = sys_arr(0)
                            If sys_arr.Length > 1 Then sub_ = sys_arr(1) Else sub_ = "0"
                        End If

                    Else
                        macro = "0"
                        sub_ = "0"
                    End If
                    Mdata(CB, 7) = CInt(macro)
                    Mdata(CB, 8) = CInt(sub_)

                    Dim FCName As String = "controllingFaction"
                    Dim fc As String = ""
                    Dim FState As String = "states"
                    Dim fs As String = ""
                    fc = GetSystem(FCName, fc, strStation, "")

                    ' Without a controlling faction, both faction and state columns are cleared;
                    ' otherwise the states text is stored in upper case.
                    If Not fc = "" Then
                        Mdata(CB, 26) = fc
                        fs = UCase(GetSystem(FState, fs, strStation, ""))
                        Mdata(CB, 27) = fs
                    Else
                        Mdata(CB, 26) = ""
                        Mdata(CB, 27) = ""
                    End If

                    ' Only player ships whose columns 4 and 5 match this market's columns 4 and 2
                    ' add to the mask stored in column 19.
                    az_pwr = 0
                    For i As Integer = 1 To AzPlayerShips
                        If ar_PlayerShips(i, 4) = ar_DBRegMarkets(id, 4) And ar_PlayerShips(i, 5) = ar_DBRegMarkets(id, 2) Then
                            ' Each matching ship sets bit 2 ^ (ship column 2). Ships with values 0
                            ' and 3 give 1 + 8 = 9. Two matches with the same value set the bit
                            ' only once.
                            az_pwr = az_pwr Or CLng(2 ^ ar_PlayerShips(i, 2))
                        End If
                    Next
                    Mdata(CB, 19) = az_pwr

                    ' The first rare whose column 8 equals market column 38 sets column 20; with
                    ' no match, column 20 keeps the value copied in from the row.
                    For r As Long = 1 To AzRares
                        If ar_DBRares(r, 8) = ar_DBRegMarkets(id, 38) Then
                            Mdata(CB, 20) = ar_DBRares(r, 1)
                            Exit For
                        End If
                    Next
                    Dim cmd_Name As String = "prohibitedCommodities"
                    Dim cmds As String = ""
                    ' ix1 and ix2 follow the same offsets as for economies, so an empty list []
                    ' gives ix2 = ix1 and stores an empty string.
                    ix1 = InStr(strStation, cmd_Name, CompareMethod.Binary) + Len(cmd_Name) + 3
                    ix2 = InStr(Mid(strStation, ix1), "]") - 1 + ix1


                    If ix2 > ix1 Then
                        ' Quotes are removed, so ["a","b"] is stored as a,b.
                        sys = Replace(Mid(strStation, ix1, ix2 - ix1), CStr(""""c), "")
                        Mdata(CB, 37) = sys
                    Else
                        Mdata(CB, 37) = cmds
                    End If

                    Mdata(CB, 34) = ar_DBRegMarkets(id, 34)
                    ' Writing the full scratch row back replaces every column of the market row in
                    ' one pass after all fields are set.
                    For col As Integer = 1 To UBound(ar_DBRegMarkets, 2)
                        ar_DBRegMarkets(id, col) = Mdata(CB, col)
                    Next

                End If
            End If
            ' AbortUpdate leaves the loop before the timing and count of the current record are
            ' added, then falls through to set the ready flag.
            If AbortUpdate = True Then
                Exit For
            End If

            a = Now
            Dim tDiff As TimeSpan = a.Subtract(b)
            Threading.Interlocked.Add(ProcTicks, tDiff.Ticks)
            Threading.Interlocked.Increment(AzProcessed)
        Next
        ' Setting the flag last tells PP_Stations that every row of this slice has been written.
        PP_Station_BlockReady(CB) = True
    End Sub

#End Region

End Module
