' Searches the first block of the market pool for round trips between two markets and writes the
' results into block row 1 of Ar_FinalPool. For each fresh market in the block, it pairs the
' market with every other market in the pool that is also fresh and close enough, and keeps the
' best outbound good and the best return good. StationProcessed is shared across callers, so each
' unordered pair is handled once. Rows are added to Ar_FinalPool under FinalPoolLock, and
' PauseProcess holds writers back while that array is grown. The route count goes to slot (1, 0,
' 0), and only after that is FindRouteBlockReady(1) set.
Partial Module MD_L1_TradeStations

    Sub C6_FindRoute_Block1()

        ' SecondsNow ends up as a whole-day OLE Automation date, not seconds. The current UTC time
        ' is shifted by the fixed year offset, ToOADate turns it into days, and Fix drops the
        ' fraction of a day.
        Dim Seconds = Date.UtcNow
        Seconds = Seconds.AddYears(1286)
        Dim SecondsNow As Integer = CInt(Fix(Seconds.ToOADate))

        Dim Block As Integer = 1
        ' Cleared at the start and set again only on the last line, so the flag stays false while
        ' this block is running.
        FindRouteBlockReady(Block) = False

        ' The block covers pool indices BRT(4)*(Block-1) through BRT(4)*Block-1. For block 1 with
        ' BRT(4)=500, that is indices 0 to 499.
        Dim StartBlock As Integer = BRT(4) * (Block - 1)
        Dim EndBlock As Integer = BRT(4) * (Block) - 1
        Dim RouteCount As Integer = 0

        For i1 As Integer = StartBlock To EndBlock

            ' Column 10 of the market row must be at least SecondsNow - PAge. Otherwise the market
            ' is skipped as an origin, but it still counts toward AzProcessed.
            If Ar_DBRegMarkets(Ar_MarketPool(i1), 10) >= SecondsNow - PAge Then
                Dim DP1Sys As Integer = Ar_DBRegMarkets(Ar_MarketPool(i1), 3)
                For i4 As Integer = 0 To UBound(Ar_MarketPool)

                    If StationProcessed(i1, i4) = False Then
                        If i1 <> i4 Then

                            ' The unlocked check above is only a quick skip. The test is repeated
                            ' inside the lock so that two callers can't both claim the pair. Both
                            ' (i1,i4) and (i4,i1) are marked, so the pair is never evaluated again
                            ' from the other side.
                            SyncLock StationProcessed
                                If StationProcessed(i1, i4) Then Continue For
                                StationProcessed(i1, i4) = True
                                StationProcessed(i4, i1) = True
                            End SyncLock

                            If Ar_DBRegMarkets(Ar_MarketPool(i4), 10) >= SecondsNow - PAge Then
                                Dim DP2Sys As Integer = Ar_DBRegMarkets(Ar_MarketPool(i4), 3)
                                Dim SysDistance As Decimal = GetStarDistance(DP1Sys, DP2Sys)
                                ' The distance between the two markets' column-3 values must not
                                ' exceed Station2Station. If it does, the pair is skipped; it has
                                ' already been marked processed, so it is not retried.
                                If SysDistance <= Station2Station Then
                                    Dim arpro1(AzGoods, 3)
                                    Dim arpro2(AzGoods, 3)
                                    Dim count1 As Integer = 0
                                    Dim count2 As Integer = 0

                                    ' The outbound leg buys at market i1 and sells at market i4. A
                                    ' good is kept when stock at i1 is at least PStock, the margin
                                    ' is at least PUnit and the buy price is non-zero. For
                                    ' example, buying at 100 and selling at 160 gives a margin of
                                    ' 60, which passes when PUnit ≤ 60.
                                    For i2 As Integer = 0 To UBound(Ar_GoodPool)
                                        Dim PriceDP1 As Integer = ArData_Buy(Ar_GoodPool(i2), Ar_MarketPool(i1))
                                        Dim PriceDP2 As Integer = ArData_Sell(Ar_GoodPool(i2), Ar_MarketPool(i4))

                                        If ArData_Stock(Ar_GoodPool(i2), Ar_MarketPool(i1)) >= PStock And (PriceDP2 - PriceDP1) >= PUnit And PriceDP1 <> 0 Then
                                            arpro1(count1, 1) = Ar_GoodPool(i2)
                                            arpro1(count1, 2) = Ar_DBGoods(Ar_GoodPool(i2), 2)
                                            arpro1(count1, 3) = PriceDP2 - PriceDP1
                                            count1 += 1
                                        End If

                                    Next


                                    ' With no profitable outbound good, the loop moves straight to
                                    ' the next i4 and skips the return scan.
                                    If count1 = 0 Then Continue For

                                    ' This mirrors the outbound scan with the markets swapped: buy
                                    ' at i4, sell back at i1, with stock checked at i4.
                                    For i3 As Integer = 0 To UBound(Ar_GoodPool)
                                        Dim PriceDP1 As Integer = ArData_Buy(Ar_GoodPool(i3), Ar_MarketPool(i4))
                                        Dim PriceDP2 As Integer = ArData_Sell(Ar_GoodPool(i3), Ar_MarketPool(i1))
                                        If ArData_Stock(Ar_GoodPool(i3), Ar_MarketPool(i4)) >= PStock And (PriceDP2 - PriceDP1) >= PUnit And PriceDP1 <> 0 Then
                                            arpro2(count2, 1) = Ar_GoodPool(i3)
                                            arpro2(count2, 2) = Ar_DBGoods(Ar_GoodPool(i3), 2)
                                            arpro2(count2, 3) = PriceDP2 - PriceDP1
                                            count2 += 1
                                        End If
                                    Next


                                    Dim Gewinn1 As Integer = 0
                                    If count2 = 0 Then Continue For


                                    Dim GewinnMid As Integer = 0
                                    Dim GewinnMidA As String = ""

                                    ' Column 37 of the destination market is read as a list and
                                    ' used to filter the outbound good.
                                    Dim SysLegalString As String
                                    Dim SysLegalList As List(Of Long)
                                    SysLegalString = Ar_DBRegMarkets(Ar_MarketPool(i4), 37)
                                    SysLegalList = TextToList(SysLegalString)

                                    Dim FullLegal As Boolean = False
                                    If SysLegalList.Count > 0 Then
                                        ' A first entry greater than AzGoods switches the check.
                                        ' The list is then compared with column 5 of each good's
                                        ' row, not with the good's own id.
                                        If SysLegalList(0) > AzGoods Then
                                            FullLegal = True
                                        End If
                                    End If

                                    ' Picks the largest outbound margin. Because Gewinn1 starts at
                                    ' 0 and the test is strict, only positive margins qualify, and
                                    ' on a tie the earlier good is kept. When Filter_Contraband is
                                    ' on, goods matched by the destination list are excluded.
                                    For i9 As Integer = 0 To count1 - 1
                                        If Filter_Contraband = True Then
                                            If FullLegal = True Then
                                                If arpro1(i9, 3) > Gewinn1 And SysLegalList.Contains(Ar_DBGoods(arpro1(i9, 1), 5)) = False Then
                                                    Gewinn1 = arpro1(i9, 3)
                                                    GewinnMid = arpro1(i9, 1)
                                                    GewinnMidA = arpro1(i9, 2)
                                                End If
                                            Else
                                                If arpro1(i9, 3) > Gewinn1 And SysLegalList.Contains(arpro1(i9, 1)) = False Then
                                                    Gewinn1 = arpro1(i9, 3)
                                                    GewinnMid = arpro1(i9, 1)
                                                    GewinnMidA = arpro1(i9, 2)
                                                End If
                                            End If
                                        Else
                                            If arpro1(i9, 3) > Gewinn1 Then
                                                Gewinn1 = arpro1(i9, 3)
                                                GewinnMid = arpro1(i9, 1)
                                                GewinnMidA = arpro1(i9, 2)
                                            End If
                                        End If
                                    Next

                                    SyncLock FinalPoolLock
                                        ' Ar_FinalPool is grown by 200000 route slots once the
                                        ' next index would pass its second-dimension upper bound.
                                        ' PauseProcess is raised for the duration of the resize.
                                        If RouteCount + 1 > UBound(Ar_FinalPool, 2) And PauseProcess = False Then
                                            PauseProcess = True
                                            ReDimEx3(Ar_FinalPool, 6, RouteCount + 200000, 12)
                                            PauseProcess = False
                                        End If
                                    End SyncLock

                                    ' Spins until any resize started elsewhere has finished, so
                                    ' that writes don't target the array while it is being
                                    ' replaced.
                                    Do Until PauseProcess = False
                                    Loop

                                    If GewinnMid <> 0 Then
                                        ' A slot is reserved before the return leg is known. The
                                        ' outbound good, column-2 value and margin go into columns
                                        ' 5 to 7.
                                        RouteCount += 1
                                        SyncLock FinalPoolLock
                                            Ar_FinalPool(Block, RouteCount, 5) = GewinnMid
                                            Ar_FinalPool(Block, RouteCount, 6) = GewinnMidA
                                            Ar_FinalPool(Block, RouteCount, 7) = Gewinn1
                                        End SyncLock

                                        Gewinn1 = 0
                                        GewinnMid = 0
                                        ' The return leg is filtered against column 37 of the
                                        ' origin market i1, because i1 is where the return goods
                                        ' are sold.
                                        SysLegalString = Ar_DBRegMarkets(Ar_MarketPool(i1), 37)
                                        SysLegalList = TextToList(SysLegalString)
                                        FullLegal = SysLegalList.Count > 0 AndAlso SysLegalList(0) > AzGoods

                                        ' Same selection rule as the outbound pass, applied to the
                                        ' return candidates.
                                        For i8 As Integer = 0 To count2 - 1
                                            If Filter_Contraband = True Then
                                                If FullLegal = True Then
                                                    If arpro2(i8, 3) > Gewinn1 And SysLegalList.Contains(Ar_DBGoods(arpro2(i8, 1), 5)) = False Then
                                                        Gewinn1 = arpro2(i8, 3)
                                                        GewinnMid = arpro2(i8, 1)
                                                        GewinnMidA = arpro2(i8, 2)
                                                    End If
                                                Else
                                                    If arpro2(i8, 3) > Gewinn1 And SysLegalList.Contains(arpro2(i8, 1)) = False Then
                                                        Gewinn1 = arpro2(i8, 3)
                                                        GewinnMid = arpro2(i8, 1)
                                                        GewinnMidA = arpro2(i8, 2)
                                                    End If
                                                End If
                                            Else
                                                If arpro2(i8, 3) > Gewinn1 Then
                                                    Gewinn1 = arpro2(i8, 3)
                                                    GewinnMid = arpro2(i8, 1)
                                                    GewinnMidA = arpro2(i8, 2)
                                                End If
                                            End If
                                        Next

                                        If GewinnMid <> 0 Then

                                            SyncLock FinalPoolLock
                                                ' The route is kept only if the outbound plus return
                                                ' margin reaches PRoute. For example, 60 + 45 = 105
                                                ' passes when PRoute is 100. Columns 1 to 4 hold the
                                                ' two markets, 8 the distance, 9 to 11 the return
                                                ' good and 12 the total.
                                                If Ar_FinalPool(Block, RouteCount, 7) + Gewinn1 >= PRoute Then
                                                    Ar_FinalPool(Block, RouteCount, 1) = Ar_MarketPool(i1)
                                                    Ar_FinalPool(Block, RouteCount, 2) = Ar_DBRegMarkets(Ar_MarketPool(i1), 2)
                                                    Ar_FinalPool(Block, RouteCount, 3) = Ar_MarketPool(i4)
                                                    Ar_FinalPool(Block, RouteCount, 4) = Ar_DBRegMarkets(Ar_MarketPool(i4), 2)
                                                    Ar_FinalPool(Block, RouteCount, 8) = SysDistance
                                                    Ar_FinalPool(Block, RouteCount, 9) = GewinnMid
                                                    Ar_FinalPool(Block, RouteCount, 10) = GewinnMidA
                                                    Ar_FinalPool(Block, RouteCount, 11) = Gewinn1
                                                    Ar_FinalPool(Block, RouteCount, 12) = Ar_FinalPool(Block, RouteCount, 7) + Gewinn1
                                                Else
                                                    ' Releasing the reserved slot lets the next route
                                                    ' overwrite columns 5 to 7 left here.
                                                    RouteCount -= 1
                                                End If
                                            End SyncLock
                                        Else
                                            ' With no qualifying return good, the reserved slot is
                                            ' released in the same way.
                                            RouteCount -= 1
                                        End If
                                    End If

                                End If
                            End If
                        End If
                    End If
                Next
            End If
            ' Counts every origin index in the block, fresh or not, so AzProcessed can track
            ' progress across blocks.
            Threading.Interlocked.Increment(AzProcessed)
        Next
        SyncLock FinalPoolLock
            ' Slot (Block, 0, 0) holds the number of routes, and the routes themselves occupy
            ' indices 1 through RouteCount.
            Ar_FinalPool(Block, 0, 0) = RouteCount
        End SyncLock
        ' This is set after the count is stored, so a reader that sees the flag also finds the
        ' count in place.
        FindRouteBlockReady(Block) = True

    End Sub

End Module
