' Finds the registered markets within the player's trade range of the current star (the station
' bubble), then records each bubble station's deepest discount and best profit margin, and starts
' the route search. Each stage splits its input into slices and runs them on up to four delegates
' started with BeginInvoke. The caller polls per-block ready flags and keeps the UI message loop
' running with DoEvents while it waits. The stages share BRT for slice lengths and global arrays
' for results. The bubble has to be computed first, because the discount, profit and route stages
' all read Ar_StationBubble and do nothing while it is Nothing.
Partial Module MD_L1_TradeStations
    ''' <summary>
    ''' Completion flags, indexed by block number 1 to 4: a block sets its own flag True when it
    ''' ends, and the waiting caller sets it back to False once it has seen it.
    ''' </summary>
    Dim StationBubbleBlockReady() As Boolean
    Dim StationDiscountsBlockReady() As Boolean
    Dim StationProfitsBlockReady() As Boolean
    Dim FindRouteBlockReady() As Boolean
    Dim Ar_MarketPool() As Integer
    Dim Ar_GoodPool() As Integer
    Dim Ar_FinalPool As Object
    Dim PauseProcess As Boolean
    ' The route blocks hold this to test and grow Ar_FinalPool, so only one of them resizes it,
    ' and to write or read their rows, so no row goes into the old array while ReDimEx3 copies it.
    ReadOnly FinalPoolLock As New Object
    Dim StationProcessed(,) As Boolean
    Dim StationEffiencyBlockReady() As Boolean
    Dim AzSEProcessed As Integer
    ''' <summary>
    ''' Slice length per stage: index 1 for the bubble, 2 for discounts, 3 for profits. The caller
    ''' writes it before starting the blocks, and each block reads it to find its range.
    ''' </summary>
    Dim BRT(6) As Integer 'Add more, if Block range is reached
    '<------------------------------------------------------------>
    Public Sub L1_Calc_TradeStation_Bubble()
        ' Without a current star nothing is recomputed, so the previous bubble stays, yet the
        ' ready flag below is still set True.
        If Current.StarID <> Nothing Then
            StationBubbleReady = False

            L0_Calc_Distance_between_Stars(Current.StarID)
            ' One slot per market ID up to the market count. Blocks write an in-range market's ID
            ' into the slot with that ID, and unwritten slots keep their default.
            ReDim Ar_StationBubble(AzDBRegMarkets)
            ' Reset here, then summed by the blocks to the number of in-range markets, which sets
            ' the bubble's final length.
            AzProcessed = Nothing

            Call L1_PP_TradeStationBubble()

            ' Sorting, then reversing, moves the written IDs to the front. With 5 markets and IDs
            ' 2 and 5 in range: 0,0,2,0,0,5 sorts to 0,0,0,0,2,5, reverses to 5,2,0,0,0,0, is cut
            ' to 5,2 and is sorted again to 2,5.
            Array.Sort(Ar_StationBubble)
            Array.Reverse(Ar_StationBubble)
            ' With no market in range, AzProcessed is 0 and the bubble becomes an empty array, not
            ' Nothing, so the later stages still run, over empty ranges.
            ReDim Preserve Ar_StationBubble(AzProcessed - 1)
            Array.Sort(Ar_StationBubble)
            AzProcessed = Nothing
        End If
        ' Set outside the If, so waiters are released even when no star is selected.
        StationBubbleReady = True
    End Sub

    Public Sub L1_PP_TradeStationBubble()
        ' The fresh array starts with every flag False before any block is started.
        ReDim StationBubbleBlockReady(4)
        If AzDBRegMarkets > 0 Then
            ' Fewer than four markets go to block 1 alone, and BRT(1) equal to the count makes it
            ' cover rows 1 to the count.
            If AzDBRegMarkets < 4 Then
                BRT(1) = AzDBRegMarkets

                Call New Action(AddressOf C4_TradeStationBubble_Block1).BeginInvoke(Nothing, Nothing)
                While StationBubbleBlockReady(1) = False
                    Application.DoEvents()
                End While
                StationBubbleBlockReady(1) = False

            Else

                ' Integer division gives blocks 1 to 3 equal slices, and block 4 takes the
                ' remainder. With 10 markets BRT(1) is 2, so the rows are 1–2, 3–4, 5–6 and 7–10.
                BRT(1) = CInt(AzDBRegMarkets \ 4)
                Call New Action(AddressOf C4_TradeStationBubble_Block1).BeginInvoke(Nothing, Nothing)
                Call New Action(AddressOf C4_TradeStationBubble_Block2).BeginInvoke(Nothing, Nothing)
                Call New Action(AddressOf C4_TradeStationBubble_Block3).BeginInvoke(Nothing, Nothing)
                Call New Action(AddressOf C4_TradeStationBubble_Block4).BeginInvoke(Nothing, Nothing)

                Dim t As Integer
                For t = 1 To 4
                    ' Waits for the blocks in order 1 to 4, and the whole method returns only
                    ' after all four have finished.
                    Do Until StationBubbleBlockReady(t) = True
                        Application.DoEvents()
                    Loop
                    StationBubbleBlockReady(t) = False
                Next
            End If
        End If

    End Sub

    Sub C4_TradeStationBubble_Block1()
        Dim BR As Integer = 1
        Dim Count As Integer = Nothing
        StationBubbleBlockReady(BR) = False
        ' Rows are counted from 1, so block BR starts at BRT(1)*(BR-1)+1 and ends at BRT(1)*BR.
        Dim StartID As Integer = BRT(1) * (BR - 1) + 1
        Dim StopID As Integer

        For COM = StartID To (BRT(1) * BR)
            ' Rows marked "#EMPTY" are skipped. Column 3 picks the row's star in the distance
            ' table that L0_Calc_Distance_between_Stars filled for the current star, and column 1
            ' is the market ID stored in the bubble.
            If Ar_DBRegMarkets(COM, 2) <> "#EMPTY" Then
                If Ar_StarDistance(Ar_DBRegMarkets(COM, 3)) <= Player.Trade_Range Then
                    StopID = Ar_DBRegMarkets(COM, 1)
                    Ar_StationBubble(StopID) = StopID
                    ' Counted locally, so the shared total is touched once per block instead of
                    ' once per market.
                    Count += 1
                End If
            End If
        Next

        ' The four blocks add at the same time, and Interlocked.Add keeps any of those additions
        ' from being lost.
        Threading.Interlocked.Add(AzProcessed, Count)
        StationBubbleBlockReady(BR) = True
    End Sub

    Sub C4_TradeStationBubble_Block2()
        Dim BR As Integer = 2
        Dim Count As Integer = Nothing
        StationBubbleBlockReady(BR) = False
        Dim StartID As Integer = BRT(1) * (BR - 1) + 1
        Dim StopID As Integer

        ' Block 2 covers rows BRT(1)+1 to 2*BRT(1).
        For COM = StartID To (BRT(1) * BR)
            If Ar_DBRegMarkets(COM, 2) <> "#EMPTY" Then
                If Ar_StarDistance(Ar_DBRegMarkets(COM, 3)) <= Player.Trade_Range Then
                    StopID = Ar_DBRegMarkets(COM, 1)
                    Ar_StationBubble(StopID) = StopID
                    Count += 1
                End If
            End If
        Next
        Threading.Interlocked.Add(AzProcessed, Count)
        StationBubbleBlockReady(BR) = True
    End Sub

    Sub C4_TradeStationBubble_Block3()
        Dim BR As Integer = 3
        Dim Count As Integer = Nothing
        StationBubbleBlockReady(BR) = False
        Dim StartID As Integer = BRT(1) * (BR - 1) + 1

        Dim StopID As Integer
        ' Block 3 covers rows 2*BRT(1)+1 to 3*BRT(1).
        For COM = StartID To (BRT(1) * BR)
            If Ar_DBRegMarkets(COM, 2) <> "#EMPTY" Then
                If Ar_StarDistance(Ar_DBRegMarkets(COM, 3)) <= Player.Trade_Range Then
                    StopID = Ar_DBRegMarkets(COM, 1)
                    Ar_StationBubble(StopID) = StopID
                    Count += 1
                End If
            End If
        Next
        Threading.Interlocked.Add(AzProcessed, Count)
        StationBubbleBlockReady(BR) = True
    End Sub

    Public Sub C4_TradeStationBubble_Block4()
        Dim BR As Integer = 4
        Dim Count As Integer = Nothing
        StationBubbleBlockReady(BR) = False
        Dim StartID As Long = BRT(1) * (BR - 1) + 1

        Dim StopID As Integer
        ' Runs to the last market row instead of a slice end, so rows left over by the integer
        ' division are processed here.
        For COM = StartID To AzDBRegMarkets
            If Ar_DBRegMarkets(COM, 2) <> "#EMPTY" Then
                If Ar_StarDistance(Ar_DBRegMarkets(COM, 3)) <= Player.Trade_Range Then
                    StopID = Ar_DBRegMarkets(COM, 1)
                    Ar_StationBubble(StopID) = StopID
                    Count += 1
                End If
            End If
        Next

        Threading.Interlocked.Add(AzProcessed, Count)
        StationBubbleBlockReady(BR) = True
    End Sub
    '<------------------------------------------------------------>
    Public Sub L1_Calc_TradeStation_Discounts()
        StationDiscountsReady = False
        ' Reallocated on every call, so stations outside the current bubble are left at the
        ' array's default.
        ReDim Ar_MarketDiscount(AzDBRegMarkets)
        If IsNothing(Ar_StationBubble) = False Then
            Call L1_PP_TradeStationDiscounts()
        End If
        StationDiscountsReady = True
    End Sub

    Sub L1_PP_TradeStationDiscounts()
        ReDim StationDiscountsBlockReady(4)

        ' Slices here are bubble positions counted from 0. An empty bubble falls to the else
        ' branch with BRT(2) 0, and all four blocks then loop over empty ranges.
        If Ar_StationBubble.Count < 4 And Ar_StationBubble.Count > 0 Then
            BRT(2) = Ar_StationBubble.Count
            Call New Action(AddressOf C4_TradeStationDiscounts_Block1).BeginInvoke(Nothing, Nothing)
            While StationDiscountsBlockReady(1) = False
                Application.DoEvents()
            End While
            StationDiscountsBlockReady(1) = False

        Else
            ' With 10 bubble stations BRT(2) is 2, so the blocks take positions 0–1, 2–3, 4–6 and
            ' 6–9 as 0–1, 2–3, 4–5 and 6–9.
            BRT(2) = CInt(Ar_StationBubble.Count \ 4)

            Call New Action(AddressOf C4_TradeStationDiscounts_Block1).BeginInvoke(Nothing, Nothing)
            Call New Action(AddressOf C4_TradeStationDiscounts_Block2).BeginInvoke(Nothing, Nothing)
            Call New Action(AddressOf C4_TradeStationDiscounts_Block3).BeginInvoke(Nothing, Nothing)
            Call New Action(AddressOf C4_TradeStationDiscounts_Block4).BeginInvoke(Nothing, Nothing)

            Dim t As Integer
            For t = 1 To 4
                Do Until StationDiscountsBlockReady(t) = True
                    Application.DoEvents()
                    ' A block that caught an exception sets HiddenError. The message is shown
                    ' once, and clearing the flag lets a later error be shown again. Only this
                    ' four-block wait checks it.
                    If HiddenError = True Then
                        MsgBox("Error in Subroutine Discount! Please create a bug report at the Options panel.", MsgBoxStyle.Critical, "ERROR")
                        HiddenError = False
                    End If
                Loop
                StationDiscountsBlockReady(t) = False
            Next

            ' Slot 0 keeps the star the discounts were computed from, and it is written only after
            ' a four-block run.
            Ar_MarketDiscount(0) = Current.StarID
        End If
    End Sub

    Public Sub C4_TradeStationDiscounts_Block1()
        Dim BR As Integer = 1
        Dim StationID As Integer = Nothing
        StationDiscountsBlockReady(BR) = False
        Dim Discount As Integer = Nothing
        Dim StopID, StopIDb As Integer

        Try
            ' Block 1 covers positions 0 to BRT(2)-1, which in the single-block case is the whole
            ' bubble.
            For StopID = (BRT(2) * (BR - 1)) To (BRT(2) * BR - 1)
                StationID = Ar_StationBubble(StopID)

                ' A station gets 0 when there is no current star or when column 10 or column 7 of
                ' its market row is 0. Or evaluates all three tests.
                If Current.StarID = Nothing Or Ar_DBRegMarkets(StationID, 10) = 0 Or Ar_DBRegMarkets(StationID, 7) = 0 Then
                    Ar_MarketDiscount(StationID) = 0

                Else
                    ' Starts at 0, and only a lower buy-minus-base difference replaces it, so the
                    ' result is the deepest price below base, or 0 if no good is below base. Buy
                    ' prices 80 and 45 against bases 100 and 50 give −20 and −5, so the result is
                    ' −20.
                    Discount = Nothing
                    For StopIDb = 1 To AzGoods
                        ' With the commodity filter on, only goods in CommodityList are compared.
                        ' A buy price of 0 is skipped in both branches.
                        If ShipDestination.Filter.Commodities Then
                            If ShipDestination.Filter.CommodityList.Contains(StopIDb) Then
                                If ArData_Buy(StopIDb, StationID) <> Nothing AndAlso (ArData_Buy(StopIDb, StationID) - Ar_DBGoods(StopIDb, 4)) < Discount Then
                                    Discount = ArData_Buy(StopIDb, StationID) - Ar_DBGoods(StopIDb, 4)
                                End If
                            End If
                        ElseIf ArData_Buy(StopIDb, StationID) <> Nothing AndAlso (ArData_Buy(StopIDb, StationID) - Ar_DBGoods(StopIDb, 4)) < Discount Then
                            Discount = ArData_Buy(StopIDb, StationID) - Ar_DBGoods(StopIDb, 4)
                        End If
                    Next
                    Ar_MarketDiscount(StationID) = Discount
                End If
            Next
        Catch ex As Exception
            HiddenError = True
            ' The failing slice stops here, and its remaining stations keep the value the ReDim
            ' gave them. The ready flag is still set after the Try, so the caller's wait ends.
            Debug_Errorlog(ex.ToString, "DiscountBlock" & BR & vbNewLine & "StationID: " & StationID & vbNewLine & "StationBubbleSize: " & UBound(Ar_StationBubble) & vbNewLine & "StopID a: " & StopID & vbNewLine & "StopID b: " & StopIDb)
        End Try
        StationDiscountsBlockReady(BR) = True
    End Sub

    Public Sub C4_TradeStationDiscounts_Block2()
        Dim BR As Integer = 2
        Dim StationID As Integer = Nothing
        StationDiscountsBlockReady(BR) = False
        Dim Discount As Integer = Nothing
        Dim StopID, StopIDb As Integer

        Try
            ' Block 2 covers positions BRT(2) to 2*BRT(2)-1.
            For StopID = (BRT(2) * (BR - 1)) To (BRT(2) * BR - 1)
                StationID = Ar_StationBubble(StopID)

                If Current.StarID = Nothing Or Ar_DBRegMarkets(StationID, 10) = 0 Or Ar_DBRegMarkets(StationID, 7) = 0 Then
                    Ar_MarketDiscount(StationID) = 0

                Else
                    Discount = Nothing
                    For StopIDb = 1 To AzGoods
                        If ShipDestination.Filter.Commodities Then
                            If ShipDestination.Filter.CommodityList.Contains(StopIDb) Then
                                If ArData_Buy(StopIDb, StationID) <> Nothing AndAlso (ArData_Buy(StopIDb, StationID) - Ar_DBGoods(StopIDb, 4)) < Discount Then
                                    Discount = ArData_Buy(StopIDb, StationID) - Ar_DBGoods(StopIDb, 4)
                                End If
                            End If
                        ElseIf ArData_Buy(StopIDb, StationID) <> Nothing AndAlso (ArData_Buy(StopIDb, StationID) - Ar_DBGoods(StopIDb, 4)) < Discount Then
                            Discount = ArData_Buy(StopIDb, StationID) - Ar_DBGoods(StopIDb, 4)
                        End If
                    Next
                    Ar_MarketDiscount(StationID) = Discount
                End If
            Next
        Catch ex As Exception
            HiddenError = True
            Debug_Errorlog(ex.ToString, "DiscountBlock" & BR & vbNewLine & "StationID: " & StationID & vbNewLine & "StationBubbleSize: " & UBound(Ar_StationBubble) & vbNewLine & "StopID a: " & StopID & vbNewLine & "StopID b: " & StopIDb)
        End Try
        StationDiscountsBlockReady(BR) = True
    End Sub

    Public Sub C4_TradeStationDiscounts_Block3()
        Dim BR As Integer = 3
        Dim StationID As Integer = Nothing
        StationDiscountsBlockReady(BR) = False
        Dim Discount As Integer = Nothing
        Dim StopID, StopIDb As Integer

        Try
            ' Block 3 covers positions 2*BRT(2) to 3*BRT(2)-1.
            For StopID = (BRT(2) * (BR - 1)) To (BRT(2) * BR - 1)
                StationID = Ar_StationBubble(StopID)

                If Current.StarID = Nothing Or Ar_DBRegMarkets(StationID, 10) = 0 Or Ar_DBRegMarkets(StationID, 7) = 0 Then
                    Ar_MarketDiscount(StationID) = 0

                Else
                    Discount = Nothing
                    For StopIDb = 1 To AzGoods
                        If ShipDestination.Filter.Commodities Then
                            If ShipDestination.Filter.CommodityList.Contains(StopIDb) Then
                                If ArData_Buy(StopIDb, StationID) <> Nothing AndAlso (ArData_Buy(StopIDb, StationID) - Ar_DBGoods(StopIDb, 4)) < Discount Then
                                    Discount = ArData_Buy(StopIDb, StationID) - Ar_DBGoods(StopIDb, 4)
                                End If
                            End If
                        ElseIf ArData_Buy(StopIDb, StationID) <> Nothing AndAlso (ArData_Buy(StopIDb, StationID) - Ar_DBGoods(StopIDb, 4)) < Discount Then
                            Discount = ArData_Buy(StopIDb, StationID) - Ar_DBGoods(StopIDb, 4)
                        End If
                    Next
                    Ar_MarketDiscount(StationID) = Discount
                End If
            Next
        Catch ex As Exception
            HiddenError = True
            Debug_Errorlog(ex.ToString, "DiscountBlock" & BR & vbNewLine & "StationID: " & StationID & vbNewLine & "StationBubbleSize: " & UBound(Ar_StationBubble) & vbNewLine & "StopID a: " & StopID & vbNewLine & "StopID b: " & StopIDb)
        End Try
        StationDiscountsBlockReady(BR) = True
    End Sub

    Public Sub C4_TradeStationDiscounts_Block4()
        Dim BR As Integer = 4
        Dim StationID As Integer = Nothing
        StationDiscountsBlockReady(BR) = False
        Dim Discount As Integer = Nothing
        Dim StopID, StopIDb As Integer

        Try
            ' Ends at the last bubble position, so the remainder of the integer division is
            ' handled by this block.
            For StopID = (BRT(2) * (BR - 1)) To (Ar_StationBubble.Count - 1)
                StationID = Ar_StationBubble(StopID)

                If Current.StarID = Nothing Or Ar_DBRegMarkets(StationID, 10) = 0 Or Ar_DBRegMarkets(StationID, 7) = 0 Then
                    Ar_MarketDiscount(StationID) = 0

                Else
                    Discount = Nothing
                    For StopIDb = 1 To AzGoods
                        If ShipDestination.Filter.Commodities Then
                            If ShipDestination.Filter.CommodityList.Contains(StopIDb) Then
                                If ArData_Buy(StopIDb, StationID) <> Nothing AndAlso (ArData_Buy(StopIDb, StationID) - Ar_DBGoods(StopIDb, 4)) < Discount Then
                                    Discount = ArData_Buy(StopIDb, StationID) - Ar_DBGoods(StopIDb, 4)
                                End If
                            End If
                        ElseIf ArData_Buy(StopIDb, StationID) <> Nothing AndAlso (ArData_Buy(StopIDb, StationID) - Ar_DBGoods(StopIDb, 4)) < Discount Then
                            Discount = ArData_Buy(StopIDb, StationID) - Ar_DBGoods(StopIDb, 4)
                        End If
                    Next
                    Ar_MarketDiscount(StationID) = Discount
                End If
            Next
        Catch ex As Exception
            HiddenError = True
            Debug_Errorlog(ex.ToString, "DiscountBlock" & BR & vbNewLine & "StationID: " & StationID & vbNewLine & "StationBubbleSize: " & UBound(Ar_StationBubble) & vbNewLine & "StopID a: " & StopID & vbNewLine & "StopID b: " & StopIDb)
        End Try
        StationDiscountsBlockReady(BR) = True
    End Sub
    '<------------------------------------------------------------>
    Public Sub L1_Calc_TradeStation_Profits()
        StationProfitsReady = False
        ' One row per market ID. Columns 1 and 2 are filled per station, and (0,0) takes the star
        ' after a four-block run.
        ReDim Ar_MarketProfits(AzDBRegMarkets, 2)

        If IsNothing(Ar_StationBubble) = False Then
            Call L1_PP_TradeStationProfits()
        End If
        StationProfitsReady = True
    End Sub

    Sub L1_PP_TradeStationProfits()
        ReDim StationProfitsBlockReady(4)

        ' The same split over bubble positions as the discounts: one block for fewer than four
        ' stations, otherwise four blocks with the last one taking the remainder.
        If Ar_StationBubble.Count < 4 And Ar_StationBubble.Count > 0 Then
            BRT(3) = Ar_StationBubble.Count
            Call New Action(AddressOf C4_TradeStationProfits_Block1).BeginInvoke(Nothing, Nothing)
            While StationProfitsBlockReady(1) = False
                Application.DoEvents()
            End While
            StationProfitsBlockReady(1) = False

        Else
            BRT(3) = CInt(Ar_StationBubble.Count \ 4)

            Call New Action(AddressOf C4_TradeStationProfits_Block1).BeginInvoke(Nothing, Nothing)
            Call New Action(AddressOf C4_TradeStationProfits_Block2).BeginInvoke(Nothing, Nothing)
            Call New Action(AddressOf C4_TradeStationProfits_Block3).BeginInvoke(Nothing, Nothing)
            Call New Action(AddressOf C4_TradeStationProfits_Block4).BeginInvoke(Nothing, Nothing)

            Dim t As Integer
            For t = 1 To 4
                Do Until StationProfitsBlockReady(t) = True
                    Application.DoEvents()
                    If HiddenError = True Then
                        MsgBox("Error in Subroutine Profit! Please create a bug report at the Options panel.", MsgBoxStyle.Critical, "ERROR")
                        HiddenError = False
                    End If
                Loop
                StationProfitsBlockReady(t) = False
            Next

            ' Row 0 records the star the profits were computed from.
            Ar_MarketProfits(0, 0) = Current.StarID
        End If
    End Sub

    Public Sub C4_TradeStationProfits_Block1()
        ' In the single-block case BRT(3) equals the bubble count, so position BRT(3)-1 is the
        ' last station and block 1 covers them all.
        C4_TradeStationProfits_Block(1, BRT(3) * 1 - 1)
    End Sub

    Public Sub C4_TradeStationProfits_Block2()
        C4_TradeStationProfits_Block(2, BRT(3) * 2 - 1)
    End Sub

    Public Sub C4_TradeStationProfits_Block3()
        C4_TradeStationProfits_Block(3, BRT(3) * 3 - 1)
    End Sub

    Public Sub C4_TradeStationProfits_Block4()
        ' The last block runs to the end of the bubble, taking the positions left over by the
        ' integer division.
        C4_TradeStationProfits_Block(4, Ar_StationBubble.Count - 1)
    End Sub

    ''' <summary>
    ''' The counterpart of the discount blocks: column 1 gets the largest margin of a sell price
    ''' over the base price, column 2 the good that gives it. Sell prices 130 and 60 against bases
    ''' 100 and 50 give +30 and +10, so the station gets 30 with the first good. A station that
    ''' pays nowhere above base keeps 0.
    ''' </summary>
    Sub C4_TradeStationProfits_Block(BR As Integer, LastPos As Integer)
        Dim StationID As Integer = Nothing
        StationProfitsBlockReady(BR) = False
        Dim Profit As Integer = Nothing
        Dim ProfitGood As Integer = Nothing
        Dim StopID, StopIDb As Integer

        Try
            ' Block BR starts at position BRT(3)*(BR-1), so consecutive blocks meet without
            ' overlap.
            For StopID = (BRT(3) * (BR - 1)) To LastPos
                StationID = Ar_StationBubble(StopID)

                ' Stations are excluded by the same rule as in the discount blocks and get 0 in
                ' both columns.
                If Current.StarID = Nothing Or Ar_DBRegMarkets(StationID, 10) = 0 Or Ar_DBRegMarkets(StationID, 7) = 0 Then
                    Ar_MarketProfits(StationID, 1) = 0
                    Ar_MarketProfits(StationID, 2) = 0

                Else
                    ' Only a strictly larger margin replaces the best one, so when two goods tie,
                    ' the one with the lower index is kept.
                    Profit = Nothing
                    ProfitGood = Nothing
                    For StopIDb = 1 To AzGoods
                        ' With the commodity filter on, only goods in CommodityList count. A sell
                        ' price of 0 is skipped in both branches.
                        If ShipDestination.Filter.Commodities Then
                            If ShipDestination.Filter.CommodityList.Contains(StopIDb) Then
                                If ArData_Sell(StopIDb, StationID) <> Nothing AndAlso (ArData_Sell(StopIDb, StationID) - Ar_DBGoods(StopIDb, 4)) > Profit Then
                                    Profit = ArData_Sell(StopIDb, StationID) - Ar_DBGoods(StopIDb, 4)
                                    ProfitGood = StopIDb
                                End If
                            End If
                        ElseIf ArData_Sell(StopIDb, StationID) <> Nothing AndAlso (ArData_Sell(StopIDb, StationID) - Ar_DBGoods(StopIDb, 4)) > Profit Then
                            Profit = ArData_Sell(StopIDb, StationID) - Ar_DBGoods(StopIDb, 4)
                            ProfitGood = StopIDb
                        End If
                    Next
                    Ar_MarketProfits(StationID, 1) = Profit
                    Ar_MarketProfits(StationID, 2) = ProfitGood
                End If
            Next
        Catch ex As Exception
            ' The ready flag below is still set after an error, so the waiting loop ends.
            HiddenError = True
            Debug_Errorlog(ex.ToString, "ProfitBlock" & BR & vbNewLine & "StationID: " & StationID & vbNewLine & "StationBubbleSize: " & UBound(Ar_StationBubble) & vbNewLine & "StopID a: " & StopID & vbNewLine & "StopID b: " & StopIDb)
        End Try
        StationProfitsBlockReady(BR) = True
    End Sub
    '<------------------------------------------------------------>
    ''' <summary>
    ''' The route finder's search: the market and good pools are built from the station bubble
    ''' and the finder's filters, then the six blocks pair the pooled markets. Without a bubble
    ''' there is nothing to pool and the result list stays empty.
    ''' </summary>
    Public Sub L1_Calc_Find_Routes()
        ' Cleared first, so an early exit leaves no list from an earlier search.
        Ar_MarketList = Nothing
        If IsNothing(Ar_StationBubble) Then Exit Sub

        L1_Calc_MarketPool()
        ' Row 0 of each block holds its count; the blocks grow the rows as they fill them.
        ReDim Ar_FinalPool(6, 1000, 12)
        ' Reset before the blocks start, so a pause left over from a previous search does not
        ' carry into this one.
        PauseProcess = False

        ' Runs only after the pools are built and Ar_FinalPool is allocated, since the blocks read
        ' both.
        Call L1_PP_FindRoutes()
    End Sub

End Module
