' Runs the main-menu buttons of the classic panel form and the drop handling for that form when it
' is dragged by TXT_Route. Most buttons toggle a panel: opening it lights the button in
' VELRELIN_Color with black text, and closing it dims the button and calls ChkEliteProcess then
' ED_Activate. Reset_Main_Buttons is called first by almost every click handler to collapse any
' open submenu. It keeps a top-level button lit only while its panel is open. Hide_Panel closes
' the other panels unless Overlap is set. BTN_Panel_Click must run before a drop does anything,
' because it sets CTRPN to 1 and shows Panel_Cont, and the MouseUp code works on row 1 of
' Ar_DBPanel only while Panel_Cont is visible.
#Region " IMPORTS "

Imports System.Threading
Imports System.Windows.Forms.VisualStyles.VisualStyleElement
Imports Trade_Computer_Extension.MD_SQLite_Database_Access
Imports Trade_Computer_Extension.MD_VELRELIN_Functions
Imports Trade_Computer_Extension.MD_VELRELIN_Subs

#End Region

Partial Public Class Panel_Classic
    Inherits System.Windows.Forms.Form

#Region " Panel_Info - MouseUP "

    ''' <summary>
    ''' move to top or bottom on drop
    ''' </summary>
    Private Sub Panel_info_MouseUp(sender As Object, e As MouseEventArgs) Handles TXT_Route.MouseUp

        ' Drops are handled only while Panel_Cont is open, which BTN_Panel_Click arranges;
        ' otherwise only the clock is redrawn.
        If Panel_Cont.Visible Then
            Dim Def As Long
            ' Def records which half of the screen the panel was in before this drop, read from
            ' the top still stored in Ar_DBPanel(1, 4): 0 means the top half and 1 the bottom
            ' half. For example, with ScreenSize.Y 0 and height 1080, a stored top of 100 is below
            ' the midpoint of 540, so Def becomes 0.
            Def = 1
            If Ar_DBPanel(1, 4) < ScreenSize.Y + ScreenSize.Height / 2 Then Def = 0
            ' The drag flag is cleared before the final position is worked out and stored.
            drag = False
            If Not FreePanelPos Then SetPanelBounds(MonitorID, False)
            ' Top is clamped to the range 0 to ScreenSize.Height - Height so the whole form stays
            ' on screen.
            If Top < 0 Then Top = 0
            If Top + Height > ScreenSize.Height Then Top = ScreenSize.Height - Height
            ' The new position is written to row 1 before the half-crossing checks, so those
            ' checks compare against the dropped position.
            Ar_DBPanel(1, 3) = Left
            Ar_DBPanel(1, 4) = Top
            Panel_Cont.ValueX.Text = Left 'not perfect- needs to be improved so that this is the least x position of a mouse down
            Panel_Cont.ValueY.Text = Top ' not perfect- needs to be improved so that this is the least Y position of a mouse down
            ' The panel moved from the top half to the bottom half. For example, the old top was
            ' 100 (Def 0) and it was dropped at 700, which is above 540. The stored bottom layout
            ' is applied with Setup_Panel, which can change the form's size, so Top is clamped
            ' again and stored again.
            If Def = 0 And Top > ScreenSize.Y + ScreenSize.Height / 2 Then
                Store_PanelData(Panel_Classic_bottom, 1)
                Setup_Panel(Me, 1, False, 0)
                If Top + Height > ScreenSize.Height Then Top = ScreenSize.Height - Height
                Ar_DBPanel(1, 4) = Top
            End If
            ' This is the mirror case: the panel moved from the bottom half to the top half, so
            ' the top layout is applied and Top is clamped at 0.
            If Def = 1 And Top < ScreenSize.Y + ScreenSize.Height / 2 Then
                Store_PanelData(Panel_Classic_top, 1)
                Setup_Panel(Me, 1, False, 0)
                If Top < 0 Then Top = 0
                Ar_DBPanel(1, 4) = Top
            End If
            ' The size, opacity and font values in Panel_Cont are refreshed from columns 5 to 7
            ' after any layout swap, then DB_Panels_ModEntry is called with row 1 already updated.
            Panel_Cont.Value_PanelSize.Text = Ar_DBPanel(1, 5) & " %"
            Panel_Cont.Value_Opacity.Text = Ar_DBPanel(1, 6) & " %"
            Panel_Cont.Value_FontSize.Text = Ar_DBPanel(1, 7) & " %"
            DB_Panels_ModEntry()
            ' A negative HUD_Size shrinks both displays to 0.6 times HUD_BaseHeight and a positive
            ' one enlarges them to 1.5 times; zero leaves the heights as they are. With a base of
            ' 40, the heights become 24 or 60.
            If HUD_Size <> 0 Then
                If HUD_Size < 0 Then
                    Panel_PositionDisplay.Height = HUD_BaseHeight * 0.6
                    Panel_DestinationDisplay.Height = HUD_BaseHeight * 0.6
                Else
                    Panel_PositionDisplay.Height = HUD_BaseHeight * 1.5
                    Panel_DestinationDisplay.Height = HUD_BaseHeight * 1.5
                End If
            End If
            ' A panel in the top half grows downward, so the bottom lines are moved under the
            ' position display. A panel in the bottom half grows upward, so the displays are
            ' raised until their lower edges sit on the bottom lines, and the top lines are placed
            ' just above them.
            If Ar_DBPanel(1, 4) < ScreenSize.Y + ScreenSize.Height / 2 Then
                POS_BottomLine.Top = Panel_PositionDisplay.Top + Panel_PositionDisplay.Height
                DES_BottomLine.Top = Panel_PositionDisplay.Top + Panel_PositionDisplay.Height
            Else
                Panel_PositionDisplay.Top = POS_BottomLine.Top - Panel_PositionDisplay.Height
                Panel_DestinationDisplay.Top = DES_BottomLine.Top - Panel_DestinationDisplay.Height
                POS_TopLine.Top = Panel_PositionDisplay.Top - POS_TopLine.Height
                DES_TopLine.Top = Panel_DestinationDisplay.Top - DES_TopLine.Height
            End If
        End If
        If Show_Clock = True Then Display_Clock()
    End Sub

#End Region

#Region " CONTROL BUTTON "

    ''' <summary>
    ''' main menu Control
    ''' </summary>
    Private Sub BTN_Control_Click(sender As Object, e As EventArgs) Handles BTN_Control.Click
        ' Nothing happens while Panel_Cont is open. If BTN_Quit is showing, the menu is already
        ' open, so this click closes it and hands focus back.
        If Not Panel_Cont.Visible Then
            If BTN_Quit.Visible Then
                Reset_Main_Buttons()
                ChkEliteProcess()
                ED_Activate()
            Else
                Reset_Main_Buttons()
                Menu_Control_Topline.Visible = True
                Menu_Control_BotLine.Visible = True
                ' The end value of a VB For loop is read once, so the bottom line first jumps up
                ' to the top line and then slides back down one pixel per step to where it began.
                ' For example, lines at 30 and 90 give 61 steps. DoEvents repaints the form after
                ' each step.
                For v As Integer = Menu_Control_Topline.Top To Menu_Control_BotLine.Top
                    Menu_Control_BotLine.Top = v
                    Application.DoEvents()
                Next
                ' The Options button starts lit if its panel is already open.
                If Panel_Options.Visible Then
                    BTN_Options.BackColor = VELRELIN_Color
                    BTN_Options.ForeColor = Color.Black
                End If
                BTN_Options.Visible = True
                ' DoEvents paints each newly shown button before Thread.Sleep blocks the UI thread
                ' for 50 ms, so Options, Panel and Quit appear one after another.
                Application.DoEvents()
                Thread.Sleep(50)
                If Panel_Cont.Visible And TXT_Route.Text = "MAIN UI" Then
                    BTN_Panel.BackColor = VELRELIN_Color
                    BTN_Panel.ForeColor = Color.Black
                End If
                BTN_Panel.Visible = True
                Application.DoEvents()
                Thread.Sleep(50)
                BTN_Quit.Visible = True
            End If
        End If
    End Sub


    ''' <summary>
    ''' While the clock is shown, hovering puts CL_Control back on the button; MouseLeave calls
    ''' Display_Clock again.
    ''' </summary>
    Private Sub BTN_Control_MouseMove(sender As Object, e As MouseEventArgs) Handles BTN_Control.MouseMove
        If Show_Clock Then BTN_Control.Text = CL_Control
        Button_Highlight(sender)
    End Sub

    Private Sub BTN_Control_MouseLeave(sender As Object, e As EventArgs) Handles BTN_Control.MouseLeave
        ' The button is dimmed only when none of its submenu buttons or panels are open, so it
        ' stays lit while the menu is in use.
        If Not BTN_Options.Visible And Not Panel_Cont.Visible And Not Panel_Options.Visible Then
            BTN_Control.BackColor = Color.Black
            BTN_Control.ForeColor = Color.White
            If Show_Clock Then Display_Clock()
            ChkEliteProcess()
            ED_Activate()
        End If
    End Sub

#End Region

#Region " RESET MAIN BUTTONS "

    ''' <summary>
    ''' Hides every submenu button and menu line and returns the submenu buttons to the dark colour.
    ''' A top-level button is dimmed only when its panel is closed. BTN_Routes stays lit while
    ''' either route panel is open.
    ''' </summary>
    Public Sub Reset_Main_Buttons()
        BTN_Quit.Visible = False
        Menu_Control_BotLine.Visible = False
        Menu_Control_Topline.Visible = False
        Menu_Database_BotLine.Visible = False
        Menu_Database_TopLine.Visible = False
        Menu_Commodities_BotLine.Visible = False
        Menu_Commodities_TopLine.Visible = False
        Menu_Routes_BotLine.Visible = False
        Menu_Routes_TopLine.Visible = False
        Menu_POS_TopLine.Visible = False
        Menu_POS_BotLine.Visible = False
        BTN_Panel.Visible = False
        BTN_Options.Visible = False
        BTN_DB_Stations.Visible = False
        BTN_DB_Wares.Visible = False
        BTN_DB_Locations.Visible = False
        BTN_View.Visible = False
        BTN_Scan.Visible = False
        BTN_Finder.Visible = False
        BTN_Planner.Visible = False

        BTN_Options.BackColor = VELRELIN_Color_Dark
        BTN_Options.ForeColor = Color.White
        BTN_Panel.BackColor = VELRELIN_Color_Dark
        BTN_Panel.ForeColor = Color.White
        BTN_DB_Locations.BackColor = VELRELIN_Color_Dark
        BTN_DB_Locations.ForeColor = Color.White
        BTN_DB_Stations.BackColor = VELRELIN_Color_Dark
        BTN_DB_Stations.ForeColor = Color.White
        BTN_DB_Wares.BackColor = VELRELIN_Color_Dark
        BTN_DB_Wares.ForeColor = Color.White
        BTN_Scan.BackColor = VELRELIN_Color_Dark
        BTN_Scan.ForeColor = Color.White
        BTN_View.BackColor = VELRELIN_Color_Dark
        BTN_View.ForeColor = Color.White
        BTN_Finder.BackColor = VELRELIN_Color_Dark
        BTN_Finder.ForeColor = Color.White
        BTN_Planner.BackColor = VELRELIN_Color_Dark
        BTN_Planner.ForeColor = Color.White

        BTN_DB_Option1.BackColor = VELRELIN_Color_Dark
        BTN_DB_Option2.BackColor = VELRELIN_Color_Dark
        BTN_DB_Option1.ForeColor = Color.White
        BTN_DB_Option2.ForeColor = Color.White

        If Not Panel_Options.Visible Then
            BTN_Control.BackColor = Color.Black
            BTN_Control.ForeColor = Color.White
        End If
        If Not Panel_Database.Visible Then
            BTN_Database.BackColor = Color.Black
            BTN_Database.ForeColor = Color.White
        End If
        If Not Panel_Commodities.Visible Then
            BTN_Commodities.BackColor = Color.Black
            BTN_Commodities.ForeColor = Color.White
        End If
        If Not Panel_Route_Finder.Visible And Not Panel_Route_Planner.Visible Then
            BTN_Routes.BackColor = Color.Black
            BTN_Routes.ForeColor = Color.White
        End If
    End Sub

#End Region

#Region " HIDE PANEL "

    ''' <summary>
    ''' Hides every listed panel whose Name differs from PanelName and dims that panel's button.
    ''' When Overlap is True, nothing is hidden, so several panels can stay open. For example,
    ''' Hide_Panel(Panel_Personal.Name) closes an open Panel_Database but leaves Panel_Personal
    ''' alone. A name that matches no listed panel, such as Panel_Cartography's, closes all of them.
    ''' </summary>
    Public Sub Hide_Panel(PanelName As String)
        If Overlap = False Then
            If Panel_Database.Visible = True And Not PanelName = Panel_Database.Name Then
                Panel_Database.Hide()
                Button_Dehighlight(BTN_Database)
            End If
            If Panel_Navigation.Visible = True And Not PanelName = Panel_Navigation.Name Then
                Panel_Navigation.Hide()
                Button_Dehighlight(BTN_Navigation)
            End If
            If Panel_Commodities.Visible = True And Not PanelName = Panel_Commodities.Name Then
                Panel_Commodities.Hide()
                Button_Dehighlight(BTN_Commodities)
            End If
            If Panel_Route_Finder.Visible = True And Not PanelName = Panel_Route_Finder.Name Then
                Panel_Route_Finder.Hide()
                Button_Dehighlight(BTN_Routes)
            End If
            ' Both route panels share BTN_Routes, so hiding either one dims the same button.
            If Panel_Route_Planner.Visible = True And Not PanelName = Panel_Route_Planner.Name Then
                Panel_Route_Planner.Hide()
                Button_Dehighlight(BTN_Routes)
            End If
            If Panel_Trade_Overview.Visible = True And Not PanelName = Panel_Trade_Overview.Name Then
                Panel_Trade_Overview.Hide()
                Button_Dehighlight(BTN_Trade)
            End If
            If Panel_Personal.Visible = True And Not PanelName = Panel_Personal.Name Then
                Panel_Personal.Hide()
                Button_Dehighlight(BTN_Personal)
            End If
            If Panel_Notes.Visible = True And Not PanelName = Panel_Notes.Name Then
                Panel_Notes.Hide()
                Button_Dehighlight(BTN_Notes)
            End If
            If Panel_Factions.Visible = True And Not PanelName = Panel_Factions.Name Then
                Panel_Factions.Hide()
                Button_Dehighlight(BTN_Factions)
            End If
            If Panel_Shopping.Visible = True And Not PanelName = Panel_Shopping.Name Then
                Panel_Shopping.Hide()
                Button_Dehighlight(BTN_Shopping)
            End If
            If Panel_Missions.Visible = True And Not PanelName = Panel_Missions.Name Then
                Panel_Missions.Hide()
                Button_Dehighlight(BTN_Missions)
            End If
        End If
    End Sub

#End Region

#Region " BTN OPTIONS "

    ''' <summary>
    ''' Options BTN
    ''' </summary>
    Private Sub BTN_Options_Click(sender As Object, e As EventArgs) Handles BTN_Options.Click ' options menu
        ' Reset_Main_Buttons dims BTN_Control unless Panel_Options is visible, so BTN_Control is
        ' lit again here once the options panel opens. If the panel is already open, the click
        ' only collapses the menu.
        Reset_Main_Buttons()
        If Not Panel_Options.Visible Then
            BTN_Options.Visible = False
            BTN_Panel.Visible = False
            BTN_Quit.Visible = False
            Application.DoEvents()
            Panel_Options.Show()
            BTN_Control.BackColor = VELRELIN_Color
            BTN_Control.ForeColor = Color.Black
        End If
    End Sub

    Private Sub BTN_Options_MouseMove(sender As Object, e As MouseEventArgs) Handles BTN_Options.MouseMove
        Button_Highlight(sender)
    End Sub

    Private Sub BTN_Options_MouseLeave(sender As Object, e As EventArgs) Handles BTN_Options.MouseLeave
        BTN_Options.BackColor = VELRELIN_Color_Dark
        BTN_Options.ForeColor = Color.White
    End Sub

#End Region

#Region " BTN PANEL "

    ''' <summary>
    ''' Panel BTN
    ''' </summary>
    Private Sub BTN_Panel_Click(sender As Object, e As EventArgs) Handles BTN_Panel.Click
        ' CTRPN = 1 makes Panel_Cont work on row 1 of Ar_DBPanel, the same row the drop handler
        ' updates. TXT_Route shows CTRString on top of the form and acts as the handle whose
        ' MouseUp ends a move.
        Reset_Main_Buttons()
        If Not Panel_Cont.Visible Then
            CTRPanel = Me
            CTRPN = 1
            CTRString = "MAIN UI"
            TXT_Route.Text = CTRString
            TXT_Route.BringToFront()
            TXT_Route.Visible = True
            ' When EventReporter is on, that panel's info area and log are shown while the layout
            ' is being adjusted.
            If EventReporter Then
                Panel_EventReporter.Panel_Info.Visible = True
                Panel_EventReporter.Event_Log.Visible = True
            End If
            Panel_Cont.Show()
        End If
        BTN_Options.Visible = False
        BTN_Quit.Visible = False
        BTN_Panel.Visible = False
        If Show_Clock Then Display_Clock()
    End Sub

    Private Sub BTN_Panel_MouseLeave(sender As Object, e As EventArgs) Handles BTN_Panel.MouseLeave
        BTN_Panel.BackColor = VELRELIN_Color_Dark
        BTN_Panel.ForeColor = Color.White
    End Sub


    Private Sub BTN_Panel_MouseMove(sender As Object, e As MouseEventArgs) Handles BTN_Panel.MouseMove
        Button_Highlight(sender)
    End Sub

#End Region

#Region " BTN QUIT "

    ''' <summary>
    ''' quit velrelin
    ''' </summary>
    Private Sub BTN_Quit_Click(sender As Object, e As EventArgs) Handles BTN_Quit.Click
        ' Open_Click runs before the shutdown sequence in Exit_VELRELIN.
        Open_Click()
        Exit_VELRELIN()
    End Sub

    Private Sub BTN_Quit_MouseMove(sender As Object, e As MouseEventArgs) Handles BTN_Quit.MouseMove
        Button_Highlight(sender)
    End Sub

    Private Sub BTN_Quit_MouseLeave(sender As Object, e As EventArgs) Handles BTN_Quit.MouseLeave
        BTN_Quit.BackColor = VELRELIN_Color_Dark
        BTN_Quit.ForeColor = Color.White
    End Sub

    ''' <summary>
    ''' Shuts the application down. It sets AppExit, saves the optional shopping list and FSS
    ''' signals, and saves the config. It then adds the session time to the player and the current
    ''' ship, and saves history and player data. Finally it stops logging, the journal timer and the
    ''' hotkeys before ending the process.
    ''' </summary>
    Public Sub Exit_VELRELIN()
        AppExit = True
        If AzShopping > 0 Then Panel_Shopping.Save_ShopList(AppPath + "\Shop\autosave.tsl")
        If FSSSignals.Count > 0 Then Scan_Elite.Save_FSSSignals(AppPath + "\Signals.velrelin")
        Config_File.Save_VELRELIN_config()
        ' The start time is subtracted from Date.UtcNow, so VELRELINStartTime and ShipTime must be
        ' UTC times for the minute counts to be right.
        Player.VELRELINTime += DateDiff(DateInterval.Minute, VELRELINStartTime, Date.UtcNow)
        Player.LastSessionPlayed = LastEDSessionStarted
        ' Only the first ship whose ID matches the current ship gets the elapsed ship minutes in
        ' column 8. If no ship matches, nothing is added.
        For Z As Integer = 1 To AzPlayerShips
            If CurrentShip.ShipID = Ar_PlayerShips(Z, 1) Then
                Ar_PlayerShips(Z, 8) += DateDiff(DateInterval.Minute, ShipTime, Date.UtcNow)
                Exit For
            End If
        Next

        ' History is saved when it is empty or when the current balance differs from the balance
        ' in column 2 of the last entry, so an unchanged balance adds no entry.
        If AzHistory = 0 Then
            Save_History()
        Else
            If Player.BalanceTotal <> CDec(Ar_History(AzHistory, 2)) Then
                Save_History()
            End If
        End If

        Export_Visited_StarSystems()
        Save_Player_Data()
        NetLog_Stop()
        JournalCheckDelay.Stop()
        Unregister_HotKeys()
        VELRELIN_start = True
        ' The config is saved a second time so the VELRELIN_start value set just above is written too.
        Config_File.Save_VELRELIN_config()
        Try
            ' Environment.Exit ends the process with exit code -1; if it throws, the stack trace
            ' is shown in a message box.
            Environment.Exit(-1)
        Catch ex As Exception
            MessageBox.Show(ex.StackTrace)
        End Try
    End Sub

#End Region

#Region " BTN DATABASE "

    ''' <summary>
    ''' Database btn
    ''' </summary>
    Private Sub BTN_Database_Click(sender As Object, e As EventArgs) Handles BTN_Database.Click 'database menu
        ' Lock_visible is set by MouseMove when NetLog_DataCheck is false or TS_Preview is on, and
        ' while it is set clicks are ignored.
        If Not Lock_visible Then
            Reset_Main_Buttons()
            If Panel_Database.Visible Then
                Button_Dehighlight(BTN_Database)
                Panel_Database.Hide()
                ChkEliteProcess()
                ED_Activate()
            Else
                BTN_Database.BackColor = VELRELIN_Color
                BTN_Database.ForeColor = Color.Black
                ' The standby text is painted by DoEvents before Panel_Database.Show, which may
                ' take a moment, and is hidden again afterwards.
                TXT_Standby.Visible = True
                TXT_Standby.BringToFront()
                Application.DoEvents()
                Panel_Database.Show()
                TXT_Standby.Visible = False
            End If
        End If
    End Sub

    Private Sub BTN_Database_MouseMove(sender As Object, e As MouseEventArgs) Handles BTN_Database.MouseMove
        Button_Highlight(sender)
        ' The button shows the localized LOCKED text and stays locked until MouseLeave clears it
        ' while the panel is closed.
        If (Not NetLog_DataCheck) Or TS_Preview Then
            BTN_Database.Text = CheckLang("LOCKED") 'locked
            Lock_visible = True
        End If
    End Sub

    Private Sub BTN_Database_MouseLeave(sender As Object, e As EventArgs) Handles BTN_Database.MouseLeave
        If Not Panel_Database.Visible Then
            Button_Dehighlight(sender)
            BTN_Database.Text = CheckLang("DATABASE") 'database
            Lock_visible = False
        End If
    End Sub

#End Region

#Region " BTN FACTIONS "

    ''' <summary>
    ''' BTN FACTIONS
    ''' </summary>
    Private Sub BTN_Factions_Click(sender As Object, e As EventArgs) Handles BTN_Factions.Click
        ' Unlike the Cartography and Personal buttons, this toggle does not call Hide_Panel, so
        ' other panels stay open.
        Reset_Main_Buttons()
        If Panel_Factions.Visible Then
            Button_Dehighlight(BTN_Factions)
            Panel_Factions.Hide()
            ChkEliteProcess()
            ED_Activate()
        Else
            BTN_Factions.BackColor = VELRELIN_Color
            BTN_Factions.ForeColor = Color.Black
            TXT_Standby.Visible = True
            TXT_Standby.BringToFront()
            Application.DoEvents()
            Panel_Factions.Show()
            TXT_Standby.Visible = False
        End If
    End Sub

    Private Sub BTN_Factions_MouseMove(sender As Object, e As MouseEventArgs) Handles BTN_Factions.MouseMove
        Button_Highlight(sender)
    End Sub

    Private Sub BTN_Factions_MouseLeave(sender As Object, e As EventArgs) Handles BTN_Factions.MouseLeave
        ' An open panel keeps its button lit; only a closed panel's button is dimmed and focus
        ' handed back.
        If Not Panel_Factions.Visible Then
            Button_Dehighlight(BTN_Factions)
            ChkEliteProcess()
            ED_Activate()
        End If
    End Sub

#End Region

#Region " BTN DB CARTOGRAPHY "

    ''' <summary>
    ''' db cartography
    ''' </summary>
    Private Sub BTN_DB_Cartography_Click(sender As Object, e As EventArgs) Handles BTN_Cartography.Click
        Reset_Main_Buttons()
        If Not Panel_Cartography.Visible Then
            ' Hide_Panel closes the other panels first unless Overlap is set. Panel_Cartography is
            ' not in its list, so every listed panel is closed.
            Hide_Panel(Panel_Cartography.Name)
            BTN_Cartography.BackColor = VELRELIN_Color
            BTN_Cartography.ForeColor = Color.Black
            TXT_Standby.Visible = True
            TXT_Standby.BringToFront()
            Application.DoEvents()
            Panel_Cartography.Show()
            TXT_Standby.Visible = False
        Else
            Button_Dehighlight(BTN_Cartography)
            Panel_Cartography.Hide()
            ChkEliteProcess()
            ED_Activate()
        End If
    End Sub

    Private Sub BTN_DB_Cartography_MouseMove(sender As Object, e As MouseEventArgs) Handles BTN_Cartography.MouseMove
        Button_Highlight(sender)
    End Sub

    Private Sub BTN_DB_Cartography_MouseLeave(sender As Object, e As EventArgs) Handles BTN_Cartography.MouseLeave
        If Not Panel_Cartography.Visible Then
            Button_Dehighlight(sender)
            ChkEliteProcess()
            ED_Activate()
        End If
    End Sub

#End Region

#Region " BTN PERSONAL "

    ''' <summary>
    ''' BTN PERSONAL
    ''' </summary>
    Private Sub BTN_Personal_Click(sender As Object, e As EventArgs) Handles BTN_Personal.Click
        Reset_Main_Buttons()
        ' Hide_Panel closes every other listed panel unless Overlap is set; Panel_Personal is
        ' skipped because its own name is passed.
        If Not Panel_Personal.Visible Then
            Hide_Panel(Panel_Personal.Name)
            BTN_Personal.BackColor = VELRELIN_Color
            BTN_Personal.ForeColor = Color.Black
            TXT_Standby.Visible = True
            TXT_Standby.BringToFront()
            Application.DoEvents()
            Panel_Personal.Show()
            TXT_Standby.Visible = False
        Else
            BTN_Personal.BackColor = Color.Black
            BTN_Personal.ForeColor = Color.White
            Panel_Personal.Hide()
            ChkEliteProcess()
            ED_Activate()
        End If
    End Sub

    Private Sub BTN_Personal_MouseMove(sender As Object, e As MouseEventArgs) Handles BTN_Personal.MouseMove
        Button_Highlight(sender)
    End Sub

    Private Sub BTN_Personal_MouseLeave(sender As Object, e As EventArgs) Handles BTN_Personal.MouseLeave
        ' The dimming and focus handover happen only while Panel_Personal is closed, matching the
        ' other toggle buttons.
        If Not Panel_Personal.Visible Then
            Button_Dehighlight(sender)
            ChkEliteProcess()
            ED_Activate()
        End If
    End Sub

#End Region

End Class
