' Scans one block of the market pool for two-way trade routes. For each fresh origin market in its
' slice, it pairs every other fresh market within Station2Station distance, picks the best-margin
' good in each direction, and keeps the pair if the two margins together reach PRoute. Kept routes
' go into this block's own plane of Ar_FinalPool. Pairs are claimed through the shared
' StationProcessed matrix under a lock, so a pair taken here in either order is not evaluated
' again. The shared result array grows under FinalPoolLock while the PauseProcess flag holds other
' callers in a spin, and at the end the route count is written to row 0 before
' FindRouteBlockReady(4) is set.
Partial Module MD_L1_TradeStations

    ' ===============================================
    ' Find Routes for this Station
    ' ===============================================

#Region "FindRoute_Vars"
#End Region

#Region "AZT FindRoute_Block 4"
    ''' <summary>
    ''' Runs as block 4 of the route search and writes only rows of Ar_FinalPool whose first index
    ''' is 4.
    ''' </summary>
    Sub C6_FindRoute_Block4()
        ' Selects both the slice of Ar_MarketPool scanned here and the plane of Ar_FinalPool and
        ' FindRouteBlockReady that this block owns.
        Dim myMonitor As Integer = 4

        ' Count of routes kept so far, and also the row of the route being built; rows start at 1
        ' because row 0 holds the final count.
        Dim tmpSum As Integer = 0
        ' Rows hold a candidate good for the forward leg: column 1 its id from Ar_GoodPool, column
        ' 2 field 2 of Ar_DBGoods, column 3 unit margin; column 0 is unused.
        Dim ArGood As Object
        Dim ArGood_Reverse As Object
        Dim iBuyMarketID As Integer
        Dim iSellMarketID As Integer
        Dim iCount As Integer
        Dim iReverseCount As Integer
        Dim iBuy As Integer
        Dim iSell As Integer
        Dim iSum As Integer
        ' Holds the chosen good's id taken from column 1, not a station; 0 means no good was
        ' chosen.
        Dim finalStation As Integer
        Dim tmpHopsGood As String
        Dim Gjdate As Integer
        Dim Distance As Decimal


        'Calc Gjdate (Trailing Julian Date)
        Dim tmpDate As Date = DateTime.UtcNow
        ' Shifted by 1286 years and then truncated to whole OLE Automation days, giving the day
        ' count that market column 10 is compared with; markets more than PAge days behind it are
        ' skipped.
        tmpDate = tmpDate.AddYears(1286)
        Gjdate = CInt(Fix(tmpDate.ToOADate))
        ' Cleared before any work so readers do not take a half-filled plane as finished.
        FindRouteBlockReady(myMonitor) = False

        ' Each block takes a slice of BRT(4) markets, e.g. BRT(4) = 500 gives v from 1500 to 1999
        ' for block 4.
        For v = (BRT(4) * (myMonitor - 1)) To (BRT(4) * myMonitor - 1)
            'Skip if station data have reached the age deadline
            If Ar_DBRegMarkets(Ar_MarketPool(v), 10) >= Gjdate - PAge Then
                iBuyMarketID = Ar_DBRegMarkets(Ar_MarketPool(v), 3)
                'steps
                For w = 0 To UBound(Ar_MarketPool)
                    ' Cheap unlocked test first, then a repeat under the lock, because another
                    ' pass may claim the pair between the two checks.
                    If StationProcessed(v, w) = False And v <> w Then
                        SyncLock StationProcessed
                            If StationProcessed(v, w) Then Continue For
                            ' Both orders are marked before the freshness and distance tests, so a
                            ' stale or distant pair is also never retried.
                            StationProcessed(v, w) = True
                            StationProcessed(w, v) = True
                        End SyncLock
                        If Ar_DBRegMarkets(Ar_MarketPool(w), 10) >= Gjdate - PAge Then
                            iSellMarketID = Ar_DBRegMarkets(Ar_MarketPool(w), 3)

                            Distance = GetStarDistance(iBuyMarketID, iSellMarketID)
                            ' Distance is kept for column 8 of the route row.
                            If Distance <= Station2Station Then
                                ' Resized for every pair, which also clears the previous pair's
                                ' candidates; AzGoods + 1 rows bound how many goods can qualify.
                                ReDim ArGood(AzGoods, 3)
                                ReDim ArGood_Reverse(AzGoods, 3)
                                iCount = 0
                                iReverseCount = 0

                                'Loop all possible goods - BUY -> SELL
                                For t = 0 To UBound(Ar_GoodPool)
                                    ' Forward leg buys at origin v and sells at destination w.
                                    iBuy = CInt(ArData_Buy(Ar_GoodPool(t), Ar_MarketPool(v)))
                                    iSell = CInt(ArData_Sell(Ar_GoodPool(t), Ar_MarketPool(w)))

                                    'find good suitable to 
                                    If ArData_Stock(Ar_GoodPool(t), Ar_MarketPool(v)) >= PStock And iSell - iBuy >= PUnit And iBuy <> 0 Then
                                        ' A good qualifies when origin stock is at least PStock,
                                        ' the buy price is non-zero and the margin reaches PUnit,
                                        ' e.g. buy 100 and sell 180 with PUnit 50 store margin 80.
                                        ArGood(iCount, 1) = Ar_GoodPool(t)
                                        ArGood(iCount, 2) = Ar_DBGoods(Ar_GoodPool(t), 2)
                                        ArGood(iCount, 3) = iSell - iBuy
                                        iCount += 1
                                    End If
                                Next t

                                ' The reverse scan runs only when some forward good qualified,
                                ' since a route needs both legs.
                                If iCount <> 0 Then
                                    'Loop all possible goods - SELL -> BUY (Reverse)
                                    For p = 0 To UBound(Ar_GoodPool)
                                        ' Roles swap for the return leg: buy at w, sell at v.
                                        iBuy = CInt(ArData_Buy(Ar_GoodPool(p), Ar_MarketPool(w)))
                                        iSell = CInt(ArData_Sell(Ar_GoodPool(p), Ar_MarketPool(v)))

                                        'find good suitable to 
                                        If ArData_Stock(Ar_GoodPool(p), Ar_MarketPool(w)) >= PStock And iSell - iBuy >= PUnit And iBuy <> 0 Then
                                            ArGood_Reverse(iReverseCount, 1) = Ar_GoodPool(p)
                                            ArGood_Reverse(iReverseCount, 2) = Ar_DBGoods(Ar_GoodPool(p), 2)
                                            ArGood_Reverse(iReverseCount, 3) = iSell - iBuy
                                            iReverseCount += 1
                                        End If
                                    Next p

                                    iSum = 0
                                    'pick best Good in direct Trade
                                    If iReverseCount <> 0 Then
                                        finalStation = 0
                                        tmpHopsGood = ""
                                        'cycle trough whole Good list
                                        Dim ContrabandStationDetected As Boolean = False
                                        Dim GoodList As List(Of Long)
                                        ' Column 37 of the destination market, parsed to numbers,
                                        ' is the exclusion list for the forward pick.
                                        GoodList = TextToList(Ar_DBRegMarkets(Ar_MarketPool(w), 37))

                                        If GoodList.Count > 0 Then
                                            ' A first entry above AzGoods marks a contraband
                                            ' station; the list is then matched against column 5
                                            ' of Ar_DBGoods rather than against good ids.
                                            If GoodList(0) > AzGoods Then 'No illegal Goods = No Good number (-1, 0)
                                                ContrabandStationDetected = True
                                            End If
                                        End If

                                        ' Strict greater-than from iSum 0 means a tie keeps the
                                        ' earlier good and a zero margin is never chosen.
                                        For i = 0 To iCount - 1
                                            'Add Profit2 if Contraband filter is active
                                            If Filter_Contraband Then
                                                'If Contraband Register on the Station is over 0, the station can sell illegal goods
                                                If ContrabandStationDetected Then
                                                    'if posible routes doesn`t contains the contraband station will be not followed = more data
                                                    If ArGood(i, 3) > iSum And GoodList.Contains(Ar_DBGoods(ArGood(i, 1), 5)) = False Then
                                                        iSum = ArGood(i, 3)
                                                        finalStation = ArGood(i, 1)
                                                        tmpHopsGood = ArGood(i, 2)
                                                    End If
                                                Else
                                                    'if posible routes doesn`t contains the legal station will be not followed = more data
                                                    If ArGood(i, 3) > iSum And GoodList.Contains(ArGood(i, 1)) = False Then
                                                        iSum = ArGood(i, 3)
                                                        finalStation = ArGood(i, 1)
                                                        tmpHopsGood = ArGood(i, 2)
                                                    End If
                                                End If
                                            Else
                                                If ArGood(i, 3) > iSum Then
                                                    iSum = ArGood(i, 3)
                                                    finalStation = ArGood(i, 1)
                                                    tmpHopsGood = ArGood(i, 2)
                                                End If
                                            End If

                                        Next i

                                        'Check FinalPool Size ++++++++++++++
                                        SyncLock FinalPoolLock
                                            ' Grows the second dimension to tmpSum + 200000 when
                                            ' the next row would pass its upper bound; the other
                                            ' two dimensions stay at 6 and 12.
                                            If tmpSum + 1 > UBound(Ar_FinalPool, 2) And PauseProcess = False Then
                                                PauseProcess = True
                                                ReDimEx3(Ar_FinalPool, 6, tmpSum + 200000, 12)
                                                PauseProcess = False
                                            End If
                                        End SyncLock

                                        ' Busy-waits while any caller is resizing, so no row is
                                        ' written into the array being replaced.
                                        Do While PauseProcess
                                        Loop


                                        'Add 1st hop to Routes
                                        If finalStation = 0 Then GoTo NextCycle
                                        ' The row is reserved before the return leg is known; it
                                        ' is given back by decrementing tmpSum if the route fails.
                                        tmpSum += 1
                                        SyncLock FinalPoolLock
                                            ' Columns 5 to 7 hold the forward good, its Ar_DBGoods
                                            ' field 2 and its unit margin.
                                            Ar_FinalPool(myMonitor, tmpSum, 5) = finalStation
                                            Ar_FinalPool(myMonitor, tmpSum, 6) = tmpHopsGood
                                            Ar_FinalPool(myMonitor, tmpSum, 7) = iSum
                                        End SyncLock

                                        iSum = 0
                                        'pick best Good on return trip
                                        finalStation = 0
                                        'cycle trough whole Good list
                                        GoodList = TextToList(Ar_DBRegMarkets(Ar_MarketPool(v), 37))
                                        ' The same contraband test, now on the origin's list,
                                        ' filters the return pick.
                                        ContrabandStationDetected = GoodList.Count > 0 AndAlso GoodList(0) > AzGoods

                                        For i = 0 To iReverseCount - 1
                                            'Add Profit2 if Contraband filter is active
                                            If Filter_Contraband Then
                                                'If Contraband Register on the Station is over 0, the station can sell illegal goods
                                                If ContrabandStationDetected Then
                                                    'if posible routes doesn`t contains the contraband station will be not followed = more data
                                                    If ArGood_Reverse(i, 3) > iSum And GoodList.Contains(Ar_DBGoods(ArGood_Reverse(i, 1), 5)) = False Then
                                                        iSum = ArGood_Reverse(i, 3)
                                                        finalStation = ArGood_Reverse(i, 1)
                                                        tmpHopsGood = ArGood_Reverse(i, 2)
                                                    End If
                                                Else
                                                    'if posible routes doesn`t contains the legal station will be not followed = more data
                                                    If ArGood_Reverse(i, 3) > iSum And GoodList.Contains(ArGood_Reverse(i, 1)) = False Then
                                                        iSum = ArGood_Reverse(i, 3)
                                                        finalStation = ArGood_Reverse(i, 1)
                                                        tmpHopsGood = ArGood_Reverse(i, 2)
                                                    End If
                                                End If
                                            Else
                                                If ArGood_Reverse(i, 3) > iSum Then
                                                    iSum = ArGood_Reverse(i, 3)
                                                    finalStation = ArGood_Reverse(i, 1)
                                                    tmpHopsGood = ArGood_Reverse(i, 2)
                                                End If
                                            End If

                                        Next i
                                        ' With no eligible return good the reserved row is dropped
                                        ' and reused by the next pair.
                                        If finalStation <> 0 Then
                                            'Test if route is Pofitable
                                            SyncLock FinalPoolLock
                                                ' Keeps the route only if both margins together
                                                ' reach PRoute, e.g. 80 forward plus 40 back gives
                                                ' 120, which passes PRoute 100.
                                                If Ar_FinalPool(myMonitor, tmpSum, 7) + iSum >= PRoute Then
                                                    'Complete route for VA
                                                    Ar_FinalPool(myMonitor, tmpSum, 1) = Ar_MarketPool(v)
                                                    ' Columns 1 to 4 hold the origin pool id and its
                                                    ' field 2, then the destination pool id and its
                                                    ' field 2.
                                                    Ar_FinalPool(myMonitor, tmpSum, 2) = Ar_DBRegMarkets(Ar_MarketPool(v), 2)
                                                    Ar_FinalPool(myMonitor, tmpSum, 3) = Ar_MarketPool(w)
                                                    Ar_FinalPool(myMonitor, tmpSum, 4) = Ar_DBRegMarkets(Ar_MarketPool(w), 2)
                                                    Ar_FinalPool(myMonitor, tmpSum, 8) = Distance
                                                    'Last Hop
                                                    Ar_FinalPool(myMonitor, tmpSum, 9) = finalStation
                                                    ' Columns 9 to 11 mirror columns 5 to 7 for the
                                                    ' return leg, and column 12 holds their sum.
                                                    Ar_FinalPool(myMonitor, tmpSum, 10) = tmpHopsGood
                                                    Ar_FinalPool(myMonitor, tmpSum, 11) = iSum
                                                    'Profit
                                                    Ar_FinalPool(myMonitor, tmpSum, 12) = Ar_FinalPool(myMonitor, tmpSum, 7) + iSum
                                                Else
                                                    'Remove last leg
                                                    tmpSum -= 1
                                                End If
                                            End SyncLock
                                        Else
                                            'Remove last leg
                                            tmpSum -= 1
                                        End If
                                    End If 'If iReverseCount <> 0 Then
                                End If
                            End If
                        End If
                    End If
' Target when no forward good was chosen; tmpSum has not been raised, so nothing needs undoing.
NextCycle:
                Next w
            End If
            ' Counted for every v in the slice, stale ones included, so the shared progress total
            ' rises by BRT(4) per block.
            Threading.Interlocked.Increment(AzProcessed)
        Next v

        SyncLock FinalPoolLock
            ' Readers take rows 1 to this count; rows past it may hold leftovers of dropped
            ' routes.
            Ar_FinalPool(myMonitor, 0, 0) = tmpSum
        End SyncLock
        ' Set only after the count is stored, signalling that this block's plane is complete.
        FindRouteBlockReady(myMonitor) = True

    End Sub

#End Region

End Module
