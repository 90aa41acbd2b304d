Partial Public Class Panel_Route_Planner
    Inherits System.Windows.Forms.Form

#Region "Trade register"

    ''' <summary>
    ''' Fills the six station slots from Ar_TradeReg, starting at the row after TR_Scrollbar.Value.
    ''' A filled row shows its market on a coloured slot. The open row (column 2 = 0) shows a black
    ''' slot whose framed cells are the buttons to pick the next station; the framed cells sit at
    ''' Left 5, which Show_TB_Name and LV_SetPosition rely on. Slots past AzTradeReg are hidden.
    ''' </summary>
    Private Sub Show_Register()
        If IsNothing(Ar_TradeReg) Then Exit Sub

        ' The last filled row is the destination that Value_DistEnd measures to.
        Dim EndRow As Integer = 0
        For r As Integer = CInt(AzTradeReg) To 1 Step -1
            If Ar_TradeReg(r, 2) > 0 Then EndRow = r : Exit For
        Next

        ' Data age uses the same shifted day count as column 10 of Ar_DBRegMarkets.
        Dim CurrentDay As Integer = CInt(Fix(Date.UtcNow.AddYears(1286).ToOADate))

        For n As Integer = 1 To 6
            Dim Slot As Panel = SPanel(n - 1)
            Dim Ctrl As Control = Controls.Find("BTN_SControl" & n, False)(0)
            Dim r As Integer = TR_Scrollbar.Value + n
            Dim Value_Order As Label = Slot.Controls("Value_Order" & n)
            Dim Value_StarName As Label = Slot.Controls("Value_StarName" & n)
            Dim Value_SystemSecurity As Label = Slot.Controls("Value_SystemSecurity" & n)
            Dim Value_StationName As Label = Slot.Controls("Value_StationName" & n)
            Dim Value_StationType As PictureBox = Slot.Controls("Value_StationType" & n)
            Dim Value_JumpDistance As Label = Slot.Controls("Value_JumpDistance" & n)
            Dim Value_DistEnd As Label = Slot.Controls("Value_DistEnd" & n)
            Dim Value_StationDistance As Label = Slot.Controls("Value_StationDistance" & n)
            Dim Value_TravelTime As Label = Slot.Controls("Value_TravelTime" & n)
            Dim Value_StationAllegiance As Label = Slot.Controls("Value_StationAllegiance" & n)
            Dim Value_StationFaction As Label = Slot.Controls("Value_StationFaction" & n)
            Dim Value_StationEco As Label = Slot.Controls("Value_StationEco" & n)
            Dim Value_DataAge As Label = Slot.Controls("Value_DataAge" & n)
            Dim Value_CBuy As Label = Slot.Controls("Value_CBuy" & n)
            Dim Value_CBPrice As Label = Slot.Controls("Value_CBPrice" & n)
            Dim Value_CBDiscount As Label = Slot.Controls("Value_CBDiscount" & n)
            Dim Value_CSell As Label = Slot.Controls("Value_CSell" & n)
            Dim Value_CSPrice As Label = Slot.Controls("Value_CSPrice" & n)
            Dim Value_CSProfit As Label = Slot.Controls("Value_CSProfit" & n)
            Dim Value_ProfitTotal As Label = Slot.Controls("Value_ProfitTotal" & n)
            Dim Cells() As Label = {Value_StarName, Value_SystemSecurity, Value_StationName, Value_JumpDistance, Value_DistEnd,
                                    Value_StationDistance, Value_TravelTime, Value_StationAllegiance, Value_StationFaction, Value_StationEco,
                                    Value_DataAge, Value_CBuy, Value_CBPrice, Value_CBDiscount, Value_CSell, Value_CSPrice, Value_CSProfit,
                                    Value_ProfitTotal}

            If r > AzTradeReg Then
                Slot.Visible = False
                Ctrl.Visible = False
                Continue For
            End If
            Slot.Visible = True

            ' Cells keep their designer place unless they are drawn as buttons below.
            For Each Cell As Label In Cells
                Cell.BorderStyle = BorderStyle.None
                Cell.Left = 0
                Cell.Width = Slot.Width
                Cell.Text = ""
            Next

            ' Start, destination or the row number.
            If r = 1 Then
                Value_Order.Text = CL_StartStation
            ElseIf r = AzTradeReg And (RouteReady Or AZMode) Then
                Value_Order.Text = CL_EndStation
            Else
                Value_Order.Text = CL_Station & " " & r
            End If

            If Ar_TradeReg(r, 2) > 0 Then
                Dim SID As Integer = Ar_TradeReg(r, 2)
                Dim StarID As Integer = Ar_TradeReg(r, 3)

                Slot.BackColor = VELRELIN_Color_Dark
                If Value_Order.Text = CL_StartStation Or Value_Order.Text = CL_EndStation Then
                    Value_Order.BackColor = Color.Gold
                Else
                    Value_Order.BackColor = Color.Gray
                End If
                Value_Order.ForeColor = Color.Black
                For Each Cell As Label In Cells
                    Cell.BackColor = VELRELIN_Color_Dark
                Next

                Value_StarName.Text = Replace(Ar_DBStars(StarID, 2), "&", "&&")
                Value_StarName.ForeColor = Color.Cyan

                Dim Security As String = Ar_DBStars(StarID, 12) & ""
                If Security = "" Then Value_SystemSecurity.Text = CL_Unknown Else Value_SystemSecurity.Text = CheckLang(Security)
                Value_SystemSecurity.ForeColor = Color.Red
                If Value_SystemSecurity.Text.Contains(CL_Med) Then Value_SystemSecurity.ForeColor = Color.Yellow
                If Value_SystemSecurity.Text.Contains(CL_High) Then Value_SystemSecurity.ForeColor = Color.Lime

                Value_StationName.Text = Replace(Ar_DBRegMarkets(SID, 2), "&", "&&")
                Value_StationName.ForeColor = Color.Wheat

                ' The station picture is GFX\Stations\<type>.jpg, as in the trade overview.
                Dim SType As Integer = Ar_DBRegMarkets(SID, 12)
                If SType <> 0 AndAlso System.IO.File.Exists(AppPath & "\GFX\Stations\" & SType & ".jpg") Then
                    Using Bmp As Image = Image.FromFile((AppPath & "\GFX\Stations\" & SType & ".jpg").Replace("\"c, IO.Path.DirectorySeparatorChar))
                        Value_StationType.Image = New Bitmap(Bmp)
                    End Using
                ElseIf SType = 0 Then
                    Value_StationType.Image = New Bitmap(My.Resources.Unknown)
                Else
                    Value_StationType.Image = Nothing
                End If

                Value_JumpDistance.Text = Format(NumOf(Ar_TradeReg(r, 4)), "#,##0.00") & " LY"
                Value_JumpDistance.ForeColor = Color.PowderBlue
                If EndRow > 0 Then
                    Value_DistEnd.Text = Format(GetStarDistance(StarID, Ar_TradeReg(EndRow, 3)), "#,##0.00") & " LY"
                End If
                Value_DistEnd.ForeColor = Color.LightSteelBlue
                Value_StationDistance.Text = Format(NumOf(Ar_TradeReg(r, 9)), "#,##0") & " " & CL_ls
                Value_StationDistance.ForeColor = Color.SkyBlue
                Value_TravelTime.Text = Get_TimeFromSeconds(Get_FlightTimeValue(NumOf(Ar_TradeReg(r, 9)), NumOf(Ar_TradeReg(r, 4)), SType))
                Value_TravelTime.ForeColor = Color.CornflowerBlue

                Value_StationAllegiance.Text = Ar_DBAllegiance(Ar_DBRegMarkets(SID, 6), 2)
                Value_StationAllegiance.ForeColor = Color.Pink
                If IsDBNull(Ar_DBRegMarkets(SID, 26)) OrElse Ar_DBRegMarkets(SID, 26) = "" Then
                    Value_StationFaction.Text = CL_NoData
                Else
                    Value_StationFaction.Text = Replace(Ar_DBRegMarkets(SID, 26), "&", "&&")
                End If
                Value_StationFaction.ForeColor = Color.PaleVioletRed
                If Ar_DBRegMarkets(SID, 7) = 0 Then
                    Value_StationEco.Text = CL_None
                ElseIf Ar_DBRegMarkets(SID, 8) = 0 Then
                    Value_StationEco.Text = Ar_DBEconomy(Ar_DBRegMarkets(SID, 7), 2)
                Else
                    Value_StationEco.Text = Ar_DBEconomy(Ar_DBRegMarkets(SID, 7), 2) & " / " & Ar_DBEconomy(Ar_DBRegMarkets(SID, 8), 2)
                End If
                Value_StationEco.ForeColor = Color.Moccasin

                ' Same colour steps as the hover: 0 days lime green, 1 light green, below 7
                ' yellow, older red.
                Dim Age As Integer = CurrentDay - CInt(NumOf(Ar_DBRegMarkets(SID, 10)))
                If Age = 1 Then Value_DataAge.Text = Age & " " & CL_Day Else Value_DataAge.Text = Age & " " & CL_Days
                If Age = 0 Then
                    Value_DataAge.ForeColor = Color.LimeGreen
                ElseIf Age = 1 Then
                    Value_DataAge.ForeColor = Color.LightGreen
                ElseIf Age < 7 Then
                    Value_DataAge.ForeColor = Color.Yellow
                Else
                    Value_DataAge.ForeColor = Color.Red
                End If

                ' Columns 7/8: good bought here and its price; the discount is the gap to the
                ' good's average price.
                Dim BuyGood As Integer = NumOf(Ar_TradeReg(r, 7))
                If BuyGood > 0 Then
                    Value_CBuy.Text = Ar_DBGoods(BuyGood, 2)
                    Value_CBPrice.Text = Format(NumOf(Ar_TradeReg(r, 8)), "#,##0") & " CR."
                    Value_CBDiscount.Text = Format(Ar_DBGoods(BuyGood, 4) - NumOf(Ar_TradeReg(r, 8)), "#,##0") & " CR."
                Else
                    Value_CBuy.Text = CL_None
                End If
                Value_CBuy.ForeColor = Color.Gold
                Value_CBPrice.ForeColor = Color.White
                Value_CBDiscount.ForeColor = Color.White

                ' Columns 5/6: good sold here and its price; column 10 is the profit per unit of
                ' the leg that ends here.
                Dim SellGood As Integer = NumOf(Ar_TradeReg(r, 5))
                If SellGood > 0 Then
                    Value_CSell.Text = Ar_DBGoods(SellGood, 2)
                    Value_CSPrice.Text = Format(NumOf(Ar_TradeReg(r, 6)), "#,##0") & " CR."
                    Value_CSProfit.Text = Format(NumOf(Ar_TradeReg(r, 10)), "#,##0") & " CR."
                Else
                    Value_CSell.Text = CL_None
                End If
                Value_CSell.ForeColor = Color.Gold
                Value_CSPrice.ForeColor = Color.White
                Value_CSProfit.ForeColor = Color.White
                Value_ProfitTotal.Text = Format(NumOf(Ar_TradeReg(r, 10)) * PCargo, "#,##0") & " CR."
                Value_ProfitTotal.ForeColor = Color.Lime

                ' A filled row can be taken out of the route.
                Ctrl.Text = CL_RemoveStation
                Ctrl.Visible = True
            Else
                ' The open row: black slot, the framed cells pick the station.
                Slot.BackColor = Color.Black
                Value_StationType.Image = Nothing
                Value_Order.BackColor = Color.Black
                Value_Order.ForeColor = VELRELIN_Color
                For Each Cell As Label In Cells
                    Cell.BackColor = Color.Black
                    Cell.ForeColor = Color.White
                Next

                If Not RouteReady Then
                    Slot_Button(Value_StarName, CL_EnterStarSystemName)
                    Value_SystemSecurity.Text = CL_Or
                    Slot_Button(Value_StationName, CL_EnterStationName)
                    If r = 1 Then
                        ' First stop: the market the ship is docked at, or any market around.
                        If Current.MarketID > 0 Then Slot_Button(Value_JumpDistance, CL_SelCurStation)
                        Slot_Button(Value_StationDistance, CL_SelStartStation)
                    Else
                        Slot_Button(Value_JumpDistance, CL_SelNextStation)
                        ' The destination can be picked first only while the route has its start
                        ' alone.
                        If AzTradeReg = 2 Then Slot_Button(Value_StationDistance, CL_SelEndStation)
                        If ShipDestination.Destination.StarID > 0 Then Slot_Button(Value_StationAllegiance, CL_CurrentDestination)
                    End If
                End If

                ' In ABMode the open row can be dropped, which closes the route.
                Ctrl.Text = CL_CancelSelection
                Ctrl.Visible = ABMode And r > 2
            End If
        Next

        Show_Summary()
        Refresh()
    End Sub

    ''' <summary>
    ''' Draws a slot cell as a framed button, 5 pixels in from each side.
    ''' </summary>
    Private Sub Slot_Button(Cell As Label, Caption As String)
        Cell.BorderStyle = BorderStyle.FixedSingle
        Cell.Left = 5
        Cell.Width = Cell.Parent.Width - 10
        Cell.BackColor = Color.Black
        Cell.ForeColor = Color.White
        Cell.Text = Caption
    End Sub

    ''' <summary>
    ''' Takes register row TR_SelectID out of the route: the rows below move up, the row that moved
    ''' into its place gets the distance and leg profit against its new predecessor, and an
    ''' unfinished route gets back an open row for the next pick.
    ''' </summary>
    Private Sub Del_Register()
        If TR_SelectID < 1 Or TR_SelectID > AzTradeReg Then Exit Sub

        For r As Integer = CInt(TR_SelectID) To CInt(AzTradeReg) - 1
            For c As Integer = 2 To 11
                Ar_TradeReg(r, c) = Ar_TradeReg(r + 1, c)
            Next
            If Ar_TradeReg(r, 2) > 0 Then Ar_TradeReg(r, 1) = r Else Ar_TradeReg(r, 1) = 0
        Next
        For c As Integer = 1 To 11
            Ar_TradeReg(AzTradeReg, c) = 0
        Next
        AzTradeReg -= 1

        ' Nothing left: the register is reset as BTN_Clear leaves it.
        If AzTradeReg < 1 Or Ar_TradeReg(1, 2) = 0 And AzTradeReg = 1 Then
            AzTradeReg = 1
            ReDim Ar_TradeReg(AzTradeReg, 11)
            Ar_TradeReg(AzTradeReg, 1) = 0
            ABMode = False
            AZMode = False
            SetLoop = False
            RouteReady = False
        Else
            Dim r As Integer = CInt(TR_SelectID)
            If r <= AzTradeReg AndAlso Ar_TradeReg(r, 2) > 0 Then
                If r = 1 Then
                    ' A new first stop is reached from the current system and carries no leg
                    ' profit.
                    Ar_TradeReg(r, 4) = GetStarDistance(Ar_TradeReg(r, 3), Current.StarID)
                    Ar_TradeReg(r, 10) = 0
                ElseIf Ar_TradeReg(r - 1, 2) > 0 Then
                    Ar_TradeReg(r, 4) = GetStarDistance(Ar_TradeReg(r, 3), Ar_TradeReg(r - 1, 3))
                    If NumOf(Ar_TradeReg(r, 5)) > 0 And NumOf(Ar_TradeReg(r - 1, 7)) = NumOf(Ar_TradeReg(r, 5)) Then
                        Ar_TradeReg(r, 10) = Ar_TradeReg(r, 6) - Ar_TradeReg(r - 1, 8)
                    Else
                        Ar_TradeReg(r, 10) = 0
                    End If
                End If
            End If

            SetLoop = AzTradeReg > 2 AndAlso Ar_TradeReg(1, 2) > 0 AndAlso Ar_TradeReg(1, 2) = Ar_TradeReg(AzTradeReg, 2)

            Dim OpenRow As Boolean = False
            For i As Integer = 1 To CInt(AzTradeReg)
                If Not Ar_TradeReg(i, 2) > 0 Then OpenRow = True
            Next
            If Not OpenRow Then
                ReDimEx(Ar_TradeReg, AzTradeReg + 2, 11)
                AzTradeReg += 1
                If AZMode And AzTradeReg > 2 Then
                    ' The destination stays last; the open row goes right before it.
                    For c As Integer = 2 To 11
                        Ar_TradeReg(AzTradeReg, c) = Ar_TradeReg(AzTradeReg - 1, c)
                        Ar_TradeReg(AzTradeReg - 1, c) = 0
                    Next
                    Ar_TradeReg(AzTradeReg, 1) = AzTradeReg
                    Ar_TradeReg(AzTradeReg - 1, 1) = 0
                Else
                    For c As Integer = 1 To 11
                        Ar_TradeReg(AzTradeReg, c) = 0
                    Next
                End If
            End If
        End If

        TR_SelectID = 0
        If AzTradeReg > 6 Then
            TR_Scrollbar.Maximum = AzTradeReg - 6
            If TR_Scrollbar.Value > TR_Scrollbar.Maximum Then TR_Scrollbar.Value = TR_Scrollbar.Maximum
            TR_Scrollbar.Visible = True
        Else
            TR_Scrollbar.Value = 0
            TR_Scrollbar.Maximum = 0
            TR_Scrollbar.Visible = False
        End If

        Show_Register()
    End Sub

    ''' <summary>
    ''' Takes the picked station, import and export into the register and closes the station list.
    ''' Add_Register reads the import row from the second stop on, and in AZMode past the first two
    ''' rows also the export row.
    ''' </summary>
    Private Sub BTN_AddStation_Click(sender As Object, e As EventArgs) Handles BTN_AddStation.Click
        If ProcessStations Or TS_SelectID = 0 Then Exit Sub
        If (AzTradeReg > 1 Or SetLoop) And IM_SelectID = 0 Then Exit Sub
        If AZMode And AzTradeReg > 2 And EX_SelectID = 0 Then Exit Sub
        If SetLoop And EX_SelectID = 0 Then Exit Sub
        Play_Click()

        Add_Register()

        SetSystemName = ""
        SetMarketName = ""
        SetCurrent = False
        SetDestination = False
        Button_Dehighlight(sender)
        WaitForBuyGoodsCalc.Visible = False
        WaitForSellGoodsCalc.Visible = False
        Show_Register()
    End Sub

    ''' <summary>
    ''' Closes the station list without taking a station.
    ''' </summary>
    Private Sub BTN_CancelStation_Click(sender As Object, e As EventArgs) Handles BTN_CancelStation.Click
        If ProcessStations Then Exit Sub
        Play_Click()
        TS_SelectID = 0
        IM_SelectID = 0
        EX_SelectID = 0
        SetSystemName = ""
        SetMarketName = ""
        SetCurrent = False
        SetDestination = False
        Button_Dehighlight(sender)
        TS_Highlight.Visible = False
        FRM_TS_Select.Visible = False
        Show_Register()
    End Sub

#End Region

End Class
