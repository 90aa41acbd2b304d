' Builds the Find Market result table for one item name. Each of the FM_Buy, FM_Sell, FM_Outfit,
' FM_Shipyard and FM_Rares flags that is set enables one block. That block resolves Str to an ID,
' scans the station arrays and keeps stations that pass its range and landing pad checks. Each
' kept station becomes a row of station ID, name, distance, price, stock and age in a local object
' array. Every enabled block appends through one shared row counter m and overwrites the FM_SORT_*
' flags, so with several flags set the rows mix and the last block's sort settings win. The rows
' are then copied into the shared Table_FMarket DataTable, which is set to Nothing when nothing
' matched.
Partial Public Class Panel_Trade_Overview
    Inherits Form

    ''' <summary>
    ''' Str must equal the lookup text as each block builds it: the goods name for buy and sell, the
    ''' uppercased outfit type string, the ship name, or the uppercased rare name. With no match the
    ''' ID keeps whatever an earlier block set in this call, or 0.
    ''' </summary>
    Public Sub Calc_FMarket(ByVal Str As String)
        '-------------------------------------------------------------
        ' Find Market Station algorithm for Elite Dangerous database '
        '-------------------------------------------------------------
        Dim ResTable(AzDBRegMarkets - 1, 6)
        Dim ItemID As Integer
        ' Next free row in ResTable and, at the end, the number of rows found; it is never reset
        ' between blocks.
        Dim m As Integer
        Dim ShipID As Integer
        Dim i As Long
        Dim k As Long

        If FM_Buy = True Then
            ' Buy results sort by price with direction 0, sell results by price with direction 1,
            ' and the other modes by distance with direction 0.
            FM_SORT_Dir = 0
            FM_SORT_Price = True
            FM_SORT_Name = False
            FM_SORT_Stock = False
            FM_SORT_Distance = False
            FM_SORT_Age = False

            ' Linear search for the first goods row whose column 2 equals Str; column 1 of that
            ' row becomes the first index into the ArData arrays.
            For i = 1 To AzGoods
                If Str = Ar_DBGoods(i, 2) Then
                    ItemID = Ar_DBGoods(i, 1)
                    Exit For
                End If
            Next i

            ' k is both the row in Ar_DBRegMarkets and the second index into ArData_Buy and
            ' ArData_Stock, so those arrays must share the same market order. A market is kept
            ' only with a positive buy value, positive stock and a star, found through column 3,
            ' within Player.Trade_Range.
            For k = 1 To AzDBRegMarkets
                '-----------------------------------------------------------------------------------------------------
                ' Write to result table
                '-----------------------------------------------------------------------------------------------------
                If (ArData_Buy(ItemID, k) > 0 And ArData_Stock(ItemID, k) > 0 And _
                    Ar_StarDistance(Ar_DBRegMarkets(k, 3)) <= Player.Trade_Range) Then
                    '-----------------------------------------------------------------------------------------------------
                    ' Reject L pads, if we flying in not Large Pads ships
                    '-----------------------------------------------------------------------------------------------------
                    If Ar_DBShips(CurrentShip.ShipTypeID, 3) = "L" Then
                        ' The pad filter runs only when the current ship's column 3 is "L": then a
                        ' market needs a nonzero type in column 12 whose Ar_DBType column 3 is
                        ' also "L". Any other ship accepts every market. Zero is tested first so
                        ' it is never used as an Ar_DBType index.
                        If Ar_DBRegMarkets(k, 12) <> 0 Then
                            If Ar_DBType(Ar_DBRegMarkets(k, 12), 3) = "L" Then
                                ResTable(m, 1) = Ar_DBRegMarkets(k, 1)
                                ResTable(m, 2) = Ar_DBRegMarkets(k, 2)
                                ResTable(m, 3) = Ar_StarDistance(Ar_DBRegMarkets(k, 3))
                                ResTable(m, 4) = ArData_Buy(ItemID, k)
                                ResTable(m, 5) = ArData_Stock(ItemID, k)
                                ' Fix truncates the shifted OLE Automation day number of the
                                ' current UTC time to whole days before column 10 is subtracted,
                                ' so the age depends on column 10 being kept on the same day
                                ' scale.
                                ResTable(m, 6) = Fix(Date.UtcNow.AddYears(1286).ToOADate()) - Ar_DBRegMarkets(k, 10)
                                m = m + 1
                            End If
                        End If
                    Else
                        ' Same row as the large-pad branch; a change to the written columns has to
                        ' be made in both branches of every mode block.
                        ResTable(m, 1) = Ar_DBRegMarkets(k, 1)
                        ResTable(m, 2) = Ar_DBRegMarkets(k, 2)
                        ResTable(m, 3) = Ar_StarDistance(Ar_DBRegMarkets(k, 3))
                        ResTable(m, 4) = ArData_Buy(ItemID, k)
                        ResTable(m, 5) = ArData_Stock(ItemID, k)
                        ResTable(m, 6) = Fix(Date.UtcNow.AddYears(1286).ToOADate()) - Ar_DBRegMarkets(k, 10)
                        m = m + 1
                    End If
                End If
            Next k
        End If

        If FM_Sell = True Then
            FM_SORT_Dir = 1
            FM_SORT_Price = True
            FM_SORT_Name = False
            FM_SORT_Stock = False
            FM_SORT_Distance = False
            FM_SORT_Age = False

            For i = 1 To AzGoods
                If Str = Ar_DBGoods(i, 2) Then
                    ItemID = Ar_DBGoods(i, 1)
                    Exit For
                End If
            Next i

            ' Unlike buy, the sell check needs only a positive sell price; stock is still copied,
            ' so a sell row can carry zero stock.
            For k = 1 To AzDBRegMarkets
                '-----------------------------------------------------------------------------------------------------
                ' Write to result table
                '-----------------------------------------------------------------------------------------------------
                If (ArData_Sell(ItemID, k) > 0 And _
                    Ar_StarDistance(Ar_DBRegMarkets(k, 3)) <= Player.Trade_Range) Then
                    '-----------------------------------------------------------------------------------------------------
                    ' Reject L pads, if we flying in not Large Pads ships
                    '-----------------------------------------------------------------------------------------------------
                    If Ar_DBShips(CurrentShip.ShipTypeID, 3) = "L" Then
                        If Ar_DBRegMarkets(k, 12) <> 0 Then
                            If Ar_DBType(Ar_DBRegMarkets(k, 12), 3) = "L" Then
                                ResTable(m, 1) = Ar_DBRegMarkets(k, 1)
                                ResTable(m, 2) = Ar_DBRegMarkets(k, 2)
                                ResTable(m, 3) = Ar_StarDistance(Ar_DBRegMarkets(k, 3))
                                ' Column 4 holds the sell price here; ItemPrice receives whichever
                                ' price the block wrote.
                                ResTable(m, 4) = ArData_Sell(ItemID, k)
                                ResTable(m, 5) = ArData_Stock(ItemID, k)
                                ResTable(m, 6) = Fix(Date.UtcNow.AddYears(1286).ToOADate()) - Ar_DBRegMarkets(k, 10)
                                m = m + 1
                            End If
                        End If
                    Else
                        ResTable(m, 1) = Ar_DBRegMarkets(k, 1)
                        ResTable(m, 2) = Ar_DBRegMarkets(k, 2)
                        ResTable(m, 3) = Ar_StarDistance(Ar_DBRegMarkets(k, 3))
                        ResTable(m, 4) = ArData_Sell(ItemID, k)
                        ResTable(m, 5) = ArData_Stock(ItemID, k)
                        ResTable(m, 6) = Fix(Date.UtcNow.AddYears(1286).ToOADate()) - Ar_DBRegMarkets(k, 10)
                        m = m + 1
                    End If
                End If
            Next k
        End If

        If FM_Outfit = True Then
            FM_SORT_Dir = 0
            FM_SORT_Price = False
            FM_SORT_Name = False
            FM_SORT_Stock = False
            FM_SORT_Distance = True
            FM_SORT_Age = False

            ' The key is the uppercased column 2 followed by columns 3 to 8, each joined by one
            ' space, so empty columns still leave their separating spaces in the string Str must
            ' match.
            For i = 1 To AzDBOutfitTypes
                '-----------------------------------------------------------------------------------------------------
                ' Find first Item with this type
                '-----------------------------------------------------------------------------------------------------
                If Str = UCase(Ar_DBOutfitTypes(i, 2)) & " " & Ar_DBOutfitTypes(i, 3) & " " & Ar_DBOutfitTypes(i, 4) & " " & Ar_DBOutfitTypes(i, 5) & " " & Ar_DBOutfitTypes(i, 6) & " " & Ar_DBOutfitTypes(i, 7) & " " & Ar_DBOutfitTypes(i, 8) Then
                    '-----------------------------------------------------------------------------------------------------
                    ' This item is First item of this type
                    '-----------------------------------------------------------------------------------------------------
                    Call FindOutfitItem(Ar_DBOutfitTypes(i, 1))
                    ' Only the first matching type triggers FindOutfitItem. If none matches, the
                    ' call is skipped and the loop below works on whatever Ar_DBOutfit and
                    ' AzOutfit already hold.
                    Exit For
                End If
            Next i

            For i = 1 To AzOutfit
                '-----------------------------------------------------------------------------------------------------
                ' Write to result table
                '-----------------------------------------------------------------------------------------------------
                Dim hCode As Object
                ' Each Ar_DBOutfit entry is used directly as a row index into Ar_DBRegMarkets, so
                ' entries must be valid market rows. Rows added here are not capped by the market
                ' count.
                hCode = Ar_DBOutfit(i)
                If Ar_StarDistance(Ar_DBRegMarkets(hCode, 3)) <= Player.Trade_Range Then
                    '-----------------------------------------------------------------------------------------------------
                    ' Reject L pads, if we flying in not Large Pads ships
                    '-----------------------------------------------------------------------------------------------------
                    If Ar_DBShips(CurrentShip.ShipTypeID, 3) = "L" Then
                        If Ar_DBRegMarkets(hCode, 12) <> 0 Then
                            If Ar_DBType(Ar_DBRegMarkets(hCode, 12), 3) = "L" Then
                                ResTable(m, 1) = Ar_DBRegMarkets(hCode, 1)
                                ResTable(m, 2) = Ar_DBRegMarkets(hCode, 2)
                                ResTable(m, 3) = Ar_StarDistance(Ar_DBRegMarkets(hCode, 3))
                                ' Outfitting has no price, so -1 marks ItemPrice and stock is
                                ' fixed at 1.
                                ResTable(m, 4) = -1
                                ResTable(m, 5) = 1 ' Not Use for Outfitting and Shipyard
                                ResTable(m, 6) = Fix(Date.UtcNow.AddYears(1286).ToOADate()) - Ar_DBRegMarkets(hCode, 10)
                                m = m + 1
                            End If
                        End If
                    Else
                        ResTable(m, 1) = Ar_DBRegMarkets(hCode, 1)
                        ResTable(m, 2) = Ar_DBRegMarkets(hCode, 2)
                        ResTable(m, 3) = Ar_StarDistance(Ar_DBRegMarkets(hCode, 3))
                        ResTable(m, 4) = -1
                        ResTable(m, 5) = 1 ' Not Use for Outfitting and Shipyard
                        ResTable(m, 6) = Fix(Date.UtcNow.AddYears(1286).ToOADate()) - Ar_DBRegMarkets(hCode, 10)
                        m = m + 1
                    End If
                End If
            Next i
        End If

        If FM_Shipyard = True Then
            FM_SORT_Dir = 0
            FM_SORT_Price = False
            FM_SORT_Name = False
            FM_SORT_Stock = False
            FM_SORT_Distance = True
            FM_SORT_Age = False

            ' Ship search by name; column 1 of the first matching row is the bit number tested
            ' against each market's mask.
            For i = 1 To AzShips
                If Str = Ar_DBShips(i, 2) Then
                    ShipID = Ar_DBShips(i, 1)
                    Exit For
                End If
            Next i

            For i = 1 To AzDBRegMarkets
                '-----------------------------------------------------------------------------------------------------
                ' Write to result table
                '-----------------------------------------------------------------------------------------------------
                If Ar_DBRegMarkets(i, 21) > 0 Then
                    ' Column 21 is a bit mask tested with 2 ^ ShipID. For ShipID 3 the test value
                    ' is 8, so a mask of 13 (binary 1101) passes while 5 (binary 0101) fails.
                    ' AndAlso skips the distance lookup when the bit is clear.
                    If (Val(Ar_DBRegMarkets(i, 21)) And 2 ^ ShipID) AndAlso _
                        Ar_StarDistance(Ar_DBRegMarkets(i, 3)) <= Player.Trade_Range Then
                        '-----------------------------------------------------------------------------------------------------
                        ' Reject L pads, if we flying in not Large Pads ships
                        '-----------------------------------------------------------------------------------------------------
                        If Ar_DBShips(CurrentShip.ShipTypeID, 3) = "L" Then
                            If Ar_DBRegMarkets(i, 12) <> 0 Then
                                If Ar_DBType(Ar_DBRegMarkets(i, 12), 3) = "L" Then
                                    ResTable(m, 1) = Ar_DBRegMarkets(i, 1)
                                    ResTable(m, 2) = Ar_DBRegMarkets(i, 2)
                                    ResTable(m, 3) = Ar_StarDistance(Ar_DBRegMarkets(i, 3))
                                    ' ShipID, taken from column 1, is used here as a row index
                                    ' into Ar_DBShips, so this price is right only when ship IDs
                                    ' equal their row numbers.
                                    ResTable(m, 4) = Ar_DBShips(ShipID, 4)
                                    ResTable(m, 5) = 1 ' Not Use for Outfitting and Shipyard
                                    ResTable(m, 6) = Fix(Date.UtcNow.AddYears(1286).ToOADate()) - Ar_DBRegMarkets(i, 10)
                                    m = m + 1
                                End If
                            End If
                        Else
                            ResTable(m, 1) = Ar_DBRegMarkets(i, 1)
                            ResTable(m, 2) = Ar_DBRegMarkets(i, 2)
                            ResTable(m, 3) = Ar_StarDistance(Ar_DBRegMarkets(i, 3))
                            ResTable(m, 4) = Ar_DBShips(ShipID, 4)
                            ResTable(m, 5) = 1 ' Not Use for Outfitting and Shipyard
                            ResTable(m, 6) = Fix(Date.UtcNow.AddYears(1286).ToOADate()) - Ar_DBRegMarkets(i, 10)
                            m = m + 1
                        End If
                    End If
                End If
            Next i
        End If

        If FM_Rares = True Then
            FM_SORT_Dir = 0
            FM_SORT_Price = False
            FM_SORT_Name = False
            FM_SORT_Stock = False
            FM_SORT_Distance = True
            FM_SORT_Age = False

            ' Rare names are compared after uppercasing column 2; column 1 gives the ID searched
            ' for in the market tables.
            For i = 1 To AzRares
                If Str = UCase(Ar_DBRares(i, 2)) Then
                    ItemID = Ar_DBRares(i, 1)
                    Exit For
                End If
            Next i

            ' Rares ignore Player.Trade_Range and look only for the first market whose column 20
            ' equals ItemID.
            For k = 1 To AzDBRegMarkets
                '-----------------------------------------------------------------------------------------------------
                ' Write to result table
                '-----------------------------------------------------------------------------------------------------
                If Ar_DBRegMarkets(k, 20) = ItemID Then
                    '-----------------------------------------------------------------------------------------------------
                    ' Reject L pads, if we flying in not Large Pads ships
                    '-----------------------------------------------------------------------------------------------------
                    If Ar_DBShips(CurrentShip.ShipTypeID, 3) = "L" Then
                        ' For a large ship the pad check becomes an exit: a first matching market
                        ' without an "L" pad type ends the search with no row, and later markets
                        ' are never tried.
                        If Ar_DBRegMarkets(k, 12) = 0 OrElse Ar_DBType(Ar_DBRegMarkets(k, 12), 3) <> "L" Then
                            Exit For
                        End If
                    End If

                    ResTable(m, 1) = Ar_DBRegMarkets(k, 1)
                    ResTable(m, 2) = Ar_DBRegMarkets(k, 2)
                    ResTable(m, 3) = Ar_StarDistance(Ar_DBRegMarkets(k, 3))
                    ' Rare rows are reached as ItemID - 1000, so rare IDs must sit 1000 above
                    ' their row number; ItemID 1005 reads the price from row 5, column 4.
                    ResTable(m, 4) = Ar_DBRares(ItemID - 1000, 4)
                    ' Stock here is a marker, not a quantity: -1 for a main-table hit and -2 for a
                    ' fallback hit tell the two sources apart.
                    ResTable(m, 5) = -1  ' Check for for Rares is True
                    ResTable(m, 6) = Fix(Date.UtcNow.AddYears(1286).ToOADate()) - Ar_DBRegMarkets(k, 10)
                    m = m + 1
                    ' At most one rare row is produced per call.
                    Exit For
                End If
            Next k

            ' m counts rows from every block run earlier in this call, so the fallback is skipped
            ' whenever another enabled mode already produced rows.
            If m = 0 Then
                ' No result in Main table
                For k = 1 To AzDBURegMarkets
                    ' The fallback table has its own layout: column 16 holds the rare ID, column 9
                    ' the pad type, column 2 the name, and column 3 serves both as StationID and
                    ' as the index into Ar_StarDistance.
                    If Ar_DBURegMarkets(k, 16) = ItemID Then
                        '-----------------------------------------------------------------------------------------------------
                        ' Reject L pads, if we flying in not Large Pads ships
                        '-----------------------------------------------------------------------------------------------------
                        If Ar_DBShips(CurrentShip.ShipTypeID, 3) = "L" Then
                            ' As in the main table, a rejected first match ends the fallback
                            ' search without a row.
                            If Ar_DBURegMarkets(k, 9) = 0 OrElse Ar_DBType(Ar_DBURegMarkets(k, 9), 3) <> "L" Then
                                Exit For
                            End If
                        End If

                        ResTable(m, 1) = Ar_DBURegMarkets(k, 3)
                        ResTable(m, 2) = Ar_DBURegMarkets(k, 2)
                        ResTable(m, 3) = Ar_StarDistance(Ar_DBURegMarkets(k, 3))
                        ResTable(m, 4) = Ar_DBRares(ItemID - 1000, 4)
                        ResTable(m, 5) = -2  ' Check for for Rares is False and this is Raw material
                        ' The fallback table keeps no last update, so the age is -1, shown as "---".
                        ResTable(m, 6) = -1
                        m = m + 1
                        Exit For
                    End If
                Next k
            End If
        End If
        '-----------------------------------------------------------------------------------------------------
        ' Write Table to DataTable
        '-----------------------------------------------------------------------------------------------------
        If m <> 0 Then
            ' A new table is built on each call; StationName is given no type, so it is a String
            ' column.
            Table_FMarket = New DataTable
            Table_FMarket.Columns.Add("StationName")
            Table_FMarket.Columns.Add("ItemStock", GetType(System.Int32))
            Table_FMarket.Columns.Add("ItemPrice", GetType(System.Int32))
            Table_FMarket.Columns.Add("Distance", GetType(System.Decimal))
            Table_FMarket.Columns.Add("StationID", GetType(System.Int32))
            Table_FMarket.Columns.Add("Age", GetType(System.Int32))
            For i = 0 To m - 1
                ' Values are passed in column order, so ResTable columns 2, 5, 4, 3, 1 and 6 land
                ' in StationName, ItemStock, ItemPrice, Distance, StationID and Age. DataTable
                ' converts each Object to the column type and throws if a value cannot convert.
                Table_FMarket.Rows.Add(ResTable(i, 2), ResTable(i, 5), ResTable(i, 4), ResTable(i, 3), ResTable(i, 1), ResTable(i, 6))
            Next i
        Else
            ' An empty search also discards the table from the previous call.
            Table_FMarket = Nothing
        End If
    End Sub

End Class
