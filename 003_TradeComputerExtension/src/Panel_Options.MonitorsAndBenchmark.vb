' Code for the options panel. It draws a preview of one to five monitor pictures on PIC_Back, runs
' two timed benchmarks, reapplies the layout to every loaded panel, and opens an inline editor
' over a clicked filter field. Each benchmark passes through the same steps. Bench_* checks the
' option label's colour, shows WaitForTest and sets Speedtest. It then starts Speedtest_* on a
' thread-pool thread and pumps UI messages until that worker clears Speedtest. Only then does it
' read the shared BResult* field into the label and call RateBenchmark.
Partial Public Class Panel_Options
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' num is the number of pictures to lay out (1 to 5). ID picks the one picture that gets
    ''' EDmonitor_icon, and ID 0 gives it to all of them. For num 1, ID is ignored. Any other num
    ''' leaves only PIC_Mon1, unchanged. An ID beyond a branch's cases keeps the previous images.
    ''' </summary>
    Public Sub SetMonPics(num As Integer, ID As Integer)
        ' Hide all pictures but PIC_Mon1 first, so a layout with fewer pictures leaves none
        ' showing from an earlier call; each branch re-shows only what it uses.
        PIC_Mon2.Visible = False
        PIC_Mon3.Visible = False
        PIC_Mon4.Visible = False
        PIC_Mon5.Visible = False

        If num = 1 Then
            ' Centres PIC_Mon1 on PIC_Back. With Top 10, Height 100 and picture height 40, Top
            ' becomes 10 + 50 - 20 = 40. The Double results of / are rounded when assigned to the
            ' Integer properties.
            PIC_Mon1.Top = PIC_Back.Top + PIC_Back.Height / 2 - PIC_Mon1.Height / 2
            PIC_Mon1.Left = PIC_Back.Left + PIC_Back.Width / 2 - PIC_Mon1.Width / 2
            PIC_Mon1.Image = My.Resources.EDmonitor_icon

        ElseIf num = 2 Then
            PIC_Mon1.Top = PIC_Back.Top + PIC_Back.Height / 2 - PIC_Mon1.Height / 2
            ' The pair starts at a quarter of the width, with PIC_Mon2 touching PIC_Mon1's right
            ' edge. With back width 200 and picture width 50, they span 50 to 150, which is
            ' centred.
            PIC_Mon1.Left = PIC_Back.Left + PIC_Back.Width / 4
            PIC_Mon2.Top = PIC_Mon1.Top
            PIC_Mon2.Left = PIC_Back.Left + PIC_Back.Width / 4 + PIC_Mon1.Width
            PIC_Mon2.Visible = True

            ' ID 1 marks PIC_Mon1 and ID 2 marks PIC_Mon2.
            If ID = 0 Then
                PIC_Mon1.Image = My.Resources.EDmonitor_icon
                PIC_Mon2.Image = My.Resources.EDmonitor_icon
            ElseIf ID = 1 Then
                PIC_Mon1.Image = My.Resources.EDmonitor_icon
                PIC_Mon2.Image = My.Resources.monitor_icon
            ElseIf ID = 2 Then
                PIC_Mon1.Image = My.Resources.monitor_icon
                PIC_Mon2.Image = My.Resources.EDmonitor_icon
            End If

        ElseIf num = 3 Then

            PIC_Mon1.Top = PIC_Back.Top + PIC_Back.Height / 2 - PIC_Mon1.Height / 2
            ' Three pictures in one row, starting flush with PIC_Back's left edge.
            PIC_Mon1.Left = PIC_Back.Left
            PIC_Mon2.Top = PIC_Mon1.Top
            PIC_Mon2.Left = PIC_Mon1.Left + PIC_Mon1.Width
            PIC_Mon2.Visible = True

            PIC_Mon3.Top = PIC_Mon1.Top
            PIC_Mon3.Left = PIC_Mon2.Left + PIC_Mon2.Width
            PIC_Mon3.Visible = True

            ' In this layout ID 1 marks the middle picture (PIC_Mon2), ID 2 the left one and ID 3
            ' the right one.
            If ID = 0 Then
                PIC_Mon1.Image = My.Resources.EDmonitor_icon
                PIC_Mon2.Image = My.Resources.EDmonitor_icon
                PIC_Mon3.Image = My.Resources.EDmonitor_icon
            ElseIf ID = 1 Then
                PIC_Mon1.Image = My.Resources.monitor_icon
                PIC_Mon2.Image = My.Resources.EDmonitor_icon
                PIC_Mon3.Image = My.Resources.monitor_icon
            ElseIf ID = 2 Then
                PIC_Mon1.Image = My.Resources.EDmonitor_icon
                PIC_Mon2.Image = My.Resources.monitor_icon
                PIC_Mon3.Image = My.Resources.monitor_icon
            ElseIf ID = 3 Then
                PIC_Mon1.Image = My.Resources.monitor_icon
                PIC_Mon2.Image = My.Resources.monitor_icon
                PIC_Mon3.Image = My.Resources.EDmonitor_icon
            End If


        ElseIf num = 4 Then
            ' A 2×2 grid: PIC_Mon1 and PIC_Mon2 along PIC_Back's bottom edge, PIC_Mon4 and
            ' PIC_Mon5 at its top. PIC_Mon3 stays hidden.
            PIC_Mon1.Top = PIC_Back.Top + PIC_Back.Height - PIC_Mon1.Height
            ' PIC_Mon1 ends at the horizontal centre, so the pair straddles it. With Left 0, Width
            ' 200 and picture width 50, the pair covers 50 to 150.
            PIC_Mon1.Left = PIC_Back.Left + PIC_Back.Width / 2 - PIC_Mon1.Width
            PIC_Mon2.Top = PIC_Mon1.Top
            PIC_Mon2.Left = PIC_Mon1.Left + PIC_Mon1.Width
            PIC_Mon2.Visible = True

            PIC_Mon4.Top = PIC_Back.Top
            PIC_Mon4.Left = PIC_Mon1.Left
            PIC_Mon4.Visible = True

            PIC_Mon5.Top = PIC_Back.Top
            PIC_Mon5.Left = PIC_Mon2.Left
            PIC_Mon5.Visible = True

            ' ID 1 and 2 mark the bottom pictures; ID 3 and 4 mark PIC_Mon4 and PIC_Mon5 on top.
            If ID = 0 Then
                PIC_Mon1.Image = My.Resources.EDmonitor_icon
                PIC_Mon2.Image = My.Resources.EDmonitor_icon
                PIC_Mon4.Image = My.Resources.EDmonitor_icon
                PIC_Mon5.Image = My.Resources.EDmonitor_icon
            ElseIf ID = 1 Then
                PIC_Mon1.Image = My.Resources.EDmonitor_icon
                PIC_Mon2.Image = My.Resources.monitor_icon
                PIC_Mon4.Image = My.Resources.monitor_icon
                PIC_Mon5.Image = My.Resources.monitor_icon
            ElseIf ID = 2 Then
                PIC_Mon1.Image = My.Resources.monitor_icon
                PIC_Mon2.Image = My.Resources.EDmonitor_icon
                PIC_Mon4.Image = My.Resources.monitor_icon
                PIC_Mon5.Image = My.Resources.monitor_icon
            ElseIf ID = 3 Then
                PIC_Mon1.Image = My.Resources.monitor_icon
                PIC_Mon2.Image = My.Resources.monitor_icon
                PIC_Mon4.Image = My.Resources.EDmonitor_icon
                PIC_Mon5.Image = My.Resources.monitor_icon
            ElseIf ID = 4 Then
                PIC_Mon1.Image = My.Resources.monitor_icon
                PIC_Mon2.Image = My.Resources.monitor_icon
                PIC_Mon4.Image = My.Resources.monitor_icon
                PIC_Mon5.Image = My.Resources.EDmonitor_icon
            End If


        ElseIf num = 5 Then
            ' Three pictures along the bottom edge and two along the top. Every step uses
            ' PIC_Mon1.Width, so the spacing assumes equal widths.
            PIC_Mon1.Top = PIC_Back.Top + PIC_Back.Height - PIC_Mon1.Height
            PIC_Mon1.Left = PIC_Back.Left
            PIC_Mon2.Top = PIC_Mon1.Top
            PIC_Mon2.Left = PIC_Mon1.Left + PIC_Mon1.Width
            PIC_Mon2.Visible = True
            PIC_Mon3.Top = PIC_Mon1.Top
            PIC_Mon3.Left = PIC_Mon2.Left + PIC_Mon1.Width
            PIC_Mon3.Visible = True

            PIC_Mon4.Top = PIC_Back.Top
            ' The top row is shifted by half a width, so it sits over the gaps. With picture width
            ' 40, the bottom row is at 0, 40 and 80 and the top row at 20 and 60.
            PIC_Mon4.Left = PIC_Back.Left + PIC_Mon1.Width / 2
            PIC_Mon4.Visible = True
            PIC_Mon5.Top = PIC_Back.Top
            PIC_Mon5.Left = PIC_Mon4.Left + PIC_Mon1.Width
            PIC_Mon5.Visible = True

            ' ID 1 marks the middle bottom picture (PIC_Mon2), ID 2 the left one (PIC_Mon1), and
            ' ID 3 to 5 mark PIC_Mon3, PIC_Mon4 and PIC_Mon5.
            If ID = 0 Then
                PIC_Mon1.Image = My.Resources.EDmonitor_icon
                PIC_Mon2.Image = My.Resources.EDmonitor_icon
                PIC_Mon3.Image = My.Resources.EDmonitor_icon
                PIC_Mon4.Image = My.Resources.EDmonitor_icon
                PIC_Mon5.Image = My.Resources.EDmonitor_icon
            ElseIf ID = 1 Then
                PIC_Mon1.Image = My.Resources.monitor_icon
                PIC_Mon2.Image = My.Resources.EDmonitor_icon
                PIC_Mon3.Image = My.Resources.monitor_icon
                PIC_Mon4.Image = My.Resources.monitor_icon
                PIC_Mon5.Image = My.Resources.monitor_icon
            ElseIf ID = 2 Then
                PIC_Mon1.Image = My.Resources.EDmonitor_icon
                PIC_Mon2.Image = My.Resources.monitor_icon
                PIC_Mon3.Image = My.Resources.monitor_icon
                PIC_Mon4.Image = My.Resources.monitor_icon
                PIC_Mon5.Image = My.Resources.monitor_icon
            ElseIf ID = 3 Then
                PIC_Mon1.Image = My.Resources.monitor_icon
                PIC_Mon2.Image = My.Resources.monitor_icon
                PIC_Mon3.Image = My.Resources.EDmonitor_icon
                PIC_Mon4.Image = My.Resources.monitor_icon
                PIC_Mon5.Image = My.Resources.monitor_icon
            ElseIf ID = 4 Then
                PIC_Mon1.Image = My.Resources.monitor_icon
                PIC_Mon2.Image = My.Resources.monitor_icon
                PIC_Mon3.Image = My.Resources.monitor_icon
                PIC_Mon4.Image = My.Resources.EDmonitor_icon
                PIC_Mon5.Image = My.Resources.monitor_icon
            ElseIf ID = 5 Then
                PIC_Mon1.Image = My.Resources.monitor_icon
                PIC_Mon2.Image = My.Resources.monitor_icon
                PIC_Mon3.Image = My.Resources.monitor_icon
                PIC_Mon4.Image = My.Resources.monitor_icon
                PIC_Mon5.Image = My.Resources.EDmonitor_icon
            End If

        End If
    End Sub

    Sub Bench_CPURAM()
        ' A benchmark only starts while its label shows VELRELIN_Color.
        If OPT_BenchCPURAM.BackColor <> VELRELIN_Color Then Exit Sub
        ' The wait indicator covers the clicked option label while the test runs.
        WaitForTest.Location = OPT_BenchCPURAM.Location
        WaitForTest.Visible = True
        ' Must be set before the worker starts. A worker that finished first would clear the flag,
        ' and setting it afterwards would keep the loop below spinning.
        Speedtest = True

        Dim p As New Action(AddressOf Speedtest_CPURAM)
        ' BeginInvoke runs the test on a thread-pool thread, so the UI thread can keep processing
        ' messages.
        p.BeginInvoke(Nothing, Nothing)

        ' Ends when the worker sets Speedtest to False; DoEvents keeps the form repainting
        ' meanwhile.
        Do While Speedtest
            Application.DoEvents()
        Loop
        WaitForTest.Visible = False

        ' The format adds group separators and still shows 0 for zero, for example 1234567 becomes
        ' 1,234,567.
        Value_BenchCPURAM.Text = Format(BResultCPURAM, "#,###,##0")

        RateBenchmark()
    End Sub
    Sub Bench_HDDSDD()
        If OPT_BenchHDDSSD.BackColor <> VELRELIN_Color Then Exit Sub

        ' Same flow as Bench_CPURAM, using the disk test and its own result field.
        WaitForTest.Location = OPT_BenchHDDSSD.Location
        WaitForTest.Visible = True

        Speedtest = True
        Dim p As New Action(AddressOf Speedtest_HHDSSD)
        p.BeginInvoke(Nothing, Nothing)

        Do While Speedtest
            Application.DoEvents()
        Loop
        WaitForTest.Visible = False

        Value_BenchHDDSSD.Text = Format(BResultHDDSSD, "#,###,##0")

        RateBenchmark()
    End Sub

    ''' <summary>
    ''' Times 5,000,000 × 30 iterations of a nested loop. The end time is taken inside the last
    ''' iteration, so the If test is part of the measured work.
    ''' </summary>
    Sub Speedtest_CPURAM()
        'Calculate
        Dim calc(500000, 30)
        BResultCPURAM = 0
        Dim CalcStart As Date = Date.Now
        Dim CalcOver As Date
        For x = 1 To 5000000
            For y = 1 To 30
                If x = 5000000 And y = 30 Then CalcOver = Date.Now
            Next
        Next
        Dim Calctime As TimeSpan = CalcOver - CalcStart
        ' Operations per second, scaled by AvailCPUCores/8. With 4 cores and 2000 ms: 5,000,000 ×
        ' 0.5 / 2000 × 1000 = 1,250,000.
        BResultCPURAM = Math.Round((5000000 * (AvailCPUCores / 8)) / Calctime.TotalMilliseconds * 1000, 0)

        ' Cleared only after the result is stored, because clearing it lets the waiting
        ' Bench_CPURAM read BResultCPURAM.
        Speedtest = False
    End Sub

    Sub Speedtest_HHDSSD()
        BResultHDDSSD = 0

        'ImportSystems
        Dim IMPStart As Date = Date.Now
        ' The timed work is the import of the Stars table from the DB folder under AppPath.
        SQLite_IMP_Import(AppPath & "\DB\VELRELIN_Stars.db", "Stars")

        Dim IMPTime As TimeSpan = Date.Now - IMPStart
        ' AzIMPStars divided by the elapsed milliseconds, times 1000, gives a per-second rate. For
        ' example, 300,000 over 1500 ms gives 200,000.
        BResultHDDSSD = Math.Round(AzIMPStars / IMPTime.TotalMilliseconds * 1000, 0)

        Speedtest = False
    End Sub


    ''' <summary>
    ''' Refreshes the auto-destination display, saves config and player data, then sets or clears
    ''' the ship destination, and finally calls DES_Data_Update.
    ''' </summary>
    Sub Check_AD()
        Show_AutoDestination()
        Save_VELRELIN_config()
        Save_Player_Data()

        ' A trade destination is set only when the destination is enabled and in trade mode. Every
        ' other case forces manual mode and clears the destination.
        If ShipDestination.Enabled And ShipDestination.Mode.Trade Then
            ShipDestination.Set_Destination_Trade()
        Else
            ShipDestination.Mode.Manual = True
            Call ShipDestination.Clear_Destination()
        End If

        DES_Data_Update()
    End Sub

    ''' <summary>
    ''' Calls Setup_Panel for each panel marked loaded in PanelState, each with its own index.
    ''' Exactly one of the classic and main UI panels is handled, depending on ClassicUI.
    ''' </summary>
    Sub Resetup_Panels()

        If ClassicUI = True Then
            If PanelState.Classic_Loaded = True Then Setup_Panel(Panel_Classic, 1, False, 0)
        Else
            If PanelState.MainUI_Loaded = True Then Setup_Panel(Panel_MainUI, 1, False, 0)
        End If

        ' Me is this options panel, at index 2.
        If PanelState.Options_Loaded = True Then Setup_Panel(Me, 2, False, 0)
        If PanelState.Cargo_Loaded = True Then
            Setup_Panel(Panel_Cargo, 3, False, 0)
            ' Cargo, waypoints and the new summary panel also reposition their content, after
            ' their Setup_Panel call.
            Panel_Cargo.Set_CargoPosition()
        End If

        If PanelState.Database_Loaded = True Then Setup_Panel(Panel_Database, 4, False, 0)
        If PanelState.Cartography_Loaded = True Then Setup_Panel(Panel_Cartography, 5, False, 0)

        If PanelState.Waypoints_Loaded = True Then
            Setup_Panel(Panel_Waypoints, 7, False, 0)
            Panel_Waypoints.Set_WaypointPosition()
        End If

        If PanelState.TradeOverview_Loaded = True Then Setup_Panel(Panel_Trade_Overview, 8, False, 0)

        If PanelState.Commodity_Loaded = True Then Setup_Panel(Panel_Commodities, 10, False, 0)

        If PanelState.RFinder_Loaded = True Then Setup_Panel(Panel_Route_Finder, 11, False, 0)

        If PanelState.RPlanner_Loaded = True Then Setup_Panel(Panel_Route_Planner, 12, False, 0)

        If PanelState.Personal_Loaded = True Then Setup_Panel(Panel_Personal, 13, False, 0)

        If PanelState.Navigation_Loaded = True Then Setup_Panel(Panel_Navigation, 14, False, 0)

        If PanelState.NewSummary_Loaded = True Then
            Setup_Panel(Panel_Sum2, 15, False, 0)
            Panel_Sum2.Set_SummaryPosition()
        End If

        ' Panel_Summary uses index 15, the same index as Panel_Sum2.
        If PanelState.Summary_Loaded = True Then Setup_Panel(Panel_Summary, 15, False, 0)
        If PanelState.Minimap_Loaded = True Then Setup_Panel(Panel_Minimap, 16, False, 0)

        If PanelState.Notes_Loaded = True Then Setup_Panel(Panel_Notes, 21, False, 0)
        If PanelState.Map_Loaded = True Then Setup_Panel(Panel_Map, 22, False, 0)
        If PanelState.Factions_Loaded = True Then Setup_Panel(Panel_Factions, 23, False, 0)
        If PanelState.Shopping_Loaded = True Then Setup_Panel(Panel_Shopping, 24, False, 0)
        If PanelState.Missions_Loaded = True Then Setup_Panel(Panel_Missions, 25, False, 0)
        If PanelState.SummaryInfo_Loaded = True Then Setup_Panel(Panel_SummaryInfo, 26, False, 0)
    End Sub

    ''' <summary>
    ''' Overlays the shared TB_Value box on the clicked field. The offsets add FRM_General's
    ''' position, treating ctrl as a child of FRM_General. With ctrl.Top 20 and FRM_General.Top 100,
    ''' the box goes to 123.
    ''' </summary>
    Sub TB_positioning(ctrl As Control)
        Play_Click()
        ' Records which field TB_Value is editing.
        CTRLName = ctrl.Name
        TB_Value.BringToFront()
        TB_Value.Top = ctrl.Top + 3 + FRM_General.Top
        TB_Value.Left = ctrl.Left + 7 + FRM_General.Left
        TB_Value.Width = ctrl.Width - 10
        TB_Value.Text = ctrl.Text
        ' These checks run in order, and later matches overwrite earlier ones. A name containing
        ' "Stock", "Profit" or "Discount" replaces any text-based value with the raw filter value,
        ' and "UNLIMITED" becomes 0.
        If ctrl.Text.Contains("UNLIMITED") Then TB_Value.Text = 0
        If ctrl.Text.Contains("LS") Then TB_Value.Text = ShipDestination.Filter.DistanceLS
        If ctrl.Name.Contains("Stock") Then TB_Value.Text = ShipDestination.Filter.Stock
        If ctrl.Name.Contains("Profit") Then TB_Value.Text = ShipDestination.Filter.Profit
        If ctrl.Name.Contains("Discount") Then TB_Value.Text = ShipDestination.Filter.Discount
        TB_Value.Visible = True
        ' Selecting all text lets the first keystroke replace the old value.
        TB_Value.SelectAll()
        TB_Value.Focus()
    End Sub

End Class
