' Five routines each score one slice of the 1-based station range and write the results into
' Ar_StEff, reading the same goods, price and stock tables. Block N covers stations BRT(5)*(N-1)+1
' through BRT(5)*N, except block 6, which runs up to AzDBRegMarkets and so takes whatever the
' fixed slices leave over. For each station, the largest buy margin and the largest sell margin
' over the eligible goods are found and stored, together with the index of the good that gave
' each. Every routine clears its StationEffiencyBlockReady flag on entry, sets it on exit, and
' adds one to the shared AzSEProcessed counter per station, so a caller can follow progress and
' completion.
Imports System.Data.SQLite
Imports Newtonsoft
Partial Module MD_L1_TradeStations
    ''' <summary>
    ''' Scores stations BRT(5)+1 to 2*BRT(5); with BRT(5)=100, i runs 100..199 and ii runs 101..200.
    ''' </summary>
    Public Sub C6_StationEffiency_Block2()
        Dim ABlock = 2
        ' Cleared before any work, so a waiting caller cannot take results from an earlier run as
        ' finished.
        StationEffiencyBlockReady(ABlock) = False
        ' The loop counter is 0-based and is shifted by one on the next line, because the station
        ' arrays are indexed from 1.
        For i = (BRT(5) * (ABlock - 1)) To (((BRT(5) * ABlock) - 1))
            Dim ii As Integer = i + 1
            ' All five columns are zeroed first, so a station that fails the check below ends with
            ' a zero row rather than old values.
            Ar_StEff(ii, 1) = 0 ' MaxDeals
            Ar_StEff(ii, 2) = 0 ' Max Buy
            Ar_StEff(ii, 3) = 0 ' Max Sell
            Ar_StEff(ii, 4) = 0
            Ar_StEff(ii, 5) = 0
            ' A station is scored only when columns 7 and 10 of its market row are both nonzero;
            ' otherwise the zero row stands.
            If Ar_DBRegMarkets(ii, 7) <> 0 And Ar_DBRegMarkets(ii, 10) <> 0 Then
                ' Because the maxima start at zero, only positive margins are recorded; if none is
                ' found, the matching good index stays 0.
                Dim MaxBuy As Decimal = 0
                Dim MaxSell As Decimal = 0
                Dim MaxBuyG As Integer = 0
                Dim MaxSellG As Integer = 0

                For iii = 1 To AzGoods
                    ' Goods with 15 in column 3, and goods flagged 1 in Ar_Exclude, take part in
                    ' neither the buy side nor the sell side.
                    If Not Ar_DBGoods(iii, 3) = 15 Then
                        ' A zero buy price at this station skips the good on the buy side only.
                        If Not Val(ArData_Buy(iii, ii)) = 0 And Not Ar_Exclude(iii) = 1 Then
                            ' Only the buy side requires stock at or above PStock; the sell side
                            ' below has no stock check.
                            If ArData_Stock(iii, ii) >= PStock Then
                                ' Buy margin is the good's column 4 value minus the buy price, for
                                ' example 500 - 420 = 80; the strict > keeps the first good when
                                ' two margins tie.
                                If Ar_DBGoods(iii, 4) - ArData_Buy(iii, ii) > MaxBuy Then
                                    MaxBuy = Ar_DBGoods(iii, 4) - ArData_Buy(iii, ii)
                                    MaxBuyG = iii
                                End If
                            End If
                        End If
                        If Not Val(ArData_Sell(iii, ii)) = 0 And Not Ar_Exclude(iii) = 1 Then
                            ' Sell margin is the sell price minus column 4, for example 560 - 500
                            ' = 60.
                            If ArData_Sell(iii, ii) - Ar_DBGoods(iii, 4) > MaxSell Then
                                MaxSell = ArData_Sell(iii, ii) - Ar_DBGoods(iii, 4)
                                MaxSellG = iii
                            End If
                        End If
                    End If
                Next

                ' With the figures above, column 1 would be 80 + 60 = 140, and columns 4 and 5
                ' hold the buy and sell good indexes, which may differ.
                Ar_StEff(ii, 1) = MaxBuy + MaxSell
                Ar_StEff(ii, 2) = MaxBuy
                Ar_StEff(ii, 3) = MaxSell
                Ar_StEff(ii, 4) = MaxBuyG
                Ar_StEff(ii, 5) = MaxSellG
            End If

            ' Counted for every station in the slice, scored or not; the increment is atomic, so
            ' the shared total stays exact if blocks run at the same time.
            Threading.Interlocked.Increment(AzSEProcessed)
        Next
        ' Set only after the whole slice is written, so code reading these Ar_StEff rows should
        ' wait for this flag.
        StationEffiencyBlockReady(ABlock) = True
    End Sub
    ''' <summary>
    ''' Same scoring over stations 2*BRT(5)+1 to 3*BRT(5); with BRT(5)=100, ii runs 201..300.
    ''' </summary>
    Public Sub C6_StationEffiency_Block3()
        Dim ABlock = 3
        StationEffiencyBlockReady(ABlock) = False
        ' The slices of blocks 2 to 6 do not overlap, so these routines never write the same
        ' Ar_StEff row.
        For i = (BRT(5) * (ABlock - 1)) To (((BRT(5) * ABlock) - 1))
            Dim ii As Integer = i + 1
            Ar_StEff(ii, 1) = 0 ' MaxDeals
            Ar_StEff(ii, 2) = 0 ' Max Buy
            Ar_StEff(ii, 3) = 0 ' Max Sell
            Ar_StEff(ii, 4) = 0
            Ar_StEff(ii, 5) = 0
            If Ar_DBRegMarkets(ii, 7) <> 0 And Ar_DBRegMarkets(ii, 10) <> 0 Then
                Dim MaxBuy As Decimal = 0
                Dim MaxSell As Decimal = 0
                Dim MaxBuyG As Integer = 0
                Dim MaxSellG As Integer = 0

                For iii = 1 To AzGoods
                    If Not Ar_DBGoods(iii, 3) = 15 Then
                        If Not Val(ArData_Buy(iii, ii)) = 0 And Not Ar_Exclude(iii) = 1 Then
                            ' Stock is read at the same good and station position as the price, so
                            ' the stock table and the price tables share that layout.
                            If ArData_Stock(iii, ii) >= PStock Then
                                If Ar_DBGoods(iii, 4) - ArData_Buy(iii, ii) > MaxBuy Then
                                    MaxBuy = Ar_DBGoods(iii, 4) - ArData_Buy(iii, ii)
                                    MaxBuyG = iii
                                End If
                            End If
                        End If
                        If Not Val(ArData_Sell(iii, ii)) = 0 And Not Ar_Exclude(iii) = 1 Then
                            If ArData_Sell(iii, ii) - Ar_DBGoods(iii, 4) > MaxSell Then
                                MaxSell = ArData_Sell(iii, ii) - Ar_DBGoods(iii, 4)
                                MaxSellG = iii
                            End If
                        End If
                    End If
                Next

                Ar_StEff(ii, 1) = MaxBuy + MaxSell
                Ar_StEff(ii, 2) = MaxBuy
                Ar_StEff(ii, 3) = MaxSell
                Ar_StEff(ii, 4) = MaxBuyG
                Ar_StEff(ii, 5) = MaxSellG
            End If

            Threading.Interlocked.Increment(AzSEProcessed)
        Next
        StationEffiencyBlockReady(ABlock) = True
    End Sub
    ''' <summary>
    ''' Same scoring over stations 3*BRT(5)+1 to 4*BRT(5).
    ''' </summary>
    Public Sub C6_StationEffiency_Block4()
        Dim ABlock = 4
        StationEffiencyBlockReady(ABlock) = False
        For i = (BRT(5) * (ABlock - 1)) To (((BRT(5) * ABlock) - 1))
            Dim ii As Integer = i + 1
            Ar_StEff(ii, 1) = 0 ' MaxDeals
            Ar_StEff(ii, 2) = 0 ' Max Buy
            Ar_StEff(ii, 3) = 0 ' Max Sell
            Ar_StEff(ii, 4) = 0
            Ar_StEff(ii, 5) = 0
            If Ar_DBRegMarkets(ii, 7) <> 0 And Ar_DBRegMarkets(ii, 10) <> 0 Then
                Dim MaxBuy As Decimal = 0
                Dim MaxSell As Decimal = 0
                Dim MaxBuyG As Integer = 0
                Dim MaxSellG As Integer = 0

                For iii = 1 To AzGoods
                    If Not Ar_DBGoods(iii, 3) = 15 Then
                        If Not Val(ArData_Buy(iii, ii)) = 0 And Not Ar_Exclude(iii) = 1 Then
                            If ArData_Stock(iii, ii) >= PStock Then
                                If Ar_DBGoods(iii, 4) - ArData_Buy(iii, ii) > MaxBuy Then
                                    MaxBuy = Ar_DBGoods(iii, 4) - ArData_Buy(iii, ii)
                                    MaxBuyG = iii
                                End If
                            End If
                        End If
                        ' The sell check does not depend on the buy branch, so one good can give
                        ' both the best buy and the best sell margin.
                        If Not Val(ArData_Sell(iii, ii)) = 0 And Not Ar_Exclude(iii) = 1 Then
                            If ArData_Sell(iii, ii) - Ar_DBGoods(iii, 4) > MaxSell Then
                                MaxSell = ArData_Sell(iii, ii) - Ar_DBGoods(iii, 4)
                                MaxSellG = iii
                            End If
                        End If
                    End If
                Next

                Ar_StEff(ii, 1) = MaxBuy + MaxSell
                Ar_StEff(ii, 2) = MaxBuy
                Ar_StEff(ii, 3) = MaxSell
                Ar_StEff(ii, 4) = MaxBuyG
                Ar_StEff(ii, 5) = MaxSellG
            End If

            Threading.Interlocked.Increment(AzSEProcessed)
        Next
        StationEffiencyBlockReady(ABlock) = True
    End Sub
    ''' <summary>
    ''' Same scoring over stations 4*BRT(5)+1 to 5*BRT(5), the last fixed-size slice.
    ''' </summary>
    Public Sub C6_StationEffiency_Block5()
        Dim ABlock = 5
        StationEffiencyBlockReady(ABlock) = False
        For i = (BRT(5) * (ABlock - 1)) To (((BRT(5) * ABlock) - 1))
            Dim ii As Integer = i + 1
            Ar_StEff(ii, 1) = 0 ' MaxDeals
            Ar_StEff(ii, 2) = 0 ' Max Buy
            Ar_StEff(ii, 3) = 0 ' Max Sell
            Ar_StEff(ii, 4) = 0
            Ar_StEff(ii, 5) = 0
            If Ar_DBRegMarkets(ii, 7) <> 0 And Ar_DBRegMarkets(ii, 10) <> 0 Then
                Dim MaxBuy As Decimal = 0
                Dim MaxSell As Decimal = 0
                Dim MaxBuyG As Integer = 0
                Dim MaxSellG As Integer = 0

                For iii = 1 To AzGoods
                    If Not Ar_DBGoods(iii, 3) = 15 Then
                        If Not Val(ArData_Buy(iii, ii)) = 0 And Not Ar_Exclude(iii) = 1 Then
                            If ArData_Stock(iii, ii) >= PStock Then
                                If Ar_DBGoods(iii, 4) - ArData_Buy(iii, ii) > MaxBuy Then
                                    MaxBuy = Ar_DBGoods(iii, 4) - ArData_Buy(iii, ii)
                                    MaxBuyG = iii
                                End If
                            End If
                        End If
                        If Not Val(ArData_Sell(iii, ii)) = 0 And Not Ar_Exclude(iii) = 1 Then
                            If ArData_Sell(iii, ii) - Ar_DBGoods(iii, 4) > MaxSell Then
                                MaxSell = ArData_Sell(iii, ii) - Ar_DBGoods(iii, 4)
                                MaxSellG = iii
                            End If
                        End If
                    End If
                Next

                ' Column 1 is the sum of the two best margins, which may come from different
                ' goods.
                Ar_StEff(ii, 1) = MaxBuy + MaxSell
                Ar_StEff(ii, 2) = MaxBuy
                Ar_StEff(ii, 3) = MaxSell
                Ar_StEff(ii, 4) = MaxBuyG
                Ar_StEff(ii, 5) = MaxSellG
            End If

            Threading.Interlocked.Increment(AzSEProcessed)
        Next
        StationEffiencyBlockReady(ABlock) = True
    End Sub
    ''' <summary>
    ''' Same scoring over stations from 5*BRT(5)+1 up to AzDBRegMarkets, however many that is.
    ''' </summary>
    Public Sub C6_StationEffiency_Block6()
        Dim ABlock = 6
        StationEffiencyBlockReady(ABlock) = False
        ' The upper bound is the market count, not a multiple of BRT(5); with BRT(5)=100 and
        ' AzDBRegMarkets=537, ii runs 501..537, and with 500 or fewer markets the loop runs zero
        ' times.
        For i = (BRT(5) * (ABlock - 1)) To (AzDBRegMarkets - 1)
            Dim ii As Integer = i + 1
            Ar_StEff(ii, 1) = 0 ' MaxDeals
            Ar_StEff(ii, 2) = 0 ' Max Buy
            Ar_StEff(ii, 3) = 0 ' Max Sell
            Ar_StEff(ii, 4) = 0
            Ar_StEff(ii, 5) = 0
            If Ar_DBRegMarkets(ii, 7) <> 0 And Ar_DBRegMarkets(ii, 10) <> 0 Then
                Dim MaxBuy As Decimal = 0
                Dim MaxSell As Decimal = 0
                Dim MaxBuyG As Integer = 0
                Dim MaxSellG As Integer = 0

                For iii = 1 To AzGoods
                    If Not Ar_DBGoods(iii, 3) = 15 Then
                        If Not Val(ArData_Buy(iii, ii)) = 0 And Not Ar_Exclude(iii) = 1 Then
                            If ArData_Stock(iii, ii) >= PStock Then
                                If Ar_DBGoods(iii, 4) - ArData_Buy(iii, ii) > MaxBuy Then
                                    MaxBuy = Ar_DBGoods(iii, 4) - ArData_Buy(iii, ii)
                                    MaxBuyG = iii
                                End If
                            End If
                        End If
                        If Not Val(ArData_Sell(iii, ii)) = 0 And Not Ar_Exclude(iii) = 1 Then
                            If ArData_Sell(iii, ii) - Ar_DBGoods(iii, 4) > MaxSell Then
                                MaxSell = ArData_Sell(iii, ii) - Ar_DBGoods(iii, 4)
                                MaxSellG = iii
                            End If
                        End If
                    End If
                Next

                Ar_StEff(ii, 1) = MaxBuy + MaxSell
                Ar_StEff(ii, 2) = MaxBuy
                Ar_StEff(ii, 3) = MaxSell
                Ar_StEff(ii, 4) = MaxBuyG
                Ar_StEff(ii, 5) = MaxSellG
            End If

            Threading.Interlocked.Increment(AzSEProcessed)
        Next
        ' Set even when the range was empty, so a caller waiting on all the block flags is not
        ' held up.
        StationEffiencyBlockReady(ABlock) = True
    End Sub
End Module
