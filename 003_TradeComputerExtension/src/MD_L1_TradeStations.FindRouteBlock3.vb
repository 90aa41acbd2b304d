' Finds profitable two-way trade routes between fresh markets for one slice of the market pool and
' appends them to this block's rows of the shared Ar_FinalPool table. For each origin in the
' slice, every other market is claimed once per unordered pair through StationProcessed, then
' filtered by data age and star distance. The best-profit good is picked in each direction, with
' an optional contraband filter, and the round trip is kept only if the combined unit profit
' reaches PRoute. The shared tables are guarded by StationProcessed and FinalPoolLock locks, by
' PauseProcess around resizing and by an Interlocked counter, so several blocks can run at once;
' FindRouteBlockReady(3) signals when this block's row count is final.
Option Explicit On
Imports System.Data.SQLite
Partial Module MD_L1_TradeStations


    ''' <summary>
    ''' Works only on block 3: it reads market pool slice 3 and writes to Ar_FinalPool(3, n, c),
    ''' with the row count stored at Ar_FinalPool(3, 0, 0).
    ''' </summary>
    Public Sub C6_FindRoute_Block3()
        Dim BlockNum As Integer = 3
        ' Each candidate row holds the good id in column 1, its name in column 2 and its unit
        ' profit in column 3. Column 0 is never filled, and rows fill from 0 upward.
        Dim arStore As Object
        Dim arStore2 As Object
        ' This is the last route row written for this block. Row 0 is kept for the count, so the
        ' first stored route goes to row 1.
        Dim idxNum As Integer = 0
        Dim stationtostation As Decimal
        Dim R_PStock, R_PStockRev As Integer
        Dim GoodIndex, GoodIndexRev, RouteIndex, RouteIndexRev As Integer
        Dim tBestGoodProfit, tBestGoodProfitRev As Integer
        Dim tBestGood, tBestGoodRev As Integer
        Dim tBestGoodName, tBestGoodNameRev As String
        Dim regionwise As Integer
        Dim Time2 As Date = Date.UtcNow
        Time2 = Time2.AddYears(1286)
        ' The shifted UTC date is cut to a whole OLE Automation day number. Market column 10 is
        ' compared against this number.
        Dim efftime2 As Integer = CInt(Math.Truncate(Time2.ToOADate))
        ' Cleared first so that readers of the flag wait until this run has written its final
        ' count.
        FindRouteBlockReady(BlockNum) = False
        ' This is the block's slice of the market pool. For example, with BRT(4) = 100, block 3
        ' covers indexes 200 to 299.
        For idx As Integer = BRT(4) * (BlockNum - 1) To BRT(4) * BlockNum - 1
            ' An origin is only used if its column 10 value is no more than PAge below efftime2. A
            ' stale origin is skipped without marking any pair.
            If Ar_DBRegMarkets(Ar_MarketPool(idx), 10) >= (efftime2 - PAge) Then
                regionwise = CInt(Ar_DBRegMarkets(Ar_MarketPool(idx), 3))
                For TidxLoop As Integer = 0 To UBound(Ar_MarketPool)
                    ' The check outside the lock is cheap and may race, so the pair is checked
                    ' again inside the lock before it is claimed.
                    If StationProcessed(idx, TidxLoop) = False And idx <> TidxLoop Then
                        SyncLock StationProcessed
                            If StationProcessed(idx, TidxLoop) Then Continue For
                            StationProcessed(idx, TidxLoop) = True
                            ' Both directions are marked, so the pair is handled once in all
                            ' blocks, even if it is later dropped for age or distance.
                            StationProcessed(TidxLoop, idx) = True
                        End SyncLock
                        If Ar_DBRegMarkets(Ar_MarketPool(TidxLoop), 10) >= (efftime2 - PAge) Then
                            Dim destination As Integer = CInt(Ar_DBRegMarkets(Ar_MarketPool(TidxLoop), 3))
                            ' The distance is taken between the column 3 values of the two markets
                            ' and must not exceed Station2Station.
                            stationtostation = GetStarDistance(regionwise, destination)
                            If stationtostation <= Station2Station Then
                                ' Each array has room for AzGoods + 1 candidates. The arrays are
                                ' rebuilt for each pair, so no entries carry over.
                                arStore = New Object(AzGoods, 3) {}
                                arStore2 = New Object(AzGoods, 3) {}
                                GoodIndex = 0
                                GoodIndexRev = 0
                                For GoodsLoop As Integer = 0 To UBound(Ar_GoodPool)
                                    ' Forward leg: the good is bought at the origin and sold at
                                    ' the destination. It qualifies if origin stock is at least
                                    ' PStock, the buy price is nonzero and the margin is at least
                                    ' PUnit. For example, buying at 120 and selling at 150 with
                                    ' PUnit 25 gives 30, which is stored.
                                    R_PStock = Convert.ToInt32(ArData_Buy(Ar_GoodPool(GoodsLoop), Ar_MarketPool(idx)))
                                    R_PStockRev = Convert.ToInt32(ArData_Sell(Ar_GoodPool(GoodsLoop), Ar_MarketPool(TidxLoop)))
                                    'Get profit and compare with preset profit values, only then store in Array
                                    If ArData_Stock(Ar_GoodPool(GoodsLoop), Ar_MarketPool(idx)) >= PStock And R_PStockRev - R_PStock >= PUnit And R_PStock <> 0 Then
                                        arStore(GoodIndex, 1) = Ar_GoodPool(GoodsLoop)
                                        arStore(GoodIndex, 2) = Ar_DBGoods(Ar_GoodPool(GoodsLoop), 2)
                                        arStore(GoodIndex, 3) = R_PStockRev - R_PStock
                                        GoodIndex += 1
                                    End If
                                Next
                                ' The reverse leg is only scanned when the forward leg has a
                                ' candidate, because a route needs both directions.
                                If GoodIndex <> 0 Then
                                    'Fill Reverse Route
                                    For GoodsLoopRev As Integer = 0 To UBound(Ar_GoodPool)
                                        ' Reverse leg: the good is bought at the destination and
                                        ' sold back at the origin, with the same stock, price and
                                        ' margin tests.
                                        R_PStock = Convert.ToInt32(ArData_Buy(Ar_GoodPool(GoodsLoopRev), Ar_MarketPool(TidxLoop)))
                                        R_PStockRev = Convert.ToInt32(ArData_Sell(Ar_GoodPool(GoodsLoopRev), Ar_MarketPool(idx)))
                                        'Get profit And compare with preset profit values, only then store in Array
                                        If ArData_Stock(Ar_GoodPool(GoodsLoopRev), Ar_MarketPool(TidxLoop)) >= PStock And R_PStockRev - R_PStock >= PUnit And R_PStock <> 0 Then
                                            arStore2(GoodIndexRev, 1) = Ar_GoodPool(GoodsLoopRev)
                                            arStore2(GoodIndexRev, 2) = Ar_DBGoods(Ar_GoodPool(GoodsLoopRev), 2)
                                            arStore2(GoodIndexRev, 3) = R_PStockRev - R_PStock
                                            GoodIndexRev += 1
                                        End If
                                    Next
                                    ' The best choice starts at zero, and the comparison below is
                                    ' strictly greater. Only positive profits win, and on a tie
                                    ' the earlier good is kept.
                                    tBestGoodProfit = 0
                                    If GoodIndexRev <> 0 Then
                                        tBestGood = 0
                                        tBestGoodName = ""
                                        ' The forward goods are checked against the contraband
                                        ' list of the destination, where they would be sold.
                                        Dim RegMarketContraband As List(Of Long) = TextToList(CType(Ar_DBRegMarkets(Ar_MarketPool(TidxLoop), 37), String))
                                        Dim BitFlip As Boolean = False
                                        If RegMarketContraband.Count > 0 Then
                                            ' If the first listed value is larger than AzGoods,
                                            ' the list is matched against column 5 of Ar_DBGoods.
                                            ' Otherwise it is matched directly against the good
                                            ' ids.
                                            If RegMarketContraband(0) > AzGoods Then BitFlip = True
                                        End If

                                        For RouteIndexLoop As Integer = 0 To GoodIndex - 1
                                            If Filter_Contraband Then
                                                If BitFlip Then
                                                    If arStore(RouteIndexLoop, 3) > tBestGoodProfit And Not RegMarketContraband.Contains(CType(Ar_DBGoods(arStore(RouteIndexLoop, 1), 5), Long)) Then
                                                        tBestGoodProfit = CInt(arStore(RouteIndexLoop, 3))
                                                        tBestGood = CInt(arStore(RouteIndexLoop, 1))
                                                        tBestGoodName = CStr(arStore(RouteIndexLoop, 2))
                                                    End If
                                                Else
                                                    If arStore(RouteIndexLoop, 3) > tBestGoodProfit And Not RegMarketContraband.Contains(CType(arStore(RouteIndexLoop, 1), Long)) Then
                                                        tBestGoodProfit = CInt(arStore(RouteIndexLoop, 3))
                                                        tBestGood = CInt(arStore(RouteIndexLoop, 1))
                                                        tBestGoodName = CStr(arStore(RouteIndexLoop, 2))
                                                    End If
                                                End If
                                            Else
                                                If arStore(RouteIndexLoop, 3) > tBestGoodProfit Then
                                                    tBestGoodProfit = CInt(arStore(RouteIndexLoop, 3))
                                                    tBestGood = CInt(arStore(RouteIndexLoop, 1))
                                                    tBestGoodName = CStr(arStore(RouteIndexLoop, 2))
                                                End If
                                            End If
                                        Next RouteIndexLoop
                                        ' The table grows under the lock before a row is claimed.
                                        ' PauseProcess stops a second resize from starting, and
                                        ' the new second bound is the current row plus 200000.
                                        SyncLock FinalPoolLock
                                            If idxNum + 1 > UBound(Ar_FinalPool, 2) Then
                                                If Not PauseProcess Then
                                                    PauseProcess = True
                                                    ReDimEx3(Ar_FinalPool, 6, idxNum + 200000, 12)
                                                    PauseProcess = False
                                                End If
                                            End If
                                        End SyncLock
                                        ' This busy-waits while a resize is flagged.
                                        Do While PauseProcess = True
                                        Loop
                                        ' The row is taken before the reverse result is known.
                                        ' Columns 5 to 7 hold the forward good, name and profit,
                                        ' and the row is given back below if the route fails.
                                        If tBestGood <> 0 Then
                                            idxNum += 1
                                            SyncLock FinalPoolLock
                                                Ar_FinalPool(BlockNum, idxNum, 5) = tBestGood
                                                Ar_FinalPool(BlockNum, idxNum, 6) = tBestGoodName
                                                Ar_FinalPool(BlockNum, idxNum, 7) = tBestGoodProfit
                                            End SyncLock
                                            tBestGoodProfit = 0
                                            tBestGood = 0

                                            ' The reverse goods are sold at the origin, so they
                                            ' are checked against the origin's contraband list.
                                            RegMarketContraband = TextToList(CType(Ar_DBRegMarkets(Ar_MarketPool(idx), 37), String))
                                            BitFlip = False
                                            If RegMarketContraband.Count > 0 Then
                                                If RegMarketContraband(0) > AzGoods Then BitFlip = True
                                            End If
                                            For RouteIndexLoopRev As Integer = 0 To GoodIndexRev - 1
                                                If Filter_Contraband Then
                                                    If BitFlip Then
                                                        If arStore2(RouteIndexLoopRev, 3) > tBestGoodProfit And Not RegMarketContraband.Contains(CType(Ar_DBGoods(arStore2(RouteIndexLoopRev, 1), 5), Long)) Then
                                                            tBestGoodProfit = CInt(arStore2(RouteIndexLoopRev, 3))
                                                            tBestGood = CInt(arStore2(RouteIndexLoopRev, 1))
                                                            tBestGoodName = CStr(arStore2(RouteIndexLoopRev, 2))
                                                        End If
                                                    Else
                                                        If arStore2(RouteIndexLoopRev, 3) > tBestGoodProfit And Not RegMarketContraband.Contains(CType(arStore2(RouteIndexLoopRev, 1), Long)) Then
                                                            tBestGoodProfit = CInt(arStore2(RouteIndexLoopRev, 3))
                                                            tBestGood = CInt(arStore2(RouteIndexLoopRev, 1))
                                                            tBestGoodName = CStr(arStore2(RouteIndexLoopRev, 2))
                                                        End If
                                                    End If
                                                Else
                                                    If arStore2(RouteIndexLoopRev, 3) > tBestGoodProfit Then
                                                        tBestGoodProfit = CInt(arStore2(RouteIndexLoopRev, 3))
                                                        tBestGood = CInt(arStore2(RouteIndexLoopRev, 1))
                                                        tBestGoodName = CStr(arStore2(RouteIndexLoopRev, 2))
                                                    End If
                                                End If
                                            Next RouteIndexLoopRev

                                            If tBestGood <> 0 Then
                                                SyncLock FinalPoolLock
                                                    ' The route is kept only if the combined unit profit
                                                    ' reaches PRoute. For example, forward 30 plus
                                                    ' reverse 45 gives 75, which passes a PRoute of 70.
                                                    ' Column 12 stores that total.
                                                    If Ar_FinalPool(BlockNum, idxNum, 7) + tBestGoodProfit >= PRoute Then
                                                        Ar_FinalPool(BlockNum, idxNum, 1) = Ar_MarketPool(idx)
                                                        Ar_FinalPool(BlockNum, idxNum, 2) = Ar_DBRegMarkets(Ar_MarketPool(idx), 2)
                                                        Ar_FinalPool(BlockNum, idxNum, 3) = Ar_MarketPool(TidxLoop)
                                                        Ar_FinalPool(BlockNum, idxNum, 4) = Ar_DBRegMarkets(Ar_MarketPool(TidxLoop), 2)
                                                        Ar_FinalPool(BlockNum, idxNum, 8) = stationtostation
                                                        Ar_FinalPool(BlockNum, idxNum, 9) = tBestGood
                                                        Ar_FinalPool(BlockNum, idxNum, 10) = tBestGoodName
                                                        Ar_FinalPool(BlockNum, idxNum, 11) = tBestGoodProfit
                                                        Ar_FinalPool(BlockNum, idxNum, 12) = Ar_FinalPool(BlockNum, idxNum, 7) + tBestGoodProfit
                                                    Else
                                                        ' Lowering idxNum gives the row back, and the next
                                                        ' route overwrites its columns 5 to 7.
                                                        idxNum -= 1
                                                    End If
                                                End SyncLock
                                            Else
                                                ' No reverse good survived the filter, so the row
                                                ' claimed for the forward leg is given back.
                                                idxNum -= 1
                                            End If
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If
                Next TidxLoop
            End If
            ' The progress counter is shared and updated atomically, once per origin, including
            ' stale origins.
            Threading.Interlocked.Increment(AzProcessed)
        Next idx
        SyncLock FinalPoolLock
            ' This publishes the number of routes written, which is also the index of the last
            ' valid row.
            Ar_FinalPool(BlockNum, 0, 0) = idxNum
        End SyncLock
        ' This is set only after the count is stored, so a reader that sees True also finds the
        ' final count.
        FindRouteBlockReady(BlockNum) = True
    End Sub
End Module
