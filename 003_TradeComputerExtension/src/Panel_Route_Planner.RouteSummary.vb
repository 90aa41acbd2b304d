' Builds the route summary and the hover highlighting for the route planner's station table.
' Show_Summary walks the trade register Ar_TradeReg and looks up market rows in Ar_DBRegMarkets.
' It writes profit, distance, jump, station and travel-time totals into the Value_ summary labels.
' The two mouse handlers share the ListUpdate flag. MouseMove on a header label lights that label
' and the matching cell in each of the six Station_PanelN groups, and MouseLeave returns the
' header row and the hovered column to their resting colors. Both handlers find cells by building
' names such as Value_CSell3, so control names and the color scheme must stay the same in both.
Imports Trade_Computer_Extension.MD_VELRELIN_Declarations
Imports Trade_Computer_Extension.MD_VELRELIN_Vars
Imports Trade_Computer_Extension.MD_VELRELIN_Functions

Partial Public Class Panel_Route_Planner
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Recomputes every summary line from scratch on each call, so it can be called again after the
    ''' register changes without clearing anything first. Ar_TradeReg rows are read by column.
    ''' Column 2 is a market ID used as an index into Ar_DBRegMarkets, column 3 is compared with the
    ''' current star, column 4 is a distance, and columns 9 and 10 feed the time and profit totals.
    ''' </summary>
    Private Sub Show_Summary()
        ' Local accumulators start at zero. When no register row qualifies, every summary line
        ' shows zero and the time is formatted from zero seconds.
        Dim TotalProfit As Decimal = 0
        Dim TotalDistance As Integer = 0
        Dim TravelDistance As Double = 0
        Dim JumpTotal As Integer = 0
        Dim StationCount As Integer = 0
        Dim TravelTime As Integer = 0

        ' An empty RouteName falls back to the localized unnamed caption, so the heading is never
        ' just the summary word on its own.
        If RouteName = "" Then
            Label_RouteSummary.Text = CL_Unnamed & " " & CL_RouteSummary
        Else
            Label_RouteSummary.Text = RouteName & " " & CL_RouteSummary
        End If

        ' The register is read from index 1 upward to AzTradeReg. The loop only runs when the
        ' count is greater than one, so with zero or one entry every total stays zero.
        If AzTradeReg > 1 Then
            For LoopCounter As Integer = 1 To AzTradeReg
                ' Only rows whose column 2 market ID is greater than zero count toward any total.
                ' Rows with zero or a negative ID add no profit, distance, jumps, stations or
                ' time.
                If Ar_TradeReg(LoopCounter, 2) > 0 Then
                    ' Val reads the leading number of column 10, and text that does not start with
                    ' a number gives 0. For example, a column 10 of 1250 with PCargo 64 adds
                    ' 80,000 to the profit.
                    TotalProfit += Val(Ar_TradeReg(LoopCounter, 10)) * PCargo
                    ' Column 4 is summed unrounded into the Double total shown as the travel
                    ' distance.
                    TravelDistance += Ar_TradeReg(LoopCounter, 4)
                    ' Jumps per leg are rounded up, so a partial jump counts as a whole one. For
                    ' example, 25 divided by a JumpMinRange of 10 gives 2.5, which adds 3 jumps. A
                    ' leg of exactly 20 adds 2.
                    JumpTotal += Math.Ceiling(Ar_TradeReg(LoopCounter, 4) / CurrentShip.JumpMinRange)
                    StationCount += 1
                    ' The first row is the only one measured against the ship's current position.
                    ' Every later row uses its market's stored column 9 value directly.
                    If LoopCounter = 1 Then
                        'if current location is different from first stations calculation then determine jumps to get their
                        If Ar_TradeReg(LoopCounter, 2) <> Current.MarketID Then
                            ' Inside the current star system TotalDistance is the gap between
                            ' markets. For a first market in another system its full column 9
                            ' value is used.
                            If Ar_TradeReg(LoopCounter, 3) = Current.StarID Then
                                'current system
                                If Current.MarketID > 0 Then
                                    ' Both values are column 9 figures of markets in the same star
                                    ' system, so their absolute difference is the gap between
                                    ' them. For example, 1,200 for the first market and 300 for
                                    ' the current one gives 900, whichever order they come in.
                                    TotalDistance = Math.Abs(Ar_TradeReg(LoopCounter, 9) - Ar_DBRegMarkets(Current.MarketID, 9))
                                Else
                                    ' A current market ID of zero or less means there is no
                                    ' current market row to subtract, so the first market's full
                                    ' column 9 value is used.
                                    TotalDistance = Ar_TradeReg(LoopCounter, 9)
                                End If
                            Else
                                ' For a first market in another star system, only the target
                                ' market's own column 9 value is passed on, not anything about the
                                ' current system.
                                TotalDistance = Ar_TradeReg(LoopCounter, 9)
                            End If
                            ' Time for the first leg is added only when the ship is not already at
                            ' the first market. When it is already there, the first leg adds no
                            ' time, but its profit, distance, jumps and station count still count
                            ' above.
                            TravelTime += Get_FlightTimeValue(TotalDistance, Ar_TradeReg(LoopCounter, 4), Ar_DBRegMarkets(Ar_TradeReg(LoopCounter, 2), 12))
                        End If
                    Else
                        ' Each later leg passes the market's stored column 9 value, the leg's
                        ' column 4 distance and the market's column 12 value.
                        ' Get_FlightTimeValue's results are summed into TravelTime.
                        TravelTime += Get_FlightTimeValue(Ar_DBRegMarkets(Ar_TradeReg(LoopCounter, 2), 9), Ar_TradeReg(LoopCounter, 4), Ar_DBRegMarkets(Ar_TradeReg(LoopCounter, 2), 12))
                    End If
                End If
            Next
        End If

        ' The "#,##0" format rounds to a whole number and adds thousands separators, so 80000
        ' shows as 80,000 before the " CR." suffix.
        Value_RouteProfit.Text = CL_TotalProfit & ": " & Format(TotalProfit, "#,##0") & " CR."
        ' The Double total is joined to the text without a format string, so fractional sums are
        ' shown with all their digits.
        Value_TravelDistance.Text = CL_TravelDistance & ": " & TravelDistance & " LY'S"
        Value_NeededJumps.Text = CL_MinJumps & ": " & JumpTotal
        Value_StationCount.Text = CL_NumberOfStations & ": " & StationCount
        ' TravelTime is handed to Get_TimeFromSeconds as a count of seconds for display.
        Value_TravelTime.Text = CL_TravelTime & ": " & Get_TimeFromSeconds(TravelTime)
    End Sub

    ''' <summary>
    ''' Highlights the hovered header label and the matching column cell in every station panel. All
    ''' other columns in those panels are set to their resting dark colors. MouseLeave relies on
    ''' this: it only has to restore the one hovered column.
    ''' </summary>
    Private Sub Panel_Route_Planner_MouseMove(sender As Object, e As MouseEventArgs) Handles Label_StationName.MouseMove,
                                                                                             Label_Order.MouseMove,
                                                                                             Label_StarName.MouseMove,
                                                                                             Label_JumpDistance.MouseMove,
                                                                                             Label_DistEnd.MouseMove,
                                                                                             Label_StationFaction.MouseMove,
                                                                                             Label_StationAllegiance.MouseMove,
                                                                                             Label_StationEco.MouseMove,
                                                                                             Label_CSell.MouseMove,
                                                                                             Label_CSPrice.MouseMove,
                                                                                             Label_CSProfit.MouseMove,
                                                                                             Label_ProfitTotal.MouseMove,
                                                                                             Label_CBuy.MouseMove,
                                                                                             Label_CBPrice.MouseMove,
                                                                                             Label_CBDiscount.MouseMove,
                                                                                             Label_DataAge.MouseMove,
                                                                                             Label_TravelTime.MouseMove,
                                                                                             Label_SystemSecurity.MouseMove,
                                                                                             Label_StationDistance.MouseMove
        ' The sender is always one of the header labels listed in the Handles clause. Its Name is
        ' the key used below to decide which column to light.
        Dim Station As Control = sender
        ' Mouse moves over a label that is already lit do nothing. This keeps Play_Highlight and
        ' the repaint from running on every pixel of movement.
        If Station.BackColor <> VELRELIN_Color Then
            ' ListUpdate blocks re-entry. Application.DoEvents inside the loop can dispatch
            ' further mouse events to this handler or to MouseLeave while a repaint is half done.
            ' Both handlers set the flag, and both clear it when they finish.
            If Not ListUpdate Then
                ListUpdate = True
                Play_Highlight()
                ' Resets the whole header row first, so only one header is ever lit at a time.
                ' Children whose names contain "Div" keep their own colors.
                For Each Item As Control In Panel_Values.Controls
                    If Not Item.Name.Contains("Div") Then
                        Item.BackColor = Color.Black
                        Item.ForeColor = VELRELIN_Color
                    End If
                Next
                ' Reversed colors mark the hovered header. Its BackColor now equals
                ' VELRELIN_Color, which is what the check above uses to skip repeat moves.
                Station.BackColor = VELRELIN_Color
                Station.ForeColor = Color.Black
                ' Base names of the panel and its value cells. Appending the panel number gives
                ' the real control names, for example Value_StarName plus 4 gives Value_StarName4.
                Dim Cont_Group = "Station_Panel"
                Dim Value_Order = "Value_Order"
                Dim Value_StarName = "Value_StarName"
                Dim Value_StationName = "Value_StationName"
                Dim Value_JumpDistance = "Value_JumpDistance"
                Dim Value_StationDistance = "Value_StationDistance"
                Dim Value_StationAllegiance = "Value_StationAllegiance"
                Dim Value_StationEco = "Value_StationEco"
                Dim Value_CSell = "Value_CSell"
                Dim Value_CSPrice = "Value_CSPrice"
                Dim Value_CSProfit = "Value_CSProfit"
                Dim Value_CBuy = "Value_CBuy"
                Dim Value_CBPrice = "Value_CBPrice"
                Dim Value_CBDiscount = "Value_CBDiscount"
                Dim Value_DataAge = "Value_DataAge"
                Dim Value_TravelTime = "Value_TravelTime"
                Dim Value_SystemSecurity = "Value_SystemSecurity"
                Dim Value_DistEnd = "Value_DistEnd"
                Dim Value_ProfitTotal = "Value_ProfitTotal"
                Dim Value_StationFaction = "Value_StationFaction"

                ' The table has six station panels, numbered 1 to 6 in their control names.
                For LoopCounter = 1 To 6
                    ' Lets the form process pending messages between panels, so the repaint shows
                    ' progressively. It is also why the ListUpdate guard is needed.
                    Application.DoEvents()
                    ' Controls.Find with False only searches direct children. Each Station_PanelN
                    ' must therefore sit directly on the form, and each value cell directly on its
                    ' panel. Index (0) assumes the name was found, so renaming or nesting a
                    ' control raises an index error here.
                    Dim Cont_DataGroup() As Control = Controls.Find(Cont_Group & LoopCounter, False)
                    Dim Cont_Order() As Control = Cont_DataGroup(0).Controls.Find(Value_Order & LoopCounter, False)
                    Dim Cont_StarName() As Control = Cont_DataGroup(0).Controls.Find(Value_StarName & LoopCounter, False)
                    Dim Cont_StationName() As Control = Cont_DataGroup(0).Controls.Find(Value_StationName & LoopCounter, False)
                    Dim Cont_JumpDistance() As Control = Cont_DataGroup(0).Controls.Find(Value_JumpDistance & LoopCounter, False)
                    Dim Cont_DistEnd() As Control = Cont_DataGroup(0).Controls.Find(Value_DistEnd & LoopCounter, False)
                    Dim Cont_StationDistance() As Control = Cont_DataGroup(0).Controls.Find(Value_StationDistance & LoopCounter, False)
                    Dim Cont_StationAllegiance() As Control = Cont_DataGroup(0).Controls.Find(Value_StationAllegiance & LoopCounter, False)
                    Dim Cont_StationEco() As Control = Cont_DataGroup(0).Controls.Find(Value_StationEco & LoopCounter, False)
                    Dim Cont_CSell() As Control = Cont_DataGroup(0).Controls.Find(Value_CSell & LoopCounter, False)
                    Dim Cont_CSPrice() As Control = Cont_DataGroup(0).Controls.Find(Value_CSPrice & LoopCounter, False)
                    Dim Cont_CSProfit() As Control = Cont_DataGroup(0).Controls.Find(Value_CSProfit & LoopCounter, False)
                    Dim Cont_ProfitTotal() As Control = Cont_DataGroup(0).Controls.Find(Value_ProfitTotal & LoopCounter, False)
                    Dim Cont_CBuy() As Control = Cont_DataGroup(0).Controls.Find(Value_CBuy & LoopCounter, False)
                    Dim Cont_CBPrice() As Control = Cont_DataGroup(0).Controls.Find(Value_CBPrice & LoopCounter, False)
                    Dim Cont_CBDiscount() As Control = Cont_DataGroup(0).Controls.Find(Value_CBDiscount & LoopCounter, False)
                    Dim Cont_DataAge() As Control = Cont_DataGroup(0).Controls.Find(Value_DataAge & LoopCounter, False)
                    Dim Cont_TravelTime() As Control = Cont_DataGroup(0).Controls.Find(Value_TravelTime & LoopCounter, False)
                    Dim Cont_SystemSecurity() As Control = Cont_DataGroup(0).Controls.Find(Value_SystemSecurity & LoopCounter, False)
                    Dim Cont_StationFaction() As Control = Cont_DataGroup(0).Controls.Find(Value_StationFaction & LoopCounter, False)
                    ' Hidden panels and panels with a black background are left untouched. Only
                    ' visible, non-black station panels are recolored.
                    If Cont_DataGroup(0).Visible Then
                        If Cont_DataGroup(0).BackColor <> Color.Black Then
                            ' The order cell is gold for the start and end stations and gray for
                            ' stops in between. The hovered-column check below may then replace
                            ' this with the highlight color.
                            If Cont_Order(0).Text = CL_StartStation Or
                               Cont_Order(0).Text = CL_EndStation Then
                                Cont_Order(0).BackColor = Color.Gold
                                Cont_Order(0).ForeColor = Color.Black
                            Else
                                Cont_Order(0).BackColor = Color.Gray
                                Cont_Order(0).ForeColor = Color.Black
                            End If
                            ' Unlike the other columns, the order cell has no Else branch here.
                            ' Its resting color was already set just above.
                            If Station.Name.Contains("Order") Then
                                Cont_Order(0).BackColor = VELRELIN_Color
                                Cont_Order(0).ForeColor = Color.Black
                            End If
                            ' Every column from here on follows the same rule. If the hovered
                            ' label's name contains the column's key, the cell gets the highlight
                            ' colors. Otherwise it gets VELRELIN_Color_Dark and that column's own
                            ' text color. The keys must not overlap, because a label name
                            ' containing two keys would light both columns.
                            If Station.Name.Contains("StarName") Then
                                Cont_StarName(0).BackColor = VELRELIN_Color
                                Cont_StarName(0).ForeColor = Color.Black
                            Else
                                Cont_StarName(0).BackColor = VELRELIN_Color_Dark
                                Cont_StarName(0).ForeColor = Color.Cyan
                            End If
                            If Station.Name.Contains("SystemSecurity") Then
                                Cont_SystemSecurity(0).BackColor = VELRELIN_Color
                                Cont_SystemSecurity(0).ForeColor = Color.Black
                            Else
                                Cont_SystemSecurity(0).BackColor = VELRELIN_Color_Dark
                                Cont_SystemSecurity(0).ForeColor = Color.Red
                                ' Security text is red by default, yellow if it contains the
                                ' medium word, and lime if it contains the high word. The high
                                ' check runs last, so text containing both words ends up lime.
                                If Cont_SystemSecurity(0).Text.Contains(CL_Med) Then
                                    Cont_SystemSecurity(0).ForeColor = Color.Yellow
                                End If
                                If Cont_SystemSecurity(0).Text.Contains(CL_High) Then
                                    Cont_SystemSecurity(0).ForeColor = Color.Lime
                                End If
                            End If
                            If Station.Name.Contains("StationName") Then
                                Cont_StationName(0).BackColor = VELRELIN_Color
                                Cont_StationName(0).ForeColor = Color.Black
                            Else
                                Cont_StationName(0).BackColor = VELRELIN_Color_Dark
                                Cont_StationName(0).ForeColor = Color.Wheat
                            End If
                            If Station.Name.Contains("JumpDistance") Then
                                Cont_JumpDistance(0).BackColor = VELRELIN_Color
                                Cont_JumpDistance(0).ForeColor = Color.Black
                            Else
                                Cont_JumpDistance(0).BackColor = VELRELIN_Color_Dark
                                Cont_JumpDistance(0).ForeColor = Color.PowderBlue
                            End If
                            If Station.Name.Contains("DistEnd") Then
                                Cont_DistEnd(0).BackColor = VELRELIN_Color
                                Cont_DistEnd(0).ForeColor = Color.Black
                            Else
                                Cont_DistEnd(0).BackColor = VELRELIN_Color_Dark
                                Cont_DistEnd(0).ForeColor = Color.LightSteelBlue
                            End If
                            If Station.Name.Contains("StationDistance") Then
                                Cont_StationDistance(0).BackColor = VELRELIN_Color
                                Cont_StationDistance(0).ForeColor = Color.Black
                            Else
                                Cont_StationDistance(0).BackColor = VELRELIN_Color_Dark
                                Cont_StationDistance(0).ForeColor = Color.SkyBlue
                            End If
                            If Station.Name.Contains("TravelTime") Then
                                Cont_TravelTime(0).BackColor = VELRELIN_Color
                                Cont_TravelTime(0).ForeColor = Color.Black
                            Else
                                Cont_TravelTime(0).BackColor = VELRELIN_Color_Dark
                                Cont_TravelTime(0).ForeColor = Color.CornflowerBlue
                            End If
                            If Station.Name.Contains("StationAllegiance") Then
                                Cont_StationAllegiance(0).BackColor = VELRELIN_Color
                                Cont_StationAllegiance(0).ForeColor = Color.Black
                            Else
                                Cont_StationAllegiance(0).BackColor = VELRELIN_Color_Dark
                                Cont_StationAllegiance(0).ForeColor = Color.Pink
                            End If
                            If Station.Name.Contains("StationFaction") Then
                                Cont_StationFaction(0).BackColor = VELRELIN_Color
                                Cont_StationFaction(0).ForeColor = Color.Black
                            Else
                                Cont_StationFaction(0).BackColor = VELRELIN_Color_Dark
                                Cont_StationFaction(0).ForeColor = Color.PaleVioletRed
                            End If
                            If Station.Name.Contains("StationEco") Then
                                Cont_StationEco(0).BackColor = VELRELIN_Color
                                Cont_StationEco(0).ForeColor = Color.Black
                            Else
                                Cont_StationEco(0).BackColor = VELRELIN_Color_Dark
                                Cont_StationEco(0).ForeColor = Color.Moccasin
                            End If
                            If Station.Name.Contains("DataAge") Then
                                Cont_DataAge(0).BackColor = VELRELIN_Color
                                Cont_DataAge(0).ForeColor = Color.Black
                            Else
                                Cont_DataAge(0).BackColor = VELRELIN_Color_Dark
                                ' Strips the localized days word and parses the leading number.
                                ' For example, "3 days" becomes 3. Text with no number parses as
                                ' 0, and a fractional value is rounded when it is stored in the
                                ' Integer.
                                Dim iAge As Integer = Val(Replace(Cont_DataAge(0).Text, CL_Days, ""))
                                ' Age buckets: 0 is lime green, 1 is light green, 2 to 6 are
                                ' yellow, and 7 or more are red. A negative age also falls under
                                ' "< 7" and shows yellow.
                                Select Case iAge
                                    Case 0
                                        Cont_DataAge(0).ForeColor = Color.LimeGreen
                                    Case 1
                                        Cont_DataAge(0).ForeColor = Color.LightGreen
                                    Case < 7
                                        Cont_DataAge(0).ForeColor = Color.Yellow
                                    Case Else
                                        Cont_DataAge(0).ForeColor = Color.Red
                                End Select
                            End If
                            If Station.Name.Contains("CBuy") Then
                                Cont_CBuy(0).BackColor = VELRELIN_Color
                                Cont_CBuy(0).ForeColor = Color.Black
                            Else
                                Cont_CBuy(0).BackColor = VELRELIN_Color_Dark
                                Cont_CBuy(0).ForeColor = Color.Gold
                            End If
                            If Station.Name.Contains("CBPrice") Then
                                Cont_CBPrice(0).BackColor = VELRELIN_Color
                                Cont_CBPrice(0).ForeColor = Color.Black
                            Else
                                Cont_CBPrice(0).BackColor = VELRELIN_Color_Dark
                                Cont_CBPrice(0).ForeColor = Color.White
                            End If
                            If Station.Name.Contains("CBDiscount") Then
                                Cont_CBDiscount(0).BackColor = VELRELIN_Color
                                Cont_CBDiscount(0).ForeColor = Color.Black
                            Else
                                Cont_CBDiscount(0).BackColor = VELRELIN_Color_Dark
                                Cont_CBDiscount(0).ForeColor = Color.White
                            End If
                            If Station.Name.Contains("CSell") Then
                                Cont_CSell(0).BackColor = VELRELIN_Color
                                Cont_CSell(0).ForeColor = Color.Black
                            Else
                                Cont_CSell(0).BackColor = VELRELIN_Color_Dark
                                Cont_CSell(0).ForeColor = Color.Gold
                            End If
                            If Station.Name.Contains("CSPrice") Then
                                Cont_CSPrice(0).BackColor = VELRELIN_Color
                                Cont_CSPrice(0).ForeColor = Color.Black
                            Else
                                Cont_CSPrice(0).BackColor = VELRELIN_Color_Dark
                                Cont_CSPrice(0).ForeColor = Color.White
                            End If
                            If Station.Name.Contains("CSProfit") Then
                                Cont_CSProfit(0).BackColor = VELRELIN_Color
                                Cont_CSProfit(0).ForeColor = Color.Black
                            Else
                                Cont_CSProfit(0).BackColor = VELRELIN_Color_Dark
                                Cont_CSProfit(0).ForeColor = Color.White
                            End If
                            If Station.Name.Contains("ProfitTotal") Then
                                Cont_ProfitTotal(0).BackColor = VELRELIN_Color
                                Cont_ProfitTotal(0).ForeColor = Color.Black
                            Else
                                Cont_ProfitTotal(0).BackColor = VELRELIN_Color_Dark
                                Cont_ProfitTotal(0).ForeColor = Color.Lime
                            End If
                        End If
                    End If
                Next
                ' Cleared only after all six panels are done, so mouse events dispatched by
                ' DoEvents during the loop are ignored rather than stacked.
                ListUpdate = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Undoes the MouseMove highlight. It also fires when the mouse leaves the form itself, and in
    ''' that case the sender is the form rather than a header label.
    ''' </summary>
    Private Sub Panel_Route_Planner_MouseLeave(sender As Object, e As EventArgs) Handles Me.MouseLeave,
                                                                                         Label_StationName.MouseLeave,
                                                                                         Label_Order.MouseLeave,
                                                                                         Label_StarName.MouseLeave,
                                                                                         Label_JumpDistance.MouseLeave,
                                                                                         Label_DistEnd.MouseLeave,
                                                                                         Label_StationFaction.MouseLeave,
                                                                                         Label_StationAllegiance.MouseLeave,
                                                                                         Label_StationEco.MouseLeave,
                                                                                         Label_CSell.MouseLeave,
                                                                                         Label_CSPrice.MouseLeave,
                                                                                         Label_CSProfit.MouseLeave,
                                                                                         Label_ProfitTotal.MouseLeave,
                                                                                         Label_CBuy.MouseLeave,
                                                                                         Label_CBPrice.MouseLeave,
                                                                                         Label_CBDiscount.MouseLeave,
                                                                                         Label_DataAge.MouseLeave,
                                                                                         Label_TravelTime.MouseLeave,
                                                                                         Label_SystemSecurity.MouseLeave,
                                                                                         Label_StationDistance.MouseLeave
        ' Uses the same ListUpdate guard as MouseMove, so a leave event arriving during a
        ' highlight pass is dropped.
        If Not ListUpdate Then
            ListUpdate = True
            ' When the sender is the form, the column checks below compare keys against the form's
            ' own Name. Only a column whose key appears in that name would be restored.
            Dim Station As Control = sender
            ' Returns every header except "Div" controls to black on VELRELIN_Color. The lit
            ' header no longer matches VELRELIN_Color, so the next MouseMove over it highlights it
            ' again.
            For Each Item As Control In Panel_Values.Controls
                If Not Item.Name.Contains("Div") Then
                    Item.BackColor = Color.Black
                    Item.ForeColor = VELRELIN_Color
                End If
            Next
            Dim Cont_Group = "Station_Panel"
            Dim Value_Order = "Value_Order"
            Dim Value_StarName = "Value_StarName"
            Dim Value_StationName = "Value_StationName"
            Dim Value_JumpDistance = "Value_JumpDistance"
            Dim Value_StationDistance = "Value_StationDistance"
            Dim Value_StationAllegiance = "Value_StationAllegiance"
            Dim Value_StationEco = "Value_StationEco"
            Dim Value_CSell = "Value_CSell"
            Dim Value_CSPrice = "Value_CSPrice"
            Dim Value_CSProfit = "Value_CSProfit"
            Dim Value_CBuy = "Value_CBuy"
            Dim Value_CBPrice = "Value_CBPrice"
            Dim Value_CBDiscount = "Value_CBDiscount"
            Dim Value_DataAge = "Value_DataAge"
            Dim Value_TravelTime = "Value_TravelTime"
            Dim Value_SystemSecurity = "Value_SystemSecurity"
            Dim Value_DistEnd = "Value_DistEnd"
            Dim Value_ProfitTotal = "Value_ProfitTotal"
            Dim Value_StationFaction = "Value_StationFaction"

            ' Walks the same six panels and finds cells by the same composed names, so the same
            ' direct-child naming rule applies here.
            For LoopCounter = 1 To 6
                ' Pumps messages between panels, just as MouseMove does. The guard flag stays set
                ' while this happens.
                Application.DoEvents()
                Dim Cont_DataGroup() As Control = Controls.Find(Cont_Group & LoopCounter, False)
                Dim Cont_Order() As Control = Cont_DataGroup(0).Controls.Find(Value_Order & LoopCounter, False)
                Dim Cont_StarName() As Control = Cont_DataGroup(0).Controls.Find(Value_StarName & LoopCounter, False)
                Dim Cont_StationName() As Control = Cont_DataGroup(0).Controls.Find(Value_StationName & LoopCounter, False)
                Dim Cont_JumpDistance() As Control = Cont_DataGroup(0).Controls.Find(Value_JumpDistance & LoopCounter, False)
                Dim Cont_DistEnd() As Control = Cont_DataGroup(0).Controls.Find(Value_DistEnd & LoopCounter, False)
                Dim Cont_StationDistance() As Control = Cont_DataGroup(0).Controls.Find(Value_StationDistance & LoopCounter, False)
                Dim Cont_StationAllegiance() As Control = Cont_DataGroup(0).Controls.Find(Value_StationAllegiance & LoopCounter, False)
                Dim Cont_StationEco() As Control = Cont_DataGroup(0).Controls.Find(Value_StationEco & LoopCounter, False)
                Dim Cont_CSell() As Control = Cont_DataGroup(0).Controls.Find(Value_CSell & LoopCounter, False)
                Dim Cont_CSPrice() As Control = Cont_DataGroup(0).Controls.Find(Value_CSPrice & LoopCounter, False)
                Dim Cont_CSProfit() As Control = Cont_DataGroup(0).Controls.Find(Value_CSProfit & LoopCounter, False)
                Dim Cont_ProfitTotal() As Control = Cont_DataGroup(0).Controls.Find(Value_ProfitTotal & LoopCounter, False)
                Dim Cont_CBuy() As Control = Cont_DataGroup(0).Controls.Find(Value_CBuy & LoopCounter, False)
                Dim Cont_CBPrice() As Control = Cont_DataGroup(0).Controls.Find(Value_CBPrice & LoopCounter, False)
                Dim Cont_CBDiscount() As Control = Cont_DataGroup(0).Controls.Find(Value_CBDiscount & LoopCounter, False)
                Dim Cont_DataAge() As Control = Cont_DataGroup(0).Controls.Find(Value_DataAge & LoopCounter, False)
                Dim Cont_TravelTime() As Control = Cont_DataGroup(0).Controls.Find(Value_TravelTime & LoopCounter, False)
                Dim Cont_SystemSecurity() As Control = Cont_DataGroup(0).Controls.Find(Value_SystemSecurity & LoopCounter, False)
                Dim Cont_StationFaction() As Control = Cont_DataGroup(0).Controls.Find(Value_StationFaction & LoopCounter, False)
                ' Only visible panels are examined. Hidden ones are skipped, and later panels are
                ' still visited.
                If Cont_DataGroup(0).Visible Then
                    ' A visible panel whose order cell is black stops the whole pass, and later
                    ' panels are not visited. The flag must be cleared before leaving, otherwise
                    ' both handlers would stay blocked for good.
                    If Cont_Order(0).BackColor = Color.Black Then
                        ListUpdate = False
                        Exit Sub
                    End If
                    ' Only the column matching the hovered label is restored. MouseMove already
                    ' gave every other column its resting colors, so nothing else needs to change.
                    If Station.Name.Contains("Order") Then
                        If Cont_Order(0).Text = CL_StartStation Or
                       Cont_Order(0).Text = CL_EndStation Then
                            Cont_Order(0).BackColor = Color.Gold
                            Cont_Order(0).ForeColor = Color.Black
                        Else
                            Cont_Order(0).BackColor = Color.Gray
                            Cont_Order(0).ForeColor = Color.Black
                        End If
                    End If
                    If Station.Name.Contains("StarName") Then
                        Cont_StarName(0).BackColor = VELRELIN_Color_Dark
                        Cont_StarName(0).ForeColor = Color.Cyan
                    End If
                    ' These resting colors must stay the same as the Else branches in MouseMove,
                    ' or a column would change color after a hover.
                    If Station.Name.Contains("SystemSecurity") Then
                        Cont_SystemSecurity(0).BackColor = VELRELIN_Color_Dark
                        Cont_SystemSecurity(0).ForeColor = Color.Red
                        If Cont_SystemSecurity(0).Text.Contains(CL_Med) Then
                            Cont_SystemSecurity(0).ForeColor = Color.Yellow
                        End If
                        If Cont_SystemSecurity(0).Text.Contains(CL_High) Then
                            Cont_SystemSecurity(0).ForeColor = Color.Lime
                        End If
                    End If
                    If Station.Name.Contains("StationName") Then
                        Cont_StationName(0).BackColor = VELRELIN_Color_Dark
                        Cont_StationName(0).ForeColor = Color.Wheat
                    End If
                    If Station.Name.Contains("JumpDistance") Then
                        Cont_JumpDistance(0).BackColor = VELRELIN_Color_Dark
                        Cont_JumpDistance(0).ForeColor = Color.PowderBlue
                    End If
                    If Station.Name.Contains("DistEnd") Then
                        Cont_DistEnd(0).BackColor = VELRELIN_Color_Dark
                        Cont_DistEnd(0).ForeColor = Color.LightSteelBlue
                    End If
                    If Station.Name.Contains("StationDistance") Then
                        Cont_StationDistance(0).BackColor = VELRELIN_Color_Dark
                        Cont_StationDistance(0).ForeColor = Color.SkyBlue
                    End If
                    If Station.Name.Contains("TravelTime") Then
                        Cont_TravelTime(0).BackColor = VELRELIN_Color_Dark
                        Cont_TravelTime(0).ForeColor = Color.CornflowerBlue
                    End If
                    If Station.Name.Contains("StationAllegiance") Then
                        Cont_StationAllegiance(0).BackColor = VELRELIN_Color_Dark
                        Cont_StationAllegiance(0).ForeColor = Color.Pink
                    End If
                    If Station.Name.Contains("StationFaction") Then
                        Cont_StationFaction(0).BackColor = VELRELIN_Color_Dark
                        Cont_StationFaction(0).ForeColor = Color.PaleVioletRed
                    End If
                    If Station.Name.Contains("StationEco") Then
                        Cont_StationEco(0).BackColor = VELRELIN_Color_Dark
                        Cont_StationEco(0).ForeColor = Color.Moccasin
                    End If
                    If Station.Name.Contains("DataAge") Then
                        Cont_DataAge(0).BackColor = VELRELIN_Color_Dark
                        ' Applies the same day parsing and age buckets as MouseMove: 0 lime green,
                        ' 1 light green, under 7 yellow, otherwise red.
                        Dim iAge As Integer = Val(Replace(Cont_DataAge(0).Text, CL_Days, ""))
                        Select Case iAge
                            Case 0
                                Cont_DataAge(0).ForeColor = Color.LimeGreen
                            Case 1
                                Cont_DataAge(0).ForeColor = Color.LightGreen
                            Case < 7
                                Cont_DataAge(0).ForeColor = Color.Yellow
                            Case Else
                                Cont_DataAge(0).ForeColor = Color.Red
                        End Select
                    End If
                    If Station.Name.Contains("CBuy") Then
                        Cont_CBuy(0).BackColor = VELRELIN_Color_Dark
                        Cont_CBuy(0).ForeColor = Color.Gold
                    End If
                    If Station.Name.Contains("CBPrice") Then
                        Cont_CBPrice(0).BackColor = VELRELIN_Color_Dark
                        Cont_CBPrice(0).ForeColor = Color.White
                    End If
                    If Station.Name.Contains("CBDiscount") Then
                        Cont_CBDiscount(0).BackColor = VELRELIN_Color_Dark
                        Cont_CBDiscount(0).ForeColor = Color.White
                    End If
                    If Station.Name.Contains("CSell") Then
                        Cont_CSell(0).BackColor = VELRELIN_Color_Dark
                        Cont_CSell(0).ForeColor = Color.Gold
                    End If
                    If Station.Name.Contains("CSPrice") Then
                        Cont_CSPrice(0).BackColor = VELRELIN_Color_Dark
                        Cont_CSPrice(0).ForeColor = Color.White
                    End If
                    If Station.Name.Contains("CSProfit") Then
                        Cont_CSProfit(0).BackColor = VELRELIN_Color_Dark
                        Cont_CSProfit(0).ForeColor = Color.White
                    End If
                    If Station.Name.Contains("ProfitTotal") Then
                        Cont_ProfitTotal(0).BackColor = VELRELIN_Color_Dark
                        Cont_ProfitTotal(0).ForeColor = Color.Lime
                    End If
                End If
            Next
            ' Clears the guard after a full pass. This is the normal exit, and the early exit
            ' above clears it separately.
            ListUpdate = False
        End If
    End Sub

End Class
