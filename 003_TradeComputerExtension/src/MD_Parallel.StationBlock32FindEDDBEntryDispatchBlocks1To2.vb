' Refreshes the parsed data of one slice of the market table, and runs a parallel search of the
' star reference list for the current star. C32_Station_Block32 reads each changed market's raw
' text with GetSystem and stages the fields in row 32 of Mdata. It then copies that row back into
' Ar_DBRegMarkets and finally sets its ready flag. PP_Find_EDDB_Entry starts one asynchronous find
' block per used core and waits on their ready flags. The first find block to match sets
' EDDB_Breaker, which makes the other blocks stop, and writes the star's name and coordinates into
' Current.
Partial Module MD_Parallel
    ''' <summary>
    ''' Worker 32 owns row 32 of Mdata and slot 32 of NoUpdate and of the ready flags, so it does
    ''' not share them with other workers. Market nr is read from StationStr(nr - 1), so the text
    ''' list is one index behind the market table.
    ''' </summary>
    Public Sub C32_Station_Block32()
        Dim tShipMask As Object
        Dim i As Integer = 32
        ' The flag is cleared first and set to 1 only after the loop, even when AbortUpdate ends
        ' the loop early.
        PP_Station_BlockReady(i) = 0
        Dim pt1, pt2 As DateTime
        Dim posStart, posEnd As Integer
        Dim tStr, mymarket As String
        Dim Az_ELs As Integer
        Dim Ar_listing() As String
        Dim nr As Integer
        Dim tInt32 As Integer
        Dim Az_Last As Integer
        ' With BR = 100, this slice covers markets 3101 to 3200. If exactly 32 cores are used, it
        ' is the last slice and runs up to AzArr so the remainder is included.
        If UsedCPUCores = i Then Az_Last = AzArr Else Az_Last = BR * i
        Dim Az_First As Integer = BR * (i - 1) + 1
        For nr = Az_First To Az_Last
            pt1 = Now
            mymarket = StationStr(nr - 1)
            ' Entries with no text are not parsed, but they are still timed and counted in
            ' AzProcessed.
            If Not IsNothing(mymarket) Then
                NoUpdate(i) = False
                ' Column 34 holds the stored updated_at value. The market is skipped when that
                ' stored value is not older than the value just read, unless RenewData forces a
                ' rebuild.
                tInt32 = CInt(Ar_DBRegMarkets(nr, 34))
                tStr = "updated_at"
                Az_ELs = 0
                ' CInt turns the looked-up text into a number and raises an exception if the text
                ' is not numeric.
                Az_ELs = CInt(GetSystem(tStr, Az_ELs, mymarket))
                If tInt32 >= Az_ELs And Not RenewData Then
                    'Markt nicht geändert
                    NoUpdate(i) = True
                Else
                    ' The new timestamp is stored right away, so the next run will see this market
                    ' as current.
                    Ar_DBRegMarkets(nr, 34) = Az_ELs
                End If
                If Not NoUpdate(i) = True Then
                    ' The whole stored row is staged first, so columns not rewritten below keep
                    ' their old values when the row is copied back.
                    For Az_ELs = 1 To UBound(Ar_DBRegMarkets, 2)
                        Mdata(i, Az_ELs) = Ar_DBRegMarkets(nr, Az_ELs)
                    Next
                    ' DoUpdate records that at least one market changed. Nothing in this method
                    ' sets it back to False.
                    DoUpdate = True
                    tStr = "government" & Chr(34)
                    Dim tstrr1 As String = ""
                    tstrr1 = GetSystem(tStr, tstrr1, mymarket)
                    Mdata(i, 28) = tstrr1
                    tStr = "allegiance"
                    Dim tInt1 As Integer = 0
                    tInt1 = GetSystem(tStr, tInt1, mymarket)
                    Mdata(i, 6) = tInt1
                    ' The station type in column 12 is looked up only while it is still 0, so a
                    ' stored type is never overwritten.
                    If Mdata(i, 12) = 0 Then
                        tStr = "type"
                        Dim tInt0 As Integer = 0
                        tInt0 = GetSystem(tStr, tInt0, mymarket)
                        Mdata(i, 12) = tInt0
                    End If
                    'Services-tag translate
                    tStr = "has_blackmarket"
                    Dim tbool As Boolean = False
                    ' The quotes are stripped from the looked-up text, which is then converted
                    ' implicitly to Boolean and stored as 1 or 0. The same pattern fills refuel
                    ' (13), rearm (15), repair (14), material trader (36), technology broker (35)
                    ' and interstellar factors (31).
                    tbool = Replace(GetSystem(tStr, tbool, mymarket), Chr(34), "")
                    If tbool = True Then
                        'hat blackmarket
                        Mdata(i, 18) = 1
                    Else
                        Mdata(i, 18) = 0
                    End If
                    tStr = "has_refuel"
                    Dim tbool2 As Boolean = False
                    tbool2 = Replace(GetSystem(tStr, tbool2, mymarket), Chr(34), "")
                    If tbool2 = True Then
                        Mdata(i, 13) = 1
                    Else
                        Mdata(i, 13) = 0
                    End If
                    tStr = "has_rearm"
                    Dim tbool3 As Boolean = False
                    tbool3 = Replace(GetSystem(tStr, tbool3, mymarket), Chr(34), "")
                    If tbool3 = True Then
                        Mdata(i, 15) = 1
                    Else
                        Mdata(i, 15) = 0
                    End If
                    tStr = "has_repair"
                    Dim tbool4 As Boolean = False
                    tbool4 = Replace(GetSystem(tStr, tbool4, mymarket), Chr(34), "")
                    If tbool4 = True Then
                        Mdata(i, 14) = 1
                    Else
                        Mdata(i, 14) = 0
                    End If
                    tStr = "has_material_trader"
                    Dim tbool5 As Boolean = False
                    tbool5 = Replace(GetSystem(tStr, tbool5, mymarket), Chr(34), "")
                    If tbool5 = True Then
                        Mdata(i, 36) = 1
                    Else
                        Mdata(i, 36) = 0
                    End If
                    tStr = "has_technology_broker"
                    Dim tbool6 As Boolean = False
                    tbool6 = Replace(GetSystem(tStr, tbool6, mymarket), Chr(34), "")
                    If tbool6 = True Then
                        Mdata(i, 35) = 1
                    Else
                        Mdata(i, 35) = 0
                    End If
                    tStr = "has_interstellar_factors"
                    Dim tbooleb As Boolean = False
                    tbooleb = Replace(GetSystem(tStr, tbooleb, mymarket), Chr(34), "")
                    If tbooleb = True Then
                        Mdata(i, 31) = 1
                    Else
                        Mdata(i, 31) = 0
                    End If
                    tStr = "has_outfitting"
                    Dim tbool7 As Boolean = False
                    Dim tstr7 As String = "selling_modules"
                    tbool7 = Replace(GetSystem(tStr, tbool7, mymarket), Chr(34), "")
                    If tbool7 = True Then
                        Mdata(i, 16) = 1
                        ' The start position skips the key plus three characters. For
                        ' "selling_modules":[12,34], this is the closing quote, the colon and the
                        ' opening bracket, which lands on the 1.
                        posStart = InStr(mymarket, tstr7) + Len(tstr7) + 3
                        ' InStr gives the bracket's position within the tail. For "12,34]" that is
                        ' 6, so posEnd is one past the bracket and the length used below subtracts
                        ' 1.
                        posEnd = InStr(Mid(mymarket, posStart), "]") + posStart
                        tstr7 = Mid(mymarket, posStart, posEnd - posStart - 1)
                        ' An empty module list, as in [], gives an empty string. The station then
                        ' counts as having no outfitting, even though the flag was true.
                        If tstr7 = "" Then
                            Mdata(i, 16) = 0
                            Mdata(i, 39) = ""
                        Else
                            Mdata(i, 16) = 1
                            Mdata(i, 39) = tstr7
                        End If
                    Else
                        Mdata(i, 16) = 0
                        Mdata(i, 39) = ""
                    End If
                    tStr = "has_shipyard"
                    Dim tbool8 As Boolean = False
                    Dim tstr8 As String = "selling_ships"
                    Dim tint8 As Long = 0
                    tbool8 = Replace(GetSystem(tStr, tbool8, mymarket), Chr(34), "")
                    If tbool8 = True Then
                        Mdata(i, 17) = 1
                        ' The selling_ships value is converted to Long and stored in column 21.
                        tint8 = GetSystem(tstr8, tint8, mymarket)
                        Mdata(i, 21) = tint8
                    Else
                        Mdata(i, 17) = 0
                        Mdata(i, 21) = 0
                    End If
                    tStr = "economies"
                    posStart = InStr(mymarket, tStr) + Len(tStr) + 3
                    ' Unlike the module search, posEnd already points at the bracket, so no extra
                    ' 1 is subtracted from the length.
                    posEnd = InStr(Mid(mymarket, posStart), "]") - 1 + posStart
                    ' For "economies":["4","7"], removing the quotes leaves 4,7, which becomes 4
                    ' in column 7 and 7 in column 8. An empty list gives 0 and 0, and a single
                    ' entry gives 0 for the second economy.
                    tstrr1 = Replace(Mid(mymarket, posStart, posEnd - posStart), Chr(34), "")
                    Dim tstr1, tstr2 As String
                    If Not IsNothing(tstrr1) Then
                        Dim ar_economy() As String = tstrr1.Split(",")
                        If ar_economy(0) = "" Then
                            tstr1 = "0"
                            tstr2 = "0"
                        Else
                            tstr1 = ar_economy(0)
                            If ar_economy.Length > 1 Then tstr2 = ar_economy(1) Else tstr2 = "0"
                        End If
                    Else
                        tstr1 = "0"
                        tstr2 = "0"
                    End If
                    Mdata(i, 7) = CInt(tstr1)
                    Mdata(i, 8) = CInt(tstr2)
                    tStr = "controllingFaction"
                    Dim tstrr2 As String = ""
                    Dim tstr4 = "states"
                    Dim tstrr3 As String = ""
                    tstrr2 = GetSystem(tStr, tstrr2, mymarket)
                    ' The faction's states are read only when a controlling faction is found.
                    ' Otherwise both faction columns are cleared.
                    If Not tstrr2 = "" Then
                        Mdata(i, 26) = tstrr2
                        tstrr3 = UCase(GetSystem(tstr4, tstrr3, mymarket))
                        Mdata(i, 27) = tstrr3
                    Else
                        Mdata(i, 26) = ""
                        Mdata(i, 27) = ""
                    End If
                    ' A bit is set for each player ship whose columns 4 and 5 match this market's
                    ' columns 4 and 2, at the position given by the ship's column 2. For example,
                    ' values 0 and 3 give 1 Or 8 = 9. CLng raises an overflow exception for
                    ' positions of 63 or more.
                    tShipMask = 0
                    For Az_ELs = 1 To AzPlayerShips
                        If Ar_PlayerShips(Az_ELs, 4) = Ar_DBRegMarkets(nr, 4) And Ar_PlayerShips(Az_ELs, 5) = Ar_DBRegMarkets(nr, 2) Then
                            tShipMask = tShipMask Or CLng(Math.Pow(2, Ar_PlayerShips(Az_ELs, 2)))
                        End If
                    Next
                    Mdata(i, 19) = tShipMask
                    ' The first rare whose column 8 equals the market's column 38 supplies column
                    ' 20. If none matches, column 20 keeps its stored value.
                    For Az_Rare As Long = 1 To AzRares
                        If Ar_DBRares(Az_Rare, 8) = Ar_DBRegMarkets(nr, 38) Then
                            Mdata(i, 20) = Ar_DBRares(Az_Rare, 1)
                            Exit For
                        End If
                    Next

                    tStr = "prohibitedCommodities"
                    Dim tstr3 As String = ""
                    posStart = InStr(mymarket, tStr) + Len(tStr) + 3
                    posEnd = InStr(Mid(mymarket, posStart), "]") - 1 + posStart
                    ' The prohibited list is stored only when the brackets enclose text; an empty
                    ' list leaves an empty string.
                    If posEnd > posStart Then
                        tstr1 = Replace(Mid(mymarket, posStart, posEnd - posStart), Chr(34), "")
                        Mdata(i, 37) = tstr1
                    Else
                        Mdata(i, 37) = tstr3
                    End If

                    ' Column 34 already holds the new timestamp, and the staged row then replaces
                    ' the stored row as a whole.
                    Mdata(i, 34) = Ar_DBRegMarkets(nr, 34)
                    For Az_ELs = 1 To UBound(Ar_DBRegMarkets, 2)
                        Ar_DBRegMarkets(nr, Az_ELs) = Mdata(i, Az_ELs)
                    Next
                End If
            End If
            ' An abort leaves before the timing below, so the market being processed is neither
            ' timed nor counted.
            If AbortUpdate Then Exit For
            pt2 = Now
            Dim timespan As TimeSpan = pt2.Subtract(pt1)
            ' Interlocked is used because the other worker blocks add to the same counters at the
            ' same time.
            Threading.Interlocked.Add(ProcTicks, timespan.Ticks)
            Threading.Interlocked.Increment(AzProcessed)
        Next
        PP_Station_BlockReady(i) = 1
    End Sub
    ''' <summary>
    ''' UsedCPUCores decides how many blocks start, up to 16, while pCores decides how many ready
    ''' flags are awaited.
    ''' </summary>
    Public Sub PP_Find_EDDB_Entry(pCores As Integer)
        Dim aP = New Action(AddressOf C32_Find_EDDB_Entry_Block1)
        aP.BeginInvoke(Nothing, Nothing)
        If UsedCPUCores > 1 Then
            Dim aP2 = New Action(AddressOf C32_Find_EDDB_Entry_Block2)
            aP2.BeginInvoke(Nothing, Nothing)
        End If
        If UsedCPUCores > 2 Then
            Dim aP3 = New Action(AddressOf C32_Find_EDDB_Entry_Block3)
            aP3.BeginInvoke(Nothing, Nothing)
        End If
        If UsedCPUCores > 3 Then
            Dim aP4 = New Action(AddressOf C32_Find_EDDB_Entry_Block4)
            aP4.BeginInvoke(Nothing, Nothing)
        End If
        If UsedCPUCores > 4 Then
            Dim aP5 = New Action(AddressOf C32_Find_EDDB_Entry_Block5)
            aP5.BeginInvoke(Nothing, Nothing)
        End If
        If UsedCPUCores > 5 Then
            Dim aP6 = New Action(AddressOf C32_Find_EDDB_Entry_Block6)
            aP6.BeginInvoke(Nothing, Nothing)
        End If
        If UsedCPUCores > 6 Then
            Dim aP7 = New Action(AddressOf C32_Find_EDDB_Entry_Block7)
            aP7.BeginInvoke(Nothing, Nothing)
        End If
        If UsedCPUCores > 7 Then
            Dim aP8 = New Action(AddressOf C32_Find_EDDB_Entry_Block8)
            aP8.BeginInvoke(Nothing, Nothing)
        End If
        If UsedCPUCores > 8 Then
            Dim aP9 = New Action(AddressOf C32_Find_EDDB_Entry_Block9)
            aP9.BeginInvoke(Nothing, Nothing)
        End If
        If UsedCPUCores > 9 Then
            Dim aP10 = New Action(AddressOf C32_Find_EDDB_Entry_Block10)
            aP10.BeginInvoke(Nothing, Nothing)
        End If
        If UsedCPUCores > 10 Then
            Dim aP11 = New Action(AddressOf C32_Find_EDDB_Entry_Block11)
            aP11.BeginInvoke(Nothing, Nothing)
        End If
        If UsedCPUCores > 11 Then
            Dim aP12 = New Action(AddressOf C32_Find_EDDB_Entry_Block12)
            aP12.BeginInvoke(Nothing, Nothing)
        End If
        If UsedCPUCores > 12 Then
            Dim aP13 = New Action(AddressOf C32_Find_EDDB_Entry_Block13)
            aP13.BeginInvoke(Nothing, Nothing)
        End If
        If UsedCPUCores > 13 Then
            Dim aP14 = New Action(AddressOf C32_Find_EDDB_Entry_Block14)
            aP14.BeginInvoke(Nothing, Nothing)
        End If
        If UsedCPUCores > 14 Then
            Dim aP15 = New Action(AddressOf C32_Find_EDDB_Entry_Block15)
            aP15.BeginInvoke(Nothing, Nothing)
        End If
        If UsedCPUCores > 15 Then
            Dim aP16 = New Action(AddressOf C32_Find_EDDB_Entry_Block16)
            aP16.BeginInvoke(Nothing, Nothing)
        End If
        For i As Integer = 1 To pCores
9:          If Not PP_Find_EDDB_Entry_BlockReady(i) Then
                Application.DoEvents()
                GoTo 9
            End If
            ' Clearing each flag after it is seen lets the next search start from cleared flags.
            PP_Find_EDDB_Entry_BlockReady(i) = False
        Next
    End Sub
    ''' <summary>
    ''' Find block 1 scans Ar_REF_Stardata from BR * (i - 1) to BR * i inclusive. With BR = 1000,
    ''' block 1 covers 0 to 1000 and block 2 covers 1000 to 2000, so neighbouring slices share their
    ''' boundary entry.
    ''' </summary>
    Public Sub C32_Find_EDDB_Entry_Block1()
        Dim i As Integer = 1
        PP_Find_EDDB_Entry_BlockReady(i) = 0
        Dim Az_Last As Integer
        ' The keys carry their own quotes, so for example "x" matches only the quoted key, not an
        ' x inside other text.
        Dim tExpressionX As String = Chr(34) & "x" & Chr(34)
        Dim tExpressionY As String = Chr(34) & "y" & Chr(34)
        Dim tExpressionZ As String = Chr(34) & "z" & Chr(34)
        Dim tExpressionID As String = Chr(34) & "id" & Chr(34)
        Dim tExpressionName As String = Chr(34) & "name" & Chr(34)
        If UsedCPUCores = i Then Az_Last = UBound(Ar_REF_Stardata) Else Az_Last = BR * i
        Dim Az_First As Integer = BR * (i - 1)
        For nr = Az_First To Az_Last
            ' Once any block has found the star, the others stop at their next entry.
            If EDDB_Breaker = True Then Exit For
            ' The pattern is the id followed directly by a comma and the edsm_id key. With StarID
            ' 12, for example, an entry with "id":123 does not match.
            If Ar_REF_Stardata(nr).ToString.Contains(tExpressionID & ":" & CStr(Current.StarID) & "," & Chr(34) & "edsm_id") Then
                ' The breaker is set before the fields are written, so the other blocks stop
                ' early. Nothing in this module resets it.
                EDDB_Breaker = True
                Current.StarName = UCase(GetSystemEDSM(tExpressionName, Current.StarName, CStr(Ar_REF_Stardata(nr))))
                ' Each coordinate goes through TryCDec before CDec stores it as Decimal.
                Current.StarPosX = CDec(TryCDec(GetSystemEDSM(tExpressionX, Current.StarPosX, CStr(Ar_REF_Stardata(nr)))))
                Current.StarPosY = CDec(TryCDec(GetSystemEDSM(tExpressionY, Current.StarPosY, CStr(Ar_REF_Stardata(nr)))))
                Current.StarPosZ = CDec(TryCDec(GetSystemEDSM(tExpressionZ, Current.StarPosZ, CStr(Ar_REF_Stardata(nr)))))
                ' Both a match and a finished scan end at the same label, which marks the block as
                ' ready.
                GoTo 9094
            End If
        Next
9094:   PP_Find_EDDB_Entry_BlockReady(i) = 1
    End Sub
    ''' <summary>
    ''' Block 2 repeats block 1 with slot 2 and its own slice.
    ''' </summary>
    Public Sub C32_Find_EDDB_Entry_Block2()
        Dim i As Integer = 2
        PP_Find_EDDB_Entry_BlockReady(i) = 0
        Dim Az_Last As Integer
        Dim tExpressionX As String = Chr(34) & "x" & Chr(34)
        Dim tExpressionY As String = Chr(34) & "y" & Chr(34)
        Dim tExpressionZ As String = Chr(34) & "z" & Chr(34)
        Dim tExpressionID As String = Chr(34) & "id" & Chr(34)
        Dim tExpressionName As String = Chr(34) & "name" & Chr(34)
        If UsedCPUCores = i Then Az_Last = UBound(Ar_REF_Stardata) Else Az_Last = BR * i
        Dim Az_First As Integer = BR * (i - 1)
        For nr = Az_First To Az_Last
            If EDDB_Breaker = True Then Exit For
            If Ar_REF_Stardata(nr).ToString.Contains(tExpressionID & ":" & CStr(Current.StarID) & "," & Chr(34) & "edsm_id") Then
                EDDB_Breaker = True
                Current.StarName = UCase(GetSystemEDSM(tExpressionName, Current.StarName, CStr(Ar_REF_Stardata(nr))))
                Current.StarPosX = CDec(TryCDec(GetSystemEDSM(tExpressionX, Current.StarPosX, CStr(Ar_REF_Stardata(nr)))))
                Current.StarPosY = CDec(TryCDec(GetSystemEDSM(tExpressionY, Current.StarPosY, CStr(Ar_REF_Stardata(nr)))))
                Current.StarPosZ = CDec(TryCDec(GetSystemEDSM(tExpressionZ, Current.StarPosZ, CStr(Ar_REF_Stardata(nr)))))
                GoTo 9032
            End If
        Next
9032:   PP_Find_EDDB_Entry_BlockReady(i) = 1
    End Sub
End Module
