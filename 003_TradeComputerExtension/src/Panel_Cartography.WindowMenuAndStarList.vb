' Runs the cartography panel's window behaviour and its star-system list: showing, hiding and
' dragging the form, switching between the database, system-map and exploration views, and
' building the star tree. The current view is held partly in flags (ViewDatabase,
' SystemMapVisible) and partly in which mode button has VELRELIN_Color as its BackColor. Reopening
' the form re-runs the matching view routine. Building the tree is split across threads:
' SSV_PreCalcs starts Filter_Cartography on a worker, pumps messages until Fill_TreeView clears
' CreateTV, and then selects and shows a system. While WaitForCalc, ProgressBar1 or Wait_For_EDSM
' is visible, the mode buttons ignore clicks, and AfterSelect also ignores selections while
' WaitForCalc or Saving is set.
Imports System.Windows.Forms.DataVisualization.Charting
Imports System.Runtime.InteropServices
Imports System.Data.SQLite
Partial Public Class Panel_Cartography
    Inherits Form

    ''' <summary>
    ''' On each show, the transient overlays are reset and the filter icon is matched to
    ''' FilterVisible. The view whose button still carries VELRELIN_Color is then rebuilt, so the
    ''' panel reopens in the mode it was closed in.
    ''' </summary>
    Private Sub Form1_VisibleChanged(sender As Object, e As EventArgs) Handles Me.VisibleChanged
        If Me.Visible Then
            ' PanelOpen stays True until SSV_PreCalcs clears it, which stops
            ' StarListView_AfterSelect from playing a click sound for selections made while the
            ' panel opens.
            PanelOpen = True
            Open_Click()
            TXT_ExploreDataValue.Text = CheckLang("SELL PRICE") & ": " & Format(Player.ExplorationData, "#,##0") & " CR."
            FullPanelPic.Visible = False
            Line_StarCatalog.BackColor = Color.White
            WaitForCalc.Visible = False
            Wait_For_EDSM.Visible = False
            TB_Filter.Visible = False
            LB_Filter.Visible = False
            FRM_Filter.Visible = False
            BTN_ClearFilter.Visible = FilterActive
            If FilterVisible Then
                BTN_Filter.Image = My.Resources.searchiconred
            Else
                BTN_Filter.Image = My.Resources.searchicon
            End If
            If BTN_ViewDatabase.BackColor = VELRELIN_Color Then View_Database()
            If BTN_SystemMap.BackColor = VELRELIN_Color Then SystemMap()
            If BTN_Explorations.BackColor = VELRELIN_Color Then Explorations()
        End If
    End Sub

    Private Sub Panel_info_MouseDown(sender As Object, e As MouseEventArgs) Handles Panel_Info.MouseDown

        ' MouseX and MouseY hold the cursor's offset from the form's top-left corner, so MouseMove
        ' can keep that offset constant while dragging.
        drag = True ' Sets drag to true when the mouse click is down
        MouseX = Windows.Forms.Cursor.Position.X - Me.Left ' Sets the variable MouseX to the Xposition of the mouse cursor
        MouseY = Windows.Forms.Cursor.Position.Y - Me.Top ' Sets the variable MouseY to the Yposition of the mouse cursor

    End Sub

    Private Sub Panel_info_MouseMove(sender As Object, e As MouseEventArgs) Handles Panel_Info.MouseMove
        If drag Then
            Me.Top = Windows.Forms.Cursor.Position.Y - MouseY ' When the mouse is moved in the Y plain, take the distance from the top of the control box and move it to follow the cursor
            Me.Left = Windows.Forms.Cursor.Position.X - MouseX ' When the mouse is moved in the X plain, take the distance from the left of the control box and move it to follow the cursor
        End If
    End Sub

    ''' <summary>
    ''' Ending a drag snaps the form into the monitor bounds unless FreePanelPos is set, then stores
    ''' Left and Top in row 5 of Ar_DBPanel (the same panel number this form passes as CTRPN) before
    ''' DB_Panels_ModEntry is called.
    ''' </summary>
    Private Sub Panel_info_MouseUp(sender As Object, e As MouseEventArgs) Handles Panel_Info.MouseUp
        If drag Then
            drag = False
            If Not FreePanelPos Then SetPanelBounds(MonitorID, False)
            Ar_DBPanel(5, 3) = Me.Left
            Ar_DBPanel(5, 4) = Me.Top
            DB_Panels_ModEntry()
            Me.Refresh
        End If
    End Sub
    Private Sub BTN_Hide_Click(sender As Object, e As EventArgs) Handles BTN_Hide.Click
        ' Unsaved control-panel values are saved only when Panel_Cont is open for this panel,
        ' recognised by its title being this panel's title followed by CL_Control.
        If Panel_Cont.Visible AndAlso Panel_Cont.Panel_info.Text = Panel_Info.Text & " " & CL_Control Then Panel_Cont.Save_Values()
        ED_Activate()
        If ClassicUI Then Button_Dehighlight(Panel_Classic.BTN_Cartography) Else Icon_DeHighlight(CL_Cartography)
        ' Clearing CartoStarData(2) and PanelOpen before hiding means the next show starts without
        ' a carried-over star entry.
        CartoStarData(2) = ""
        PanelOpen = False
        FullPanelPic.Visible = False
        Close_Click()
        Me.Hide()
    End Sub

    Private Sub BTN_Control_Click(sender As Object, e As EventArgs) Handles BTN_Control.Click
        If Not Panel_Cont.Visible Then
            Play_Click()
            CTRPanel = Me
            CTRPN = 5
            CTRString = Panel_Info.Text
            Panel_Cont.Show()
        End If
    End Sub

    ''' <summary>
    ''' Pulses CtrlBlink's brightness in steps of 20 between about 134 and 255. Example after a
    ''' save: 254, 234 … 134; the next tick drops to 114, which flips the direction and adds 20 back
    ''' in the same tick, showing 134 again; the count then rises to 274, is clamped to 255 and
    ''' starts falling. The colour is grey while BlinkColor is white and red-only otherwise.
    ''' </summary>
    Private Sub Blinking_Tick(sender As Object, e As EventArgs) Handles Blinking.Tick

        ' A save restarts the pulse near full brightness going down.
        If Saving = True Then
            Blinkcounter = 254
            BlinkDir = False
            Saving = False
        End If
        If BlinkDir = False Then
            Blinkcounter = Blinkcounter - 20
            If Blinkcounter <= 120 Then
                BlinkDir = True
                ' BlinkChange switches the pulse to grey only at the dim end, so the colour change
                ' happens at low brightness.
                If BlinkChange = True Then
                    BlinkColor = Color.White
                    BlinkChange = False
                End If
            End If
        End If
        If BlinkDir = True Then
            Blinkcounter = Blinkcounter + 20
            If Blinkcounter >= 255 Then
                Blinkcounter = 255
                BlinkDir = False
            End If
        End If

        ' All three channels get the same value for grey; otherwise only the red channel varies.
        If BlinkColor = Color.White Then
            CtrlBlink.ForeColor = Color.FromArgb(CInt(Blinkcounter), CInt(Blinkcounter), CInt(Blinkcounter))
        Else
            CtrlBlink.ForeColor = Color.FromArgb(CInt(Blinkcounter), 0, 0)
        End If

    End Sub

    Private Sub SuspendDrawing(ByVal parent As Control)
        ' WM_SETREDRAW with False stops the control from repainting until ResumeDrawing sends
        ' True.
        NativeMethods.SendMessageA(parent.Handle, WM_SETREDRAW, False, 0)
    End Sub

    Private Sub ResumeDrawing(parent As Control)
        NativeMethods.SendMessageA(parent.Handle, WM_SETREDRAW, True, 0)
        ' Re-enabling redraw does not repaint by itself, so Refresh forces the control to draw the
        ' changes made while drawing was off.
        parent.Refresh()
    End Sub
    ''' <summary>
    ''' Rebuilds the star tree and selects a system. SSV is stopped first so this routine runs once
    ''' per View_Database or SystemMap start. The StarListView.BeginUpdate here is matched by the
    ''' EndUpdate at Wo_Ist_Das_Haus, and it nests with the BeginUpdate/EndUpdate pair in
    ''' Fill_TreeView.
    ''' </summary>
    Public Sub SSV_PreCalcs()
        Dim firstnode As TreeNode
        Dim TreeviewPosChanged As Boolean = True
        SSV.Stop()
        StarListView.BeginUpdate()
        Dim worker1 As New Action(AddressOf Filter_Cartography)
        ' Filter_Cartography runs on a thread-pool thread through the delegate's asynchronous
        ' invoke, and its Fill_TreeView reaches StarListView only through Invoke.
        worker1.BeginInvoke(Nothing, Nothing)
        CreateTV = True
        ' The UI thread waits here for the worker by pumping messages. DoEvents lets the worker's
        ' Invoke calls run on this thread; without it they would block and CreateTV would never be
        ' cleared.
        Do Until CreateTV = False
            Application.DoEvents()
        Loop
        If SystemViewID = 0 Then SystemViewID = Current.StarID
        ' The node to select is the last scanned object if there is one; otherwise it is the name
        ' of SystemViewID, or of the current star when SystemViewID is still not positive.
        If LastObjectScanned = "" Then
            If SystemViewID > 0 Then
                firstnode = Searchnode(Ar_DBStars(SystemViewID, 2), StarListView, True)
            Else
                firstnode = Searchnode(Ar_DBStars(Current.StarID, 2), StarListView, True)
            End If
        Else
            firstnode = Searchnode(LastObjectScanned, StarListView, True)
        End If
        ' An empty tree skips selection but still reaches EndUpdate, keeping the update count
        ' balanced.
        If StarListView.Nodes.Count = 0 Then GoTo Wo_Ist_Das_Haus

        If Not firstnode Is Nothing Then
            StarListView.SelectedNode = firstnode
            TreeviewPosChanged = True
        Else
            ' With no match, the first root node (the count header from Fill_TreeView) is
            ' selected.
            StarListView.SelectedNode = StarListView.Nodes(0)
        End If
        StarListView.TopNode = StarListView.SelectedNode
Wo_Ist_Das_Haus:
        StarListView.EndUpdate()
        If PanelOpen = True Then PanelOpen = False

        ' In database mode the detail pane is refilled for SystemViewID. If neither sort button is
        ' highlighted, sort-by-distance becomes the default before sorting.
        If TreeviewPosChanged And ViewDatabase Then
            TXT_SystemData.Text = Ar_DBStars(SystemViewID, 2) & " " & CL_StarSystem
            Panel_SystemContent.Visible = True
            Panel_StarDetails.Visible = False
            Panel_PlanetDetails.Visible = False
            If BTN_SortByDistance.BackColor = Color.Black And BTN_SortByName.BackColor = Color.Black Then
                BTN_SortByDistance.BackColor = VELRELIN_Color
                BTN_SortByDistance.ForeColor = Color.Black
            End If
            Create_Systemdata(SystemViewID)
            Sort_SystemData()
            Show_SystemData()
        End If
        ' Hiding WaitForCalc here releases the guards in the click handlers and AfterSelect that
        ' View_Database and SystemMap raised.
        WaitForCalc.Visible = False
        Me.Refresh()

    End Sub

    ''' <summary>
    ''' Turns the system IDs from GetStarSystemsfromCartography into Ar_StarSystem, sorted by name,
    ''' then builds the tree. Duplicates are dropped by sorting the IDs and skipping any equal to
    ''' the previous one. Example: [7, 3, 7, 0] sorts to [0, 3, 7, 7]; 0 equals the starting lastID
    ''' and is skipped, 3 and 7 are added, and the second 7 is skipped.
    ''' </summary>
    Public Sub Filter_Cartography()

        Dim Az As Integer
        Dim complete As Boolean
        Dim lastID As Integer = 0
        Dim spl2_stations As List(Of Integer)
        Dim Excluded As List(Of Integer) = New List(Of Integer)
        spl2_stations = GetStarSystemsfromCartography()

        Dim dt_stations As DataTable = New DataTable()

        dt_stations.Columns.Add("StarID", GetType(Integer))
        dt_stations.Columns.Add("StarName")
        dt_stations.Columns.Add("New", GetType(Boolean))

        If spl2_stations.Count > 0 Then
            spl2_stations.Sort()
            For X = 0 To spl2_stations.Count - 1
                If Not lastID = spl2_stations(X) Then
                    lastID = spl2_stations(X)
                    complete = False
                    For y = 0 To Excluded.Count - 1
                        If spl2_stations(X) = Excluded(y) Then
                            complete = True
                            GoTo NextEntry
                        End If
                    Next
NextEntry:
                    dt_stations.Rows.Add(spl2_stations(X), Ar_DBStars(spl2_stations(X), 2), complete)
                End If
            Next
        End If

        ' StarName has no type given, so it is a string column and the view sorts alphabetically;
        ' ToTable copies the rows in that order.
        dv_stand = dt_stations.DefaultView
        dv_stand.Sort = "StarName ASC"
        Dim dt_sorted As DataTable = dv_stand.ToTable()

        AzStarSystem = dt_sorted.Rows.Count

        ' With no systems, Ar_StarSystem is not resized, and Fill_TreeView still runs so the tree
        ' is cleared and CreateTV is reset.
        If AzStarSystem = 0 Then GoTo NoFunctionNeeded
        ' Only columns 1 to 3 are filled: ID, name and the New flag.
        ReDim Ar_StarSystem(AzStarSystem - 1, 3)
        For Each dr As DataRow In dt_sorted.Rows() ' looping through each Datarow in datatable
            Application.DoEvents()
            Ar_StarSystem(Az, 1) = dr(0)
            Ar_StarSystem(Az, 2) = dr(1).ToString
            Ar_StarSystem(Az, 3) = CBool(dr(2))
            Az = Az + 1
        Next
NoFunctionNeeded:
        Fill_TreeView()

    End Sub
    ''' <summary>
    ''' Runs on the worker thread, so every StarListView access goes through Invoke. The new nodes
    ''' are built off-screen under one SuperNode and attached in a single call.
    ''' </summary>
    Public Sub Fill_TreeView()
        ' This is a time consuming task.
        ' First the TreeView is cleared and then the datafields are filled

        Dim tv_stand As TreeNode
        Dim SuperNode As TreeNode
        Dim Precomp As String = ""
        Dim Guard As Integer = 0

        StarListView.Invoke(Sub()
                                StarListView.BeginUpdate()
                            End Sub)
        StarListView.Invoke(Sub()
                                With StarListView.Nodes()
                                    ' Removing from the end avoids shifting the remaining nodes on
                                    ' each removal.
                                    While .Count <> 0
                                        .RemoveAt(.Count - 1)
                                    End While
                                End With
                            End Sub)
        ' The singular label is used for 0 or 1 systems. The number is the count of Ar_StarSystem
        ' rows, so two IDs sharing a name count twice but give only one child node.
        If AzStarSystem < 2 Then
            SuperNode = New TreeNode(AzStarSystem & " " & CL_StarSystem)
        Else
            SuperNode = New TreeNode(AzStarSystem & " " & CL_StarSystems)
        End If
        For B = 0 To AzStarSystem - 1
            Application.DoEvents()
            If Ar_StarSystem(B, 3) = True Then
                tv_stand = New TreeNode(Ar_StarSystem(B, 2))
            Else
                tv_stand = New TreeNode(Ar_StarSystem(B, 2))
            End If

            ' Because the rows are sorted by name, equal names are adjacent, so comparing with the
            ' previously added name adds only the first of each name. Guard equals the number of
            ' children added, so Item(Guard) is the node just added.
            If Precomp <> Ar_StarSystem(B, 2) Then

                SuperNode.Nodes.Add(tv_stand)
                Precomp = SuperNode.Nodes.Item(Guard).Text
                Guard = Guard + 1
            End If
        Next

        ' Update the UI with the results
        SuperNode.ForeColor = Color.White
        StarListView.Invoke(Sub()
                                StarListView.Nodes.Add(SuperNode)
                            End Sub)
        StarListView.Invoke(Sub()
                                StarListView.EndUpdate()

                            End Sub)
        ' Clearing CreateTV ends the wait loop in SSV_PreCalcs, so this must be the last step.
        CreateTV = False
    End Sub
    Private Sub BTN_Filter_Click(sender As Object, e As EventArgs) Handles BTN_Filter.Click

        Dim left_view, left_map As Integer
        ' The filter cannot be toggled while a calculation or download is showing or in the
        ' exploration view.
        If ProgressBar1.Visible Or Wait_For_EDSM.Visible Or BTN_Explorations.BackColor = VELRELIN_Color Or WaitForCalc.Visible Or ExplorationView.Visible Then Exit Sub

        left_view = Panel_Treeview_StarSystem.Left 'Left View
        left_map = Panel_SystemMap_Expanded.Left 'Left Map
        Play_Click()

        FRM_Filter.BringToFront()
        Panel_Treeview_StarSystem.BringToFront()

        ' When hidden, the filter frame is moved back to the tree view's left edge. When shown, it
        ' sits at the expanded map's left edge. Panels it was covering are refreshed to repaint
        ' that area.
        If FRM_Filter.Visible = True Then
            FRM_Filter.Left = left_view
            FRM_Filter.Visible = False
            If Panel_SystemMap.Visible Then Panel_SystemMap.Refresh()
            If Panel_SystemMap_Expanded.Visible Then Panel_SystemMap_Expanded.Refresh()
            If Panel_StarDetails.Visible Then Panel_StarDetails.Refresh()
            If Panel_PlanetDetails.Visible Then Panel_PlanetDetails.Refresh()
            If Panel_SystemContent.Visible Then Panel_SystemContent.Refresh()
            FilterVisible = False
        Else
            Show_FilterContent()
            FRM_Filter.Visible = True
            FRM_Filter.Left = left_map
            FilterVisible = True
        End If
        If FilterVisible Then
            BTN_Filter.Image = My.Resources.searchiconred ' Magnifier Red
        Else
            BTN_Filter.Image = My.Resources.searchicon ' Magnifier Black
        End If

        Me.Refresh()

    End Sub
    Private Sub BTN_ViewDatabase_Click(sender As Object, e As EventArgs) Handles BTN_ViewDatabase.Click
        If ProgressBar1.Visible Or Wait_For_EDSM.Visible Or WaitForCalc.Visible Then Exit Sub
        Play_Click()
        View_Database()
    End Sub

    Private Sub BTN_ViewDatabase_MouseMove(sender As Object, e As MouseEventArgs) Handles BTN_ViewDatabase.MouseMove
        ' Highlighting is suppressed while WaitForCalc is visible, matching the click guards.
        If Not WaitForCalc.Visible Then Button_Highlight(CType(sender, Control))
    End Sub

    Private Sub BTN_ViewDatabase_MouseLeave(sender As Object, e As EventArgs) Handles BTN_ViewDatabase.MouseLeave
        ' The button is dehighlighted on leave only when the system map or explorations is the
        ' active view, so the active database button keeps its highlight.
        If Not WaitForCalc.Visible AndAlso (SystemMapVisible Or BTN_Explorations.BackColor = VELRELIN_Color) Then Button_Dehighlight(CType(sender, Control))
    End Sub
    ''' <summary>
    ''' Switches to database mode and hands the tree rebuild to SSV. WaitForCalc is shown and
    ''' DoEvents lets it paint before the work starts. Its being visible also blocks the other mode
    ''' buttons and tree selection until SSV_PreCalcs hides it.
    ''' </summary>
    Public Sub View_Database()

        BTN_ViewDatabase.BackColor = VELRELIN_Color
        BTN_ViewDatabase.ForeColor = Color.Black
        Line_StarCatalog.BackColor = Color.White
        Button_Dehighlight(BTN_SystemMap)
        Button_Dehighlight(BTN_Explorations)
        BTN_StarCatalog.Text = CL_StarSystems
        BTN_StarCatalog.BackColor = Color.White
        BTN_StarCatalog.ForeColor = Color.Black
        Panel_SystemMap.Visible = False
        Panel_SystemMap_Expanded.Visible = False
        Panel_Explore_Menu.Visible = False
        WaitForCalc.Visible = True
        Application.DoEvents()
        StarListView.Visible = True
        ExplorationView.Visible = False
        Panel_Explore_Menu.Visible = False
        Panel_PlanetInfo.Visible = False
        FRM_Markets.Visible = False
        Panel_StarInfo.Visible = False
        Panel_BeltInfo.Visible = False
        Panel_ExplorationSystemInfo.Visible = False
        Panel_ExplorationSummary.Visible = False
        Panel_Explore_Menu.Visible = False
        Panel_ExplorationCreate.Visible = False
        Panel_ShipSummary.Visible = False
        BTN_SystemInfo.Visible = False
        SystemMapVisible = False
        ViewDatabase = True
        SSV.Start()
    End Sub
    Private Sub BTN_SystemMap_Click(sender As Object, e As EventArgs) Handles BTN_SystemMap.Click
        If ProgressBar1.Visible Or Wait_For_EDSM.Visible Or WaitForCalc.Visible Then Exit Sub
        Play_Click()
        SystemMap()
    End Sub

    Private Sub BTN_SystemMap_MouseMove(sender As Object, e As MouseEventArgs) Handles BTN_SystemMap.MouseMove
        If Not WaitForCalc.Visible Then Button_Highlight(BTN_SystemMap)
    End Sub

    Private Sub BTN_SystemMap_MouseLeave(sender As Object, e As EventArgs) Handles BTN_SystemMap.MouseLeave
        ' Leaving the map button dehighlights it unless the map is the active view without
        ' explorations active.
        If Not WaitForCalc.Visible AndAlso (Not SystemMapVisible Or BTN_Explorations.BackColor = VELRELIN_Color) Then Button_Dehighlight(CType(sender, Control))
    End Sub
    ''' <summary>
    ''' Shows the star-system map for SystemViewID, falling back to the current star and doing
    ''' nothing if neither is known. The left list follows the mode: exploration list outside
    ''' database mode, star list in database mode.
    ''' </summary>
    Public Sub SystemMap()

        If SystemViewID = 0 Then SystemViewID = Current.StarID
        If SystemViewID = 0 Then Exit Sub
        If Not ViewDatabase Then
            ExplorationView.Visible = True
            StarListView.Visible = False
            BTN_StarCatalog.Text = CL_Explorations
        Else
            StarListView.Visible = True
            ExplorationView.Visible = False
            ' If the star list was replaced by the exploration list, the tree is rebuilt through
            ' SSV behind WaitForCalc, as in View_Database.
            If BTN_StarCatalog.Text <> CL_StarSystems Then
                BTN_StarCatalog.Text = CL_StarSystems
                WaitForCalc.Visible = True
                Application.DoEvents()
                SSV.Start()
            End If
        End If
        Panel_StarInfo.Visible = False
        Panel_PlanetInfo.Visible = False
        FRM_Markets.Visible = False
        Panel_BeltInfo.Visible = False
        Panel_SystemContent.Visible = False
        Panel_PlanetDetails.Visible = False
        Panel_StarDetails.Visible = False
        Panel_ExplorationSystemInfo.Visible = False
        Panel_ExplorationSummary.Visible = False
        Panel_Explore_Menu.Visible = False
        Panel_ShipSummary.Visible = False
        Panel_ExplorationCreate.Visible = False
        Button_Dehighlight(BTN_ViewDatabase)
        Button_Dehighlight(BTN_Explorations)
        BTN_SystemInfo.BackColor = Color.Black
        BTN_SystemInfo.ForeColor = Color.White
        BTN_SystemInfo.Visible = True
        BTN_StarCatalog.BackColor = Color.White
        BTN_StarCatalog.ForeColor = Color.Black
        Panel_SystemMap.Visible = False
        Panel_SystemMap_Expanded.Visible = False
        Panel_Explore_Menu.Visible = False
        SystemMapVisible = True
        Create_StarSystemData()
        Show_StarSystemData()
        Me.Refresh()
    End Sub

    Private Sub BTN_ScanProtocol_Click(sender As Object, e As EventArgs) Handles BTN_ScanProtocol.Click
        If ProgressBar1.Visible Or Wait_For_EDSM.Visible Or WaitForCalc.Visible Then Exit Sub
        Play_Click()
        If Panel_Scan.Visible Then
            Panel_Scan.Hide()
        Else
            ' HotKeystroke is raised only around Panel_Scan.Show, so it marks this opening for the
            ' scan panel's own show logic.
            HotKeystroke = True
            Panel_Scan.Show()
            HotKeystroke = False
        End If
    End Sub

    Private Sub BTN_ScanProtocol_MouseLeave(sender As Object, e As EventArgs) Handles BTN_ScanProtocol.MouseLeave
        If Not WaitForCalc.Visible Then Button_Dehighlight(CType(sender, Control))
    End Sub

    Private Sub BTN_ScanProtocol_MouseMove(sender As Object, e As MouseEventArgs) Handles BTN_ScanProtocol.MouseMove
        If Not WaitForCalc.Visible Then Button_Highlight(CType(sender, Control))
    End Sub
    Private Sub BTN_Explorations_Click(sender As Object, e As EventArgs) Handles BTN_Explorations.Click
        If WaitForCalc.Visible Or ProgressBar1.Visible Or Wait_For_EDSM.Visible Then Exit Sub
        Play_Click()
        Explorations()
    End Sub

    Private Sub BTN_Explorations_MouseMove(sender As Object, e As MouseEventArgs) Handles BTN_Explorations.MouseMove
        If Not WaitForCalc.Visible Then Button_Highlight(CType(sender, Control))
    End Sub

    Private Sub BTN_Explorations_MouseLeave(sender As Object, e As EventArgs) Handles BTN_Explorations.MouseLeave
        ' Leaving the explorations button dehighlights it only while another view is active.
        If Not WaitForCalc.Visible AndAlso (SystemMapVisible Or BTN_ViewDatabase.BackColor = VELRELIN_Color) Then Button_Dehighlight(CType(sender, Control))
    End Sub
    ''' <summary>
    ''' Switches to exploration mode: detail panels are hidden, the flight-plan buttons are reset to
    ''' grey, and ViewDatabase is cleared before EXV is started behind WaitForCalc. Clearing
    ''' ViewDatabase makes SystemMap and BTN_StarCatalog_Click show the exploration list instead of
    ''' the star tree.
    ''' </summary>
    Public Sub Explorations()
        Panel_StarInfo.Visible = False
        Panel_PlanetInfo.Visible = False
        FRM_Markets.Visible = False
        Panel_BeltInfo.Visible = False
        Panel_SystemContent.Visible = False
        Panel_PlanetDetails.Visible = False
        Panel_StarDetails.Visible = False
        Panel_ExplorationSystemInfo.Visible = False
        Panel_ExplorationSummary.Visible = False
        Panel_Explore_Menu.Visible = False
        Panel_ExplorationCreate.Visible = False
        Panel_ShipSummary.Visible = False
        StarListView.Visible = False
        ExplorationView.Visible = True
        Panel_SystemMap.Visible = False
        Panel_SystemMap_Expanded.Visible = False
        Panel_Explore_Menu.Visible = True
        SystemMapVisible = False
        Button_Dehighlight(BTN_ViewDatabase)
        Button_Dehighlight(BTN_SystemMap)
        BTN_ShipSummary.ForeColor = Color.DarkGray
        BTN_Explorations.BackColor = VELRELIN_Color
        BTN_Explorations.ForeColor = Color.Black
        BTN_StarCatalog.Text = CL_Explorations
        BTN_SystemInfo.BackColor = Color.Black
        BTN_SystemInfo.ForeColor = Color.White
        BTN_SystemInfo.Visible = True
        BTN_DeleteExploration.Visible = False
        BTN_SwitchExploration.Visible = False
        BTN_MoveStartSystemToFlightPlan_WD3.Text = "w"
        BTN_MoveEndSystemToFlightPlan_WD3.Text = "w"
        BTN_MoveWaypointToFlightPlan_WD3.Text = "w"
        BTN_GetRoute_WD3.Text = "w"
        BTN_MoveStartSystemToFlightPlan_WD3.ForeColor = Color.DarkGray
        BTN_MoveEndSystemToFlightPlan_WD3.ForeColor = Color.DarkGray
        BTN_MoveWaypointToFlightPlan_WD3.ForeColor = Color.DarkGray
        BTN_GetRoute_WD3.ForeColor = Color.DarkGray
        WaitForCalc.Visible = True
        TB_ExploreData.Visible = False
        ProgressBar1.Visible = False
        LB_Routes.Visible = False
        ViewDatabase = False
        EXV.Start()
    End Sub

    Private Sub BTN_StarCatalog_Click(sender As Object, e As EventArgs) Handles BTN_StarCatalog.Click
        ' A white BackColor marks the catalog tab as already active, so a second click only
        ' repaints the background.
        If BTN_StarCatalog.BackColor <> Color.White Then
            BTN_SystemInfo.BackColor = Color.Black
            BTN_SystemInfo.ForeColor = Color.White
            BTN_StarCatalog.BackColor = Color.White
            BTN_StarCatalog.ForeColor = Color.Black
            Panel_StarInfo.Visible = False
            FRM_Markets.Visible = False
            Panel_PlanetInfo.Visible = False
            Panel_BeltInfo.Visible = False

            ' The list restored depends on the mode: the star tree in database mode, the
            ' exploration list when a map is open, and otherwise the exploration menu with its
            ' summary.
            If ViewDatabase Then
                StarListView.Visible = True
            ElseIf Panel_SystemMap_Expanded.Visible Or Panel_SystemMap.Visible Then
                ExplorationView.Visible = True
            Else
                Panel_StarDetails.Visible = False
                Panel_PlanetDetails.Visible = False
                Panel_SystemContent.Visible = False
                Panel_Explore_Menu.Visible = True
                Show_SystemSummary()
            End If
            Play_Click()
        End If
        Carto_BG.Refresh()
    End Sub
    Private Sub StarListView_AfterSelect(sender As Object, e As TreeViewEventArgs) Handles StarListView.AfterSelect

        Dim starname As String

        ' The root node is only the count header, so Level 0 selections are ignored. Selections
        ' made while saving or during a rebuild are also ignored.
        If Saving Or WaitForCalc.Visible OrElse StarListView.SelectedNode.Level = 0 Then Exit Sub
        ' The click sound plays only for selections made after the panel has finished opening and
        ' while the form is not fully transparent.
        If Not PanelOpen And Not Opacity = 0 Then Play_Click()


        starname = StarListView.SelectedNode.Text
        SystemViewID = 0

        ' The name is matched linearly against Ar_StarSystem and the first match wins.
        ' Stars_FindID is used only when no row has that name.
        For A = 0 To AzStarSystem - 1
            If starname = Ar_StarSystem(A, 2) Then
                Dim complete As Boolean = Ar_StarSystem(A, 3)
                SystemViewID = Ar_StarSystem(A, 1)
                Exit For
            End If
        Next
        ' Selecting a system closes an open filter frame and resets its icon.
        If FRM_Filter.Visible Then
            FRM_Filter.Visible = False
            BTN_Filter.Image = My.Resources.searchicon ' Magnifier Black
        End If
        If SystemViewID = 0 Then SystemViewID = Stars_FindID(starname, 0)
        Create_Systemdata(SystemViewID)
        Sort_SystemData()

        TXT_SystemData.Text = Ar_DBStars(SystemViewID, 2) & " " & CL_StarSystem
        ' In database mode the system's content list is shown. In map mode the map data is rebuilt
        ' for the new system instead.
        If BTN_ViewDatabase.BackColor = VELRELIN_Color Then
            Panel_SystemContent.Visible = True
            Panel_StarDetails.Visible = False
            Panel_PlanetDetails.Visible = False
            Show_SystemData()
        Else
            Panel_SystemContent.Visible = False
            Panel_StarDetails.Visible = False
            Panel_PlanetDetails.Visible = False
            Panel_SystemMap.Visible = False
            Panel_SystemMap_Expanded.Visible = False
            Create_StarSystemData()
            Show_StarSystemData()
        End If
        Me.Refresh()
    End Sub

End Class
