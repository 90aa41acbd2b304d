' Ranks and displays up to five markets for the selected commodity GID, and handles the mouse on
' those rows and on the Bar controls. Calc_Markets scores each market in Ar_StationBubble, keeps
' the best five in Ar_TOPMarkets and stores the count in AzTOPMarkets. Show_Markets then reads
' those shared arrays to fill five numbered control sets (PIC, Value_Market, Value_Eco,
' Value_Profit, Value_Distance) found by name, so Calc_Markets must run first. Clicking a row
' toggles the selected market VID, which sets the row highlight and the Preview button. Clicking a
' row's icon routes the ship to that market.
Partial Public Class Panel_Commodities
    Inherits System.Windows.Forms.Form

    'ranking variables

    'GUI functions
    Private Sub Bar50_MouseLeave(sender As Object, e As EventArgs) Handles Bar50.MouseLeave, Bar49.MouseLeave, Bar48.MouseLeave, Bar47.MouseLeave, Bar46.MouseLeave, Bar45.MouseLeave, Bar44.MouseLeave, Bar43.MouseLeave, Bar42.MouseLeave, Bar41.MouseLeave, Bar40.MouseLeave, Bar39.MouseLeave, Bar38.MouseLeave, Bar37.MouseLeave, Bar36.MouseLeave, Bar35.MouseLeave, Bar34.MouseLeave, Bar33.MouseLeave, Bar32.MouseLeave, Bar31.MouseLeave, Bar30.MouseLeave, Bar29.MouseLeave, Bar28.MouseLeave, Bar27.MouseLeave, Bar26.MouseLeave, Bar25.MouseLeave, Bar24.MouseLeave, Bar23.MouseLeave, Bar22.MouseLeave, Bar21.MouseLeave, Bar20.MouseLeave, Bar19.MouseLeave, Bar18.MouseLeave, Bar17.MouseLeave, Bar16.MouseLeave, Bar15.MouseLeave, Bar14.MouseLeave, Bar13.MouseLeave, Bar12.MouseLeave, Bar11.MouseLeave, Bar10.MouseLeave, Bar9.MouseLeave, Bar8.MouseLeave, Bar7.MouseLeave, Bar6.MouseLeave, Bar5.MouseLeave, Bar4.MouseLeave, Bar3.MouseLeave, Bar2.MouseLeave, Bar1.MouseLeave
        With DirectCast(sender, Control)
            ' The bar number comes from the name's last two characters. For Bar1 to Bar9 these are
            ' 'r' plus a digit, which Val reads as 0, so the next line falls back to the last
            ' character alone. Example: 'Bar37' gives 37, and 'Bar7' gives Val("r7") = 0 and then
            ' 7.
            Dim BarID As Long = Val(Microsoft.VisualBasic.Right(.Name, 2))

            If BarID = 0 Then BarID = Val(Microsoft.VisualBasic.Right(.Name, 1))

            Dim cntrl() As Control

            ' The bar is looked up by name rather than taken from sender. Index 0 of the result is
            ' read without a check, so a control named Bar plus that number must exist.
            cntrl = Controls.Find("Bar" & BarID, True)

            ' Leaving restores the system highlight colour, while the move handler below sets
            ' VELRELIN_Color, so a bar shows the accent colour only while hovered. The comparison
            ' skips the assignment when the colour already matches.
            If cntrl(0).BackColor <> SystemColors.Highlight Then cntrl(0).BackColor = SystemColors.Highlight

            Refresh()
        End With
    End Sub

    Private Sub Bar50_MouseMove(sender As Object, e As MouseEventArgs) Handles Bar50.MouseMove, Bar49.MouseMove, Bar48.MouseMove, Bar47.MouseMove, Bar46.MouseMove, Bar45.MouseMove, Bar44.MouseMove, Bar43.MouseMove, Bar42.MouseMove, Bar41.MouseMove, Bar40.MouseMove, Bar39.MouseMove, Bar38.MouseMove, Bar37.MouseMove, Bar36.MouseMove, Bar35.MouseMove, Bar34.MouseMove, Bar33.MouseMove, Bar32.MouseMove, Bar31.MouseMove, Bar30.MouseMove, Bar29.MouseMove, Bar28.MouseMove, Bar27.MouseMove, Bar26.MouseMove, Bar25.MouseMove, Bar24.MouseMove, Bar23.MouseMove, Bar22.MouseMove, Bar21.MouseMove, Bar20.MouseMove, Bar19.MouseMove, Bar18.MouseMove, Bar17.MouseMove, Bar16.MouseMove, Bar15.MouseMove, Bar14.MouseMove, Bar13.MouseMove, Bar12.MouseMove, Bar11.MouseMove, Bar10.MouseMove, Bar9.MouseMove, Bar8.MouseMove, Bar7.MouseMove, Bar6.MouseMove, Bar5.MouseMove, Bar4.MouseMove, Bar3.MouseMove, Bar2.MouseMove, Bar1.MouseMove
        With DirectCast(sender, Control)
            Dim BarID As Long = Val(Microsoft.VisualBasic.Right(.Name, 2))

            If BarID = 0 Then BarID = Val(Microsoft.VisualBasic.Right(.Name, 1))

            Dim cntrl() As Control

            cntrl = Controls.Find("Bar" & BarID, True)

            ' Uses the same name parsing as the leave handler, so Bar1 to Bar50 each map to their
            ' own number.
            If cntrl(0).BackColor <> VELRELIN_Color Then cntrl(0).BackColor = VELRELIN_Color

            Refresh()
        End With
    End Sub

    ''' <summary>
    ''' Hides all five market rows plus the row highlight and the Preview button. It does not touch
    ''' Ar_TOPMarkets, AzTOPMarkets or VID, so a later Show_Markets redraws from them. Every PIC and
    ''' Value_* control numbered 1 to 5 must exist, because index 0 of each Find result is used
    ''' directly.
    ''' </summary>
    Sub Clear_Markets()
        Dim PicI As String = "PIC"
        Dim MarketI As String = "Value_Market"
        Dim RoyalI As String = "Value_Eco"
        Dim ProfitI As String = "Value_Profit"
        Dim DistanceI As String = "Value_Distance"
        Dim cntrl() As Control

        Dim a As Integer
        For a = 1 To 5
            cntrl = Controls.Find(PicI & a, True)
            cntrl(0).Visible = False

            cntrl = Controls.Find(MarketI & a, True)
            cntrl(0).Visible = False

            cntrl = Controls.Find(RoyalI & a, True)
            cntrl(0).Visible = False

            cntrl = Controls.Find(ProfitI & a, True)
            cntrl(0).Visible = False

            cntrl = Controls.Find(DistanceI & a, True)
            cntrl(0).Visible = False
        Next a
        Station_Highlight.Visible = False
        BTN_Preview.Visible = False
    End Sub

    '===========================

    Sub Calc_Markets()
        ' With no commodity selected (GID of 0), the selection is cleared and the count is set to
        ' 0, so Show_Markets hides every row. Ar_TOPMarkets itself is left as it was.
        If GID = 0 Then
            VID = 0
            AzTOPMarkets = 0
            Exit Sub
        End If

        Dim ArMarkets As New DataTable
        With ArMarkets
            .Columns.Add("MarketID", GetType(Integer))
            .Columns.Add("Profit", GetType(Integer))
            .Columns.Add("Distance", GetType(Decimal))
        End With
        Dim DV As DataView

        Dim I As Integer

        '===== BUY MARKETS ======================
        Dim a As Integer
        For a = 0 To CInt(Ar_StationBubble.Count - 1)
            Dim b As Integer = Ar_StationBubble(a)
            ' This test reads only the price at Prices_MarketID, so one branch applies to every
            ' candidate. A positive buy price there scores each market b as a place to sell: b's
            ' sell price minus this buy price. Otherwise each b is scored as a source: this
            ' market's sell price minus b's buy price.
            If ArData_Buy(GID, Prices_MarketID) > 0 Then
                '----- export -------
                ArMarkets.Rows.Add(b, ArData_Sell(GID, b) - ArData_Buy(GID, Prices_MarketID), Ar_StarDistance(Ar_DBRegMarkets(b, 3)))
            Else
                '----- import stock ----
                If ArData_Stock(GID, b) >= PStock Then
                    ' Import candidates need stock at b of at least PStock, while export
                    ' candidates have no stock condition. Distance is looked up by market b's
                    ' star, taken from column 3 of Ar_DBRegMarkets.
                    ArMarkets.Rows.Add(b, ArData_Sell(GID, Prices_MarketID) - ArData_Buy(GID, b), Ar_StarDistance(Ar_DBRegMarkets(b, 3)))
                End If
            End If
        Next a

        DV = ArMarkets.DefaultView

        ' Highest profit comes first, and equal profits go nearest first. Example: (A, 300, 12.5),
        ' (B, 300, 4.0) and (C, 150, 1.0) sort to B, A, C.
        DV.Sort = "Profit DESC, Distance ASC"

        AzTOPMarkets = DV.Count

        ' At most five markets are kept, matching the five display rows. An empty table leaves 0.
        If AzTOPMarkets > 5 Then AzTOPMarkets = 5

        ' Rows are 1-based with index 0 unused, so the array is sized by the count itself. Columns
        ' 1 to 3 hold market id, profit and distance. ReDim without Preserve discards the previous
        ' ranking.
        ReDim Ar_TOPMarkets(AzTOPMarkets, 3)

        Dim TMP_DT As DataTable
        ' ToTable copies the rows in the view's sort order, which iterating the unsorted table
        ' would not give.
        TMP_DT = DV.ToTable

        For Each R As DataRow In TMP_DT.Rows
            I = I + 1
            Ar_TOPMarkets(I, 1) = R(0)
            Ar_TOPMarkets(I, 2) = R(1)
            Ar_TOPMarkets(I, 3) = R(2)

            If I = 5 Then Exit For
        Next
    End Sub

    ''' <summary>
    ''' Rows past AzTOPMarkets are hidden. Market details come from Ar_DBRegMarkets by the row's
    ''' market id: column 12 picks the station-type image, column 2 gives the name, and column 7
    ''' gives the economy, looked up in Ar_DBEconomy.
    ''' </summary>
    Sub Show_Markets()
        Dim PicI As String = "PIC"
        Dim MarketI As String = "Value_Market"
        Dim RoyalI As String = "Value_Eco"
        Dim ProfitI As String = "Value_Profit"
        Dim DistanceI As String = "Value_Distance"
        Dim cntrl() As Control
        Dim TMP_Profit As String

        '---------------
        If VID <> 0 Then
            ' Preview is offered only with a market selected, since the Preview click hands VID to
            ' the trade overview.
            BTN_Preview.Visible = True
        Else
            BTN_Preview.Visible = False
        End If

        '---------------
        Dim a As Integer
        For a = 1 To 5
            cntrl = Controls.Find(PicI & a, True)
            ' The With target stays this PictureBox even though cntrl is reassigned below.
            With DirectCast(cntrl(0), PictureBox)
                If a <= AzTOPMarkets Then
                    '------------
                    .Image = GFX_StationTypes(Ar_DBRegMarkets(Ar_TOPMarkets(a, 1), 12))
                    .Visible = True

                    cntrl = Controls.Find(MarketI & a, True)
                    cntrl(0).Text = Ar_DBRegMarkets(Ar_TOPMarkets(a, 1), 2)
                    cntrl(0).Visible = True

                    cntrl = Controls.Find(RoyalI & a, True)
                    cntrl(0).Text = Ar_DBEconomy(Ar_DBRegMarkets(Ar_TOPMarkets(a, 1), 7), 2)
                    cntrl(0).Visible = True

                    cntrl = Controls.Find(ProfitI & a, True)
                    ' Negative profits show red with no prefix, since Format already supplies the
                    ' minus sign; zero and positive profits show lime with a '+'. Example: 1234
                    ' gives '+1,234', -50 gives '-50' and 0 gives '+0'.
                    If Ar_TOPMarkets(a, 2) < 0 Then
                        TMP_Profit = ""
                        cntrl(0).ForeColor = Color.Red
                    Else
                        TMP_Profit = "+"
                        cntrl(0).ForeColor = Color.Lime
                    End If
                    cntrl(0).Text = TMP_Profit & Format(Ar_TOPMarkets(a, 2), "#,##0")
                    cntrl(0).Visible = True

                    cntrl = Controls.Find(DistanceI & a, True)
                    ' Distances get two decimals and thousands separators, then a space and the
                    ' CL_ly text; 12.5 becomes '12.50 ' followed by CL_ly.
                    cntrl(0).Text = Format(Ar_TOPMarkets(a, 3), "#,##0.00") & " " & CL_ly
                    cntrl(0).ForeColor = Color.White
                    cntrl(0).Visible = True

                    ' The selected market's row is drawn inverted. The black text here overrides
                    ' the red or lime profit colour and the white distance colour set just above.
                    If Ar_TOPMarkets(a, 1) = VID Then
                        '--- highlight ------
                        cntrl = Controls.Find(MarketI & a, True)
                        cntrl(0).BackColor = VELRELIN_Color
                        cntrl(0).ForeColor = Color.Black

                        cntrl = Controls.Find(RoyalI & a, True)
                        cntrl(0).BackColor = VELRELIN_Color
                        cntrl(0).ForeColor = Color.Black

                        cntrl = Controls.Find(ProfitI & a, True)
                        cntrl(0).BackColor = VELRELIN_Color
                        cntrl(0).ForeColor = Color.Black

                        cntrl = Controls.Find(DistanceI & a, True)
                        cntrl(0).BackColor = VELRELIN_Color
                        cntrl(0).ForeColor = Color.Black

                    Else
                        '--- de-highlight ------
                        cntrl = Controls.Find(MarketI & a, True)
                        cntrl(0).BackColor = VELRELIN_Color_Dark
                        cntrl(0).ForeColor = VELRELIN_Color

                        cntrl = Controls.Find(RoyalI & a, True)
                        cntrl(0).BackColor = VELRELIN_Color_Dark
                        cntrl(0).ForeColor = VELRELIN_Color

                        cntrl = Controls.Find(ProfitI & a, True)
                        ' Profit keeps the red or lime foreground set above; only its background
                        ' is reset.
                        cntrl(0).BackColor = VELRELIN_Color_Dark

                        cntrl = Controls.Find(DistanceI & a, True)
                        cntrl(0).BackColor = VELRELIN_Color_Dark
                        cntrl(0).ForeColor = Color.White

                    End If
                Else
                    '------------
                    cntrl(0).Visible = False

                    cntrl = Controls.Find(MarketI & a, True)
                    cntrl(0).Visible = False

                    cntrl = Controls.Find(RoyalI & a, True)
                    cntrl(0).Visible = False

                    cntrl = Controls.Find(ProfitI & a, True)
                    cntrl(0).Visible = False

                    cntrl = Controls.Find(DistanceI & a, True)
                    cntrl(0).Visible = False
                End If
            End With
        Next a
        Refresh()
    End Sub

    '===============================

    'mouse functions for 'Markets' controls
    Private Sub Markets_Click(sender As Object, e As EventArgs) Handles Value_Market1.Click, Value_Eco1.Click, Value_Profit1.Click, Value_Distance1.Click, Value_Market2.Click, Value_Eco2.Click, Value_Profit2.Click, Value_Distance2.Click, Value_Market3.Click, Value_Eco3.Click, Value_Profit3.Click, Value_Distance3.Click, Value_Market4.Click, Value_Eco4.Click, Value_Profit4.Click, Value_Distance4.Click, Value_Market5.Click, Value_Eco5.Click, Value_Profit5.Click, Value_Distance5.Click
        ' The row number is the last character of the sender's name, 1 to 5, and indexes the
        ' 1-based Ar_TOPMarkets. Hidden rows receive no clicks, so it stays within AzTOPMarkets.
        Dim MID As Long = Val(Microsoft.VisualBasic.Right(DirectCast(sender, Control).Name, 1))
        Play_Click()

        ' Clicking the selected market again clears the selection, and any other row selects its
        ' market. The rows and then the price list are redrawn afterwards.
        If VID = Ar_TOPMarkets(MID, 1) Then
            VID = 0
        Else
            VID = Ar_TOPMarkets(MID, 1)
        End If

        Show_Markets()
        Show_PriceList()
    End Sub

    Private Sub Markets_MouseLeave(sender As Object, e As EventArgs) Handles Value_Market1.MouseLeave, Value_Eco1.MouseLeave, Value_Profit1.MouseLeave, Value_Distance1.MouseLeave, Value_Market2.MouseLeave, Value_Eco2.MouseLeave, Value_Profit2.MouseLeave, Value_Distance2.MouseLeave, Value_Market3.MouseLeave, Value_Eco3.MouseLeave, Value_Profit3.MouseLeave, Value_Distance3.MouseLeave, Value_Market4.MouseLeave, Value_Eco4.MouseLeave, Value_Profit4.MouseLeave, Value_Distance4.MouseLeave, Value_Market5.MouseLeave, Value_Eco5.MouseLeave, Value_Profit5.MouseLeave, Value_Distance5.MouseLeave
        Dim MID As Long = Val(Microsoft.VisualBasic.Right(DirectCast(sender, Control).Name, 1))
        Dim cntrl() As Control

        cntrl = Controls.Find("Value_Market" & MID, True)

        ' Station_Highlight sits 2 pixels above a row's market label. It is hidden here only when
        ' it is not on this row, so moving between the four cells of one row keeps it shown.
        ' Leaving onto the background hides it through Commodities_Background_MouseMove.
        If Station_Highlight.Top <> cntrl(0).Top - 2 Then
            Station_Highlight.Visible = False
            Station_Highlight.Top = 0
        End If
    End Sub

    Private Sub Markets_MouseMove(sender As Object, e As MouseEventArgs) Handles Value_Market1.MouseMove, Value_Eco1.MouseMove, Value_Profit1.MouseMove, Value_Distance1.MouseMove, Value_Market2.MouseMove, Value_Eco2.MouseMove, Value_Profit2.MouseMove, Value_Distance2.MouseMove, Value_Market3.MouseMove, Value_Eco3.MouseMove, Value_Profit3.MouseMove, Value_Distance3.MouseMove, Value_Market4.MouseMove, Value_Eco4.MouseMove, Value_Profit4.MouseMove, Value_Distance4.MouseMove, Value_Market5.MouseMove, Value_Eco5.MouseMove, Value_Profit5.MouseMove, Value_Distance5.MouseMove
        Dim MID As Long = Val(Microsoft.VisualBasic.Right(DirectCast(sender, Control).Name, 1))
        Dim cntrl() As Control

        cntrl = Controls.Find("Value_Market" & MID, True)

        ' The bar moves only when it sits on another row, so Play_List sounds once per row entered
        ' rather than on every mouse move. Resetting Top to 0 elsewhere makes re-entry count as a
        ' new row.
        If Station_Highlight.Top <> cntrl(0).Top - 2 Then
            Play_List()
            Station_Highlight.Top = cntrl(0).Top - 2
            Station_Highlight.Visible = True
        End If

        Refresh()
    End Sub

    Private Sub BTN_Preview_Click(sender As Object, e As EventArgs) Handles BTN_Preview.Click
        Play_Click()

        TS_Preview = True
        ' The selected market is handed over through TMP_MarketID, and TS_Preview is set before
        ' the overview is shown.
        TMP_MarketID = VID

        ' Opacity 0 makes this form invisible while it stays open.
        Opacity = 0

        Button_Dehighlight(BTN_Preview)
        ' The Trade button is lit in whichever interface is active: the classic panel or the main
        ' one.
        If ClassicUI Then
            Button_Highlight(Panel_Classic.BTN_Trade)
        Else
            Panel_MainUI.BTN_Trade.BackColor = VELRELIN_Color
            Panel_MainUI.BTN_Trade.Image = My.Resources.Trade_on
        End If

        Panel_Trade_Overview.Show()

    End Sub

    Private Sub BTN_Preview_MouseLeave(sender As Object, e As EventArgs) Handles BTN_Preview.MouseLeave
        Button_Dehighlight(DirectCast(sender, Control))
    End Sub

    Private Sub BTN_Preview_MouseMove(sender As Object, e As MouseEventArgs) Handles BTN_Preview.MouseMove
        Button_Highlight(DirectCast(sender, Control))
    End Sub

    Private Sub Commodities_Background_MouseMove(sender As Object, e As MouseEventArgs) Handles Commodities_Background.MouseMove, FRM_Info.MouseMove, FRM_Commodities.MouseMove, FRM_Markets.MouseMove
        '===== commodity highlights ===================
        Station_Highlight.Visible = False
        ' Resetting Top to 0 makes the next row or commodity hover count as a change, so its
        ' highlight and sound come back.
        Station_Highlight.Top = 0
        Com_Highlight.Visible = False
        Com_Highlight.Top = 0
    End Sub


    ''' <summary>
    ''' Clicking a row's icon sets that market as a trade destination. The star comes from column 3
    ''' of the market's Ar_DBRegMarkets row, and the station is the market id itself.
    ''' </summary>
    Private Sub PIC5_Click(sender As Object, e As EventArgs) Handles PIC5.Click, PIC4.Click, PIC3.Click, PIC2.Click, PIC1.Click
        '===== ROUTE TO ==========================================
        Dim ID As Long = Val(Microsoft.VisualBasic.Right(DirectCast(sender, Control).Name, 1))
        Play_Click()

        ShipDestination.Mode.Trade = True
        ShipDestination.Destination.StarID = Ar_DBRegMarkets(Ar_TOPMarkets(ID, 1), 3)
        ShipDestination.Destination.StationID = Ar_TOPMarkets(ID, 1)

        ' The star's name, from column 2 of Ar_DBStars, goes to the clipboard before the
        ' destination data and file are updated.
        Set_Clipboard(Ar_DBStars(ShipDestination.Destination.StarID, 2), "Commodity panel > TOP market BTN") 'COPY SYS NAME TO CLIPBOARD
        DES_Data_Update()
        SendDestinationToFile()

        ' The trade overview is refreshed only when it has been loaded and is visible. The
        ' auto-destination page is refreshed only when both the options panel and that frame are
        ' shown.
        If PanelState.TradeOverview_Loaded Then
            If Panel_Trade_Overview.Visible Then Panel_Trade_Overview.Update_Panel()
        End If

        If Panel_Options.Visible And Panel_Options.FRM_AutoDestination.Visible Then Panel_Options.Show_AutoDestination()

        ' The redraw restores the station-type icons, including the one the hover handler
        ' replaced.
        Show_Markets()
    End Sub

    Private Sub PIC5_MouseLeave(sender As Object, e As EventArgs) Handles PIC5.MouseLeave, PIC4.MouseLeave, PIC3.MouseLeave, PIC2.MouseLeave, PIC1.MouseLeave
        '========== REMOVE ROUTE TO ================================
        Show_Markets()
        ' Show_Markets has already restored the icon. HovID is cleared so the next hover on any
        ' icon passes the ID check.
        HovID = 0
    End Sub

    Private Sub PIC5_MouseMove(sender As Object, e As MouseEventArgs) Handles PIC5.MouseMove, PIC4.MouseMove, PIC3.MouseMove, PIC2.MouseMove, PIC1.MouseMove
        '---- check location info dock -------
        Dim ctl As Control = DirectCast(sender, Control)
        Dim B_Route As Bitmap
        Dim TMP_PictureBox As PictureBox = DirectCast(ctl, PictureBox)
        Dim ID As Long = Val(Microsoft.VisualBasic.Right(ctl.Name, 1))

        ' No route icon is offered for a market whose star and station already match the current
        ' destination.
        If ID <> HovID Then
            If ShipDestination.Destination.StarID = Ar_DBRegMarkets(Ar_TOPMarkets(ID, 1), 3) And ShipDestination.Destination.StationID = Ar_TOPMarkets(ID, 1) Then Exit Sub

            '---- Change icon ----
            B_Route = My.Resources.RouteTo
            ' The hover icon is a new Bitmap copied from the RouteTo resource; Show_Markets puts
            ' the station image back on leave.
            TMP_PictureBox.Image = CType(New Bitmap(B_Route), Image)
        End If
    End Sub

End Class
