' Handles the EDMC connect button on the main form: its hover and leave visuals, a fetch-and-store
' run, and a cooldown before the next run. Call_EDMC_Data runs the whole import on the UI thread.
' It updates the status label and HUD between steps, reads each data set EDMC reports, and checks
' the market name against the current station. It then either flags a mismatch or hands off to
' EDMC_Updatedata to store prices, ships and outfitting. When the run ends it starts
' EDMC_cooldowntimer, whose ticks count down to TargetDT and may trigger an automatic reconnect.
' EDMC_used, WaitForOutfit and the EDMC state object carry state between these steps.
Imports System.Threading

Partial Public Class Panel_MainUI
    Inherits System.Windows.Forms.Form

    'EDMC

    Private Sub BTN_Connect_MouseMove(sender As Object, e As MouseEventArgs) Handles BTN_Connect.MouseMove
        ' The hover image depends on whether a successful import already happened, so the button
        ' keeps showing the connected state while highlighted.
        If EDMC_used Then
            BTN_Connect.Image = My.Resources.Connected_on
        Else
            BTN_Connect.Image = My.Resources.Connect_on
        End If
        BTN_Connect.BackColor = VELRELIN_Color
        If Show_ToolTips And Not BTN_Locked.Visible Then
            TXT_MenuInfo.Text = CL_Connect
            ' The tooltip goes above the top mid line when the stored panel value lies below the
            ' vertical middle of the screen, and below the bottom mid line otherwise.
            If Ar_DBPanel(1, 4) > ScreenSize.Y + ScreenSize.Height / 2 Then
                TXT_MenuInfo.Top = TopMidLine.Top - TXT_MenuInfo.Height - 1
            Else
                TXT_MenuInfo.Top = BotMidLine.Top + BotMidLine.Height + 2
            End If
            TXT_MenuInfo.Width = TXT_MenuInfo.PreferredWidth
            ' Centres the label in the gap between the position and destination panels. For
            ' example, if the position panel has Left 10 and Width 100, the destination panel has
            ' Left 310 and the text is 60 wide, the gap is 200 and the offset is (200-60)/2=70, so
            ' Left becomes 180.
            TXT_MenuInfo.Left = Panel_PositionDisplay.Left + Panel_PositionDisplay.Width + ((Panel_DestinationDisplay.Left - Panel_PositionDisplay.Left - Panel_PositionDisplay.Width) - TXT_MenuInfo.Width) / 2
            TXT_MenuInfo.Visible = True
        Else
            TXT_MenuInfo.Visible = False
        End If
        Refresh()
    End Sub
    Private Sub BTN_Connect_MouseLeave(sender As Object, e As EventArgs) Handles BTN_Connect.MouseLeave
        If EDMC_used Then
            BTN_Connect.Image = My.Resources.Connected_off
        Else
            BTN_Connect.Image = My.Resources.Connect_off
        End If
        BTN_Connect.BackColor = Color.Black
        TXT_MenuInfo.Visible = False
        Refresh()
    End Sub

    Private Sub EDMC_cooldowntimer_Tick(sender As Object, e As EventArgs) Handles EDMC_cooldowntimer.Tick
        ' Remaining time until the cooldown target set at the end of Call_EDMC_Data; it turns
        ' negative once the target has passed.
        Dim CountDownTo As TimeSpan = TargetDT.Subtract(Date.Now)
        ' Leaving the dock cancels the countdown entirely and resets the button to its unconnected
        ' look, even if an import was done.
        If Current.ShipState <> CL_Docked Then
            BTN_Connect.Image = My.Resources.Connect_off
            BTN_Connect.BackColor = Color.Black
            EDMC_cooldowntimer.Stop()
            TXT_Connect_TimeOut.Visible = False
        Else
            TXT_Connect_TimeOut.Location = BTN_Connect.Location
            TXT_Connect_TimeOut.Visible = True
            If CountDownTo.TotalMilliseconds >= 0 Then
                ' The "ss" format shows only the seconds part of the remaining time, so the label
                ' reads from the cooldown length down to 00.
                TXT_Connect_TimeOut.Text = CountDownTo.ToString("ss")
            Else
                TXT_Connect_TimeOut.Visible = False
                EDMC_cooldowntimer.Stop()
                If EDMC_used Then
                    BTN_Connect.Image = My.Resources.Connected_off
                Else
                    BTN_Connect.Image = My.Resources.Connect_off
                End If

                ' An automatic reconnect happens only when the countdown expires while still
                ' docked and no import has succeeded yet, for example after a market mismatch.
                If EDMC.AutoConnect And Not EDMC_used Then
                    Call_EDMC_Data()
                End If
                BTN_Connect.BackColor = Color.Black
            End If
        End If
    End Sub

    Public Sub Call_EDMC_Data()
        ' The run is refused while another run is in progress, when the button is hidden, or when
        ' the game build is a beta; only the beta case reports a message.
        If EDMC.ServiceActivated And Not EDMC.IsProcessing And BTN_Connect.Visible And Not ED_Build.Contains("BETA") Then
            ED_Activate()
            EDMC_Click()
            TXT_MenuInfo.Visible = False
            TXT_ConnectInfo.Top = BotMidLine.Top + BotMidLine.Height + 2
            TXT_ConnectInfo.Text = CheckLang("CONNECTING")
            TXT_ConnectInfo.Width = TXT_ConnectInfo.PreferredWidth
            TXT_ConnectInfo.Left = Panel_PositionDisplay.Left + Panel_PositionDisplay.Width + ((Panel_DestinationDisplay.Left - Panel_PositionDisplay.Left - Panel_PositionDisplay.Width) - TXT_ConnectInfo.Width) / 2
            TXT_ConnectInfo.Visible = True
            SendPOSDataToHUD()
            ' DoEvents lets the "connecting" label paint before the import blocks the UI thread.
            Application.DoEvents()
            EDMC_ImportData()
            ' Cleared after the import so the wait loop further down only blocks if
            ' Chk_EDMC_Outfit sets the flag again during this run.
            WaitForOutfit = False

            ' On abort the label is reset and the processing flag cleared before leaving, so a
            ' later call is not refused by the IsProcessing guard.
            If abort Then
                TXT_ConnectInfo.Text = CL_Connect
                abort = False
                TXT_ConnectInfo.BackColor = Color.Black
                TXT_ConnectInfo.ForeColor = Color.White
                TXT_ConnectInfo.Visible = False
                ChkEliteProcess()
                ED_Activate()
                EDMC.IsProcessing = False
                Exit Sub
            Else
                ' Cleared before the Get_EDMC routines run, so the mismatch check below only fires
                ' on a name read during this run and not on one left from an earlier call.
                EDMC.MarketName = ""

                TXT_ConnectInfo.Text = CheckLang("CONNECTED")
                SendPOSDataToHUD()
                TXT_ConnectInfo.Width = TXT_ConnectInfo.PreferredWidth
                TXT_ConnectInfo.Left = Panel_PositionDisplay.Left + Panel_PositionDisplay.Width + ((Panel_DestinationDisplay.Left - Panel_PositionDisplay.Left - Panel_PositionDisplay.Width) - TXT_ConnectInfo.Width) / 2
                Application.DoEvents()
                Thread.Sleep(500)
                TXT_ConnectInfo.Text = CheckLang("PROCESSING")
                SendPOSDataToHUD()
                TXT_ConnectInfo.Width = TXT_ConnectInfo.PreferredWidth
                TXT_ConnectInfo.Left = Panel_PositionDisplay.Left + Panel_PositionDisplay.Width + ((Panel_DestinationDisplay.Left - Panel_PositionDisplay.Left - Panel_PositionDisplay.Width) - TXT_ConnectInfo.Width) / 2
                Application.DoEvents()
                Thread.Sleep(500)

                ' Each data set is parsed only if its file was found. Outfitting is followed by
                ' Chk_EDMC_Outfit, which spreads the work over background blocks and waits for
                ' them.
                If EDMC.File_MarketCommoditiesFound Then Get_EDMC_Commodities()
                If EDMC.File_MarketOutfittingFound Then
                    Get_EDMC_Outfitting()

                    Chk_EDMC_Outfit()
                End If

                If EDMC.File_MarketShipyardFound Then
                    Get_EDMC_Shipyard()
                End If
                If EDMC.File_HangarFound Then Get_EDMC_Hangar()
                If EDMC.File_PlayerFound Then Get_EDMC_Player()
                If EDMC.File_ShipInfoFound Then Get_EDMC_Shipoutfit()

                ' An empty EDMC market name skips the check and counts as a match. A different
                ' non-empty name means the data belongs to another station, so nothing is stored.
                If EDMC.MarketName <> Current.MarketName And EDMC.MarketName <> "" Then
                    TXT_ConnectInfo.Text = CheckLang("FALSE MARKET")
                    SendPOSDataToHUD()
                    TXT_ConnectInfo.Width = TXT_ConnectInfo.PreferredWidth
                    TXT_ConnectInfo.Left = Panel_PositionDisplay.Left + Panel_PositionDisplay.Width + ((Panel_DestinationDisplay.Left - Panel_PositionDisplay.Left - Panel_PositionDisplay.Width) - TXT_ConnectInfo.Width) / 2
                    TXT_ConnectInfo.BackColor = Color.Red
                    TXT_ConnectInfo.ForeColor = Color.Black

                    ' Setting EDMC_used here also stops the cooldown expiry from auto-connecting
                    ' again for this mismatched market.
                    EDMC_used = True
                    If EveRep.OnError Then Panel_EventReporter.EventBar(CheckLang("MARKET NAME DIFFERENCE DETECTED"), 3, 0, 1000)
                    If EveRep.OnError Then Panel_EventReporter.EventBar("EDMC: " & EDMC.MarketName, 3, 0, 1000)
                    If EveRep.OnError Then Panel_EventReporter.EventBar(CheckLang("CURRENT") & ": " & Current.MarketName, 3, 0, 1000)
                    Application.DoEvents()

                    Thread.Sleep(2000)
                Else
                    TXT_ConnectInfo.Text = CL_Completed
                    SendPOSDataToHUD()
                    TXT_ConnectInfo.Width = TXT_ConnectInfo.PreferredWidth
                    TXT_ConnectInfo.Left = Panel_PositionDisplay.Left + Panel_PositionDisplay.Width + ((Panel_DestinationDisplay.Left - Panel_PositionDisplay.Left - Panel_PositionDisplay.Width) - TXT_ConnectInfo.Width) / 2
                    Application.DoEvents()
                    Thread.Sleep(500)
                    TXT_ConnectInfo.Text = CheckLang("STORING")
                    SendPOSDataToHUD()
                    TXT_ConnectInfo.Width = TXT_ConnectInfo.PreferredWidth
                    TXT_ConnectInfo.Left = Panel_PositionDisplay.Left + Panel_PositionDisplay.Width + ((Panel_DestinationDisplay.Left - Panel_PositionDisplay.Left - Panel_PositionDisplay.Width) - TXT_ConnectInfo.Width) / 2
                    Application.DoEvents()
                    EDMC_Updatedata()
                    ' Waits until WaitForOutfit is cleared, which Chk_EDMC_Outfit does once its
                    ' blocks finish, so "completed" is not shown while outfitting work is still
                    ' pending.
                    While WaitForOutfit = True
                        Application.DoEvents()
                    End While
                    TXT_ConnectInfo.Text = CL_Completed
                    SendPOSDataToHUD()
                    TXT_ConnectInfo.Width = TXT_ConnectInfo.PreferredWidth
                    TXT_ConnectInfo.Left = Panel_PositionDisplay.Left + Panel_PositionDisplay.Width + ((Panel_DestinationDisplay.Left - Panel_PositionDisplay.Left - Panel_PositionDisplay.Width) - TXT_ConnectInfo.Width) / 2
                    Application.DoEvents()
                    Thread.Sleep(1000)
                    BTN_Connect.Image = My.Resources.Connected_off
                    BTN_Connect.BackColor = Color.Black
                    EDMC_used = True
                End If
                EDMC_cooldowntimer.Interval = 1000
                ' The cooldown target is measured from the end of the run. The timer ticks once
                ' per second to refresh the countdown label.
                TargetDT = Date.Now.Add(CountDownFrom)
                TXT_ConnectInfo.BackColor = Color.Black
                TXT_ConnectInfo.ForeColor = Color.White
                TXT_ConnectInfo.Visible = False
                EDMC_cooldowntimer.Start()
                ' Clears the name again so the next run starts without a market name carried over
                ' from this one.
                EDMC.MarketName = Nothing
                Save_Player_Data()
            End If
        ElseIf ED_Build.Contains("BETA") Then
            If EveRep.OnError Then Panel_EventReporter.EventBar(CheckLang("EDMC IS NOT USABLE IN ED BETA"), 0, 0, 0)
        End If
        ED_Activate()
    End Sub
    Private Sub EDMC_Updatedata()
        Dim i As Long
        Dim TmpOutfitText As String = ""
        If EDMC.File_MarketCommoditiesFound Then
            ' Temporary table per good: column 1 is the good index, column 2 the sell price,
            ' column 3 the buy price and column 4 the stock. Goods EDMC did not report keep zeros.
            ReDim Ar_TmpWares(AzGoods, 4)
            For i = 1 To AzGoods
                Ar_TmpWares(i, 1) = i
                Ar_TmpWares(i, 2) = 0
                Ar_TmpWares(i, 3) = 0
                Ar_TmpWares(i, 4) = 0
            Next i
            For i = 1 To AzGoods
                ' Only goods with a first column set in the EDMC commodity table are copied; the
                ' others are left out of both the temporary table and the text.
                If MC_Commodities(i, 1) <> Nothing Then
                    Ar_TmpWares(i, 2) = MC_Commodities(i, 5)
                    Ar_TmpWares(i, 3) = MC_Commodities(i, 4)
                    Ar_TmpWares(i, 4) = MC_Commodities(i, 6)
                    If TmpOutfitText <> "" Then TmpOutfitText = TmpOutfitText & ";"
                    ' Builds a text of "key,buy,sell,stock" entries, one per reported good,
                    ' separated by semicolons, for column 40 of the market record.
                    TmpOutfitText = TmpOutfitText & Ar_DBGoods(i, 5) & "," & MC_Commodities(i, 4) & "," & MC_Commodities(i, 5) & "," & MC_Commodities(i, 6)
                    ' When the EDMC average in column 7 differs from the stored one, the new value
                    ' is saved and a history entry is written. The goods price update then runs
                    ' once for all changes together after the loop.
                    If Ar_DBGoods(i, 4) <> MC_Commodities(i, 7) Then
                        Ar_DBGoods(i, 4) = MC_Commodities(i, 7)
                        WareData(1) = i
                        WareData(4) = Ar_DBGoods(i, 4)
                        DB_CommoditiesHistory_AddEntry()
                        AverageChanged = True
                    End If
                End If
            Next i
            If AverageChanged Then
                DB_Resources_Goods_ModEntries_Prices()
                AverageChanged = False
            End If

            'Calculate Commodity Price matrix
            If UBound(ArData_Buy, 2) < Current.MarketID Then
                If MatrixDataReady = False Then
                    While MatrixDataReady = False
                        Application.DoEvents()
                    End While
                Else
                    MatrixDataReady = False
                    L1_Calc_MatrixData()
                End If
            End If


            For i = 1 To AzGoods
                ArData_Buy(i, Current.MarketID) = Ar_TmpWares(i, 3)
                ArData_Sell(i, Current.MarketID) = Ar_TmpWares(i, 2)
                ArData_Stock(i, Current.MarketID) = Ar_TmpWares(i, 4)
            Next i
            ' Min and max prices are recalculated on a background thread while the UI thread
            ' continues with the commodity view.
            Call New Action(AddressOf L1_Calc_MinMaxPrices).BeginInvoke(Nothing, Nothing)
            Setup_Commodities(Current.MarketID)
            If Panel_Commodities.Visible = True Then Panel_Commodities.Commodity_View()
            Saving = True

            ' Column 10 holds the update day as a whole OLE Automation date number from a shifted
            ' UTC date; column 11 holds the UTC time of day.
            Ar_DBRegMarkets(Current.MarketID, 10) = Fix(Date.UtcNow.AddYears(1286).ToOADate)
            Ar_DBRegMarkets(Current.MarketID, 11) = Date.UtcNow.ToString("HH:mm:ss")
            Ar_DBRegMarkets(Current.MarketID, 40) = TmpOutfitText
            AddData_MarketData(Current.MarketID)
            DB_RegMarkets_ModEntry()

            ' Profit and discount calculations use Prices_MarketID, so it must be set to the
            ' current market before they run.
            Prices_MarketID = Current.MarketID
            L1_Calc_TradeStation_Discounts()
            L1_Calc_TradeStation_Profits()
            Saving = False
            ' A new trade destination is chosen only in trade mode, when no route finder guidance
            ' or exploration is active.
            If ShipDestination.Enabled And Not RouteFinderManager.Enabled And Not RouteFinderManager.Guidance And ShipDestination.Mode.Trade And Not Player.ExplorationActive Then ShipDestination.Set_Destination_Trade()
            PositionDisplayMode = ""
            POS_Data_Update()
            DES_Data_Update()
            PanelOpen = False
        End If
        If EDMC.File_HangarFound Then Call New Action(AddressOf Chk_EDMC_Hangar).BeginInvoke(Nothing, Nothing)
        If EDMC.File_MarketShipyardFound Then
            ' The column count of the shipyard table decides the match. With 3 columns, ships are
            ' matched on Ar_DBShips column 5; otherwise column 7 is matched against shipyard
            ' column 4.
            Dim TypeFlag As Integer = UBound(MC_Shipyard, 2)
            Dim ShipFD As Long
            For i = 1 To AzMC_Shipyard
                For j As Long = 1 To AzShips
                    If TypeFlag = 3 Then
                        If Ar_DBShips(j, 5) = MC_Shipyard(i, 3) Then
                            ' Each matched ship adds 2 raised to its id from column 1. Ships with
                            ' ids 0 and 3 give 1+8=9, stored in column 21 as a bitmask of the
                            ' ships sold here.
                            ShipFD = ShipFD + (2 ^ CDbl(Ar_DBShips(j, 1)))
                            Exit For
                        End If
                    Else
                        If Ar_DBShips(j, 7) = MC_Shipyard(i, 4) Then
                            ShipFD = ShipFD + (2 ^ CDbl(Ar_DBShips(j, 1)))
                            Exit For
                        End If
                    End If
                Next j
            Next i
            Ar_DBRegMarkets(Current.MarketID, 21) = ShipFD
            AddData_MarketData(Current.MarketID)
            DB_RegMarkets_ModEntry()
        End If
        If PanelState.TradeOverview_Loaded = True AndAlso Panel_Trade_Overview.Visible Then
            Panel_Trade_Overview.Update_Panel()
        End If
    End Sub

    'EDMC
    Public Sub Chk_EDMC_Hangar()
        Dim i As Long
        For i = 1 To AzDBRegMarkets
            ' Column 19 is rebuilt from scratch for every market, so markets that no longer hold
            ' stored ships drop back to 0.
            Ar_DBRegMarkets(i, 19) = 0
        Next i

        ' Rows start at 2, so row 1 of the hangar table is never used. Rows with market 0 are
        ' skipped.
        For i = 2 To AzMC_Hangar
            If MC_Hangar(i, 5) <> 0 Then
                ' Adds the bit for the ship type in column 7 to the market's column 19. Two ships
                ' of types 1 and 4 at the same market give 2+16=18.
                Ar_DBRegMarkets(MC_Hangar(i, 5), 19) += 2 ^ CDbl(MC_Hangar(i, 7))
                AddData_MarketData(MC_Hangar(i, 5))
                DB_RegMarkets_ModEntry()
            End If
        Next
    End Sub
    Public Sub Chk_EDMC_Outfit()
        ' Raised for the whole method so Call_EDMC_Data waits until the outfitting list has been
        ' written.
        WaitForOutfit = True
        ' Index 0 is left unused; indices 1 to 8 are the ready flags of the eight blocks.
        ReDim OBlockReady(8)
        Ar_DBRegMarkets(Current.MarketID, 16) = 1
        AddData_MarketData(Current.MarketID)
        OID = New List(Of Integer)
        ' Fewer than 9 items go to block 1 alone. Larger lists set BR to an eighth of the count
        ' and start all eight blocks on background threads.
        If AzMC_Outfitting < 9 Then
            BR = AzMC_Outfitting
            Call New Action(AddressOf OF_Block1New).BeginInvoke(Nothing, Nothing)
            ' The UI thread keeps pumping messages while it waits. AppExit breaks the wait so
            ' closing the application is not blocked.
            While OBlockReady(1) = False And AppExit = False
                Application.DoEvents()
            End While
        Else
            BR = AzMC_Outfitting / 8
            Call New Action(AddressOf OF_Block1New).BeginInvoke(Nothing, Nothing)
            Call New Action(AddressOf OF_Block2New).BeginInvoke(Nothing, Nothing)
            Call New Action(AddressOf OF_Block3New).BeginInvoke(Nothing, Nothing)
            Call New Action(AddressOf OF_Block4New).BeginInvoke(Nothing, Nothing)
            Call New Action(AddressOf OF_Block5New).BeginInvoke(Nothing, Nothing)
            Call New Action(AddressOf OF_Block6New).BeginInvoke(Nothing, Nothing)
            Call New Action(AddressOf OF_Block7New).BeginInvoke(Nothing, Nothing)
            Call New Action(AddressOf OF_Block8New).BeginInvoke(Nothing, Nothing)

            For i As Integer = 1 To 8
                While OBlockReady(i) = False And AppExit = False
                    Application.DoEvents()
                End While

                ' Each flag is reset after its block reports, so the next call starts with all
                ' blocks not ready.
                OBlockReady(i) = False
            Next
        End If

        Dim TmpOutfitting As String = ""
        ' Joins the entries collected in OID into one comma-separated text, for example 12,40,7,
        ' then writes it to column 39 of both the market data and the market record.
        For i As Integer = 0 To OID.Count - 1
            If TmpOutfitting = "" Then
                TmpOutfitting = OID(i)
            Else
                TmpOutfitting = TmpOutfitting & "," & OID(i)
            End If
        Next

        MarketData(39) = TmpOutfitting
        Ar_DBRegMarkets(Current.MarketID, 39) = TmpOutfitting
        DB_RegMarkets_ModEntry()
        WaitForOutfit = False
    End Sub
End Class
