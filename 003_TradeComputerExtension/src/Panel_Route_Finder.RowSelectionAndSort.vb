' Keeps the route result list's selection and sort headers in step with the data behind them.
' Selected_Row colours the eight visible result slots so the selected one stands out. While the
' start button shows CL_StartTradeRoute, it also builds a two-leg Ar_TradeReg from the selected
' result row. Each sort header click sets or flips TS_SortID and TS_Sort_Dir, then calls
' Display_sort, Filter_Results, Show_Routes and Selected_Row in that order. The mouse handlers
' highlight a header on hover unless it is the active sort column, whose colours Display_sort
' owns.
Partial Public Class Panel_Route_Finder
  Inherits System.Windows.Forms.Form

#Region "Declare Constants"
#End Region

#Region "Declare Variables"
#End Region

#Region "Subs and Functions"
  ''' <summary>
  ''' ID is an absolute result row, not a visible slot, because it is compared with Z, which
  ''' includes the scroll offset; an ID of 0 hides the preview and start buttons.
  ''' </summary>
  Public Sub Selected_Row(ByVal ID As Long)
    Dim Controlist As New List(Of Control)
    Dim NameList As New List(Of String)
    ' The scrollbar value maps visible slots to absolute rows, e.g. an offset of 3 makes slots 1
    ' to 8 show rows 4 to 11.
    Dim ScrollOffset As Long = TR_Scrollbar.Value
    Dim Z As Long
    
    ' Each visible slot owns fourteen controls named by one of these prefixes plus the slot
    ' number, e.g. "To_Market1" through "From_Age8".
    NameList.Add("To_Market") : NameList.Add("From_Market")
    NameList.Add("To_Star") : NameList.Add("From_Star")
    NameList.Add("To_LS") : NameList.Add("From_LS")
    NameList.Add("To_Good") : NameList.Add("From_Good")
    NameList.Add("To_Profit") : NameList.Add("From_Profit")
    NameList.Add("To_Stock") : NameList.Add("From_Stock")
    NameList.Add("To_Age") : NameList.Add("From_Age")
    
    TR_RowID = ID
    ' The nested single-line If needs both conditions; Back1 is only shown here, never hidden.
    If AzMarketList = 0 Then If RSearch = True Then Back1.Text = CheckLang("NO ROUTE FOUND WITH THE GIVEN FILTER SETTING") : Back1.Visible = True

    For Z = 1 + ScrollOffset To 8 + ScrollOffset
      ' Repaint objects
      Dim e As Integer
      Controlist.Clear()
      For e = 0 To NameList.Count - 1
        ' The suffix is the visible slot (Z - ScrollOffset), while Z stays absolute for the selection
        ' test below.
        Dim ar_Ctrlist() As Control = FRM_Results.Controls.Find(NameList.Item(e) & (Z - ScrollOffset), False)
        ' Find is called with searchAllChildren False, so the controls must be direct children of
        ' FRM_Results; if a name is missing, element 0 does not exist and this line throws.
        Controlist.Add(ar_Ctrlist(0))
      Next

      For e = 0 To Controlist.Count - 1
        ' With TR_RowID 5 and offset 3, the match happens at Z = 5, which is visible slot 2.
        If Z = TR_RowID Then
          Controlist.Item(e).ForeColor = Color.Black
          Controlist.Item(e).BackColor = VELRELIN_Color
        Else
          Controlist.Item(e).BackColor = VELRELIN_Color_Dark
          ' Unselected rows use VELRELIN_Color text only while the start button shows
          ' CL_StartTradeRoute; otherwise their text is gray.
          If BTN_Start.Text = CL_StartTradeRoute Then
            Controlist.Item(e).ForeColor = VELRELIN_Color
          Else
            Controlist.Item(e).ForeColor = Color.Gray
          End If
        End If
      Next
    Next

    ' The trade register is only rebuilt while the start button shows CL_StartTradeRoute, so
    ' selecting rows in the other state changes colours only.
    If BTN_Start.Text = CL_StartTradeRoute Then
      If ID <> 0 Then
        BTN_Preview.Visible = True
        BTN_Start.Visible = True
        ' A fresh manager is created on every selection, replacing the previous route's stations
        ' and prices.
        RouteFinderManager = New RouteFinderManagerClass
        ' Result columns 17 and 18 hold the two station IDs, and columns 9 and 10 hold the goods'
        ' names; column 3 of Ar_DBRegMarkets gives each station's star system.
        RouteFinderManager.StationStart.StationID = Ar_FTRTS_Results(TR_RowID, 17)
        RouteFinderManager.StationEnd.StationID = Ar_FTRTS_Results(TR_RowID, 18)
        RouteFinderManager.StationStart.StarSystemID = Ar_DBRegMarkets(RouteFinderManager.StationStart.StationID, 3)
        RouteFinderManager.StationEnd.StarSystemID = Ar_DBRegMarkets(RouteFinderManager.StationEnd.StationID, 3)
        RouteFinderManager.StationStart.TradeGood = Ar_FTRTS_Results(TR_RowID, 9)
        RouteFinderManager.StationEnd.TradeGood = Ar_FTRTS_Results(TR_RowID, 10)
        ' The goods' names are resolved to a row of Ar_DBGoods through GetID (searching column 2
        ' over AzGoods rows); column 1 of that row gives the ID used to index the price tables.
        RouteFinderManager.StationStart.TradeGoodID = Ar_DBGoods(GetID(RouteFinderManager.StationStart.TradeGood, Ar_DBGoods, AzGoods, 2), 1)
        RouteFinderManager.StationEnd.TradeGoodID = Ar_DBGoods(GetID(RouteFinderManager.StationEnd.TradeGood, Ar_DBGoods, AzGoods, 2), 1)
        ' Buy prices are read at the good's own station, while sell prices are read at the
        ' opposite station: the start good is priced for selling at the end station, and the end
        ' good at the start station.
        RouteFinderManager.StationStart.TradeGoodBuyPrice = ArData_Buy(RouteFinderManager.StationStart.TradeGoodID, RouteFinderManager.StationStart.StationID)
        RouteFinderManager.StationEnd.TradeGoodBuyPrice = ArData_Buy(RouteFinderManager.StationEnd.TradeGoodID, RouteFinderManager.StationEnd.StationID)
        RouteFinderManager.StationStart.TradeGoodSellPrice = ArData_Sell(RouteFinderManager.StationStart.TradeGoodID, RouteFinderManager.StationEnd.StationID)
        RouteFinderManager.StationEnd.TradeGoodSellPrice = ArData_Sell(RouteFinderManager.StationEnd.TradeGoodID, RouteFinderManager.StationStart.StationID)

        ' ReDim without Preserve discards any earlier register; row 0 and column 0 are left
        ' unused.
        AzTradeReg = 2
        ReDim Ar_TradeReg(AzTradeReg, 11)

        'Write values First Leg
        Ar_TradeReg(1, 1) = 1
        ' The first leg is at the start station: it buys the start good there and records the end
        ' good's sell price at this station.
        Ar_TradeReg(1, 2) = RouteFinderManager.StationStart.StationID
        Ar_TradeReg(1, 3) = RouteFinderManager.StationStart.StarSystemID
        ' The distance is measured between the two stations' star systems, so it is the same for
        ' both legs.
        Ar_TradeReg(1, 4) = GetStarDistance(RouteFinderManager.StationStart.StarSystemID, RouteFinderManager.StationEnd.StarSystemID)
        Ar_TradeReg(1, 5) = RouteFinderManager.StationEnd.TradeGoodID
        Ar_TradeReg(1, 6) = RouteFinderManager.StationEnd.TradeGoodSellPrice
        Ar_TradeReg(1, 7) = RouteFinderManager.StationStart.TradeGoodID
        Ar_TradeReg(1, 8) = RouteFinderManager.StationStart.TradeGoodBuyPrice
        ' Column 9 is copied from column 9 of the leg's station row in Ar_DBRegMarkets.
        Ar_TradeReg(1, 9) = Ar_DBRegMarkets(Ar_TradeReg(1, 2), 9)
        ' Example: the end good is bought for 100 at the end station and sells for 250 at the
        ' start station, so this column holds 150.
        Ar_TradeReg(1, 10) = RouteFinderManager.StationEnd.TradeGoodSellPrice - RouteFinderManager.StationEnd.TradeGoodBuyPrice
        Ar_TradeReg(1, 11) = 0
        'Write values Second Leg
        Ar_TradeReg(2, 1) = 2
        Ar_TradeReg(2, 2) = RouteFinderManager.StationEnd.StationID
        Ar_TradeReg(2, 3) = RouteFinderManager.StationEnd.StarSystemID
        ' The distance is reused because the return leg joins the same two systems.
        Ar_TradeReg(2, 4) = Ar_TradeReg(1, 4)
        Ar_TradeReg(2, 5) = RouteFinderManager.StationStart.TradeGoodID
        Ar_TradeReg(2, 6) = RouteFinderManager.StationStart.TradeGoodSellPrice
        Ar_TradeReg(2, 7) = RouteFinderManager.StationEnd.TradeGoodID
        Ar_TradeReg(2, 8) = RouteFinderManager.StationEnd.TradeGoodBuyPrice
        Ar_TradeReg(2, 9) = Ar_DBRegMarkets(Ar_TradeReg(2, 2), 9)
        ' This mirrors the first leg, e.g. a start good bought for 40 and sold for 90 at the end
        ' station gives 50.
        Ar_TradeReg(2, 10) = RouteFinderManager.StationStart.TradeGoodSellPrice - RouteFinderManager.StationStart.TradeGoodBuyPrice
        Ar_TradeReg(2, 11) = 0
      Else
        ' Without a selected row the route cannot be previewed or started, so both buttons are
        ' hidden.
        BTN_Preview.Visible = False
        BTN_Start.Visible = False
      End If
    End If
  End Sub

  ''' <summary>
  ''' All nine headers are reset to black on white first, so only the header matching TS_SortID
  ''' keeps the highlight. FromTo_Mod shifts the IDs of the paired columns, while Distance (15) and
  ''' Total (16) are fixed; e.g. if FromTo_Mod is 1, a TS_SortID of 4 highlights Sort_Station.
  ''' </summary>
  Private Sub Display_sort()
    Sort_Age.BackColor = Color.Black : Sort_Age.ForeColor = Color.White
    Sort_Distance.BackColor = Color.Black : Sort_Distance.ForeColor = Color.White
    Sort_Good.BackColor = Color.Black : Sort_Good.ForeColor = Color.White
    Sort_LS.BackColor = Color.Black : Sort_LS.ForeColor = Color.White
    Sort_Profit.BackColor = Color.Black : Sort_Profit.ForeColor = Color.White
    Sort_Star.BackColor = Color.Black : Sort_Star.ForeColor = Color.White
    Sort_Station.BackColor = Color.Black : Sort_Station.ForeColor = Color.White
    Sort_Stock.BackColor = Color.Black : Sort_Stock.ForeColor = Color.White
    Sort_Total.BackColor = Color.Black : Sort_Total.ForeColor = Color.White

    If TS_SortID = 1 + FromTo_Mod Then Sort_Station.BackColor = VELRELIN_Color : Sort_Station.ForeColor = Color.Black
    If TS_SortID = 3 + FromTo_Mod Then Sort_Star.BackColor = VELRELIN_Color : Sort_Star.ForeColor = Color.Black
    If TS_SortID = 5 + FromTo_Mod Then Sort_LS.BackColor = VELRELIN_Color : Sort_LS.ForeColor = Color.Black
    If TS_SortID = 7 + FromTo_Mod Then Sort_Good.BackColor = VELRELIN_Color : Sort_Good.ForeColor = Color.Black
    If TS_SortID = 9 + FromTo_Mod Then Sort_Profit.BackColor = VELRELIN_Color : Sort_Profit.ForeColor = Color.Black
    If TS_SortID = 15 Then Sort_Distance.BackColor = VELRELIN_Color : Sort_Distance.ForeColor = Color.Black
    If TS_SortID = 16 Then Sort_Total.BackColor = VELRELIN_Color : Sort_Total.ForeColor = Color.Black
    If TS_SortID = 17 + FromTo_Mod Then Sort_Stock.BackColor = VELRELIN_Color : Sort_Stock.ForeColor = Color.Black
    If TS_SortID = 19 + FromTo_Mod Then Sort_Age.BackColor = VELRELIN_Color : Sort_Age.ForeColor = Color.Black
  End Sub

  ''' <summary>
  ''' With no results there is nothing to sort. Choosing a new column starts with TS_Sort_Dir = 1,
  ''' and each further click on the same column flips the direction: 1, -1, 1.
  ''' </summary>
  Private Sub Sort_Station_Click(sender As Object, e As System.EventArgs) Handles Sort_Station.Click
    If AzFTRTS_Results = 0 Then Exit Sub
    Play_Click()
    If Not TS_SortID = 1 + FromTo_Mod Then
      TS_SortID = 1 + FromTo_Mod : TS_Sort_Dir = 1
    ElseIf TS_Sort_Dir = 1 Then
      TS_Sort_Dir = -1
    Else
      TS_Sort_Dir = 1
    End If
    ' DoEvents lets the wait indicator paint before Filter_Results blocks the UI thread; the
    ' second call repaints after it is hidden.
    WaitForCalc.Visible = True : Application.DoEvents()

    Display_sort()

    ' The new sort state is stored and the headers are recoloured before the results are filtered
    ' and redrawn.
    Filter_Results()

    WaitForCalc.Visible = False : Application.DoEvents()
    Show_Routes()
    ' TR_RowID is kept as an absolute position, so after re-sorting, the highlight stays at the
    ' same position and the register is rebuilt from whichever route now occupies it.
    Selected_Row(TR_RowID)
  End Sub

  ''' <summary>
  ''' This uses the same toggle as Sort_Station_Click, keyed on 3 + FromTo_Mod.
  ''' </summary>
  Private Sub Sort_Stars_Click(sender As Object, e As System.EventArgs) Handles Sort_Star.Click
    If AzFTRTS_Results = 0 Then Exit Sub
    Play_Click()
    If Not TS_SortID = 3 + FromTo_Mod Then
      TS_SortID = 3 + FromTo_Mod : TS_Sort_Dir = 1
    ElseIf TS_Sort_Dir = 1 Then
      TS_Sort_Dir = -1
    Else
      TS_Sort_Dir = 1
    End If
    WaitForCalc.Visible = True : Application.DoEvents()

    Display_sort()

    Filter_Results()

    WaitForCalc.Visible = False : Application.DoEvents()
    Show_Routes()
    Selected_Row(TR_RowID)
  End Sub

  ''' <summary>
  ''' This uses the same toggle, keyed on 5 + FromTo_Mod.
  ''' </summary>
  Private Sub Sort_LS_Click(sender As Object, e As System.EventArgs) Handles Sort_LS.Click
    If AzFTRTS_Results = 0 Then Exit Sub
    Play_Click()
    If Not TS_SortID = 5 + FromTo_Mod Then
      TS_SortID = 5 + FromTo_Mod : TS_Sort_Dir = 1
    ElseIf TS_Sort_Dir = 1 Then
      TS_Sort_Dir = -1
    Else
      TS_Sort_Dir = 1
    End If
    WaitForCalc.Visible = True : Application.DoEvents()

    Display_sort()

    Filter_Results()

    WaitForCalc.Visible = False : Application.DoEvents()
    Show_Routes()
    Selected_Row(TR_RowID)
  End Sub

  ''' <summary>
  ''' This uses the same toggle, keyed on 7 + FromTo_Mod.
  ''' </summary>
  Private Sub Sort_Good_Click(sender As Object, e As System.EventArgs) Handles Sort_Good.Click
    If AzFTRTS_Results = 0 Then Exit Sub
    Play_Click()
    If Not TS_SortID = 7 + FromTo_Mod Then
      TS_SortID = 7 + FromTo_Mod : TS_Sort_Dir = 1
    ElseIf TS_Sort_Dir = 1 Then
      TS_Sort_Dir = -1
    Else
      TS_Sort_Dir = 1
    End If
    WaitForCalc.Visible = True : Application.DoEvents()

    Display_sort()

    Filter_Results()

    WaitForCalc.Visible = False : Application.DoEvents()
    Show_Routes()
    Selected_Row(TR_RowID)
  End Sub

  ''' <summary>
  ''' Stock is keyed on 17 + FromTo_Mod, skipping the fixed IDs 15 and 16.
  ''' </summary>
  Private Sub Sort_Stock_Click(sender As Object, e As System.EventArgs) Handles Sort_Stock.Click
    If AzFTRTS_Results = 0 Then Exit Sub
    Play_Click()
    If Not TS_SortID = 17 + FromTo_Mod Then
      TS_SortID = 17 + FromTo_Mod : TS_Sort_Dir = 1
    ElseIf TS_Sort_Dir = 1 Then
      TS_Sort_Dir = -1
    Else
      TS_Sort_Dir = 1
    End If
    WaitForCalc.Visible = True : Application.DoEvents()

    Display_sort()

    Filter_Results()

    WaitForCalc.Visible = False : Application.DoEvents()
    Show_Routes()
    Selected_Row(TR_RowID)
  End Sub

  ''' <summary>
  ''' This uses the same toggle, keyed on 9 + FromTo_Mod.
  ''' </summary>
  Private Sub Sort_Profit_Click(sender As Object, e As System.EventArgs) Handles Sort_Profit.Click
    If AzFTRTS_Results = 0 Then Exit Sub
    Play_Click()
    If Not TS_SortID = 9 + FromTo_Mod Then
      TS_SortID = 9 + FromTo_Mod : TS_Sort_Dir = 1
    ElseIf TS_Sort_Dir = 1 Then
      TS_Sort_Dir = -1
    Else
      TS_Sort_Dir = 1
    End If
    WaitForCalc.Visible = True : Application.DoEvents()

    Display_sort()

    Filter_Results()

    WaitForCalc.Visible = False : Application.DoEvents()
    Show_Routes()
    Selected_Row(TR_RowID)
  End Sub

  ''' <summary>
  ''' This uses the same toggle, keyed on 19 + FromTo_Mod.
  ''' </summary>
  Private Sub Sort_Age_Click(sender As Object, e As System.EventArgs) Handles Sort_Age.Click
    If AzFTRTS_Results = 0 Then Exit Sub
    Play_Click()
    If Not TS_SortID = 19 + FromTo_Mod Then
      TS_SortID = 19 + FromTo_Mod : TS_Sort_Dir = 1
    ElseIf TS_Sort_Dir = 1 Then
      TS_Sort_Dir = -1
    Else
      TS_Sort_Dir = 1
    End If
    WaitForCalc.Visible = True : Application.DoEvents()

    Display_sort()

    Filter_Results()

    WaitForCalc.Visible = False : Application.DoEvents()
    Show_Routes()
    Selected_Row(TR_RowID)
  End Sub

  ''' <summary>
  ''' Distance uses the fixed ID 15 and ignores FromTo_Mod, matching Display_sort.
  ''' </summary>
  Private Sub Sort_Distance_Click(sender As Object, e As System.EventArgs) Handles Sort_Distance.Click
    If AzFTRTS_Results = 0 Then Exit Sub
    Play_Click()
    If Not TS_SortID = 15 Then
      TS_SortID = 15 : TS_Sort_Dir = 1
    ElseIf TS_Sort_Dir = 1 Then
      TS_Sort_Dir = -1
    Else
      TS_Sort_Dir = 1
    End If
    WaitForCalc.Visible = True : Application.DoEvents()

    Display_sort()

    Filter_Results()

    WaitForCalc.Visible = False : Application.DoEvents()
    Show_Routes()
    Selected_Row(TR_RowID)
  End Sub

  ''' <summary>
  ''' Total uses the fixed ID 16 and ignores FromTo_Mod, matching Display_sort.
  ''' </summary>
  Private Sub Sort_Total_Click(sender As Object, e As System.EventArgs) Handles Sort_Total.Click
    If AzFTRTS_Results = 0 Then Exit Sub
    Play_Click()
    If Not TS_SortID = 16 Then
      TS_SortID = 16 : TS_Sort_Dir = 1
    ElseIf TS_Sort_Dir = 1 Then
      TS_Sort_Dir = -1
    Else
      TS_Sort_Dir = 1
    End If
    WaitForCalc.Visible = True : Application.DoEvents()

    Display_sort()

    Filter_Results()

    WaitForCalc.Visible = False : Application.DoEvents()
    Show_Routes()
    Selected_Row(TR_RowID)
  End Sub

  ''' <summary>
  ''' The chained single-line Ifs act as one AND: the header is dehighlighted unless it is the
  ''' active sort column, which keeps the colours Display_sort gave it.
  ''' </summary>
  Private Sub Sort_Station_MouseLeave(sender As Object, e As System.EventArgs) Handles Sort_Total.MouseLeave, Sort_Distance.MouseLeave, Sort_Profit.MouseLeave, Sort_Good.MouseLeave, Sort_Star.MouseLeave, Sort_Station.MouseLeave, Sort_LS.MouseLeave, Sort_Stock.MouseLeave, Sort_Age.MouseLeave
    If AzFTRTS_Results = 0 Then Exit Sub
    ' The cast holds because this handler is only attached to the nine sort header controls.
    Dim SenderCtrl As Control = sender
    If Not (SenderCtrl.Name = "Sort_Total" And TS_SortID = 16) Then If Not (SenderCtrl.Name = "Sort_Stock" And TS_SortID = 17 + FromTo_Mod) Then If Not (SenderCtrl.Name = "Sort_Station" And TS_SortID = 1 + FromTo_Mod) Then If Not (SenderCtrl.Name = "Sort_Star" And TS_SortID = 3 + FromTo_Mod) Then If Not (SenderCtrl.Name = "Sort_Profit" And TS_SortID = 9 + FromTo_Mod) Then If Not (SenderCtrl.Name = "Sort_LS" And TS_SortID = 5 + FromTo_Mod) Then If Not (SenderCtrl.Name = "Sort_Good" And TS_SortID = 7 + FromTo_Mod) Then If Not (SenderCtrl.Name = "Sort_Distance" And TS_SortID = 15) Then If Not (SenderCtrl.Name = "Sort_Age" And TS_SortID = 19 + FromTo_Mod) Then Button_Dehighlight(sender)
  End Sub

  ''' <summary>
  ''' This applies the same active-column test as MouseLeave, and also skips any header whose back
  ''' colour is already VELRELIN_Color.
  ''' </summary>
  Private Sub Sort_Station_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Sort_Total.MouseMove, Sort_Distance.MouseMove, Sort_Profit.MouseMove, Sort_Good.MouseMove, Sort_Star.MouseMove, Sort_Station.MouseMove, Sort_LS.MouseMove, Sort_Stock.MouseMove, Sort_Age.MouseMove
    If AzFTRTS_Results = 0 Then Exit Sub
    Dim SenderCtrl As Control = sender
    If Not SenderCtrl.BackColor = VELRELIN_Color Then If Not (SenderCtrl.Name = "Sort_Total" And TS_SortID = 16) Then If Not (SenderCtrl.Name = "Sort_Stock" And TS_SortID = 17 + FromTo_Mod) Then If Not (SenderCtrl.Name = "Sort_Station" And TS_SortID = 1 + FromTo_Mod) Then If Not (SenderCtrl.Name = "Sort_Star" And TS_SortID = 3 + FromTo_Mod) Then If Not (SenderCtrl.Name = "Sort_Profit" And TS_SortID = 9 + FromTo_Mod) Then If Not (SenderCtrl.Name = "Sort_LS" And TS_SortID = 5 + FromTo_Mod) Then If Not (SenderCtrl.Name = "Sort_Good" And TS_SortID = 7 + FromTo_Mod) Then If Not (SenderCtrl.Name = "Sort_Distance" And TS_SortID = 15) Then If Not (SenderCtrl.Name = "Sort_Age" And TS_SortID = 19 + FromTo_Mod) Then Button_Highlight(sender)
  End Sub
#End Region
End Class
