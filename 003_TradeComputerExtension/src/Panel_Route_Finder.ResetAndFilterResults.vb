' Clears and refills an eight-row route-finder result list. Reset_List hides every per-row control
' for rows 1 to 8, plus the scrollbar, preview, start and highlight controls. Filter_Results
' rebuilds RF_ResultTable from Ar_MarketList only when NewSearch is set. It then filters and sorts
' the table through dv_stand and copies the rows into the 1-based array Ar_FTRTS_Results, with
' AzFTRTS_Results holding the count. It finishes by sizing the scrollbar for an eight-row window
' and showing the count.
Partial Public Class Panel_Route_Finder
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each control is found by name prefix plus row number, anywhere in the nested control tree.
    ''' All 21 names must exist for every row, because indexing (0) into the empty array that Find
    ''' returns for a missing name raises IndexOutOfRangeException.
    ''' </summary>
    Public Sub Reset_List()
        Dim cnt As Long
        Dim m_dest_p As String = "To_Planetary"
        Dim m_from_p As String = "From_Planetary"
        Dim m_dest_i As String = "To_Market"
        Dim m_from_i As String = "From_Market"
        Dim s_dest_i As String = "To_Star"
        Dim s_from_i As String = "From_Star"
        Dim l_dest_i As String = "To_LS"
        Dim l_from_i As String = "From_LS"
        Dim g_dest_i As String = "To_Good"
        Dim g_from_i As String = "From_Good"
        Dim gp_dest_i As String = "To_Profit"
        Dim gp_from_i As String = "From_Profit"
        Dim g_dist As String = "Distance"
        Dim t_profit As String = "Total"
        Dim back_c As String = "Back"
        Dim m_dest_icon As String = "To_Icon"
        Dim m_from_icon As String = "From_Icon"
        Dim m_dest_stock As String = "To_Stock"
        Dim m_from_stock As String = "From_Stock"
        Dim m_dest_age As String = "To_Age"
        Dim m_from_age As String = "From_Age"
        cnt = 1
        ' Rows run 1 to 8: cnt is incremented after the body and the loop stops once it reaches 9.
        Do
            Dim DestPlanet As Control() = Me.Controls.Find(m_dest_p & cnt, True)
            Dim FromPlanet As Control() = Me.Controls.Find(m_from_p & cnt, True)
            Dim DestName As Control() = Me.Controls.Find(m_dest_i & cnt, True)
            Dim FromName As Control() = Me.Controls.Find(m_from_i & cnt, True)
            Dim DestStar As Control() = Me.Controls.Find(s_dest_i & cnt, True)
            Dim FromStar As Control() = Me.Controls.Find(s_from_i & cnt, True)
            Dim DestLS As Control() = Me.Controls.Find(l_dest_i & cnt, True)
            Dim FromLS As Control() = Me.Controls.Find(l_from_i & cnt, True)
            Dim GoodDestName As Control() = Me.Controls.Find(g_dest_i & cnt, True)
            Dim GoodFromName As Control() = Me.Controls.Find(g_from_i & cnt, True)
            Dim GoodDestProfit As Control() = Me.Controls.Find(gp_dest_i & cnt, True)
            Dim GoodFromProfit As Control() = Me.Controls.Find(gp_from_i & cnt, True)
            Dim GoodDist As Control() = Me.Controls.Find(g_dist & cnt, True)
            Dim GoodTotalProfit As Control() = Me.Controls.Find(t_profit & cnt, True)
            Dim BackColor As Control() = Me.Controls.Find(back_c & cnt, True)
            Dim DestIcon As Control() = Me.Controls.Find(m_dest_icon & cnt, True)
            Dim FromIcon As Control() = Me.Controls.Find(m_from_icon & cnt, True)
            Dim DestStock As Control() = Me.Controls.Find(m_dest_stock & cnt, True)
            Dim FromStock As Control() = Me.Controls.Find(m_from_stock & cnt, True)
            Dim DestAge As Control() = Me.Controls.Find(m_dest_age & cnt, True)
            Dim FromAge As Control() = Me.Controls.Find(m_from_age & cnt, True)
            DestPlanet(0).Visible = False
            FromPlanet(0).Visible = False
            DestName(0).Visible = False
            FromName(0).Visible = False
            DestStar(0).Visible = False
            FromStar(0).Visible = False
            DestLS(0).Visible = False
            FromLS(0).Visible = False
            GoodDestName(0).Visible = False
            GoodFromName(0).Visible = False
            GoodDestProfit(0).Visible = False
            GoodFromProfit(0).Visible = False
            GoodDist(0).Visible = False
            GoodTotalProfit(0).Visible = False
            BackColor(0).Visible = False
            DestIcon(0).Visible = False
            FromIcon(0).Visible = False
            DestStock(0).Visible = False
            FromStock(0).Visible = False
            DestAge(0).Visible = False
            FromAge(0).Visible = False
            cnt += 1
        Loop Until cnt = 9
        TR_Scrollbar.Visible = False
        BTN_Preview.Visible = False
        BTN_Start.Visible = False
        Row_Highlight.Visible = False
        ' DoEvents lets the form repaint the hidden controls before returning, and also lets other
        ' queued events run at this point.
        Application.DoEvents()
    End Sub 'Route Finder: Clear list of eventually cached data
    Public Sub Filter_Results()
        Dim RowCount As Integer
        Dim filter_SQL As String
        Dim sort As String
        Dim counter As Long
        Dim rrt_result As DataTable
        Dim FilteredRows As DataRow

        ' The table is rebuilt only after a new search; the flag is cleared first, and later calls
        ' just re-filter and re-sort the existing rows.
        If NewSearch = True Then
            NewSearch = False

            RF_ResultTable.Clear()
            If Not IsNothing(Ar_MarketList) Then
                ' Each Ar_MarketList row becomes one table row of 20 values. Table columns 0 to 6
                ' use the market in column 1 (star system, distance, type category), and columns 7
                ' to 13 use the market in column 3. Stock comes from ArData_Stock, indexed by
                ' column 5 or 9 together with that market, and the last two values are the two
                ' markets' last updates.
                For RCnt As Integer = 0 To UBound(Ar_MarketList, 1) Step 1
                    RF_ResultTable.Rows.Add(Ar_MarketList(RCnt, 1), Ar_MarketList(RCnt, 2), Ar_DBRegMarkets(Ar_MarketList(RCnt, 1), DBReg.StarSystem),
                                        Ar_DBRegMarkets(Ar_MarketList(RCnt, 1), DBReg.StarDistance), Ar_DBType(Ar_DBRegMarkets(Ar_MarketList(RCnt, 1), DBReg.MarketType), DBType.Category),
                                        Ar_MarketList(RCnt, 6), Ar_MarketList(RCnt, 7), Ar_MarketList(RCnt, 3), Ar_MarketList(RCnt, 4), Ar_DBRegMarkets(Ar_MarketList(RCnt, 3), DBReg.StarSystem),
                                        Ar_DBRegMarkets(Ar_MarketList(RCnt, 3), DBReg.StarDistance), Ar_DBType(Ar_DBRegMarkets(Ar_MarketList(RCnt, 3), DBReg.MarketType), DBType.Category),
                                        Ar_MarketList(RCnt, 10), Ar_MarketList(RCnt, 11), Ar_MarketList(RCnt, 8), Ar_MarketList(RCnt, 12),
                                        ArData_Stock(Ar_MarketList(RCnt, 5), Ar_MarketList(RCnt, 1)), ArData_Stock(Ar_MarketList(RCnt, 9), Ar_MarketList(RCnt, 3)),
                                        Ar_DBRegMarkets(Ar_MarketList(RCnt, 1), DBReg.LastUpdate), Ar_DBRegMarkets(Ar_MarketList(RCnt, 3), DBReg.LastUpdate))
                    ' Keeps the form responsive while a large list is loaded.
                    Application.DoEvents()
                Next
            End If
        End If
        RowCount = 0
        ' A Sort_Dir_Icon text of "a" selects the F-prefixed column and anything else selects the
        ' T-prefixed one; the direction comes separately from TS_Sort_Dir.
        If Sort_Dir_Icon.Text <> "a" Then RowCount = 1
        counter = 0
        If RowCount = 0 Then sort = "F" Else sort = "T"
        ' Odd sort IDs offset by FromTo_Mod pick the suffix. For example, icon "a", TS_SortID 7,
        ' FromTo_Mod 0 and TS_Sort_Dir 1 give "FGoodName asc".
        If TS_SortID = 1 + FromTo_Mod Then sort &= "MarketName"
        If TS_SortID = 3 + FromTo_Mod Then sort &= "StarSystem"
        If TS_SortID = 5 + FromTo_Mod Then sort &= "Position"
        If TS_SortID = 7 + FromTo_Mod Then sort &= "GoodName"
        If TS_SortID = 9 + FromTo_Mod Then sort &= "GoodProfit"
        If TS_SortID = 17 + FromTo_Mod Then sort &= "Stock"
        If TS_SortID = 19 + FromTo_Mod Then sort &= "Age"
        ' IDs 15 and 16 replace the whole string, since Distance and Total have no F/T variant.
        If TS_SortID = 15 Then sort = "Distance"
        If TS_SortID = 16 Then sort = "Total"
        If TS_Sort_Dir = 1 Then sort &= " asc" Else sort &= " desc"

        filter_SQL = ""
        ' LIKE without wildcards matches the whole value. If both toggles are black, the next line
        ' overwrites this filter, and an empty filter keeps every row.
        If TF_Space.BackColor = Color.Black Then filter_SQL = "FType LIKE 'PLANETARY' AND TType LIKE 'PLANETARY'"
        If TF_Planetary.BackColor = Color.Black Then filter_SQL = "FType LIKE '*PO*' AND TType LIKE '*PO*'"


        dv_stand = RF_ResultTable.DefaultView
        dv_stand.RowFilter = filter_SQL
        dv_stand.Sort = sort
        ' ToTable copies the filtered, sorted view, so the array below follows its order.
        rrt_result = dv_stand.ToTable
        AzFTRTS_Results = rrt_result.Rows.Count
        ' ReDim gives indices 0 to count and 0 to 18. Filling starts at 1, so row N holds the Nth
        ' result and row 0 and column 0 stay unused.
        ReDim Ar_FTRTS_Results(AzFTRTS_Results, 18)
        For Each FilteredRows In rrt_result.Rows
            Application.DoEvents()
            counter += 1
            ' Odd array columns take the first-half value and even columns the matching
            ' second-half value. The exceptions are columns 13 and 14, which take table columns 14
            ' and 15; the last-update columns 18 and 19 are not copied.
            Ar_FTRTS_Results(counter, 1) = FilteredRows(4).ToString
            Ar_FTRTS_Results(counter, 2) = FilteredRows(11).ToString
            Ar_FTRTS_Results(counter, 3) = FilteredRows(1).ToString
            Ar_FTRTS_Results(counter, 4) = FilteredRows(8).ToString
            Ar_FTRTS_Results(counter, 5) = FilteredRows(2).ToString
            Ar_FTRTS_Results(counter, 6) = FilteredRows(9).ToString
            ' The numeric conversions parse the cell text, so an empty or non-numeric cell raises
            ' InvalidCastException.
            Ar_FTRTS_Results(counter, 7) = CInt(FilteredRows(3).ToString)
            Ar_FTRTS_Results(counter, 8) = CInt(FilteredRows(10).ToString)
            Ar_FTRTS_Results(counter, 9) = FilteredRows(5).ToString
            Ar_FTRTS_Results(counter, 10) = FilteredRows(12).ToString
            Ar_FTRTS_Results(counter, 11) = CDec(FilteredRows(6).ToString)
            Ar_FTRTS_Results(counter, 12) = CDec(FilteredRows(13).ToString)
            Ar_FTRTS_Results(counter, 13) = CDbl(FilteredRows(14).ToString)
            Ar_FTRTS_Results(counter, 14) = CLng(FilteredRows(15).ToString)
            Ar_FTRTS_Results(counter, 15) = CInt(FilteredRows(16).ToString)
            Ar_FTRTS_Results(counter, 16) = CInt(FilteredRows(17).ToString)
            Ar_FTRTS_Results(counter, 17) = CInt(FilteredRows(0).ToString)
            Ar_FTRTS_Results(counter, 18) = CInt(FilteredRows(7).ToString)
        Next
        ' Eight rows fit on screen, so eight or fewer results need no scrolling.
        If AzFTRTS_Results < 9 Then
            TR_Scrollbar.Value = 0
            TR_Scrollbar.Maximum = 0
            TR_Scrollbar.Visible = False
        Else
            ' The range is reset only when TR_RowID is 0; otherwise the scrollbar keeps its
            ' settings. For example, 20 results give a Maximum of 12.
            If TR_RowID = 0 Then
                TR_Scrollbar.Value = 0
                TR_Scrollbar.Maximum = AzFTRTS_Results - 8
                TR_Scrollbar.Visible = True
            Else
            End If
        End If
        ' The count is shown with thousands grouping, for example 1234 as "1,234" in an English
        ' culture, followed by the localized label from CheckLang.
        TXT_Found.Text = "[" & Format(AzFTRTS_Results, "###,###,###,##0") & " " & CheckLang("DISPLAYED ENTRIES") & "]"
    End Sub 'Route Finder: Refresh found data according filter
End Class
