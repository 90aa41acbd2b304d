''' <summary>
''' Fills and maintains the shared buy, sell and stock matrices in MD_VELRELIN_Vars, then derives
''' per-good price ranges, price history and a per-station commodity list from them. In each matrix
''' the rows are goods, the columns are markets, and row 0 holds the market index once that column
''' has been loaded. L1_Calc_MatrixData splits the markets named in Ar_StationBubble across up to
''' eight background workers, which call MD_Query.GetCommodityPrices and report back through
''' MatrixBlockReady and the block size BRC. L1_Complete_MatrixData later loads every remaining
''' market on one thread. The methods that fill or change the matrices clear or set MatrixDataReady
''' and, on completion, start L1_Calc_MinMaxPrices in the background. Setup_Commodities reads one
''' market column through GetStationPrices and builds a category-grouped list, plus a shorter list
''' limited to goods whose sell value is not zero.
''' </summary>
Module MD_L1_Commodities
    ''' <summary>
    ''' Block size shared by the worker methods: each of blocks 1 to 7 handles BRC consecutive
    ''' entries of Ar_StationBubble, starting at entry BRC * (block - 1).
    ''' </summary>
    Private BRC As Integer
    ''' <summary>
    ''' Completion flags for the eight worker blocks, indexed 1 to 8; slot 0 is never used.
    ''' </summary>
    Private MatrixBlockReady() As Boolean ' declaration of an Array of Boolean.
    ''' <summary>
    ''' Holds column 5 of each goods row, so position 0 belongs to good 1.
    ''' </summary>
    Public GoodIdx As New List(Of String)
    Public Sub L1_Calc_MatrixData()

        ReDim MatrixBlockReady(8) ' <-- Assign the number of elements.
        ' Rebuilt on every call so it follows the current goods count.
        GoodIdx.Clear()
        Dim i As Integer
        For i = 1 To MD_VELRELIN_Vars.AzGoods
            GoodIdx.Add(MD_VELRELIN_Vars.Ar_DBGoods(i, 5))
        Next

        ' ReDim discards all contents, so the matrices are created only on the first run; later
        ' runs keep markets that are already loaded, and the workers skip them.
        If MD_VELRELIN_Vars.MatrixDataReady = False Then  ' only dimension arrays if no matrix data yet
            ReDim MD_VELRELIN_Vars.ArData_Buy(MD_VELRELIN_Vars.AzGoods, MD_VELRELIN_Vars.AzDBRegMarkets)
            ReDim MD_VELRELIN_Vars.ArData_Sell(MD_VELRELIN_Vars.AzGoods, MD_VELRELIN_Vars.AzDBRegMarkets)
            ReDim MD_VELRELIN_Vars.ArData_Stock(MD_VELRELIN_Vars.AzGoods, MD_VELRELIN_Vars.AzDBRegMarkets)
        End If

        If Not IsNothing(MD_VELRELIN_Vars.Ar_StationBubble) AndAlso MD_VELRELIN_Vars.Ar_StationBubble.Count > 0 Then

            ' With fewer than 8 stations, dividing by 8 would give a block size of 0, so a single
            ' block takes all of them; with 7 stations, BRC = 7 and block 1 covers entries 0 to 6.
            If MD_VELRELIN_Vars.Ar_StationBubble.Count < 8 Then
                BRC = MD_VELRELIN_Vars.Ar_StationBubble.Count
                Call New Action(AddressOf C8_MatrixData_Block1).BeginInvoke(Nothing, Nothing)
                ' Polls the flag while pumping window messages, so the UI stays responsive until
                ' the worker finishes.
                Do While True
                    If MatrixBlockReady(1) = True Then Exit Do
                    Application.DoEvents()
                Loop
                ' Clearing the flag here means a later call will not find a stale True and stop
                ' waiting before its own worker has started.
                MatrixBlockReady(1) = False
            Else
                ' Example: 20 stations give BRC = 20 \ 8 = 2, so block 1 covers entries 0–1, block
                ' 7 covers 12–13, and block 8 takes the remainder, 14–19.
                BRC = MD_VELRELIN_Vars.Ar_StationBubble.Count \ 8
                L1_PP_MatrixData()
            End If
        End If

        ' Marks the matrices as usable and recomputes the price ranges on a background thread
        ' without waiting for the result.
        MD_VELRELIN_Vars.MatrixDataReady = True
        Call New Action(AddressOf L1_Calc_MinMaxPrices).BeginInvoke(Nothing, Nothing)
    End Sub
    ''' <summary>
    ''' Starts all eight blocks at once, then waits for their flags strictly in order 1 to 8. A
    ''' block that finishes early stays True until its turn, and each flag is reset once it has been
    ''' seen.
    ''' </summary>
    Public Sub L1_PP_MatrixData()

        Dim BR As Integer
        Call New Action(AddressOf C8_MatrixData_Block1).BeginInvoke(Nothing, Nothing)
        Call New Action(AddressOf C8_MatrixData_Block2).BeginInvoke(Nothing, Nothing)
        Call New Action(AddressOf C8_MatrixData_Block3).BeginInvoke(Nothing, Nothing)
        Call New Action(AddressOf C8_MatrixData_Block4).BeginInvoke(Nothing, Nothing)
        Call New Action(AddressOf C8_MatrixData_Block5).BeginInvoke(Nothing, Nothing)
        Call New Action(AddressOf C8_MatrixData_Block6).BeginInvoke(Nothing, Nothing)
        Call New Action(AddressOf C8_MatrixData_Block7).BeginInvoke(Nothing, Nothing)
        Call New Action(AddressOf C8_MatrixData_Block8).BeginInvoke(Nothing, Nothing)

        BR = 1
        While BR < 9
            If MatrixBlockReady(BR) = False Then
                Application.DoEvents()
            Else
                MatrixBlockReady(BR) = False
                BR = BR + 1
            End If
        End While
    End Sub
    ''' <summary>
    ''' Worker for block 1; blocks 2 to 7 are identical apart from their block number, and block 8
    ''' differs only in where it stops.
    ''' </summary>
    Public Sub C8_MatrixData_Block1()

        Dim BlockRangeC As Integer = 1
        Dim InS As Integer
        ' Reset at the start so that the waiting loop sees True only after this block's work is
        ' done.
        MatrixBlockReady(BlockRangeC) = False
        ' Covers entries BRC*(n-1) through BRC*n-1 of Ar_StationBubble; with BRC = 2 and n = 1,
        ' that is entries 0 and 1.
        For i = CInt(BRC) * (BlockRangeC - 1) To CInt(BRC) * BlockRangeC - 1
            InS = MD_VELRELIN_Vars.Ar_StationBubble(i)
            ' A zero in row 0 means this market column has not been loaded yet. Writing the market
            ' index there first keeps a repeated station, or a later L1_Complete_MatrixData pass,
            ' from fetching the same market again.
            If MD_VELRELIN_Vars.ArData_Buy(0, InS) = 0 Then
                MD_VELRELIN_Vars.ArData_Buy(0, InS) = InS
                MD_VELRELIN_Vars.ArData_Sell(0, InS) = InS
                MD_VELRELIN_Vars.ArData_Stock(0, InS) = InS
                ' Prices are fetched only for markets whose seventh column in Ar_DBRegMarkets is
                ' non-zero; other markets keep zero goods values but still count as loaded.
                If MD_VELRELIN_Vars.Ar_DBRegMarkets(InS, 7) <> 0 Then
                    Call MD_Query.GetCommodityPrices(InS)
                End If
            End If
        Next
        MatrixBlockReady(BlockRangeC) = True
    End Sub
    Public Sub C8_MatrixData_Block2()

        Dim BlockRangeC As Integer = 2
        Dim InS As Integer
        MatrixBlockReady(BlockRangeC) = False
        For i = CInt(BRC) * (BlockRangeC - 1) To CInt(BRC) * BlockRangeC - 1
            InS = MD_VELRELIN_Vars.Ar_StationBubble(i)
            If MD_VELRELIN_Vars.ArData_Buy(0, InS) = 0 Then
                MD_VELRELIN_Vars.ArData_Buy(0, InS) = InS
                MD_VELRELIN_Vars.ArData_Sell(0, InS) = InS
                MD_VELRELIN_Vars.ArData_Stock(0, InS) = InS
                If MD_VELRELIN_Vars.Ar_DBRegMarkets(InS, 7) <> 0 Then
                    Call MD_Query.GetCommodityPrices(InS)
                End If
            End If
        Next
        MatrixBlockReady(BlockRangeC) = True
    End Sub
    Public Sub C8_MatrixData_Block3()

        Dim BlockRangeC As Integer = 3
        Dim InS As Integer
        MatrixBlockReady(BlockRangeC) = False
        For i = CInt(BRC) * (BlockRangeC - 1) To CInt(BRC) * BlockRangeC - 1
            InS = MD_VELRELIN_Vars.Ar_StationBubble(i)
            If MD_VELRELIN_Vars.ArData_Buy(0, InS) = 0 Then
                MD_VELRELIN_Vars.ArData_Buy(0, InS) = InS
                MD_VELRELIN_Vars.ArData_Sell(0, InS) = InS
                MD_VELRELIN_Vars.ArData_Stock(0, InS) = InS
                If MD_VELRELIN_Vars.Ar_DBRegMarkets(InS, 7) <> 0 Then
                    Call MD_Query.GetCommodityPrices(InS)
                End If
            End If
        Next
        MatrixBlockReady(BlockRangeC) = True
    End Sub
    Public Sub C8_MatrixData_Block4()

        Dim BlockRangeC As Integer = 4
        Dim InS As Integer
        MatrixBlockReady(BlockRangeC) = False
        For i = CInt(BRC) * (BlockRangeC - 1) To CInt(BRC) * BlockRangeC - 1
            InS = MD_VELRELIN_Vars.Ar_StationBubble(i)
            If MD_VELRELIN_Vars.ArData_Buy(0, InS) = 0 Then
                MD_VELRELIN_Vars.ArData_Buy(0, InS) = InS
                MD_VELRELIN_Vars.ArData_Sell(0, InS) = InS
                MD_VELRELIN_Vars.ArData_Stock(0, InS) = InS
                If MD_VELRELIN_Vars.Ar_DBRegMarkets(InS, 7) <> 0 Then
                    Call MD_Query.GetCommodityPrices(InS)
                End If
            End If
        Next
        MatrixBlockReady(BlockRangeC) = True
    End Sub
    Public Sub C8_MatrixData_Block5()

        Dim BlockRangeC As Integer = 5
        Dim InS As Integer
        MatrixBlockReady(BlockRangeC) = False
        For i = CInt(BRC) * (BlockRangeC - 1) To CInt(BRC) * BlockRangeC - 1
            InS = MD_VELRELIN_Vars.Ar_StationBubble(i)
            If MD_VELRELIN_Vars.ArData_Buy(0, InS) = 0 Then
                MD_VELRELIN_Vars.ArData_Buy(0, InS) = InS
                MD_VELRELIN_Vars.ArData_Sell(0, InS) = InS
                MD_VELRELIN_Vars.ArData_Stock(0, InS) = InS
                If MD_VELRELIN_Vars.Ar_DBRegMarkets(InS, 7) <> 0 Then
                    Call MD_Query.GetCommodityPrices(InS)
                End If
            End If
        Next
        MatrixBlockReady(BlockRangeC) = True
    End Sub
    Public Sub C8_MatrixData_Block6()

        Dim BlockRangeC As Integer = 6
        Dim InS As Integer
        MatrixBlockReady(BlockRangeC) = False
        For i = CInt(BRC) * (BlockRangeC - 1) To CInt(BRC) * BlockRangeC - 1
            InS = MD_VELRELIN_Vars.Ar_StationBubble(i)
            If MD_VELRELIN_Vars.ArData_Buy(0, InS) = 0 Then
                MD_VELRELIN_Vars.ArData_Buy(0, InS) = InS
                MD_VELRELIN_Vars.ArData_Sell(0, InS) = InS
                MD_VELRELIN_Vars.ArData_Stock(0, InS) = InS
                If MD_VELRELIN_Vars.Ar_DBRegMarkets(InS, 7) <> 0 Then
                    Call MD_Query.GetCommodityPrices(InS)
                End If
            End If
        Next
        MatrixBlockReady(BlockRangeC) = True
    End Sub
    Public Sub C8_MatrixData_Block7()

        Dim BlockRangeC As Integer = 7
        Dim InS As Integer
        MatrixBlockReady(BlockRangeC) = False
        For i = CInt(BRC) * (BlockRangeC - 1) To CInt(BRC) * BlockRangeC - 1
            InS = MD_VELRELIN_Vars.Ar_StationBubble(i)
            If MD_VELRELIN_Vars.ArData_Buy(0, InS) = 0 Then
                MD_VELRELIN_Vars.ArData_Buy(0, InS) = InS
                MD_VELRELIN_Vars.ArData_Sell(0, InS) = InS
                MD_VELRELIN_Vars.ArData_Stock(0, InS) = InS
                If MD_VELRELIN_Vars.Ar_DBRegMarkets(InS, 7) <> 0 Then
                    Call MD_Query.GetCommodityPrices(InS)
                End If
            End If
        Next
        MatrixBlockReady(BlockRangeC) = True
    End Sub
    Public Sub C8_MatrixData_Block8()

        Dim BlockRangeC As Integer = 8
        Dim InS As Integer
        MatrixBlockReady(BlockRangeC) = False
        ' The upper bound is the last entry of the list rather than BRC*8-1, so this block also
        ' takes the stations left over by the integer division.
        For i = CInt(BRC) * (BlockRangeC - 1) To MD_VELRELIN_Vars.Ar_StationBubble.Count - 1
            InS = MD_VELRELIN_Vars.Ar_StationBubble(i)
            If MD_VELRELIN_Vars.ArData_Buy(0, InS) = 0 Then
                MD_VELRELIN_Vars.ArData_Buy(0, InS) = InS
                MD_VELRELIN_Vars.ArData_Sell(0, InS) = InS
                MD_VELRELIN_Vars.ArData_Stock(0, InS) = InS
                If MD_VELRELIN_Vars.Ar_DBRegMarkets(InS, 7) <> 0 Then
                    Call MD_Query.GetCommodityPrices(InS)
                End If
            End If
        Next
        MatrixBlockReady(BlockRangeC) = True
    End Sub
    ''' <summary>
    ''' Loads every market column that is still unmarked, using the same row-0 marker rule as the
    ''' worker blocks, so markets already loaded from the station list are skipped.
    ''' </summary>
    Public Sub L1_Complete_MatrixData()

        Dim i As Long

        For i = 1 To MD_VELRELIN_Vars.AzDBRegMarkets
            ' Checked on every market, so a concurrent L1_Add_MatrixData or L1_Reset_MatrixData,
            ' or application exit, stops the pass. In that case MatrixDataReady is not set and the
            ' price ranges are not recomputed.
            If MD_VELRELIN_Vars.MatrixDataReady = False Or MD_VELRELIN_Vars.AppExit = True Then Exit Sub
            If MD_VELRELIN_Vars.ArData_Buy(0, i) = 0 Then
                MD_VELRELIN_Vars.ArData_Buy(0, i) = i
                MD_VELRELIN_Vars.ArData_Sell(0, i) = i
                MD_VELRELIN_Vars.ArData_Stock(0, i) = i
                If MD_VELRELIN_Vars.Ar_DBRegMarkets(i, 7) <> 0 Then
                    Call MD_Query.GetCommodityPrices(CInt(i))
                End If
            End If
        Next

        ' Reached only after all markets have been visited.
        MD_VELRELIN_Vars.MatrixDataReady = True
        Call New Action(AddressOf L1_Calc_MinMaxPrices).BeginInvoke(Nothing, Nothing)

    End Sub
    ''' <summary>
    ''' Appends one market column. It expects AzDBRegMarkets to have already been raised by one,
    ''' with AzGoods unchanged.
    ''' </summary>
    Public Sub L1_Add_MatrixData()

        ' Kept False while the arrays are resized, which also makes a running
        ' L1_Complete_MatrixData stop.
        MD_VELRELIN_Vars.MatrixDataReady = False

        ' ReDim Preserve can change only the last dimension, so the goods count must match the one
        ' the matrices were created with. Existing market columns are kept.
        ReDim Preserve MD_VELRELIN_Vars.ArData_Buy(MD_VELRELIN_Vars.AzGoods, MD_VELRELIN_Vars.AzDBRegMarkets)
        ReDim Preserve MD_VELRELIN_Vars.ArData_Sell(MD_VELRELIN_Vars.AzGoods, MD_VELRELIN_Vars.AzDBRegMarkets)
        ReDim Preserve MD_VELRELIN_Vars.ArData_Stock(MD_VELRELIN_Vars.AzGoods, MD_VELRELIN_Vars.AzDBRegMarkets)
        ' The new column gets its own index in row 0, so it counts as loaded and is never fetched
        ' by the loaders.
        MD_VELRELIN_Vars.ArData_Buy(0, MD_VELRELIN_Vars.AzDBRegMarkets) = MD_VELRELIN_Vars.AzDBRegMarkets
        MD_VELRELIN_Vars.ArData_Sell(0, MD_VELRELIN_Vars.AzDBRegMarkets) = MD_VELRELIN_Vars.AzDBRegMarkets
        MD_VELRELIN_Vars.ArData_Stock(0, MD_VELRELIN_Vars.AzDBRegMarkets) = MD_VELRELIN_Vars.AzDBRegMarkets

        ' Every good of the new market starts at zero, which L1_Calc_MinMaxPrices treats as no
        ' price.
        For i As Integer = 1 To MD_VELRELIN_Vars.AzGoods
            MD_VELRELIN_Vars.ArData_Buy(i, MD_VELRELIN_Vars.AzDBRegMarkets) = CDec(0.0#)
            MD_VELRELIN_Vars.ArData_Sell(i, MD_VELRELIN_Vars.AzDBRegMarkets) = CDec(0.0#)
            MD_VELRELIN_Vars.ArData_Stock(i, MD_VELRELIN_Vars.AzDBRegMarkets) = CDec(0.0#)
        Next

        MD_VELRELIN_Vars.MatrixDataReady = True

        Call New Action(AddressOf L1_Calc_MinMaxPrices).BeginInvoke(Nothing, Nothing)

    End Sub
    ''' <summary>
    ''' Zeroes the goods rows of one market but leaves its row-0 marker, so the loaders will not
    ''' refill that market.
    ''' </summary>
    Public Sub L1_Reset_MatrixData(ByVal Market As Integer)

        MD_VELRELIN_Vars.MatrixDataReady = False

        'reset single market
        For i As Integer = 1 To MD_VELRELIN_Vars.AzGoods
            MD_VELRELIN_Vars.ArData_Buy(i, Market) = CDec(0.0#)
            MD_VELRELIN_Vars.ArData_Sell(i, Market) = CDec(0.0#)
            MD_VELRELIN_Vars.ArData_Stock(i, Market) = CDec(0.0#)
        Next

        MD_VELRELIN_Vars.MatrixDataReady = True

        Call New Action(AddressOf L1_Calc_MinMaxPrices).BeginInvoke(Nothing, Nothing)

    End Sub
    ''' <summary>
    ''' For each good, collects its non-zero buy and sell values over all markets and stores the
    ''' minimum and maximum of each side. Column 1 holds the buy minimum, column 2 the buy maximum,
    ''' column 3 the sell minimum and column 4 the sell maximum.
    ''' </summary>
    Public Sub L1_Calc_MinMaxPrices()
        Dim i As Long, j As Long, iB As Long, [iS] As Long
        Dim MaxPrice As Integer, MinPrice As Integer
        Dim Ar_TsellPBuy() As Integer = New Integer() {0}
        Dim Ar_TsellPSell() As Integer = New Integer() {0}

        ' A fresh array on every run. Columns 5 and 6 are never filled here.
        ReDim MD_VELRELIN_Vars.Ar_MinMaxPrices(MD_VELRELIN_Vars.AzGoods, 6)
        For i = 1 To MD_VELRELIN_Vars.AzGoods
            If MD_VELRELIN_Vars.AppExit = True Then Exit Sub
            ' Sentinels that the loops below replace as soon as one value has been seen.
            MaxPrice = Integer.MinValue
            MinPrice = Integer.MaxValue
            iB = 0
            [iS] = 0
            Try
                For j = 1 To MD_VELRELIN_Vars.AzDBRegMarkets
                    If Not IsNothing(MD_VELRELIN_Vars.ArData_Buy(0, j)) Then

                        ' Zero means no price, so it is left out. Buys of 0, 120 and 95 give a
                        ' minimum of 95 and a maximum of 120, not 0 and 120.
                        If MD_VELRELIN_Vars.ArData_Buy(i, j) <> 0 Then
                            iB = iB + 1
                            ' The list grows by one slot per price; slot 0 stays unused, so prices
                            ' sit at indexes 1 to iB.
                            ReDim Preserve Ar_TsellPBuy(iB)
                            Ar_TsellPBuy(iB) = MD_VELRELIN_Vars.ArData_Buy(i, j)
                        End If

                        If MD_VELRELIN_Vars.ArData_Sell(i, j) <> 0 Then
                            [iS] = [iS] + 1
                            ReDim Preserve Ar_TsellPSell([iS])
                            Ar_TsellPSell([iS]) = MD_VELRELIN_Vars.ArData_Sell(i, j)
                        End If

                    End If
                Next
            Catch Ex As Exception
            End Try
            ' If any exception occurs during the scan, collection for this good stops, and the
            ' minimum and maximum come from the prices gathered up to that point.
            For j = 1 To iB
                MaxPrice = Math.Max(MaxPrice, Ar_TsellPBuy(j))
                MinPrice = Math.Min(MinPrice, Ar_TsellPBuy(j))
            Next
            ' A sentinel still in place means no non-zero price was found, so both ends are stored
            ' as 0.
            If MaxPrice = Integer.MinValue Then MaxPrice = 0
            If MinPrice = Integer.MaxValue Then MinPrice = 0
            MD_VELRELIN_Vars.Ar_MinMaxPrices(i, 1) = MinPrice
            MD_VELRELIN_Vars.Ar_MinMaxPrices(i, 2) = MaxPrice
            MaxPrice = Integer.MinValue
            MinPrice = Integer.MaxValue
            For j = 1 To [iS]
                MaxPrice = Math.Max(MaxPrice, Ar_TsellPSell(j))
                MinPrice = Math.Min(MinPrice, Ar_TsellPSell(j))
            Next
            If MaxPrice = Integer.MinValue Then MaxPrice = 0
            If MinPrice = Integer.MaxValue Then MinPrice = 0
            MD_VELRELIN_Vars.Ar_MinMaxPrices(i, 3) = MinPrice
            MD_VELRELIN_Vars.Ar_MinMaxPrices(i, 4) = MaxPrice

            ' Erase drops the buffers; the next good's ReDim Preserve creates them again from its
            ' first price.
            Erase Ar_TsellPBuy
            Erase Ar_TsellPSell
        Next
    End Sub
    ''' <summary>
    ''' Groups the Ar_HistoryCom entries by good and keeps, for each good, its entry count and at
    ''' most its 50 most recent values in Ar_GoodsHistory.
    ''' </summary>
    Public Sub L1_Calc_HistoryPrices()
        Dim i As Long
        Dim MaxH As Long = 0
        ' Column 0 of each good holds its running count, and columns 1 onwards hold its values in
        ' input order. AzHistoryCom columns are enough, because one good cannot have more entries
        ' than the whole list.
        Dim Ar_HistoryCount(MD_VELRELIN_Vars.AzGoods, MD_VELRELIN_Vars.AzHistoryCom) As Object

        For i = 1 To MD_VELRELIN_Vars.AzGoods
            Ar_HistoryCount(i, 0) = 0
        Next


        For i = 1 To MD_VELRELIN_Vars.AzHistoryCom
            ' Column 1 of a history entry is used as the good's row and column 2 as the value.
            ' Each value goes into the slot after that good's current count, and the count is then
            ' raised.
            Ar_HistoryCount(MD_VELRELIN_Vars.Ar_HistoryCom(i, 1), CInt(Ar_HistoryCount(MD_VELRELIN_Vars.Ar_HistoryCom(i, 1), 0) + 1)) = MD_VELRELIN_Vars.Ar_HistoryCom(i, 2)
            Ar_HistoryCount(MD_VELRELIN_Vars.Ar_HistoryCom(i, 1), 0) += 1
            If MaxH < Ar_HistoryCount(MD_VELRELIN_Vars.Ar_HistoryCom(i, 1), 0) Then
                MaxH = Ar_HistoryCount(MD_VELRELIN_Vars.Ar_HistoryCom(i, 1), 0)
            End If
        Next
        ' The output always has at least 50 value columns; when a good has more entries, the width
        ' follows the largest count.
        If MaxH < 51 Then MaxH = 50
        ReDim MD_VELRELIN_Vars.Ar_GoodsHistory(MD_VELRELIN_Vars.AzGoods, MaxH)
        For i = 1 To MD_VELRELIN_Vars.AzGoods
            ' Column 0 keeps the full count even when only the last 50 values are copied.
            MD_VELRELIN_Vars.Ar_GoodsHistory(i, 0) = Ar_HistoryCount(i, 0)
            If Ar_HistoryCount(i, 0) < 51 Then
                For j = 1 To Ar_HistoryCount(i, 0)
                    MD_VELRELIN_Vars.Ar_GoodsHistory(i, j) = Ar_HistoryCount(i, j)
                Next
            Else
                MaxH = 0
                ' Copies the last 50 values, reusing MaxH as the output slot counter. A count of
                ' 73 copies entries 24 to 73 into slots 1 to 50.
                For j = Ar_HistoryCount(i, 0) - 49 To Ar_HistoryCount(i, 0)
                    MaxH = MaxH + 1
                    MD_VELRELIN_Vars.Ar_GoodsHistory(i, MaxH) = Ar_HistoryCount(i, j)
                Next
            End If
        Next

    End Sub
    ''' <summary>
    ''' Takes one market column out of the matrices into MarketGoods, one row per good: column 2
    ''' holds the market ID, column 3 the good index, and columns 4, 5 and 6 hold the buy, sell and
    ''' stock values.
    ''' </summary>
    Public Sub GetStationPrices(ID As Long)
        ReDim MD_VELRELIN_Vars.MarketGoods(MD_VELRELIN_Vars.AzGoods, 6)
        For iC = 1 To MD_VELRELIN_Vars.AzGoods
            MD_VELRELIN_Vars.MarketGoods(iC, 1) = 0
            MD_VELRELIN_Vars.MarketGoods(iC, 2) = ID
            MD_VELRELIN_Vars.MarketGoods(iC, 3) = iC
            ' ID 0 means no market and gives zeros instead of reading column 0.
            If ID = 0 Then
                MD_VELRELIN_Vars.MarketGoods(iC, 4) = 0
                MD_VELRELIN_Vars.MarketGoods(iC, 5) = 0
                MD_VELRELIN_Vars.MarketGoods(iC, 6) = 0
            Else
                MD_VELRELIN_Vars.MarketGoods(iC, 4) = MD_VELRELIN_Vars.ArData_Buy(iC, ID)
                MD_VELRELIN_Vars.MarketGoods(iC, 5) = MD_VELRELIN_Vars.ArData_Sell(iC, ID)
                MD_VELRELIN_Vars.MarketGoods(iC, 6) = MD_VELRELIN_Vars.ArData_Stock(iC, ID)
            End If
        Next
    End Sub
    ''' <summary>
    ''' Builds the commodity list for market ID. Ar_MarketGoods gets one header row per category,
    ''' followed by that category's goods. Ar_MarketMinGoods keeps only the goods whose column 6 is
    ''' non-zero, together with the headers of categories that have at least one such good.
    ''' </summary>
    Public Sub Setup_Commodities(ID As Long)
        Dim i As Long, j As Long, K As Long, q As Long, iC As Long

        Dim AzData As Long
        Dim goodsFound As Boolean
        Dim TRows As Long
        Dim Ar_DBGood_sort As Object(,)

        ' Leaves room for every good plus AzCategory - 1 header rows.
        AzData = MD_VELRELIN_Vars.AzGoods + MD_VELRELIN_Vars.AzCategory - 1
        Dim Ar_MarketGoods_temp(AzData, 9) As Object
        ReDim MD_VELRELIN_Vars.Ar_MarketGoods(AzData, 9)
        ' Column 1 counts the goods per category, indexed by category ID, so category IDs must not
        ' exceed AzCategory.
        ReDim MD_VELRELIN_Vars.Catgoods(MD_VELRELIN_Vars.AzCategory, 1)
        ReDim Ar_DBGood_sort(MD_VELRELIN_Vars.AzGoods, 3)
        ReDim MD_VELRELIN_Vars.Ar_MarketGoods_old(MD_VELRELIN_Vars.AzGoods + MD_VELRELIN_Vars.AzCategory - 1, 9)


        'Waren Daten neu Bestücken

        Call GetStationPrices(ID)

        K = 0
        For j = 1 To MD_VELRELIN_Vars.AzGoods
            ' A copy is sorted instead of Ar_DBGoods itself. Its column 1 is later used as the row
            ' number into Ar_DBGoods and MarketGoods, so those rows must stay in place.
            Ar_DBGood_sort(j, 1) = MD_VELRELIN_Vars.Ar_DBGoods(j, 1)
            Ar_DBGood_sort(j, 2) = MD_VELRELIN_Vars.Ar_DBGoods(j, 2)
            Ar_DBGood_sort(j, 3) = MD_VELRELIN_Vars.Ar_DBGoods(j, 3)
        Next

        'sort by Goods groups (cats and goods)
        Call ArrSort(2, Ar_DBGood_sort, MD_VELRELIN_Vars.AzGoods)

        'sort by Goods groups (cats and goods)
        Call ArrSort(2, MD_VELRELIN_Vars.Ar_DBCategory, MD_VELRELIN_Vars.AzCategory)


        For i = 1 To MD_VELRELIN_Vars.AzGoods

            MD_VELRELIN_Vars.Catgoods(Ar_DBGood_sort(i, 3), 1) += 1

        Next


        For i = 1 To MD_VELRELIN_Vars.AzCategory
            ' The category with ID 16 gets no header and none of its goods.
            If Not MD_VELRELIN_Vars.Ar_DBCategory(i, 1) = 16 Then
                Application.DoEvents()
                K = K + 1
                ' A header row is told apart from a goods row by a non-zero column 1; goods rows
                ' store 0 there and keep their ID in column 2.
                MD_VELRELIN_Vars.Ar_MarketGoods(K, 1) = MD_VELRELIN_Vars.Ar_DBCategory(i, 1)
                MD_VELRELIN_Vars.Ar_MarketGoods(K, 3) = MD_VELRELIN_Vars.Ar_DBCategory(i, 2)
                MD_VELRELIN_Vars.Ar_MarketGoods(K, 2) = 0
                MD_VELRELIN_Vars.Ar_MarketGoods(K, 4) = ""
                MD_VELRELIN_Vars.Ar_MarketGoods(K, 5) = 0
                MD_VELRELIN_Vars.Ar_MarketGoods(K, 6) = 0
                MD_VELRELIN_Vars.Ar_MarketGoods(K, 7) = 0
                MD_VELRELIN_Vars.Ar_MarketGoods(K, 8) = 0
                MD_VELRELIN_Vars.Ar_MarketGoods(K, 9) = 0
                For j = 1 To MD_VELRELIN_Vars.AzGoods
                    If Ar_DBGood_sort(j, 3) = MD_VELRELIN_Vars.Ar_DBCategory(i, 1) Then
                        K = K + 1
                        MD_VELRELIN_Vars.Ar_MarketGoods(K, 1) = 0                                                                    'Commodity_category
                        MD_VELRELIN_Vars.Ar_MarketGoods(K, 3) = 0
                        MD_VELRELIN_Vars.Ar_MarketGoods(K, 2) = Ar_DBGood_sort(j, 1)                                          'Commodity_id
                        MD_VELRELIN_Vars.Ar_MarketGoods(K, 4) = MD_VELRELIN_Vars.Ar_DBGoods(Ar_DBGood_sort(j, 1), 2)                       'Commodity_name
                        MD_VELRELIN_Vars.Ar_MarketGoods(K, 5) = MD_VELRELIN_Vars.MarketGoods(Ar_DBGood_sort(j, 1), 1)             'Commodity_buy_uV(s, ID)
                        ' Column 6 takes the sell value from GetStationPrices column 5, and the
                        ' filter below tests this column.
                        MD_VELRELIN_Vars.Ar_MarketGoods(K, 6) = MD_VELRELIN_Vars.MarketGoods(Ar_DBGood_sort(j, 1), 5)             'Commodity_sell_uV(s, ID)
                        MD_VELRELIN_Vars.Ar_MarketGoods(K, 7) = MD_VELRELIN_Vars.MarketGoods(Ar_DBGood_sort(j, 1), 4)             'Commodity_buy_amount(s)
                        MD_VELRELIN_Vars.Ar_MarketGoods(K, 8) = MD_VELRELIN_Vars.MarketGoods(Ar_DBGood_sort(j, 1), 6)             'Commodity_sell_amount(s)
                        MD_VELRELIN_Vars.Ar_MarketGoods(K, 9) = MD_VELRELIN_Vars.Ar_DBGoods(Ar_DBGood_sort(j, 1), 4)             'Commodity_avgprice(s)
                    End If
                Next
            End If
        Next

        ' TRows is the number of filled rows in the full list; K is reused as the row count of the
        ' short list.
        TRows = K
        K = 0
        For i = 1 To TRows
            ' Goods rows follow their header directly, so the header's goods are rows i+1 to
            ' i+count.
            If MD_VELRELIN_Vars.Ar_MarketGoods(i, 1) <> 0 Then
                For iC = 1 To MD_VELRELIN_Vars.Catgoods(MD_VELRELIN_Vars.Ar_MarketGoods(i, 1), 1)
                    If MD_VELRELIN_Vars.Ar_MarketGoods(i + iC, 6) <> 0 Then
                        ' The header is copied only once, when the first good with a non-zero sell
                        ' value is found. Copying a good resets goodsFound, so the next category's
                        ' header can be copied again.
                        If goodsFound = False Then
                            K = K + 1
                            Ar_MarketGoods_temp(K, 1) = MD_VELRELIN_Vars.Ar_MarketGoods(i, 1)
                            Ar_MarketGoods_temp(K, 2) = MD_VELRELIN_Vars.Ar_MarketGoods(i, 2)
                            Ar_MarketGoods_temp(K, 3) = MD_VELRELIN_Vars.Ar_MarketGoods(i, 3)
                            Ar_MarketGoods_temp(K, 4) = MD_VELRELIN_Vars.Ar_MarketGoods(i, 4)
                            Ar_MarketGoods_temp(K, 5) = MD_VELRELIN_Vars.Ar_MarketGoods(i, 5)
                            Ar_MarketGoods_temp(K, 6) = MD_VELRELIN_Vars.Ar_MarketGoods(i, 6)
                            Ar_MarketGoods_temp(K, 7) = MD_VELRELIN_Vars.Ar_MarketGoods(i, 7)
                            Ar_MarketGoods_temp(K, 8) = MD_VELRELIN_Vars.Ar_MarketGoods(i, 8)
                            Ar_MarketGoods_temp(K, 9) = MD_VELRELIN_Vars.Ar_MarketGoods(i, 9)
                            goodsFound = True
                            Exit For
                        End If
                    End If
                Next
                ' iC ends past the count only when no good in the category has a non-zero sell
                ' value. Moving i by the count, followed by Next, jumps past those goods: a header
                ' at row 1 with 3 goods continues at row 5.
                If iC > MD_VELRELIN_Vars.Catgoods(MD_VELRELIN_Vars.Ar_MarketGoods(i, 1), 1) Then

                    i = i + MD_VELRELIN_Vars.Catgoods(MD_VELRELIN_Vars.Ar_MarketGoods(i, 1), 1)
                End If
            Else
                If MD_VELRELIN_Vars.Ar_MarketGoods(i, 6) <> 0 Then
                    K = K + 1
                    Ar_MarketGoods_temp(K, 1) = MD_VELRELIN_Vars.Ar_MarketGoods(i, 1)
                    Ar_MarketGoods_temp(K, 2) = MD_VELRELIN_Vars.Ar_MarketGoods(i, 2)
                    Ar_MarketGoods_temp(K, 3) = MD_VELRELIN_Vars.Ar_MarketGoods(i, 3)
                    Ar_MarketGoods_temp(K, 4) = MD_VELRELIN_Vars.Ar_MarketGoods(i, 4)
                    Ar_MarketGoods_temp(K, 5) = MD_VELRELIN_Vars.Ar_MarketGoods(i, 5)
                    Ar_MarketGoods_temp(K, 6) = MD_VELRELIN_Vars.Ar_MarketGoods(i, 6)
                    Ar_MarketGoods_temp(K, 7) = MD_VELRELIN_Vars.Ar_MarketGoods(i, 7)
                    Ar_MarketGoods_temp(K, 8) = MD_VELRELIN_Vars.Ar_MarketGoods(i, 8)
                    Ar_MarketGoods_temp(K, 9) = MD_VELRELIN_Vars.Ar_MarketGoods(i, 9)
                    goodsFound = False
                End If
            End If
        Next

        ' Snapshot of the full list, taken only when Set_OldData is set. Clearing the flag keeps
        ' that snapshot through later calls until the flag is set again.
        If MD_VELRELIN_Vars.Set_OldData = True Then
            For i = 1 To MD_VELRELIN_Vars.AzGoods + MD_VELRELIN_Vars.AzCategory - 1
                If i <= UBound(MD_VELRELIN_Vars.Ar_MarketGoods, 1) Then
                    For q = 1 To 9
                        MD_VELRELIN_Vars.Ar_MarketGoods_old(i, q) = MD_VELRELIN_Vars.Ar_MarketGoods(i, q)
                    Next
                End If
            Next
            MD_VELRELIN_Vars.Set_OldData = False
        End If

        ' Row count of the short list that was built in the temporary array.
        MD_VELRELIN_Vars.AzMinGoods = K
        ReDim MD_VELRELIN_Vars.Ar_MarketMinGoods(MD_VELRELIN_Vars.AzMinGoods, 9)
        For i = 1 To MD_VELRELIN_Vars.AzMinGoods
            For q = 1 To 9
                MD_VELRELIN_Vars.Ar_MarketMinGoods(i, q) = Ar_MarketGoods_temp(i, q)
            Next
        Next

        If MD_VELRELIN_Vars.AzMinGoods <> 0 Then
            ReDim MD_VELRELIN_Vars.Ar_MarketMinGoods_old(MD_VELRELIN_Vars.AzMinGoods, 9)
            For i = 1 To MD_VELRELIN_Vars.AzMinGoods
                For j = 1 To TRows
                    ' Each short-list row gets the snapshot row found at the same position as the
                    ' full-list row with the same column 2 value.
                    If MD_VELRELIN_Vars.Ar_MarketGoods(j, 2) = MD_VELRELIN_Vars.Ar_MarketMinGoods(i, 2) Then
                        For q = 1 To 9
                            MD_VELRELIN_Vars.Ar_MarketMinGoods_old(i, q) = MD_VELRELIN_Vars.Ar_MarketGoods_old(j, q)
                        Next
                    End If
                Next
            Next
        Else
            ' When no good has a non-zero sell value, the old short list is instead sized like the
            ' full list and filled from the current full list.
            ReDim MD_VELRELIN_Vars.Ar_MarketMinGoods_old(MD_VELRELIN_Vars.AzGoods + MD_VELRELIN_Vars.AzCategory - 1, 9)
            For i = 1 To MD_VELRELIN_Vars.AzGoods + MD_VELRELIN_Vars.AzCategory - 1
                If i <= UBound(MD_VELRELIN_Vars.Ar_MarketGoods, 1) Then
                    For q = 1 To 9
                        MD_VELRELIN_Vars.Ar_MarketMinGoods_old(i, q) = MD_VELRELIN_Vars.Ar_MarketGoods(i, q)
                    Next
                End If
            Next
        End If

        'sort by Category ID
        Call ArrSort(1, MD_VELRELIN_Vars.Ar_DBCategory, MD_VELRELIN_Vars.AzCategory)

    End Sub


End Module
