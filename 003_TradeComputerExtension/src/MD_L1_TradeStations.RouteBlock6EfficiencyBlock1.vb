' Finds two-way trade routes for one slice of the market pool and rates each market by its best
' single buy and sell margins. C6_FindRoute_Block6 pairs recently updated markets that lie within
' range, keeps the best outbound and return good for each pair, and appends routes that qualify
' under first index 6 of Ar_FinalPool. StationProcessed and FinalPoolLock are the state it shares
' with any concurrent callers. L1_Calc_Station_Effiency allocates Ar_StEff and calls
' L1_PP_StationEffiency, which splits the markets into ranges, starts a worker for each range and
' pumps UI events until each worker raises its ready flag.
Option Explicit On
Imports System.Data.SQLite
Imports Newtonsoft

Partial Module MD_L1_TradeStations


    Sub C6_FindRoute_Block6()

        Dim Bl As Integer = 6

        Dim ArA As Object
        Dim ArB As Object
        Dim X As Integer

        Dim Ref As Long
        Dim Buy As Integer
        Dim Sell As Integer
        Dim ProfitSell As Decimal
        Dim Station2X As Decimal

        Dim WHM_Buy As Integer
        Dim WHM_Sell As Integer
        Dim WHm_earn As Integer
        Dim RT As Date = DateTime.UtcNow
        ' The time is moved forward 1286 years before it becomes an integer OLE Automation day
        ' number, because the freshness checks compare this number, minus PAge, against column 10
        ' of Ar_DBRegMarkets.
        RT = RT.AddYears(1286)

        Dim LastUpdateInt As Integer = CInt(Fix(RT.ToOADate))
        FindRouteBlockReady(Bl) = False
        ' Starts at BRT(4) times 5 and runs to UBound, so this block covers every pool entry from
        ' its start to the end of the pool.
        For A = BRT(4) * (Bl - 1) To UBound(Ar_MarketPool)
            If Ar_DBRegMarkets(Ar_MarketPool(A), 10) >= (LastUpdateInt - PAge) Then
                Buy = Ar_DBRegMarkets(Ar_MarketPool(A), 3)
                For B = 0 To UBound(Ar_MarketPool)
                    ' The unlocked test is only a cheap early skip. The test runs again inside the
                    ' lock because another thread may claim the pair between the two checks. Both
                    ' (A,B) and (B,A) are marked because a single pass handles both directions.
                    If StationProcessed(A, B) Or A = B Then Continue For
                    SyncLock StationProcessed
                        If StationProcessed(A, B) Then Continue For
                        StationProcessed(A, B) = True
                        StationProcessed(B, A) = True
                    End SyncLock
                    If Ar_DBRegMarkets(Ar_MarketPool(B), 10) < (LastUpdateInt - PAge) Then Continue For
                    Sell = Ar_DBRegMarkets(Ar_MarketPool(B), 3)
                    ' Sell holds B's column 3 at this point, so the distance is measured between
                    ' column 3 of the two markets.
                    Station2X = GetStarDistance(Ar_DBRegMarkets(Ar_MarketPool(A), 3), Sell)
                    If Station2X > Station2Station Then Continue For

                    ' There is one row per good, from 0 to AzGoods. Columns 1 to 3 hold the good
                    ' ID, the good's column 2 value and the margin; column 0 is unused.
                    ArA = New Object(AzGoods, 3) {}
                    ArB = New Object(AzGoods, 3) {}

                    WHM_Buy = 0
                    WHM_Sell = 0

                    For G = 0 To UBound(Ar_GoodPool)

                        Buy = ArData_Buy(Ar_GoodPool(G), Ar_MarketPool(A))
                        Sell = ArData_Sell(Ar_GoodPool(G), Ar_MarketPool(B))
                        ' Outbound leg, buying at A and selling at B. For example, a buy price of
                        ' 300 at A and a sell price of 420 at B give a margin of 120, which is
                        ' kept only if PUnit is 120 or less and A's stock is at least PStock.
                        If ArData_Stock(Ar_GoodPool(G), Ar_MarketPool(A)) >= PStock And Sell - Buy >= PUnit And Buy <> 0 Then
                            ArA(WHM_Buy, 1) = Ar_GoodPool(G)
                            ArA(WHM_Buy, 2) = Ar_DBGoods(Ar_GoodPool(G), 2)
                            ArA(WHM_Buy, 3) = Sell - Buy
                            WHM_Buy += 1
                        End If

                    Next

                    If WHM_Buy = 0 Then Continue For

                    ' Return leg: the same test with the markets swapped, buying at B and selling
                    ' at A.
                    For G = 0 To UBound(Ar_GoodPool)
                        Buy = ArData_Buy(Ar_GoodPool(G), Ar_MarketPool(B))
                        Sell = ArData_Sell(Ar_GoodPool(G), Ar_MarketPool(A))

                        If ArData_Stock(Ar_GoodPool(G), Ar_MarketPool(B)) >= PStock And Sell - Buy >= PUnit And Buy <> 0 Then
                            ArB(WHM_Sell, 1) = Ar_GoodPool(G)
                            ArB(WHM_Sell, 2) = Ar_DBGoods(Ar_GoodPool(G), 2)
                            ArB(WHM_Sell, 3) = Sell - Buy
                            WHM_Sell += 1
                        End If
                    Next

                    Dim X5 As Integer = 0
                    If WHM_Sell = 0 Then Continue For

                    'start making route

                    Dim X5C As Integer = 0
                    Dim X5CN As String = ""
                    Dim FilterContraband As List(Of Long) = TextToList(Ar_DBRegMarkets(Ar_MarketPool(B), 37))
                    Dim CBp As Boolean = False
                    ' If the first entry of the contraband list is greater than AzGoods, the list
                    ' is matched against each good's column 5 value instead of its good ID.
                    If FilterContraband.Count > 0 AndAlso FilterContraband(0) > AzGoods Then
                        CBp = True
                    End If
                    ' X5 starts at 0 and the test is strict, so only positive margins win and the
                    ' first of several equal margins is kept. A good ID of 0 in X5C means no good
                    ' was found.
                    For C = 0 To WHM_Buy - 1

                        If Filter_Contraband Then
                            If CBp Then
                                If ArA(C, 3) > X5 And Not FilterContraband.Contains(Ar_DBGoods(ArA(C, 1), 5)) Then
                                    X5 = ArA(C, 3)
                                    X5C = ArA(C, 1)
                                    X5CN = ArA(C, 2)
                                End If
                            ElseIf ArA(C, 3) > X5 And Not FilterContraband.Contains(ArA(C, 1)) Then
                                X5 = ArA(C, 3)
                                X5C = ArA(C, 1)
                                X5CN = ArA(C, 2)
                            End If
                        ElseIf ArA(C, 3) > X5 Then
                            X5 = ArA(C, 3)
                            X5C = ArA(C, 1)
                            X5CN = ArA(C, 2)
                        End If

                    Next

                    SyncLock FinalPoolLock
                        ' While PauseProcess is raised, the pool is passed to ReDimEx3 with a
                        ' second bound of X + 200000 before row X + 1 is written.
                        If X + 1 > UBound(Ar_FinalPool, 2) And PauseProcess = False Then
                            PauseProcess = True
                            ReDimEx3(Ar_FinalPool, 6, X + 200000, 12)
                            PauseProcess = False
                        End If
                    End SyncLock


Rede04:
                    ' Spins until no pool resize is in progress, so no row is written during the
                    ' growth step.
                    If PauseProcess Then GoTo Rede04
                    If X5C <> 0 Then
                        ' Row X is claimed and the outbound leg is written before the return leg
                        ' is known. If no route results, the row is released by decrementing X.
                        X += 1
                        SyncLock FinalPoolLock
                            Ar_FinalPool(Bl, X, 5) = X5C
                            Ar_FinalPool(Bl, X, 6) = X5CN
                            Ar_FinalPool(Bl, X, 7) = X5
                        End SyncLock
                        X5 = 0
                        X5C = 0
                        ' The return leg is filtered with A's contraband list, because its goods
                        ' are sold at A.
                        FilterContraband = TextToList(Ar_DBRegMarkets(Ar_MarketPool(A), 37))
                        CBp = FilterContraband.Count > 0 AndAlso FilterContraband(0) > AzGoods
                        For C = 0 To WHM_Sell - 1
                            If Filter_Contraband Then
                                If CBp Then
                                    If ArB(C, 3) > X5 And Not FilterContraband.Contains(Ar_DBGoods(ArB(C, 1), 5)) Then
                                        X5 = ArB(C, 3)
                                        X5C = ArB(C, 1)
                                        X5CN = ArB(C, 2)
                                    End If
                                ElseIf ArB(C, 3) > X5 And Not FilterContraband.Contains(ArB(C, 1)) Then
                                    X5 = ArB(C, 3)
                                    X5C = ArB(C, 1)
                                    X5CN = ArB(C, 2)
                                End If
                            ElseIf ArB(C, 3) > X5 Then
                                X5 = ArB(C, 3)
                                X5C = ArB(C, 1)
                                X5CN = ArB(C, 2)
                            End If

                        Next

                        If X5C <> 0 Then
                            SyncLock FinalPoolLock
                                ' Both margins must add up to at least PRoute. For example, 120
                                ' outbound plus 80 back gives 200, which is dropped when PRoute is
                                ' 250.
                                If Ar_FinalPool(Bl, X, 7) + X5 >= PRoute Then
                                    Ar_FinalPool(Bl, X, 1) = Ar_MarketPool(A)
                                    Ar_FinalPool(Bl, X, 2) = Ar_DBRegMarkets(Ar_MarketPool(A), 2)
                                    Ar_FinalPool(Bl, X, 3) = Ar_MarketPool(B)
                                    Ar_FinalPool(Bl, X, 4) = Ar_DBRegMarkets(Ar_MarketPool(B), 2)
                                    Ar_FinalPool(Bl, X, 8) = Station2X
                                    Ar_FinalPool(Bl, X, 9) = X5C
                                    Ar_FinalPool(Bl, X, 10) = X5CN
                                    Ar_FinalPool(Bl, X, 11) = X5
                                    Ar_FinalPool(Bl, X, 12) = Ar_FinalPool(Bl, X, 7) + X5
                                Else
                                    ' Decrementing X lets the next route overwrite this row,
                                    ' including its columns 5 to 7, which are already written.
                                    X -= 1
                                End If
                            End SyncLock
                        Else
                            X -= 1
                        End If
                    End If

                Next
            End If

            ' Counts every A, including stale markets and pairs that were skipped, so the progress
            ' total equals the number of pool entries this block scans.
            Threading.Interlocked.Increment(AzProcessed)
        Next

        SyncLock FinalPoolLock
            ' The number of route rows is kept at index 0 of the block's row, because rows start
            ' at 1.
            Ar_FinalPool(Bl, 0, 0) = X
        End SyncLock

        FindRouteBlockReady(Bl) = True
    End Sub


#Region "StationEffiency"

    Sub L1_Calc_Station_Effiency()
        EffReady = False
        ' Rows run from 0 to AzDBRegMarkets so that 1-based market numbers index directly, with
        ' columns 1 to 5 as filled by the block workers.
        Ar_StEff = New Object(AzDBRegMarkets, 5) {}
        L1_PP_StationEffiency()
        EffReady = True
    End Sub

    Sub L1_PP_StationEffiency()

        ReDim StationEffiencyBlockReady(6)
        AzSEProcessed = 0

        If IsNothing(Ar_DBRegMarkets) Then Exit Sub
        If AzDBRegMarkets <= 0 Then Exit Sub

        ' With fewer than six markets, block 1 alone covers them all, since BRT(5) becomes the
        ' full count.
        If AzDBRegMarkets < 6 Then

            BRT(5) = AzDBRegMarkets
            Call New Action(AddressOf C6_StationEffiency_Block1).BeginInvoke(Nothing, Nothing)
            Do While StationEffiencyBlockReady(1) = False
                ' The progress bar shows the processed count as a percentage, for example 10 of 20
                ' markets gives 50. DoEvents keeps the UI responsive during the busy wait.
                Panel_Route_Planner.PB_Stations.Value = AzSEProcessed / AzDBRegMarkets * 100
                Application.DoEvents()
            Loop

            StationEffiencyBlockReady(1) = False

            Exit Sub
        End If

        ' The range size is the market count divided by 6 with the fraction dropped. For example,
        ' 20 markets give 3 per block.
        BRT(5) = CInt(Fix(AzDBRegMarkets / 6))

        Call New Action(AddressOf C6_StationEffiency_Block1).BeginInvoke(Nothing, Nothing)
        Call New Action(AddressOf C6_StationEffiency_Block2).BeginInvoke(Nothing, Nothing)
        Call New Action(AddressOf C6_StationEffiency_Block3).BeginInvoke(Nothing, Nothing)
        Call New Action(AddressOf C6_StationEffiency_Block4).BeginInvoke(Nothing, Nothing)
        Call New Action(AddressOf C6_StationEffiency_Block5).BeginInvoke(Nothing, Nothing)
        Call New Action(AddressOf C6_StationEffiency_Block6).BeginInvoke(Nothing, Nothing)

        ' Waits for each block in turn and then clears its flag, so the flags start out false on
        ' the next run.
        For A = 1 To 6
Red02:
            If StationEffiencyBlockReady(A) = False Then
                Panel_Route_Planner.PB_Stations.Value = AzSEProcessed / AzDBRegMarkets * 100
                Application.DoEvents()
                GoTo Red02
            End If
            StationEffiencyBlockReady(A) = False
        Next


    End Sub


    Sub C6_StationEffiency_Block1()
        Dim Bl As Integer = 1
        StationEffiencyBlockReady(Bl) = False
        Dim T2 As Integer = BRT(5) * (Bl - 1)

        Dim Bd As Decimal
        Dim Bd2 As Decimal

        Dim EARN As Decimal
        Dim Buy_Count As Integer
        Dim Buy_CountID As Integer
        Dim Sell_Count As Integer
        Dim Sell_CountID As Integer

        ' Block 1 covers A from 0 to BRT(5) minus 1. The market index is A + 1, because markets
        ' are numbered from 1; a BRT(5) of 3 rates markets 1 to 3.
        For A = T2 To BRT(5) * Bl - 1
            Buy_Count = A + 1
            ' The row is zeroed first, so a market that fails the test below keeps all-zero
            ' ratings.
            Ar_StEff(Buy_Count, 1) = 0
            Ar_StEff(Buy_Count, 2) = 0
            Ar_StEff(Buy_Count, 3) = 0
            Ar_StEff(Buy_Count, 4) = 0
            Ar_StEff(Buy_Count, 5) = 0

            ' Only markets whose columns 7 and 10 are both nonzero are rated.
            If Ar_DBRegMarkets(Buy_Count, 7) <> 0 And Ar_DBRegMarkets(Buy_Count, 10) <> 0 Then

                Bd = 0
                Bd2 = 0
                Buy_CountID = 0
                Sell_CountID = 0
                For B = 1 To AzGoods
                    ' Goods whose column 3 equals 15 are left out of both the buy and the sell
                    ' search.
                    If Ar_DBGoods(B, 3) = 15 Then Continue For

                    If Val(ArData_Buy(B, Buy_Count)) <> 0 And Ar_Exclude(B) <> 1 Then
                        If ArData_Stock(B, Buy_Count) >= PStock Then
                            ' Buy rating: the largest amount by which the good's column 4 value
                            ' exceeds its buy price here, counted only with enough stock.
                            If Ar_DBGoods(B, 4) - ArData_Buy(B, Buy_Count) > Bd Then
                                Bd = Ar_DBGoods(B, 4) - ArData_Buy(B, Buy_Count)
                                Buy_CountID = B
                            End If
                        End If
                    End If

                    If Val(ArData_Sell(B, Buy_Count)) <> 0 And Ar_Exclude(B) <> 1 Then
                        ' Sell rating: the largest amount by which the sell price here exceeds the
                        ' good's column 4 value. Stock is not checked on this side.
                        If ArData_Sell(B, Buy_Count) - Ar_DBGoods(B, 4) > Bd2 Then
                            Bd2 = ArData_Sell(B, Buy_Count) - Ar_DBGoods(B, 4)
                            Sell_CountID = B
                        End If
                    End If
                Next
                ' For example, a buy gap of 80 and a sell gap of 50 give an EARN of 130. When no
                ' good qualifies, the gaps stay 0 and the good IDs stay 0.
                EARN = Bd + Bd2
                Ar_StEff(Buy_Count, 1) = EARN
                Ar_StEff(Buy_Count, 2) = Bd
                Ar_StEff(Buy_Count, 3) = Bd2
                Ar_StEff(Buy_Count, 4) = Buy_CountID
                Ar_StEff(Buy_Count, 5) = Sell_CountID
            End If

            Threading.Interlocked.Increment(AzSEProcessed)
        Next


        StationEffiencyBlockReady(Bl) = True
    End Sub

#End Region


End Module
