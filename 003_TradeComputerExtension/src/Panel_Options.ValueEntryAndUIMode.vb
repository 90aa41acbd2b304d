' Handles the options panel's shared numeric entry box and its switches for interface style and
' clock display. One text box, TB_Value, edits many settings: the CTRLName field says which
' setting the current entry belongs to, and pressing Enter applies the typed number to that
' setting. Each branch clamps or signs the number, writes it to the shared setting variables,
' saves the configuration, and then refreshes whatever shows it. The interface-style handlers tear
' down one main panel and build the other, pausing the journal timer while that happens. The clock
' handler starts or stops its update timer and hides the labels on whichever panel is active.
Partial Public Class Panel_Options
    Inherits Form

#Region "Sub-Procedures"

    ''' <summary>
    ''' Runs on every keystroke but changes settings only on Enter; other keys are filtered and
    ''' produce a click sound. CTRLName must already name the target control, since it alone picks
    ''' the branch; a name that matches none still hides the box.
    ''' </summary>
    Private Sub TB_Value_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TB_Value.KeyPress
        ' Allows only digits (48 to 57), Backspace and the minus sign (45); anything else is
        ' swallowed. Enter also falls in the swallowed set, so it is never inserted as text, yet
        ' it still reaches the Enter check below.
        If (Asc(e.KeyChar) < 48 Or Asc(e.KeyChar) > 57) _
        And (Asc(e.KeyChar) <> Keys.Back) _
        And (Asc(e.KeyChar) <> 45) Then
            e.Handled = True
        End If

        ' KeyPress fires before the typed character reaches the box, so this reads the text as it
        ' stood before this key; on Enter that is the finished entry. Val stops at the first
        ' character it cannot parse, so "12-3" gives 12, and empty text or a lone "-" gives 0.
        Dim Value As Decimal = Val(TB_Value.Text)

        Play_Click()
        ' Every If below is tested separately, but CTRLName matches at most one of these names, so
        ' only one branch runs.
        If Asc(e.KeyChar) = Keys.Enter Then
            ' All nine colour-channel branches follow the same pattern: make the number positive,
            ' cap it at 255, rebuild the colour with only that channel changed, save, then rewrite
            ' the box with the stored channel.
            If CTRLName = "Value_PColor_R" Then
                ' Negative input is mirrored rather than rejected, for example -40 becomes 40.
                If Value < 0 Then
                    Value = Value * -1
                End If
                ' Caps the channel at the byte limit that Color.FromArgb accepts: typing 300, or
                ' -300 after mirroring, stores 255.
                If Value > 255 Then
                    Value = 255
                End If
                ' Both previous colours are captured before either one changes, so anything
                ' reading the _old pair sees the pair as it stood before this edit, whichever
                ' colour is edited.
                VELRELIN_Color_old = VELRELIN_Color
                VELRELIN_Color_dark_old = VELRELIN_Color_Dark

                ' The decimal value is converted to an integer channel here; the other two
                ' channels are copied from the current colour so they stay unchanged.
                VELRELIN_Color = Color.FromArgb(Value, VELRELIN_Color.G, VELRELIN_Color.B)
                Save_VELRELIN_config()
                SetColor()
                ' Writes back the stored channel rather than the typed text, so a clamped entry
                ' such as 300 is shown as 255.
                Value_PColor_R.Text = VELRELIN_Color.R
                Me.Refresh()
            End If
            If CTRLName = "Value_PColor_G" Then
                If Value < 0 Then
                    Value = Value * -1
                End If
                If Value > 255 Then
                    Value = 255
                End If
                VELRELIN_Color_old = VELRELIN_Color
                VELRELIN_Color_dark_old = VELRELIN_Color_Dark

                VELRELIN_Color = Color.FromArgb(VELRELIN_Color.R, Value, VELRELIN_Color.B)
                Save_VELRELIN_config()
                SetColor()
                Value_PColor_G.Text = VELRELIN_Color.G
                Me.Refresh()
            End If
            If CTRLName = "Value_PColor_B" Then
                If Value < 0 Then
                    Value = Value * -1
                End If
                If Value > 255 Then
                    Value = 255
                End If
                VELRELIN_Color_old = VELRELIN_Color
                VELRELIN_Color_dark_old = VELRELIN_Color_Dark

                VELRELIN_Color = Color.FromArgb(VELRELIN_Color.R, VELRELIN_Color.G, Value)
                Save_VELRELIN_config()
                SetColor()
                Value_PColor_B.Text = VELRELIN_Color.B
                Me.Refresh()
            End If

            ' The secondary-colour branches mirror the primary ones but rebuild
            ' VELRELIN_Color_Dark. They still snapshot both colours first.
            If CTRLName = "Value_SColor_R" Then
                If Value < 0 Then
                    Value = Value * -1
                End If
                If Value > 255 Then
                    Value = 255
                End If
                VELRELIN_Color_old = VELRELIN_Color
                VELRELIN_Color_dark_old = VELRELIN_Color_Dark

                VELRELIN_Color_Dark = Color.FromArgb(Value, VELRELIN_Color_Dark.G, VELRELIN_Color_Dark.B)
                Save_VELRELIN_config()
                SetColor()
                Value_SColor_R.Text = VELRELIN_Color_Dark.R
                Me.Refresh()
            End If
            If CTRLName = "Value_SColor_G" Then
                If Value < 0 Then
                    Value = Value * -1
                End If
                If Value > 255 Then
                    Value = 255
                End If
                VELRELIN_Color_old = VELRELIN_Color
                VELRELIN_Color_dark_old = VELRELIN_Color_Dark

                VELRELIN_Color_Dark = Color.FromArgb(VELRELIN_Color_Dark.R, Value, VELRELIN_Color_Dark.B)
                Save_VELRELIN_config()
                SetColor()
                Value_SColor_G.Text = VELRELIN_Color_Dark.G
                Me.Refresh()
            End If
            If CTRLName = "Value_SColor_B" Then
                If Value < 0 Then
                    Value = Value * -1
                End If
                If Value > 255 Then
                    Value = 255
                End If
                VELRELIN_Color_old = VELRELIN_Color
                VELRELIN_Color_dark_old = VELRELIN_Color_Dark

                VELRELIN_Color_Dark = Color.FromArgb(VELRELIN_Color_Dark.R, VELRELIN_Color_Dark.G, Value)
                Save_VELRELIN_config()
                SetColor()
                Value_SColor_B.Text = VELRELIN_Color_Dark.B
                Me.Refresh()
            End If

            ' The three navigation colours (visited, scanned, explored) skip the _old snapshot and
            ' SetColor. Instead they redraw the navigation panel when it is visible, so the new
            ' colour appears at once.
            If CTRLName = "Value_ColorVisited_R" Then
                If Value < 0 Then
                    Value = Value * -1
                End If
                If Value > 255 Then
                    Value = 255
                End If
                NavColorVisited = Color.FromArgb(Value, NavColorVisited.G, NavColorVisited.B)
                Save_VELRELIN_config()

                ' Redraws only the views that are active. Nav_StarSystems rebuilds the star-system
                ' list, and Nav_Region reselects the current row RG_RowID so it is repainted with
                ' the new colours.
                If Panel_Navigation.Visible Then
                    If Nav_StarSystems Then
                        Panel_Navigation.Show_StarSystems()
                    End If
                    If Nav_Region Then
                        Panel_Navigation.RG_Select_Row(RG_RowID)
                    End If
                End If

                Value_ColorVisited_R.Text = NavColorVisited.R
                Me.Refresh()
            End If
            If CTRLName = "Value_ColorVisited_G" Then
                If Value < 0 Then
                    Value = Value * -1
                End If
                If Value > 255 Then
                    Value = 255
                End If
                NavColorVisited = Color.FromArgb(NavColorVisited.R, Value, NavColorVisited.B)
                Save_VELRELIN_config()

                If Panel_Navigation.Visible Then
                    If Nav_StarSystems Then
                        Panel_Navigation.Show_StarSystems()
                    End If
                    If Nav_Region Then
                        Panel_Navigation.RG_Select_Row(RG_RowID)
                    End If
                End If

                Value_ColorVisited_G.Text = NavColorVisited.G
                Me.Refresh()
            End If
            If CTRLName = "Value_ColorVisited_B" Then
                If Value < 0 Then
                    Value = Value * -1
                End If
                If Value > 255 Then
                    Value = 255
                End If
                NavColorVisited = Color.FromArgb(NavColorVisited.R, NavColorVisited.G, Value)
                Save_VELRELIN_config()

                If Panel_Navigation.Visible Then
                    If Nav_StarSystems Then
                        Panel_Navigation.Show_StarSystems()
                    End If
                    If Nav_Region Then
                        Panel_Navigation.RG_Select_Row(RG_RowID)
                    End If
                End If

                Value_ColorVisited_B.Text = NavColorVisited.B
                Me.Refresh()
            End If

            If CTRLName = "Value_ColorScanned_R" Then
                If Value < 0 Then
                    Value = Value * -1
                End If
                If Value > 255 Then
                    Value = 255
                End If
                NavColorScanned = Color.FromArgb(Value, NavColorScanned.G, NavColorScanned.B)
                Save_VELRELIN_config()

                If Panel_Navigation.Visible Then
                    If Nav_StarSystems Then
                        Panel_Navigation.Show_StarSystems()
                    End If
                    If Nav_Region Then
                        Panel_Navigation.RG_Select_Row(RG_RowID)
                    End If
                End If

                Value_ColorScanned_R.Text = NavColorScanned.R
                Me.Refresh()
            End If
            If CTRLName = "Value_ColorScanned_G" Then
                If Value < 0 Then
                    Value = Value * -1
                End If
                If Value > 255 Then
                    Value = 255
                End If
                NavColorScanned = Color.FromArgb(NavColorScanned.R, Value, NavColorScanned.B)
                Save_VELRELIN_config()


                If Panel_Navigation.Visible Then
                    If Nav_StarSystems Then
                        Panel_Navigation.Show_StarSystems()
                    End If
                    If Nav_Region Then
                        Panel_Navigation.RG_Select_Row(RG_RowID)
                    End If
                End If

                Value_ColorScanned_G.Text = NavColorScanned.G
                Me.Refresh()
            End If
            If CTRLName = "Value_ColorScanned_B" Then
                If Value < 0 Then
                    Value = Value * -1
                End If
                If Value > 255 Then
                    Value = 255
                End If
                NavColorScanned = Color.FromArgb(NavColorScanned.R, NavColorScanned.G, Value)
                Save_VELRELIN_config()

                If Panel_Navigation.Visible Then
                    If Nav_StarSystems Then
                        Panel_Navigation.Show_StarSystems()
                    End If
                    If Nav_Region Then
                        Panel_Navigation.RG_Select_Row(RG_RowID)
                    End If
                End If

                Value_ColorScanned_B.Text = NavColorScanned.B
                Me.Refresh()
            End If

            If CTRLName = "Value_ColorExplored_R" Then
                If Value < 0 Then
                    Value = Value * -1
                End If
                If Value > 255 Then
                    Value = 255
                End If
                NavColorExplored = Color.FromArgb(Value, NavColorExplored.G, NavColorExplored.B)
                Save_VELRELIN_config()


                If Panel_Navigation.Visible Then
                    If Nav_StarSystems Then
                        Panel_Navigation.Show_StarSystems()
                    End If
                    If Nav_Region Then
                        Panel_Navigation.RG_Select_Row(RG_RowID)
                    End If
                End If

                Value_ColorExplored_R.Text = NavColorExplored.R
                Me.Refresh()
            End If
            If CTRLName = "Value_ColorExplored_G" Then
                If Value < 0 Then
                    Value = Value * -1
                End If
                If Value > 255 Then
                    Value = 255
                End If
                NavColorExplored = Color.FromArgb(NavColorExplored.R, Value, NavColorExplored.B)
                Save_VELRELIN_config()

                If Panel_Navigation.Visible Then
                    If Nav_StarSystems Then
                        Panel_Navigation.Show_StarSystems()
                    End If
                    If Nav_Region Then
                        Panel_Navigation.RG_Select_Row(RG_RowID)
                    End If
                End If

                Value_ColorExplored_G.Text = NavColorExplored.G
                Me.Refresh()
            End If
            If CTRLName = "Value_ColorExplored_B" Then
                If Value < 0 Then
                    Value = Value * -1
                End If
                If Value > 255 Then
                    Value = 255
                End If
                NavColorExplored = Color.FromArgb(NavColorExplored.R, NavColorExplored.G, Value)
                Save_VELRELIN_config()

                If Panel_Navigation.Visible Then
                    If Nav_StarSystems Then
                        Panel_Navigation.Show_StarSystems()
                    End If
                    If Nav_Region Then
                        Panel_Navigation.RG_Select_Row(RG_RowID)
                    End If
                End If

                Value_ColorExplored_B.Text = NavColorExplored.B
                Me.Refresh()
            End If

            ' Position entries are neither mirrored nor clamped, so negative or off-screen
            ' coordinates are stored as typed.
            If CTRLName = "Value_X" Then
                ' PID 99 is stored in the application settings as CamLeft or CamTop. Any other PID
                ' is stored in its row of Ar_DBPanel, column 3 for X and column 4 for Y.
                If PID <> 99 Then
                    Ar_DBPanel(PID, 3) = Value
                Else
                    My.Settings.CamLeft = Value
                End If

                ' The X and Y branches both pass the typed value and PID to Panel_SetPosition
                ' after storing it.
                Panel_SetPosition(Value, PID)

                Value_X.Text = Value
                Me.Refresh()
            End If
            If CTRLName = "Value_Y" Then
                If PID <> 99 Then
                    Ar_DBPanel(PID, 4) = Value
                Else
                    My.Settings.CamTop = Value
                End If

                Panel_SetPosition(Value, PID)

                Value_Y.Text = Value
                Me.Refresh()
            End If

            ' The star distance filter takes the number's absolute value and re-runs Check_AD
            ' immediately; it does not wait for any readiness flag.
            If CTRLName = "Value_ADStar" Then
                If Value < 0 Then
                    Value = Value * -1
                End If
                ShipDestination.Filter.DistanceLS = Value
                Check_AD()

                Me.Refresh()
            End If
            ' The stock and profit filters must wait for StationProfitsReady before clearing
            ' Ar_MarketProfits. The box shows CL_PleaseWait meanwhile.
            If CTRLName = "Value_ADStock" Then
                If Value < 0 Then
                    Value = Value * -1
                End If
                ShipDestination.Filter.Stock = Value
                If StationProfitsReady = False Then
                    Value_ADStock.Text = CL_PleaseWait
                    ' Busy-waits while pumping the message loop, so the form keeps repainting and
                    ' handling events until something else sets the flag; if it never becomes
                    ' True, this loop never ends.
                    While StationProfitsReady = False
                        Application.DoEvents()
                    End While
                End If
                ' The profits array is cleared after the wait and before Check_AD, so Check_AD no
                ' longer has results computed under the old filter.
                Ar_MarketProfits = Nothing
                Check_AD()

                Me.Refresh()
            End If
            If CTRLName = "Value_ADProfit" Then
                If Value < 0 Then
                    Value = Value * -1
                End If
                ShipDestination.Filter.Profit = Value
                If StationProfitsReady = False Then
                    Value_ADProfit.Text = CL_PleaseWait
                    While StationProfitsReady = False
                        Application.DoEvents()
                    End While
                End If
                Ar_MarketProfits = Nothing
                Check_AD()

                Me.Refresh()
            End If
            ' The discount filter is kept at zero or below, the reverse of the other filters: 15
            ' becomes -15, and -15 stays -15.
            If CTRLName = "Value_ADDiscount" Then
                If Value > 0 Then
                    Value = Value * -1
                End If
                ShipDestination.Filter.Discount = Value
                ' Waits for both the profit data and the discount data, in that order, before
                ' clearing both cached arrays.
                If StationProfitsReady = False Then
                    Value_ADDiscount.Text = CL_PleaseWait
                    While StationProfitsReady = False
                        Application.DoEvents()
                    End While
                End If
                If StationDiscountsReady = False Then
                    Value_ADDiscount.Text = CL_PleaseWait
                    While StationDiscountsReady = False
                        Application.DoEvents()
                    End While
                End If
                Ar_MarketDiscount = Nothing
                Ar_MarketProfits = Nothing
                Check_AD()

                Me.Refresh()
            End If

            ' Keeps the colour picker's swatch buttons in step with all five colours whenever the
            ' picker is open, whichever colour changed.
            If FRM_Color.Visible Then
                BTN_PColor.BackColor = VELRELIN_Color
                BTN_SColor.BackColor = VELRELIN_Color_Dark
                BTN_ColorVisited.BackColor = NavColorVisited
                BTN_ColorScanned.BackColor = NavColorScanned
                BTN_ColorExplored.BackColor = NavColorExplored
            End If

            ' Hides the entry box after any Enter, including when CTRLName matched no branch.
            TB_Value.Visible = False
            Me.Refresh()
        End If
    End Sub

    ''' <summary>
    ''' Switches to the classic panel; does nothing if it is already active.
    ''' </summary>
    Private Sub OPT_ClassicUI_Click(sender As Object, e As EventArgs) Handles OPT_ClassicUI.Click

        If Not ClassicUI Then

            Dim JournalMonitoringSuspended As Boolean = False

            ' Pauses the journal timer only if it was running, and records that, so it is
            ' restarted at the end only if it was running before.
            If JournalCheckDelay.Enabled Then
                JournalCheckDelay.Stop()
                JournalMonitoringSuspended = True
            End If

            ' Hotkeys are released before the main panel is disposed, so they are free when the
            ' classic panel registers its own further down.
            Panel_MainUI.Unregister_HotKeys()

            If Panel_MainUI.Blinking.Enabled Then
                Panel_MainUI.Blinking.Stop()
            End If

            Hide_MainUI()

            ' Once disposed, Panel_MainUI must not be used until it is shown again by the reverse
            ' switch.
            Panel_MainUI.Dispose()
            ClassicUI = Not ClassicUI
            OPT_ClassicUI.BackColor = SetOption(ClassicUI)
            OPT_MainUI.BackColor = SetOption(Not ClassicUI)
            Save_VELRELIN_config()

            ' Chooses the top or bottom layout from the stored Y of panel 1 against the screen's
            ' vertical midpoint. With ScreenSize.Y = 0 and Height = 1080 the midpoint is 540, so a
            ' stored Y of 300 picks the top layout and 800 picks the bottom.
            If Ar_DBPanel(1, 4) < ScreenSize.Y + ScreenSize.Height / 2 Then
                Store_PanelData(Panel_Classic_top, 1)
            Else
                Store_PanelData(Panel_Classic_bottom, 1)
            End If

            ChangeColor(Panel_Classic)

            Show_MainUI()

            ' Hotkeys are registered only after Show_MainUI has run.
            Panel_Classic.Register_Hotkeys()

            ' The three EDMC buttons and their border lines are shown only when Current.Registered
            ' is set, and are hidden otherwise.
            If Current.Registered Then
                Panel_Classic.BTN_EDMC.Visible = True
                Panel_Classic.BTN_EDMC_TopLine.Visible = True
                Panel_Classic.BTN_EDMC_BotLine.Visible = True
            Else
                Panel_Classic.BTN_EDMC.Visible = False
                Panel_Classic.BTN_EDMC_TopLine.Visible = False
                Panel_Classic.BTN_EDMC_BotLine.Visible = False
            End If

            ' Restarts journal checks only after the new panel is fully set up.
            If JournalMonitoringSuspended Then
                JournalCheckDelay.Start()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Mirror of the classic switch: it pauses the journal timer, stops the classic panel's
    ''' blinking and disposes that panel. Then it saves the setting, picks a main-panel layout by
    ''' the same midpoint test, and registers the main panel's hotkeys.
    ''' </summary>
    Private Sub OPT_MainUI_Click(sender As Object, e As EventArgs) Handles OPT_MainUI.Click
        If ClassicUI Then

            Dim JournalMonitoringSuspended As Boolean = False

            If JournalCheckDelay.Enabled Then
                JournalCheckDelay.Stop()
                JournalMonitoringSuspended = True
            End If

            If Panel_Classic.Blinking.Enabled Then
                Panel_Classic.Blinking.Stop()
            End If

            Hide_MainUI()
            Panel_Classic.Dispose()
            ClassicUI = Not ClassicUI
            OPT_ClassicUI.BackColor = SetOption(ClassicUI)
            OPT_MainUI.BackColor = SetOption(Not ClassicUI)
            Save_VELRELIN_config()

            If Ar_DBPanel(1, 4) < ScreenSize.Y + ScreenSize.Height / 2 Then
                Store_PanelData(Panel_MainUI_top, 1)
            Else
                Store_PanelData(Panel_MainUI_Bottom, 1)
            End If

            ChangeColor(Panel_MainUI)

            Show_MainUI()

            ' Registration follows Show_MainUI, the same order the classic switch uses.
            Panel_MainUI.Register_Hotkeys()

            If JournalMonitoringSuspended Then
                JournalCheckDelay.Start()
            End If

        End If
    End Sub

    ''' <summary>
    ''' Toggles the clock, updates the option button's colour and saves the setting in either case.
    ''' </summary>
    Private Sub OPT_ClockDisplay_Click(sender As Object, e As EventArgs) Handles OPT_ClockDisplay.Click

        Play_Click()
        Show_Clock = Not Show_Clock
        OPT_ClockDisplay.BackColor = SetOption(Show_Clock)

        ' Draws the clock once right away, so it does not stay blank until the first timer tick.
        If Show_Clock Then
            ClockUpdateDelay.Start()
            Display_Clock()
        Else
            ' Stopping the timer alone would leave the last time shown, so the time and date
            ' labels are hidden on whichever panel ClassicUI says is active.
            ClockUpdateDelay.Stop()
            If ClassicUI Then
                Panel_Classic.TXT_Time.Visible = False
                Panel_Classic.TXT_Date.Visible = False
            Else
                Panel_MainUI.TXT_Time.Visible = False
                Panel_MainUI.TXT_Date.Visible = False
            End If
        End If

        Save_VELRELIN_config()

    End Sub

#End Region

End Class
