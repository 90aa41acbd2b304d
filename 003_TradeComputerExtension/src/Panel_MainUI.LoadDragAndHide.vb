' Builds the main HUD form when it loads, lets the user drag it by the lock button, and hides the
' other panels on request. Load sizes the position and destination displays from HUD_Size and
' HUD_BaseHeight. It then anchors them and their border lines to the top or the bottom, depending
' on whether the stored panel top Ar_DBPanel(1, 4) lies above the screen's vertical midpoint. The
' mouse-up handler repeats the same sizing and anchoring after a drag, so the two blocks have to
' change together. The three mouse handlers share drag, MouseX and MouseY and act only while
' Panel_Cont is visible. Hide_Panel closes every listed panel except the named one, and the
' edit-click handlers toggle a picker list placed under a command button.
Partial Public Class Panel_MainUI
    Inherits System.Windows.Forms.Form

    Private Sub Panel_Main_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Making this form the owner of WorkSpace means WinForms minimizes and closes WorkSpace
        ' along with this form and keeps it above this form.
        WorkSpace.Owner = Me


        ' Applies the stored placement for panel slot 1; the mouse-up handler makes the same call
        ' after a drag crosses the screen's midpoint.
        MD_Panel_Positions.Setup_Panel(Me, 1, False, 0)
        ChangeColor(Me)
        PanelState.MainUI_Loaded = True
        CHK_Zoom = False
        CHK_Opa = False
        CHK_Font = False
        ' The design height is captured before any scaling, so every later rescale starts from it
        ' and does not compound: a base of 50 gives 75 at 1.5 on every call, never 112.
        HUD_BaseHeight = Panel_PositionDisplay.Height
        ' Any nonzero HUD_Size is true here: a negative value shrinks both displays to 60% of the
        ' base, a positive value enlarges them to 150% and shows the GIFs, and zero keeps the
        ' design height.
        If HUD_Size Then
            If HUD_Size < 0 Then
                Panel_PositionDisplay.Height = HUD_BaseHeight * 0.6
                Panel_DestinationDisplay.Height = HUD_BaseHeight * 0.6
            Else
                Panel_PositionDisplay.Height = HUD_BaseHeight * 1.5
                Panel_DestinationDisplay.Height = HUD_BaseHeight * 1.5
                POS_GIF.Visible = True
                DES_GIF.Visible = True
            End If
        End If

        ' The midpoint is ScreenSize.Y plus half the height; with Y 0 and height 1080 it is 540,
        ' so a stored top of 100 uses the top layout. In that layout the bottom lines are placed
        ' under the already-resized position display.
        If Ar_DBPanel(1, 4) < ScreenSize.Y + ScreenSize.Height / 2 Then
            'Pos at top
            POS_BottomLine.Top = Panel_PositionDisplay.Top + Panel_PositionDisplay.Height
            DES_BottomLine.Top = Panel_PositionDisplay.Top + Panel_PositionDisplay.Height
        Else
            'Pos at bottom
            Panel_PositionDisplay.Top = POS_BottomLine.Top - Panel_PositionDisplay.Height
            ' In the bottom layout the bottom lines stay fixed, each display is raised so that its
            ' lower edge sits on its line, and then the top lines are set just above the displays.
            Panel_DestinationDisplay.Top = DES_BottomLine.Top - Panel_DestinationDisplay.Height
            POS_TopLine.Top = Panel_PositionDisplay.Top - POS_TopLine.Height
            DES_TopLine.Top = Panel_DestinationDisplay.Top - DES_TopLine.Height
        End If


        ' On screens narrower than 1920 pixels the command images use Zoom, which scales each
        ' image to fit its box while keeping its aspect ratio.
        If ScreenSize.Width < 1920 Then
            BTN_Command1.SizeMode = PictureBoxSizeMode.Zoom
            BTN_Command2.SizeMode = PictureBoxSizeMode.Zoom
            BTN_Command3.SizeMode = PictureBoxSizeMode.Zoom
            BTN_Command4.SizeMode = PictureBoxSizeMode.Zoom
            BTN_Command5.SizeMode = PictureBoxSizeMode.Zoom
            BTN_Command6.SizeMode = PictureBoxSizeMode.Zoom
            BTN_Command7.SizeMode = PictureBoxSizeMode.Zoom
            BTN_Command8.SizeMode = PictureBoxSizeMode.Zoom
            BTN_Command9.SizeMode = PictureBoxSizeMode.Zoom
            BTN_Command10.SizeMode = PictureBoxSizeMode.Zoom
            BTN_Command11.SizeMode = PictureBoxSizeMode.Zoom
            BTN_Command12.SizeMode = PictureBoxSizeMode.Zoom
        End If


        ' The GIF sits 2 pixels inside the display and is two thirds of the display height minus a
        ' 4-pixel margin, and it is kept square. A 75-pixel display gives (75-4)/3*2 = 47.33,
        ' which is stored as 47.
        POS_GIF.Top = Panel_PositionDisplay.Top + 2
        POS_GIF.Height = ((Panel_PositionDisplay.Height) - 4) / 3 * 2
        POS_GIF.Width = POS_GIF.Height
        DES_GIF.Top = Panel_DestinationDisplay.Top + 2
        DES_GIF.Height = ((Panel_DestinationDisplay.Height) - 4) / 3 * 2
        DES_GIF.Width = DES_GIF.Height

        ' Define_Display_Regions runs only when HUD_Size is exactly 1, so other positive values
        ' enlarge the displays without calling it.
        If HUD_Size = 1 Then
            Define_Display_Regions()
        End If

        PositionDisplayMode = ""
        ' The relay tick handler is attached before the first data update, and both displays are
        ' then filled once without waiting for the timer.
        AddHandler RelayTimer.Tick, AddressOf RelayUpdate
        POS_Data_Update()
        DES_Data_Update()

        ' Double buffering with all painting done in WM_PAINT reduces flicker; ResizeRedraw
        ' repaints the whole form whenever it is resized.
        Me.SetStyle(ControlStyles.DoubleBuffer, True)
        Me.SetStyle(ControlStyles.ResizeRedraw, True)
        Me.SetStyle(ControlStyles.AllPaintingInWmPaint, True)
        Me.SetStyle(ControlStyles.UserPaint, True)

        Register_Hotkeys()
        Reset_Main_Buttons()
        ' These localized strings must be set before the tooltips below use them.
        CL_ClipStar = CheckLang("SEND STAR SYSTEM NAME TO CLIPBOARD")
        CL_ClipStation = CheckLang("SEND STATION NAME TO CLIPBOARD")
        CL_Signals = CheckLang("SIGNALS")

        BTN_ShipDestination_Mode.ForeColor = VELRELIN_Color
        DISP_POS_State.ForeColor = VELRELIN_Color

        Menu_POS_TopLine.Visible = False
        Menu_POS_BotLine.Visible = False

        BTN_Options.Text = CheckLang("OPTIONS")
        BTN_Panel.Text = CheckLang("PANEL")
        BTN_Quit.Text = CheckLang("EXIT")
        BTN_DB_Wares.Text = CheckLang("WARES")
        BTN_DB_Stations.Text = CheckLang("MARKETS")
        BTN_DB_Locations.Text = CheckLang("LOCATIONS")
        BTN_Finder.Text = CheckLang("FINDER")
        BTN_Planner.Text = CheckLang("PLANNER")

        TXT_Standby.Text = CL_PleaseWait
        TXT_Standby.Visible = False
        TXT_ConnectInfo.Visible = False
        TXT_MissionCount.Visible = False
        TXT_ShoppingCount.Visible = False

        ' When the EDMC service is off, the connect button is hidden and Move_Trade2Center
        ' rearranges the row.
        If EDMC.ServiceActivated = False Then
            BTN_Connect.Visible = False
            Move_Trade2Center()
        End If

        ' The tick handler is attached whether or not the clock is shown. The timer is started
        ' only when the clock is shown, and Display_Clock draws the first value without waiting
        ' for a tick.
        AddHandler ClockUpdateDelay.Tick, AddressOf TXT_Time_Tick
        If Show_Clock Then
            ClockUpdateDelay.Start()
            Display_Clock()
        Else
            TXT_Time.Visible = False
            TXT_Date.Visible = False
        End If
        POS_ClipStation.Visible = Show_ClipBTNs
        POS_ClipSystem.Visible = Show_ClipBTNs
        DES_ClipStation.Visible = Show_ClipBTNs
        DES_ClipSystem.Visible = Show_ClipBTNs

        ' All twelve edit overlays start hidden; each one opens the picker for its own command
        ' slot.
        COM_Edit1_WD3.Visible = False
        COM_Edit2_WD3.Visible = False
        COM_Edit3_WD3.Visible = False
        COM_Edit4_WD3.Visible = False
        COM_Edit5_WD3.Visible = False
        COM_Edit6_WD3.Visible = False
        COM_Edit7_WD3.Visible = False
        COM_Edit8_WD3.Visible = False
        COM_Edit9_WD3.Visible = False
        COM_Edit10_WD3.Visible = False
        COM_Edit11_WD3.Visible = False
        COM_Edit12_WD3.Visible = False

        LB_Buttons.Visible = False
        LB_Buttons.Items.Clear()
        LB_Buttons.Items.Add(CL_Control)
        LB_Buttons.Items.Add(CL_Database)
        LB_Buttons.Items.Add(CL_Cartography)
        LB_Buttons.Items.Add(CL_Navigation)
        LB_Buttons.Items.Add(CL_Factions)
        LB_Buttons.Items.Add(CL_Personal)
        LB_Buttons.Items.Add(CL_Notes)
        LB_Buttons.Items.Add(CL_Commodities)
        LB_Buttons.Items.Add(CL_Minimap)
        LB_Buttons.Items.Add(CL_Routes)
        LB_Buttons.Items.Add(CL_Missions)
        LB_Buttons.Items.Add(CL_Shopping)

        ' Setting Sorted after the items are added reorders them alphabetically in the current
        ' language, so an item's index does not follow the order in which it was added.
        LB_Buttons.Sorted = True

        POS_GIF.BackColor = VELRELIN_Color_Dark
        BTN_Trade.Image = My.Resources.Trade_off
        BTN_Connect.Image = My.Resources.Connect_off

        ' Setting AutomaticDelay also resets the other tooltip delays, so AutoPopDelay has to be
        ' set after it to keep each tip visible for 5000 ms.
        UI_ToolTip.AutomaticDelay = 100
        UI_ToolTip.AutoPopDelay = 5000

        UI_ToolTip.SetToolTip(TXT_Fuel, CL_FuelAt)
        UI_ToolTip.SetToolTip(PIC_Fuel, CL_FuelAt)
        UI_ToolTip.SetToolTip(POS_ClipSystem, CL_ClipStar)
        UI_ToolTip.SetToolTip(POS_ClipStation, CL_ClipStation)
        UI_ToolTip.SetToolTip(DES_ClipSystem, CL_ClipStar)
        UI_ToolTip.SetToolTip(DES_ClipStation, CL_ClipStation)
        '---------
        Icon_Update()
        ' The mission and shopping icons are refreshed last, once the buttons and tooltips exist.
        Check_Missions_IconUI()
        Check_Shopping_IconUI()
    End Sub


    ''' <summary>
    ''' Restores the normal window state and records the cursor's offset from the form's corner. A
    ''' cursor at (500,300) over a form at (400,250) gives an offset of (100,50).
    ''' </summary>
    Private Sub Panel_info_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles BTN_Locked.MouseDown
        If Panel_Cont.Visible Then
            WindowState = FormWindowState.Normal
            drag = True
            MouseX = Cursor.Position.X - Me.Left
            MouseY = Cursor.Position.Y - Me.Top
        End If
    End Sub

    ''' <summary>
    ''' Keeps the recorded offset constant while dragging: with an offset of (100,50), moving the
    ''' cursor to (600,320) puts the form at Left 500, Top 270.
    ''' </summary>
    Private Sub Panel_info_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles BTN_Locked.MouseMove
        If Panel_Cont.Visible Then
            If drag Then
                Me.Top = Cursor.Position.Y - MouseY
                Me.Left = Cursor.Position.X - MouseX
            End If
        End If
    End Sub

    Private Sub Panel_info_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles BTN_Locked.MouseUp
        If Panel_Cont.Visible Then
            ' Ar_DBPanel(1, 4) still holds the top from before the drag, so Mem_Top records which
            ' half of the screen the panel started in.
            Dim Mem_Top As Long
            If Ar_DBPanel(1, 4) < ScreenSize.Y + ScreenSize.Height / 2 Then
                ' position at top
                Mem_Top = 0
            Else
                ' Position at bottom
                Mem_Top = 1
            End If

            drag = False
            ' Unless FreePanelPos is set, SetPanelBounds is applied for MonitorID before the
            ' clamping below.
            If FreePanelPos = False Then
                SetPanelBounds(MonitorID, False)
            End If
            ' Keeps the form vertically on screen: on a 1080-pixel screen, a 200-pixel form
            ' dropped at top 950 is moved to 880.
            If Me.Top < 0 Then Me.Top = 0
            If Me.Top + Me.Height > ScreenSize.Height Then Me.Top = ScreenSize.Height - Me.Height
            ' The new position is saved in slot 1 and shown in the control panel's X and Y fields.
            Ar_DBPanel(1, 3) = Me.Left
            Ar_DBPanel(1, 4) = Me.Top
            Panel_Cont.ValueX.Text = Me.Left
            Panel_Cont.ValueY.Text = Me.Top
            ' Crossing from the top half into the bottom half stores the Panel_MainUI_Bottom data
            ' in slot 1 and reapplies it. The size, opacity and font readouts are refreshed from
            ' columns 5 to 7, and the bottom edge is clamped again because the applied settings
            ' may change the height.
            If Mem_Top = 0 And Me.Top > ScreenSize.Y + ScreenSize.Height / 2 Then
                'Pos at bottom
                Store_PanelData(Panel_MainUI_Bottom, 1)
                Setup_Panel(Me, 1, False, 0)

                Panel_Cont.Value_PanelSize.Text = Ar_DBPanel(1, 5) & " %"
                Panel_Cont.Value_Opacity.Text = Ar_DBPanel(1, 6) & " %"
                Panel_Cont.Value_FontSize.Text = Ar_DBPanel(1, 7) & " %"
                If Me.Top + Me.Height > ScreenSize.Height Then Me.Top = ScreenSize.Height - Me.Height
                Ar_DBPanel(1, 4) = Me.Top
            End If
            ' This mirrors the case above for a panel dragged from the bottom half into the top
            ' half, using Panel_MainUI_top and clamping the top edge at 0.
            If Mem_Top = 1 And Me.Top < ScreenSize.Y + ScreenSize.Height / 2 Then
                'pos at top
                Store_PanelData(Panel_MainUI_top, 1)
                Setup_Panel(Me, 1, False, 0)
                Panel_Cont.Value_PanelSize.Text = Ar_DBPanel(1, 5) & " %"
                Panel_Cont.Value_Opacity.Text = Ar_DBPanel(1, 6) & " %"
                Panel_Cont.Value_FontSize.Text = Ar_DBPanel(1, 7) & " %"
                If Me.Top < 0 Then Me.Top = 0
                Ar_DBPanel(1, 4) = Me.Top
            End If

            ' Runs only after the final position has been written to Ar_DBPanel.
            DB_Panels_ModEntry()

            ' Repeats the Load sizing from HUD_BaseHeight; change both places together.
            If HUD_Size Then
                If HUD_Size < 0 Then
                    Panel_PositionDisplay.Height = HUD_BaseHeight * 0.6
                    Panel_DestinationDisplay.Height = HUD_BaseHeight * 0.6
                Else
                    Panel_PositionDisplay.Height = HUD_BaseHeight * 1.5
                    Panel_DestinationDisplay.Height = HUD_BaseHeight * 1.5
                    POS_GIF.Visible = True
                    DES_GIF.Visible = True
                End If
            End If

            ' Uses the top saved after the drag, so the displays and lines are re-anchored to
            ' whichever half the panel now occupies.
            If Ar_DBPanel(1, 4) < ScreenSize.Y + ScreenSize.Height / 2 Then
                'Pos at top
                POS_BottomLine.Top = Panel_PositionDisplay.Top + Panel_PositionDisplay.Height
                DES_BottomLine.Top = Panel_PositionDisplay.Top + Panel_PositionDisplay.Height
            Else
                'Pos at bottom
                Panel_PositionDisplay.Top = POS_BottomLine.Top - Panel_PositionDisplay.Height
                Panel_DestinationDisplay.Top = DES_BottomLine.Top - Panel_DestinationDisplay.Height
                POS_TopLine.Top = Panel_PositionDisplay.Top - POS_TopLine.Height
                DES_TopLine.Top = Panel_DestinationDisplay.Top - DES_TopLine.Height
            End If


            ' The GIF geometry is recomputed because the displays may have moved or been resized
            ' above.
            POS_GIF.Top = Panel_PositionDisplay.Top + 2
            POS_GIF.Height = ((Panel_PositionDisplay.Height) - 4) / 3 * 2
            POS_GIF.Width = POS_GIF.Height
            DES_GIF.Top = Panel_DestinationDisplay.Top + 2
            DES_GIF.Height = ((Panel_DestinationDisplay.Height) - 4) / 3 * 2
            DES_GIF.Width = DES_GIF.Height
        End If

        ' The clock is redrawn after every mouse-up on the lock button, even when Panel_Cont is
        ' hidden.
        If Show_Clock Then
            Display_Clock()
        End If
    End Sub

    Public Sub Hide_Panel(PanelName As String)
        ' While Overlap is set, nothing is hidden.
        If Overlap Then
            Exit Sub
        End If
        ' Each visible panel whose name differs from PanelName is hidden and its icon
        ' unhighlighted. A name that matches no panel hides them all, and both route panels share
        ' the CL_Routes icon.
        If Panel_Database.Visible And Not PanelName = Panel_Database.Name Then
            Panel_Database.Hide()
            Icon_DeHighlight(CL_Database)
        End If
        If Panel_Navigation.Visible And Not PanelName = Panel_Navigation.Name Then
            Panel_Navigation.Hide()
            Icon_DeHighlight(CL_Navigation)
        End If
        If Panel_Commodities.Visible And Not PanelName = Panel_Commodities.Name Then
            Panel_Commodities.Hide()
            Icon_DeHighlight(CL_Commodities)
        End If
        If Panel_Route_Finder.Visible And Not PanelName = Panel_Route_Finder.Name Then
            Panel_Route_Finder.Hide()
            Icon_DeHighlight(CL_Routes)
        End If
        If Panel_Route_Planner.Visible And Not PanelName = Panel_Route_Planner.Name Then
            Panel_Route_Planner.Hide()
            Icon_DeHighlight(CL_Routes)
        End If

        ' The trade overview has no icon entry, so its button colour and image are reset directly.
        If Panel_Trade_Overview.Visible And Not PanelName = Panel_Trade_Overview.Name Then
            Panel_Trade_Overview.Hide()
            BTN_Trade.BackColor = Color.Black
            BTN_Trade.Image = My.Resources.Trade_off
        End If
        If Panel_Personal.Visible And Not PanelName = Panel_Personal.Name Then
            Panel_Personal.Hide()
            Icon_DeHighlight(CL_Personal)
        End If
        If Panel_Cartography.Visible And Not PanelName = Panel_Cartography.Name Then
            Panel_Cartography.Hide()
            Icon_DeHighlight(CL_Cartography)
        End If
        If Panel_Notes.Visible And Not PanelName = Panel_Notes.Name Then
            Panel_Notes.Hide()
            Icon_DeHighlight(CL_Notes)
        End If

        If Panel_Factions.Visible And Not PanelName = Panel_Factions.Name Then
            Panel_Factions.Hide()
            Icon_DeHighlight(CL_Factions)
        End If

        If Panel_Missions.Visible And Not PanelName = Panel_Missions.Name Then
            Panel_Missions.Hide()
            Icon_DeHighlight(CL_Missions)
        End If
        If Panel_Shopping.Visible And Not PanelName = Panel_Shopping.Name Then
            Panel_Shopping.Hide()
            Icon_DeHighlight(CL_Shopping)
        End If
    End Sub

    ''' <summary>
    ''' Saving stays true while the picker is toggled. A second click hides the picker; otherwise it
    ''' opens just below BotMidLine, centred under command button 1. With the button at Left 100,
    ''' Width 60 and a 200-pixel list, Left is 100+30-100 = 30.
    ''' </summary>
    Private Sub COM_Edit1_Click(sender As Object, e As EventArgs) Handles COM_Edit1_WD3.Click
        Dim ButtonObject As Control = BTN_Command1
        Saving = True
        If LB_Buttons.Visible Then
            LB_Buttons.Visible = False
        Else
            LB_Buttons.Top = BotMidLine.Top + BotMidLine.Height + 2
            LB_Buttons.Left = ButtonObject.Left + ButtonObject.Width / 2 - LB_Buttons.Width / 2
            If LB_Buttons.Left < 0 Then LB_Buttons.Left = 0
            ' The later checks run in order. The list is kept left of the position display when
            ' the button is left of it, then kept inside the screen's right edge. That same check
            ' is repeated because the screen clamp can push the list back, and finally the list is
            ' kept right of the destination display's left edge for buttons to its right.
            If LB_Buttons.Left + LB_Buttons.Width > Panel_PositionDisplay.Left And ButtonObject.Left < Panel_PositionDisplay.Left Then LB_Buttons.Left = Panel_PositionDisplay.Left - LB_Buttons.Width - 3
            If LB_Buttons.Left + LB_Buttons.Width > ScreenSize.Width Then LB_Buttons.Left = ScreenSize.Width - LB_Buttons.Width
            If LB_Buttons.Left + LB_Buttons.Width > Panel_PositionDisplay.Left And ButtonObject.Left < Panel_PositionDisplay.Left Then LB_Buttons.Left = Panel_PositionDisplay.Left - LB_Buttons.Width
            If LB_Buttons.Left < Panel_DestinationDisplay.Left And ButtonObject.Left > Panel_DestinationDisplay.Left Then LB_Buttons.Left = Panel_DestinationDisplay.Left
            LB_Buttons.Text = LANG_CommandButtons(0)
            LB_Buttons.Visible = True
            ' EditButtonID records which command slot the picked entry will apply to.
            EditButtonID = 1
        End If
        Saving = False
    End Sub

    ''' <summary>
    ''' The same as COM_Edit1_Click for slot 2: button N uses LANG_CommandButtons(N-1) as the picker
    ''' text and sets EditButtonID to N.
    ''' </summary>
    Private Sub COM_Edit2_Click(sender As Object, e As EventArgs) Handles COM_Edit2_WD3.Click
        Dim ButtonObject As Control = BTN_Command2
        Saving = True
        If LB_Buttons.Visible Then
            LB_Buttons.Visible = False
        Else
            LB_Buttons.Top = BotMidLine.Top + BotMidLine.Height + 2
            LB_Buttons.Left = ButtonObject.Left + ButtonObject.Width / 2 - LB_Buttons.Width / 2
            If LB_Buttons.Left < 0 Then LB_Buttons.Left = 0
            If LB_Buttons.Left + LB_Buttons.Width > Panel_PositionDisplay.Left And ButtonObject.Left < Panel_PositionDisplay.Left Then LB_Buttons.Left = Panel_PositionDisplay.Left - LB_Buttons.Width - 3
            If LB_Buttons.Left + LB_Buttons.Width > ScreenSize.Width Then LB_Buttons.Left = ScreenSize.Width - LB_Buttons.Width
            If LB_Buttons.Left + LB_Buttons.Width > Panel_PositionDisplay.Left And ButtonObject.Left < Panel_PositionDisplay.Left Then LB_Buttons.Left = Panel_PositionDisplay.Left - LB_Buttons.Width
            If LB_Buttons.Left < Panel_DestinationDisplay.Left And ButtonObject.Left > Panel_DestinationDisplay.Left Then LB_Buttons.Left = Panel_DestinationDisplay.Left
            LB_Buttons.Text = LANG_CommandButtons(1)
            LB_Buttons.Visible = True
            EditButtonID = 2
        End If
        Saving = False
    End Sub

End Class
