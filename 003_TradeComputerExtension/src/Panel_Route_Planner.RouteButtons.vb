' Handles the Route Planner panel's route buttons and register-row clicks, all working on the
' shared trade register Ar_TradeReg, whose 1-based rows hold a market ID in column 2 and a star ID
' in column 3, with AzTradeReg as the row count. Load fills the register from a route file and
' derives SetLoop, AZMode and RouteReady. Start needs RouteReady and at least two rows; it then
' picks a destination, pushes it to ShipDestination and hides the panel, and a second press stops
' the route. Clear resets the selection state and leaves one empty row. The hover handlers mostly
' mirror the click guards, and the row-label handlers open the station picker for an empty row.
Partial Public Class Panel_Route_Planner
    Inherits System.Windows.Forms.Form

    Private Sub BTN_Start_Click(sender As Object, e As EventArgs) Handles BTN_Start.Click

        ' Every route action is refused while the filter, station-picker or navigation-path frame
        ' is open.
        If FRM_Filter.Visible Or FRM_TS_Select.Visible Or FRM_NavPath.Visible Then Exit Sub
        If Not RouteReady Then Exit Sub

        If AzTradeReg < 2 Then Exit Sub

        Play_Click()

        ' The button caption doubles as the route state: the START ROUTE caption starts a route,
        ' and any other caption falls to the Else branch, which stops it.
        If BTN_Start.Text = CheckLang("START ROUTE") And RouteReady Then

            Dim TMP_Distance As Double
            Dim TMP_Star As Long

            ' A Saving flag or a hidden panel ends the click before any route state changes.
            If Saving Or Not Visible Then Exit Sub
            TMP_MarketID = 0

            ' Looped route: find the row for the market the ship is at and aim at the row after
            ' it, wrapping to row 1 after the last. With AzTradeReg = 4, rows 1 and 2 take the
            ' next row, row 3 takes row 4 through the Else branch, and row 4 takes row 1. Guidance
            ' is set False here, and Enabled is True, so the nearest-star search below is skipped.
            For Loop_Index = 1 To AzTradeReg
                ' DoEvents lets pending window messages run between iterations, so other handlers
                ' can execute while this loop is in progress.
                Application.DoEvents()

                If Current.MarketID = Ar_TradeReg(Loop_Index, 2) And SetLoop Then

                    RouteFinderManager.Enabled = True
                    RouteFinderManager.Guidance = False
                    If ClassicUI Then
                        Panel_Classic.TXT_Route.Text = CheckLang("ROUTE ACTIVE")
                        Panel_Classic.TXT_Route.Visible = True
                        If Loop_Index + 2 <= AzTradeReg Then
                            ShipDestination.Destination.StarID = Ar_TradeReg(Loop_Index + 1, 3)
                            ShipDestination.Destination.StationID = Ar_TradeReg(Loop_Index + 1, 2)
                        ElseIf Loop_Index + 1 > AzTradeReg Then
                            ShipDestination.Destination.StarID = Ar_TradeReg(1, 3)
                            ShipDestination.Destination.StationID = Ar_TradeReg(1, 2)
                        Else
                            ShipDestination.Destination.StarID = Ar_TradeReg(AzTradeReg, 3)
                            ShipDestination.Destination.StationID = Ar_TradeReg(AzTradeReg, 2)
                        End If
                    Else

                        ' Same destination choice as the classic branch; the two branches differ
                        ' only in which indicator shows the ROUTE ACTIVE text.
                        Panel_MainUI.BTN_Locked.Text = CheckLang("ROUTE ACTIVE")
                        Panel_MainUI.BTN_Locked.Visible = True
                        If Loop_Index + 2 <= AzTradeReg Then
                            ShipDestination.Destination.StarID = Ar_TradeReg(Loop_Index + 1, 3)
                            ShipDestination.Destination.StationID = Ar_TradeReg(Loop_Index + 1, 2)
                        ElseIf Loop_Index + 1 > AzTradeReg Then
                            ShipDestination.Destination.StarID = Ar_TradeReg(1, 3)
                            ShipDestination.Destination.StationID = Ar_TradeReg(1, 2)
                        Else
                            ShipDestination.Destination.StarID = Ar_TradeReg(AzTradeReg, 3)
                            ShipDestination.Destination.StationID = Ar_TradeReg(AzTradeReg, 2)
                        End If
                    End If

                    ShipDestination.Mode.Manual = True

                    BTN_Start.Text = CheckLang("STOP ROUTE")
                    Application.DoEvents()
                    Exit For
                End If
            Next

            ' Open route: starting directly works only when the ship is at row 1's market, and the
            ' first destination is then row 2.
            If Current.MarketID = Ar_TradeReg(1, 2) And Not SetLoop Then

                RouteFinderManager.Enabled = True
                If ClassicUI Then
                    Panel_Classic.TXT_Route.Text = CheckLang("ROUTE ACTIVE")
                    Panel_Classic.TXT_Route.Visible = True
                Else

                    Panel_MainUI.BTN_Locked.Text = CheckLang("ROUTE ACTIVE")
                    Panel_MainUI.BTN_Locked.Visible = True
                End If

                ShipDestination.Destination.StarID = Ar_TradeReg(2, 3)
                ShipDestination.Destination.StationID = Ar_TradeReg(2, 2)

                ShipDestination.Mode.Manual = True

                BTN_Start.Text = CheckLang("STOP ROUTE")
                Application.DoEvents()
            End If

            ' Reached when neither case above matched. Guidance is turned on and the destination
            ' becomes the row whose star has the smallest Ar_StarDistance entry. A row is taken
            ' only if its distance is below the running minimum, which starts at 99999; if no row
            ' is below that, the destination stays as it was.
            If Not RouteFinderManager.Enabled And Not RouteFinderManager.Guidance Then
                RouteFinderManager.Guidance = True

                Dim TMP_CurrentDistance As Double
                Dim TMP_CurrentStar As Long
                TMP_Distance = 99999

                TMP_CurrentStar = Current.StarID

                For Loop_Index = 1 To AzTradeReg
                    Application.DoEvents()

                    TMP_Star = Ar_TradeReg(Loop_Index, 3)
                    TMP_CurrentDistance = Ar_StarDistance(TMP_Star)

                    If TMP_Distance > TMP_CurrentDistance Then
                        TMP_Distance = TMP_CurrentDistance
                        ShipDestination.Destination.StarID = Ar_TradeReg(Loop_Index, 3)
                        ShipDestination.Destination.StationID = Ar_TradeReg(Loop_Index, 2)
                    End If
                Next

                ' For an open route the nearest-star result is replaced by row 1, so guidance
                ' always leads to the route's first station.
                If Not SetLoop Then
                    ShipDestination.Destination.StarID = Ar_TradeReg(1, 3)
                    ShipDestination.Destination.StationID = Ar_TradeReg(1, 2)
                End If

                If ClassicUI Then
                    Panel_Classic.TXT_Route.Text = CheckLang("REDIRECTING")
                    Panel_Classic.TXT_Route.Visible = True
                Else

                    Panel_MainUI.BTN_Locked.Text = CheckLang("REDIRECTING")
                    Panel_MainUI.BTN_Locked.Visible = True
                End If

                BTN_Start.Text = CheckLang("STOP ROUTE")
                Application.DoEvents()

            End If

            ' Shared tail for every start path: manual mode is set and the chosen destination is
            ' propagated to the clipboard, the position and destination data, the destination file
            ' and the trade overview.
            ShipDestination.Mode.Manual = True
            ' The clipboard receives column 2 of the destination star's Ar_DBStars row, together
            ' with a text naming the calling button.
            Set_Clipboard(Ar_DBStars(ShipDestination.Destination.StarID, 2), "Route Planner panel > Start Route BTN")
            POS_Data_Update()
            DES_Data_Update()
            SendDestinationToFile()

            ' The trade overview is refreshed only when it has been loaded and is currently shown.
            If PanelState.TradeOverview_Loaded Then
                If Panel_Trade_Overview.Visible Then Panel_Trade_Overview.Update_Panel()
            End If

            If ClassicUI Then
                Button_Dehighlight(Panel_Classic.BTN_Routes)
            Else
                Icon_DeHighlight(CL_Routes)
            End If

            Hide()

        Else

            ' Stop: both route flags are cleared, so the hover and click guards on Clear and Load
            ' allow those buttons again.
            RouteFinderManager.Enabled = False
            RouteFinderManager.Guidance = False

            ' Trade mode is restored only if ShipDestination is enabled; otherwise the ship stays
            ' in manual mode before Set_Destination_Trade runs.
            If ShipDestination.Enabled Then ShipDestination.Mode.Trade = True Else ShipDestination.Mode.Manual = True

            BTN_Start.Text = CheckLang("START ROUTE")

            If ClassicUI Then
                Panel_Classic.TXT_Route.Visible = False
            Else
                Panel_MainUI.BTN_Locked.Visible = False
            End If

            ShipDestination.Set_Destination_Trade()

            POS_Data_Update()
            DES_Data_Update()

            If PanelState.TradeOverview_Loaded Then
                If Panel_Trade_Overview.Visible Then Panel_Trade_Overview.Update_Panel()
            End If
        End If


    End Sub
    ''' <summary>
    ''' Refused while a route or guidance is running, or while the register is empty. It resets
    ''' every selection ID, the route name and the RouteReady, SetLoop, ABMode and AZMode flags. It
    ''' then rebuilds the register as a single row whose column 2 is unset, which the row-click
    ''' handler treats as empty and pickable.
    ''' </summary>
    Private Sub BTN_Clear_Click(sender As Object, e As EventArgs) Handles BTN_Clear.Click

        If FRM_Filter.Visible Or FRM_TS_Select.Visible Or FRM_NavPath.Visible Then Exit Sub
        If RouteFinderManager.Enabled Or RouteFinderManager.Guidance Then Exit Sub
        If AzTradeReg <= 0 Then Exit Sub

        Play_Click()

        If Not RouteFinderManager.Enabled And Not RouteFinderManager.Guidance Then
            ' Any Saving state left over is cleared together with the route.
            If Saving = True Then Saving = False
            AzTradeReg = 0
            Erase Ar_TradeReg
            IM_SelectID = 0
            EX_SelectID = 0
            TS_SelectID = 0
            TMP_MarketID = 0
            TR_SelectID = 0
            RouteName = ""
            RouteReady = False
            SetLoop = False
            ABMode = False
            AZMode = False

            AzTradeReg = 1
            ' ReDim gives indices 0 to 1 by 0 to 11, and register rows are used from index 1.
            ReDim Ar_TradeReg(AzTradeReg, 11)

            Ar_TradeReg(AzTradeReg, 1) = 0
            Button_Dehighlight(sender)

            ' Six rows fit on screen, so the scrollbar range is the overflow: for example, 10 rows
            ' give Maximum 4. With the single fresh row, the bar is hidden.
            If AzTradeReg > 6 Then
                TR_Scrollbar.Maximum = AzTradeReg - 6
                TR_Scrollbar.Value = TR_Scrollbar.Maximum
                TR_Scrollbar.Visible = True
            Else
                TR_Scrollbar.Maximum = 0
                TR_Scrollbar.Value = 0
                TR_Scrollbar.Visible = False
            End If
            Show_Register()
        End If


    End Sub
    ''' <summary>
    ''' Load is refused while a route or guidance runs, because it replaces the register.
    ''' </summary>
    Private Sub BTN_Load_Click(sender As Object, e As EventArgs) Handles BTN_Load.Click

        If FRM_Filter.Visible Or FRM_TS_Select.Visible Or FRM_NavPath.Visible Then Exit Sub
        If RouteFinderManager.Enabled Or RouteFinderManager.Guidance Then Exit Sub

        Dim OFD_File As New OpenFileDialog
        Play_Click()
        OFD_File.InitialDirectory = AppPath & "\ROUTES\"
        OFD_File.Filter = "VELRELIN Route File|*.db"
        OFD_File.Title = "Select the VELRELIN Route file"
        ' The dialog result is not checked; a cancelled dialog leaves FileName empty, and the test
        ' below catches that.
        OFD_File.ShowDialog()

        If Not OFD_File.FileName = "" Then

            RouteName = OFD_File.FileName
            ' After the import, AzTradeReg and Ar_TradeReg are read as the loaded route.
            SQLite_Import(RouteName, "RouteData")
            ' Empty cells read as 0 are written back into the file, but only after an import that
            ' read the whole file; a failed one (RetCode -1) leaves the file as it is.
            If ErrCont Then
                ErrCont = False
                If RetCode = 0 Then
                    System.IO.File.Copy(AppPath & "\ROUTES\Route.velrelin", RouteName, True)
                    DB_Routes_AddEntry(RouteName)
                End If
            End If

            TMP_MarketID = 0

            ' Column 11 of every loaded row is reset to 0.
            For Loop_Index = 1 To AzTradeReg

                Application.DoEvents()
                Ar_TradeReg(Loop_Index, 11) = 0

            Next

            ' RouteName switches from the full path to a display name: the file name with ".db"
            ' removed, then upper-cased, so MyRun.db becomes MYRUN.
            RouteName = UCase(Replace(System.IO.Path.GetFileName(OFD_File.FileName), ".db", ""))

            ' A route loops only when it has more than two rows and its first and last market IDs
            ' match. For example, the three rows A, B, A form a loop, while a two-row route never
            ' does. Every route with more than two rows also sets AZMode.
            SetLoop = False
            If AzTradeReg > 2 Then

                AZMode = True

                If Ar_TradeReg(1, 2) = Ar_TradeReg(AzTradeReg, 2) Then SetLoop = True

            End If

            RouteReady = True

            ' Saving is held True only while the scrollbar is adjusted, and Value 0 shows the
            ' register from row 1.
            If AzTradeReg > 6 Then
                Saving = True

                TR_Scrollbar.Maximum = AzTradeReg - 6
                TR_Scrollbar.Value = 0
                TR_Scrollbar.Visible = True
                Saving = False
            Else
                Saving = True

                TR_Scrollbar.Maximum = 0
                TR_Scrollbar.Value = 0
                TR_Scrollbar.Visible = False
                Saving = False
            End If

            Show_Register()

        End If

        Button_Dehighlight(sender)

    End Sub
    Private Sub BTN_Save_Click(sender As Object, e As EventArgs) Handles BTN_Save.Click

        If FRM_Filter.Visible Or FRM_TS_Select.Visible Or FRM_NavPath.Visible Then Exit Sub
        ' Saving requires a ready route, the same condition the Save hover check uses.
        If Not RouteReady Then Exit Sub

        Dim OFD_File As New SaveFileDialog

        Play_Click()
        OFD_File.InitialDirectory = AppPath & "\ROUTES\"
        OFD_File.Filter = "VELRELIN Route File|*.db"
        OFD_File.Title = "Save a VELRELIN Route file"
        OFD_File.ShowDialog()

        If Not OFD_File.FileName = "" Then

            RouteName = OFD_File.FileName

            ' The template Route.velrelin is copied over the chosen path, replacing any existing file,
            ' before DB_Routes_AddEntry is called with that path.
            System.IO.File.Copy(AppPath & "\ROUTES\Route.velrelin", RouteName, True)
            DB_Routes_AddEntry(RouteName)

            ' As in Load, RouteName ends as the upper-cased file name without ".db".
            RouteName = UCase(Replace(System.IO.Path.GetFileName(OFD_File.FileName), ".db", ""))
            Show_Register()

            ' Saving is cleared once the file has been written and the register redrawn.
            Saving = False

        End If

        Button_Dehighlight(sender)

    End Sub
    ''' <summary>
    ''' Deletes the chosen file with Kill and asks for no confirmation. Unlike Load, it also accepts
    ''' .mdb files and has no running-route guard. RouteName is left holding the deleted file's full
    ''' path.
    ''' </summary>
    Private Sub BTN_Delete_Click(sender As Object, e As EventArgs) Handles BTN_Delete.Click

        If FRM_Filter.Visible Or FRM_TS_Select.Visible Or FRM_NavPath.Visible Then Exit Sub

        Dim OFD_File As New OpenFileDialog
        Play_Click()
        OFD_File.InitialDirectory = AppPath & "\ROUTES\"
        OFD_File.Filter = "VELRELIN Route File|*.mdb;*.db"
        OFD_File.Title = "Select the VELRELIN Route file"
        OFD_File.ShowDialog()

        If Not OFD_File.FileName = "" Then

            RouteName = OFD_File.FileName
            Kill(RouteName)

        End If

        Button_Dehighlight(sender)

    End Sub
    ''' <summary>
    ''' Toggles the filter frame. Its button is shown inverted, in VELRELIN_Color on black text,
    ''' while the frame is open.
    ''' </summary>
    Private Sub BTN_Filter_Click(sender As Object, e As EventArgs) Handles BTN_Filter.Click

        If FRM_TS_Select.Visible Or FRM_NavPath.Visible Then Exit Sub

        Play_Click()
        FRM_Filter.BringToFront()
        FRM_Filter.Visible = Not FRM_Filter.Visible

        ShowFilter()
        If FRM_Filter.Visible Then
            BTN_Filter.BackColor = VELRELIN_Color
            BTN_Filter.ForeColor = Color.Black
        Else
            BTN_Filter.BackColor = Color.Black
            BTN_Filter.ForeColor = Color.White
        End If

        ' Repaints the form so the frame and button colours change at once.
        Refresh()

    End Sub
    ''' <summary>
    ''' Buttons are told apart by substrings of their names, so renaming a control changes which
    ''' rule applies to it. Names containing Station always highlight. The others highlight only
    ''' when no frame is open and the same preconditions their click handlers check hold; for
    ''' example, Start needs two rows and RouteReady.
    ''' </summary>
    Private Sub Buttons_Move(sender As Object, e As EventArgs) Handles _
        BTN_CancelStation.MouseMove,
        BTN_Preview.MouseMove,
        BTN_AddStation.MouseMove,
        BTN_Start.MouseMove,
        BTN_Clear.MouseMove,
        BTN_Delete.MouseMove,
        BTN_Save.MouseMove,
        BTN_Load.MouseMove,
        BTN_Filter.MouseMove,
        BTN_NavPath.MouseMove

        Dim Btn As Control = CType(sender, Control)

        If Btn.Name.Contains("Station") Then

            Button_Highlight(sender)

        ElseIf Not (FRM_Filter.Visible Or FRM_TS_Select.Visible Or FRM_NavPath.Visible) Then

            If Btn.Name.Contains("BTN_Delete") AndAlso AzTradeReg = 0 Then Exit Sub

            If Btn.Name.Contains("BTN_Clear") AndAlso (AzTradeReg = 0 Or RouteFinderManager.Enabled Or RouteFinderManager.Guidance) Then Exit Sub

            If Btn.Name.Contains("BTN_Preview") AndAlso (AzTradeReg < 2 OrElse Not RouteReady) Then Exit Sub

            If Btn.Name.Contains("BTN_Start") AndAlso (AzTradeReg < 2 OrElse Not RouteReady) Then Exit Sub

            If Btn.Name.Contains("BTN_Save") AndAlso Not RouteReady Then Exit Sub

            If Btn.Name.Contains("BTN_Load") AndAlso (RouteFinderManager.Enabled Or RouteFinderManager.Guidance) Then Exit Sub

            If Btn.Name.Contains("BTN_NavPath") AndAlso Not RouteReady Then Exit Sub

            Button_Highlight(sender)

        End If

    End Sub
    ''' <summary>
    ''' Dehighlights on mouse exit, except for buttons outside the Station group in the cases listed
    ''' here. Those cases largely match the hover rules, though Save here tests for an empty
    ''' register rather than for RouteReady.
    ''' </summary>
    Private Sub Buttons_Leave(sender As Object, e As EventArgs) Handles _
        BTN_CancelStation.MouseLeave,
        BTN_Preview.MouseLeave,
        BTN_AddStation.MouseLeave,
        BTN_Start.MouseLeave,
        BTN_Clear.MouseLeave,
        BTN_Delete.MouseLeave,
        BTN_Save.MouseLeave,
        BTN_Load.MouseLeave,
        BTN_Filter.MouseLeave,
        BTN_NavPath.MouseLeave

        Dim Btn As Control = CType(sender, Control)

        If Not Btn.Name.Contains("Station") Then

            If FRM_Filter.Visible Or FRM_TS_Select.Visible Or FRM_NavPath.Visible Then Exit Sub

            If Btn.Name.Contains("BTN_Delete") AndAlso AzTradeReg = 0 Then Exit Sub

            If Btn.Name.Contains("BTN_Preview") AndAlso AzTradeReg < 2 Then Exit Sub

            If Btn.Name.Contains("BTN_Start") AndAlso (AzTradeReg < 2) Then Exit Sub

            If Btn.Name.Contains("BTN_Save") AndAlso AzTradeReg = 0 Then Exit Sub

            If Btn.Name.Contains("BTN_Clear") AndAlso (AzTradeReg = 0 Or RouteFinderManager.Enabled Or RouteFinderManager.Guidance) Then Exit Sub

            If Btn.Name.Contains("BTN_NavPath") AndAlso Not RouteReady Then Exit Sub

        End If

        Button_Dehighlight(sender)

    End Sub
    ''' <summary>
    ''' The 18 value labels form six on-screen rows of three labels each. The last character of a
    ''' label's name is its screen row, from 1 to 6, and adding the scrollbar value gives the
    ''' register row; for example, Value_JumpDistance3 with the bar at 4 selects row 7. The name
    ''' must therefore end in a single digit.
    ''' </summary>
    Private Sub BTN_StationSelect_Click(sender As Object, e As EventArgs) Handles _
        Value_StationAllegiance1.Click,
        Value_StationDistance1.Click,
        Value_JumpDistance1.Click,
        Value_StationAllegiance2.Click,
        Value_StationDistance2.Click,
        Value_JumpDistance2.Click,
        Value_StationAllegiance3.Click,
        Value_StationDistance3.Click,
        Value_JumpDistance3.Click,
        Value_StationAllegiance6.Click,
        Value_StationDistance6.Click,
        Value_JumpDistance6.Click,
        Value_StationAllegiance5.Click,
        Value_StationDistance5.Click,
        Value_JumpDistance5.Click,
        Value_StationAllegiance4.Click,
        Value_StationDistance4.Click,
        Value_JumpDistance4.Click

        Dim Btn As Control = CType(sender, Control)
        Dim TMP_VPos As Long = TR_Scrollbar.Value
        Dim TMP_RegPos As Integer = CInt(Microsoft.VisualBasic.Right(Btn.Name, 1)) + TMP_VPos

        ' Only a row whose market ID in column 2 is not above 0 opens the picker, so clicks on
        ' filled rows do nothing.
        If Not (Ar_TradeReg(TMP_RegPos, 2) > 0) Then

            TR_SelectID = TMP_RegPos
            TS_SelectID = 0
            TS_Scrollbar.Value = 0
            SetCurrent = False
            Play_Click()

            ' The label text carries one of the CL_ prompt strings, and each If below tests for
            ' one of them. They are separate Ifs, so a text matching several prompts would run
            ' each matching block in order.
            If Btn.Text.Contains(CL_SelCurStation) Then

                ' With more than one row, the current-station prompt continues in ABMode. On a
                ' single row, it presets SetMarketName to the current market and calls
                ' Calc_Stations(True).
                If AzTradeReg > 1 Then
                    ABMode = True
                    AZMode = False
                    SetCurrent = False
                    SetDestination = False

                    Calc_Stations(False)
                Else
                    SetCurrent = True
                    SetMarketName = Current.MarketName
                    Calc_Stations(True)
                End If

            End If

            If Btn.Text.Contains(CL_SelNextStation) Then

                ' An already chosen mode is kept; ABMode is set only when neither mode is active.
                If Not ABMode And Not AZMode Then
                    ABMode = True
                    AZMode = False
                End If
                SetCurrent = False
                SetDestination = False

                Calc_Stations(False)

            End If

            If Btn.Text.Contains(CL_SelStartStation) Then

                ABMode = False
                AZMode = False
                SetCurrent = False
                SetDestination = False

                Calc_Stations(True)

            End If

            If Btn.Text.Contains(CL_CurrentDestination) Then

                ' Without a destination star the handler ends here, before the picker frame is
                ' shown.
                If ShipDestination.Destination.StarID <= 0 Then Exit Sub

                If ShipDestination.Destination.StationID > 0 Then

                    ' The name comes from the market table when a station is set, otherwise from
                    ' the star table.
                    SetMarketName = Ar_DBRegMarkets(ShipDestination.Destination.StationID, 2)
                Else

                    SetSystemName = Ar_DBStars(ShipDestination.Destination.StarID, 2)
                End If

                ' The distance from the destination star to row 1's star picks the mode: at or
                ' below Station2Station selects ABMode, and above it selects AZMode.
                If GetStarDistance(ShipDestination.Destination.StarID, Ar_TradeReg(1, 3)) <= Station2Station Then
                    ABMode = True
                    AZMode = False
                Else
                    ABMode = False
                    AZMode = True
                End If
                SetDestination = True
                Calc_Stations(True)
            End If

            If Btn.Text.Contains(CL_SelEndStation) Then

                ' Selecting an end station always switches to AZMode and clears ABMode.
                ABMode = False
                AZMode = True

                Calc_Stations(False)

            End If

            ' The picker frame is raised and shown after Calc_Stations has run for the chosen
            ' prompt.
            FRM_TS_Select.BringToFront()
            FRM_TS_Select.Visible = True

        End If

    End Sub
    ''' <summary>
    ''' Uses the same row mapping as the click handler and highlights only empty rows; unlike the
    ''' route buttons, it does not check whether a frame is open.
    ''' </summary>
    Private Sub BTN_StationSelect_MouseMove(sender As Object, e As MouseEventArgs) Handles Value_StationAllegiance1.MouseMove, Value_StationDistance1.MouseMove, Value_JumpDistance1.MouseMove, Value_StationAllegiance2.MouseMove, Value_StationDistance2.MouseMove, Value_JumpDistance2.MouseMove, Value_StationAllegiance3.MouseMove, Value_StationDistance3.MouseMove, Value_JumpDistance3.MouseMove, Value_StationAllegiance4.MouseMove, Value_StationDistance4.MouseMove, Value_JumpDistance4.MouseMove, Value_StationAllegiance5.MouseMove, Value_StationDistance5.MouseMove, Value_JumpDistance5.MouseMove, Value_StationAllegiance6.MouseMove, Value_StationDistance6.MouseMove, Value_JumpDistance6.MouseMove

        Dim Btn As Control = CType(sender, Control)
        Dim TMP_RegPos As Integer = CInt(Microsoft.VisualBasic.Right(Btn.Name, 1)) + TR_Scrollbar.Value

        If Not (Ar_TradeReg(TMP_RegPos, 2) > 0) Then Button_Highlight(sender)

    End Sub

End Class
