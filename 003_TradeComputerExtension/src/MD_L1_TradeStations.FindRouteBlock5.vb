' Searches one slice of the market pool (block 5) for profitable round-trip trades and writes the
' ones it finds into block 5 of Ar_FinalPool. Each market in the slice that passes the freshness
' test is paired with every other fresh market in the whole pool that lies within Station2Station.
' For each pair it takes the highest-margin good for the outbound leg and the highest-margin good
' for the return leg, and keeps the pair only if the two margins together reach PRoute.
' StationProcessed is shared and marked under its own lock, so each unordered pair is claimed once
' across threads. Ar_FinalPool, PauseProcess and AzProcessed are shared too, and
' FindRouteBlockReady(5) stays False until the route count is stored in row 0.
Partial Module MD_L1_TradeStations

#Region "TradeRoute FindRoute"

    Public Sub C6_FindRoute_Block5()
        ' BlockIndex picks both the slice of Ar_MarketPool that is scanned and the first index of
        ' every Ar_FinalPool write.
        Dim BlockIndex As Integer = 5
        Dim ArRoute_Buy As Object
        Dim ArRoute_Sell As Object
        Dim BuyUnit As Integer
        Dim SellUnit As Integer
        Dim StnBuySellDistance As Decimal
        Dim BuyStationID As Integer
        Dim SellStationID As Integer
        ' Row 0 of the block holds the final count, so RouteCount is incremented before each write
        ' and routes start at row 1.
        Dim RouteCount As Integer = 0
        Dim MaxProfit As Integer
        Dim GoodCommodity_id As Integer
        Dim RouteCounter_Buy As Integer
        Dim RouteCounter_Sell As Integer
        Dim GoodCommodity As String

        Dim CurrentDate As DateTime = DateTime.UtcNow
        CurrentDate = CurrentDate.AddYears(1286)
        ' The shifted UTC time is cut to whole OLE Automation days, so 12345.75 becomes 12345, to
        ' compare with the day values in market column 10.
        Dim Ar_CurrentDate As Integer = CInt(Math.Truncate(CurrentDate.ToOADate()))

        ' Cleared first so that nothing reading this flag takes partial results as finished; it is
        ' set again only after the count is stored.
        FindRouteBlockReady(BlockIndex) = False

        ' The upper bound is inclusive, hence the -1: with BRT(4) = 1000, block 5 scans pool
        ' indices 4000 to 4999.
        For VSPCount = BRT(4) * (BlockIndex - 1) To BRT(4) * BlockIndex - 1
            ' Freshness test: with a day of 45000 and PAge 30, column 10 must be at least 44970.
            If Ar_DBRegMarkets(Ar_MarketPool(VSPCount), 10) >= Ar_CurrentDate - PAge Then
                BuyStationID = Ar_DBRegMarkets(Ar_MarketPool(VSPCount), 3)
                For SCount = 0 To UBound(Ar_MarketPool)
                    ' The unlocked check skips pairs already claimed at little cost. The check
                    ' inside the lock is still needed because another thread may claim the pair in
                    ' between. Both orderings are marked because one visit handles both directions
                    ' of travel.
                    If StationProcessed(VSPCount, SCount) = False And VSPCount <> SCount Then
                        SyncLock StationProcessed
                            If StationProcessed(VSPCount, SCount) Then Continue For
                            StationProcessed(VSPCount, SCount) = True
                            StationProcessed(SCount, VSPCount) = True
                        End SyncLock
                        ' The pair stays marked even when this partner fails the freshness test,
                        ' so it is not tried again from the other side.
                        If Ar_DBRegMarkets(Ar_MarketPool(SCount), 10) >= Ar_CurrentDate - PAge Then
                            '3 Calculate distance between buy station and sell station.
                            SellStationID = Ar_DBRegMarkets(Ar_MarketPool(SCount), 3)
                            StnBuySellDistance = GetStarDistance(BuyStationID, SellStationID)
                            If StnBuySellDistance <= Station2Station Then
                                ' The arrays are rebuilt for every pair so entries from the
                                ' previous pair cannot remain. Only columns 1 to 3 are used: good
                                ' id, Ar_DBGoods column 2, and margin.
                                ReDim ArRoute_Buy(AzGoods, 3)
                                ReDim ArRoute_Sell(AzGoods, 3)
                                '5 Populate Buy and sell array with general data.
                                RouteCounter_Buy = 0
                                RouteCounter_Sell = 0
                                For GSCount = 0 To UBound(Ar_GoodPool)
                                    SellUnit = ArData_Buy(Ar_GoodPool(GSCount), Ar_MarketPool(VSPCount))
                                    BuyUnit = ArData_Sell(Ar_GoodPool(GSCount), Ar_MarketPool(SCount))
                                    ' Outbound margin is ArData_Sell at SCount minus ArData_Buy at
                                    ' VSPCount. For example, 200 - 120 = 80, which is kept if
                                    ' PUnit <= 80, stock at VSPCount >= PStock, and ArData_Buy is
                                    ' not zero.
                                    If ArData_Stock(Ar_GoodPool(GSCount), Ar_MarketPool(VSPCount)) >= PStock And BuyUnit - SellUnit >= PUnit And SellUnit <> 0 Then
                                        ArRoute_Buy(RouteCounter_Buy, 1) = Ar_GoodPool(GSCount)
                                        ArRoute_Buy(RouteCounter_Buy, 2) = Ar_DBGoods(Ar_GoodPool(GSCount), 2)
                                        ArRoute_Buy(RouteCounter_Buy, 3) = BuyUnit - SellUnit
                                        RouteCounter_Buy += 1
                                    End If
                                Next
                                '6 If array has found commodities then search for return commodities
                                If RouteCounter_Buy <> 0 Then
                                    For GSCount = 0 To UBound(Ar_GoodPool)
                                        SellUnit = ArData_Buy(Ar_GoodPool(GSCount), Ar_MarketPool(SCount))
                                        BuyUnit = ArData_Sell(Ar_GoodPool(GSCount), Ar_MarketPool(VSPCount))
                                        ' Same test as the outbound leg with the two markets
                                        ' swapped, so stock is checked at SCount.
                                        If ArData_Stock(Ar_GoodPool(GSCount), Ar_MarketPool(SCount)) >= PStock And BuyUnit - SellUnit >= PUnit And SellUnit <> 0 Then
                                            ArRoute_Sell(RouteCounter_Sell, 1) = Ar_GoodPool(GSCount)
                                            ArRoute_Sell(RouteCounter_Sell, 2) = Ar_DBGoods(Ar_GoodPool(GSCount), 2)
                                            ArRoute_Sell(RouteCounter_Sell, 3) = BuyUnit - SellUnit
                                            RouteCounter_Sell += 1
                                        End If
                                    Next

                                    MaxProfit = 0
                                    If RouteCounter_Sell <> 0 Then
                                        'Set first setting
                                        GoodCommodity_id = 0
                                        GoodCommodity = ""

                                        ' Goods excluded from the outbound leg come from column 37
                                        ' of the SCount market.
                                        Dim MGOODLIST As List(Of Long) = TextToList(Ar_DBRegMarkets(Ar_MarketPool(SCount), 37))

                                        Dim ContrabandFilterEnabled As Boolean = False
                                        If MGOODLIST.Count > 0 Then
                                            ' Only the first entry decides the mode. A value above
                                            ' AzGoods means the list is matched against Ar_DBGoods
                                            ' column 5; otherwise it is matched against good ids.
                                            If MGOODLIST(0) > AzGoods Then
                                                ContrabandFilterEnabled = True
                                            End If
                                        End If

                                        ' The comparison is strict and MaxProfit starts at 0, so
                                        ' ties go to the earliest candidate and a zero margin is
                                        ' never chosen.
                                        For LCount = 0 To RouteCounter_Buy - 1

                                            '11 Cycle buy commodities and find the most profitable trade.
                                            If Filter_Contraband = True Then

                                                If ContrabandFilterEnabled = True Then
                                                    If ArRoute_Buy(LCount, 3) > MaxProfit And MGOODLIST.Contains(Ar_DBGoods(ArRoute_Buy(LCount, 1), 5)) = False Then
                                                        MaxProfit = ArRoute_Buy(LCount, 3)
                                                        GoodCommodity_id = ArRoute_Buy(LCount, 1)
                                                        GoodCommodity = ArRoute_Buy(LCount, 2)
                                                    End If
                                                Else
                                                    If ArRoute_Buy(LCount, 3) > MaxProfit And MGOODLIST.Contains(ArRoute_Buy(LCount, 1)) = False Then
                                                        MaxProfit = ArRoute_Buy(LCount, 3)
                                                        GoodCommodity_id = ArRoute_Buy(LCount, 1)
                                                        GoodCommodity = ArRoute_Buy(LCount, 2)
                                                    End If
                                                End If

                                            Else
                                                If ArRoute_Buy(LCount, 3) > MaxProfit Then
                                                    MaxProfit = ArRoute_Buy(LCount, 3)
                                                    GoodCommodity_id = ArRoute_Buy(LCount, 1)
                                                    GoodCommodity = ArRoute_Buy(LCount, 2)
                                                End If
                                            End If

                                        Next
                                        SyncLock FinalPoolLock
                                            ' Rows are checked before row RouteCount+1 is written.
                                            ' With UBound 100 and RouteCount 100, the pool is
                                            ' resized to RouteCount+200000 rows.
                                            If RouteCount + 1 > UBound(Ar_FinalPool, 2) And PauseProcess = False Then
                                                PauseProcess = True
                                                ReDimEx3(Ar_FinalPool, 6, RouteCount + 200000, 12)
                                                PauseProcess = False
                                            End If
                                        End SyncLock

                                        ' Waits here while another caller holds PauseProcess
                                        ' during a resize, before writing rows.
                                        Do Until PauseProcess = False
                                        Loop
                                        If GoodCommodity_id <> 0 Then
                                            ' The row is claimed before the return leg is known.
                                            ' If that leg fails, the decrement below gives the row
                                            ' back, and the next route overwrites columns 5 to 7.
                                            RouteCount += 1
                                            SyncLock FinalPoolLock
                                                Ar_FinalPool(BlockIndex, RouteCount, 5) = GoodCommodity_id
                                                Ar_FinalPool(BlockIndex, RouteCount, 6) = GoodCommodity
                                                Ar_FinalPool(BlockIndex, RouteCount, 7) = MaxProfit
                                            End SyncLock

                                            MaxProfit = 0
                                            GoodCommodity_id = 0
                                            ' The return leg uses the exclusion list of the
                                            ' VSPCount market, the other end of that leg.
                                            MGOODLIST = TextToList(Ar_DBRegMarkets(Ar_MarketPool(VSPCount), 37))
                                            ' AndAlso makes sure MGOODLIST(0) is never read when
                                            ' the list is empty.
                                            ContrabandFilterEnabled = MGOODLIST.Count > 0 AndAlso MGOODLIST(0) > AzGoods
                                            For LCount = 0 To RouteCounter_Sell - 1
                                                If Filter_Contraband = True Then

                                                    If ContrabandFilterEnabled = True Then
                                                        If ArRoute_Sell(LCount, 3) > MaxProfit And MGOODLIST.Contains(Ar_DBGoods(ArRoute_Sell(LCount, 1), 5)) = False Then
                                                            MaxProfit = ArRoute_Sell(LCount, 3)
                                                            GoodCommodity_id = ArRoute_Sell(LCount, 1)
                                                            GoodCommodity = ArRoute_Sell(LCount, 2)
                                                        End If
                                                    Else
                                                        If ArRoute_Sell(LCount, 3) > MaxProfit And MGOODLIST.Contains(ArRoute_Sell(LCount, 1)) = False Then
                                                            MaxProfit = ArRoute_Sell(LCount, 3)
                                                            GoodCommodity_id = ArRoute_Sell(LCount, 1)
                                                            GoodCommodity = ArRoute_Sell(LCount, 2)
                                                        End If
                                                    End If

                                                Else
                                                    If ArRoute_Sell(LCount, 3) > MaxProfit Then
                                                        MaxProfit = ArRoute_Sell(LCount, 3)
                                                        GoodCommodity_id = ArRoute_Sell(LCount, 1)
                                                        GoodCommodity = ArRoute_Sell(LCount, 2)
                                                    End If
                                                End If
                                            Next
                                            If GoodCommodity_id <> 0 Then
                                                SyncLock FinalPoolLock
                                                    ' The total must reach PRoute, inclusive. For
                                                    ' example, 80 + 45 = 125 passes a PRoute of 100 and
                                                    ' is stored in column 12.
                                                    If Ar_FinalPool(BlockIndex, RouteCount, 7) + MaxProfit >= PRoute Then
                                                        ' Columns 1 and 3 hold pool indices and columns 2
                                                        ' and 4 hold market column 2, for the VSPCount and
                                                        ' SCount markets.
                                                        Ar_FinalPool(BlockIndex, RouteCount, 1) = Ar_MarketPool(VSPCount)
                                                        Ar_FinalPool(BlockIndex, RouteCount, 2) = Ar_DBRegMarkets(Ar_MarketPool(VSPCount), 2)
                                                        Ar_FinalPool(BlockIndex, RouteCount, 3) = Ar_MarketPool(SCount)
                                                        Ar_FinalPool(BlockIndex, RouteCount, 4) = Ar_DBRegMarkets(Ar_MarketPool(SCount), 2)
                                                        Ar_FinalPool(BlockIndex, RouteCount, 8) = StnBuySellDistance
                                                        Ar_FinalPool(BlockIndex, RouteCount, 9) = GoodCommodity_id
                                                        Ar_FinalPool(BlockIndex, RouteCount, 10) = GoodCommodity
                                                        Ar_FinalPool(BlockIndex, RouteCount, 11) = MaxProfit
                                                        Ar_FinalPool(BlockIndex, RouteCount, 12) = Ar_FinalPool(BlockIndex, RouteCount, 7) + MaxProfit
                                                    Else
                                                        ' The route falls short of PRoute, so the row is
                                                        ' released for reuse.
                                                        RouteCount -= 1
                                                    End If
                                                End SyncLock
                                            Else
                                                RouteCount -= 1
                                            End If
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If
                Next
            End If
            ' Counts every market in the block, including stale ones, so progress reaches BRT(4)
            ' per block.
            Threading.Interlocked.Increment(AzProcessed)
        Next
        SyncLock FinalPoolLock
            ' The number of stored routes is written to row 0, column 0, where readers of the
            ' block look for it.
            Ar_FinalPool(BlockIndex, 0, 0) = RouteCount
        End SyncLock
        ' Set only after the count is written, so a reader that sees True can rely on it.
        FindRouteBlockReady(BlockIndex) = True
    End Sub

#End Region

End Module
