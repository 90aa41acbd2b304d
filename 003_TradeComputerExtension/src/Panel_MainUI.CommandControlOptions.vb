' Runs the row of twelve command buttons, BTN_Command1 to BTN_Command12, on the main form. The
' feature each button stands for is read from LANG_CommandButtons at the button's number minus
' one, so the shared click, mouse-move and mouse-leave handlers look up that slot and forward to
' the matching feature handler. Icon_Update repaints every button's image and back colour from the
' visibility of the panel it opens. The Control slot also opens a three-button menu (Options,
' Panel, Quit), which BTN_Control_Animation places and reveals on the UI thread. While Panel_Cont
' is visible, the command handlers ignore input.
Option Explicit On

Partial Public Class Panel_MainUI
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Repaints all twelve slots: a slot whose panel is visible gets the "_on" image on
    ''' VELRELIN_Color, and any other slot gets the "_off" image on black. Each slot is tested
    ''' against every CL_ value, and only the matching branch paints it.
    ''' </summary>
    Public Sub Icon_Update()

        Dim pic As PictureBox
        For i = 0 To 11
            ' In VB, + binds tighter than &, so i + 1 is added before joining: i = 0 finds
            ' "BTN_Command1". Find searches nested controls too, and (0) takes the first match,
            ' throwing if no control has that name.
            pic = DirectCast(Me.Controls.Find("BTN_Command" & i + 1, True)(0), PictureBox)
            If LANG_CommandButtons(i) = CL_Control Then
                If Panel_Options.Visible Then
                    pic.Image = My.Resources.Settings_on
                    pic.BackColor = VELRELIN_Color
                Else
                    pic.Image = My.Resources.Settings_off
                    pic.BackColor = Color.Black
                End If
            End If
            If LANG_CommandButtons(i) = CL_Database Then
                If Panel_Database.Visible Then
                    pic.Image = My.Resources.Database_on
                    pic.BackColor = VELRELIN_Color
                Else
                    pic.Image = My.Resources.Database_off
                    pic.BackColor = Color.Black
                End If
            End If
            If LANG_CommandButtons(i) = CL_Cartography Then
                If Panel_Cartography.Visible Then
                    pic.Image = My.Resources.Cartography_on
                    pic.BackColor = VELRELIN_Color
                Else
                    pic.Image = My.Resources.Cartography_off
                    pic.BackColor = Color.Black
                End If
            End If
            If LANG_CommandButtons(i) = CL_Navigation Then
                If Panel_Navigation.Visible Then
                    pic.Image = My.Resources.Navigation_on
                    pic.BackColor = VELRELIN_Color
                Else
                    pic.Image = My.Resources.Navigation_off
                    pic.BackColor = Color.Black
                End If
            End If
            If LANG_CommandButtons(i) = CL_Factions Then
                If Panel_Factions.Visible Then
                    pic.Image = My.Resources.Factions_on
                    pic.BackColor = VELRELIN_Color
                Else
                    pic.Image = My.Resources.Factions_off
                    pic.BackColor = Color.Black
                End If
            End If
            If LANG_CommandButtons(i) = CL_Personal Then
                If Panel_Personal.Visible Then
                    pic.Image = My.Resources.Personal_on
                    pic.BackColor = VELRELIN_Color
                Else
                    pic.Image = My.Resources.Personal_off
                    pic.BackColor = Color.Black
                End If
            End If
            If LANG_CommandButtons(i) = CL_Notes Then
                If Panel_Notes.Visible Then
                    pic.Image = My.Resources.Notes_on
                    pic.BackColor = VELRELIN_Color
                Else
                    pic.Image = My.Resources.Notes_off
                    pic.BackColor = Color.Black
                End If
            End If
            If LANG_CommandButtons(i) = CL_Commodities Then
                If Panel_Commodities.Visible Then
                    pic.Image = My.Resources.Commodity_on
                    pic.BackColor = VELRELIN_Color
                Else
                    pic.Image = My.Resources.Commodity_off
                    pic.BackColor = Color.Black
                End If
            End If
            ' The minimap has three looks: visible with non-zero opacity is "on", visible but
            ' fully transparent is "off", and hidden uses the separate "out" image.
            If LANG_CommandButtons(i) = CL_Minimap Then
                If Panel_Minimap.Visible Then
                    If Panel_Minimap.Opacity <> 0 Then
                        pic.Image = My.Resources.Minimap_on
                        pic.BackColor = VELRELIN_Color
                    Else
                        pic.Image = My.Resources.Minimap_off
                        pic.BackColor = Color.Black
                    End If

                Else
                    pic.Image = My.Resources.Minimap_out
                    pic.BackColor = Color.Black
                End If
            End If
            If LANG_CommandButtons(i) = CL_Routes Then
                ' Routes covers two panels and lights up when either the finder or the planner is
                ' shown.
                If Panel_Route_Finder.Visible Or Panel_Route_Planner.Visible Then
                    pic.Image = My.Resources.Routes_on
                    pic.BackColor = VELRELIN_Color
                Else
                    pic.Image = My.Resources.Routes_off
                    pic.BackColor = Color.Black
                End If
            End If
            If LANG_CommandButtons(i) = CL_Missions Then
                If Panel_Missions.Visible Then
                    pic.Image = My.Resources.Mission_on
                    pic.BackColor = VELRELIN_Color
                Else
                    pic.Image = My.Resources.Mission_off
                    pic.BackColor = Color.Black
                End If
            End If
            If LANG_CommandButtons(i) = CL_Shopping Then
                If Panel_Shopping.Visible Then
                    pic.Image = My.Resources.shopping_on
                    pic.BackColor = VELRELIN_Color
                Else
                    pic.Image = My.Resources.shopping_off
                    pic.BackColor = Color.Black
                End If
            End If
        Next

    End Sub
    ''' <summary>
    ''' Most features play the click sound and then run their handler. Commodities, Minimap, Routes
    ''' and Shopping sound only under a condition, but their handler runs every time.
    ''' </summary>
    Private Sub BTN_Command_Click(sender As Object, e As EventArgs) Handles BTN_Command1.Click, BTN_Command2.Click, BTN_Command4.Click, BTN_Command3.Click, BTN_Command5.Click, BTN_Command7.Click, BTN_Command6.Click, BTN_Command10.Click, BTN_Command8.Click, BTN_Command9.Click, BTN_Command11.Click, BTN_Command12.Click

        If Panel_Cont.Visible Then Exit Sub
        Dim ctrl As Control = DirectCast(sender, Control)
        ' Reads the button number from the name's tail. For "BTN_Command12" the last two
        ' characters are "12", giving 12. For "BTN_Command7" they are "d7", and Val stops at the
        ' non-digit and gives 0, so the next line reads just "7".
        Dim s As Long = CLng(Val(Strings.Right(ctrl.Name, 2)))
        If s = 0 Then s = CLng(Val(Strings.Right(ctrl.Name, 1)))

        ' The checks are separate Ifs rather than ElseIf, so each CL_ value equal to the slot's
        ' entry triggers its handler. Slot 7 reads LANG_CommandButtons(6).
        If LANG_CommandButtons(CInt(s) - 1) = CL_Control Then Play_Click() : BTN_Control_click(ctrl)
        If LANG_CommandButtons(CInt(s) - 1) = CL_Database Then Play_Click() : BTN_Database_Click()
        If LANG_CommandButtons(CInt(s) - 1) = CL_Cartography Then Play_Click() : BTN_Cartography_Click()
        If LANG_CommandButtons(CInt(s) - 1) = CL_Factions Then Play_Click() : BTN_Factions_Click()
        If LANG_CommandButtons(CInt(s) - 1) = CL_Navigation Then Play_Click() : BTN_Nav_Click()
        If LANG_CommandButtons(CInt(s) - 1) = CL_Personal Then Play_Click() : BTN_Personal_Click()
        If LANG_CommandButtons(CInt(s) - 1) = CL_Notes Then Play_Click() : BTN_Notes_Click()
        If LANG_CommandButtons(CInt(s) - 1) = CL_Commodities Then
            ' A click sound plays only when a market is known (MarketID not 0).
            If Current.MarketID <> 0 Then Play_Click()
            BTN_Commodities_Click()
        End If
        If LANG_CommandButtons(CInt(s) - 1) = CL_Minimap Then
            If Panel_Minimap.Visible Then Play_Click()
            BTN_Minimap_Click()
        End If
        If LANG_CommandButtons(CInt(s) - 1) = CL_Routes Then
            ' The sound needs the list to exist and hold more than one entry. The Routes handler
            ' still runs when the list is Nothing or short.
            If Not IsNothing(Ar_StationBubble) Then
                If Ar_StationBubble.Count > 1 Then
                    Play_Click()
                End If
            End If
            BTN_Routes_Click(ctrl)
        End If
        If LANG_CommandButtons(CInt(s) - 1) = CL_Missions Then Play_Click() : BTN_Missions_Click()
        If LANG_CommandButtons(CInt(s) - 1) = CL_Shopping Then
            If Not IsNothing(Ar_StationBubble) Then
                If Ar_StationBubble.Count > 1 Then
                    Play_Click()
                End If
            End If
            BTN_Shopping_Click()
        End If
    End Sub
    ''' <summary>
    ''' Uses the same name-to-slot lookup as the click handler and passes the hovered control on for
    ''' tooltip placement and highlighting.
    ''' </summary>
    Private Sub BTN_Command_MouseMove(sender As Object, e As MouseEventArgs) Handles BTN_Command1.MouseMove, BTN_Command2.MouseMove, BTN_Command4.MouseMove, BTN_Command3.MouseMove, BTN_Command5.MouseMove, BTN_Command7.MouseMove, BTN_Command6.MouseMove, BTN_Command10.MouseMove, BTN_Command8.MouseMove, BTN_Command9.MouseMove, BTN_Command11.MouseMove, BTN_Command12.MouseMove
        If Panel_Cont.Visible Then Exit Sub
        Dim ctrl As Control = DirectCast(sender, Control)
        Dim s As Long = CLng(Val(Strings.Right(ctrl.Name, 2)))
        If s = 0 Then s = CLng(Val(Strings.Right(ctrl.Name, 1)))
        If LANG_CommandButtons(CInt(s) - 1) = CL_Control Then BTN_Control_MouseMove(ctrl)
        If LANG_CommandButtons(CInt(s) - 1) = CL_Database Then BTN_Database_MouseMove(ctrl)
        If LANG_CommandButtons(CInt(s) - 1) = CL_Cartography Then BTN_Cartography_MouseMove(ctrl)
        If LANG_CommandButtons(CInt(s) - 1) = CL_Factions Then BTN_Factions_MouseMove(ctrl)
        If LANG_CommandButtons(CInt(s) - 1) = CL_Navigation Then BTN_Nav_MouseMove(ctrl)
        If LANG_CommandButtons(CInt(s) - 1) = CL_Personal Then BTN_Personal_MouseMove(ctrl)
        If LANG_CommandButtons(CInt(s) - 1) = CL_Notes Then BTN_Notes_MouseMove(ctrl)
        If LANG_CommandButtons(CInt(s) - 1) = CL_Commodities Then BTN_Commodities_MouseMove(ctrl)
        If LANG_CommandButtons(CInt(s) - 1) = CL_Minimap Then BTN_Minimap_MouseMove(ctrl)
        If LANG_CommandButtons(CInt(s) - 1) = CL_Routes Then BTN_Routes_MouseMove(ctrl)
        If LANG_CommandButtons(CInt(s) - 1) = CL_Missions Then BTN_Missions_MouseMove(ctrl)
        If LANG_CommandButtons(CInt(s) - 1) = CL_Shopping Then BTN_Shopping_MouseMove(ctrl)
    End Sub
    ''' <summary>
    ''' Uses the same slot lookup. The per-feature leave handlers take no control and act on their
    ''' own buttons.
    ''' </summary>
    Private Sub BTN_Command_MouseLeave(sender As Object, e As EventArgs) Handles BTN_Command1.MouseLeave, BTN_Command2.MouseLeave, BTN_Command4.MouseLeave, BTN_Command3.MouseLeave, BTN_Command5.MouseLeave, BTN_Command7.MouseLeave, BTN_Command6.MouseLeave, BTN_Command10.MouseLeave, BTN_Command8.MouseLeave, BTN_Command9.MouseLeave, BTN_Command11.MouseLeave, BTN_Command12.MouseLeave
        If Panel_Cont.Visible Then Exit Sub
        Dim ctrl As Control = DirectCast(sender, Control)
        Dim s As Long = CLng(Val(Strings.Right(ctrl.Name, 2)))
        If s = 0 Then s = CLng(Val(Strings.Right(ctrl.Name, 1)))
        If LANG_CommandButtons(CInt(s) - 1) = CL_Control Then BTN_Control_MouseLeave()
        If LANG_CommandButtons(CInt(s) - 1) = CL_Database Then BTN_Database_MouseLeave()
        If LANG_CommandButtons(CInt(s) - 1) = CL_Cartography Then BTN_Cartography_MouseLeave()
        If LANG_CommandButtons(CInt(s) - 1) = CL_Factions Then BTN_Factions_MouseLeave()
        If LANG_CommandButtons(CInt(s) - 1) = CL_Navigation Then BTN_Nav_MouseLeave()
        If LANG_CommandButtons(CInt(s) - 1) = CL_Personal Then BTN_Personal_MouseLeave()
        If LANG_CommandButtons(CInt(s) - 1) = CL_Notes Then BTN_Notes_MouseLeave()
        If LANG_CommandButtons(CInt(s) - 1) = CL_Commodities Then BTN_Commodities_MouseLeave()
        If LANG_CommandButtons(CInt(s) - 1) = CL_Minimap Then BTN_Minimap_MouseLeave()
        If LANG_CommandButtons(CInt(s) - 1) = CL_Routes Then BTN_Routes_MouseLeave()
        If LANG_CommandButtons(CInt(s) - 1) = CL_Missions Then BTN_Missions_MouseLeave()
        If LANG_CommandButtons(CInt(s) - 1) = CL_Shopping Then BTN_Shopping_MouseLeave()
    End Sub
    ''' <summary>
    ''' This acts as a toggle. If BTN_Quit is showing, the menu is already open, so a second click
    ''' closes it through Reset_Main_Buttons and calls ChkEliteProcess and ED_Activate. Otherwise it
    ''' opens the menu.
    ''' </summary>
    Private Sub BTN_Control_click(ctrl As Control)

        If Panel_Cont.Visible Then Exit Sub

        If BTN_Quit.Visible = True Then
            Reset_Main_Buttons()
            ChkEliteProcess()
            ED_Activate()
            Exit Sub
        End If

        Reset_Main_Buttons()
        TXT_MenuInfo.Visible = False

        Dim t As New System.Action(AddressOf BTN_Control_Animation)
        ' BTN_Ctrl must be set before the delegate starts, because the animation reads it for both
        ' placement and Invoke. BeginInvoke returns at once, so this click handler does not wait
        ' for the menu to appear.
        BTN_Ctrl = ctrl
        t.BeginInvoke(Nothing, Nothing)


    End Sub
    Private Sub BTN_Control_MouseMove(ctrl As Control)

        ' A button already in VELRELIN_Color is left as it is on hover.
        If ctrl.BackColor = VELRELIN_Color Then Exit Sub
        ' Tooltip text is shown only while tooltips are enabled and the control menu is closed.
        If Show_ToolTips And Not BTN_Quit.Visible Then
            Display_MenuInfo(ctrl)
        Else
            TXT_MenuInfo.Visible = False
        End If

        Icon_Highlight(CL_Control)
        Me.Refresh()

    End Sub
    ''' <summary>
    ''' The Control icon stays highlighted while its menu buttons, Panel_Cont or Panel_Options are
    ''' showing. Only when none are visible does leaving restore the icon, the clock (if enabled)
    ''' and the ChkEliteProcess and ED_Activate calls.
    ''' </summary>
    Private Sub BTN_Control_MouseLeave()

        If BTN_Options.Visible = True Then Exit Sub
        If Panel_Cont.Visible = True Then Exit Sub
        If Panel_Options.Visible = True Then Exit Sub

        Icon_DeHighlight(CL_Control)
        TXT_MenuInfo.Visible = False
        Me.Refresh()
        If Show_Clock Then
            TXT_Time.Visible = True
            Display_Clock()
        End If
        ChkEliteProcess()
        ED_Activate()

    End Sub
    ''' <summary>
    ''' Started on a worker through BeginInvoke, but all control access sits inside the lambda,
    ''' which Invoke runs on the thread that owns BTN_Ctrl.
    ''' </summary>
    Private Sub BTN_Control_Animation()


        Dim E As New System.Action(
            Sub()
                ' Vertical side is chosen from Ar_DBPanel(1, 4). For example, with ScreenSize.Y =
                ' 0 and Height = 1080, a value above 540 puts the menu five button heights above
                ' TopLeftLine. Otherwise it goes one button height below BotMidLine.
                If MD_VELRELIN_Vars.Ar_DBPanel(1, 4) > ScreenSize.Y + ScreenSize.Height / 2 Then
                    BTN_Options.Top = CInt(TopLeftLine.Top - 5 * BTN_Options.Height)
                Else
                    BTN_Options.Top = BotMidLine.Top + BotMidLine.Height + BTN_Options.Height
                End If

                ' Centres the menu under the clicked button. Left 400, width 40 and menu width 120
                ' give 400 + 20 − 60 = 360. The following lines clamp this: no less than 0, not
                ' across Panel_PositionDisplay when the button is left of it, not past the screen
                ' width, and not left of Panel_DestinationDisplay when the button is right of it.
                BTN_Options.Left = CInt(BTN_Ctrl.Left + BTN_Ctrl.Width / 2 - BTN_Options.Width / 2)
                If BTN_Options.Left < 0 Then BTN_Options.Left = 0

                If BTN_Options.Left + BTN_Options.Width > Panel_PositionDisplay.Left And BTN_Ctrl.Left < Panel_PositionDisplay.Left Then BTN_Options.Left = Panel_PositionDisplay.Left - BTN_Options.Width - 3

                If BTN_Options.Left + BTN_Options.Width > ScreenSize.Width Then BTN_Options.Left = ScreenSize.Width - BTN_Options.Width

                ' The position-display check repeats after the screen-width clamp, this time
                ' without the 3-pixel gap, so that panel still bounds the menu if the clamp moved
                ' it back.
                If BTN_Options.Left + BTN_Options.Width > Panel_PositionDisplay.Left And BTN_Ctrl.Left < Panel_PositionDisplay.Left Then BTN_Options.Left = Panel_PositionDisplay.Left - BTN_Options.Width

                If BTN_Options.Left < Panel_DestinationDisplay.Left And BTN_Ctrl.Left > Panel_DestinationDisplay.Left Then BTN_Options.Left = Panel_DestinationDisplay.Left


                ' Panel and Quit are stacked under Options with half-button gaps. With Options at
                ' top 100 and height 30, Panel's top is 100 + 30 + 15 = 145.
                BTN_Panel.Left = BTN_Options.Left
                BTN_Panel.Top = CInt(BTN_Options.Top + BTN_Options.Height + BTN_Options.Height / 2)
                BTN_Quit.Left = BTN_Options.Left
                BTN_Quit.Top = CInt(BTN_Panel.Top + BTN_Panel.Height + BTN_Options.Height / 2)
                Menu_Control_Topline.Top = BTN_Options.Top
                Menu_Control_BotLine.Top = BTN_Quit.Top + BTN_Quit.Height
                Menu_Control_Topline.Left = BTN_Quit.Left
                Menu_Control_BotLine.Left = Menu_Control_Topline.Left
                Menu_Control_Topline.Visible = True
                Menu_Control_BotLine.Visible = True
                ' The bottom line slides down one pixel per step, with DoEvents repainting each
                ' step. The For bounds are evaluated once, so setting BotLine.Top inside the loop
                ' does not change how far it runs.
                For i = Menu_Control_Topline.Top To Menu_Control_BotLine.Top
                    Menu_Control_BotLine.Top = i
                    Windows.Forms.Application.DoEvents()
                Next
                ' If the Options panel is already open, its button appears highlighted.
                If Panel_Options.Visible = True Then
                    BTN_Options.BackColor = VELRELIN_Color
                    BTN_Options.ForeColor = Color.Black
                End If
                BTN_Options.Visible = True
                Windows.Forms.Application.DoEvents()
                ' Buttons appear one at a time with 50 ms pauses. Sleep blocks the UI thread, so
                ' DoEvents runs first to paint the button just made visible.
                Threading.Thread.Sleep(50)
                ' Panel is highlighted only when Panel_Cont is visible and BTN_Locked reads
                ' exactly "MAIN UI".
                If Panel_Cont.Visible = True And BTN_Locked.Text = "MAIN UI" Then
                    BTN_Panel.BackColor = VELRELIN_Color
                    BTN_Panel.ForeColor = Color.Black
                End If
                BTN_Panel.Visible = True
                Windows.Forms.Application.DoEvents()
                Threading.Thread.Sleep(50)
                ' Quit is revealed last, and BTN_Control_click and BTN_Control_MouseMove read its
                ' visibility as the sign that the menu is open.
                BTN_Quit.Visible = True
            End Sub
        )

        ' Invoke is synchronous, so the worker thread waits until the whole animation has run on
        ' the UI thread.
        BTN_Ctrl.Invoke(E)

    End Sub
    ''' <summary>
    ''' Reset_Main_Buttons runs before the check, so clicking Options with its panel already open
    ''' still resets the buttons and then stops.
    ''' </summary>
    Private Sub BTN_Options_Click(sender As Object, e As EventArgs) Handles BTN_Options.Click
        Reset_Main_Buttons()
        If Panel_Options.Visible Then Exit Sub
        Icon_Highlight(CL_Control)

        BTN_Options.Visible = False
        BTN_Panel.Visible = False
        BTN_Quit.Visible = False
        ' DoEvents repaints the hidden menu buttons before the Options panel is shown over them.
        Windows.Forms.Application.DoEvents()
        Panel_Options.Show()
        If Show_Clock Then Display_Clock()
    End Sub
    Private Sub BTN_Options_MouseMove(sender As Object, e As MouseEventArgs) Handles BTN_Options.MouseMove
        ' Hover colouring is left to Button_Highlight with the sender control.
        Button_Highlight(CType(sender, Control))
    End Sub
    Private Sub BTN_Options_MouseLeave(sender As Object, e As EventArgs) Handles BTN_Options.MouseLeave
        ' Leaving always sets the dark colours, including after the animation showed this button
        ' highlighted because Panel_Options was open.
        BTN_Options.BackColor = VELRELIN_Color_Dark
        BTN_Options.ForeColor = Color.White
        ChkEliteProcess()
        ED_Activate()
    End Sub
End Class
