' Runs the main form's top-level buttons: the control-panel toggle, quit, the database, factions,
' cartography and navigation menu icons, and the note shortcut. The menu icon click handlers share
' one pattern. A hidden panel is opened by calling Hide_Panel with its name, showing TXT_Standby,
' pumping messages, showing the panel and then hiding the standby text. An open panel is hidden,
' and ChkEliteProcess and ED_Activate are called. Their MouseMove handlers highlight the icon and
' show or hide TXT_MenuInfo, and their MouseLeave handlers undo this unless the panel is open.
' Exit_VELRELIN saves shop, signal, config, history, ship-time and player data in a fixed order
' before ending the process with Environment.Exit.
Partial Public Class Panel_MainUI
    Inherits System.Windows.Forms.Form

#Region "MainButtons"

    ''' <summary>
    ''' The setup block runs only while Panel_Cont is hidden, so a second click while it is open
    ''' does not redo it.
    ''' </summary>
    Private Sub BTN_Panel_Click(sender As Object, e As EventArgs) Handles BTN_Panel.Click    'CONTROL
        Reset_Main_Buttons()
        If Panel_Cont.Visible = False Then
            CTRPanel = Me
            CTRPN = 1
            CTRString = "MAIN UI"
            BTN_Locked.Text = CTRString
            BTN_Locked.Visible = True
            If EventReporter = True Then
                Panel_EventReporter.Panel_Info.Visible = True
                Panel_EventReporter.Event_Log.Visible = True
            End If
            Panel_Cont.Show()
            COM_Edit1_WD3.Visible = True
            COM_Edit2_WD3.Visible = True
            COM_Edit3_WD3.Visible = True
            COM_Edit4_WD3.Visible = True
            COM_Edit5_WD3.Visible = True
            COM_Edit6_WD3.Visible = True
            COM_Edit7_WD3.Visible = True
            COM_Edit8_WD3.Visible = True
            COM_Edit9_WD3.Visible = True
            COM_Edit10_WD3.Visible = True
            COM_Edit11_WD3.Visible = True
            COM_Edit12_WD3.Visible = True
            ' The twelve BTN_Command visibility states are copied into BTN1Visible to BTN12Visible
            ' before the block below forces every one visible; taken after it, the copies would
            ' all be True.
            BTN1Visible = BTN_Command1.Visible
            BTN2Visible = BTN_Command2.Visible
            BTN3Visible = BTN_Command3.Visible
            BTN4Visible = BTN_Command4.Visible
            BTN5Visible = BTN_Command5.Visible
            BTN6Visible = BTN_Command6.Visible
            BTN7Visible = BTN_Command7.Visible
            BTN8Visible = BTN_Command8.Visible
            BTN9Visible = BTN_Command9.Visible
            BTN10Visible = BTN_Command10.Visible
            BTN11Visible = BTN_Command11.Visible
            BTN12Visible = BTN_Command12.Visible
            ' All twelve named icons are de-highlighted, CONTROL included, because the control
            ' panel takes over the main view.
            Icon_DeHighlight("CONTROL")
            Icon_DeHighlight("DATABASE")
            Icon_DeHighlight("CARTOGRAPHY")
            Icon_DeHighlight("NAVIGATION")
            Icon_DeHighlight("FACTIONS")
            Icon_DeHighlight("PERSONAL")
            Icon_DeHighlight("NOTES")
            Icon_DeHighlight("COMMODITIES")
            Icon_DeHighlight("MINIMAP")
            Icon_DeHighlight("ROUTES")
            Icon_DeHighlight("MISSIONS")
            Icon_DeHighlight("SHOPPING")
            BTN_Command1.Visible = True
            BTN_Command2.Visible = True
            BTN_Command3.Visible = True
            BTN_Command4.Visible = True
            BTN_Command5.Visible = True
            BTN_Command6.Visible = True
            BTN_Command7.Visible = True
            BTN_Command8.Visible = True
            BTN_Command9.Visible = True
            BTN_Command10.Visible = True
            BTN_Command11.Visible = True
            BTN_Command12.Visible = True
            LB_Buttons.Visible = False
            If UIButtonsRemoval = True Then UIActiveCheck.Enabled = False
        End If
        ' These three buttons are hidden whether or not the setup block ran.
        BTN_Options.Visible = False
        BTN_Quit.Visible = False
        BTN_Panel.Visible = False
        If Show_Clock = True Then Display_Clock()
    End Sub

    ''' <summary>
    ''' Restores the dark back colour and white text that Button_Highlight replaced during
    ''' MouseMove.
    ''' </summary>
    Private Sub BTN_Panel_MouseLeave(sender As Object, e As EventArgs) Handles BTN_Panel.MouseLeave
        BTN_Panel.BackColor = VELRELIN_Color_Dark
        BTN_Panel.ForeColor = Color.White
    End Sub

    Private Sub BTN_Panel_MouseMove(sender As Object, e As MouseEventArgs) Handles BTN_Panel.MouseMove 'CONTROL
        Button_Highlight(sender)
    End Sub

#End Region

#Region "SettingsMenu"

    Private Sub BTN_Quit_Click(sender As Object, e As EventArgs) Handles BTN_Quit.Click
        ' Exit_VELRELIN ends the process, so nothing placed after this call would run.
        Open_Click()
        Exit_VELRELIN()
    End Sub

    Private Sub BTN_Quit_MouseMove(sender As Object, e As MouseEventArgs) Handles BTN_Quit.MouseMove
        Button_Highlight(sender)
    End Sub

    ''' <summary>
    ''' Unlike BTN_Panel's leave handler, this one also calls ChkEliteProcess and ED_Activate.
    ''' </summary>
    Private Sub BTN_Quit_MouseLeave(sender As Object, e As EventArgs) Handles BTN_Quit.MouseLeave
        BTN_Quit.BackColor = VELRELIN_Color_Dark
        BTN_Quit.ForeColor = Color.White
        ChkEliteProcess()
        ED_Activate()
    End Sub

    ''' <summary>
    ''' AppExit is set and the NetLog and JournalCheckDelay are stopped before any file is written.
    ''' </summary>
    Public Sub Exit_VELRELIN()
        AppExit = True
        NetLog_Stop()
        JournalCheckDelay.Stop()
        ' Files are written only when there is something to keep: the shop autosave needs
        ' AzShopping above 0, and the signals file needs at least one entry in FSSSignals.
        If AzShopping > 0 Then Panel_Shopping.Save_ShopList(AppPath & "\Shop\autosave.tsl")
        If FSSSignals.Count > 0 Then Scan_Elite.Save_FSSSignals(AppPath & "\Signals.velrelin")
        Config_File.Save_VELRELIN_config()
        Player.LastSessionPlayed = LastEDSessionStarted
        ' Adds whole minutes since VELRELINStartTime and drops any part minute. A session from 10:00:00
        ' to 11:29:40 adds 89.
        Player.VELRELINTime += DateDiff(DateInterval.Minute, VELRELINStartTime, Date.UtcNow)
        ' History is saved when no entry exists yet, or when the balance differs from column 2 of
        ' the last entry. If that entry holds 1,000,000 and BalanceTotal is 1,250,000, a save
        ' runs; if both are 1,000,000, it is skipped.
        If AzHistory = 0 Then
            Save_History()
        ElseIf Player.BalanceTotal <> CDec(Ar_History(AzHistory, 2)) Then
            Save_History()
        End If
        ' Ar_PlayerShips is walked from index 1 to AzPlayerShips. Minutes since ShipTime go to
        ' column 8 of the first row whose column 1 equals CurrentShip.ShipID. With no match, or
        ' with AzPlayerShips at 0, no time is added.
        For i As Integer = 1 To AzPlayerShips
            If CurrentShip.ShipID = Ar_PlayerShips(i, 1) Then
                Ar_PlayerShips(i, 8) += DateDiff(DateInterval.Minute, ShipTime, Date.UtcNow)
                Exit For
            End If
        Next
        Save_Player_Data()
        Export_Visited_StarSystems()
        Unregister_HotKeys()
        ' VELRELIN_start is set just before the second config save, so the saved config holds this
        ' value. The first save comes before it.
        VELRELIN_start = True
        Config_File.Save_VELRELIN_config()
        ' Environment.Exit ends the process with exit code -1; the Catch only shows the stack
        ' trace if the call throws.
        Try
            Environment.Exit(-1)
        Catch ex As Exception
            MessageBox.Show(ex.StackTrace)
        End Try
    End Sub

#End Region

#Region "DatabaseList"

    ''' <summary>
    ''' Has no parameters and no Handles clause. It stops only when NetLog_DataCheck is False and
    ''' TS_Preview is True together; unlike the other menus, it does not call Reset_Main_Buttons.
    ''' </summary>
    Private Sub BTN_Database_Click()
        If NetLog_DataCheck = False And TS_Preview = True Then Exit Sub
        If Panel_Database.Visible = False Then
            Hide_Panel(Panel_Database.Name)
            TXT_Standby.Visible = True
            TXT_Standby.BringToFront()
            ' DoEvents lets TXT_Standby paint before Panel_Database.Show runs, so the standby text
            ' is on screen while the panel loads.
            Application.DoEvents()
            Panel_Database.Show()
            TXT_Standby.Visible = False
        Else
            Panel_Database.Hide()
            ChkEliteProcess()
            ED_Activate()
        End If
    End Sub

    Private Sub BTN_Database_MouseMove(ctrl As Control)
        ' Skips a control whose back colour is already VELRELIN_Color, so a highlighted icon is not
        ' highlighted again.
        If NetLog_DataCheck = True And TS_Preview = False And ctrl.BackColor <> VELRELIN_Color Then
            ' The tooltip appears only when BTN_DB_Stations is hidden as well; otherwise
            ' TXT_MenuInfo is hidden, but the icon is still highlighted.
            If Show_ToolTips = True And BTN_DB_Stations.Visible = False Then
                Display_MenuInfo(ctrl)
            Else
                TXT_MenuInfo.Visible = False
            End If
            Icon_Highlight(CL_Database)
        End If
    End Sub

    ''' <summary>
    ''' The highlight is kept while either Panel_Database or Panel_Cont is visible, where the other
    ''' menus check only their own panel.
    ''' </summary>
    Private Sub BTN_Database_MouseLeave()
        If Panel_Database.Visible = True Or Panel_Cont.Visible = True Then Exit Sub
        Icon_DeHighlight(CL_Database)
        TXT_MenuInfo.Visible = False
        Refresh()
        If Show_Clock = True Then
            TXT_Time.Visible = True
            Display_Clock()
        End If
        ChkEliteProcess()
        ED_Activate()
    End Sub

#End Region

#Region "Factions Database"

    ''' <summary>
    ''' When TS_Preview is True, the Else branch runs, so in preview mode this can close
    ''' Panel_Factions but never open it.
    ''' </summary>
    Private Sub BTN_Factions_Click()
        Reset_Main_Buttons()
        If TS_Preview = False And Panel_Factions.Visible = False Then
            Hide_Panel(Panel_Factions.Name)
            TXT_Standby.Visible = True
            TXT_Standby.BringToFront()
            Application.DoEvents()
            Panel_Factions.Show()
            TXT_Standby.Visible = False
        Else
            Panel_Factions.Hide()
            ChkEliteProcess()
            ED_Activate()
        End If
    End Sub

    Private Sub BTN_Factions_MouseMove(ctrl As Control)
        ' As with the database icon, a control already coloured VELRELIN_Color is skipped. Here
        ' the highlight is applied before the tooltip decision, and there is no BTN_DB_Stations
        ' condition.
        If TS_Preview = False And ctrl.BackColor <> VELRELIN_Color Then
            Icon_Highlight(CL_Factions)
            If Show_ToolTips = True Then
                Display_MenuInfo(ctrl)
            Else
                TXT_MenuInfo.Visible = False
            End If
        End If
    End Sub

    Private Sub BTN_Factions_MouseLeave()
        ' Returning early while the panel is open keeps its icon highlighted as the pointer moves
        ' away.
        If Panel_Factions.Visible = True Then Exit Sub
        Icon_DeHighlight(CL_Factions)
        TXT_MenuInfo.Visible = False
        Refresh()
        If Show_Clock = True Then
            TXT_Time.Visible = True
            Display_Clock()
        End If
        ChkEliteProcess()
        ED_Activate()
    End Sub

#End Region

#Region "CartographyMenu"

    Private Sub BTN_Cartography_Click()
        Reset_Main_Buttons()
        ' Same guard as the factions menu: TS_Preview forces the hide branch.
        If TS_Preview = False And Panel_Cartography.Visible = False Then
            Hide_Panel(Panel_Cartography.Name)
            TXT_Standby.Visible = True
            TXT_Standby.BringToFront()
            Application.DoEvents()
            Panel_Cartography.Show()
            TXT_Standby.Visible = False
        Else
            Panel_Cartography.Hide()
            ChkEliteProcess()
            ED_Activate()
        End If
    End Sub

    Private Sub BTN_Cartography_MouseMove(ctrl As Control)
        If TS_Preview = False And ctrl.BackColor <> VELRELIN_Color Then
            Icon_Highlight(CL_Cartography)
            If Show_ToolTips = True Then
                Display_MenuInfo(ctrl)
            Else
                TXT_MenuInfo.Visible = False
            End If
        End If
    End Sub

    Private Sub BTN_Cartography_MouseLeave()
        ' Skips de-highlighting while Panel_Cartography is visible.
        If Panel_Cartography.Visible = True Then Exit Sub
        Icon_DeHighlight(CL_Cartography)
        TXT_MenuInfo.Visible = False
        Refresh()
        If Show_Clock = True Then
            TXT_Time.Visible = True
            Display_Clock()
        End If
        ChkEliteProcess()
        ED_Activate()
    End Sub

#End Region

#Region "NavigationMenu"

' pilot navigation

    Private Sub BTN_Nav_Click()
        Reset_Main_Buttons()
        ' Same open-or-close pattern as the other menus, gated on TS_Preview and
        ' Panel_Navigation's visibility.
        If TS_Preview = False And Panel_Navigation.Visible = False Then
            Hide_Panel(Panel_Navigation.Name)
            TXT_Standby.Visible = True
            TXT_Standby.BringToFront()
            Application.DoEvents()
            Panel_Navigation.Show()
            TXT_Standby.Visible = False
        Else
            Panel_Navigation.Hide()
            ChkEliteProcess()
            ED_Activate()
        End If
    End Sub

    Private Sub BTN_Nav_MouseMove(ctrl As Control)
        If TS_Preview = False And ctrl.BackColor <> VELRELIN_Color Then
            Icon_Highlight(CL_Navigation)
            If Show_ToolTips = True Then
                Display_MenuInfo(ctrl)
            Else
                TXT_MenuInfo.Visible = False
            End If
        End If
    End Sub

    Private Sub BTN_Nav_MouseLeave()
        ' Skips de-highlighting while Panel_Navigation is visible.
        If Panel_Navigation.Visible = True Then Exit Sub
        Icon_DeHighlight(CL_Navigation)
        TXT_MenuInfo.Visible = False
        Refresh()
        If Show_Clock = True Then
            TXT_Time.Visible = True
            Display_Clock()
        End If
        ChkEliteProcess()
        ED_Activate()
    End Sub

#End Region

    ''' <summary>
    ''' When ManualFocus is set without ManualOverride, the click only calls ED_Activate. Otherwise
    ''' one source is chosen in this order: market, then stored entry, then star. The first ID that
    ''' is not Nothing wins, even when its note column is empty.
    ''' </summary>
    Private Sub POS_Note_Click(sender As Object, e As EventArgs) Handles POS_Note.Click
        If ManualFocus = True And ManualOverride = False Then
            ED_Activate()
            Exit Sub
        End If
        If Current.MarketID <> Nothing Then
            ' Notes open only when column 22 of the market row is not empty. MainBTNsID is set to
            ' 3 before Setup_Notes, which rebuilds NoteListView.
            If Ar_DBRegMarkets(Current.MarketID, 22) <> "" Then
                Panel_Notes.Show()
                Panel_Notes.MainBTNsID = 3
                Panel_Notes.Setup_Notes()
                ' Walks the children of root node 0 for a group whose text matches column 4, then
                ' a child matching column 2. The outer Exit For leaves after the first matching
                ' group even if no child matched, which leaves the selection as it was.
                For Each Node1 As TreeNode In Panel_Notes.NoteListView.Nodes(0).Nodes
                    If Node1.Text = Ar_DBRegMarkets(Current.MarketID, 4) Then
                        For Each Node2 As TreeNode In Node1.Nodes
                            If Node2.Text = Ar_DBRegMarkets(Current.MarketID, 2) Then
                                Panel_Notes.NoteListView.SelectedNode = Node2
                                Exit For
                            End If
                        Next
                        Exit For
                    End If
                Next
            End If
        ElseIf Current.StoredID <> Nothing Then
            ' Stored entries use column 9 for the note test and MainBTNsID 4. The group and child
            ' are matched on columns 6 and 8.
            If Ar_DBStore(Current.StoredID, 9) <> "" Then
                Panel_Notes.Show()
                Panel_Notes.MainBTNsID = 4
                Panel_Notes.Setup_Notes()
                For Each Node1 As TreeNode In Panel_Notes.NoteListView.Nodes(0).Nodes
                    If Node1.Text = Ar_DBStore(Current.StoredID, 6) Then
                        For Each Node2 As TreeNode In Node1.Nodes
                            If Node2.Text = Ar_DBStore(Current.StoredID, 8) Then
                                Panel_Notes.NoteListView.SelectedNode = Node2
                                Exit For
                            End If
                        Next
                        Exit For
                    End If
                Next
            End If
        ElseIf Current.StarID <> Nothing Then
            ' Star notes use column 7 and MainBTNsID 2.
            If Ar_DBStars(Current.StarID, 7) <> "" Then
                Panel_Notes.Show()
                Panel_Notes.MainBTNsID = 2
                Panel_Notes.Setup_Notes()
                ' Star notes sit one level under the root, so the node whose text matches column 2
                ' is selected without a child search.
                For Each Node1 As TreeNode In Panel_Notes.NoteListView.Nodes(0).Nodes
                    If Node1.Text = Ar_DBStars(Current.StarID, 2) Then
                        Panel_Notes.NoteListView.SelectedNode = Node1
                        Exit For
                    End If
                Next
            End If
        End If
    End Sub

End Class
