' Drives the trade advisor panel of the Panel_Trade_Overview form. It paints up to ten rows of the
' Ar_TA result array into fixed, numbered label and picture controls, and handles the sort
' buttons, scrolling, row hover highlight and row clicks. Sorting and scrolling both end in
' Show_Trade_Advisor, which reads TA_ScrollBar.Value as the offset into Ar_TA and AzTA as the row
' count, so both must be current before it runs. Clicking a row passes its commodity name to the
' market search in sell mode. The commodity search button fills the category list, then runs
' Calc_FCommodity through a delegate while the UI thread waits on Calc_ready.
Imports System.IO
Partial Public Class Panel_Trade_Overview
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Slot k (1 to 10) shows Ar_TA row k - 1 + F, where F is the scroll position. For example,
    ''' with F = 3 the loop runs i = 4 to 13 and slot 1 shows Ar_TA(3, …). Slots whose i exceeds
    ''' AzTA are hidden, so AzTA = 0 blanks the whole list. Columns used are 0 goods id, 1 category
    ''' for the icon, 2 name, 3 stock, 4 price and 5 balance.
    ''' </summary>
    Sub Show_Trade_Advisor()
        ' With no advisor table the row count is forced to zero, so every slot is hidden below.
        If IsNothing(Table_Advisor) Then
            AzTA = 0
        End If
        Dim A As String = "TA_Back"
        Dim C As String = "TA_Icon"
        Dim N As String = "TA_Name"
        Dim S As String = "TA_Stock"
        Dim P As String = "TA_Price"
        Dim B As String = "TA_Balance"
        Dim F As Integer = TA_ScrollBar.Value
        Dim Icon As Bitmap
        For i = 1 + F To 10 + F
            ' i - F turns the data index back into the slot number, e.g. "TA_Back" & 1 for the
            ' first slot; element 0 of each Find is used, so every prefix needs controls 1 to 10.
            Dim Control_N() = Controls.Find(A & i - F, True)
            Dim Control_C() = Controls.Find(C & i - F, True)
            Dim Target_Control_C As PictureBox
            Target_Control_C = Control_C(0)
            Dim Control_N_() = Controls.Find(N & i - F, True)
            Dim Control_S() = Controls.Find(S & i - F, True)
            Dim Control_P() = Controls.Find(P & i - F, True)
            Dim Control_B() = Controls.Find(B & i - F, True)
            ' i is 1-based while Ar_TA is 0-based, hence the i - 1 indices below.
            If i <= AzTA Then
                Control_N(0).Visible = True
                ' Category 0 means no icon, so the picture box is hidden instead of loaded.
                If Not Ar_TA(i - 1, 1) = 0 Then
                    ' Icons are read from GFX\Categories\Cat<category>.jpg under AppPath, e.g.
                    ' category 12 gives Cat12.jpg; without the file the Unknown resource is used.
                    If File.Exists(AppPath & "\" & "GFX\Categories\" & "Cat" & Ar_TA(i - 1, 1) & ".jpg") Then
                        Icon = Image.FromFile((AppPath & "\" & "GFX\Categories\" & "Cat" & Ar_TA(i - 1, 1) & ".jpg").Replace("\"c, IO.Path.DirectorySeparatorChar))
                    Else
                        Icon = My.Resources.Unknown
                    End If
                    ' Copying into a new Bitmap gives the picture box its own image, separate from
                    ' the one loaded from file or resources.
                    Target_Control_C.Image = New Bitmap(Icon)
                    Target_Control_C.Visible = True
                Else
                    Target_Control_C.Visible = False
                End If
                Control_N_(0).Text = UCase(Ar_TA(i - 1, 2))

                ' Collects the goods ids offered by the comparison market. With TA_Way False that
                ' is TA_DES_MarketID, with True TA_POS_MarketID; column 37 of Ar_DBRegMarkets
                ' holds its offer list as text.
                Dim List_OfferGoods As New List(Of Integer)
                Dim OfferList As List(Of Long)
                If TA_Way = False Then
                    OfferList = TextToList(Ar_DBRegMarkets(TA_DES_MarketID, 37))
                Else
                    OfferList = TextToList(Ar_DBRegMarkets(TA_POS_MarketID, 37))
                End If
                For a1 = 0 To OfferList.Count - 1
                    For b1 As Integer = 1 To AzGoods
                        Dim offer = OfferList.Item(a1)
                        ' An offer above AzGoods is matched against column 5 of Ar_DBGoods, a
                        ' smaller one against the id in column 1; either way the column 1 id is
                        ' stored and Exit For stops at the first match. With AzGoods = 300, offer
                        ' 128 matches id 128 directly.
                        If offer > AzGoods Then
                            If Ar_DBGoods(b1, 5) = offer Then
                                List_OfferGoods.Add(Ar_DBGoods(b1, 1))
                                Exit For
                            End If
                        Else
                            If Ar_DBGoods(b1, 1) = offer Then
                                List_OfferGoods.Add(Ar_DBGoods(b1, 1))
                                Exit For
                            End If
                        End If
                    Next
                Next

                ' Goods that the comparison market also offers are drawn in red; the rest use
                ' VELRELIN_Color.
                If List_OfferGoods.Contains(CInt(Ar_TA(i - 1, 0))) = True Then
                    Control_N_(0).ForeColor = Color.Red
                Else
                    Control_N_(0).ForeColor = VELRELIN_Color
                End If
                Control_N_(0).Visible = True


                ' Numbers get thousands separators, e.g. 12345 becomes 12,345; price and balance
                ' add " CR." and balance a leading +.
                Control_S(0).Text = Format(Ar_TA(i - 1, 3), "#,##0")
                Control_S(0).Visible = True

                Control_P(0).Text = Format(Ar_TA(i - 1, 4), "##,##0") & " CR."
                Control_P(0).Visible = True

                Control_B(0).Text = "+" & Format(Ar_TA(i - 1, 5), "##,##0") & " CR."
                Control_B(0).Visible = True
            Else
                ' Empty slots hide all six controls, so a shorter result list leaves no stale rows
                ' behind.
                Control_N(0).Visible = False
                Control_C(0).Visible = False
                Control_N_(0).Visible = False
                Control_S(0).Visible = False
                Control_P(0).Visible = False
                Control_B(0).Visible = False
            End If
        Next
        ' The hover highlight is hidden after each redraw because the row under it may now hold
        ' another commodity.
        TA_Highlight.Visible = False
    End Sub

    ''' <summary>
    ''' The active sort button gets VELRELIN_Color with black text, the others go through
    ''' Button_Dehighlight; the Balance button follows TA_SORT_Profit.
    ''' </summary>
    Sub TA_Color_SRT_Buttons()
        If TA_SORT_Name = False Then
            Button_Dehighlight(TA_SRT_Name)
        Else
            TA_SRT_Name.BackColor = VELRELIN_Color
            TA_SRT_Name.ForeColor = Color.Black
        End If
        If TA_SORT_Price = False Then
            Button_Dehighlight(TA_SRT_Price)
        Else
            TA_SRT_Price.BackColor = VELRELIN_Color
            TA_SRT_Price.ForeColor = Color.Black
        End If
        If TA_SORT_Profit = False Then
            Button_Dehighlight(TA_SRT_Balance)
        Else
            TA_SRT_Balance.BackColor = VELRELIN_Color
            TA_SRT_Balance.ForeColor = Color.Black
        End If
        If TA_SORT_Stock = False Then
            Button_Dehighlight(TA_SRT_Stock)
        Else
            TA_SRT_Stock.BackColor = VELRELIN_Color
            TA_SRT_Stock.ForeColor = Color.Black
        End If
    End Sub

    ''' <summary>
    ''' Clicking the already active column toggles TA_SORT_Dir between 0 and 1, another column
    ''' starts at 0. The flags are set so one is True before TA_Color_SRT_Buttons reads them, and
    ''' sorting precedes the redraw so the new order is painted.
    ''' </summary>
    Private Sub TA_SRT_Name_Click(sender As Object, e As EventArgs) Handles TA_SRT_Name.Click
        Play_Click()
        If TA_SORT_Name = True Then
            If TA_SORT_Dir = 0 Then
                TA_SORT_Dir = 1
            Else
                TA_SORT_Dir = 0
            End If
        Else
            TA_SORT_Dir = 0
        End If
        TA_SORT_Stock = False
        TA_SORT_Price = False
        TA_SORT_Profit = False
        TA_SORT_Name = True
        TA_Color_SRT_Buttons()
        Sort_Trade_Advisor()
        Show_Trade_Advisor()
    End Sub
    ''' <summary>
    ''' Same toggle and flag pattern as the name button, with stock as the active key.
    ''' </summary>
    Private Sub TA_SRT_Stock_Click(sender As Object, e As EventArgs) Handles TA_SRT_Stock.Click
        Play_Click()
        If TA_SORT_Stock = True Then
            If TA_SORT_Dir = 0 Then
                TA_SORT_Dir = 1
            Else
                TA_SORT_Dir = 0
            End If
        Else
            TA_SORT_Dir = 0
        End If
        TA_SORT_Stock = True
        TA_SORT_Price = False
        TA_SORT_Profit = False
        TA_SORT_Name = False
        TA_Color_SRT_Buttons()
        Sort_Trade_Advisor()
        Show_Trade_Advisor()
    End Sub
    ''' <summary>
    ''' Same pattern, with price as the active key.
    ''' </summary>
    Private Sub TA_SRT_Prices_Click(sender As Object, e As EventArgs) Handles TA_SRT_Price.Click
        Play_Click()
        If TA_SORT_Price = True Then
            If TA_SORT_Dir = 0 Then
                TA_SORT_Dir = 1
            Else
                TA_SORT_Dir = 0
            End If
        Else
            TA_SORT_Dir = 0
        End If
        TA_SORT_Stock = False
        TA_SORT_Price = True
        TA_SORT_Profit = False
        TA_SORT_Name = False
        TA_Color_SRT_Buttons()
        Sort_Trade_Advisor()
        Show_Trade_Advisor()
    End Sub
    ''' <summary>
    ''' Same pattern; the Balance button sets TA_SORT_Profit.
    ''' </summary>
    Private Sub TA_SRT_Profit_Click(sender As Object, e As EventArgs) Handles TA_SRT_Balance.Click
        Play_Click()
        If TA_SORT_Profit = True Then
            If TA_SORT_Dir = 0 Then
                TA_SORT_Dir = 1
            Else
                TA_SORT_Dir = 0
            End If
        Else
            TA_SORT_Dir = 0
        End If
        TA_SORT_Stock = False
        TA_SORT_Price = False
        TA_SORT_Profit = True
        TA_SORT_Name = False
        TA_Color_SRT_Buttons()
        Sort_Trade_Advisor()
        Show_Trade_Advisor()
    End Sub

    ''' <summary>
    ''' The empty branches leave the active sort button's colours alone; only inactive buttons are
    ''' reset on leave.
    ''' </summary>
    Private Sub TA_SRT_MouseLeave(sender As Object, e As EventArgs) Handles TA_SRT_Name.MouseLeave, TA_SRT_Price.MouseLeave, TA_SRT_Stock.MouseLeave, TA_SRT_Balance.MouseLeave
        Dim Control As Control
        Control = sender
        If Control.Name = "TA_SRT_Name" And TA_SORT_Name = True Then
        ElseIf Control.Name = "TA_SRT_Balance" And TA_SORT_Profit = True Then
        ElseIf Control.Name = "TA_SRT_Price" And TA_SORT_Price = True Then
        ElseIf Control.Name = "TA_SRT_Stock" And TA_SORT_Stock = True Then
        Else
            Button_Dehighlight(sender)
        End If
    End Sub
    Private Sub TA_SRT_MouseMove(sender As Object, e As MouseEventArgs) Handles TA_SRT_Name.MouseMove, TA_SRT_Price.MouseMove, TA_SRT_Stock.MouseMove, TA_SRT_Balance.MouseMove
        Dim Control As Control
        Control = sender
        ' Skips buttons already drawn in VELRELIN_Color and the active sort button, so hovering never
        ' overrides the selected state.
        If Not Control.BackColor = VELRELIN_Color Then
            If Control.Name = "TA_SRT_Name" And TA_SORT_Name = True Then
            ElseIf Control.Name = "TA_SRT_Balance" And TA_SORT_Profit = True Then
            ElseIf Control.Name = "TA_SRT_Price" And TA_SORT_Price = True Then
            ElseIf Control.Name = "TA_SRT_Stock" And TA_SORT_Stock = True Then
            Else
                Button_Highlight(sender)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Scrolling changes only the offset; rows are redrawn from Ar_TA at the new value.
    ''' </summary>
    Private Sub TA_ScrollBar_Scroll(sender As Object, e As ScrollEventArgs) Handles TA_ScrollBar.Scroll
        Show_Trade_Advisor()
    End Sub

    ''' <summary>
    ''' Each wheel event moves the list by one row: a negative Delta adds 1, a positive one
    ''' subtracts 1. WheelS is Delta / -120, e.g. -120 gives 1. At Minimum or Maximum the handler
    ''' returns without redrawing.
    ''' </summary>
    Private Sub FRM_TA_MouseWheel(sender As Object, e As MouseEventArgs) Handles FRM_TA.MouseWheel
        If TA_ScrollBar.Enabled = True Then
            Dim WheelS As Integer = e.Delta / -120
            Dim WheelP As Long
            WheelP = TA_ScrollBar.Value
            If e.Delta < 0 Then
                If WheelP + WheelS <= TA_ScrollBar.Maximum AndAlso WheelP + 1 <= TA_ScrollBar.Maximum Then
                    TA_ScrollBar.Value += 1
                Else
                    Exit Sub
                End If
            End If

            If e.Delta > 0 Then
                If WheelP + WheelS >= TA_ScrollBar.Minimum AndAlso WheelP - 1 >= TA_ScrollBar.Minimum Then
                    TA_ScrollBar.Value -= 1
                Else
                    Exit Sub
                End If
            End If
            Show_Trade_Advisor()
        End If
    End Sub

    ''' <summary>
    ''' The row number comes from the name suffix. Right(name, 2) handles 10, e.g. "TA_Price10"
    ''' gives 10; for one digit it yields text like "e1", which Val reads as 0, so the last
    ''' character is used. Every column of a row therefore resolves to the same TA_Name label.
    ''' </summary>
    Private Sub TA_Name1_Click(sender As Object, e As EventArgs) Handles TA_Name1.Click, TA_Name2.Click, TA_Name3.Click, TA_Name4.Click, TA_Name5.Click, TA_Name6.Click, TA_Name7.Click, TA_Name8.Click, TA_Name9.Click, TA_Name10.Click, TA_Balance1.Click, TA_Balance2.Click, TA_Balance3.Click, TA_Balance4.Click, TA_Balance5.Click, TA_Balance6.Click, TA_Balance7.Click, TA_Balance8.Click, TA_Balance9.Click, TA_Balance10.Click, TA_Price1.Click, TA_Price10.Click, TA_Price2.Click, TA_Price4.Click, TA_Price5.Click, TA_Price6.Click, TA_Price7.Click, TA_Price8.Click, TA_Price9.Click, TA_Price3.Click, TA_Stock1.Click, TA_Stock10.Click, TA_Stock3.Click, TA_Stock9.Click, TA_Stock8.Click, TA_Stock7.Click, TA_Stock6.Click, TA_Stock5.Click, TA_Stock4.Click, TA_Stock2.Click

        Dim Control As Control
        Control = sender
        Dim R As Long
        R = Val(Microsoft.VisualBasic.Right(Control.Name, 2))
        If R = 0 Then
            R = Val(Microsoft.VisualBasic.Right(Control.Name, 1))
        End If
        Dim Control_N() = Controls.Find("TA_Name" & R, True)
        ' Puts the market finder into sell mode, clearing the other mode flags, before its results
        ' are cleared and rebuilt.
        FM_Buy = False
        FM_Sell = True
        FM_Outfit = False
        FM_Shipyard = False
        FM_Rares = False
        Clear_FMarket()
        Clear_FMarket_Buttons()
        Button_Highlight(BTN_SelectItem)
        BTN_FM_Shopping.Visible = True
        BTN_SelectItem.Text = Control_N(0).Text
        BTN_BestSell.BackColor = VELRELIN_Color
        BTN_BestSell.ForeColor = Color.Black
        ' The search uses the commodity name from the row's label and is calculated, sorted, its
        ' sort buttons painted, then shown, in that order.
        Calc_FMarket(Control_N(0).Text)
        Sort_FMarket()
        FM_Color_SRT_Buttons()
        Show_FMarket()
    End Sub
    ''' <summary>
    ''' Keeps the highlight only if it already sits on this row (Top equals the name label's Top
    ''' minus 3); resetting Top to 0 makes the next hover count as a new row.
    ''' </summary>
    Private Sub TA_Name1_MouseLeave(sender As Object, e As EventArgs) Handles TA_Name1.MouseLeave, TA_Name2.MouseLeave, TA_Name3.MouseLeave, TA_Name4.MouseLeave, TA_Name5.MouseLeave, TA_Name6.MouseLeave, TA_Name7.MouseLeave, TA_Name8.MouseLeave, TA_Name9.MouseLeave, TA_Name10.MouseLeave, TA_Balance1.MouseLeave, TA_Balance2.MouseLeave, TA_Balance3.MouseLeave, TA_Balance4.MouseLeave, TA_Balance5.MouseLeave, TA_Balance6.MouseLeave, TA_Balance7.MouseLeave, TA_Balance8.MouseLeave, TA_Balance9.MouseLeave, TA_Balance10.MouseLeave, TA_Price1.MouseLeave, TA_Price10.MouseLeave, TA_Price2.MouseLeave, TA_Price4.MouseLeave, TA_Price5.MouseLeave, TA_Price6.MouseLeave, TA_Price7.MouseLeave, TA_Price8.MouseLeave, TA_Price9.MouseLeave, TA_Price3.MouseLeave, TA_Stock1.MouseLeave, TA_Stock10.MouseLeave, TA_Stock3.MouseLeave, TA_Stock9.MouseLeave, TA_Stock8.MouseLeave, TA_Stock7.MouseLeave, TA_Stock6.MouseLeave, TA_Stock5.MouseLeave, TA_Stock4.MouseLeave, TA_Stock2.MouseLeave
        Dim Control As Control
        Control = sender
        Dim R As Long
        R = Val(Microsoft.VisualBasic.Right(Control.Name, 2))
        If R = 0 Then
            R = Val(Microsoft.VisualBasic.Right(Control.Name, 1))
        End If
        Dim Control_N() = Controls.Find("TA_Name" & R, True)
        If Not TA_Highlight.Top = Control_N(0).Top - 3 Then
            TA_Highlight.Visible = False
            TA_Highlight.Top = 0
        End If
    End Sub
    ''' <summary>
    ''' Highlighting works only while TA_Way is False. The Top comparison makes the sound play and
    ''' the bar move once per row entered, not on every move inside it; the bar sits 3 pixels up and
    ''' left of the name label.
    ''' </summary>
    Private Sub TA_Name1_MouseMove(sender As Object, e As MouseEventArgs) Handles TA_Name1.MouseMove, TA_Name2.MouseMove, TA_Name3.MouseMove, TA_Name4.MouseMove, TA_Name5.MouseMove, TA_Name6.MouseMove, TA_Name7.MouseMove, TA_Name8.MouseMove, TA_Name9.MouseMove, TA_Name10.MouseMove, TA_Balance1.MouseMove, TA_Balance2.MouseMove, TA_Balance3.MouseMove, TA_Balance4.MouseMove, TA_Balance5.MouseMove, TA_Balance6.MouseMove, TA_Balance7.MouseMove, TA_Balance8.MouseMove, TA_Balance9.MouseMove, TA_Balance10.MouseMove, TA_Price1.MouseMove, TA_Price10.MouseMove, TA_Price2.MouseMove, TA_Price4.MouseMove, TA_Price5.MouseMove, TA_Price6.MouseMove, TA_Price7.MouseMove, TA_Price8.MouseMove, TA_Price9.MouseMove, TA_Price3.MouseMove, TA_Stock1.MouseMove, TA_Stock10.MouseMove, TA_Stock3.MouseMove, TA_Stock9.MouseMove, TA_Stock8.MouseMove, TA_Stock7.MouseMove, TA_Stock6.MouseMove, TA_Stock5.MouseMove, TA_Stock4.MouseMove, TA_Stock2.MouseMove
        Dim Control As Control
        Control = sender
        Dim R As Long
        R = Val(Microsoft.VisualBasic.Right(Control.Name, 2))
        If R = 0 Then
            R = Val(Microsoft.VisualBasic.Right(Control.Name, 1))
        End If
        Dim Control_N() = Controls.Find("TA_Name" & R, True)
        If TA_Way = False Then
            If Not TA_Highlight.Top = Control_N(0).Top - 3 Then
                Play_List()
                TA_Highlight.Top = Control_N(0).Top - 3
                TA_Highlight.Left = Control_N(0).Left - 3
                TA_Highlight.Visible = True
            End If
        End If
    End Sub
    ''' <summary>
    ''' Moving over the panel between rows hides the highlight and resets its Top, so re-entering
    ''' the same row highlights it again.
    ''' </summary>
    Private Sub FRM_TA_MouseMove(sender As Object, e As EventArgs) Handles FRM_TA.MouseMove
        If TA_Highlight.Visible = True Then
            TA_Highlight.Visible = False
            TA_Highlight.Top = 0
        End If
    End Sub
    ''' <summary>
    ''' Toggles the advisor direction and its caption, e.g. False reads CURRENT ==&gt; destination,
    ''' then calls Trade_Advisor so the list follows the new direction.
    ''' </summary>
    Private Sub BTN_TA_Switch_Icon_Click(sender As Object, e As EventArgs) Handles BTN_TA_Switch_Icon.Click
        Play_Click()
        If TA_Way = False Then
            TA_Way = True
            TXT_Advisor_Direction.Text = CL_Destination & " ==> " & CheckLang("CURRENT")
        Else
            TA_Way = False
            TXT_Advisor_Direction.Text = CheckLang("CURRENT") & " ==> " & CL_Destination
        End If
        Trade_Advisor()
    End Sub

    ''' <summary>
    ''' Switches the finder to commodity mode: market buttons are hidden, the select button is
    ''' placed directly above FRM_FC, and LB_Data is refilled with category names from column 2 of
    ''' Ar_DBCategory, entries 1 to AzCategory.
    ''' </summary>
    Private Sub BTN_FindCommodity_Click(sender As Object, e As EventArgs) Handles BTN_FindCommodity.Click
        Play_Click()
        BTN_FindMarket.BackColor = Color.Black
        BTN_FindMarket.ForeColor = VELRELIN_Color
        BTN_FindCommodity.BackColor = VELRELIN_Color
        BTN_FindCommodity.ForeColor = Color.Black
        BTN_BestBuy.Visible = False
        BTN_BestSell.Visible = False
        BTN_Outfit.Visible = False
        BTN_SYard.Visible = False
        BTN_Rares.Visible = False
        BTN_SelectItem.Top = FRM_FC.Top - BTN_SelectItem.Height
        BTN_SelectItem.Text = CL_SelectCategory
        FRM_FM.Visible = False
        FRM_FC.Visible = True
        LB_Data.Visible = False
        FC_SORT_Name = True
        LB_Data.Items.Clear()
        Dim l As Long
        For l = 1 To AzCategory
            LB_Data.Items.Add(Ar_DBCategory(l, 2))
        Next
        ' Refresh paints the new layout before the calculation starts.
        Me.Refresh()
        Clear_FCommodity()
        ' cCatName is taken from LB_Data's current text before Calc_FCommodity starts through the
        ' delegate's BeginInvoke. The loop pumps messages with Application.DoEvents and continues
        ' only once Calc_ready becomes True, which this handler never sets.
        Calc_ready = False
        WaitForCalc.Visible = True
        cCatName = LB_Data.Text
        Dim Playlist As New System.Action(AddressOf Calc_FCommodity)
        Playlist.BeginInvoke(Nothing, Nothing)
        Do While Calc_ready = False
            Application.DoEvents()
        Loop
        ' Sorting and display run only after the calculation has finished; the wait indicator is
        ' hidden last.
        FC_Color_SRT_Buttons()
        Sort_FCommodity()
        Show_FCommodity()
        WaitForCalc.Visible = False
    End Sub

End Class
