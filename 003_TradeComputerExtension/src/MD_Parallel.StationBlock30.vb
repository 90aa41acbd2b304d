' Refreshes block 30 of the market table from per-station text records. Each market in the block
' is updated only when its record's updated_at is newer than the stored value, or when RenewData
' forces it. The row is copied into staging row Mdata(30, *), filled with parsed services,
' economies, faction, shipyard and outfitting data, player-ship bits and a rare good, then written
' back. Timing and the processed count are added through Interlocked. PP_Station_BlockReady(30) is
' cleared on entry and set on exit, so it signals when the block has finished.
Partial Module MD_Parallel
    Public Sub C32_Station_Block30()

        PP_Station_BlockReady(30) = False
        Dim PrT0 As DateTime
        Dim PrT1 As DateTime
        Dim z0 As TimeSpan
        Dim Str As String
        Dim LoopEnd As Integer
        Dim i As Integer
        Dim c As Integer
        Dim SysKey As Integer
        Dim Updated_at As Integer
        Dim st As Integer
        Dim en As Integer
        Dim Index As Long
        Dim str0 As String
        Dim ii As Integer
        Dim Version As String
        Dim Key As String
        Dim ctr As Object
        c = 30

        ' When this is the highest core's block, it runs to AzArr and so absorbs any remainder.
        ' Otherwise it covers BR entries; with BR = 100 that is a = 2901 to 3000.
        If UsedCPUCores = c Then
            LoopEnd = AzArr
        Else
            LoopEnd = BR * c
        End If

        For a As Integer = BR * (c - 1) + 1 To LoopEnd
            PrT0 = Now
            ' StationStr is zero-based while market rows start at 1, hence a - 1.
            Str = StationStr(a - 1)
            If Not IsNothing(Str) Then
                NoUpdate(c) = False
                SysKey = CInt(Ar_DBRegMarkets(a, 34))
                Key = "updated_at"
                Updated_at = 0
                Updated_at = CInt(GetSystem(Key, Updated_at, Str, ""))
                ' A stored key of 500 against a record's 500 skips the row. A record value of 600
                ' is written to column 34 first, so the copy below carries the new stamp.
                If SysKey >= Updated_at And RenewData = False Then NoUpdate(c) = True Else Ar_DBRegMarkets(a, 34) = Updated_at

                If NoUpdate(c) = False Then
                    ' The whole row is staged in Mdata(c, *), so columns not parsed below keep
                    ' their stored values when it is written back.
                    For i = 1 To UBound(Ar_DBRegMarkets, 2)
                        Mdata(c, i) = Ar_DBRegMarkets(a, i)
                    Next
                    DoUpdate = True

                    Key = "government" & Chr(34)
                    Dim mgt As String = ""
                    mgt = GetSystem(Key, mgt, Str, "")
                    Mdata(c, 28) = mgt

                    Key = "allegiance"

                    Dim all As Integer = 0
                    all = CInt(GetSystem(Key, all, Str, ""))
                    Mdata(c, 6) = all

                    ' The type is only parsed while the stored type is 0, so a type already set is
                    ' never overwritten.
                    If Mdata(c, 12) = 0 Then

                        Key = "type"
                        Dim ty As Integer = 0
                        ty = CInt(GetSystem(Key, ty, Str, ""))
                        Mdata(c, 12) = ty

                    End If

                    Key = "has_blackmarket"
                    Dim black As Boolean = False
                    ' GetSystem's text has its quotes stripped and is then converted implicitly to
                    ' Boolean. The result becomes a 1/0 flag, and the same pattern is used for
                    ' each service below.
                    black = Replace(GetSystem(Key, black, Str, ""), Chr(34), "")
                    If black = True Then Mdata(c, 18) = 1 Else Mdata(c, 18) = 0

                    Key = "has_refuel"
                    Dim ref As Boolean = False
                    ref = Replace(GetSystem(Key, ref, Str, ""), Chr(34), "")
                    If ref = True Then Mdata(c, 13) = 1 Else Mdata(c, 13) = 0

                    Key = "has_rearm"
                    Dim rear As Boolean = False
                    rear = Replace(GetSystem(Key, rear, Str, ""), Chr(34), "")
                    If rear = True Then Mdata(c, 15) = 1 Else Mdata(c, 15) = 0

                    Key = "has_repair"
                    Dim repa As Boolean = False
                    repa = Replace(GetSystem(Key, repa, Str, ""), Chr(34), "")
                    If repa = True Then Mdata(c, 14) = 1 Else Mdata(c, 14) = 0

                    Key = "has_material_trader"
                    Dim mat As Boolean = False
                    mat = Replace(GetSystem(Key, mat, Str, ""), Chr(34), "")
                    If mat = True Then Mdata(c, 36) = 1 Else Mdata(c, 36) = 0

                    Key = "has_technology_broker"
                    Dim tec As Boolean = False
                    tec = Replace(GetSystem(Key, tec, Str, ""), Chr(34), "")
                    If tec = True Then Mdata(c, 35) = 1 Else Mdata(c, 35) = 0

                    Key = "has_interstellar_factors"
                    Dim ints As Boolean = False
                    ints = Replace(GetSystem(Key, ints, Str, ""), Chr(34), "")
                    If ints = True Then Mdata(c, 31) = 1 Else Mdata(c, 31) = 0

                    Key = "has_outfitting"
                    Dim outf As Boolean = False
                    Version = "selling_modules"
                    outf = Replace(GetSystem(Key, outf, Str, ""), Chr(34), "")

                    If outf = True Then
                        Mdata(c, 16) = 1

                        ' The + 3 skips the three characters between the key name and the list
                        ' contents, such as ":[. If the text after st is 12,34], the ] is at 6, so
                        ' en = st + 6 and the length 5 gives "12,34".
                        st = InStr(Str, Version, CompareMethod.Binary) + Len(Version) + 3
                        en = InStr(Mid(Str, st), "]", CompareMethod.Binary) + st
                        str0 = Mid(Str, st, en - st - 1)
                        ' An empty module list turns the outfitting flag back to 0 even though
                        ' has_outfitting was true.
                        If str0 = "" Then
                            Mdata(c, 16) = 0 : Mdata(c, 39) = ""
                        Else
                            Mdata(c, 16) = 1 : Mdata(c, 39) = str0
                        End If
                    Else
                        Mdata(c, 16) = 0 : Mdata(c, 39) = ""
                    End If

                    Key = "has_shipyard"
                    Dim ship As Boolean = False
                    Version = "selling_ships"
                    Dim shipmod As Long = 0
                    ship = Replace(GetSystem(Key, ship, Str, ""), Chr(34), "")
                    If ship = True Then
                        Mdata(c, 17) = 1

                        shipmod = CLng(GetSystem(Version, shipmod, Str, ""))
                        Mdata(c, 21) = shipmod
                    Else
                        Mdata(c, 17) = 0 : Mdata(c, 21) = 0
                    End If

                    Version = "economies"
                    st = InStr(Str, Version, CompareMethod.Binary) + Len(Version) + 3
                    ' Here en already includes the - 1, so the length is en - st. For "1","4"] the
                    ' result after quote removal is 1,4, giving economies 1 and 4.
                    en = InStr(Mid(Str, st), "]", CompareMethod.Binary) - 1 + st
                    str0 = Replace(Mid(Str, st, en - st), Chr(34), "")
                    Dim ecostr As String()
                    Dim eco1 As String
                    Dim eco2 As String
                    If Not IsNothing(str0) Then
                        ecostr = str0.Split(CChar(","))
                        ' An empty list gives 0 for both economies, and a single entry gives 0 for
                        ' the second.
                        If ecostr(0) = "" Then eco1 = "0" : eco2 = "0" Else eco1 = ecostr(0) : eco2 = If(ecostr.Length > 1, ecostr(1), "0")
                    Else
                        eco1 = "0" : eco2 = "0"
                    End If
                    Mdata(c, 7) = CInt(eco1) : Mdata(c, 8) = CInt(eco2)

                    Key = "controllingFaction"
                    Dim ContF As String = ""
                    Version = "states"
                    Dim cont As String = ""
                    ContF = GetSystem(Key, ContF, Str, "")
                    ' States are stored uppercased only when a controlling faction is present;
                    ' otherwise both fields are cleared.
                    If ContF <> "" Then
                        Mdata(c, 26) = ContF
                        cont = UCase(GetSystem(Version, cont, Str, ""))
                        Mdata(c, 27) = cont
                    Else
                        Mdata(c, 26) = "" : Mdata(c, 27) = ""
                    End If

                    ctr = 0
                    ' Each player ship at this station's position sets a bit for its type. Ships
                    ' of type 1 and type 3 give 2 + 8 = 10.
                    For ii = 1 To AzPlayerShips
                        If Ar_PlayerShips(ii, 4) = Ar_DBRegMarkets(a, 4) And Ar_PlayerShips(ii, 5) = Ar_DBRegMarkets(a, 2) Then
                            ctr = ctr Or CLng(2 ^ Ar_PlayerShips(ii, 2))
                        End If
                    Next
                    Mdata(c, 19) = ctr

                    ' The first rare whose column 8 matches the market's column 38 wins. If none
                    ' matches, column 20 keeps its copied value.
                    For Index = 1 To AzRares
                        If Ar_DBRares(Index, 8) = Ar_DBRegMarkets(a, 38) Then Mdata(c, 20) = Ar_DBRares(Index, 1) : Exit For
                    Next

                    Key = "prohibitedCommodities"

                    Dim pro As String = ""
                    st = InStr(Str, Key, CompareMethod.Binary) + Len(Key) + 3
                    en = InStr(Mid(Str, st), "]", CompareMethod.Binary) - 1 + st
                    ' en equals st only when ] directly follows the opening, which means an empty
                    ' prohibited list.
                    If en > st Then
                        str0 = Replace(Mid(Str, st, en - st), Chr(34), "")
                        Mdata(c, 37) = str0
                    Else
                        Mdata(c, 37) = pro
                    End If

                    Mdata(c, 34) = Ar_DBRegMarkets(a, 34)

                    ' Writing the staged row back in one pass keeps the parsed columns and the new
                    ' key 34 together.
                    For i = 1 To UBound(Ar_DBRegMarkets, 2)
                        Ar_DBRegMarkets(a, i) = Mdata(c, i)
                    Next

                End If
            End If
            ' An abort leaves before this station's time is added, so it is not counted. The ready
            ' flag is still set afterwards.
            If AbortUpdate = True Then Exit For
            PrT1 = Now
            z0 = PrT1.Subtract(PrT0)
            ' Interlocked is used because ProcTicks and AzProcessed are updated from outside this
            ' block's own index range.
            Threading.Interlocked.Add(ProcTicks, z0.Ticks) : Threading.Interlocked.Increment(AzProcessed)
        Next

        PP_Station_BlockReady(30) = True
    End Sub
End Module
