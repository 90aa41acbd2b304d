' Refreshes one block of rows in the station table Ar_DBRegMarkets from per-station text held in
' StationStr, with the block chosen by MyCorePart = 7. Rows run from BR*6+1 to BR*7, or to AzArr
' when block 7 is the last used core. A row is parsed when its text carries a newer updated_at
' stamp than the stored one, or when RenewData is set. Such a row is copied into scratch row 7 of
' Mdata, and services, economies, faction, a player-ship mask, a rare item and prohibited goods
' are parsed into it before the row is copied back. Per-row timing and a processed count are added
' to shared totals, and PP_Station_BlockReady(7) is False while the block runs and True once it
' ends.
Partial Module MD_Parallel
    Public Sub C32_Station_Block7()
        'Purpose: Multi-Thread Station Block Update (Block 7)
        Dim Max As Object
        Dim MyCorePart As Integer = 7
        ' Cleared before any row is touched and set again only after the loop, so the flag reads
        ' True only once this block has finished or aborted.
        PP_Station_BlockReady(MyCorePart) = False
        Dim ST1, ST2 As Date
        Dim StartPos, EndPos As Integer
        Dim Slice As String
        Dim Arr() As String
        Dim BlockEnd As Integer
        ' Block 7 normally covers rows BR*6+1 to BR*7, so with BR = 100 that is rows 601 to 700.
        ' When this is the last used core it instead runs to AzArr, taking in whatever rows lie
        ' beyond BR*6.
        If UsedCPUCores = MyCorePart Then
            BlockEnd = AzArr
        Else
            BlockEnd = BR * MyCorePart
        End If
        For i As Integer = BR * (MyCorePart - 1) + 1 To BlockEnd
            ST1 = Now()
            ' Table row i reads StationStr(i - 1), so the string array is zero-based while table
            ' rows start at 1. A Nothing entry leaves the row untouched, but its time is still
            ' counted.
            Dim StationData As String = StationStr(i - 1)
            Dim StatInfo As TimeSpan

            If Not IsNothing(StationData) Then
                NoUpdate(MyCorePart) = False
                ' Column 34 holds the stamp of the last applied update. The row is skipped when
                ' that stamp is at least the new updated_at, unless RenewData forces a reparse.
                ' Otherwise the new stamp is stored first, so the copy into Mdata below already
                ' carries it.
                Dim LastUpdate As Integer = Ar_DBRegMarkets(i, 34)
                Dim UpdatedAt As Integer = 0
                UpdatedAt = GetSystem("updated_at", UpdatedAt, StationData, "")
                If LastUpdate >= UpdatedAt And Not RenewData Then
                    NoUpdate(MyCorePart) = True
                Else
                    Ar_DBRegMarkets(i, 34) = UpdatedAt
                End If
                If Not NoUpdate(MyCorePart) Then
                    Dim Government As String
                    Dim Allegiance As Integer
                    Dim HasBlackMarket, IsRefuel, IsRearm, IsRepair, IsManufacturing, IsTechBroker, IsIstFactor, IsOutfitter As Boolean
                    Dim Schlüsselwort As String
                    Dim IsShipyard As Boolean
                    Dim ShipyPrice As Long
                    Dim CLoPos, CHiPos As String
                    Dim StartOfString, endschlüsselwort, EndOfString As String
                    Dim secSchlüsselwort As String

                    ' Mdata row MyCorePart is this block's scratch row. The whole table row is
                    ' copied in, only the columns parsed below are overwritten, and the loop near
                    ' the end copies it back, so every other column keeps its stored value.
                    For k As Integer = 1 To UBound(Ar_DBRegMarkets, 2)
                        Mdata(MyCorePart, k) = Ar_DBRegMarkets(i, k)
                    Next
                    DoUpdate = True
                    Government = ""
                    Government = GetSystem("government" & Chr(34), Government, StationData, "")
                    Mdata(MyCorePart, 28) = Government
                    Allegiance = 0
                    Allegiance = GetSystem("allegiance", Allegiance, StationData, "")
                    Mdata(MyCorePart, 6) = Allegiance
                    ' Station type is read only while column 12 is still 0, so a type already
                    ' stored is not replaced from the text.
                    If Mdata(MyCorePart, 12) = 0 Then
                        Dim StationType As Integer = 0
                        StationType = GetSystem("type", StationType, StationData, "")
                        Mdata(MyCorePart, 12) = StationType
                    End If
                    HasBlackMarket = False
                    ' Quotes are stripped from the returned value before it is converted to
                    ' Boolean on assignment. Each service flag below follows this pattern and
                    ' stores 1 or 0 in its own column: 13 refuel, 14 repair, 15 rearm, 18 black
                    ' market, plus 31, 35 and 36.
                    HasBlackMarket = Replace(GetSystem("has_blackmarket", HasBlackMarket, StationData, ""), Chr(34), "")
                    If HasBlackMarket Then
                        Mdata(MyCorePart, 18) = 1
                    Else
                        Mdata(MyCorePart, 18) = 0
                    End If
                    IsRefuel = False
                    IsRefuel = Replace(GetSystem("has_refuel", IsRefuel, StationData, ""), Chr(34), "")
                    If IsRefuel Then
                        Mdata(MyCorePart, 13) = 1
                    Else
                        Mdata(MyCorePart, 13) = 0
                    End If
                    IsRearm = False
                    IsRearm = Replace(GetSystem("has_rearm", IsRearm, StationData, ""), Chr(34), "")
                    If IsRearm Then
                        Mdata(MyCorePart, 15) = 1
                    Else
                        Mdata(MyCorePart, 15) = 0
                    End If
                    IsRepair = False
                    IsRepair = Replace(GetSystem("has_repair", IsRepair, StationData, ""), Chr(34), "")
                    If IsRepair Then
                        Mdata(MyCorePart, 14) = 1
                    Else
                        Mdata(MyCorePart, 14) = 0
                    End If
                    IsManufacturing = False
                    IsManufacturing = Replace(GetSystem("has_material_trader", IsManufacturing, StationData, ""), Chr(34), "")
                    If IsManufacturing Then
                        Mdata(MyCorePart, 36) = 1
                    Else
                        Mdata(MyCorePart, 36) = 0
                    End If
                    IsTechBroker = False
                    IsTechBroker = Replace(GetSystem("has_technology_broker", IsTechBroker, StationData, ""), Chr(34), "")
                    If IsTechBroker Then
                        Mdata(MyCorePart, 35) = 1
                    Else
                        Mdata(MyCorePart, 35) = 0
                    End If
                    IsIstFactor = False
                    IsIstFactor = Replace(GetSystem("has_interstellar_factors", IsIstFactor, StationData, ""), Chr(34), "")
                    If IsIstFactor Then
                        Mdata(MyCorePart, 31) = 1
                    Else
                        Mdata(MyCorePart, 31) = 0
                    End If
                    IsOutfitter = False
                    Schlüsselwort = "selling_modules"
                    IsOutfitter = Replace(GetSystem("has_outfitting", IsOutfitter, StationData, ""), Chr(34), "")
                    If IsOutfitter Then
                        Mdata(MyCorePart, 16) = 1
                        ' StartPos skips the keyword and the three characters after it. InStr on
                        ' the remainder gives the 1-based offset of the next "]", so with "]" at
                        ' offset 4, EndPos is StartPos + 4 and the slice is the 3 characters
                        ' before it, with quotes kept. An empty list clears the outfitting flag
                        ' even when has_outfitting was true.
                        StartPos = InStr(StationData, Schlüsselwort) + Len(Schlüsselwort) + 3
                        EndPos = InStr(Mid(StationData, StartPos), "]") + StartPos
                        Slice = Mid(StationData, StartPos, EndPos - StartPos - 1)
                        If Slice = "" Then
                            Mdata(MyCorePart, 16) = 0
                            Mdata(MyCorePart, 39) = ""
                        Else
                            Mdata(MyCorePart, 16) = 1
                            Mdata(MyCorePart, 39) = Slice
                        End If
                    Else
                        Mdata(MyCorePart, 16) = 0
                        Mdata(MyCorePart, 39) = ""
                    End If
                    IsShipyard = False
                    Schlüsselwort = "selling_ships"
                    ShipyPrice = 0
                    IsShipyard = Replace(GetSystem("has_shipyard", IsShipyard, StationData, ""), Chr(34), "")
                    ' The selling_ships value is read as a Long into column 21 only for a
                    ' shipyard; otherwise columns 17 and 21 are both zeroed.
                    If IsShipyard Then
                        Mdata(MyCorePart, 17) = 1
                        ShipyPrice = GetSystem(Schlüsselwort, ShipyPrice, StationData, "")
                        Mdata(MyCorePart, 21) = ShipyPrice
                    Else
                        Mdata(MyCorePart, 17) = 0
                        Mdata(MyCorePart, 21) = 0
                    End If
                    Schlüsselwort = "economies"
                    ' The slice is the text between the skipped prefix and the next "]", with
                    ' quotes removed. For example, "5,10" gives 5 and 10 for columns 7 and 8, "5"
                    ' gives 5 and 0, and an empty list gives 0 and 0.
                    StartPos = InStr(StationData, Schlüsselwort) + Len(Schlüsselwort) + 3
                    EndPos = InStr(Mid(StationData, StartPos), "]") - 1 + StartPos
                    Slice = Replace(Mid(StationData, StartPos, EndPos - StartPos), Chr(34), "")

                    If Not IsNothing(Slice) Then
                        Arr = Slice.Split(",")      '{XXXX, XXX} = 2
                        If Arr(0) = "" Then
                            CLoPos = "0"
                            CHiPos = "0"
                        Else
                            CLoPos = Arr(0)
                            If Arr.Length > 1 Then CHiPos = Arr(1) Else CHiPos = "0"
                        End If
                    Else
                        CLoPos = "0"
                        CHiPos = "0"
                    End If

                    Mdata(MyCorePart, 7) = CInt(CLoPos)
                    Mdata(MyCorePart, 8) = CInt(CHiPos)
                    StartOfString = ""
                    endschlüsselwort = "states"
                    EndOfString = ""
                    ' States are read and uppercased into column 27 only when a controlling
                    ' faction is found; a missing faction blanks both columns 26 and 27.
                    StartOfString = GetSystem("controllingFaction", StartOfString, StationData, "")
                    If StartOfString <> "" Then
                        Mdata(MyCorePart, 26) = StartOfString
                        EndOfString = UCase(GetSystem(endschlüsselwort, EndOfString, StationData, ""))
                        Mdata(MyCorePart, 27) = EndOfString
                    Else
                        Mdata(MyCorePart, 26) = ""
                        Mdata(MyCorePart, 27) = ""
                    End If

                    ' Max restarts at 0 for each station, so with no matching ship column 19
                    ' becomes 0.
                    Max = 0
                    ' Builds a bit mask from matching player ships, setting 2 ^ value per ship.
                    ' Values 0 and 3 give 1 + 8 = 9.
                    For j As Integer = 1 To AzPlayerShips
                        ' A ship matches when its column 4 equals the market's column 4 and its
                        ' column 5 equals the market's column 2.
                        If Ar_PlayerShips(j, 4) = Ar_DBRegMarkets(i, 4) And Ar_PlayerShips(j, 5) = Ar_DBRegMarkets(i, 2) Then Max = Max Or CLng(2 ^ Ar_PlayerShips(j, 2))
                    Next
                    Mdata(MyCorePart, 19) = Max
                    ' The first rare entry whose column 8 equals the market's column 38 supplies
                    ' column 20. With no match, column 20 keeps the value copied in from the
                    ' table.
                    For j As Long = 1 To AzRares
                        If Ar_DBRares(j, 8) = Ar_DBRegMarkets(i, 38) Then
                            Mdata(MyCorePart, 20) = Ar_DBRares(j, 1)
                            Exit For
                        End If
                    Next

                    secSchlüsselwort = "prohibitedCommodities"
                    EndOfString = ""

                    StartPos = InStr(StationData, secSchlüsselwort) + Len(secSchlüsselwort) + 3
                    EndPos = InStr(Mid(StationData, StartPos), "]") - 1 + StartPos
                    ' EndPos exceeds StartPos only when at least one character precedes the "]".
                    ' An empty list "[]" gives an InStr result of 1, so EndPos equals StartPos and
                    ' column 37 gets an empty string.
                    If EndPos > StartPos Then
                        Slice = Replace(Mid(StationData, StartPos, EndPos - StartPos), Chr(34), "")
                        Mdata(MyCorePart, 37) = Slice
                    Else
                        Mdata(MyCorePart, 37) = EndOfString
                    End If

                    Mdata(MyCorePart, 34) = Ar_DBRegMarkets(i, 34)
                    ' Every column, parsed or not, is copied from the scratch row back into row i.
                    For k As Integer = 1 To UBound(Ar_DBRegMarkets, 2)
                        Ar_DBRegMarkets(i, k) = Mdata(MyCorePart, k)
                    Next
                End If
            End If
            ' An abort leaves the loop before this row's time is added, but
            ' PP_Station_BlockReady(7) is still set True afterwards.
            If AbortUpdate Then Exit For
            ST2 = Now()
            StatInfo = ST2.Subtract(ST1)
            ' The totals are added with Interlocked, so concurrent adds to ProcTicks and
            ' AzProcessed are not lost. The elapsed ticks include rows that were skipped or had no
            ' text.
            Threading.Interlocked.Add(ProcTicks, StatInfo.Ticks)
            Threading.Interlocked.Increment(AzProcessed)
        Next
        PP_Station_BlockReady(MyCorePart) = True
    End Sub
End Module
