' Moves the app's panels to their stored screen positions and handles clicks on option toggles and
' auto-destination filters. Panel_SetPosition selects panels by the shared CTRLName string or by
' the numeric PID. It reads Top from column 4 and Left from column 3 of that panel's Ar_DBPanel
' row, then saves settings and calls DB_Panels_ModEntry. The option handlers share one pattern:
' play the click sound, flip or step a shared setting, recolor the button through SetOption, then
' persist with Save_VELRELIN_config or re-run Check_AD for filter changes. Stock filter handlers
' first wait for StationProfitsReady and then clear Ar_MarketProfits before rechecking.
Partial Public Class Panel_Options
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each block fires when either CTRLName matches or PID equals that panel's row, so one call
    ''' can move two panels if the name and the id point to different ones. PID values with no block
    ''' here (9, 17–19 and others) move nothing unless CTRLName matches.
    ''' </summary>
    Public Sub Panel_SetPosition(xval As Integer, PID As Integer) 'pos als extra weil Optionen o.a. feste Located werden sollen

        ' Row 1 goes to whichever main panel is active, chosen by ClassicUI.
        If CTRLName = "MAIN UI" Or PID = 1 Then
            If ClassicUI Then
                Panel_Classic.Top = Ar_DBPanel(1, 4) : Panel_Classic.Left = Ar_DBPanel(1, 3)
            Else
                Panel_MainUI.Top = Ar_DBPanel(1, 4) : Panel_MainUI.Left = Ar_DBPanel(1, 3)
            End If
        End If
        ' Row 2 moves this Options form itself.
        If CTRLName = "OPTIONS" Or PID = 2 Then Me.Top = Ar_DBPanel(2, 4) : Me.Left = Ar_DBPanel(2, 3)
        If CTRLName = "CARGO" Or PID = 3 Then Panel_Cargo.Top = Ar_DBPanel(3, 4) : Panel_Cargo.Left = Ar_DBPanel(3, 3)
        If CTRLName = "DATABASE" Or PID = 4 Then Panel_Database.Top = Ar_DBPanel(4, 4) : Panel_Database.Left = Ar_DBPanel(4, 3)
        If CTRLName = "CARTOGRAPHY" Or PID = 5 Then Panel_Cartography.Top = Ar_DBPanel(5, 4) : Panel_Cartography.Left = Ar_DBPanel(5, 3)
        If CTRLName = "Scan Protocol" Or PID = 6 Then Panel_Scan.Top = Ar_DBPanel(6, 4) : Panel_Scan.Left = Ar_DBPanel(6, 3)
        If CTRLName = "WAYPOINTS" Or PID = 7 Then Panel_Waypoints.Top = Ar_DBPanel(7, 4) : Panel_Waypoints.Left = Ar_DBPanel(7, 3)

        If CTRLName = "TRADE OVERVIEW" Or PID = 8 Then Panel_Trade_Overview.Top = Ar_DBPanel(8, 4) : Panel_Trade_Overview.Left = Ar_DBPanel(8, 3)
        If CTRLName = "COMMODITIES" Or PID = 10 Then Panel_Commodities.Top = Ar_DBPanel(10, 4) : Panel_Commodities.Left = Ar_DBPanel(10, 3)

        If CTRLName = "ROUTE FINDER" Or PID = 11 Then Panel_Route_Finder.Top = Ar_DBPanel(11, 4) : Panel_Route_Finder.Left = Ar_DBPanel(11, 3)
        If CTRLName = "ROUTE PLANNER" Or PID = 12 Then Panel_Route_Planner.Top = Ar_DBPanel(12, 4) : Panel_Route_Planner.Left = Ar_DBPanel(12, 3)

        If CTRLName = "PERSONAL" Or PID = 13 Then Panel_Personal.Top = Ar_DBPanel(13, 4) : Panel_Personal.Left = Ar_DBPanel(13, 3)
        If CTRLName = "NAVIGATION" Or PID = 14 Then Panel_Navigation.Top = Ar_DBPanel(14, 4) : Panel_Navigation.Left = Ar_DBPanel(14, 3)

        ' Row 15 is applied to only one of the two summary panels, chosen by NewSummaryPanel.
        If CTRLName = "SUMMARY" Or PID = 15 Then
            If NewSummaryPanel Then
                Panel_Sum2.Top = Ar_DBPanel(15, 4) : Panel_Sum2.Left = Ar_DBPanel(15, 3)
            Else
                Panel_Summary.Top = Ar_DBPanel(15, 4) : Panel_Summary.Left = Ar_DBPanel(15, 3)
            End If
        End If

        If CTRLName = "MINIMAP" Or PID = 16 Then Panel_Minimap.Top = Ar_DBPanel(16, 4) : Panel_Minimap.Left = Ar_DBPanel(16, 3)

        ' The camera ignores Ar_DBPanel and takes its position from My.Settings. Its control strip
        ' sits 20 pixels above it with the same Left.
        If CTRLName = "CAMERA" Or PID = 99 Then
            Panel_Camera.Top = My.Settings.CamTop
            Panel_Camera.Left = My.Settings.CamLeft

            Panel_Camera_Control.Top = Panel_Camera.Top - 20
            Panel_Camera_Control.Left = Panel_Camera.Left

            ' When the widths differ, the camera panel is centered under the strip. Example: strip
            ' Left 100 and width 300, camera width 200, giving camera Left = 100 + 100 / 2 = 150.
            ' A half-pixel result from an odd difference is rounded when the Double is stored into
            ' the Integer Left.
            If Panel_Camera_Control.Width <> Panel_Camera.Width Then
                Panel_Camera.Left = Panel_Camera_Control.Left + (Panel_Camera_Control.Width - Panel_Camera.Width) / 2
            Else
                Panel_Camera.Left = Panel_Camera_Control.Left
            End If
        End If
        If CTRLName = "EVENT REPORTER" Or PID = 20 Then Panel_EventReporter.Top = Ar_DBPanel(20, 4) : Panel_EventReporter.Left = Ar_DBPanel(20, 3)
        If CTRLName = "NOTES" Or PID = 21 Then Panel_Notes.Top = Ar_DBPanel(21, 4) : Panel_Notes.Left = Ar_DBPanel(21, 3)
        If CTRLName = "PLANETARY MAP" Or PID = 22 Then Panel_Map.Top = Ar_DBPanel(22, 4) : Panel_Map.Left = Ar_DBPanel(22, 3)
        If CTRLName = "FACTIONS" Or PID = 23 Then Panel_Factions.Top = Ar_DBPanel(23, 4) : Panel_Factions.Left = Ar_DBPanel(23, 3)
        If CTRLName = "SHOPPING" Or PID = 24 Then Panel_Shopping.Top = Ar_DBPanel(24, 4) : Panel_Shopping.Left = Ar_DBPanel(24, 3)
        If CTRLName = "MISSIONS" Or PID = 25 Then Panel_Missions.Top = Ar_DBPanel(25, 4) : Panel_Missions.Left = Ar_DBPanel(25, 3)

        My.Settings.Save() 'save new Positions

        ' Runs after every repositioning call, whatever panel was moved.
        DB_Panels_ModEntry()
    End Sub

#Region "Options"

    ''' <summary>
    ''' Each toggle shows its state through the button color from SetOption and is written to the
    ''' config immediately.
    ''' </summary>
    Private Sub OPT_Overlap_Click(sender As Object, e As EventArgs) Handles OPT_Overlap.Click
        Play_Click()

        Overlap = Not Overlap
        OPT_Overlap.BackColor = SetOption(Overlap)
        Save_VELRELIN_config()
    End Sub
    Private Sub OPT_FreePlacement_Click(sender As Object, e As EventArgs) Handles OPT_FreePlacement.Click
        Play_Click()

        FreePanelPos = Not FreePanelPos
        OPT_FreePlacement.BackColor = SetOption(FreePanelPos)
        Save_VELRELIN_config()
    End Sub

    ''' <summary>
    ''' SortByID cycles through five values, 0 to 4. Stepping down from 0 gives -1, and adding 5
    ''' wraps it to 4.
    ''' </summary>
    Private Sub Label_SortByLeft_Click(sender As Object, e As EventArgs) Handles Label_SortByMinus.Click
        Play_Click()

        SortByID -= 1
        If SortByID < 0 Then SortByID += 5

        Value_SortBy.Text = SortByOptions(SortByID)

        ' A summary panel is refreshed only if it is loaded and visible, so hidden or unloaded
        ' panels are never touched.
        If PanelState.Summary_Loaded AndAlso Panel_Summary.Visible Then Panel_Summary.UpdateSummaryData()
        If PanelState.NewSummary_Loaded AndAlso Panel_Sum2.Visible Then Panel_Sum2.UpdateSummaryData()

        Save_VELRELIN_config()
    End Sub
    ''' <summary>
    ''' Stepping up from 4 gives 5, and subtracting 5 wraps it to 0.
    ''' </summary>
    Private Sub Label_SortByRight_Click(sender As Object, e As EventArgs) Handles Label_SortByPlus.Click
        Play_Click()

        SortByID += 1
        If SortByID > 4 Then SortByID -= 5

        Value_SortBy.Text = SortByOptions(SortByID)

        If PanelState.Summary_Loaded AndAlso Panel_Summary.Visible Then Panel_Summary.UpdateSummaryData()
        If PanelState.NewSummary_Loaded AndAlso Panel_Sum2.Visible Then Panel_Sum2.UpdateSummaryData()
        Save_VELRELIN_config()
    End Sub

    ''' <summary>
    ''' Bound to both the label and the option button, so clicking either one toggles the setting.
    ''' </summary>
    Private Sub Label_DeactivateAnimations_Click(sender As Object, e As EventArgs) Handles Label_DeactivateAnimations.Click, OPT_DeactivateAnimations.Click
        Play_Click()

        PanelAnimationOff = Not PanelAnimationOff
        OPT_DeactivateAnimations.BackColor = SetOption(PanelAnimationOff)
        Save_VELRELIN_config()
    End Sub

    ''' <summary>
    ''' Turning the feature on selects Trade mode and turning it off selects Manual mode.
    ''' </summary>
    Private Sub OPT_AD_Click(sender As Object, e As EventArgs) Handles OPT_AD_Trade.Click
        Play_Click()

        ShipDestination.Enabled = Not ShipDestination.Enabled
        OPT_AD_Trade.BackColor = SetOption(ShipDestination.Enabled)

        If ShipDestination.Enabled Then ShipDestination.Mode.Trade = True Else ShipDestination.Mode.Manual = True
        ' When Trade mode is set, the destination is recomputed at once instead of waiting for the
        ' next update.
        If ShipDestination.Mode.Trade Then ShipDestination.Set_Destination_Trade()

        Save_VELRELIN_config()
    End Sub
    ''' <summary>
    ''' Clicking the option clears the pad filter to 0. If it is already 0, nothing happens, so
    ''' there is no sound and no recheck.
    ''' </summary>
    Private Sub OPT_ADPad_Click(sender As Object, e As EventArgs) Handles OPT_ADPad.Click
        If ShipDestination.Filter.PadSize <> 0 Then
            Play_Click()
            ShipDestination.Filter.PadSize = 0
            Check_AD()
        End If
    End Sub
    ''' <summary>
    ''' PadSize cycles through 0 to 2. Stepping down from 0 wraps to 2.
    ''' </summary>
    Private Sub BTN_PadMinus_Click(sender As Object, e As EventArgs) Handles BTN_PadMinus.Click
        Play_Click()
        ShipDestination.Filter.PadSize -= 1
        If ShipDestination.Filter.PadSize < 0 Then ShipDestination.Filter.PadSize = 2
        Check_AD()
    End Sub
    ''' <summary>
    ''' Stepping up from 2 wraps to 0.
    ''' </summary>
    Private Sub BTN_PadPlus_Click(sender As Object, e As EventArgs) Handles BTN_PadPlus.Click
        Play_Click()
        ShipDestination.Filter.PadSize += 1
        If ShipDestination.Filter.PadSize > 2 Then ShipDestination.Filter.PadSize = 0
        Check_AD()
    End Sub
    ''' <summary>
    ''' Clears the star-distance filter only when it is set, like the pad option.
    ''' </summary>
    Private Sub OPT_ADStar_Click(sender As Object, e As EventArgs) Handles OPT_ADStar.Click
        If ShipDestination.Filter.DistanceLS <> 0 Then
            Play_Click()
            ShipDestination.Filter.DistanceLS = 0
            Check_AD()
        End If
    End Sub
    ''' <summary>
    ''' The distance moves in steps of 1000 and clamps at 0 instead of wrapping. Example: 500 minus
    ''' 1000 gives -500, which becomes 0.
    ''' </summary>
    Private Sub BTN_StarMinus_Click(sender As Object, e As EventArgs) Handles BTN_StarMinus.Click
        Play_Click()
        ShipDestination.Filter.DistanceLS -= 1000
        If ShipDestination.Filter.DistanceLS < 0 Then ShipDestination.Filter.DistanceLS = 0
        Check_AD()
    End Sub
    ''' <summary>
    ''' There is no upper limit, so repeated clicks keep adding 1000.
    ''' </summary>
    Private Sub BTN_StarPlus_Click(sender As Object, e As EventArgs) Handles BTN_StarPlus.Click
        Play_Click()
        ShipDestination.Filter.DistanceLS += 1000
        Check_AD()
    End Sub
    ''' <summary>
    ''' Passes the clicked value label itself to TB_positioning.
    ''' </summary>
    Private Sub Value_ADStar_Click(sender As Object, e As EventArgs) Handles Value_ADStar.Click
        Play_Click()
        TB_positioning(sender)
    End Sub

    ''' <summary>
    ''' The location filter follows the same clear-if-set rule and the same 0–2 cycle as the pad
    ''' size.
    ''' </summary>
    Private Sub OPT_ADLocation_Click(sender As Object, e As EventArgs) Handles OPT_ADLocation.Click
        If ShipDestination.Filter.Location <> 0 Then
            Play_Click()
            ShipDestination.Filter.Location = 0
            Check_AD()
        End If
    End Sub
    Private Sub BTN_LocationMinus_Click(sender As Object, e As EventArgs) Handles BTN_LocationMinus.Click
        Play_Click()
        ShipDestination.Filter.Location -= 1
        If ShipDestination.Filter.Location < 0 Then ShipDestination.Filter.Location = 2
        Check_AD()
    End Sub
    Private Sub BTN_LocationPlus_Click(sender As Object, e As EventArgs) Handles BTN_LocationPlus.Click
        Play_Click()
        ShipDestination.Filter.Location += 1
        If ShipDestination.Filter.Location > 2 Then ShipDestination.Filter.Location = 0
        Check_AD()
    End Sub

    ''' <summary>
    ''' Clearing the stock filter also forces the cached market profits to be rebuilt.
    ''' </summary>
    Private Sub OPT_ADStock_Click(sender As Object, e As EventArgs) Handles OPT_ADStock.Click
        If ShipDestination.Filter.Stock <> 0 Then
            Play_Click()
            ShipDestination.Filter.Stock = 0

            ' The handler blocks until StationProfitsReady becomes true. DoEvents keeps the form
            ' painting and processing messages while it waits, and the label shows the please-wait
            ' text meanwhile.
            If Not StationProfitsReady Then
                Value_ADStock.Text = CL_PleaseWait
                Do Until StationProfitsReady
                    System.Windows.Forms.Application.DoEvents()
                Loop
            End If
            ' The cached profits are dropped only after the station data is ready, so Check_AD
            ' never sees a cleared cache while that data is still being built.
            Ar_MarketProfits = Nothing

            Check_AD()
        End If
    End Sub
    ''' <summary>
    ''' Stock moves in steps of 100 and clamps at 0. Example: 50 minus 100 gives -50, which becomes
    ''' 0.
    ''' </summary>
    Private Sub BTN_StockMinus_Click(sender As Object, e As EventArgs) Handles BTN_StockMinus.Click
        Play_Click()
        ShipDestination.Filter.Stock -= 100
        If ShipDestination.Filter.Stock < 0 Then ShipDestination.Filter.Stock = 0

        If Not StationProfitsReady Then
            Value_ADStock.Text = CL_PleaseWait
            Do Until StationProfitsReady
                System.Windows.Forms.Application.DoEvents()
            Loop
        End If
        Ar_MarketProfits = Nothing

        Check_AD()
    End Sub
    ''' <summary>
    ''' There is no upper bound. Every stock change goes through the same wait-then-clear sequence
    ''' before Check_AD runs.
    ''' </summary>
    Private Sub BTN_StockPlus_Click(sender As Object, e As EventArgs) Handles BTN_StockPlus.Click
        Play_Click()
        ShipDestination.Filter.Stock += 100

        If Not StationProfitsReady Then
            Value_ADStock.Text = CL_PleaseWait
            Do Until StationProfitsReady
                System.Windows.Forms.Application.DoEvents()
            Loop
        End If
        Ar_MarketProfits = Nothing

        Check_AD()
    End Sub
    ''' <summary>
    ''' Like the star value, the clicked stock label is handed to TB_positioning.
    ''' </summary>
    Private Sub Value_ADStock_Click(sender As Object, e As EventArgs) Handles Value_ADStock.Click
        Play_Click()
        TB_positioning(sender)
    End Sub

#End Region

End Class
