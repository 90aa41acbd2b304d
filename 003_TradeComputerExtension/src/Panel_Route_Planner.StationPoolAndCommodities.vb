' Builds the two lists the route planner shows for a chosen market: the candidate markets for the
' next stop, and that market's buyable (export) and sellable (import) commodities.
' Calc_StationPool picks market indices from Ar_DBRegMarkets using the trade register Ar_TradeReg,
' star distances and the planner's mode flags. Calc_Commodities either builds a one-sided list
' directly or starts eight Proc_Commodities workers, each filling its own slice of
' ArExport/ArImport. It then waits on Proc_busy, merges the slices, sorts them and sets the
' scrollbars. The workers must have ArExport, ArImport and Proc_busy ReDim'd by Calc_Commodities
' before they start.
Imports System.Data.SQLite

Partial Public Class Panel_Route_Planner
    Inherits System.Windows.Forms.Form

#Region "Variables"


#End Region

#Region "Sub/Functions"

    ''' <summary>
    ''' Returns 1-based indices into Ar_DBRegMarkets; SID is used only when Follow is True, as the
    ''' market to search around. Column 2 of Ar_TradeReg holds such market indices, and column 3 of
    ''' Ar_DBRegMarkets is the star ID passed to GetStarDistance.
    ''' </summary>
    Public Function Calc_StationPool(Follow As Boolean, Optional SID As Integer = 0) As List(Of Integer)
        Dim DistAC As Double
        Dim DistAB As Double
        Dim LC_AC As Integer
        Dim LC_AB As Integer
        Dim LC_Pool As New List(Of Integer)
        Dim LC_PoolExlude As New List(Of Integer)

        ' A system or market name filter skips all distance rules unless Follow is set; otherwise
        ' the pool depends on how many register rows exist.
        If (SetSystemName = "" And SetMarketName = "") Or Follow Then

            ' LC_AC is the market of the last register row. LC_AB becomes the market before the
            ' last row whose market is 0, or SID when following. Filled rows other than the last
            ' go into the exclusion list so markets already on the route are not offered again.
            If AZMode Then
                LC_AC = Ar_TradeReg(AzTradeReg, 2)

                For ii As Integer = 1 To AzTradeReg
                    If Not Follow Then
                        If Ar_TradeReg(ii, 2) = 0 Then
                            LC_AB = Ar_TradeReg(ii - 1, 2)
                        Else
                            If ii < AzTradeReg Then LC_PoolExlude.Add(Ar_TradeReg(ii, 2))
                        End If
                    Else
                        LC_AB = SID
                        If Ar_TradeReg(ii, 2) > 0 Then
                            If ii < AzTradeReg Then LC_PoolExlude.Add(Ar_TradeReg(ii, 2))
                        End If
                    End If
                Next

            End If

            For i As Integer = 1 To AzDBRegMarkets
                ' With fewer than two register rows, any market whose star is within
                ' Search_PlannerRange of the current star qualifies.
                If AzTradeReg < 2 Then
                    If GetStarDistance(Current.StarID, Ar_DBRegMarkets(i, 3)) <= Search_PlannerRange Then
                        LC_Pool.Add(i)
                    End If
                ElseIf AzTradeReg = 2 Then
                    LC_AB = Ar_TradeReg(1, 2)
                    ' In ABMode the search centres on the first registered market, within
                    ' Station2Station; otherwise on the current star. Either way the registered
                    ' market itself is left out.
                    If ABMode Then
                        If GetStarDistance(Ar_DBRegMarkets(LC_AB, 3), Ar_DBRegMarkets(i, 3)) <= Station2Station And Not i = LC_AB Then
                            LC_Pool.Add(i)
                        End If
                    Else
                        If GetStarDistance(Current.StarID, Ar_DBRegMarkets(i, 3)) <= Search_PlannerRange And Not i = LC_AB Then
                            LC_Pool.Add(i)
                        End If
                    End If
                Else
                    ' A candidate must lie within Station2Station of LC_AB and no farther from
                    ' LC_AC than a share of the LC_AB to LC_AC distance. With a distance of 40,
                    ' Fastest accepts up to 20, Balanced up to 30, and anything else up to 40.
                    If AZMode Then

                        If Not LC_PoolExlude.Contains(i) Then
                            If GetStarDistance(Ar_DBRegMarkets(LC_AB, 3), Ar_DBRegMarkets(i, 3)) <= Station2Station Then
                                DistAC = GetStarDistance(Ar_DBRegMarkets(LC_AC, 3), Ar_DBRegMarkets(i, 3))
                                DistAB = GetStarDistance(Ar_DBRegMarkets(LC_AC, 3), Ar_DBRegMarkets(LC_AB, 3))

                                If AutoComplete Then
                                    If Preset_Fastest Then
                                        If DistAC <= DistAB * 0.5 Then LC_Pool.Add(i)
                                    ElseIf Preset_Balanced Then
                                        If DistAC <= DistAB * 0.75 Then LC_Pool.Add(i)
                                    Else
                                        If DistAC <= DistAB Then LC_Pool.Add(i)
                                    End If
                                Else
                                    If DistAC <= DistAB Then LC_Pool.Add(i)
                                End If
                            End If
                        End If
                    Else
                        ' Outside AZMode, longer registers still search around the first
                        ' registered market only.
                        LC_AB = Ar_TradeReg(1, 2)
                        If GetStarDistance(Ar_DBRegMarkets(LC_AB, 3), Ar_DBRegMarkets(i, 3)) <= Station2Station Then
                            LC_Pool.Add(i)
                        End If
                    End If
                End If
            Next
        Else
            ' A market whose system name and market name both match is added once per match, so it
            ' can appear twice in the pool.
            For i As Integer = 1 To AzDBRegMarkets
                If Ar_DBRegMarkets(i, 4) = SetSystemName Then
                    LC_Pool.Add(i)
                End If

                If Ar_DBRegMarkets(i, 2) = SetMarketName Then
                    LC_Pool.Add(i)
                End If
            Next
        End If

        Return LC_Pool
    End Function

    ''' <summary>
    ''' Fills Ar_Station_EXP (six columns) and Ar_Station_IMP (four columns) for the selected market
    ''' and sets AzStation_EXP/AzStation_IMP to their row counts; during AutoComplete the grids and
    ''' wait labels are left untouched.
    ''' </summary>
    Public Sub Calc_Commodities()

        'set waitmessages visible
        If Not AutoComplete Then
            AzStation_IMP = 0
            AzStation_EXP = 0

            Show_Export()
            Show_Import()
            WaitForBuyGoodsCalc.Visible = True
            WaitForSellGoodsCalc.Visible = True
        End If
        'for autocomplete no need to renew datagrid so it is greyd out

        Dim EE As Object

        ' With AZMode and exactly two register rows, only imports are listed. A single all-zero
        ' export row is kept and EX_SelectID is set to 1, which also skips the import preselection
        ' further down.
        If AZMode And AzTradeReg = 2 Then
            AzStation_EXP = 1
            ReDim Ar_Station_EXP(AzStation_EXP - 1, 6)
            Ar_Station_EXP(0, 1) = 0
            Ar_Station_EXP(0, 2) = 0
            Ar_Station_EXP(0, 3) = 0
            Ar_Station_EXP(0, 4) = 0
            Ar_Station_EXP(0, 5) = 0
            Ar_Station_EXP(0, 6) = 0
            EX_SelectID = 1

            Dim LC_AC As Integer
            Dim LC_AB As Integer

            LC_AC = Ar_StationPool(TS_SelectID - 1)
            LC_AB = 0
            ' Sized for every commodity up front; AzStation_IMP afterwards tells how many leading
            ' rows are filled. Column 3 is sell price minus Ar_DBGoods column 4.
            ReDim Ar_Station_IMP(AzGoods - 1, 4)
            For i = 1 To AzGoods

                System.Windows.Forms.Application.DoEvents()

                If Not ArData_Sell(i, LC_AC) = 0 And Ar_Exclude(i) = 0 Then

                    Ar_Station_IMP(LC_AB, 1) = Ar_DBGoods(i, 1)
                    Ar_Station_IMP(LC_AB, 2) = ArData_Sell(i, LC_AC)
                    Ar_Station_IMP(LC_AB, 3) = ArData_Sell(i, LC_AC) - Ar_DBGoods(i, 4)
                    Ar_Station_IMP(LC_AB, 4) = ArData_Stock(i, LC_AC)

                    LC_AB += 1
                End If
            Next i
            AzStation_IMP = LC_AB
        Else
            ' Index 0 of the first dimension is unused; workers 1 to 8 each own the slice at their
            ' own index, so they never write the same cells.
            ReDim Proc_busy(8)
            ReDim ArExport(8, AzGoods, 6)
            ReDim ArImport(8, AzGoods, 4)
            Dim c1 As New Action(AddressOf Proc_Commodities1)
            c1.BeginInvoke(Nothing, Nothing)
            Dim c2 As New Action(AddressOf Proc_Commodities2)
            c2.BeginInvoke(Nothing, Nothing)
            Dim c3 As New Action(AddressOf Proc_Commodities3)
            c3.BeginInvoke(Nothing, Nothing)
            Dim c4 As New Action(AddressOf Proc_Commodities4)
            c4.BeginInvoke(Nothing, Nothing)
            Dim c5 As New Action(AddressOf Proc_Commodities5)
            c5.BeginInvoke(Nothing, Nothing)
            Dim c6 As New Action(AddressOf Proc_Commodities6)
            c6.BeginInvoke(Nothing, Nothing)
            Dim c7 As New Action(AddressOf Proc_Commodities7)
            c7.BeginInvoke(Nothing, Nothing)
            Dim c8 As New Action(AddressOf Proc_Commodities8)
            c8.BeginInvoke(Nothing, Nothing)


            ' Spins with DoEvents until each worker sets its Proc_busy flag, so the UI keeps
            ' responding; the merge below must not start earlier.
            For i = 1 To 8
wait:
                If Not Proc_busy(i) Then
                    System.Windows.Forms.Application.DoEvents()
                    GoTo wait
                End If
            Next

            'Waiting for end of calc and count lines
            For i = 1 To 8
                ' Each worker stores its row count in cell (n,0,0). Column 0 is never used for
                ' data, so the count does not clash with the worker's first row.
                AzStation_EXP += ArExport(i, 0, 0)
                AzStation_IMP += ArImport(i, 0, 0)
            Next
            'redim ArArrays
            ReDim Ar_Station_EXP(AzStation_EXP - 1, 6)
            ReDim Ar_Station_IMP(AzStation_IMP - 1, 4)
            'Redim lC_Iteration
            Dim LC_AB As Integer = 0
            Dim LC_AC As Integer = 0
            'Transfer arDatas into target array
            For k = 1 To 8
                ' Rows are copied worker by worker, so before sorting the order follows the worker
                ' number, not the commodity number.
                For i = 0 To ArExport(k, 0, 0) - 1
                    Ar_Station_EXP(LC_AB, 1) = ArExport(k, i, 1)
                    Ar_Station_EXP(LC_AB, 2) = ArExport(k, i, 2)
                    Ar_Station_EXP(LC_AB, 3) = ArExport(k, i, 3)
                    Ar_Station_EXP(LC_AB, 4) = ArExport(k, i, 4)
                    Ar_Station_EXP(LC_AB, 5) = ArExport(k, i, 5)
                    Ar_Station_EXP(LC_AB, 6) = ArExport(k, i, 6)
                    LC_AB += 1
                Next i
                For ii = 0 To ArImport(k, 0, 0) - 1
                    Ar_Station_IMP(LC_AC, 1) = ArImport(k, ii, 1)
                    Ar_Station_IMP(LC_AC, 2) = ArImport(k, ii, 2)
                    Ar_Station_IMP(LC_AC, 3) = ArImport(k, ii, 3)
                    Ar_Station_IMP(LC_AC, 4) = ArImport(k, ii, 4)
                    LC_AC += 1
                Next ii
            Next k
        End If
        ' ArrSort gets -6 for the export list and -3 for the import list; a single row needs no
        ' sorting.
        EE = -6

        If AzStation_EXP > 1 Then ArrSort(EE, Ar_Station_EXP, AzStation_EXP - 1)

        EE = -3
        If AzStation_IMP > 1 Then ArrSort(EE, Ar_Station_IMP, AzStation_IMP - 1)

        If Not AutoComplete Then
            ' Seven rows are visible at once, so 10 rows give a maximum of 3; seven or fewer rows
            ' disable scrolling.
            If AzStation_EXP > 7 Then
                SE_Scrollbar.Maximum = AzStation_EXP - 7 'complete scrollmaximum coz AZ_ST_EXP >7
            Else
                SE_Scrollbar.Maximum = 0
            End If
            SE_Scrollbar.Value = 0

            If AzStation_IMP > 7 Then
                SI_Scrollbar.Maximum = AzStation_IMP - 7 'complete scrollmaximum coz AZ_ST_IMP >7
            Else
                SI_Scrollbar.Maximum = 0
            End If
            SI_Scrollbar.Value = 0

            If AzTradeReg > 1 And EX_SelectID = 0 Then
                SE_Scrollbar.Visible = False
                Dim LC_TR As Integer
                ' LC_TR picks the register row whose column 7 commodity is searched for in the
                ' import list: the second-to-last row in AZMode with more than two rows, else the
                ' last-but-one.
                If AZMode And AzTradeReg > 2 Then
                    LC_TR = AzTradeReg - 2
                Else
                    LC_TR = AzTradeReg - 1
                End If
                For ii = 0 To AzStation_IMP - 1
                    System.Windows.Forms.Application.DoEvents()
                    If Ar_Station_IMP(ii, 1) = Ar_TradeReg(LC_TR, 7) Then
                        IM_SelectID = ii + 1
                        ' The scrollbar value is clamped to its maximum, so a match at row 9 of 10
                        ' scrolls to 3 while IM_SelectID is still 10.
                        If ii > SI_Scrollbar.Maximum Then
                            SI_Scrollbar.Value = SI_Scrollbar.Maximum
                        Else
                            SI_Scrollbar.Value = ii
                        End If
                        Exit For
                    End If
                Next

            Else
                SE_Scrollbar.Visible = False
            End If

            WaitForSellGoodsCalc.Visible = False
            WaitForBuyGoodsCalc.Visible = False
        End If

    End Sub

    ''' <summary>
    ''' Worker 1 of 8: scans commodities 1, 9, 17 and so on for market SM_ID. SM_ID is the selected
    ''' pool entry, or AC_LID during AutoComplete.
    ''' </summary>
    Public Sub Proc_Commodities1()

        Dim n As Integer = 1
        Dim LC_PStock As Long = PStock
        Dim SM_ID As Long
        If Not AutoComplete Then
            SM_ID = Ar_StationPool(TS_SelectID - 1)
        Else
            SM_ID = AC_LID
        End If
        Dim iiEx As Long
        Dim iiIm As Long
        Dim com As Long
        Dim LC_FollowUp As List(Of Integer)

        iiEx = 0
        iiIm = 0

        Try
            ' Worker 1 alone writes a zeroed first row and counts it, so the merged export and
            ' import lists each contain one all-zero row.
            ArExport(n, iiEx, 1) = 0
            ArExport(n, iiEx, 2) = 0
            ArExport(n, iiEx, 3) = 0
            ArExport(n, iiEx, 4) = 0
            ArExport(n, iiEx, 5) = 0
            ArExport(n, iiEx, 6) = 0
            iiEx += 1

            ArImport(n, iiIm, 1) = 0
            ArImport(n, iiIm, 2) = 0
            ArImport(n, iiIm, 3) = 0
            ArImport(n, iiIm, 4) = 0
            iiIm += 1

            For com = (n - 1) + 1 To AzGoods Step 8 '(n-1)+1

                System.Windows.Forms.Application.DoEvents()

                ' An export needs a nonzero buy price, stock of at least PStock (read once when
                ' the worker starts) and no exclusion. Column 3 is buy price minus Ar_DBGoods
                ' column 4, and columns 5 and 6 take the first two values returned by
                ' Get_FollowUpData.
                If Not ArData_Buy(com, SM_ID) = 0 And ArData_Stock(com, SM_ID) >= LC_PStock And Ar_Exclude(com) = 0 Then
                    ArExport(n, iiEx, 1) = Ar_DBGoods(com, 1)
                    ArExport(n, iiEx, 2) = ArData_Buy(com, SM_ID)
                    ArExport(n, iiEx, 3) = ArData_Buy(com, SM_ID) - Ar_DBGoods(com, 4)
                    ArExport(n, iiEx, 4) = ArData_Stock(com, SM_ID)
                    LC_FollowUp = Get_FollowUpData(SM_ID, com)
                    ArExport(n, iiEx, 5) = LC_FollowUp(0)
                    ArExport(n, iiEx, 6) = LC_FollowUp(1)
                    iiEx += 1

                End If

                ' An import needs only a nonzero sell price and no exclusion; stock is recorded
                ' but not checked.
                If Not ArData_Sell(com, SM_ID) = 0 And Ar_Exclude(com) = 0 Then
                    ArImport(n, iiIm, 1) = Ar_DBGoods(com, 1)
                    ArImport(n, iiIm, 2) = ArData_Sell(com, SM_ID)
                    ArImport(n, iiIm, 3) = ArData_Sell(com, SM_ID) - Ar_DBGoods(com, 4)
                    ArImport(n, iiIm, 4) = ArData_Stock(com, SM_ID)
                    iiIm += 1
                End If
            Next


            ArExport(n, 0, 0) = iiEx
            ArImport(n, 0, 0) = iiIm
        Catch ex As Exception
            ' An exception leaves (n,0,0) at its ReDim value of zero, so nothing from this worker
            ' is merged.
            Debug_Errorlog(ex.ToString, "")
        End Try

        ' Set after the Try block so the wait loop in Calc_Commodities ends even when the scan
        ' failed.
        Proc_busy(n) = True
    End Sub

    ''' <summary>
    ''' Worker 2 of 8: same filters as worker 1 over commodities 2, 10, 18 and so on, but without a
    ''' leading zero row, so its data starts at row 0.
    ''' </summary>
    Public Sub Proc_Commodities2()

        Dim n As Integer = 2
        Dim LC_PStock As Long = PStock
        Dim SM_ID As Long
        If Not AutoComplete Then
            SM_ID = Ar_StationPool(TS_SelectID - 1)
        Else
            SM_ID = AC_LID
        End If
        Dim iiEx As Long
        Dim iiIm As Long
        Dim com As Long
        Dim LC_FollowUp As List(Of Integer)

        iiEx = 0
        iiIm = 0


        Try
            For com = (n - 1) + 1 To AzGoods Step 8 '(n-1)+1

                System.Windows.Forms.Application.DoEvents()

                If Not ArData_Buy(com, SM_ID) = 0 And ArData_Stock(com, SM_ID) >= LC_PStock And Ar_Exclude(com) = 0 Then
                    ArExport(n, iiEx, 1) = Ar_DBGoods(com, 1)
                    ArExport(n, iiEx, 2) = ArData_Buy(com, SM_ID)
                    ArExport(n, iiEx, 3) = ArData_Buy(com, SM_ID) - Ar_DBGoods(com, 4)
                    ArExport(n, iiEx, 4) = ArData_Stock(com, SM_ID)
                    LC_FollowUp = Get_FollowUpData(SM_ID, com)
                    ArExport(n, iiEx, 5) = LC_FollowUp(0)
                    ArExport(n, iiEx, 6) = LC_FollowUp(1)
                    iiEx += 1
                End If

                If Not ArData_Sell(com, SM_ID) = 0 And Ar_Exclude(com) = 0 Then
                    ArImport(n, iiIm, 1) = Ar_DBGoods(com, 1)
                    ArImport(n, iiIm, 2) = ArData_Sell(com, SM_ID)
                    ArImport(n, iiIm, 3) = ArData_Sell(com, SM_ID) - Ar_DBGoods(com, 4)
                    ArImport(n, iiIm, 4) = ArData_Stock(com, SM_ID)
                    iiIm += 1
                End If
            Next
            ArExport(n, 0, 0) = iiEx
            ArImport(n, 0, 0) = iiIm
        Catch ex As Exception
            Debug_Errorlog(ex.ToString, "")
        End Try

        ' Signals completion to the wait loop in Calc_Commodities whether or not an exception was
        ' logged.
        Proc_busy(n) = True
    End Sub

#End Region

End Class
