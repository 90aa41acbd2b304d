' The code drives the position HUD's secondary controls. The two database option buttons open
' Panel_Database preset for a new, modified or deleted market or location, and a timer pulses the
' red warning label under the HUD. Counter badges are placed on the mission and shopping command
' buttons, the UI blender is removed on mouse movement, and the small and medium HUD size buttons
' resize the display panels and realign the lines and option buttons. The handlers share
' form-level state such as Current, HUD_Size, Blinkcounter, BlinkDir and Saving, and the size
' handlers depend on HUD_Size_Paint to show which size is active.
Imports System.Math
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq


Partial Public Class Panel_MainUI
    Inherits Form

    ''' <summary>
    ''' The action is chosen by comparing the button caption with the localised text from CheckLang,
    ''' so the caption set elsewhere decides the outcome. If no caption matches, the menu stays
    ''' hidden and TXT_Standby stays visible.
    ''' </summary>
    Private Sub BTN_DB_Option1_Click(sender As Object, e As EventArgs) Handles BTN_DB_Option1.Click

        BTN_DB_Option1.Visible = False
        BTN_DB_Option2.Visible = False
        Menu_POS_TopLine.Visible = False
        Menu_POS_BotLine.Visible = False
        TXT_Standby.Visible = True
        TXT_Standby.BringToFront()
        ' DoEvents lets the standby text paint before Panel_Database is shown and populated.
        Application.DoEvents()

        'New Market
        If BTN_DB_Option1.Text = CheckLang("NEW MARKET") Then
            ' Each branch sets exactly one category flag (markets or locations) and clears every
            ' mode flag. It highlights the category and mode buttons and reveals the sub-menu
            ' before calling the Panel_Database mode handler last.
            Panel_Database.Show()
            TXT_Standby.Visible = False
            Panel_Database.Selected_TradeMarkets = True
            Panel_Database.Selected_NewEntry = False
            Panel_Database.Selected_StarSystems = False
            Panel_Database.Selected_Locations = False
            Panel_Database.Selected_Commodities = False
            Panel_Database.Selected_ModifyEntry = False
            Panel_Database.Selected_DeleteEntry = False
            Panel_Database.BTN_TradeMarkets.BackColor = VELRELIN_Color
            Panel_Database.BTN_TradeMarkets.ForeColor = Color.Black
            Panel_Database.BTN_New.BackColor = VELRELIN_Color
            Panel_Database.BTN_New.ForeColor = Color.Black
            Panel_Database.SubLine.Visible = True
            Panel_Database.BTN_New.Visible = True
            Panel_Database.BTN_Modify.Visible = True
            Panel_Database.BTN_Delete.Visible = True
            Panel_Database.FRM_Markets.Visible = True
            Panel_Database.BTN_New_Clicked()

            'Modify Market
        ElseIf BTN_DB_Option1.Text = CheckLang("MODIFY MARKET") Then
            Panel_Database.Show()
            TXT_Standby.Visible = False
            Panel_Database.Selected_TradeMarkets = True
            Panel_Database.Selected_ModifyEntry = False
            Panel_Database.Selected_StarSystems = False
            Panel_Database.Selected_Locations = False
            Panel_Database.Selected_Commodities = False
            Panel_Database.Selected_NewEntry = False
            Panel_Database.Selected_DeleteEntry = False
            Panel_Database.BTN_TradeMarkets.BackColor = VELRELIN_Color
            Panel_Database.BTN_TradeMarkets.ForeColor = Color.Black
            Panel_Database.BTN_Modify.BackColor = VELRELIN_Color
            Panel_Database.BTN_Modify.ForeColor = Color.Black
            Panel_Database.SubLine.Visible = True
            Panel_Database.BTN_New.Visible = True
            Panel_Database.BTN_Modify.Visible = True
            Panel_Database.BTN_Delete.Visible = True
            Panel_Database.FRM_Markets.Visible = True
            ' The modify handler runs before Market_MainID is assigned and the form is filled from
            ' Current.MarketID. TB_Data is hidden only after that fill.
            Panel_Database.BTN_Modify_Clicked()
            Panel_Database.Market_MainID = Current.MarketID
            Panel_Database.FRM_TradeMarket_Update(Current.MarketID)
            Panel_Database.TB_Data.Visible = False

            'Modify Location
        ElseIf BTN_DB_Option1.Text = CheckLang("MODIFY LOCATION") Then
            Panel_Database.Show()
            TXT_Standby.Visible = False
            Panel_Database.Selected_Locations = True
            Panel_Database.Selected_ModifyEntry = False
            Panel_Database.Selected_StarSystems = False
            Panel_Database.Selected_TradeMarkets = False
            Panel_Database.Selected_Commodities = False
            Panel_Database.Selected_NewEntry = False
            Panel_Database.Selected_DeleteEntry = False
            Panel_Database.BTN_Locations.BackColor = VELRELIN_Color
            Panel_Database.BTN_Locations.ForeColor = Color.Black
            Panel_Database.BTN_Modify.BackColor = VELRELIN_Color
            Panel_Database.BTN_Modify.ForeColor = Color.Black
            Panel_Database.SubLine.Visible = True
            Panel_Database.BTN_New.Visible = True
            Panel_Database.BTN_Modify.Visible = True
            Panel_Database.BTN_Delete.Visible = True
            Panel_Database.FRM_Locations.Visible = True
            Panel_Database.BTN_Modify_Clicked()
            ' Locations are keyed by Current.StoredID, not by a market id.
            Panel_Database.Location_MainID = Current.StoredID
            Panel_Database.FRM_Location_Update(Current.StoredID)
            Panel_Database.TB_Data.Visible = False

            'NEW LOCATION
        ElseIf BTN_DB_Option1.Text = CheckLang("NEW LOCATION") Then
            Panel_Database.Show()
            TXT_Standby.Visible = False
            Panel_Database.Selected_TradeMarkets = False
            Panel_Database.Selected_NewEntry = False
            Panel_Database.Selected_StarSystems = False
            Panel_Database.Selected_Locations = True
            Panel_Database.Selected_Commodities = False
            Panel_Database.Selected_ModifyEntry = False
            Panel_Database.Selected_DeleteEntry = False
            Panel_Database.BTN_Locations.BackColor = VELRELIN_Color
            Panel_Database.BTN_Locations.ForeColor = Color.Black
            Panel_Database.BTN_New.BackColor = VELRELIN_Color
            Panel_Database.BTN_New.ForeColor = Color.Black
            Panel_Database.SubLine.Visible = True
            Panel_Database.BTN_New.Visible = True
            Panel_Database.BTN_Modify.Visible = True
            Panel_Database.BTN_Delete.Visible = True
            Panel_Database.FRM_Locations.Visible = True
            Panel_Database.BTN_New_Clicked()
        End If

    End Sub

    ''' <summary>
    ''' Unlike option 1, the action here comes from the current game state, and the first matching
    ''' branch wins. VB's And does not short-circuit, so every condition in a test is evaluated. For
    ''' example, docked at a registered market with a non-empty MarketName and a non-zero MarketID
    ''' fails the first test and opens Delete Market. If nothing matches, the standby text stays up.
    ''' </summary>
    Private Sub BTN_DB_Option2_Click(sender As Object, e As EventArgs) Handles BTN_DB_Option2.Click

        BTN_DB_Option1.Visible = False
        BTN_DB_Option2.Visible = False
        Menu_POS_TopLine.Visible = False
        Menu_POS_BotLine.Visible = False
        TXT_Standby.Visible = True
        TXT_Standby.BringToFront()
        Application.DoEvents()

        'New Location
        If Current.MarketName = "" And POS_Loc_Mode = False And UnknownStar = False And ShipInSupercruise = False And Current.StarName <> "" Then
            Panel_Database.Show()
            TXT_Standby.Visible = False
            Panel_Database.Selected_TradeMarkets = False
            Panel_Database.Selected_NewEntry = False
            Panel_Database.Selected_StarSystems = False
            Panel_Database.Selected_Locations = True
            Panel_Database.Selected_Commodities = False
            Panel_Database.Selected_ModifyEntry = False
            Panel_Database.Selected_DeleteEntry = False
            Panel_Database.BTN_Locations.BackColor = VELRELIN_Color
            Panel_Database.BTN_Locations.ForeColor = Color.Black
            Panel_Database.BTN_New.BackColor = VELRELIN_Color
            Panel_Database.BTN_New.ForeColor = Color.Black
            Panel_Database.SubLine.Visible = True
            Panel_Database.BTN_New.Visible = True
            Panel_Database.BTN_Modify.Visible = True
            Panel_Database.BTN_Delete.Visible = True
            Panel_Database.FRM_Locations.Visible = True
            Panel_Database.BTN_New_Clicked()

            'Delete Market
        ElseIf Current.MarketID <> 0 And ShipInSupercruise = False And Current.Registered = True And Current.StarName <> "" Then
            Panel_Database.Show()
            TXT_Standby.Visible = False
            Panel_Database.Selected_Locations = False
            Panel_Database.Selected_ModifyEntry = False
            Panel_Database.Selected_StarSystems = False
            Panel_Database.Selected_TradeMarkets = True
            Panel_Database.Selected_Commodities = False
            Panel_Database.Selected_NewEntry = False
            Panel_Database.Selected_DeleteEntry = False
            Panel_Database.BTN_TradeMarkets.BackColor = VELRELIN_Color
            Panel_Database.BTN_TradeMarkets.ForeColor = Color.Black
            Panel_Database.BTN_Delete.BackColor = VELRELIN_Color
            Panel_Database.BTN_Delete.ForeColor = Color.Black
            Panel_Database.SubLine.Visible = True
            Panel_Database.BTN_New.Visible = True
            Panel_Database.BTN_Modify.Visible = True
            Panel_Database.BTN_Delete.Visible = True
            Panel_Database.FRM_Markets.Visible = True
            ' The delete mode is entered before the market id is set and the form is filled, the
            ' same order the modify path uses.
            Panel_Database.BTN_Delete_Clicked()
            Panel_Database.Market_MainID = Current.MarketID
            Panel_Database.FRM_TradeMarket_Update(Current.MarketID)
            Panel_Database.TB_Data.Visible = False

            'Delete Location
        ElseIf POS_Loc_Mode = True And ShipInSupercruise = False And Current.StarName <> "" Then
            Panel_Database.Show()
            TXT_Standby.Visible = False
            Panel_Database.Selected_TradeMarkets = False
            Panel_Database.Selected_NewEntry = False
            Panel_Database.Selected_StarSystems = False
            Panel_Database.Selected_Locations = True
            Panel_Database.Selected_Commodities = False
            Panel_Database.Selected_ModifyEntry = False
            Panel_Database.Selected_DeleteEntry = False
            Panel_Database.BTN_Locations.BackColor = VELRELIN_Color
            Panel_Database.BTN_Locations.ForeColor = Color.Black
            Panel_Database.BTN_Delete.BackColor = VELRELIN_Color
            Panel_Database.BTN_Delete.ForeColor = Color.Black
            Panel_Database.SubLine.Visible = True
            Panel_Database.BTN_New.Visible = True
            Panel_Database.BTN_Modify.Visible = True
            Panel_Database.BTN_Delete.Visible = True
            Panel_Database.FRM_Locations.Visible = True
            Panel_Database.BTN_Delete_Clicked()
            Panel_Database.Location_MainID = Current.StoredID
            Panel_Database.FRM_Location_Update(Current.StoredID)
            Panel_Database.TB_Data.Visible = False
        End If

    End Sub

    ''' <summary>
    ''' Both option buttons share one highlight handler, and the leave handler below restores the
    ''' dark background and white text.
    ''' </summary>
    Private Sub BTN_DB_Option12_MouseMove(sender As Object, e As MouseEventArgs) Handles BTN_DB_Option1.MouseMove, BTN_DB_Option2.MouseMove
        Button_Highlight(DirectCast(sender, Control))
    End Sub

    Private Sub BTN_DB_option12_MouseLeave(sender As Object, e As EventArgs) Handles BTN_DB_Option1.MouseLeave, BTN_DB_Option2.MouseLeave
        With DirectCast(sender, Control)
            .BackColor = VELRELIN_Color_Dark
            .ForeColor = Color.White
        End With
    End Sub

    ''' <summary>
    ''' Each tick moves the red channel of the warning text by 15 in the current direction, so it
    ''' pulses between full and dim red.
    ''' </summary>
    Private Sub Blinking_Tick(sender As Object, e As EventArgs) Handles Blinking.Tick

        ' A pending save restarts the pulse at full brightness going down and clears Saving, so
        ' the reset happens once per save.
        If Saving = True Then
            Blinkcounter = 255
            BlinkDir = False
            Saving = False
        End If

        ' Starting from 255, the value steps down 240, 225 … 165. The next tick reaches 150, which
        ' flips BlinkDir, and the second block then adds 15 in the same tick, so 165 is shown
        ' twice and 150 never is.
        If BlinkDir = False Then
            Blinkcounter = Blinkcounter - 15
            If Blinkcounter <= 160 Then
                BlinkDir = True
            End If
        End If

        If BlinkDir = True Then
            Blinkcounter = Blinkcounter + 15
            ' The clamp keeps the value at 255, within the 0–255 range Color.FromArgb accepts,
            ' before the direction turns down again.
            If Blinkcounter >= 255 Then
                Blinkcounter = 255
                BlinkDir = False
            End If
        End If

        ' The label is re-laid out every tick, just below POS_BottomLine and centred on it. For
        ' example, with the line at Left 100 and Width 400 and the label 120 wide, Left = 100 +
        ' 200 − 60 = 240. It is also forced visible on every tick.
        POS_Warning.Top = POS_BottomLine.Top + POS_BottomLine.Height
        POS_Warning.Width = POS_Warning.PreferredWidth
        POS_Warning.Left = CInt(POS_BottomLine.Left + (POS_BottomLine.Width / 2) - (POS_Warning.Width / 2))
        POS_Warning.ForeColor = Color.FromArgb(CInt(Blinkcounter), 0, 0)
        POS_Warning.Visible = True

    End Sub

    ''' <summary>
    ''' With a positive AzMissions, the count is shown and moved onto the bottom-right corner of the
    ''' command button whose LANG_CommandButtons entry equals CL_Missions. With zero or less the
    ''' badge is hidden.
    ''' </summary>
    Sub Check_Missions_IconUI()

        If AzMissions > 0 Then
            TXT_MissionCount.Text = CStr(AzMissions)
            TXT_MissionCount.Visible = True

            'Move counter to Icon on button bar
            For b As Integer = 0 To 11
                ' The twelve buttons are found by name, BTN_Command1 to BTN_Command12, searching
                ' child containers too. Element 0 is used directly, so each name must exist, and
                ' DirectCast requires it to be a PictureBox.
                Dim mainTiles() As Control = Me.Controls.Find("BTN_Command" & CStr(b + 1), True)
                Dim posi As PictureBox = DirectCast(mainTiles(0), PictureBox)
                If LANG_CommandButtons(b) = CL_Missions Then
                    ' The badge is aligned to the button's bottom-right corner. For example, a
                    ' button at Top 10 with Height 64 and a badge 20 high gives Top 54. If no
                    ' entry matches, the badge keeps its previous position.
                    TXT_MissionCount.Top = mainTiles(0).Top + mainTiles(0).Height - TXT_MissionCount.Height
                    TXT_MissionCount.Left = mainTiles(0).Left + mainTiles(0).Width - TXT_MissionCount.Width
                End If
            Next
        Else
            TXT_MissionCount.Visible = False
        End If

        ' Refresh repaints the whole form immediately rather than waiting for the next paint
        ' cycle.
        Me.Refresh()

    End Sub

    ''' <summary>
    ''' Works like Check_Missions_IconUI, using AzShopping, TXT_ShoppingCount and CL_Shopping.
    ''' </summary>
    Sub Check_Shopping_IconUI()

        If AzShopping > 0 Then
            TXT_ShoppingCount.Text = CStr(AzShopping)
            TXT_ShoppingCount.Visible = True

            'Move counter to Icon on button bar
            For b As Integer = 0 To 11
                Dim mainTiles() As Control = Me.Controls.Find("BTN_Command" & CStr(b + 1), True)
                Dim posi As PictureBox = DirectCast(mainTiles(0), PictureBox)
                If LANG_CommandButtons(b) = CL_Shopping Then
                    TXT_ShoppingCount.Top = mainTiles(0).Top + mainTiles(0).Height - TXT_ShoppingCount.Height
                    TXT_ShoppingCount.Left = mainTiles(0).Left + mainTiles(0).Width - TXT_ShoppingCount.Width
                End If
            Next
        Else
            TXT_ShoppingCount.Visible = False
        End If

        Me.Refresh()

    End Sub

    ''' <summary>
    ''' Mouse movement over the HUD panels, their lines or the state display removes the blender and
    ''' shows the clock if Show_Clock is set. Nothing happens while manual focus is on without an
    ''' override, or when UIButtonsRemoval is off.
    ''' </summary>
    Private Sub RemoveBlender_MouseMove(sender As Object, e As MouseEventArgs) Handles Panel_DestinationDisplay.MouseMove, Panel_PositionDisplay.MouseMove, POS_BottomLine.MouseMove, POS_TopLine.MouseMove, DES_BottomLine.MouseMove, DES_TopLine.MouseMove, DISP_POS_State.MouseMove

        If ManualFocus = True And ManualOverride = False Then Exit Sub
        If UIButtonsRemoval = False Then Exit Sub

        'Keep the blender while this panel is the active window and the blender is collapsed.
        Try
        ' If the GetActiveWindow entry point cannot be resolved, the exception is swallowed, the
        ' check is skipped and removal goes ahead.
        If GetActiveWindow() = Me.Handle And Blender1.Height = 0 Then Exit Sub
        Catch ex As EntryPointNotFoundException
        End Try

        RemoveUIBlender()

        If Show_Clock = True Then
            TXT_Time.Visible = True
            TXT_Date.Visible = True
        End If

    End Sub

    ''' <summary>
    ''' Draws a border in VELRELIN_Color around the size button that matches HUD_Size: −1 small, 0
    ''' medium, 1 large. Any other value draws no border. Matching uses the control Name string, so
    ''' renaming a button removes its border.
    ''' </summary>
    Private Sub HUD_Size_Paint(ByVal sender As Object, ByVal e As PaintEventArgs) Handles HUD_Small.Paint, HUD_Medium.Paint, HUD_Large.Paint

        Dim ButtonSender As Control = DirectCast(sender, Control)

        If HUD_Size = -1 AndAlso ButtonSender.Name = "HUD_Small" Then
            ControlPaint.DrawBorder(e.Graphics, ButtonSender.ClientRectangle, VELRELIN_Color, ButtonBorderStyle.Solid)
        End If

        If HUD_Size = 0 AndAlso ButtonSender.Name = "HUD_Medium" Then
            ControlPaint.DrawBorder(e.Graphics, ButtonSender.ClientRectangle, VELRELIN_Color, ButtonBorderStyle.Solid)
        End If

        If HUD_Size = 1 AndAlso ButtonSender.Name = "HUD_Large" Then
            ControlPaint.DrawBorder(e.Graphics, ButtonSender.ClientRectangle, VELRELIN_Color, ButtonBorderStyle.Solid)
        End If

    End Sub

    ''' <summary>
    ''' With manual focus on and no override, the click only calls ED_Activate and changes nothing.
    ''' A click on the size already active returns early without a sound or a save.
    ''' </summary>
    Sub HUD_Small_Click(sender As Object, e As EventArgs) Handles HUD_Small.Click

        If ManualFocus = True And ManualOverride = False Then
            ED_Activate()
            Exit Sub
        End If

        If HUD_Size = -1 Then Exit Sub
        ' A Nothing sender applies the small size without the click sound, so the method can also
        ' be called from code.
        If Not IsNothing(sender) Then Play_Click()
        HUD_Size = -1

        'Adjust HUD Height
        Panel_PositionDisplay.Height = CInt(HUD_BaseHeight * 0.6)
        ' 60% of the base height, for example 200 → 120. The side test then compares Ar_DBPanel(1,
        ' 4) with the vertical middle of ScreenSize, for example below 540 on a screen at Y 0 that
        ' is 1080 high, which takes the upper-half branch.
        Panel_DestinationDisplay.Height = CInt(HUD_BaseHeight * 0.6)

        'Check which side is HUD is on
        If Ar_DBPanel(1, 4) < ScreenSize.Y + ScreenSize.Height / 2 Then

            'Adjust Lines to Panels.

            POS_BottomLine.Top = Panel_PositionDisplay.Top + Panel_PositionDisplay.Height
            ' In the upper half the panels keep their Top and the bottom lines follow the new
            ' height. Both bottom lines use Panel_PositionDisplay's geometry, so they end up
            ' level.
            DES_BottomLine.Top = Panel_PositionDisplay.Top + Panel_PositionDisplay.Height

            If BTN_DB_Option1.Visible = True Then
                ' The option buttons sit below the warning label with a 5-pixel gap, framed by the
                ' two menu lines. They are moved only while visible.
                BTN_DB_Option1.Top = POS_BottomLine.Top + POS_BottomLine.Height + POS_Warning.Height + 5
                BTN_DB_Option2.Top = BTN_DB_Option1.Top
                Menu_POS_TopLine.Top = BTN_DB_Option1.Top - Menu_POS_TopLine.Height
                Menu_POS_BotLine.Top = BTN_DB_Option1.Top + BTN_DB_Option1.Height
            End If

        Else


            ' In the lower half the bottom lines stay fixed and the panels grow or shrink upward,
            ' for example a line at Top 900 and a height of 120 give a panel Top of 780. The top
            ' lines then follow the panels.
            Panel_PositionDisplay.Top = POS_BottomLine.Top - Panel_PositionDisplay.Height
            Panel_DestinationDisplay.Top = DES_BottomLine.Top - Panel_DestinationDisplay.Height

            POS_TopLine.Top = Panel_PositionDisplay.Top - POS_TopLine.Height
            DES_TopLine.Top = Panel_DestinationDisplay.Top - DES_TopLine.Height

            If BTN_DB_Option1.Visible = True Then
                BTN_DB_Option1.Top = POS_TopLine.Top - POS_Warning.Height + 5
                BTN_DB_Option2.Top = BTN_DB_Option1.Top
                Menu_POS_TopLine.Top = BTN_DB_Option1.Top - Menu_POS_TopLine.Height
                Menu_POS_BotLine.Top = BTN_DB_Option1.Top + BTN_DB_Option1.Height
            End If
        End If

        ' Refreshing all three size buttons makes HUD_Size_Paint move the border to the new size.
        ' The data is then redrawn for the new height, and Save_VELRELIN_config runs after each
        ' real size change.
        POS_GIF.Visible = False
        DES_GIF.Visible = False
        HUD_Small.Refresh()
        HUD_Medium.Refresh()
        HUD_Large.Refresh()
        POS_Data_Update()
        DES_Data_Update()
        Panel_PositionDisplay.Refresh()
        Panel_DestinationDisplay.Refresh()
        Save_VELRELIN_config()

    End Sub

    ''' <summary>
    ''' Mirrors HUD_Small_Click, using the full HUD_BaseHeight and HUD_Size 0. The same focus check,
    ''' early return on the current size and optional click sound apply.
    ''' </summary>
    Sub HUD_Medium_Click(sender As Object, e As EventArgs) Handles HUD_Medium.Click

        If ManualFocus = True And ManualOverride = False Then
            ED_Activate()
            Exit Sub
        End If

        If HUD_Size = 0 Then Exit Sub
        If Not IsNothing(sender) Then Play_Click()
        HUD_Size = 0

        'Adjust to standard
        Panel_PositionDisplay.Height = HUD_BaseHeight
        Panel_DestinationDisplay.Height = HUD_BaseHeight

        'Check which side is HUD is on
        If Ar_DBPanel(1, 4) < ScreenSize.Y + ScreenSize.Height / 2 Then

            'Adjust Lines to Panels.
            POS_BottomLine.Top = Panel_PositionDisplay.Top + Panel_PositionDisplay.Height
            DES_BottomLine.Top = Panel_PositionDisplay.Top + Panel_PositionDisplay.Height

            If BTN_DB_Option1.Visible = True Then
                BTN_DB_Option1.Top = POS_BottomLine.Top + POS_BottomLine.Height + POS_Warning.Height + 5
                BTN_DB_Option2.Top = BTN_DB_Option1.Top
                Menu_POS_TopLine.Top = BTN_DB_Option1.Top - Menu_POS_TopLine.Height
                Menu_POS_BotLine.Top = BTN_DB_Option1.Top + BTN_DB_Option1.Height
            End If

        Else

            'Relocate UI
            Panel_PositionDisplay.Top = POS_BottomLine.Top - Panel_PositionDisplay.Height
            ' As in the small handler, the bottom lines anchor the panels and the top lines are
            ' placed above them.
            Panel_DestinationDisplay.Top = DES_BottomLine.Top - Panel_DestinationDisplay.Height

            'Adjust Lines to Panels.
            POS_TopLine.Top = Panel_PositionDisplay.Top - POS_TopLine.Height
            DES_TopLine.Top = Panel_DestinationDisplay.Top - DES_TopLine.Height

            If BTN_DB_Option1.Visible = True Then
                BTN_DB_Option1.Top = POS_TopLine.Top - POS_Warning.Height + 5
                BTN_DB_Option2.Top = BTN_DB_Option1.Top
                Menu_POS_TopLine.Top = BTN_DB_Option1.Top - Menu_POS_TopLine.Height
                Menu_POS_BotLine.Top = BTN_DB_Option1.Top + BTN_DB_Option1.Height
            End If
        End If

        ' The same closing sequence as the small handler: the GIFs are hidden, the size buttons
        ' are repainted, the data is updated and the config is saved.
        POS_GIF.Visible = False
        DES_GIF.Visible = False

        HUD_Small.Refresh()
        HUD_Medium.Refresh()
        HUD_Large.Refresh()
        POS_Data_Update()
        DES_Data_Update()
        Panel_PositionDisplay.Refresh()
        Panel_DestinationDisplay.Refresh()
        Save_VELRELIN_config()

    End Sub

End Class
