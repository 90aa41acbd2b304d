' Redraws the twenty on-screen rows of the commodity price list from the market goods tables,
' starting at the row given by the commodities scroll bar. Each screen row is a set of eight
' controls found by name (name, sell, buy, stock, a fourth value column and three change
' indicators). The source table is Ar_MarketGoods when DisplayAllGoods is set, otherwise
' Ar_MarketMinGoods up to AzMinGoods rows. Each price is compared with the matching *_old table to
' show rise/fall markers. The fourth column shows either column 9 of the table or, when VID is
' nonzero, a price difference computed from ArData_Sell and ArData_Buy.
Partial Public Class Panel_Commodities
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Can be called again after the scroll bar moves or the tables change; every control it
    ''' touches on a row is set again, except the one case noted below where a colour is kept from
    ''' the previous draw.
    ''' </summary>
    Public Sub Show_PriceList()
        Dim N As String = "Name"
        Dim Sl As String = "Sell"
        Dim Bu As String = "Buy"
        Dim Sk As String = "Stock"
        Dim Ave As String = "Average"
        Dim Sl_ind As String = "Sell_ind"
        Dim Bu_ind As String = "Buy_ind"
        Dim Sk_ind As String = "Stock_ind"
        Dim GoodsScroll As Integer = SB_Commodities.Value 'current value of the scroll bar

        ' Com_Highlight is hidden at the start of every redraw and is not shown again anywhere in
        ' this method.
        Com_Highlight.Visible = False

        ' The header of the fourth column follows the same VID test used for each row below, so
        ' the caption always matches what the column holds.
        If VID <> 0 Then
            TXT_Average.Text = CheckLang("PROFIT")
        Else
            TXT_Average.Text = CL_Average
        End If

        ' The loop always covers exactly 20 screen rows, so the data tables must have at least 20
        ' + S rows for the indexes below to stay in range.
        For I As Integer = (1 + GoodsScroll) To (20 + GoodsScroll)

            ' The subtraction binds tighter than &, so the name is the base text plus the screen
            ' row number 1 to 20, for example "Name" & (6 - 5) gives "Name1". Find searches nested
            ' containers too. Taking element (0) below requires that each of the eight names
            ' exists for every screen row, or an IndexOutOfRangeException is thrown.
            Dim item_name() As System.Windows.Forms.Control = Controls.Find(N & I - GoodsScroll, True)
            Dim item_Sell() As System.Windows.Forms.Control = Controls.Find(Sl & I - GoodsScroll, True)
            Dim item_Buy() As System.Windows.Forms.Control = Controls.Find(Bu & I - GoodsScroll, True)
            Dim item_Stock() As System.Windows.Forms.Control = Controls.Find(Sk & I - GoodsScroll, True)
            Dim item_Average() As System.Windows.Forms.Control = Controls.Find(Ave & I - GoodsScroll, True)
            Dim item_Sell_ind() As System.Windows.Forms.Control = Controls.Find(Sl_ind & I - GoodsScroll, True)
            Dim item_Buy_ind() As System.Windows.Forms.Control = Controls.Find(Bu_ind & I - GoodsScroll, True)
            Dim item_Stock_ind() As System.Windows.Forms.Control = Controls.Find(Sk_ind & I - GoodsScroll, True)
            ' Declared inside the loop but never given an initial value here. It is reset to 0
            ' before each use in the VID branches.
            Dim Dif_Prices As Integer

            ' Both branches below use the same table layout. Column 1 nonzero marks a group
            ' heading. Column 2 is the goods id and column 3 is the heading text. Column 4 is the
            ' goods name, and columns 6, 7 and 8 are the sell, buy and stock values. Column 9
            ' feeds the fourth column.
            If DisplayAllGoods Then
                ' A heading row shows only its text, white on black, and hides the seven value and
                ' indicator controls.
                If Ar_MarketGoods(I, 1) <> 0 Then
                    item_name(0).Text = Ar_MarketGoods(I, 3) 'translated text
                    item_name(0).BackColor = Color.Black
                    item_name(0).ForeColor = Color.White
                    item_name(0).Visible = True

                    item_Sell(0).Visible = False
                    item_Buy(0).Visible = False
                    item_Stock(0).Visible = False
                    item_Average(0).Visible = False
                    item_Sell_ind(0).Visible = False
                    item_Buy_ind(0).Visible = False
                    item_Stock_ind(0).Visible = False
                Else
                    ' Product row. The name is shown in upper case. Its colours are set later by
                    ' the GID check.
                    item_name(0).Text = UCase(Ar_MarketGoods(I, 4))
                    item_name(0).Visible = True
                    ' "##,###,##0" always prints at least one digit and groups thousands, so 0
                    ' becomes "0" and 1234567 becomes "1,234,567".
                    item_Sell(0).Text = Format(Ar_MarketGoods(I, 6), "##,###,##0")
                    item_Sell(0).Visible = True

                    ' Without a previous table there is nothing to compare against, so the marker
                    ' is hidden. The old table is read with the same row index I, so it must have
                    ' the same row order as the current one.
                    If Not IsNothing(Ar_MarketGoods_old) Then
                        ' Sell marker: "#" when the value rose and "$" when it fell, lime for a
                        ' rise and red for a fall; equal values hide it.
                        If Ar_MarketGoods(I, 6) > Ar_MarketGoods_old(I, 6) Then
                            item_Sell_ind(0).Text = "#"
                            item_Sell_ind(0).ForeColor = Color.Lime
                            item_Sell_ind(0).Visible = True
                        ElseIf Ar_MarketGoods(I, 6) < Ar_MarketGoods_old(I, 6) Then
                            item_Sell_ind(0).Text = "$"
                            item_Sell_ind(0).ForeColor = Color.Red
                            item_Sell_ind(0).Visible = True
                        Else
                            item_Sell_ind(0).Visible = False
                        End If
                    Else
                        item_Sell_ind(0).Visible = False
                    End If

                    item_Buy(0).Text = Format(Ar_MarketGoods(I, 7), "##,###,##0")
                    item_Buy(0).Visible = True

                    If Not IsNothing(Ar_MarketGoods_old) Then
                        ' The buy marker uses the same characters as the sell marker but opposite
                        ' colours: a rise is red and a fall is lime.
                        If Ar_MarketGoods(I, 7) > Ar_MarketGoods_old(I, 7) Then
                            item_Buy_ind(0).Text = "#"
                            item_Buy_ind(0).ForeColor = Color.Red
                            item_Buy_ind(0).Visible = True
                        ElseIf Ar_MarketGoods(I, 7) < Ar_MarketGoods_old(I, 7) Then
                            item_Buy_ind(0).Text = "$"
                            item_Buy_ind(0).ForeColor = Color.Lime
                            item_Buy_ind(0).Visible = True
                        Else
                            item_Buy_ind(0).Visible = False
                        End If
                    Else
                        item_Buy_ind(0).Visible = False
                    End If

                    ' Stock follows the sell colouring: a rise is lime and a fall is red.
                    item_Stock(0).Text = Format(Ar_MarketGoods(I, 8), "##,###,##0")
                    item_Stock(0).Visible = True

                    If Not IsNothing(Ar_MarketGoods_old) Then
                        If Ar_MarketGoods(I, 8) > Ar_MarketGoods_old(I, 8) Then
                            item_Stock_ind(0).Text = "#"
                            item_Stock_ind(0).ForeColor = Color.Lime
                            item_Stock_ind(0).Visible = True
                        ElseIf Ar_MarketGoods(I, 8) < Ar_MarketGoods_old(I, 8) Then
                            item_Stock_ind(0).Text = "$"
                            item_Stock_ind(0).ForeColor = Color.Red
                            item_Stock_ind(0).Visible = True
                        Else
                            item_Stock_ind(0).Visible = False
                        End If
                    Else
                        item_Stock_ind(0).Visible = False
                    End If

                    ' With VID set, the fourth column shows a positive difference instead of
                    ' column 9. Which market sells and which buys depends on whether GID has a
                    ' zero buy price at Prices_MarketID.
                    If VID <> 0 Then
                        Dif_Prices = 0
                        ' Zero buy price for GID at Prices_MarketID: the difference is this good's
                        ' sell price at Prices_MarketID minus its buy price at VID. Example: sell
                        ' 120 and buy 100 gives 20.
                        If ArData_Buy(GID, Prices_MarketID) = 0 Then
                            ' VB And does not short-circuit, so both comparisons are evaluated. A
                            ' zero buy price rejects the row, which leaves the difference at 0.
                            If ArData_Sell(Ar_MarketGoods(I, 2), Prices_MarketID) > ArData_Buy(Ar_MarketGoods(I, 2), VID) And ArData_Buy(Ar_MarketGoods(I, 2), VID) <> 0 Then
                                Dif_Prices = ArData_Sell(Ar_MarketGoods(I, 2), Prices_MarketID) - ArData_Buy(Ar_MarketGoods(I, 2), VID)
                            End If
                        Else
                            ' Otherwise the roles swap: sell price at VID minus buy price at
                            ' Prices_MarketID, again only when that buy price is nonzero and
                            ' lower.
                            If ArData_Sell(Ar_MarketGoods(I, 2), VID) > ArData_Buy(Ar_MarketGoods(I, 2), Prices_MarketID) And ArData_Buy(Ar_MarketGoods(I, 2), Prices_MarketID) <> 0 Then
                                Dif_Prices = ArData_Sell(Ar_MarketGoods(I, 2), VID) - ArData_Buy(Ar_MarketGoods(I, 2), Prices_MarketID)
                            End If
                        End If

                        ' Only a positive difference is shown, in lime and without the wider
                        ' format. For example, 1500 prints as "1,500".
                        If Dif_Prices > 0 Then
                            item_Average(0).ForeColor = Color.Lime
                            item_Average(0).Text = Format(Dif_Prices, "#,##0")
                        Else
                            ' The fore colour is left unchanged here. On a row that is not GID it
                            ' keeps whatever colour the control had from the previous draw.
                            item_Average(0).Text = ""
                        End If
                    Else
                        ' No VID: column 9 is shown with the same formatting as the price columns.
                        item_Average(0).ForeColor = VELRELIN_Color
                        item_Average(0).Text = Format(Ar_MarketGoods(I, 9), "##,###,##0")
                    End If

                    ' The fourth column stays visible even when its text was cleared, so it keeps
                    ' its background band.
                    item_Average(0).Visible = True

                    ' The row whose goods id equals GID is drawn inverted: black text on
                    ' VELRELIN_Color. Its indicator backgrounds match, but the indicators keep
                    ' their lime or red text.
                    If Ar_MarketGoods(I, 2) = GID Then
                        item_name(0).BackColor = VELRELIN_Color
                        item_name(0).ForeColor = Color.Black
                        item_Sell(0).BackColor = VELRELIN_Color
                        item_Sell(0).ForeColor = Color.Black
                        item_Buy(0).BackColor = VELRELIN_Color
                        item_Buy(0).ForeColor = Color.Black
                        item_Stock(0).BackColor = VELRELIN_Color
                        item_Stock(0).ForeColor = Color.Black
                        item_Average(0).BackColor = VELRELIN_Color
                        item_Average(0).ForeColor = Color.Black
                        item_Sell_ind(0).BackColor = VELRELIN_Color
                        item_Buy_ind(0).BackColor = VELRELIN_Color
                        item_Stock_ind(0).BackColor = VELRELIN_Color
                    Else
                        item_name(0).BackColor = VELRELIN_Color_Dark
                        item_name(0).ForeColor = VELRELIN_Color
                        item_Sell(0).BackColor = VELRELIN_Color_Dark
                        item_Sell(0).ForeColor = VELRELIN_Color
                        item_Buy(0).BackColor = VELRELIN_Color_Dark
                        item_Buy(0).ForeColor = VELRELIN_Color
                        item_Stock(0).BackColor = VELRELIN_Color_Dark
                        item_Stock(0).ForeColor = VELRELIN_Color
                        item_Average(0).BackColor = VELRELIN_Color_Dark
                        ' When VID is set, the fore colour is not reset, so the lime chosen for a
                        ' positive difference survives on rows that are not GID.
                        If VID = 0 Then
                            item_Average(0).ForeColor = VELRELIN_Color
                        End If
                        item_Sell_ind(0).BackColor = VELRELIN_Color_Dark
                        item_Buy_ind(0).BackColor = VELRELIN_Color_Dark
                        item_Stock_ind(0).BackColor = VELRELIN_Color_Dark
                    End If
                End If
            ElseIf I <= AzMinGoods Then
                ' Same heading-row layout as the full table, read from Ar_MarketMinGoods. Rows
                ' past AzMinGoods fall through to the hiding branch below.
                If Ar_MarketMinGoods(I, 1) <> 0 Then
                    item_name(0).Text = Ar_MarketMinGoods(I, 3) 'translated text
                    item_name(0).BackColor = Color.Black
                    item_name(0).ForeColor = Color.White
                    item_name(0).Visible = True

                    item_Sell(0).Visible = False
                    item_Buy(0).Visible = False
                    item_Stock(0).Visible = False
                    item_Average(0).Visible = False
                    item_Sell_ind(0).Visible = False
                    item_Buy_ind(0).Visible = False
                    item_Stock_ind(0).Visible = False
                Else
                    ' These name colours are set here as well as by the GID check further down,
                    ' which decides the final colours.
                    item_name(0).BackColor = VELRELIN_Color_Dark
                    item_name(0).ForeColor = VELRELIN_Color
                    item_name(0).Text = UCase(Ar_MarketMinGoods(I, 4))
                    item_name(0).Visible = True
                    item_Sell(0).Text = Format(Ar_MarketMinGoods(I, 6), "##,###,##0")
                    item_Sell(0).Visible = True

                    ' The indicator rules match the full-table branch. The comparisons use
                    ' Ar_MarketMinGoods_old, which must share the current table's row order.
                    If Not IsNothing(Ar_MarketMinGoods_old) Then
                        If Ar_MarketMinGoods(I, 6) > Ar_MarketMinGoods_old(I, 6) Then
                            item_Sell_ind(0).Text = "#"
                            item_Sell_ind(0).ForeColor = Color.Lime
                            item_Sell_ind(0).Visible = True
                        ElseIf Ar_MarketMinGoods(I, 6) < Ar_MarketMinGoods_old(I, 6) Then
                            item_Sell_ind(0).Text = "$"
                            item_Sell_ind(0).ForeColor = Color.Red
                            item_Sell_ind(0).Visible = True
                        Else
                            item_Sell_ind(0).Visible = False
                        End If
                    Else
                        item_Sell_ind(0).Visible = False
                    End If

                    item_Buy(0).Text = Format(Ar_MarketMinGoods(I, 7), "##,###,##0")
                    item_Buy(0).Visible = True

                    If Not IsNothing(Ar_MarketMinGoods_old) Then
                        ' As in the full table, the buy marker is red for a rise and lime for a
                        ' fall, the reverse of the sell and stock markers.
                        If Ar_MarketMinGoods(I, 7) > Ar_MarketMinGoods_old(I, 7) Then
                            item_Buy_ind(0).Text = "#"
                            item_Buy_ind(0).ForeColor = Color.Red
                            item_Buy_ind(0).Visible = True
                        ElseIf Ar_MarketMinGoods(I, 7) < Ar_MarketMinGoods_old(I, 7) Then
                            item_Buy_ind(0).Text = "$"
                            item_Buy_ind(0).ForeColor = Color.Lime
                            item_Buy_ind(0).Visible = True
                        Else
                            item_Buy_ind(0).Visible = False
                        End If
                    Else
                        item_Buy_ind(0).Visible = False
                    End If

                    item_Stock(0).Text = Format(Ar_MarketMinGoods(I, 8), "##,###,##0")
                    item_Stock(0).Visible = True

                    If Not IsNothing(Ar_MarketMinGoods_old) Then
                        If Ar_MarketMinGoods(I, 8) > Ar_MarketMinGoods_old(I, 8) Then
                            item_Stock_ind(0).Text = "#"
                            item_Stock_ind(0).ForeColor = Color.Lime
                            item_Stock_ind(0).Visible = True
                        ElseIf Ar_MarketMinGoods(I, 8) < Ar_MarketMinGoods_old(I, 8) Then
                            item_Stock_ind(0).Text = "$"
                            item_Stock_ind(0).ForeColor = Color.Red
                            item_Stock_ind(0).Visible = True
                        Else
                            item_Stock_ind(0).Visible = False
                        End If
                    Else
                        item_Stock_ind(0).Visible = False
                    End If

                    ' Same difference rule as the full-table branch, using the goods id from
                    ' column 2 of Ar_MarketMinGoods.
                    If VID <> 0 Then
                        Dif_Prices = 0
                        If ArData_Buy(GID, Prices_MarketID) = 0 Then
                            If ArData_Sell(Ar_MarketMinGoods(I, 2), Prices_MarketID) > ArData_Buy(Ar_MarketMinGoods(I, 2), VID) And ArData_Buy(Ar_MarketMinGoods(I, 2), VID) <> 0 Then
                                Dif_Prices = ArData_Sell(Ar_MarketMinGoods(I, 2), Prices_MarketID) - ArData_Buy(Ar_MarketMinGoods(I, 2), VID)
                            End If
                        Else
                            If ArData_Sell(Ar_MarketMinGoods(I, 2), VID) > ArData_Buy(Ar_MarketMinGoods(I, 2), Prices_MarketID) And ArData_Buy(Ar_MarketMinGoods(I, 2), Prices_MarketID) <> 0 Then
                                Dif_Prices = ArData_Sell(Ar_MarketMinGoods(I, 2), VID) - ArData_Buy(Ar_MarketMinGoods(I, 2), Prices_MarketID)
                            End If
                        End If

                        If Dif_Prices > 0 Then
                            item_Average(0).ForeColor = Color.Lime
                            item_Average(0).Text = Format(Dif_Prices, "#,##0")
                        Else
                            item_Average(0).Text = ""
                        End If
                    Else
                        item_Average(0).ForeColor = VELRELIN_Color
                        item_Average(0).Text = Format(Ar_MarketMinGoods(I, 9), "##,###,##0")
                    End If

                    item_Average(0).Visible = True

                    ' The GID highlight and the dark default colours match the full-table branch,
                    ' including keeping the profit colour when VID is set.
                    If Ar_MarketMinGoods(I, 2) = GID Then
                        item_name(0).BackColor = VELRELIN_Color
                        item_name(0).ForeColor = Color.Black
                        item_Sell(0).BackColor = VELRELIN_Color
                        item_Sell(0).ForeColor = Color.Black
                        item_Buy(0).BackColor = VELRELIN_Color
                        item_Buy(0).ForeColor = Color.Black
                        item_Stock(0).BackColor = VELRELIN_Color
                        item_Stock(0).ForeColor = Color.Black
                        item_Average(0).BackColor = VELRELIN_Color
                        item_Average(0).ForeColor = Color.Black
                        item_Sell_ind(0).BackColor = VELRELIN_Color
                        item_Buy_ind(0).BackColor = VELRELIN_Color
                        item_Stock_ind(0).BackColor = VELRELIN_Color
                    Else
                        item_name(0).BackColor = VELRELIN_Color_Dark
                        item_name(0).ForeColor = VELRELIN_Color
                        item_Sell(0).BackColor = VELRELIN_Color_Dark
                        item_Sell(0).ForeColor = VELRELIN_Color
                        item_Buy(0).BackColor = VELRELIN_Color_Dark
                        item_Buy(0).ForeColor = VELRELIN_Color
                        item_Stock(0).BackColor = VELRELIN_Color_Dark
                        item_Stock(0).ForeColor = VELRELIN_Color
                        item_Average(0).BackColor = VELRELIN_Color_Dark
                        ' Resetting only when VID is 0 keeps the lime of a positive difference on
                        ' rows that are not GID.
                        If VID = 0 Then
                            item_Average(0).ForeColor = VELRELIN_Color
                        End If
                        item_Sell_ind(0).BackColor = VELRELIN_Color_Dark
                        item_Buy_ind(0).BackColor = VELRELIN_Color_Dark
                        item_Stock_ind(0).BackColor = VELRELIN_Color_Dark
                    End If
                End If
            Else
                ' Screen rows beyond AzMinGoods in the reduced list have all eight controls
                ' hidden. This means that scrolling near the end leaves the lower rows blank
                ' rather than showing stale values.
                item_name(0).Visible = False
                item_Sell(0).Visible = False
                item_Buy(0).Visible = False
                item_Stock(0).Visible = False
                item_Average(0).Visible = False
                item_Sell_ind(0).Visible = False
                item_Buy_ind(0).Visible = False
                item_Stock_ind(0).Visible = False
            End If
        Next
    End Sub
End Class
