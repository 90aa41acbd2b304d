' Renders the large destination display by drawing each non-empty DESData field onto an off-screen
' bitmap at a fixed slot (corners, top centre, bottom lines, middle) and then assigning that
' bitmap to Panel_DestinationDisplay, while also refreshing the fuel readout. SetStringSize is the
' shared measuring helper: it leaves its font in the aFont field, and each DrawString that follows
' uses that font, so every element is measured before it is drawn. Several slots are shared, and
' checks on Course, BuyPrice, SellPrice and TradeGood decide which field gets a slot. The mode
' button moves ShipDestination between trade, mission, exploration and manual, applies the mode,
' saves config and refreshes POS and DES data. The main buttons toggle their panels, showing a
' standby label while one opens and handing focus back through ED_Activate when it closes.
Partial Public Class Panel_Classic
    Inherits System.Windows.Forms.Form

#Region "Declarations & Vars"

#End Region

#Region "Load & Close"

#End Region

#Region "Timers"

#End Region

#Region "Sub's"

    Public Sub Update_DESDisplayLarge()

        ' The whole frame is composed on this bitmap and only assigned to the panel at the end, so
        ' the panel never shows a half-drawn frame.
        Dim TmpActionPanel As New Bitmap(Panel_DestinationDisplay.Width, Panel_DestinationDisplay.Height)
        Dim TmpDrawSurface As Graphics = Graphics.FromImage(TmpActionPanel)

        Dim TmpBrush As SolidBrush

        Dim TmpMeasureSize As SizeF
        Dim TmpString As String

        TmpDrawSurface.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias

        TmpDrawSurface.DrawRectangle(Pens.Black, 0, 0, TmpActionPanel.Width, TmpActionPanel.Height)

        'Start drawing elements

        'Allegiance
        If Not DESData.Allegiance.Content = "" Then
            TmpBrush = New SolidBrush(DESData.Allegiance.FontColor)
            ' Allegiance builds aFont itself instead of calling SetStringSize: the font size is
            ' the field's FontSize scaled by Ar_DBPanel(1, 7) as a percentage, with no divisor and
            ' no shrink-to-fit.
            aFont = New Font(VELRELIN_Font_txt, ((DESData.Allegiance.FontSize * Ar_DBPanel(1, 7)) / 100), FontStyle.Regular)
            TmpDrawSurface.DrawString(DESData.Allegiance.Content, aFont, TmpBrush, 2, 2)
        End If

        'Security
        If Not DESData.Security.Content = "" Then
            TmpBrush = New SolidBrush(DESData.Security.FontColor)
            TmpString = DESData.Security.Content & " " & CL_Security
            ' Measuring here also sets aFont, which the DrawString below uses; right-aligned at x
            ' = panel width minus text width, e.g. 300 - 80 = 220.
            TmpMeasureSize = SetStringSize(TmpString, DESData.Security.FontSize, 1.2)
            ' Security Top
            TmpDrawSurface.DrawString(DESData.Security.Content & " " & CL_Security, aFont, TmpBrush, TmpActionPanel.Width - TmpMeasureSize.Width, 2)
        End If

        'Star System
        If Not DESData.StarSystem.Content = "" Then

            ' The system is drawn alone, centred, when the mode is CL_Init or CL_cStatus, when
            ' Location is empty, in relay crossover mode, or when no destination star is set
            ' (StarID 0); otherwise it is drawn together with the location.
            If DESData.Mode = CL_Init Or DESData.Mode = CL_cStatus Or DESData.Location.Content = "" Or Relay_Crossover_Mode Or ShipDestination.Destination.StarID = 0 Then
                TmpBrush = New SolidBrush(POSData.StarSystem.FontColor)

                ' Same test as the outer one minus the empty-location case, so the Else below is
                ' reached only when Location is empty and none of the other conditions holds; that
                ' case appends the CL_StarSystem label.
                If DESData.Mode = CL_Init Or DESData.Mode = CL_cStatus Or Relay_Crossover_Mode Or ShipDestination.Destination.StarID = 0 Then
                    TmpMeasureSize = SetStringSize(DESData.StarSystem.Content, DESData.StarSystem.FontSize, 1)
                    ' Centred in both axes: with a 300x100 panel and a 120x20 text, the text
                    ' starts at (90, 40).
                    TmpDrawSurface.DrawString(DESData.StarSystem.Content, aFont, TmpBrush, ((TmpActionPanel.Width / 2) - (TmpMeasureSize.Width / 2)), ((TmpActionPanel.Height / 2) - (TmpMeasureSize.Height / 2)))
                Else
                    TmpString = DESData.StarSystem.Content & " " & CL_StarSystem
                    TmpMeasureSize = SetStringSize(TmpString, DESData.StarSystem.FontSize, 1)
                    TmpDrawSurface.DrawString(DESData.StarSystem.Content & " " & CL_StarSystem, aFont, TmpBrush, ((TmpActionPanel.Width / 2) - (TmpMeasureSize.Width / 2)), ((TmpActionPanel.Height / 2) - (TmpMeasureSize.Height / 2)))
                End If

            Else
                'Total width of (System + Location) cannot be larger than the panel is
                Dim TmpMult As Double = 1

                Dim TmpFont As New Font(VELRELIN_Font_txt, ((DESData.StarSystem.FontSize * Ar_DBPanel(1, 5)) / 100), FontStyle.Regular)

                'quick measure
                TmpString = DESData.StarSystem.Content & " : " & DESData.Location.Content
                ' Measuring uses POSData's StarSystem font size while the colour below comes from
                ' DESData.
                TmpMeasureSize = SetStringSize(TmpString, POSData.StarSystem.FontSize, 1)

                ' Each pass raises the divisor by 0.2, and SetStringSize divides the font size by
                ' it, so the combined "System : Location" text gets smaller until its width fits
                ' the panel.
                While TmpMeasureSize.Width > Panel_DestinationDisplay.Width
                    TmpMult += 0.2
                    TmpMeasureSize = SetStringSize(TmpString, POSData.StarSystem.FontSize, TmpMult)
                End While

                ' The text is drawn onto its own bitmap sized to the last measurement, and that
                ' bitmap is then centred on the main surface; CInt rounds the fractional measured
                ' size to whole pixels.
                Dim TmpBitmap As New Bitmap(CInt(TmpMeasureSize.Width), CInt(TmpMeasureSize.Height))
                Dim TmpDraw As Graphics = Graphics.FromImage(TmpBitmap)

                TmpDraw.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias

                TmpDraw.DrawRectangle(Pens.Black, 0, 0, TmpBitmap.Width, TmpBitmap.Height)

                TmpBrush = New SolidBrush(DESData.StarSystem.FontColor)
                ' aFont here is the one left by the final SetStringSize call in the loop above.
                TmpDraw.DrawString(TmpString, aFont, TmpBrush, 0, 0)
                TmpDrawSurface.DrawImage(TmpBitmap, New Rectangle(CInt((Panel_DestinationDisplay.Width - TmpBitmap.Width) / 2), CInt((Panel_DestinationDisplay.Height - TmpBitmap.Height) / 2), TmpBitmap.Width, TmpBitmap.Height))
            End If
        End If

        'Buy Price (non-trade)
        If Not DESData.BuyPrice.Content = "" And DESData.Course.Content = "" Then
            ' In exploration mode the price fields carry plain text and are drawn as-is; otherwise
            ' they are treated as credit amounts.
            If Player.ExplorationActive Then
                TmpBrush = New SolidBrush(DESData.BuyPrice.FontColor)
                TmpMeasureSize = SetStringSize(DESData.BuyPrice.Content, DESData.BuyPrice.FontSize, 1.2)
                ' Buy Price Bottom
                TmpDrawSurface.DrawString(DESData.BuyPrice.Content, aFont, TmpBrush, 2, TmpActionPanel.Height - TmpMeasureSize.Height)
            Else
                TmpBrush = New SolidBrush(DESData.BuyPrice.FontColor)
                ' Content must convert to an integer here, because CInt throws on text it cannot
                ' convert; e.g. "12345" becomes "12,345 CR.".
                TmpString = Format(CInt(DESData.BuyPrice.Content), "#,##0") & " CR."
                TmpMeasureSize = SetStringSize(TmpString, DESData.BuyPrice.FontSize, 1.2)

                ' Buy Price Bottom
                TmpDrawSurface.DrawString(Format(CInt(DESData.BuyPrice.Content), "#,##0") & " CR.", aFont, TmpBrush, 2, TmpActionPanel.Height - TmpMeasureSize.Height)
            End If
        End If

        'Course
        If Not DESData.Course.Content = "" Then
            TmpBrush = New SolidBrush(DESData.Course.FontColor)
            ' Drawn at x = 2 with its bottom edge on the panel's bottom edge.
            TmpMeasureSize = SetStringSize(DESData.Course.Content, DESData.Course.FontSize, 1.2)
            ' Course Bottom
            TmpDrawSurface.DrawString(DESData.Course.Content, aFont, TmpBrush, 2, TmpActionPanel.Height - TmpMeasureSize.Height)
        End If

        'Visits
        If Not DESData.Visits.Content = "" And DESData.Course.Content = "" And DESData.BuyPrice.Content = "" Then
            TmpBrush = New SolidBrush(DESData.Visits.FontColor)
            TmpMeasureSize = SetStringSize(DESData.Visits.Content, DESData.Visits.FontSize, 1.2)

            ' Visits Bottom (Old)
            TmpDrawSurface.DrawString(CL_Visits & ": " & DESData.Visits.Content, aFont, TmpBrush, 2, TmpActionPanel.Height - TmpMeasureSize.Height)
        End If

        'Sell Price (non-trade)
        If Not DESData.SellPrice.Content = "" Then
            ' Bottom-right slot: SellPrice, right-aligned; FactionState below only takes this slot
            ' when SellPrice is empty.
            If Player.ExplorationActive Then
                TmpBrush = New SolidBrush(DESData.SellPrice.FontColor)

                TmpMeasureSize = SetStringSize(DESData.SellPrice.Content, DESData.SellPrice.FontSize, 1.2)

                TmpDrawSurface.DrawString(DESData.SellPrice.Content, aFont, TmpBrush, TmpActionPanel.Width - TmpMeasureSize.Width, TmpActionPanel.Height - TmpMeasureSize.Height)
            Else
                TmpBrush = New SolidBrush(DESData.SellPrice.FontColor)
                ' Same integer conversion and "#,##0 CR." format as the buy price; non-numeric
                ' content makes CInt throw.
                TmpString = Format(CInt(DESData.SellPrice.Content), "#,##0") & " CR."

                TmpMeasureSize = SetStringSize(TmpString, DESData.SellPrice.FontSize, 1.2)
                TmpDrawSurface.DrawString(Format(CInt(DESData.SellPrice.Content), "#,##0") & " CR.", aFont, TmpBrush, TmpActionPanel.Width - TmpMeasureSize.Width, TmpActionPanel.Height - TmpMeasureSize.Height)
            End If
        End If

        'Faction State (Bottom OLD) NOT Default
        If Not DESData.FactionState.Content = "" And DESData.SellPrice.Content = "" Then
            TmpBrush = New SolidBrush(DESData.FactionState.FontColor)
            TmpMeasureSize = SetStringSize(DESData.FactionState.Content, DESData.FactionState.FontSize, 1.2)

            TmpDrawSurface.DrawString(DESData.FactionState.Content, aFont, TmpBrush, TmpActionPanel.Width - TmpMeasureSize.Width, TmpActionPanel.Height - TmpMeasureSize.Height)
        End If

        'Economy (Bottom Line 1)
        If Not DESData.Economy.Content = "" Then
            TmpBrush = New SolidBrush(DESData.Economy.FontColor)
            TmpMeasureSize = SetStringSize(DESData.Economy.Content, DESData.Economy.FontSize, 1.2)
            ' Second line from the bottom, centred: y = H - 2h + 3, e.g. 100 - 30 + 3 = 73 for a
            ' 15-pixel line.
            TmpDrawSurface.DrawString(DESData.Economy.Content, aFont, TmpBrush, ((TmpActionPanel.Width / 2) - (TmpMeasureSize.Width / 2)), TmpActionPanel.Height - (2 * TmpMeasureSize.Height) + 3)
        End If

        'LocationType (Bottom Line 1)
        If Not DESData.LocationType.Content = "" Then
            TmpBrush = New SolidBrush(DESData.LocationType.FontColor)
            TmpMeasureSize = SetStringSize(DESData.LocationType.Content, DESData.LocationType.FontSize, 1.2)
            ' Uses the same slot as Economy; when both have content, LocationType is drawn after
            ' it, over the same spot.
            TmpDrawSurface.DrawString(DESData.LocationType.Content, aFont, TmpBrush, ((TmpActionPanel.Width / 2) - (TmpMeasureSize.Width / 2)), TmpActionPanel.Height - (2 * TmpMeasureSize.Height) + 3)
        End If

        'Faction
        If Not DESData.Faction.Content = "" And DESData.TradeGood.Content = "" Then
            TmpBrush = New SolidBrush(DESData.Faction.FontColor)
            TmpMeasureSize = SetStringSize(DESData.Faction.Content, DESData.Faction.FontSize, 1.2)
            TmpDrawSurface.DrawString(DESData.Faction.Content, aFont, TmpBrush, ((TmpActionPanel.Width / 2) - (TmpMeasureSize.Width / 2)), TmpActionPanel.Height - TmpMeasureSize.Height)
        End If

        'Trade Good (trade only)
        If Not DESData.TradeGood.Content = "" Then
            TmpBrush = New SolidBrush(DESData.TradeGood.FontColor)
            TmpMeasureSize = SetStringSize(DESData.TradeGood.Content, DESData.TradeGood.FontSize, 1.2)
            TmpDrawSurface.DrawString(DESData.TradeGood.Content, aFont, TmpBrush, ((TmpActionPanel.Width / 2) - (TmpMeasureSize.Width / 2)), TmpActionPanel.Height - TmpMeasureSize.Height)
        End If

        'Destination distance
        If Not DESData.Distance.Content = "" Then
            TmpBrush = New SolidBrush(DESData.Distance.FontColor)
            TmpMeasureSize = SetStringSize(DESData.Distance.Content, DESData.Distance.FontSize, 1.2)
            ' Top centre at y = 2, between the allegiance on the left and the security on the
            ' right.
            TmpDrawSurface.DrawString(DESData.Distance.Content, aFont, TmpBrush, ((TmpActionPanel.Width / 2) - (TmpMeasureSize.Width / 2)), 2)
        End If

        ' The fuel readout is shown only when the player is in neither the SRV nor a fighter;
        ' otherwise both controls are hidden.
        If Not ShipState.PlayerInSRV And Not ShipState.PlayerInFighter Then
            ' Fuel as a whole percentage, e.g. 16 of 32 tonnes gives "50%"; a MaxFuelCapacity of
            ' zero gives a non-finite ratio.
            TXT_Fuel.Text = Format((CurrentShip.CurrentFuelCapacity / CurrentShip.MaxFuelCapacity) * 100, "##0") & "%"
            TXT_Fuel.Width = TXT_Fuel.PreferredWidth
            ' Sized to its text and right-aligned against the left edge of the fuel icon, so the
            ' percentage grows leftwards.
            TXT_Fuel.Left = PIC_Fuel.Left - TXT_Fuel.Width
            TXT_Fuel.ForeColor = DESData.FuelAt.FontColor
            TXT_Fuel.Visible = True
            PIC_Fuel.Visible = True
        Else
            TXT_Fuel.Visible = False
            PIC_Fuel.Visible = False
        End If
        Panel_DestinationDisplay.Image = TmpActionPanel
    End Sub

    ''' <summary>
    ''' Builds a font scaled by Ar_DBPanel(1, 7) as a percentage and divided by MaxSizeDiv, measures
    ''' Content with it, and shrinks it until the text fits the panel width; the final font is left
    ''' in aFont for the caller's next DrawString.
    ''' </summary>
    Public Function SetStringSize(ByRef Content As String, ByVal FSize As Single, ByVal MaxSizeDiv As Double) As SizeF
        Dim Loopcounter As Integer = 0

        Dim TmpActionPanel As New Bitmap(Panel_DestinationDisplay.Width, Panel_DestinationDisplay.Height)
        Dim TmpDrawSurface As Graphics = Graphics.FromImage(TmpActionPanel)

        ' E.g. FSize 12, MaxSizeDiv 1.2 and a scale of 100 give a 10-point font.
        aFont = New Font(VELRELIN_Font_txt, ((FSize / MaxSizeDiv) * Ar_DBPanel(1, 7)) / 100, FontStyle.Regular)

        Dim TmpMeasureSize As SizeF = TmpDrawSurface.MeasureString(Content, aFont)
        ' One pixel is trimmed from the measured height, which sets the baseline used for the
        ' height correction at the end.
        TmpMeasureSize.Height = TmpMeasureSize.Height - 1

        Dim oldTmpMeasureSize As SizeF = TmpMeasureSize
        ' Each pass lowers the size by one point of FSize; these steps start from FSize itself,
        ' without MaxSizeDiv, and scale by Ar_DBPanel(1, 7).
        While TmpMeasureSize.Width > TmpActionPanel.Width
            Loopcounter += 1
            ' The size never drops below 6 points: once the next step would go under 6, the font
            ' is fixed at 6 and the loop ends even if the text is still too wide.
            If CSng((FSize - Loopcounter) * Ar_DBPanel(1, 7) / 100) < 6 Then
                aFont = New Font(VELRELIN_Font_txt, 6, FontStyle.Regular)
                TmpMeasureSize = TmpDrawSurface.MeasureString(Content, aFont)
                Exit While
            Else
                aFont = New Font(VELRELIN_Font_txt, ((FSize - Loopcounter) * Ar_DBPanel(1, 7) / 100), FontStyle.Regular)
                TmpMeasureSize = TmpDrawSurface.MeasureString(Content, aFont)
            End If
        End While
        If Not TmpMeasureSize.Height = oldTmpMeasureSize.Height Then
            ' When shrinking changed the height, the returned height is the midpoint of the old
            ' and new heights, e.g. old 20 and new 16 give 18.
            TmpMeasureSize.Height = TmpMeasureSize.Height - ((TmpMeasureSize.Height - oldTmpMeasureSize.Height) / 2)
        End If
        Return TmpMeasureSize
    End Function

#End Region

#Region "Control Sub's"

    ''' <summary>
    ''' Each click moves to the next destination mode: Trade goes to Mission (if missions exist and
    ''' are allowed by the filter), else Exploration, else Manual; Mission goes to Exploration or
    ''' Manual; Exploration goes to Manual; otherwise Trade if enabled, then Exploration, then
    ''' Mission.
    ''' </summary>
    Private Sub BTN_ShipDestination_Mode_Click(sender As Object, e As EventArgs) Handles BTN_ShipDestination_Mode.Click

        ' While ManualFocus is set without ManualOverride, a click only hands focus back through
        ' ED_Activate and leaves the mode unchanged.
        If ManualFocus = True And ManualOverride = False Then
            ED_Activate()
        Else
            Play_Highlight()

            If ShipDestination.Mode.Trade Then
                If AzMissions > 0 And ShipDestination.Filter.Missions Then
                    ShipDestination.Mode.Mission = True
                ElseIf Player.ExplorationActive And ShipDestination.Filter.Explorations Then
                    ShipDestination.Mode.Exploration = True
                Else
                    ShipDestination.Mode.Manual = True
                End If
            ElseIf ShipDestination.Mode.Mission Then
                If Player.ExplorationActive And ShipDestination.Filter.Explorations Then
                    ShipDestination.Mode.Exploration = True
                Else
                    ShipDestination.Mode.Manual = True
                End If
            ElseIf ShipDestination.Mode.Exploration Then
                ShipDestination.Mode.Manual = True
            ElseIf ShipDestination.Enabled Then
                ShipDestination.Mode.Trade = True
            ElseIf Player.ExplorationActive And ShipDestination.Filter.Explorations Then
                ShipDestination.Mode.Exploration = True
            ElseIf AzMissions > 0 And ShipDestination.Filter.Missions Then
                ShipDestination.Mode.Mission = True
            End If

            ' These checks are separate Ifs, so each mode flag that is set after the change above
            ' gets its setup run.
            If ShipDestination.Mode.Trade Then
                ShipDestination.Set_Destination_Trade()
            End If

            If ShipDestination.Mode.Mission Then
                ' Selects mission 1 and refreshes the mission list so the Missions panel shows the
                ' new target.
                ShipDestination.Set_Destination_Mission(1)
                Check_Missions_ClassicUI()
                Panel_Missions.Sort_Missions()
                Panel_Missions.Show_Missions()
            End If

            If ShipDestination.Mode.Manual Then
                ShipDestination.Clear_Destination()
            End If

            If ShipDestination.Mode.Exploration Then

                'Strange no flightplan data in memory?
                If IsNothing(Ar_FlightPlan) Then 'Get Data
                    Ar_Exploration = Get_ExplorationData(Player.ExplorationName)
                End If

                'Set Destination
                ShipDestination.Destination.StarID = Ar_FlightPlan(Ar_Exploration(UBound(Ar_Exploration, 1), 17))
                ShipDestination.Destination.StationID = 0

                ' Column 2 of the chosen star's row in Ar_DBStars goes to the clipboard, tagged
                ' with the source string.
                Set_Clipboard(Ar_DBStars(ShipDestination.Destination.StarID, 2), "Cartography > Switch Exploration BTN")
            End If

            ' The new mode is saved, then POS and DES data are rebuilt and the destination is
            ' written to file, so the display and the file reflect the new mode.
            Save_VELRELIN_config()

            POS_Data_Update()
            DES_Data_Update()

            SendDestinationToFile()

            ED_Activate()
        End If
    End Sub

    Private Sub BTN_ShipDestination_Mode_MouseLeave(sender As Object, e As EventArgs) Handles BTN_ShipDestination_Mode.MouseLeave
        BTN_ShipDestination_Mode.BackColor = Color.Black
        BTN_ShipDestination_Mode.ForeColor = VELRELIN_Color
    End Sub

    Private Sub BTN_ShipDestination_Mode_MouseMove(sender As Object, e As MouseEventArgs) Handles BTN_ShipDestination_Mode.MouseMove

        ' Same focus guard as the click: while focus is held manually, hovering returns focus
        ' instead of highlighting.
        If ManualFocus = True And ManualOverride = False Then
            ED_Activate()
        Else
            Button_Highlight(sender)
        End If
    End Sub

    ''' <summary>
    ''' Shared hover handler for the POS and DES top, bottom and state lines; when UI button removal
    ''' is on, hovering brings the clock back through RemoveUIBlender.
    ''' </summary>
    Private Sub DISP_POS_Note_MouseMove(sender As Object, e As MouseEventArgs) Handles POS_BottomLine.MouseMove, POS_State.MouseMove, POS_TopLine.MouseMove, DES_BottomLine.MouseMove, DES_TopLine.MouseMove

        If ManualFocus = True And ManualOverride = False Then
            Exit Sub
        End If

        If UIButtonsRemoval Then
            Try
            ' Skips the work when this window is already active and Blender1 is collapsed to
            ' height 1; if the GetActiveWindow entry point is missing, the exception is swallowed
            ' and the code goes on to remove the blender.
            If GetActiveWindow() = Me.Handle And Blender1.Height = 1 Then
                Exit Sub
            End If
            Catch ex As EntryPointNotFoundException
            End Try

            RemoveUIBlender()
            If Show_Clock Then
                TXT_Time.Visible = True
                TXT_Date.Visible = True
            End If
        End If
    End Sub

#Region "Main Buttons"

    Private Sub BTN_Trade_Click(sender As Object, e As EventArgs) Handles BTN_Trade.Click

        ' The main buttons are reset first so only the button of the panel being toggled ends up
        ' highlighted.
        Reset_Main_Buttons()

        If NetLog_DataCheck Then
            ' TS_Preview set means the overview is open as a preview; the click then closes it and
            ' returns to the route planner or finder instead of toggling the overview.
            If TS_Preview = False Then
                If Not Panel_Trade_Overview.Visible Then
                    Hide_Panel(Panel_Trade_Overview.Name)

                    BTN_Trade.BackColor = VELRELIN_Color
                    BTN_Trade.ForeColor = Color.Black

                    ' The standby label is raised and DoEvents lets it paint before Show runs.
                    TXT_Standby.Visible = True
                    TXT_Standby.BringToFront()
                    Application.DoEvents()

                    Panel_Trade_Overview.Show()
                    TXT_Standby.Visible = False
                Else
                    BTN_Trade.BackColor = Color.Black
                    BTN_Trade.ForeColor = Color.White

                    ' Closing clears PanelOpen, then ChkEliteProcess and ED_Activate hand focus
                    ' back.
                    PanelOpen = False

                    Panel_Trade_Overview.Hide()
                    ChkEliteProcess()
                    ED_Activate()

                End If
            Else
                TS_Preview = False

                Panel_Trade_Overview.Hide()


                ' TRP_Preview chooses which caller gets highlighted and reopened: the route
                ' planner when set, otherwise the route finder.
                If TRP_Preview Then
                    BTN_Planner.BackColor = VELRELIN_Color
                    BTN_Planner.ForeColor = Color.Black
                Else
                    BTN_Finder.BackColor = VELRELIN_Color
                    BTN_Finder.ForeColor = Color.Black
                End If

                Panel_Route_Finder.BTN_Preview.BackColor = Color.Black
                Panel_Route_Finder.BTN_Preview.ForeColor = Color.White

                TXT_Standby.Visible = True
                TXT_Standby.BringToFront()
                Application.DoEvents()

                If TRP_Preview Then
                    ' The planner flag is cleared before the planner reopens, so the next preview
                    ' starts fresh.
                    TRP_Preview = False

                    Panel_Route_Planner.Show()

                Else
                    Panel_Route_Finder.Show()
                End If

                TXT_Standby.Visible = False
                Application.DoEvents()


            End If
        End If
    End Sub

    Private Sub BTN_Trade_MouseMove(sender As Object, e As MouseEventArgs) Handles BTN_Trade.MouseMove
        Button_Highlight(sender)
    End Sub

    Private Sub BTN_Trade_MouseLeave(sender As Object, e As EventArgs) Handles BTN_Trade.MouseLeave
        ' The highlight stays while the overview is open; only when it is hidden does leaving the
        ' button dehighlight it and return focus.
        If Not Panel_Trade_Overview.Visible Then
            Button_Dehighlight(sender)
            ChkEliteProcess()
            ED_Activate()
        End If
    End Sub

    Private Sub BTN_Nav_Click(sender As Object, e As EventArgs) Handles BTN_Navigation.Click

        Reset_Main_Buttons()

        ' Toggles the navigation panel only when NetLog_DataCheck passes; the Else branch closes
        ' it and hands focus back.
        If NetLog_DataCheck Then
            If Not Panel_Navigation.Visible Then
                Hide_Panel(Panel_Navigation.Name)

                BTN_Navigation.BackColor = VELRELIN_Color
                BTN_Navigation.ForeColor = Color.Black

                TXT_Standby.Visible = True
                TXT_Standby.BringToFront()
                Application.DoEvents()

                Panel_Navigation.Show()

            Else
                BTN_Navigation.BackColor = VELRELIN_Color
                BTN_Navigation.ForeColor = Color.Black

                PanelOpen = False

                Panel_Navigation.Hide()
                ChkEliteProcess()
                ED_Activate()

            End If
        End If
    End Sub

    Private Sub BTN_Nav_MouseMove(sender As Object, e As MouseEventArgs) Handles BTN_Navigation.MouseMove
        Button_Highlight(sender)
    End Sub

    Private Sub BTN_Nav_MouseLeave(sender As Object, e As EventArgs) Handles BTN_Navigation.MouseLeave
        ' As with the trade button, the button stays lit while its panel is visible.
        If Not Panel_Navigation.Visible Then
            Button_Dehighlight(sender)
            ChkEliteProcess()
            ED_Activate()

        End If
    End Sub


    Private Sub BTN_Shopping_Click(sender As Object, e As EventArgs) Handles BTN_Shopping.Click
        Reset_Main_Buttons()

        If NetLog_DataCheck Then
            ' Same toggle as navigation: open with the standby label shown, or close, clear
            ' PanelOpen and hand focus back.
            If Not Panel_Shopping.Visible Then
                Hide_Panel(Panel_Shopping.Name)

                BTN_Shopping.BackColor = VELRELIN_Color
                BTN_Shopping.ForeColor = Color.Black

                TXT_Standby.Visible = True
                TXT_Standby.BringToFront()
                Application.DoEvents()

                Panel_Shopping.Show()
            Else
                BTN_Shopping.BackColor = VELRELIN_Color
                BTN_Shopping.ForeColor = Color.Black

                PanelOpen = False

                Panel_Shopping.Hide()
                ChkEliteProcess()
                ED_Activate()

            End If
        End If
    End Sub

#End Region

#End Region

End Class
