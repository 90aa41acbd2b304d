' Finds, for the second block of source markets, the single most profitable two-way trade route
' between each market and every other in-range market. A shared StationProcessed matrix, locked
' per pair, lets parallel blocks share the work so each pair of markets is examined only once. For
' each pair it lists profitable goods in both directions, then picks the best outgoing good and
' the best return good, honouring per-market contraband lists. Routes whose combined profit
' reaches PRoute go into this block's plane of Ar_FinalPool, with the route count stored at row 0.
' FindRouteBlockReady(Block) signals completion.
Partial Module MD_L1_TradeStations

#Disable Warning IDE1006 'Naming Styles
#Enable Warning IDE1006 'Naming Styles


    Sub C6_FindRoute_Block2()
        ' Block selects both the slice of Ar_MarketPool scanned here and the first index of
        ' Ar_FinalPool that this routine writes.
        Dim Block As Integer = 2

        Dim Ar_BUY As Object
        Dim Ar_SELL As Object
        Dim ID As Integer
        Dim Market_X As Integer
        Dim Market_Y As Integer
        Dim Distance As Decimal
        Dim Buy_Unit As Integer
        Dim Sell_Unit As Integer
        Dim Count_Sellgood As Integer
        Dim Count_Buygood As Integer

        Dim BestRoute As Integer = 0
        Dim BestID As Integer
        Dim BestName As String


        ' The current UTC date is shifted by 1286 years and truncated to a whole OA day number, so
        ' IDP is on the same day scale as market field 10 in the age test below.
        Dim NDP As Date = Date.UtcNow
        NDP = NDP.AddYears(1286)
        Dim IDP As Integer = CInt(Fix(NDP.ToOADate()))



        ' Cleared first so readers of the flag never see this block as finished while it is
        ' running.
        FindRouteBlockReady(Block) = False

        ' Covers indices BRT(4)*(Block-1) to BRT(4)*Block-1. For example, BRT(4)=100 gives
        ' 100..199 for block 2.
        For ID = (BRT(4) * (Block - 1)) To (BRT(4) * Block) - 1
            ' Markets whose field 10 is more than PAge days before IDP are skipped. This Continue
            ' also skips the AzProcessed increment at the end of the loop.
            If Not Ar_DBRegMarkets(Ar_MarketPool(ID), 10) >= IDP - PAge Then Continue For
            Market_X = Ar_DBRegMarkets(Ar_MarketPool(ID), 3)

            For StationNr2 = 0 To UBound(Ar_MarketPool)
                ' The unlocked read is only a quick filter. The check is repeated inside the lock
                ' because another block may claim the pair in between. Both (ID,S) and (S,ID) are
                ' marked, so the reverse pair is never examined again by any block.
                If Not StationProcessed(ID, StationNr2) And Not ID = StationNr2 Then
                    SyncLock StationProcessed
                        If StationProcessed(ID, StationNr2) Then Continue For
                        StationProcessed(ID, StationNr2) = True
                        StationProcessed(StationNr2, ID) = True
                    End SyncLock
                Else
                    Continue For
                End If
                If Not Ar_DBRegMarkets(Ar_MarketPool(StationNr2), 10) >= IDP - PAge Then Continue For
                Market_Y = Ar_DBRegMarkets(Ar_MarketPool(StationNr2), 3)


                'Test if Distance between the 2 Markets is in Range
                Distance = GetStarDistance(Market_X, Market_Y)
                ' Pairs farther apart than Station2Station are dropped before any price work is
                ' done.
                If Distance > Station2Station Then Continue For

                ' There are AzGoods+1 rows, filled from row 0, and column 0 stays empty. Columns 1
                ' to 3 hold good ID, name and profit per unit.
                Ar_SELL = New Object(AzGoods, 3) {}
                Ar_BUY = New Object(AzGoods, 3) {}
                Count_Sellgood = 0
                Count_Buygood = 0

                For j = 0 To UBound(Ar_GoodPool)

                    Buy_Unit = CInt(ArData_Buy(Ar_GoodPool(j), Ar_MarketPool(ID))) 'Station1 kauft das Gut Nr. j für diesen Preis
                    Sell_Unit = CInt(ArData_Sell(Ar_GoodPool(j), Ar_MarketPool(StationNr2))) 'Station2 verkauft das Gut Nr. j für diesen Preis

                    ' The outgoing leg needs at least PStock units in stock at ID and a margin of
                    ' at least PUnit. A buy price of 0 excludes the good. For example, buy 120 and
                    ' sell 150 give 30, which is kept when PUnit is 25.
                    If ArData_Stock(Ar_GoodPool(j), Ar_MarketPool(ID)) >= PStock And Sell_Unit - Buy_Unit >= PUnit And Not Buy_Unit = 0 Then

                        Ar_SELL(Count_Sellgood, 1) = Ar_GoodPool(j)
                        Ar_SELL(Count_Sellgood, 2) = Ar_DBGoods(Ar_GoodPool(j), 2)
                        Ar_SELL(Count_Sellgood, 3) = Sell_Unit - Buy_Unit 'Diese Ware erwirtschaftet diesen Profit pro Einheit

                        Count_Sellgood += 1


                    End If
                Next

                'Continue here ONLY IF there exists at least one good which can be sold to the Exchangeplace with a profit 
                If Count_Sellgood = 0 Then Continue For


                For j = 0 To UBound(Ar_GoodPool)

                    Buy_Unit = CInt(ArData_Buy(Ar_GoodPool(j), Ar_MarketPool(StationNr2))) 'Station2 kauft das Gut Nr. j für diesen Preis
                    Sell_Unit = CInt(ArData_Sell(Ar_GoodPool(j), Ar_MarketPool(ID))) 'Station1 verkauft das Gut Nr. j für diesen Preis

                    ' Mirror of the first scan with the markets swapped: stock is checked at
                    ' StationNr2, and the margin is ID's sell price minus StationNr2's buy price.
                    If ArData_Stock(Ar_GoodPool(j), Ar_MarketPool(StationNr2)) >= PStock And Sell_Unit - Buy_Unit >= PUnit And Not Buy_Unit = 0 Then

                        Ar_BUY(Count_Buygood, 1) = Ar_GoodPool(j)
                        Ar_BUY(Count_Buygood, 2) = Ar_DBGoods(Ar_GoodPool(j), 2)
                        Ar_BUY(Count_Buygood, 3) = Sell_Unit - Buy_Unit 'Diese Ware erwirtschaftet diesen
                        '"Profit" pro Einheit

                        Count_Buygood += 1

                    End If
                Next

                'Continue here ONLY IF there exists a good which can be sold from the Exchangeplace with a profit 
                Dim BestValue As Integer = 0
                ' BestValue is declared inside the pair loop, so it restarts at 0 for each pair.
                If Count_Buygood = 0 Then Continue For


                '##################################################
                '##       Set BestRoute GoodID 
                '##################################################

                BestID = 0
                BestName = ""

                Dim NormalList As List(Of Long) = TextToList(CStr(Ar_DBRegMarkets(Ar_MarketPool(StationNr2), 37)))
                Dim FilterContraband As Boolean = False
                ' A first list entry greater than AzGoods is taken to mean the list holds values
                ' from column 5 of Ar_DBGoods rather than good IDs, and the filter below matches
                ' on that column instead.
                If NormalList.Count > 0 Then If NormalList(0) > AzGoods Then FilterContraband = True

                ' Only a strictly greater profit replaces the current pick, so on ties the
                ' earliest good in the list wins. Goods with zero or negative profit can never be
                ' picked, since BestValue starts at 0.
                For s = 0 To Count_Sellgood - 1
                    If Filter_Contraband Then
                        If FilterContraband Then
                            If Ar_SELL(s, 3) > BestValue And Not NormalList.Contains(CLng(Ar_DBGoods(Ar_SELL(s, 1), 5))) Then
                                BestValue = Ar_SELL(s, 3) 'SavingBestRouteValue
                                BestID = Ar_SELL(s, 1) : BestName = Ar_SELL(s, 2) 'SavingBestObject 
                            End If
                        Else
                            If Ar_SELL(s, 3) > BestValue And Not NormalList.Contains(CLng(Ar_SELL(s, 1))) Then
                                BestValue = Ar_SELL(s, 3) 'SavingBestRouteValue
                                BestID = Ar_SELL(s, 1) : BestName = Ar_SELL(s, 2) 'SavingBestObject 
                            End If
                        End If
                    Else
                        If Ar_SELL(s, 3) > BestValue Then
                            BestValue = Ar_SELL(s, 3) 'SavingBestRouteValue
                            BestID = Ar_SELL(s, 1) : BestName = Ar_SELL(s, 2) 'SavingBestObject 
                        End If
                    End If

                Next

                'ResetRedimming if necessary 
                SyncLock FinalPoolLock
                    ' Ensures row BestRoute+1 exists before it is used. For example, with UBound
                    ' 100000 and BestRoute 100000, the pool grows to 300000 rows, keeping block
                    ' indices 0-6 and columns 0-12.
                    If BestRoute + 1 > UBound(Ar_FinalPool, 2) And PauseProcess = False Then
                        PauseProcess = True
                        ReDimEx3(Ar_FinalPool, 6, BestRoute + 200000, 12)
                        PauseProcess = False
                    End If
                End SyncLock
                ' Busy-waits while any block is resizing the shared pool, so no write lands in an
                ' array being replaced.
                Do
                Loop While PauseProcess = True


                ' The row is reserved and the outgoing good is written in columns 5-7 before the
                ' return leg is known. The row is given back below if no qualifying return is
                ' found.
                If BestID <> 0 Then
                    BestRoute += 1
                    SyncLock FinalPoolLock
                        Ar_FinalPool(Block, BestRoute, 5) = BestID
                        Ar_FinalPool(Block, BestRoute, 6) = BestName
                        Ar_FinalPool(Block, BestRoute, 7) = BestValue : BestValue = 0
                    End SyncLock
                    BestID = 0

                    'Checking for the Second Object
                    NormalList = TextToList(CStr(Ar_DBRegMarkets(Ar_MarketPool(ID), 37)))
                    FilterContraband = False
                    ' The contraband list now comes from the source market ID, because the return
                    ' good is delivered there.
                    If NormalList.Count > 0 Then If NormalList(0) > AzGoods Then FilterContraband = True

                    For b = 0 To Count_Buygood - 1


                        If Filter_Contraband Then
                            If FilterContraband Then
                                If Ar_BUY(b, 3) > BestValue And Not NormalList.Contains(CLng(Ar_DBGoods(Ar_BUY(b, 1), 5))) Then
                                    BestValue = Ar_BUY(b, 3) : BestID = Ar_BUY(b, 1) : BestName = Ar_BUY(b, 2)
                                End If
                            Else
                                If Ar_BUY(b, 3) > BestValue And Not NormalList.Contains(CLng(Ar_BUY(b, 1))) Then
                                    BestValue = Ar_BUY(b, 3) : BestID = Ar_BUY(b, 1) : BestName = Ar_BUY(b, 2)
                                End If
                            End If
                        Else
                            If Ar_BUY(b, 3) > BestValue Then BestValue = Ar_BUY(b, 3) : BestID = Ar_BUY(b, 1) : BestName = Ar_BUY(b, 2)
                        End If

                    Next

                    ' Insert Best Route and Vars
                    If BestID <> 0 Then

                        SyncLock FinalPoolLock
                            ' A route is kept only when outgoing plus return profit per unit
                            ' reaches PRoute. For example, 40+25=65 passes a PRoute of 60, and 65
                            ' is stored in column 12.
                            If Ar_FinalPool(Block, BestRoute, 7) + BestValue >= PRoute Then
                                Ar_FinalPool(Block, BestRoute, 1) = Ar_MarketPool(ID)
                                Ar_FinalPool(Block, BestRoute, 2) = Ar_DBRegMarkets(Ar_MarketPool(ID), 2)
                                Ar_FinalPool(Block, BestRoute, 3) = Ar_MarketPool(StationNr2)
                                Ar_FinalPool(Block, BestRoute, 4) = Ar_DBRegMarkets(Ar_MarketPool(StationNr2), 2)
                                Ar_FinalPool(Block, BestRoute, 8) = Distance
                                Ar_FinalPool(Block, BestRoute, 9) = BestID
                                Ar_FinalPool(Block, BestRoute, 10) = BestName
                                Ar_FinalPool(Block, BestRoute, 11) = BestValue
                                Ar_FinalPool(Block, BestRoute, 12) = Ar_FinalPool(Block, BestRoute, 7) + BestValue
                            Else
                                ' Rolling back the count lets the next route overwrite this row,
                                ' including the columns 5-7 already written.
                                BestRoute -= 1
                            End If
                        End SyncLock
                    Else
                        ' No return good passed the filters, so the reserved row is released the
                        ' same way.
                        BestRoute -= 1
                    End If
                End If


            Next
            ' Counts each market that passed the age test, across all blocks, using an atomic
            ' increment because the counter is shared.
            Threading.Interlocked.Increment(AzProcessed)
        Next
        SyncLock FinalPoolLock
            ' Row 0, column 0 of the block's plane holds the number of stored routes. Rows 1 to
            ' BestRoute hold valid data.
            Ar_FinalPool(Block, 0, 0) = BestRoute
        End SyncLock

        ' Set only after the count is stored, so a reader seeing True also sees the final count.
        FindRouteBlockReady(Block) = True

    End Sub




End Module
