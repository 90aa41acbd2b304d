' Builds a per-commodity summary of where goods can be bought within the player's trade range and
' shows it in ten fixed rows of labels on the form. Calc_FCommodity scans the stations in
' Ar_StationBubble for each commodity, optionally limited to the selected category, and stores the
' nearest distance, lowest buy price, largest stock and smallest age in Table_FCommodity, or
' Nothing when no commodity qualifies. Sort_FCommodity copies that table, sorted by name when that
' sort is active, into Ar_FC and AzFC and resets the scrollbar. Show_FCommodity then draws the ten
' visible rows starting at the scrollbar value. The steps must run in this order, because Show
' reads only Ar_FC and AzFC, and the sort button, scrollbar and mouse wheel handlers re-run the
' later steps.
Partial Public Class Panel_Trade_Overview
    Inherits System.Windows.Forms.Form

    '-------------------------------------------------------------------------------
    'Forms Variables
    '-------------------------------------------------------------------------------

    'All Forms
    '-------------------------------------------------------------------------------

    'FrmTO_FC = Commodities
    '-------------------------------------------------------------------------------


    '-------------------------------------------------------------------------------
    'Forms Functions (General)
    '-------------------------------------------------------------------------------

    'Trade Overview Commodity Subs
    '-----------------------------
    Public Sub Calc_FCommodity()

        Dim buyCommodity As Integer
        Dim buyStation As Integer
        Dim bestPrice As Integer
        ' Rows 0 to AzGoods-1 give one slot per commodity, so Zähler can never overflow it; column
        ' 0 is left unused and columns 1 to 6 hold ID, name, distance, price, stock and age.
        Dim Array_Temp(MD_VELRELIN_Vars.AzGoods - 1, 6)
        Dim Zähler As Integer
        Dim BuyDistance As Single

        Dim BuyData As Integer
        Dim BuyBefore As Integer

        Zähler = 0

        For buyCommodity = 1 To MD_VELRELIN_Vars.AzGoods

            ' The four aggregates reset for each commodity. Distance starts at the trade range so
            ' any qualifying station can only lower it, and the price sentinel 9999999 later tells
            ' whether any station qualified at all.
            BuyDistance = MD_VELRELIN_Vars.Player.Trade_Range
            bestPrice = 9999999
            BuyData = 0
            BuyBefore = 999

            ' When the button still shows the generic select text, no category filter applies and
            ' every commodity is scanned.
            If BTN_SelectItem.Text = CL_SelectCategory Then
                'Search in every Station
                For i As Integer = 0 To UBound(MD_VELRELIN_Vars.Ar_StationBubble)
                    buyStation = MD_VELRELIN_Vars.Ar_StationBubble(i)
                    ' A station counts only with a positive buy price, positive stock and its
                    ' system within trade range. VB's And does not short-circuit, so all three
                    ' lookups run even when an earlier test fails, and every index must be valid.
                    If MD_VELRELIN_Vars.ArData_Buy(buyCommodity, buyStation) > 0 And MD_VELRELIN_Vars.ArData_Stock(buyCommodity, buyStation) > 0 And MD_VELRELIN_Vars.Ar_StarDistance(MD_VELRELIN_Vars.Ar_DBRegMarkets(buyStation, 3)) <= MD_VELRELIN_Vars.Player.Trade_Range Then
                        ' When column 3 of the current ship type is "L", only stations with a
                        ' nonzero column 12 whose referenced type also has "L" in column 3 are
                        ' used; otherwise any station that passed the range check counts.
                        If MD_VELRELIN_Vars.Ar_DBShips(MD_VELRELIN_Vars.CurrentShip.ShipTypeID, 3) = "L" Then
                            If MD_VELRELIN_Vars.Ar_DBRegMarkets(buyStation, 12) <> 0 Then
                                If MD_VELRELIN_Vars.Ar_DBType(MD_VELRELIN_Vars.Ar_DBRegMarkets(buyStation, 12), 3) = "L" Then
                                    ' Each aggregate is kept separately, so nearest distance,
                                    ' lowest price, largest stock and smallest age may each come
                                    ' from a different station.
                                    If MD_VELRELIN_Vars.Ar_StarDistance(MD_VELRELIN_Vars.Ar_DBRegMarkets(buyStation, 3)) < BuyDistance Then BuyDistance = MD_VELRELIN_Vars.Ar_StarDistance(MD_VELRELIN_Vars.Ar_DBRegMarkets(buyStation, 3))
                                    If MD_VELRELIN_Vars.ArData_Buy(buyCommodity, buyStation) < bestPrice Then bestPrice = MD_VELRELIN_Vars.ArData_Buy(buyCommodity, buyStation)
                                    If MD_VELRELIN_Vars.ArData_Stock(buyCommodity, buyStation) > BuyData Then BuyData = MD_VELRELIN_Vars.ArData_Stock(buyCommodity, buyStation)
                                    ' Age is the whole-day OLE Automation value of the shifted
                                    ' current UTC date minus column 10 of the market. If column 10
                                    ' is three days lower than today's value, BuyBefore becomes 3.
                                    ' The starting value of 999 stays when no station qualifies.
                                    If Fix(DateTime.UtcNow.AddYears(1286).ToOADate()) - MD_VELRELIN_Vars.Ar_DBRegMarkets(buyStation, 10) < BuyBefore Then BuyBefore = CInt(Fix(DateTime.UtcNow.AddYears(1286).ToOADate()) - MD_VELRELIN_Vars.Ar_DBRegMarkets(buyStation, 10))
                                End If
                            End If
                        Else
                            If MD_VELRELIN_Vars.Ar_StarDistance(MD_VELRELIN_Vars.Ar_DBRegMarkets(buyStation, 3)) < BuyDistance Then BuyDistance = MD_VELRELIN_Vars.Ar_StarDistance(MD_VELRELIN_Vars.Ar_DBRegMarkets(buyStation, 3))
                            If MD_VELRELIN_Vars.ArData_Buy(buyCommodity, buyStation) < bestPrice Then bestPrice = MD_VELRELIN_Vars.ArData_Buy(buyCommodity, buyStation)
                            If MD_VELRELIN_Vars.ArData_Stock(buyCommodity, buyStation) > BuyData Then BuyData = MD_VELRELIN_Vars.ArData_Stock(buyCommodity, buyStation)
                            If Fix(DateTime.UtcNow.AddYears(1286).ToOADate()) - MD_VELRELIN_Vars.Ar_DBRegMarkets(buyStation, 10) < BuyBefore Then BuyBefore = CInt(Fix(DateTime.UtcNow.AddYears(1286).ToOADate()) - MD_VELRELIN_Vars.Ar_DBRegMarkets(buyStation, 10))
                        End If
                    End If
                Next
            Else
                ' Finds the category whose name in column 2 matches cCatName, and scans stations
                ' only when this commodity's category index in column 3 equals it.
                For i As Integer = 1 To MD_VELRELIN_Vars.AzCategory
                    If MD_VELRELIN_Vars.Ar_DBCategory(i, 2) = cCatName Then
                        If i = MD_VELRELIN_Vars.Ar_DBGoods(buyCommodity, 3) Then
                            'search every Station
                            For j As Integer = 0 To UBound(MD_VELRELIN_Vars.Ar_StationBubble)
                                buyStation = MD_VELRELIN_Vars.Ar_StationBubble(j)
                                If MD_VELRELIN_Vars.ArData_Buy(buyCommodity, buyStation) > 0 And MD_VELRELIN_Vars.ArData_Stock(buyCommodity, buyStation) > 0 And MD_VELRELIN_Vars.Ar_StarDistance(MD_VELRELIN_Vars.Ar_DBRegMarkets(buyStation, 3)) <= MD_VELRELIN_Vars.Player.Trade_Range Then
                                    If MD_VELRELIN_Vars.Ar_DBShips(MD_VELRELIN_Vars.CurrentShip.ShipTypeID, 3) = "L" Then
                                        If MD_VELRELIN_Vars.Ar_DBRegMarkets(buyStation, 12) <> 0 Then
                                            If MD_VELRELIN_Vars.Ar_DBType(MD_VELRELIN_Vars.Ar_DBRegMarkets(buyStation, 12), 3) = "L" Then
                                                If MD_VELRELIN_Vars.Ar_StarDistance(MD_VELRELIN_Vars.Ar_DBRegMarkets(buyStation, 3)) < BuyDistance Then BuyDistance = MD_VELRELIN_Vars.Ar_StarDistance(MD_VELRELIN_Vars.Ar_DBRegMarkets(buyStation, 3))
                                                If MD_VELRELIN_Vars.ArData_Buy(buyCommodity, buyStation) < bestPrice Then bestPrice = MD_VELRELIN_Vars.ArData_Buy(buyCommodity, buyStation)
                                                If MD_VELRELIN_Vars.ArData_Stock(buyCommodity, buyStation) > BuyData Then BuyData = MD_VELRELIN_Vars.ArData_Stock(buyCommodity, buyStation)
                                                If Fix(DateTime.UtcNow.AddYears(1286).ToOADate()) - MD_VELRELIN_Vars.Ar_DBRegMarkets(buyStation, 10) < BuyBefore Then BuyBefore = CInt(Fix(DateTime.UtcNow.AddYears(1286).ToOADate()) - MD_VELRELIN_Vars.Ar_DBRegMarkets(buyStation, 10))
                                            End If
                                        End If
                                    Else
                                        If MD_VELRELIN_Vars.Ar_StarDistance(MD_VELRELIN_Vars.Ar_DBRegMarkets(buyStation, 3)) < BuyDistance Then BuyDistance = MD_VELRELIN_Vars.Ar_StarDistance(MD_VELRELIN_Vars.Ar_DBRegMarkets(buyStation, 3))
                                        If MD_VELRELIN_Vars.ArData_Buy(buyCommodity, buyStation) < bestPrice Then bestPrice = MD_VELRELIN_Vars.ArData_Buy(buyCommodity, buyStation)
                                        If MD_VELRELIN_Vars.ArData_Stock(buyCommodity, buyStation) > BuyData Then BuyData = MD_VELRELIN_Vars.ArData_Stock(buyCommodity, buyStation)
                                        If Fix(DateTime.UtcNow.AddYears(1286).ToOADate()) - MD_VELRELIN_Vars.Ar_DBRegMarkets(buyStation, 10) < BuyBefore Then BuyBefore = CInt(Fix(DateTime.UtcNow.AddYears(1286).ToOADate()) - MD_VELRELIN_Vars.Ar_DBRegMarkets(buyStation, 10))
                                    End If
                                End If
                            Next
                        End If
                        ' Leaves the category loop after the first name match, whether or not the
                        ' commodity belonged to it, so later categories with the same name are
                        ' never checked.
                        Exit For
                    End If
                Next
            End If

            ' A price still at the sentinel means no station qualified, so the commodity is left
            ' out of the list.
            If bestPrice < 9999999 Then
                Array_Temp(Zähler, 1) = buyCommodity
                Array_Temp(Zähler, 2) = UCase(MD_VELRELIN_Vars.Ar_DBGoods(buyCommodity, 2))
                Array_Temp(Zähler, 3) = BuyDistance
                Array_Temp(Zähler, 4) = bestPrice
                Array_Temp(Zähler, 5) = BuyData
                Array_Temp(Zähler, 6) = BuyBefore
                Zähler += 1
            End If
        Next

        If Zähler <> 0 Then

            Table_FCommodity = New DataTable()
            Table_FCommodity.Columns.Add("CommodityName")
            Table_FCommodity.Columns.Add("ItemStock", GetType(Integer))
            Table_FCommodity.Columns.Add("ItemPrice", GetType(Integer))
            Table_FCommodity.Columns.Add("Distance", GetType(Decimal))
            Table_FCommodity.Columns.Add("CommodityID", GetType(Integer))
            Table_FCommodity.Columns.Add("Age", GetType(Integer))

            For i As Integer = 0 To Zähler - 1
                ' The arguments are reordered to match the column order above: name, stock, price,
                ' distance, ID, age.
                Table_FCommodity.Rows.Add(Array_Temp(i, 2), Array_Temp(i, 5), Array_Temp(i, 4), Array_Temp(i, 3), Array_Temp(i, 1), Array_Temp(i, 6))
            Next
        Else
            ' Nothing, not an empty table, marks an empty result. Sort_FCommodity checks for it.
            Table_FCommodity = Nothing
        End If

        ' Set even when no commodity was found, so the flag marks only that the calculation
        ' finished.
        Calc_ready = True
    End Sub

    Public Sub Sort_FCommodity()

        ' With no table, AzFC of 0 makes Show_FCommodity hide all ten rows.
        If IsNothing(Table_FCommodity) Then
            AzFC = 0
            Exit Sub
        End If
        Dim T As DataView = Table_FCommodity.DefaultView

        Dim SearchE As String = ""
        ' Only the name sort exists. When it is off, the empty sort string leaves rows in
        ' commodity ID order, the order Calc_FCommodity added them.
        If FC_SORT_Name Then
            If FC_SORT_Dir = 0 Then
                SearchE = "CommodityName ASC"
            Else
                SearchE = "CommodityName DESC"
            End If
        End If

        T.Sort = SearchE

        ' ToTable makes a copy in view order, so enumerating its rows follows the sort.
        Dim Table As DataTable = T.ToTable

        AzFC = Table.Rows.Count

        ' Column 0 stays unused so the indexes 1 to 6 line up with those Show_FCommodity reads.
        ' AzFC is at least 1 here, because a table exists only when Calc_FCommodity found rows.
        ReDim Ar_FC(AzFC - 1, 6)

        Dim i As Integer

        ' i starts at its default of 0 and becomes the row index in Ar_FC.
        For Each row As DataRow In Table.Rows

            Ar_FC(i, 1) = row(0).ToString
            Ar_FC(i, 2) = CInt(row(1).ToString)
            Ar_FC(i, 3) = CInt(row(2).ToString)
            Ar_FC(i, 4) = TryCDec(row(3).ToString, 0)
            Ar_FC(i, 5) = CInt(row(4).ToString)
            Ar_FC(i, 6) = CInt(row(5).ToString)

            i += 1
        Next

        ' For example, 25 rows give a Maximum of 15. With 10 rows or fewer the bar cannot move.
        If AzFC > 10 Then
            FC_ScrollBar.Maximum = AzFC - 10
        Else
            FC_ScrollBar.Maximum = 0
        End If

        ' Any re-sort jumps the list back to the top row.
        FC_ScrollBar.Value = 0

    End Sub

    Public Sub Show_FCommodity()

        Dim T As Integer
        Dim L1 As String
        Dim L2 As String
        Dim L3 As String
        Dim L4 As String
        Dim L5 As String
        Dim L6 As String
        Dim L1C As Control()
        Dim L2C As Control()
        Dim L3C As Control()
        Dim L4C As Control()
        Dim L5C As Control()
        Dim L6C As Control()
        Dim T1 As Integer


        L1 = "FC_Back"
        L2 = "FC_Name"
        L3 = "FC_Stock"
        L4 = "FC_Price"
        L5 = "FC_Distance"
        L6 = "FC_Age"

        T = FC_ScrollBar.Value

        ' The ten label slots are fixed and the scrollbar value shifts which data rows they show.
        ' With Value 3, slots 1 to 10 show Ar_FC rows 3 to 12.
        For i As Integer = 1 + T To 10 + T
            T1 = i - T
            ' Find searches nested containers. Index 0 is used directly, so a control for each
            ' prefix and slot number 1 to 10 must exist.
            L1C = Me.Controls.Find(L1 & CStr(T1), True)
            L2C = Me.Controls.Find(L2 & CStr(T1), True)
            L3C = Me.Controls.Find(L3 & CStr(T1), True)
            L4C = Me.Controls.Find(L4 & CStr(T1), True)
            L5C = Me.Controls.Find(L5 & CStr(T1), True)
            L6C = Me.Controls.Find(L6 & CStr(T1), True)

            ' Slots past the last data row are hidden, so a list of 4 rows leaves slots 5 to 10
            ' empty.
            If i <= AzFC Then

                L1C(0).Visible = True


                L2C(0).Text = Ar_FC(i - 1, 1)
                L2C(0).Visible = True

                ' A negative age is shown as "---" instead of a day count.
                If Ar_FC(i - 1, 6) < 0 Then
                    L6C(0).Text = "---"
                Else
                    L6C(0).Text = Ar_FC(i - 1, 6) & " d"
                End If

                L6C(0).Visible = True

                ' Negative stock and price are shown as the no-data text instead of a number.
                If Ar_FC(i - 1, 2) < 0 Then
                    L3C(0).Text = CL_NoData
                Else
                    L3C(0).Text = Format(Ar_FC(i - 1, 2), "#,##0")
                End If

                L3C(0).Visible = True

                If Ar_FC(i - 1, 3) < 0 Then
                    L4C(0).Text = CL_NoData
                Else
                    L4C(0).Text = Format(Ar_FC(i - 1, 3), "##,##0") & " CR."
                End If

                L4C(0).Visible = True

                L5C(0).Text = Format(Ar_FC(i - 1, 4), "#,##0.00") & " " & CL_ly
                L5C(0).Visible = True

            Else

                L1C(0).Visible = False
                L2C(0).Visible = False
                L3C(0).Visible = False
                L4C(0).Visible = False
                L5C(0).Visible = False
                L6C(0).Visible = False

            End If
        Next
        ' The highlight is hidden because the row under it may now show a different commodity.
        FC_Highlight.Visible = False
    End Sub

    Public Sub Clear_FCommodity()
        Dim L1 As String = "FC_Name"
        Dim L2 As String = "FC_Stock"
        Dim L3 As String = "FC_Price"
        Dim L4 As String = "FC_Distance"
        Dim L5 As String = "FC_Back"
        Dim L6 As String = "FC_Age"

        ' Value is reset before Maximum, so it is already inside the new range when Maximum drops
        ' to 0.
        FC_ScrollBar.Value = 0
        FC_ScrollBar.Maximum = 0
        FC_Highlight.Visible = False

        For i As Integer = 1 To 10
            Dim L1C() As Control = Me.Controls.Find(L1 & CStr(i), True)
            Dim L2C() As Control = Me.Controls.Find(L2 & CStr(i), True)
            Dim L3C() As Control = Me.Controls.Find(L3 & CStr(i), True)
            Dim L4C() As Control = Me.Controls.Find(L4 & CStr(i), True)
            Dim L5C() As Control = Me.Controls.Find(L5 & CStr(i), True)
            Dim L6C() As Control = Me.Controls.Find(L6 & CStr(i), True)

            L1C(0).Visible = False
            L2C(0).Visible = False
            L3C(0).Visible = False
            L4C(0).Visible = False
            L5C(0).Visible = False
            L6C(0).Visible = False
        Next
        ' Forces a repaint so the hidden rows disappear at once.
        Me.Refresh()
    End Sub

    Public Sub FC_Color_SRT_Buttons()
        ' The name button is coloured as active only while the name sort is on.
        If FC_SORT_Name = False Then
            Button_Dehighlight(FC_SRT_Name)
        Else
            FC_SRT_Name.BackColor = VELRELIN_Color
            FC_SRT_Name.ForeColor = Color.Black
        End If
    End Sub

    'Sorting
    '-------------------------------------------------------------------------------

    Private Sub FC_SRT_Name_Click(sender As Object, e As EventArgs) Handles FC_SRT_Name.Click
        Play_Click()

        ' A first click turns on the name sort ascending, and each later click flips the
        ' direction.
        If FC_SORT_Name Then
            If FC_SORT_Dir = 0 Then
                FC_SORT_Dir = 1
            Else
                FC_SORT_Dir = 0
            End If
        Else
            FC_SORT_Dir = 0
        End If

        FC_SORT_Name = True
        FC_Color_SRT_Buttons()

        ' The table is re-sorted from the stored result, not recalculated, and the redraw shows
        ' the new order from the top.
        Sort_FCommodity()
        Show_FCommodity()
    End Sub

    ''' <summary>
    ''' Scrolling only redraws; the data in Ar_FC is unchanged.
    ''' </summary>
    Private Sub FC_Scrollbar_Scroll(sender As Object, e As ScrollEventArgs) Handles FC_ScrollBar.Scroll
        Show_FCommodity()
    End Sub

    Private Sub FRM_FC_MouseWheel(sender As Object, e As MouseEventArgs) Handles FRM_FC.MouseWheel
        If FC_ScrollBar.Enabled = True Then
            Dim T As Integer
            Dim T1 As Long
            ' A standard wheel notch of -120 gives T = 1, scrolling down, and +120 gives T = -1,
            ' scrolling up.
            T = e.Delta / -120
            T1 = FC_ScrollBar.Value
            If e.Delta < 0 Then
                ' Whatever the delta, the list moves one row per event. The move is skipped when
                ' either the full delta or a single step would pass the end, so a delta of -360
                ' with two rows left does not move at all.
                If T1 + T > FC_ScrollBar.Maximum OrElse T1 + 1 > FC_ScrollBar.Maximum Then Exit Sub
                FC_ScrollBar.Value += 1
            End If
            If e.Delta > 0 Then
                If T1 + T < FC_ScrollBar.Minimum OrElse T1 - 1 < FC_ScrollBar.Minimum Then Exit Sub
                FC_ScrollBar.Value -= 1
            End If
            Show_FCommodity()
        End If
    End Sub

End Class
