''' <summary>
''' Refreshes one slice of the shared station table from per-station text records, as block 30 of a
''' set of blocks that share the same module-level arrays and update common counters with
''' Interlocked calls. For each row in its range it compares the record's updated_at with the stored
''' timestamp. Only when the record is newer, it copies the row into this block's own scratch row of
''' Files.Mdata, overwrites columns with parsed facility, economy, faction, docked-ship,
''' rare-commodity and prohibited-commodity data, then copies the scratch row back.
''' Files.PP_Stations_BlockReady(30) is false while the block runs and set true when it ends,
''' including after an abort.
''' </summary>
Module Paralell



    Public Sub C32_Station_Block30()


        Dim BlockID As Integer = 30
        Files.PP_Stations_BlockReady(BlockID) = False

        Dim T As TimeSpan
        Dim T0, T1 As Date

        Dim Startx, Finishx As Integer


        ' The last block in use ends at the table's row count so any remainder is covered; other
        ' blocks end at BR * 30. With BR = 100 this block handles rows 2901 to 3000.
        If Launch.UsedCPUCores = BlockID Then
            Finishx = Launch.AzDBRegMarkets
        Else
            Finishx = Launch.BR * BlockID
        End If

        Startx = Launch.BR * (BlockID - 1) + 1

        For ii = Startx To Finishx



            T0 = Now

            ' StationStr is indexed from zero while table rows start at 1, so row ii reads record
            ' ii - 1.
            Dim pdata As String = Files.StationStr(ii - 1)


            If Not IsNothing(pdata) Then


                ' The flag is reset for every row and kept per block, so blocks running at the
                ' same time do not share it.
                Files.NoUpdate(BlockID) = False

                Dim x As Integer = Launch.Ar_DBRegMarkets(ii, 34)
                Dim y As Integer = CInt(GetSystem("updated_at", 0, pdata))
                ' A stored timestamp in column 34 that is at least as new leaves the row
                ' untouched; e.g. stored 500 with record 500 is skipped, while record 600 is
                ' stored and the row is reparsed.
                If x >= y Then
                    Files.NoUpdate(BlockID) = True
                Else
                    Launch.Ar_DBRegMarkets(ii, 34) = y
                End If


                If Files.NoUpdate(BlockID) = False Then

                    ' Edits go to this block's scratch row and are written back to the table in
                    ' one pass at the end.
                    For nn = 1 To UBound(Launch.Ar_DBRegMarkets, 2)
                        Files.Mdata(BlockID, nn) = Launch.Ar_DBRegMarkets(ii, nn)
                    Next


                    ' This shared flag is only ever set to True here.
                    Files.DoUpdate = True

                    Dim x1 As String = ""
                    x1 = GetSystem("government""", "", pdata)
                    Files.Mdata(BlockID, 28) = x1

                    Dim x3 As Integer = 0
                    x3 = GetSystem("allegiance", 0, pdata)
                    Files.Mdata(BlockID, 6) = x3

                    ' The type column is only filled when it is still zero, so an existing nonzero
                    ' type is kept.
                    If Files.Mdata(BlockID, 12) = 0 Then
                        Dim xx As Integer = 0
                        xx = GetSystem("type", 0, pdata)
                        Files.Mdata(BlockID, 12) = xx
                    End If

                    Dim x4 As Boolean = False
                    ' Quotes are stripped so CBool sees bare true/false text; each facility flag
                    ' is stored as 1 or 0.
                    x4 = CBool(Replace(GetSystem("has_blackmarket", False, pdata), Chr(34), ""))
                    If x4 = True Then Files.Mdata(BlockID, 18) = 1 Else Files.Mdata(BlockID, 18) = 0

                    Dim x5 As Boolean = False
                    x5 = CBool(Replace(GetSystem("has_refuel", False, pdata), Chr(34), ""))
                    If x5 = True Then Files.Mdata(BlockID, 13) = 1 Else Files.Mdata(BlockID, 13) = 0

                    Dim x6 As Boolean = False
                    x6 = CBool(Replace(GetSystem("has_rearm", False, pdata), Chr(34), ""))
                    If x6 = True Then Files.Mdata(BlockID, 15) = 1 Else Files.Mdata(BlockID, 15) = 0

                    Dim x7 As Boolean = False
                    x7 = CBool(Replace(GetSystem("has_repair", False, pdata), Chr(34), ""))
                    If x7 = True Then Files.Mdata(BlockID, 14) = 1 Else Files.Mdata(BlockID, 14) = 0

                    Dim x9 As Boolean = False
                    x9 = CBool(Replace(GetSystem("has_material_trader", False, pdata), Chr(34), ""))
                    If x9 = True Then Files.Mdata(BlockID, 36) = 1 Else Files.Mdata(BlockID, 36) = 0

                    Dim xa As Boolean = False
                    xa = CBool(Replace(GetSystem("has_technology_broker", False, pdata), Chr(34), ""))
                    If xa = True Then Files.Mdata(BlockID, 35) = 1 Else Files.Mdata(BlockID, 35) = 0

                    Dim xb As Boolean = False
                    xb = CBool(Replace(GetSystem("has_interstellar_factors", False, pdata), Chr(34), ""))
                    If xb = True Then Files.Mdata(BlockID, 31) = 1 Else Files.Mdata(BlockID, 31) = 0

                    Dim xc As Boolean = False
                    Dim sx As String = "selling_modules"
                    Dim s4 As String
                    xc = CBool(Replace(GetSystem("has_outfitting", False, pdata), Chr(34), ""))
                    If xc = True Then
                        Files.Mdata(BlockID, 16) = 1
                        Dim qqx As Integer
                        ' The start skips the key plus three more characters, and the text runs up
                        ' to the character before the next "]". If "]" is the 6th character from
                        ' qqx, qq1y = qqx + 6 and five characters are taken.
                        qqx = InStr(pdata, sx) + Len(sx) + 3
                        Dim qq1y As Integer
                        qq1y = InStr(Mid(pdata, qqx), "]") + qqx
                        s4 = Mid(pdata, qqx, qq1y - qqx - 1)
                        ' An empty module list clears the outfitting flag even when has_outfitting
                        ' is true.
                        If s4 = "" Then
                            Files.Mdata(BlockID, 16) = 0
                            Files.Mdata(BlockID, 39) = ""
                        Else
                            Files.Mdata(BlockID, 16) = 1
                            Files.Mdata(BlockID, 39) = s4
                        End If
                    Else
                        Files.Mdata(BlockID, 16) = 0
                        Files.Mdata(BlockID, 39) = ""
                    End If

                    Dim xl As Boolean = False
                    Dim s1 As String = "selling_ships"
                    Dim s2 As Long = 0
                    xl = CBool(Replace(GetSystem("has_shipyard", False, pdata), Chr(34), ""))
                    If xl = True Then
                        Files.Mdata(BlockID, 17) = 1
                        s2 = GetSystem(s1, 0L, pdata)
                        Files.Mdata(BlockID, 21) = s2
                    Else
                        Files.Mdata(BlockID, 17) = 0
                        Files.Mdata(BlockID, 21) = 0
                    End If


                    Dim s3 As String = "economies"

                    Dim qq2 As Integer
                    qq2 = InStr(pdata, s3) + Len(s3) + 3

                    Dim qq2y As Integer
                    ' qq2y is the last position before "]", so a length of qq2y - qq2 takes only
                    ' the list text.
                    qq2y = InStr(Mid(pdata, qq2), "]") - 1 + qq2

                    s4 = Replace(Mid(pdata, qq2, qq2y - qq2), Chr(34), "")

                    Dim aa() As String
                    Dim s6x As String
                    Dim s7x As String

                    If Not IsNothing(s4) Then

                        ' The first two entries become columns 7 and 8: "12,4" gives 12 and 4,
                        ' "12" gives 12 and 0, and an empty list gives 0 and 0.
                        aa = s4.Split(",")

                        If aa(0) = "" Then
                            s6x = "0" : s7x = "0"
                        Else
                            s6x = aa(0)
                            If aa.Length > 1 Then s7x = aa(1) Else s7x = "0"
                        End If
                    Else
                        s6x = "0" : s7x = "0"
                    End If

                    Files.Mdata(BlockID, 7) = CInt(s6x)
                    Files.Mdata(BlockID, 8) = CInt(s7x)


                    Dim s8 As String = "controllingFaction"
                    Dim s9 As String = ""
                    Dim s12 As String = "states"
                    Dim s13 As String = ""


                    s9 = GetSystem(s8, s9, pdata)

                    ' States are only read when a controlling faction is present; otherwise both
                    ' columns are cleared.
                    If s9 <> "" Then
                        Files.Mdata(BlockID, 26) = s9

                        s13 = GetSystem(s12, s13, pdata)
                        Files.Mdata(BlockID, 27) = UCase(s13)
                    Else
                        Files.Mdata(BlockID, 26) = ""
                        Files.Mdata(BlockID, 27) = ""
                    End If

                    Dim XVal As Long = 0
                    ' Each of the player's ships docked at this station sets bit 2^type, e.g.
                    ' types 1 and 3 give 2 + 8 = 10.
                    For zu = 1 To Files.AzPlayerShips
                        ' A ship counts when its column 4 equals the row's column 4 and its column
                        ' 5 equals the row's column 2.
                        If Files.Ar_PlayerShips(zu, 4) = Launch.Ar_DBRegMarkets(ii, 4) And Files.Ar_PlayerShips(zu, 5) = Launch.Ar_DBRegMarkets(ii, 2) Then
                            XVal = XVal Or CLng(2 ^ CDbl(Files.Ar_PlayerShips(zu, 2)))
                        End If
                    Next zu

                    Files.Mdata(BlockID, 19) = XVal

                    ' The first rare entry whose column 7 equals the row's column 38 supplies
                    ' column 20; with no match, column 20 keeps the value copied from the row.
                    For n231 = 1 To Launch.AzRares
                        If Launch.Ar_DBRares(n231, 7) = Launch.Ar_DBRegMarkets(ii, 38) Then
                            Files.Mdata(BlockID, 20) = Launch.Ar_DBRares(n231, 1)
                            Exit For
                        End If
                    Next n231


                    Dim s1x As String = "prohibitedCommodities"
                    Dim s2x As String = ""
                    Dim qq2xa As Integer
                    qq2xa = InStr(pdata, s1x) + Len(s1x) + 3
                    Dim qq2yb As Integer
                    qq2yb = InStr(Mid(pdata, qq2xa), "]") - 1 + qq2xa
                    ' The list is stored only when at least one character lies between its start
                    ' and the closing bracket; otherwise the column is set empty.
                    If qq2yb > qq2xa Then
                        s4 = Replace(Mid(pdata, qq2xa, qq2yb - qq2xa), Chr(34), "")
                        Files.Mdata(BlockID, 37) = s4
                    Else
                        Files.Mdata(BlockID, 37) = s2x
                    End If

                    Files.Mdata(BlockID, 34) = Launch.Ar_DBRegMarkets(ii, 34)

                    ' The whole scratch row is written back, including columns that were not
                    ' reparsed.
                    For zz = 1 To UBound(Launch.Ar_DBRegMarkets, 2)
                        Launch.Ar_DBRegMarkets(ii, zz) = Files.Mdata(BlockID, zz)
                    Next

                End If

            End If

            ' The abort flag is checked after each row; leaving here skips the timing and count
            ' for that row but still reaches the ready flag.
            If Files.AbortUpdate Then Exit For

            T1 = Now
            T = T1.Subtract(T0)
            ' Interlocked calls are used because other blocks add to the same totals at the same
            ' time.
            Threading.Interlocked.Add(Files.ProcTicks, T.Ticks)

            Threading.Interlocked.Increment(Launch.AzProcessed)
        Next ii
        Files.PP_Stations_BlockReady(BlockID) = True

    End Sub

End Module
