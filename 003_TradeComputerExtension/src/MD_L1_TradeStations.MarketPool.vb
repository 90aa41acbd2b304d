' Builds a pool of candidate markets and a pool of goods for the route search, then runs that
' search in parallel blocks and merges the results. L1_Calc_MarketPool keeps stations from
' Ar_StationBubble that pass the distance checks, filters them with a DataView built from the
' allegiance, pad and type flags, and stores the surviving IDs in Ar_MarketPool. L1_PP_FindRoutes
' starts up to six C6_FindRoute_Block routines on Ar_MarketPool, polls FindRouteBlockReady while
' updating the progress bar, and then copies each block's rows from Ar_FinalPool into
' Ar_MarketList.
Partial Module MD_L1_TradeStations
    Public Sub L1_Calc_MarketPool()
        Dim DT_MarketPool As New DataTable
        DT_MarketPool.Columns.Add("MarketID", Type.GetType("System.Int32"))
        DT_MarketPool.Columns.Add("MarketAllegiance", Type.GetType("System.Int32"))
        DT_MarketPool.Columns.Add("MarketPad")
        DT_MarketPool.Columns.Add("MarketType")

        Dim DT_GoodPool As New DataTable
        DT_GoodPool.Columns.Add("GoodID", Type.GetType("System.Int32"))
        Dim StationControl As Integer

        ' Scans at most 46001 bubble entries (indexes 0 to 46000), however long the array is.
        Dim ArLen As Integer = Ar_StationBubble.Count - 1
        If ArLen > 46000 Then
            ArLen = 46000
        End If

        For i = 0 To ArLen
            StationControl = Ar_StationBubble(i)
            ' Keeps a station only if column 7 is non-zero, the star found through column 3 is
            ' within Search_FinderRange, and column 9 does not exceed Distance2Star; column 12
            ' picks the Ar_DBType row that supplies pad and type.
            If Ar_DBRegMarkets(StationControl, 7) <> 0 And Ar_StarDistance(Ar_DBRegMarkets(StationControl, 3)) <= Search_FinderRange And Ar_DBRegMarkets(StationControl, 9) <= Distance2Star Then
                DT_MarketPool.Rows.Add(StationControl, Ar_DBRegMarkets(StationControl, 6), Ar_DBType(Ar_DBRegMarkets(StationControl, 12), 3), Ar_DBType(Ar_DBRegMarkets(StationControl, 12), 4))
            End If
        Next

        Dim FAll As String = "", FAlleg As String, FAllegU As String = "", FPad As String

        ' Joins each selected allegiance code with OR inside parentheses; for example, with only
        ' All_Emp and All_Fed set, the result is "(MarketAllegiance =2 OR MarketAllegiance =5)".
        If All_Ana Or All_Emp Or All_Ind Or All_All Or All_Fed Then FAllegU = "("
        If All_Ana Then FAllegU &= "MarketAllegiance =1"
        If All_Emp Or All_Ind Or All_All Or All_Fed Then
            If All_Ana Then FAllegU &= " OR "
        End If
        If All_Emp Then
            FAllegU &= "MarketAllegiance =2"
            If (All_Ind Or All_All Or All_Fed) AndAlso (All_Ana Or All_Emp) Then FAllegU &= " OR "
        End If
        If All_All Then
            FAllegU &= "MarketAllegiance =3"
            If (All_Ind Or All_Fed) AndAlso (All_Ana Or All_All Or All_Emp) Then FAllegU &= " OR "
        End If
        If All_Ind Then
            FAllegU &= "MarketAllegiance =4"
            If All_Fed AndAlso (All_Ana Or All_All Or All_Emp Or All_Ind) Then FAllegU &= " OR "
        End If
        If All_Fed Then FAllegU &= "MarketAllegiance =5"
        If All_Ana Or All_Emp Or All_Ind Or All_All Or All_Fed Then FAllegU &= ")"
        FAlleg = FAllegU
        FAllegU = ""

        ' Pad codes are joined the same way; with Pad_sml and Pad_lrg set, the result is
        ' "(MarketPad ='S' OR MarketPad ='L')".
        If Pad_sml Or Pad_med Or Pad_lrg Then
            FAlleg &= " AND "
            FAllegU = "("
        End If
        If Pad_sml Then
            FAllegU &= "MarketPad ='S'"
            If (Pad_med Or Pad_lrg) AndAlso Pad_sml Then FAllegU &= " OR "
        End If
        If Pad_med Then
            FAllegU &= "MarketPad ='M'"
            If Pad_lrg AndAlso (Pad_sml Or Pad_med) Then FAllegU &= " OR "
        End If
        If Pad_lrg Then FAllegU &= "MarketPad ='L'"
        If Pad_sml Or Pad_med Or Pad_lrg Then FAllegU &= ")"
        FPad = FAllegU

        ' Each cleared type flag adds a clause ending in " AND " to the front of the filter, so it
        ' joins the allegiance and pad clauses that follow.
        If Not FPlanetary Or Not FSpace Then
            If Not FPlanetary Then FAll &= "MarketType NOT LIKE 'PLANETARY' AND "
            If Not FSpace Then FAll &= "MarketType LIKE 'PLANETARY' AND "
        End If
        Dim dv As DataView = DT_MarketPool.DefaultView
        dv.RowFilter = FAll & FAlleg & FPad
        Dim t As DataTable = dv.ToTable
        StationControl = 0
        ' The array is sized from the filtered table, so an empty result gives an empty array.
        ReDim Ar_MarketPool(t.Rows.Count - 1)
        For Each dr As DataRow In t.Rows
            Ar_MarketPool(StationControl) = dr.Item(0).ToString
            StationControl += 1
        Next

        ' Goods are indexed from 1 to AzGoods; only those whose Ar_Exclude entry is 0 go into the
        ' pool, by their ID from column 1.
        For i = 1 To AzGoods
            If Ar_Exclude(i) = 0 Then
                DT_GoodPool.Rows.Add(Ar_DBGoods(i, 1))
            End If
        Next
        ReDim Ar_GoodPool(DT_GoodPool.Rows.Count - 1)
        StationControl = 0
        For Each dr As DataRow In DT_GoodPool.Rows
            Ar_GoodPool(StationControl) = dr.Item(0).ToString
            StationControl += 1
        Next

        ' One square matrix cell is kept for each pair of pool markets.
        ReDim StationProcessed(UBound(Ar_MarketPool), UBound(Ar_MarketPool))

    End Sub
    Public Sub L1_PP_FindRoutes()
        ReDim FindRouteBlockReady(6)
        AzProcessed = 0
        ' With fewer than six markets, one block handles the whole pool; BRT(4) receives the pool
        ' size.
        If Ar_MarketPool.Count > 0 Then
            If Ar_MarketPool.Count < 6 Then
                BRT(4) = Ar_MarketPool.Count
                Dim Block1 As New Action(AddressOf C6_FindRoute_Block1)
                Block1.BeginInvoke(Nothing, Nothing)
                ' Application.DoEvents keeps the UI responsive while the worker runs, and the
                ' progress bar shows AzProcessed as a percentage of the pool.
                Do Until FindRouteBlockReady(1) = True
                    Panel_Route_Finder.ProgressBar1.Value = (AzProcessed / Ar_MarketPool.Count) * 100
                    Application.DoEvents()
                Loop
                ' The flag is reset so the next search waits again.
                FindRouteBlockReady(1) = False
            Else
                ' Block size uses integer division; for example, 14 markets give 14 \ 6 = 2.
                BRT(4) = Ar_MarketPool.Count \ 6

                Dim Block1 As New Action(AddressOf C6_FindRoute_Block1)
                Block1.BeginInvoke(Nothing, Nothing)

                Dim Block2 As New Action(AddressOf C6_FindRoute_Block2)
                Block2.BeginInvoke(Nothing, Nothing)

                Dim Block3 As New Action(AddressOf C6_FindRoute_Block3)
                Block3.BeginInvoke(Nothing, Nothing)

                Dim Block4 As New Action(AddressOf C6_FindRoute_Block4)
                Block4.BeginInvoke(Nothing, Nothing)

                Dim Block5 As New Action(AddressOf C6_FindRoute_Block5)
                Block5.BeginInvoke(Nothing, Nothing)

                Dim Block6 As New Action(AddressOf C6_FindRoute_Block6)
                Block6.BeginInvoke(Nothing, Nothing)

                ' Waits for the blocks in order, 1 to 6, and resets each flag once its block has
                ' finished.
                For i = 1 To 6
                    Do Until FindRouteBlockReady(i) = True
                        Panel_Route_Finder.ProgressBar1.Value = (AzProcessed / Ar_MarketPool.Count) * 100
                        Application.DoEvents()
                    Loop
                    FindRouteBlockReady(i) = False
                Next

            End If
                ' Ar_FinalPool(j, 0, 0) is read as the row count for block j, and the six counts
                ' are added up to size the merged list.
                Dim AzMarket As Integer = 0
                For i = 1 To 6
                    AzMarket += Ar_FinalPool(i, 0, 0)
                Next

                ReDim Ar_MarketList(AzMarket - 1, 12)
                AzMarket = 0
                ' Copies columns 1 to 12 of each block's rows, in block order, into one list;
                ' column 0 of Ar_MarketList is never written.
                For j = 1 To 6
                    For k = 1 To CInt(Ar_FinalPool(j, 0, 0))
                        For z = 1 To 12
                            Ar_MarketList(AzMarket, z) = Ar_FinalPool(j, k, z)
                        Next
                        AzMarket += 1
                    Next
                Next
        End If
    End Sub

End Module
