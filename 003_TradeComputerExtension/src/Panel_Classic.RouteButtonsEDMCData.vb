' Handles the main-panel buttons that open the Commodities, Route Finder and Route Planner panels,
' bring back the Minimap, and pull EDMC data, plus a countdown that controls when the next pull
' can start. Each panel button toggles. When its panel is hidden, the button calls
' Reset_Main_Buttons and Hide_Panel with its own panel's name, shows a standby text while the
' panel opens, and marks itself active. When its panel is shown, it hides the panel and returns
' focus through ChkEliteProcess and ED_Activate. Call_Classic_EDMC_Data imports and parses the
' EDMC files and checks the market name against Current; EDMC_Updatedata then writes the data into
' shared arrays and the database, after which EDMC_cooldowntimer counts down to TargetDT.
Imports Trade_Computer_Extension.MD_VELRELIN_Vars
Imports Trade_Computer_Extension.MD_VELRELIN_Subs
Imports Trade_Computer_Extension.MD_VELRELIN_Functions

Partial Public Class Panel_Classic
    Inherits System.Windows.Forms.Form

#Region "Buttons"


    Private Sub BTN_Shopping_MouseMove(sender As Object, e As MouseEventArgs) Handles BTN_Shopping.MouseMove
        Button_Highlight(sender)
    End Sub

    Private Sub BTN_Shopping_MouseLeave(sender As Object, e As EventArgs) Handles BTN_Shopping.MouseLeave
        ' The button stays highlighted while Panel_Shopping is open, so leaving it dehighlights
        ' and returns focus only when that panel is hidden.
        If Not Panel_Shopping.Visible Then
            Button_Dehighlight(sender)
            ChkEliteProcess()
            ED_Activate()
        End If
    End Sub

    ''' <summary>
    ''' Act as SWITCH button and MENU BUTTON
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub BTN_Routes_Click(sender As Object, e As EventArgs) Handles BTN_Routes.Click
        ' A visible BTN_Finder means the routes submenu is already showing, so this click is
        ' treated as closing it.
        If BTN_Finder.Visible Then 'toogle off
            Reset_Main_Buttons()
            ChkEliteProcess()
            ED_Activate()
            Exit Sub
        End If

        Reset_Main_Buttons()
        Menu_Routes_TopLine.Visible = True
        Menu_Routes_BotLine.Visible = True

        ' Both loop bounds are read once, so moving BotLine inside the loop does not change the
        ' end point. The first step snaps the bottom line up to the top line, and it then slides
        ' back down one pixel per message pump; for example, tops of 100 and 140 give 41 steps
        ' ending at 140.
        For I = Menu_Routes_TopLine.Top To Menu_Routes_BotLine.Top Step 1
            Menu_Routes_BotLine.Top = I
            Application.DoEvents()
        Next

        ' A sub-button whose panel is already open gets the active colours before it appears.
        If Panel_Route_Finder.Visible Then
            BTN_Finder.BackColor = VELRELIN_Color
            BTN_Finder.ForeColor = Color.Black
        End If
        BTN_Finder.Visible = True
        Application.DoEvents()
        ' The short pause makes the two sub-buttons appear one after the other.
        Threading.Thread.Sleep(50)
        If Panel_Route_Planner.Visible Then
            BTN_Planner.BackColor = VELRELIN_Color
            BTN_Planner.ForeColor = Color.Black
        End If
        BTN_Planner.Visible = True

    End Sub

    Private Sub BTN_Routes_MouseMove(sender As Object, e As MouseEventArgs) Handles BTN_Routes.MouseMove
        Button_Highlight(sender)
    End Sub

    Private Sub BTN_Routes_MouseLeave(sender As Object, e As EventArgs) Handles BTN_Routes.MouseLeave
        ' Keeps the highlight while either route panel is open or the submenu is expanded.
        If Not Panel_Route_Finder.Visible And Not Panel_Route_Planner.Visible And Not BTN_Finder.Visible Then Button_Dehighlight(sender)
    End Sub

    Public Sub BTN_Finder_Click(sender As Object, e As EventArgs) Handles BTN_Finder.Click  'Open Route Finder
        ' Route panels open only when more than one registered market exists and NetLog_DataCheck
        ' holds. Otherwise the caption becomes CL_NoData, which BTN_Finder_MouseLeave puts back.
        If AzDBRegMarkets > 1 And NetLog_DataCheck Then
            If Not Panel_Route_Finder.Visible Then
                Reset_Main_Buttons()
                Hide_Panel(Panel_Route_Finder.Name)
                BTN_Routes.BackColor = VELRELIN_Color
                BTN_Routes.ForeColor = Color.Black

                ' TXT_Standby is brought to the front and painted with DoEvents before Show, so it
                ' stays visible for the whole Show call; it is hidden once Show returns.
                TXT_Standby.Visible = True
                TXT_Standby.BringToFront()
                Application.DoEvents()
                Panel_Route_Finder.Show()
                TXT_Standby.Visible = False
            Else
                PanelOpen = False
                Panel_Route_Finder.Hide()
                Reset_Main_Buttons()
                ChkEliteProcess()
                ED_Activate()
            End If
        Else : BTN_Finder.Text = CL_NoData
        End If

    End Sub

    Private Sub BTN_Finder_MouseMove(sender As Object, e As MouseEventArgs) Handles BTN_Finder.MouseMove
        Button_Highlight(sender)
    End Sub

    Private Sub BTN_Finder_MouseLeave(sender As Object, e As EventArgs) Handles BTN_Finder.MouseLeave
        ' Restores the localized caption that a refused click replaced. The dark idle colours are
        ' reapplied only while the panel is closed.
        If BTN_Finder.Text = CL_NoData Then BTN_Finder.Text = CheckLang("FINDER")
        If Not Panel_Route_Finder.Visible Then
            BTN_Finder.BackColor = VELRELIN_Color_Dark
            BTN_Finder.ForeColor = Color.White
        End If
    End Sub

    Private Sub BTN_Planner_Click(sender As Object, e As EventArgs) Handles BTN_Planner.Click    'Open Route Planner
        ' TS_Preview blocks the planner outright, without the CL_NoData feedback the Finder gives.
        If TS_Preview Then Exit Sub
        If AzDBRegMarkets > 1 And NetLog_DataCheck And Not TS_Preview Then
            If Not Panel_Route_Planner.Visible Then
                Reset_Main_Buttons()
                Hide_Panel(Panel_Route_Planner.Name)
                BTN_Routes.BackColor = VELRELIN_Color
                BTN_Routes.ForeColor = Color.Black
                TXT_Standby.Visible = True
                TXT_Standby.BringToFront()
                Application.DoEvents()
                Panel_Route_Planner.Show()
                TXT_Standby.Visible = False
            Else
                PanelOpen = False
                Panel_Route_Planner.Hide()
                Reset_Main_Buttons()
                ChkEliteProcess()
                ED_Activate()
            End If
        Else : BTN_Planner.Text = CL_NoData
        End If

    End Sub

    Private Sub BTN_Planner_MouseMove(sender As Object, e As MouseEventArgs) Handles BTN_Planner.MouseMove
        Button_Highlight(sender)
    End Sub

    Private Sub BTN_Planner_MouseLeave(sender As Object, e As EventArgs) Handles BTN_Planner.MouseLeave
        If BTN_Planner.Text = CL_NoData Then BTN_Planner.Text = CheckLang("PLANNER")
        If Not Panel_Route_Planner.Visible Then
            BTN_Planner.BackColor = VELRELIN_Color_Dark
            BTN_Planner.ForeColor = Color.White
        End If
    End Sub

    Private Sub BTN_Commodities_Click(sender As Object, e As EventArgs) Handles BTN_Commodities.Click 'OPEN COMMODITIES MARKET DATA
        ' Without NetLog data, or in TS_Preview, the button only reads LOCKED. With data but no
        ' current market, the else branch paints it dark red with NO MARKET.
        If Not NetLog_DataCheck Or TS_Preview Then 'if no data then pointless -> exit
            BTN_Commodities.Text = CheckLang("LOCKED")

        ElseIf Current.MarketID <> Nothing Then 'toogle
            If Not Panel_Commodities.Visible Then
                Reset_Main_Buttons()
                Hide_Panel(Panel_Commodities.Name)
                BTN_Commodities.BackColor = VELRELIN_Color
                BTN_Commodities.ForeColor = Color.Black
                TXT_Standby.Visible = True
                TXT_Standby.BringToFront()
                Application.DoEvents()
                Panel_Commodities.Show()
                TXT_Standby.Visible = False
            Else
                Panel_Commodities.Hide()
                Reset_Main_Buttons()
                ChkEliteProcess()
                ED_Activate()
            End If
        Else : BTN_Commodities.Text = CheckLang("NO MARKET")
            BTN_Commodities.BackColor = Color.DarkRed
            BTN_Commodities.ForeColor = Color.White
        End If
    End Sub

    Private Sub BTN_Commodities_MouseMove(sender As Object, e As MouseEventArgs) Handles BTN_Commodities.MouseMove
        ' DarkRed marks the NO MARKET state. Skipping the highlight keeps that colour visible
        ' while the pointer is over the button.
        If Not BTN_Commodities.BackColor = Color.DarkRed Then Button_Highlight(sender)
    End Sub

    Private Sub BTN_Commodities_MouseLeave(sender As Object, e As EventArgs) Handles BTN_Commodities.MouseLeave
        ' Leaving the DarkRed state restores the CL_Commodities caption.
        If BTN_Commodities.BackColor = Color.DarkRed Then BTN_Commodities.Text = CL_Commodities
        If Not Panel_Commodities.Visible Then
            Button_Dehighlight(sender) : ChkEliteProcess() : ED_Activate()
        End If
    End Sub

    ''' <summary>
    ''' 1.8.2.2 Phase out EDMC -> discontinue support
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub BTN_EDMC_Click(sender As Object, e As EventArgs) Handles BTN_EDMC.Click
        Reset_Main_Buttons()
        ' BTN_EDMC also serves as the Minimap restore button. When it shows CL_Minimap,
        ' Ar_DBPanel(16, 6) is read as a percentage (80 gives opacity 0.8), the button and its
        ' lines are hidden, and MiniMapHidden is cleared. Any other caption starts an EDMC pull,
        ' which itself only proceeds at CL_Connect.
        If BTN_EDMC.Text = CL_Minimap Then
            Panel_Minimap.Opacity = (Ar_DBPanel(16, 6) / 100) ' 0 To 100%
            BTN_EDMC.Visible = False
            BTN_EDMC_TopLine.Visible = False
            BTN_EDMC_BotLine.Visible = False
            MiniMapHidden = False
        Else
            Call_Classic_EDMC_Data()
        End If
        ChkEliteProcess()
        ED_Activate()
    End Sub

    Private Sub BTN_EDMC_MouseMove(sender As Object, e As MouseEventArgs) Handles BTN_EDMC.MouseMove
        Button_Highlight(sender)
    End Sub

    Private Sub BTN_EDMC_MouseLeave(sender As Object, e As EventArgs) Handles BTN_EDMC.MouseLeave
        ' Dehighlights only in idle states: the connect caption, a countdown such as 04:59
        ' (detected by its colon), or the Minimap caption. Progress captions keep their look.
        If BTN_EDMC.Text = CL_Connect Or BTN_EDMC.Text.Contains(":") Or BTN_EDMC.Text = CL_Minimap Then Button_Dehighlight(sender)
    End Sub
#End Region

    Private Sub EDMC_cooldowntimer_Tick(sender As Object, e As EventArgs) Handles EDMC_cooldowntimer.Tick
        ' Time left until TargetDT, which is set when a store completes.
        Dim tempDiff As TimeSpan = TargetDT.Subtract(DateTime.Now)
        ' Leaving the docked state cancels the countdown and re-enables connecting at once.
        If Not Current.ShipState = CL_Docked Then
            BTN_EDMC.Text = CL_Connect
            EDMC_cooldowntimer.Stop()
            Button_Dehighlight(BTN_EDMC)
            Exit Sub
        End If

        ' While time remains, the caption shows whole minutes and seconds; for example, 90.4 s
        ' left shows 01:30. The backslash escapes the colon in the TimeSpan custom format.
        If tempDiff.TotalMilliseconds >= 0 Then
            BTN_EDMC.Text = tempDiff.ToString("mm\:ss")
        Else
            BTN_EDMC.Text = CL_Connect
            EDMC_cooldowntimer.Stop()
            ' On expiry, auto-connect pulls again only if EDMC.AutoConnect is set and EDMC_used is
            ' false.
            If EDMC.AutoConnect And Not EDMC_used Then Call_Classic_EDMC_Data()
            Button_Dehighlight(BTN_EDMC)
        End If
    End Sub

    Public Sub Call_Classic_EDMC_Data()

        ' Every guard must hold: service activated, no pull in progress, button visible and idle
        ' at CL_Connect, and a game build without BETA. Requiring CL_Connect means a running
        ' countdown or a progress caption blocks a new pull.
        If EDMC.ServiceActivated And Not EDMC.IsProcessing And BTN_EDMC.Text = CL_Connect And BTN_EDMC.Visible And Not ED_Build.Contains("BETA") Then
            Call EDMC_Click()
            ED_Activate()
            BTN_EDMC.Text = CheckLang("CONNECTING") : Application.DoEvents()

            Call EDMC_ImportData() : WaitForOutfit = False 'Get EDMC data

            ' On abort, both abort and EDMC.IsProcessing are cleared here, so the next attempt
            ' starts from the idle state.
            If abort Then
                BTN_EDMC.Text = CL_Connect : abort = False
                BTN_EDMC.BackColor = Color.Black
                BTN_EDMC.ForeColor = Color.White
                ChkEliteProcess() : ED_Activate()
                EDMC.IsProcessing = False
                Exit Sub
            End If

            ' MarketName is blanked so that only a name set during the parsing below is compared
            ' with Current.MarketName.
            EDMC.MarketName = ""
            BTN_EDMC.Text = CheckLang("CONNECTED") : Application.DoEvents()
            ' Each caption is painted with DoEvents and then held with a blocking Sleep, so the
            ' window does not respond during these pauses.
            System.Threading.Thread.Sleep(500)

            BTN_EDMC.Text = CheckLang("PROCESSING") : Application.DoEvents()
            System.Threading.Thread.Sleep(500)

            If EDMC.File_MarketCommoditiesFound Then Call Get_EDMC_Commodities()
            If EDMC.File_MarketOutfittingFound Then
                Call Get_EDMC_Outfitting()
                Call Chk_EDMC_Outfit()
            End If
            ' Shipyard parsing runs on this thread and finishes before the data is stored.
            If EDMC.File_MarketShipyardFound Then Call Get_EDMC_Shipyard()
            If EDMC.File_HangarFound Then Call Get_EDMC_Hangar()
            If EDMC.File_PlayerFound Then Call Get_EDMC_Player()
            If EDMC.File_ShipInfoFound Then Call Get_EDMC_Shipoutfit()

            ' An empty EDMC.MarketName counts as a match, so unnamed data is stored. A differing
            ' name shows FALSE MARKET, sets EDMC_used and stores nothing.
            If Not EDMC.MarketName = Current.MarketName And Not EDMC.MarketName = "" Then
                Me.BTN_EDMC.Text = CheckLang("FALSE MARKET")
                Me.BTN_EDMC.BackColor = Color.Red
                Me.BTN_EDMC.ForeColor = Color.Black

                EDMC_used = True
                If EveRep.OnError Then Call Panel_EventReporter.EventBar(CheckLang("MARKET NAME DIFFERENCE DETECTED"), 3, 0, 1000)
                If EveRep.OnError Then Call Panel_EventReporter.EventBar("EDMC: " & EDMC.MarketName, 3, 0, 1000)
                If EveRep.OnError Then Call Panel_EventReporter.EventBar(CheckLang("CURRENT") & ": " & Current.MarketName, 3, 0, 1000)
                Application.DoEvents() : Threading.Thread.Sleep(2000)
            Else 'proceed
                BTN_EDMC.Text = CL_Completed : Application.DoEvents()
                System.Threading.Thread.Sleep(500)

                BTN_EDMC.Text = CheckLang("STORING") : Application.DoEvents()
                Call EDMC_Updatedata()

                ' Spins, pumping messages, until WaitForOutfit is cleared or the application
                ' exits. On exit, the cooldown and the Save_Player_Data call are skipped.
                Do While WaitForOutfit And Not AppExit : Application.DoEvents() : Loop 'delay
                If AppExit Then Exit Sub
                BTN_EDMC.Text = CL_Completed : Application.DoEvents()
                System.Threading.Thread.Sleep(1000)
                EDMC_used = True : EDMC_cooldowntimer.Interval = 1000
                ' The cooldown ends CountDownFrom after now. The timer ticks each second to
                ' refresh the mm:ss caption.
                TargetDT = DateTime.Now.Add(CountDownFrom)
                BTN_EDMC.BackColor = Color.Black
                BTN_EDMC.ForeColor = Color.White
                EDMC_cooldowntimer.Start()

                EDMC.MarketName = Nothing
                Call Save_Player_Data()
            End If
        ElseIf ED_Build.Contains("BETA") Then
            ' A BETA build gets only an event-bar notice; other failed guards exit silently.
            If EveRep.OnError Then Call Panel_EventReporter.EventBar(CheckLang("EDMC IS NOT USABLE IN ED BETA"), 0, 0, 0)
        End If
        ED_Activate()

    End Sub

    ''' <summary>
    ''' Writes parsed EDMC commodity and shipyard data for Current.MarketID into the shared price
    ''' arrays and the market database, then refreshes the dependent calculations and panels.
    ''' </summary>
    Private Sub EDMC_Updatedata()
        'Commodity v Market Module
        Dim ShipsBitmap As Long
        Dim tmpGoods As String = ""

        If EDMC.File_MarketCommoditiesFound Then
            ' Ar_TmpWares is rebuilt with rows 1 to AzGoods. Column 1 holds the good index and
            ' columns 2 to 4 start at zero, so goods missing from MC_Commodities end up stored as
            ' zeros.
            ReDim Ar_TmpWares(AzGoods, 4)
            For I As Long = 1 To AzGoods
                Ar_TmpWares(I, 1) = I
                Ar_TmpWares(I, 2) = 0
                Ar_TmpWares(I, 3) = 0
                Ar_TmpWares(I, 4) = 0
            Next

            For I As Long = 1 To AzGoods
                ' A good counts as present when its first MC_Commodities column is set. Columns 5,
                ' 4 and 6 go into temp columns 2, 3 and 4, which later fill the sell, buy and
                ' stock arrays.
                If Not MC_Commodities(I, 1) = Nothing Then
                    Ar_TmpWares(I, 2) = MC_Commodities(I, 5)
                    Ar_TmpWares(I, 3) = MC_Commodities(I, 4)
                    Ar_TmpWares(I, 4) = MC_Commodities(I, 6)

                    ' Builds semicolon-separated records of comma-separated fields: Ar_DBGoods
                    ' column 5, then MC columns 4, 5 and 6. For example, two goods give
                    ' "a,10,12,300;b,5,7,0".
                    If Not tmpGoods = "" Then tmpGoods &= ";"
                    tmpGoods &= Ar_DBGoods(I, 5) & "," & MC_Commodities(I, 4) & "," & MC_Commodities(I, 5) & "," & MC_Commodities(I, 6)

                    ' When column 7 differs from the stored value, the stored value is replaced
                    ' and WareData passes the index and the new value to
                    ' DB_CommoditiesHistory_AddEntry. AverageChanged then triggers a single price
                    ' update after the loop.
                    If Not Ar_DBGoods(I, 4) = MC_Commodities(I, 7) Then
                        Ar_DBGoods(I, 4) = MC_Commodities(I, 7)
                        WareData(1) = I : WareData(4) = Ar_DBGoods(I, 4)
                        Call DB_CommoditiesHistory_AddEntry()
                        AverageChanged = True

                    End If
                End If
            Next

            If AverageChanged Then Call DB_Resources_Goods_ModEntries_Prices() : AverageChanged = False

            ' If the matrix arrays have no column for this market ID, the writes below would index
            ' past their bounds. The code then either waits until MatrixDataReady is set, or
            ' clears it and runs L1_Calc_MatrixData itself.
            If UBound(ArData_Buy, 2) < Current.MarketID Then
                If Not MatrixDataReady Then
                    Do Until MatrixDataReady = True
                        Application.DoEvents()
                    Loop
                Else : MatrixDataReady = False
                    L1_Calc_MatrixData()
                End If
            End If

            For I As Long = 1 To AzGoods
                ArData_Buy(I, Current.MarketID) = Ar_TmpWares(I, 3)
                ArData_Sell(I, Current.MarketID) = Ar_TmpWares(I, 2)
                ArData_Stock(I, Current.MarketID) = Ar_TmpWares(I, 4)
            Next
            ' The delegate's BeginInvoke runs the min/max recalculation on a thread-pool thread,
            ' so this method carries on without waiting for it.
            Call New Action(AddressOf L1_Calc_MinMaxPrices).BeginInvoke(Nothing, Nothing)

            Call Setup_Commodities(Current.MarketID)
            If Panel_Commodities.Visible Then Call Panel_Commodities.Commodity_View()

            ' Saving stays true across the database writes and view refreshes until the end of
            ' this block.
            Saving = True
            ' Fix drops the time-of-day fraction of the OLE Automation date. Column 11 keeps the
            ' UTC time separately, and column 40 receives the tmpGoods string.
            Ar_DBRegMarkets(Current.MarketID, 10) = Fix((Date.UtcNow.AddYears(1286)).ToOADate) 'Update Database
            Ar_DBRegMarkets(Current.MarketID, 11) = Date.UtcNow.ToString("HH:mm:ss")
            Ar_DBRegMarkets(Current.MarketID, 40) = tmpGoods

            Call AddData_MarketData(Current.MarketID)
            Call DB_RegMarkets_ModEntry()
            Application.DoEvents()

            ' A trade destination is set only when ShipDestination is enabled in trade mode,
            ' RouteFinderManager is neither enabled nor guiding, and exploration is off.
            L1_Calc_TradeStation_Discounts() : L1_Calc_TradeStation_Profits() : If ShipDestination.Enabled And Not RouteFinderManager.Enabled And Not RouteFinderManager.Guidance And ShipDestination.Mode.Trade And Not Player.ExplorationActive Then ShipDestination.Set_Destination_Trade()
            Application.DoEvents()

            PositionDisplayMode = "" : Call POS_Data_Update() : Call DES_Data_Update()
            If PanelState.TradeOverview_Loaded Then If Panel_Trade_Overview.Visible Then Panel_Trade_Overview.Update_Panel()
            Application.DoEvents()
            Saving = False : PanelOpen = False
        End If

        'Hangar module
        If EDMC.File_HangarFound Then Call New Action(AddressOf Chk_EDMC_Hangar).BeginInvoke(Nothing, Nothing)

        'Shipyard Module
        If EDMC.File_MarketShipyardFound Then
            Dim Mode As Integer
            ' The upper bound of MC_Shipyard's second dimension selects the matching rule. At 3,
            ' Ar_DBShips column 5 is compared with MC column 3; otherwise column 7 is compared
            ' with MC column 4.
            Mode = UBound(MC_Shipyard, 2)

            For I As Long = 1 To AzMC_Shipyard
                For X As Long = 1 To AzShips
                    If Mode = 3 Then
                        If Ar_DBShips(X, 5) = MC_Shipyard(I, 3) Then
                            ' Each matched ship adds 2 raised to its Ar_DBShips column 1 value, so
                            ' ships 1 and 4 give 2 + 16 = 18. Exit For stops the search at the
                            ' first match for each shipyard entry.
                            ShipsBitmap += 2 ^ Ar_DBShips(X, 1) : Exit For
                        End If
                    Else
                        If Ar_DBShips(X, 7) = MC_Shipyard(I, 4) Then
                            ShipsBitmap += 2 ^ Ar_DBShips(X, 1) : Exit For
                        End If
                    End If
                Next
            Next
            ' The bitmap is saved to column 21 even when no commodity file was found.
            Ar_DBRegMarkets(Current.MarketID, 21) = ShipsBitmap
            Call AddData_MarketData(Current.MarketID)
            Call DB_RegMarkets_ModEntry()
        End If
        ' Refreshes the trade overview again so that shipyard results appear even when the
        ' commodity block did not run.
        If PanelState.TradeOverview_Loaded Then If Panel_Trade_Overview.Visible Then Panel_Trade_Overview.Update_Panel()

    End Sub

End Class
