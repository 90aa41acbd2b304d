' Handles the clicks for the auto-destination filter and event report sections of the options
' form. The four Show/Hide buttons share one checked list, LB_AD: whichever button reads CL_Hide
' decides which category LB_AD_ItemCheck edits. Each category keeps 0/1 flags in an Auto_DES_*
' array and a bitmask in ShipDestination.Filter, and both are rebuilt together. The profit and
' discount handlers wait on readiness flags while pumping messages, then drop the cached market
' arrays before calling Check_AD. The event report handlers toggle EventReporter and keep ER_Delay
' at 5 seconds or more, saving the configuration after each change.
Imports Microsoft.VisualBasic.Devices

Partial Public Class Panel_Options
    Inherits System.Windows.Forms.Form

#Region "Declarations"
#End Region
#Region "Destination Filter"
    ''' <summary>
    ''' Acts only when a security mask is set, so a click on an already empty filter plays no sound.
    ''' It zeroes the mask and the four flags Auto_DES_Secs(1..4), which match the four rows built
    ''' in BTN_ADSecurity_Click.
    ''' </summary>
    Private Sub OPT_ADSecurity_Click(sender As Object, e As EventArgs) Handles OPT_ADSecurity.Click
        If ShipDestination.Filter.Security <> 0 Then
            Play_Click()
            ShipDestination.Filter.Security = 0
            For i = 1 To 4
                Auto_DES_Secs(i) = 0
            Next i
            Check_AD()
        End If
    End Sub
    ''' <summary>
    ''' If LB_AD is already open, whichever button opened it, all four buttons go back to CL_Show
    ''' and the list hides. Otherwise the list is refilled with the security rows. Button text acts
    ''' as state here, because LB_AD_ItemCheck reads it to find the active category.
    ''' </summary>
    Private Sub BTN_ADSecurity_Click(sender As Object, e As EventArgs) Handles BTN_ADSecurity.Click
        Play_Click()
        If LB_AD.Visible Then
            BTN_ADEco.Text = CL_Show
            BTN_ADSecurity.Text = CL_Show
            BTN_ADAllegiance.Text = CL_Show
            BTN_ADFaction.Text = CL_Show
            LB_AD.Visible = False
        Else
            BTN_ADSecurity.Text = CL_Hide
            ' After Items.Clear no row is selected, so the ItemCheck events raised by the
            ' SetItemCheckState calls below stop at the SelectedIndex = -1 guard and do not change
            ' any flags.
            LB_AD.Items.Clear()
            LB_AD.Items.Add(CL_Anarchy)
            LB_AD.Items.Add(CL_Low)
            LB_AD.Items.Add(CL_Med)
            LB_AD.Items.Add(CL_High)
            ' Flags are 1-based and rows 0-based, so flag i drives row i-1. For example,
            ' Auto_DES_Secs(3) = 1 checks row 2, which is CL_Med.
            For i = 1 To 4
                If Auto_DES_Secs(i) = 1 Then
                    LB_AD.SetItemCheckState(i - 1, CheckState.Checked)
                Else
                    LB_AD.SetItemCheckState(i - 1, CheckState.Unchecked)
                End If
            Next i
            LB_AD.Top = BTN_ADSecurity.Top + BTN_ADSecurity.Height + 5
            ' Centres the list under its button. With the button at Left 100 and Width 80 and the
            ' list 120 wide, Left = 100 + (80 - 120) / 2 = 80, so the list overhangs each side by
            ' 20 pixels.
            LB_AD.Left = BTN_ADSecurity.Left + (BTN_ADSecurity.Width - LB_AD.Width) / 2
            LB_AD.BringToFront()
            LB_AD.Visible = True
            ' The height is set from PreferredHeight, then clipped so the list ends 5 pixels
            ' inside FRM_AutoDestination. With a frame height of 300, Top 200 and PreferredHeight
            ' 120, 320 >= 296, so Height becomes 300 - 200 - 5 = 95.
            LB_AD.Height = LB_AD.PreferredHeight
            If LB_AD.Top + LB_AD.Height >= FRM_AutoDestination.Height - 4 Then LB_AD.Height = FRM_AutoDestination.Height - LB_AD.Top - 5
        End If
        Me.Refresh()
    End Sub
    ''' <summary>
    ''' Same reset as security, over the allegiance flags. It acts only when the allegiance mask is
    ''' nonzero.
    ''' </summary>
    Private Sub OPT_ADAllegiance_Click(sender As Object, e As EventArgs) Handles OPT_ADAllegiance.Click
        If ShipDestination.Filter.Allegiance <> 0 Then
            Play_Click()
            ShipDestination.Filter.Allegiance = 0
            ' This clears allegiance flags 1 to AzAllegiance.
            For i = 1 To AzAllegiance
                Auto_DES_Alleg(i) = 0
            Next i
            Check_AD()
        End If
    End Sub
    Private Sub BTN_ADAllegiance_Click(sender As Object, e As EventArgs) Handles BTN_ADAllegiance.Click
        Play_Click()
        If LB_AD.Visible Then
            BTN_ADEco.Text = CL_Show
            BTN_ADSecurity.Text = CL_Show
            BTN_ADAllegiance.Text = CL_Show
            BTN_ADFaction.Text = CL_Show
            LB_AD.Visible = False
        Else
            BTN_ADAllegiance.Text = CL_Hide
            LB_AD.Items.Clear()
            ' Each row shows column 2 of Ar_DBAllegiance for entry i, so the list has AzAllegiance
            ' rows and row i-1 mirrors Auto_DES_Alleg(i).
            For i = 1 To AzAllegiance
                LB_AD.Items.Add(Ar_DBAllegiance(i, 2))
                If Auto_DES_Alleg(i) = 1 Then
                    LB_AD.SetItemCheckState(i - 1, CheckState.Checked)
                Else
                    LB_AD.SetItemCheckState(i - 1, CheckState.Unchecked)
                End If
            Next i
            LB_AD.Top = BTN_ADAllegiance.Top + BTN_ADAllegiance.Height + 5
            LB_AD.Left = BTN_ADAllegiance.Left + (BTN_ADAllegiance.Width - LB_AD.Width) / 2
            LB_AD.BringToFront()
            LB_AD.Visible = True
            LB_AD.Height = LB_AD.PreferredHeight
            If LB_AD.Top + LB_AD.Height >= FRM_AutoDestination.Height - 4 Then LB_AD.Height = FRM_AutoDestination.Height - LB_AD.Top - 5
        End If
        Me.Refresh()
    End Sub
    ''' <summary>
    ''' Economy uses entries 1 to AzEconomy-1, the same range the list shows. Entry AzEconomy gets
    ''' no row and no flag in these handlers.
    ''' </summary>
    Private Sub OPT_ADEco_Click(sender As Object, e As EventArgs) Handles OPT_ADEco.Click
        If ShipDestination.Filter.Economy <> 0 Then
            Play_Click()
            ShipDestination.Filter.Economy = 0
            For i = 1 To (AzEconomy - 1)
                Auto_DES_Ecos(i) = 0
            Next i
            Check_AD()
        End If
    End Sub
    Private Sub BTN_ADEco_Click(sender As Object, e As EventArgs) Handles BTN_ADEco.Click
        Play_Click()
        If LB_AD.Visible Then
            BTN_ADEco.Text = CL_Show
            BTN_ADSecurity.Text = CL_Show
            BTN_ADAllegiance.Text = CL_Show
            BTN_ADFaction.Text = CL_Show
            LB_AD.Visible = False
        Else
            BTN_ADEco.Text = CL_Hide
            LB_AD.Items.Clear()
            ' Row labels come from column 2 of Ar_DBEconomy, with row i-1 paired to
            ' Auto_DES_Ecos(i).
            For i = 1 To (AzEconomy - 1)
                LB_AD.Items.Add(Ar_DBEconomy(i, 2))
                If Auto_DES_Ecos(i) = 1 Then
                    LB_AD.SetItemCheckState(i - 1, CheckState.Checked)
                Else
                    LB_AD.SetItemCheckState(i - 1, CheckState.Unchecked)
                End If
            Next i
            LB_AD.Top = BTN_ADEco.Top + BTN_ADEco.Height + 5
            LB_AD.Left = BTN_ADEco.Left + (BTN_ADEco.Width - LB_AD.Width) / 2
            LB_AD.BringToFront()
            LB_AD.Visible = True
            LB_AD.Height = LB_AD.PreferredHeight
            If LB_AD.Top + LB_AD.Height >= FRM_AutoDestination.Height - 4 Then LB_AD.Height = FRM_AutoDestination.Height - LB_AD.Top - 5
        End If
        Me.Refresh()
    End Sub
    ''' <summary>
    ''' Turning missions on switches the destination to mission 1 when any missions exist, and to
    ''' trade mode otherwise. Turning it off leaves the destination mode unchanged. Either way, the
    ''' active UI panel updates its mission display and the configuration is saved.
    ''' </summary>
    Private Sub OPT_AD_Missions_Click(sender As Object, e As EventArgs) Handles OPT_AD_Missions.Click
        Play_Click()
        ShipDestination.Filter.Missions = Not ShipDestination.Filter.Missions
        OPT_AD_Missions.BackColor = SetOption(ShipDestination.Filter.Missions)
        If ShipDestination.Filter.Missions Then
            If AzMissions > 0 Then
                ShipDestination.Mode.Mission = True
                ShipDestination.Set_Destination_Mission(1)
            Else
                ShipDestination.Mode.Trade = True
                ShipDestination.Set_Destination_Trade()
            End If
        End If
        If ClassicUI Then
            Panel_Classic.Check_Missions_ClassicUI()
        Else
            Panel_MainUI.Check_Missions_IconUI()
        End If
        Save_VELRELIN_config()
    End Sub
    Private Sub OPT_AD_Exploration_Click(sender As Object, e As EventArgs) Handles OPT_AD_Exploration.Click
        Play_Click()
        ShipDestination.Filter.Explorations = Not ShipDestination.Filter.Explorations
        OPT_AD_Exploration.BackColor = SetOption(ShipDestination.Filter.Explorations)
        DES_Data_Update()
        ' AndAlso skips reading Panel_Trade_Overview.Visible when that panel has not been loaded.
        If PanelState.TradeOverview_Loaded AndAlso Panel_Trade_Overview.Visible Then
            Panel_Trade_Overview.Update_Panel()
        End If
        Save_VELRELIN_config()
    End Sub
    ''' <summary>
    ''' Faction flags are 0-based (0 to AzTrackFaction-1), unlike the 1-based flags of the other
    ''' categories.
    ''' </summary>
    Private Sub OPT_ADFaction_Click(sender As Object, e As EventArgs) Handles OPT_ADFaction.Click
        If ShipDestination.Filter.Faction <> 0 Then
            Play_Click()
            ShipDestination.Filter.Faction = 0
            For i = 0 To (AzTrackFaction - 1)
                Auto_DES_Factions(i) = 0
            Next i
            Check_AD()
        End If
    End Sub
    Private Sub BTN_ADFaction_Click(sender As Object, e As EventArgs) Handles BTN_ADFaction.Click
        ' AzTrackFaction is tested as a Boolean, so with zero tracked factions the button does
        ' nothing, not even the click sound.
        If AzTrackFaction Then
            Play_Click()
            If LB_AD.Visible Then
                BTN_ADEco.Text = CL_Show
                BTN_ADSecurity.Text = CL_Show
                BTN_ADAllegiance.Text = CL_Show
                BTN_ADFaction.Text = CL_Show
                LB_AD.Visible = False
            Else
                BTN_ADFaction.Text = CL_Hide
                LB_AD.Items.Clear()
                ' Ar_TrackFaction is read from 1 while Auto_DES_Factions starts at 0, so name i
                ' pairs with flag i-1 and row i-1.
                For i = 1 To AzTrackFaction
                    LB_AD.Items.Add(Ar_TrackFaction(i))
                    If Auto_DES_Factions(i - 1) = 1 Then
                        LB_AD.SetItemCheckState(i - 1, CheckState.Checked)
                    Else
                        LB_AD.SetItemCheckState(i - 1, CheckState.Unchecked)
                    End If
                Next i
                LB_AD.Top = BTN_ADFaction.Top + BTN_ADFaction.Height + 5
                LB_AD.Left = BTN_ADFaction.Left + (BTN_ADFaction.Width - LB_AD.Width) / 2
                LB_AD.BringToFront()
                LB_AD.Visible = True
                LB_AD.Height = LB_AD.PreferredHeight
                If LB_AD.Top + LB_AD.Height >= FRM_AutoDestination.Height - 4 Then LB_AD.Height = FRM_AutoDestination.Height - LB_AD.Top - 5
            End If
            Me.Refresh()
        End If
    End Sub
    Private Sub OPT_ADProfit_Click(sender As Object, e As EventArgs) Handles OPT_ADProfit.Click
        ' Profit is tested as a Boolean here, so any nonzero threshold counts as set.
        If ShipDestination.Filter.Profit Then
            Play_Click()
            ShipDestination.Filter.Profit = 0
            ' Busy-waits with Application.DoEvents until StationProfitsReady turns true. While
            ' waiting, other UI events, including these same handlers, can run. Ar_MarketProfits
            ' is then discarded so no result computed under the old threshold is kept.
            If StationProfitsReady = False Then
                Value_ADProfit.Text = CL_PleaseWait
                Do Until StationProfitsReady
                    Application.DoEvents()
                Loop
            End If
            Ar_MarketProfits = Nothing
            Check_AD()
        End If
    End Sub
    Private Sub BTN_ProfitMinus_Click(sender As Object, e As EventArgs) Handles BTN_ProfitMinus.Click
        Play_Click()
        ' The threshold moves in steps of 100 and is floored at 0. For example, 50 becomes -50 and
        ' is then set to 0.
        ShipDestination.Filter.Profit -= 100
        If ShipDestination.Filter.Profit < 0 Then ShipDestination.Filter.Profit = 0
        If StationProfitsReady = False Then
            Value_ADProfit.Text = CL_PleaseWait
            Do Until StationProfitsReady
                Application.DoEvents()
            Loop
        End If
        Ar_MarketProfits = Nothing
        Check_AD()
    End Sub
    Private Sub BTN_ProfitPlus_Click(sender As Object, e As EventArgs) Handles BTN_ProfitPlus.Click
        Play_Click()
        ' The threshold has no upper cap. It uses the same wait and cache drop as the minus
        ' button.
        ShipDestination.Filter.Profit += 100
        If StationProfitsReady = False Then
            Value_ADProfit.Text = CL_PleaseWait
            Do Until StationProfitsReady
                Application.DoEvents()
            Loop
        End If
        Ar_MarketProfits = Nothing
        Check_AD()
    End Sub
    Private Sub Value_ADProfit_Click(sender As Object, e As EventArgs) Handles Value_ADProfit.Click
        Play_Click()
        TB_positioning(sender)
    End Sub
    Private Sub OPT_ADDiscount_Click(sender As Object, e As EventArgs) Handles OPT_ADDiscount.Click
        ' A discount change waits for both readiness flags, profits first, then discounts. It
        ' clears both caches, Ar_MarketDiscount and Ar_MarketProfits.
        If ShipDestination.Filter.Discount <> 0 Then
            Play_Click()
            ShipDestination.Filter.Discount = 0
            If StationProfitsReady = False Then
                Value_ADDiscount.Text = CL_PleaseWait
                Do Until StationProfitsReady
                    Application.DoEvents()
                Loop
            End If
            If StationDiscountsReady = False Then
                Value_ADDiscount.Text = CL_PleaseWait
                Do Until StationDiscountsReady
                    Application.DoEvents()
                Loop
            End If
            Ar_MarketDiscount = Nothing
            Ar_MarketProfits = Nothing
            Check_AD()
        End If
    End Sub
    Private Sub BTN_DiscountMinus_Click(sender As Object, e As EventArgs) Handles BTN_DiscountMinus.Click
        Play_Click()
        ' Discount is kept at zero or below: this button adds 100 and caps at 0, while the plus
        ' button subtracts 100 with no floor. For example, -300 becomes -200, and -50 becomes 50
        ' and is set to 0.
        ShipDestination.Filter.Discount += 100
        If ShipDestination.Filter.Discount > 0 Then ShipDestination.Filter.Discount = 0
        If StationProfitsReady = False Then
            Value_ADDiscount.Text = CL_PleaseWait
            Do Until StationProfitsReady
                Application.DoEvents()
            Loop
        End If
        If StationDiscountsReady = False Then
            Value_ADDiscount.Text = CL_PleaseWait
            Do Until StationDiscountsReady
                Application.DoEvents()
            Loop
        End If
        Ar_MarketDiscount = Nothing
        Ar_MarketProfits = Nothing
        Check_AD()
    End Sub
    Private Sub BTN_DiscountPlus_Click(sender As Object, e As EventArgs) Handles BTN_DiscountPlus.Click
        Play_Click()
        ' Each press deepens the negative discount by 100, with no limit.
        ShipDestination.Filter.Discount -= 100
        If StationProfitsReady = False Then
            Value_ADDiscount.Text = CL_PleaseWait
            Do Until StationProfitsReady
                Application.DoEvents()
            Loop
        End If
        If StationDiscountsReady = False Then
            Value_ADDiscount.Text = CL_PleaseWait
            Do Until StationDiscountsReady
                Application.DoEvents()
            Loop
        End If
        Ar_MarketDiscount = Nothing
        Ar_MarketProfits = Nothing
        Check_AD()
    End Sub
    Private Sub Value_ADDiscount_Click(sender As Object, e As EventArgs) Handles Value_ADDiscount.Click
        Play_Click()
        TB_positioning(sender)
    End Sub
    ''' <summary>
    ''' Also bound to the label. When turned on, Ar_Exclude is allocated if missing, entries 1 to
    ''' AzGoods are zeroed, and every goods id from column 1 of Ar_DBGoods goes into
    ''' Manual_Commodities. When turned off, Manual_Commodities stays empty and the filter gets a
    ''' new empty list. AutoSelect_Commodities always holds the opposite of the filter state.
    ''' </summary>
    Private Sub OPT_ADCommodities_Click(sender As Object, e As EventArgs) Handles OPT_ADCommodities.Click, Label_ADCommodities.Click
        Play_Click()
        ShipDestination.Filter.Commodities = Not ShipDestination.Filter.Commodities
        OPT_ADCommodities.BackColor = SetOption(ShipDestination.Filter.Commodities)
        Ar_MarketProfits = Nothing
        Ar_MarketDiscount = Nothing
        AutoSelect_Commodities = Not ShipDestination.Filter.Commodities
        Manual_Commodities.Clear()
        If ShipDestination.Filter.Commodities Then
            If IsNothing(Ar_Exclude) Then ReDim Ar_Exclude(AzGoods)
            For co = 1 To AzGoods
                Ar_Exclude(co) = 0
                Manual_Commodities.Add(CLng(Ar_DBGoods(co, 1)))
            Next co
            ' CommodityList and Manual_Commodities now refer to the same List object, so a later
            ' change to one shows in the other.
            ShipDestination.Filter.CommodityList = Manual_Commodities
        Else
            ShipDestination.Filter.CommodityList = New List(Of Long)
        End If
        ' The caption shows the count of selected commodities, for example "0 " plus
        ' CL_Commodities when the filter is off.
        BTN_ADCommodityFilter.Text = Manual_Commodities.Count & " " & CL_Commodities
        Check_AD()
    End Sub
    ''' <summary>
    ''' Calls the finder button handler of the active UI, then the route finder's filter handler,
    ''' with Nothing for sender and args. This chain plays no click sound of its own here.
    ''' </summary>
    Private Sub BTN_ADCommodityFilter_Click(sender As Object, e As EventArgs) Handles BTN_ADCommodityFilter.Click
        If ClassicUI Then
            Panel_Classic.BTN_Finder_Click(Nothing, Nothing)
        Else
            Panel_MainUI.BTN_Finder_Click(Nothing, Nothing)
        End If
        Panel_Route_Finder.BTN_Filter_Click(Nothing, Nothing)
    End Sub
    Private Sub OPT_AD_DestinationToFile_Click(sender As Object, e As EventArgs) Handles OPT_AD_DestinationToFile.Click, Label_AD_DestinationToFile.Click
        Play_Click()
        ' The flag lives on Player rather than on ShipDestination.Filter, but it still triggers
        ' Check_AD.
        Player.DestinationToFile = Not Player.DestinationToFile
        OPT_AD_DestinationToFile.BackColor = SetOption(Player.DestinationToFile)
        Check_AD()
    End Sub
    ''' <summary>
    ''' ItemCheck fires before the new state is applied, so GetItemCheckState gives the old state: a
    ''' row that was checked is being unchecked, and its flag becomes 0. Rows are found through
    ''' SelectedIndex, so a check change with nothing selected is ignored. Each affected mask is
    ''' then rebuilt from scratch out of all the flags.
    ''' </summary>
    Private Sub LB_AD_ItemCheck(sender As Object, e As ItemCheckEventArgs) Handles LB_AD.ItemCheck
        If LB_AD.SelectedIndex = -1 Then Return
        Play_Click()
        If BTN_ADEco.Text = CL_Hide Then
            If LB_AD.GetItemCheckState(LB_AD.SelectedIndex) Then
                Auto_DES_Ecos(LB_AD.SelectedIndex + 1) = 0
            Else
                Auto_DES_Ecos(LB_AD.SelectedIndex + 1) = 1
            End If
            ShipDestination.Filter.Economy = 0
            For i = 0 To LB_AD.Items.Count - 1
                ' Row i sets bit i+1, so bit 0 is never used. With rows 0 and 2 checked the mask
                ' is 2 + 8 = 10. With all four security rows checked it is 2 + 4 + 8 + 16 = 30.
                If Auto_DES_Ecos(i + 1) = 1 Then ShipDestination.Filter.Economy += Math.Pow(2, i + 1)
            Next i
        End If
        If BTN_ADSecurity.Text = CL_Hide Then
            If LB_AD.GetItemCheckState(LB_AD.SelectedIndex) Then
                Auto_DES_Secs(LB_AD.SelectedIndex + 1) = 0
            Else
                Auto_DES_Secs(LB_AD.SelectedIndex + 1) = 1
            End If
            ShipDestination.Filter.Security = 0
            For i = 0 To LB_AD.Items.Count - 1
                If Auto_DES_Secs(i + 1) = 1 Then ShipDestination.Filter.Security += Math.Pow(2, i + 1)
            Next i
        End If
        If BTN_ADAllegiance.Text = CL_Hide Then
            If LB_AD.GetItemCheckState(LB_AD.SelectedIndex) Then
                Auto_DES_Alleg(LB_AD.SelectedIndex + 1) = 0
            Else
                Auto_DES_Alleg(LB_AD.SelectedIndex + 1) = 1
            End If
            ShipDestination.Filter.Allegiance = 0
            For i = 0 To LB_AD.Items.Count - 1
                If Auto_DES_Alleg(i + 1) = 1 Then ShipDestination.Filter.Allegiance += Math.Pow(2, i + 1)
            Next i
        End If
        If BTN_ADFaction.Text = CL_Hide Then
            If LB_AD.GetItemCheckState(LB_AD.SelectedIndex) Then
                Auto_DES_Factions(LB_AD.SelectedIndex) = 0
            Else
                Auto_DES_Factions(LB_AD.SelectedIndex) = 1
            End If
            ShipDestination.Filter.Faction = 0
            For i = 0 To LB_AD.Items.Count - 1
                ' Factions use bit i directly, so rows 0 and 2 give 1 + 4 = 5.
                If Auto_DES_Factions(i) = 1 Then ShipDestination.Filter.Faction += Math.Pow(2, i)
            Next i
        End If
        Save_VELRELIN_config()
        ' Each option button shows active whenever its mask is nonzero.
        OPT_ADSecurity.BackColor = SetOption(ShipDestination.Filter.Security <> 0)
        OPT_ADAllegiance.BackColor = SetOption(ShipDestination.Filter.Allegiance <> 0)
        OPT_ADEco.BackColor = SetOption(ShipDestination.Filter.Economy <> 0)
        OPT_ADFaction.BackColor = SetOption(ShipDestination.Filter.Faction <> 0)
        ' With the destination enabled and in trade mode, the trade destination is recomputed
        ' under the new masks. In any other state, the mode is switched to manual and the
        ' destination is cleared.
        If ShipDestination.Enabled And ShipDestination.Mode.Trade Then
            ShipDestination.Set_Destination_Trade()
        Else
            ShipDestination.Mode.Manual = True
            ShipDestination.Clear_Destination()
        End If
        DES_Data_Update()
    End Sub
#End Region
#Region "Event Report"
    ''' <summary>
    ''' Turning the reporter on posts a fixed series of bar messages: the version, whether the game
    ''' process is running, the journal feed notice when NoJournal is False, and a welcome. Turning
    ''' it off posts nothing. The configuration is saved in both cases.
    ''' </summary>
    Private Sub OPT_ERActivate_Click(sender As Object, e As EventArgs) Handles OPT_ERActivate.Click
        Play_Click()
        EventReporter = Not EventReporter
        OPT_ERActivate.BackColor = SetOption(EventReporter)
        If EventReporter Then
            Panel_EventReporter.EventBar("VELRELIN V" & VersionNr, 3, 0, 1000)
            If Not EDRun Then
                Panel_EventReporter.EventBar(CheckLang("ELITE DANGEROUS NOT RUNNING"), 1, 0, 1000)
            Else
                Panel_EventReporter.EventBar(CheckLang("ELITE DANGEROUS RUNNING"), 2, 0, 1000)
            End If
            If Not NoJournal Then Panel_EventReporter.EventBar(CheckLang("JOURNAL FEED ACTIVATED"), 2, 0, 1000)
            Panel_EventReporter.EventBar(CheckLang("WELCOME COMMANDER"), 3, 0, 1000)
        End If
        Save_VELRELIN_config()
    End Sub
    Private Sub OPT_ERDelay_Click(sender As Object, e As EventArgs) Handles OPT_ERDelay.Click
        ' A delay of 5 seconds is the reset value, and the option shows inactive at 5. The
        ' configuration is saved even when the delay was already 5.
        If ER_Delay <> 5 Then
            Play_Click()
            ER_Delay = 5
            OPT_ERDelay.BackColor = SetOption(False)
            Value_ERDelay.Text = ER_Delay & " " & CL_Seconds
        End If
        Save_VELRELIN_config()
    End Sub
    Private Sub BTN_ERDelayMinus_Click(sender As Object, e As EventArgs) Handles BTN_ERDelayMinus.Click
        Play_Click()
        ' The delay is floored at 5. For example, 5 becomes 4 and is set back to 5, and the option
        ' is then marked inactive.
        ER_Delay -= 1
        If ER_Delay < 5 Then ER_Delay = 5
        If ER_Delay = 5 Then OPT_ERDelay.BackColor = SetOption(False)
        Value_ERDelay.Text = ER_Delay & " " & CL_Seconds
        Save_VELRELIN_config()
    End Sub
    Private Sub BTN_ERDelayPlus_Click(sender As Object, e As EventArgs) Handles BTN_ERDelayPlus.Click
        Play_Click()
        ' The delay has no upper limit, and the option is marked active after every increase.
        ER_Delay += 1
        OPT_ERDelay.BackColor = SetOption(True)
        Value_ERDelay.Text = ER_Delay & " " & CheckLang("SECONDS")
        Save_VELRELIN_config()
    End Sub
#End Region
End Class
