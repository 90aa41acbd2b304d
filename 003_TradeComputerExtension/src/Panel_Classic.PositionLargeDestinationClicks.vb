' Renders the large position panel and handles two clicks on the destination display.
' Update_POSDisplayLarge paints every non-empty POSData field into a fresh bitmap at a fixed spot:
' top corners, centre, a middle band and bottom corners. It then swaps that bitmap into
' Panel_PositionDisplay. HUD_Destination_Click and DES_Note_Click both return early through
' ED_Activate when ManualFocus is set without ManualOverride. Otherwise HUD_Destination_Click
' toggles the cartography or navigation panel. DES_Note_Click opens the notes panel and selects
' the tree node that matches the current destination.
Imports System.Data.SQLite
Imports System.Drawing.Drawing2D

Partial Public Class Panel_Classic
    Inherits System.Windows.Forms.Form

#Region "Position Display"

    ''' <summary>
    ''' Nothing persists between calls: each run paints a new bitmap of the panel's current size,
    ''' and only the final assignment makes it visible. Fields that share a spot are drawn in order,
    ''' so a later field paints over an earlier one.
    ''' </summary>
    Public Sub Update_POSDisplayLarge()

        Dim bitMap As New Bitmap(Panel_PositionDisplay.Width, Panel_PositionDisplay.Height)
        Dim gr As Graphics = Graphics.FromImage(bitMap)
        Dim aSize As SizeF
        Dim aBrush As SolidBrush

        gr.SmoothingMode = SmoothingMode.AntiAlias 'Smooth graphics is nice.

        gr.DrawRectangle(Pens.Black, 0, 0, bitMap.Width, bitMap.Height)

        ' aFont is a member, not a local. This block is the only place in the method that assigns
        ' it, and every later DrawString passes aFont. The size is the field's font size scaled by
        ' Ar_DBPanel(1, 7) as a percentage, e.g. 12 at 150 gives 18.
        If POSData.Allegiance.Content <> "" Then
            aBrush = New SolidBrush(POSData.Allegiance.FontColor)
            aFont = New Font(VELRELIN_Font_txt, ((POSData.Allegiance.FontSize * Ar_DBPanel(1, 7)) / 100), FontStyle.Regular)
            gr.DrawString(POSData.Allegiance.Content + " " + CL_Space, aFont, aBrush, 2, 2)
        End If

        ' Security and LastUpdate both anchor top-right at x = width minus measured width.
        ' Security is drawn only when LastUpdate and Distance are both empty.
        If POSData.Security.Content <> "" And POSData.LastUpdate.Content = "" And POSData.Distance.Content = "" Then
            aBrush = New SolidBrush(POSData.Security.FontColor)
            aSize = SetStringSize(POSData.Security.Content + " " + CL_Security, POSData.Security.FontSize, 1.2)
            gr.DrawString(POSData.Security.Content + " " + CL_Security, aFont, aBrush, bitMap.Width - aSize.Width, 2)
        End If


        If POSData.LastUpdate.Content <> "" Then
            aBrush = New SolidBrush(POSData.LastUpdate.FontColor)
            aSize = SetStringSize(POSData.LastUpdate.Content, POSData.LastUpdate.FontSize, 1.2)
            gr.DrawString(POSData.LastUpdate.Content, aFont, aBrush, bitMap.Width - aSize.Width, 2)
        End If

        If POSData.StarSystem.Content <> "" Then

            ' Location is empty or the ship is in one of the listed states, so the star system is
            ' centred on its own. Otherwise it is combined with the location below.
            If (POSData.ShipState = CL_Init) Or (POSData.ShipState = CL_cStatus) Or (POSData.Location.Content = "") Or Relay_Crossover_Mode Then

                aBrush = New SolidBrush(POSData.StarSystem.FontColor)

                ' In these states the bare system name is shown. When only Location is empty, the
                ' CL_StarSystem label is appended instead.
                If (POSData.ShipState = CL_Init) Or (POSData.ShipState = CL_cStatus) Or Relay_Crossover_Mode Then
                    aSize = SetStringSize(POSData.StarSystem.Content, POSData.StarSystem.FontSize, 1)

                    gr.DrawString(POSData.StarSystem.Content, aFont, aBrush, (bitMap.Width / 2) - (aSize.Width / 2), (bitMap.Height / 2) - (aSize.Height / 2))
                Else
                    aSize = SetStringSize(POSData.StarSystem.Content + " " + CL_StarSystem, POSData.StarSystem.FontSize, 1)

                    gr.DrawString(POSData.StarSystem.Content + " " + CL_StarSystem, aFont, aBrush, (bitMap.Width / 2) - (aSize.Width / 2), (bitMap.Height / 2) - (aSize.Height / 2))
                End If
            Else
                ' Reaching this branch means Location is not empty, so this condition holds here.
                If Current.MarketPresent Or Current.Planetary Or (POS_Loc_Mode = True) Or (POSData.Location.Content <> "") Then

                    Dim i As Double = 1
                    Dim aDiv As New Font(VELRELIN_Font_txt, ((POSData.StarSystem.FontSize * Ar_DBPanel(1, 5)) / 100), FontStyle.Regular)
                    Dim sText As String = POSData.StarSystem.Content + " : " + POSData.Location.Content
                    ' The combined "system : location" text is measured at factor 1 first.
                    aSize = SetStringSize(sText, POSData.StarSystem.FontSize, 1)

                    ' The factor rises by 0.2 (1, 1.2, 1.4, ...) and the text is re-measured each
                    ' time. The loop ends only when a measurement is no wider than the panel.
                    While aSize.Width > Panel_PositionDisplay.Width
                        i += 0.2
                        aSize = SetStringSize(sText, POSData.StarSystem.FontSize, i)

                    End While
                    ' The text is drawn into its own bitmap sized to the final measurement. That
                    ' bitmap is then placed centred on the main one.
                    Dim divBMap As New Bitmap(CInt(aSize.Width), CInt(aSize.Height))
                    Dim divgr As Graphics = Graphics.FromImage(divBMap)

                    divgr.SmoothingMode = SmoothingMode.AntiAlias 'Smooth graphics is nice.

                    divgr.DrawRectangle(Pens.Black, 0, 0, divBMap.Width, divBMap.Height)
                    aBrush = New SolidBrush(POSData.StarSystem.FontColor)

                    divgr.DrawString(sText, aFont, aBrush, 0, 0)
                    ' Centring offset is half the leftover space, e.g. a 400 px panel and a 300 px
                    ' text bitmap give x = 50. CInt rounds any half-pixel.
                    gr.DrawImage(divBMap, New Rectangle(CInt((Panel_PositionDisplay.Width - divBMap.Width) / 2), CInt((Panel_PositionDisplay.Height - divBMap.Height) / 2), divBMap.Width, divBMap.Height))

                Else
                    aBrush = New SolidBrush(POSData.StarSystem.FontColor)
                    aSize = SetStringSize(POSData.StarSystem.Content + " " + CL_StarSystem, POSData.StarSystem.FontSize, 1)
                    gr.DrawString(POSData.StarSystem.Content + " " + CL_StarSystem, aFont, aBrush, (bitMap.Width - aSize.Width) / 2, (bitMap.Height - aSize.Height) / 2)
                End If
            End If
        End If

        If POSData.BuyPrice.Content <> "" Then
            aBrush = New SolidBrush(POSData.BuyPrice.FontColor)
            ' CInt needs Content to parse as a whole number. "#,##0" groups thousands, so 12345
            ' shows as 12,345.
            aSize = SetStringSize(CL_BuyShort + " " + Format(CInt(POSData.BuyPrice.Content), "#,##0") + " CR.", POSData.BuyPrice.FontSize, 1.2)
            gr.DrawString(CL_BuyShort + " " + Format(CInt(POSData.BuyPrice.Content), "#,##0") + " CR.", aFont, aBrush, 2, bitMap.Height - aSize.Height)
        End If

        ' Visits shares the bottom-left spot with the buy price, so it appears only when no buy
        ' price is set.
        If POSData.Visits.Content <> "" And POSData.BuyPrice.Content = "" Then
            aBrush = New SolidBrush(POSData.Visits.FontColor)
            aSize = SetStringSize(CL_Visits + " " + POSData.Visits.Content, POSData.Visits.FontSize, 1.2)
            gr.DrawString(CL_Visits + ": " + POSData.Visits.Content, aFont, aBrush, 2, bitMap.Height - aSize.Height)
        End If

        If POSData.SellPrice.Content <> "" Then
            aBrush = New SolidBrush(POSData.SellPrice.FontColor)
            aSize = SetStringSize(CL_SellShort + " " + Format(CInt(POSData.SellPrice.Content), "#,##0") + " CR.", POSData.SellPrice.FontSize, 1.2)
            gr.DrawString(CL_SellShort + " " + Format(CInt(POSData.SellPrice.Content), "#,##0") + " CR.", aFont, aBrush, bitMap.Width - aSize.Width, bitMap.Height - aSize.Height)
        End If

        ' Anchored to the same bottom-right corner as the sell price, and skipped when the state
        ' is empty or equal to CL_None.
        If POSData.FactionState.Content <> "" And POSData.FactionState.Content <> CL_None Then
            aBrush = New SolidBrush(POSData.FactionState.FontColor)
            aSize = SetStringSize(POSData.FactionState.Content, POSData.FactionState.FontSize, 1.2)
            gr.DrawString(POSData.FactionState.Content, aFont, aBrush, bitMap.Width - aSize.Width, bitMap.Height - aSize.Height)
        End If

        If POSData.Economy.Content <> "" Then
            aBrush = New SolidBrush(POSData.Economy.FontColor)
            aSize = SetStringSize(POSData.Economy.Content, POSData.Economy.FontSize, 1.2)
            ' Economy and LocationType sit one text height above the bottom row, plus 3 px. E.g.
            ' height 120 and text height 20 give y = 83.
            gr.DrawString(POSData.Economy.Content, aFont, aBrush, (bitMap.Width / 2) - (aSize.Width / 2), bitMap.Height - (2 * aSize.Height) + 3)
        End If

        If POSData.LocationType.Content <> "" Then
            aBrush = New SolidBrush(POSData.LocationType.FontColor)
            aSize = SetStringSize(POSData.LocationType.Content, POSData.LocationType.FontSize, 1.2)
            gr.DrawString(POSData.LocationType.Content, aFont, aBrush, (bitMap.Width / 2) - (aSize.Width / 2), bitMap.Height - (2 * aSize.Height) + 3)
        End If

        ' Faction and TradeGood share the bottom centre; the trade good takes precedence.
        If POSData.Faction.Content <> "" And POSData.TradeGood.Content = "" Then
            aBrush = New SolidBrush(POSData.Faction.FontColor)
            aSize = SetStringSize(POSData.Faction.Content, POSData.Faction.FontSize, 1.2)
            gr.DrawString(POSData.Faction.Content, aFont, aBrush, (bitMap.Width / 2) - (aSize.Width / 2), bitMap.Height - (aSize.Height))
        End If

        If POSData.TradeGood.Content <> "" Then
            aBrush = New SolidBrush(POSData.TradeGood.FontColor)
            aSize = SetStringSize(POSData.TradeGood.Content, POSData.TradeGood.FontSize, 1.2)
            gr.DrawString(POSData.TradeGood.Content, aFont, aBrush, (bitMap.Width / 2) - (aSize.Width / 2), bitMap.Height - (aSize.Height))
        End If


        ' Assigning the image is the only step that shows the new drawing on screen.
        Panel_PositionDisplay.Image = bitMap
    End Sub

    Private Sub HUD_Destination_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Panel_DestinationDisplay.Click
        ' With manual focus and no override, the click only calls ED_Activate. The standby text is
        ' never shown on this path.
        If ManualFocus = True And ManualOverride = False Then
            ED_Activate()
            Exit Sub
        End If
        TXT_Standby.Visible = True
        TXT_Standby.BringToFront()
        ' DoEvents lets the standby text paint before the panel work below runs.
        Application.DoEvents()

        ' Markets becomes the only active navigation flag before Reset_Main_Buttons runs.
        Nav_StarSystems = False
        Nav_Markets = True
        Nav_Locations = False
        Nav_Log = False
        Nav_Region = False
        Reset_Main_Buttons()
        ' When NetLog_DataCheck is false, no panel changes and only the standby text is cleared.
        If NetLog_DataCheck = True Then
            If Player.ExplorationActive = True Then
                ' Each click toggles: a hidden panel is shown with its buttons highlighted. A
                ' visible one is hidden, its button reset, PanelOpen cleared, and ChkEliteProcess
                ' and ED_Activate called.
                If My.Forms.Panel_Cartography.Visible = False Then
                    BTN_Cartography.BackColor = VELRELIN_Color
                    BTN_Cartography.ForeColor = Color.Black
                    My.Forms.Panel_Cartography.BTN_Explorations.BackColor = VELRELIN_Color
                    My.Forms.Panel_Cartography.BTN_Explorations.ForeColor = Color.Black
                    Button_Dehighlight(My.Forms.Panel_Cartography.BTN_ViewDatabase)
                    Button_Dehighlight(My.Forms.Panel_Cartography.BTN_SystemMap)
                    My.Forms.Panel_Cartography.Show()
                Else
                    BTN_Cartography.BackColor = Color.Black
                    BTN_Cartography.ForeColor = Color.White
                    PanelOpen = False
                    My.Forms.Panel_Cartography.Hide()
                    ChkEliteProcess()
                    ED_Activate()
                End If
            Else
                If My.Forms.Panel_Navigation.Visible = False Then
                    ' Hide_Panel receives the navigation panel's own name before that panel is
                    ' shown.
                    Hide_Panel(My.Forms.Panel_Navigation.Name)
                    BTN_Navigation.BackColor = VELRELIN_Color
                    BTN_Navigation.ForeColor = Color.Black
                    My.Forms.Panel_Navigation.Show()
                    Application.DoEvents()
                Else
                    BTN_Navigation.BackColor = Color.Black
                    BTN_Navigation.ForeColor = Color.White
                    PanelOpen = False
                    My.Forms.Panel_Navigation.Hide()
                    ChkEliteProcess()
                    ED_Activate()

                End If
            End If
        End If
        TXT_Standby.Visible = False
    End Sub
    Private Sub DES_Note_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles DES_Note.Click
        If ManualFocus = True And ManualOverride = False Then
            ED_Activate()
            Exit Sub
        End If

        ' Destination IDs are checked in priority order, and zero means unset: a station wins over
        ' a location, and a location over a star.
        If ShipDestination.Destination.StationID <> 0 Then
            ' Column 22 must be non-empty before the notes panel is opened.
            If Ar_DBRegMarkets(ShipDestination.Destination.StationID, 22) <> "" Then
                My.Forms.Panel_Notes.Show()
                ' MainBTNsID is set before Setup_Notes, and the tree search runs only after
                ' Setup_Notes. The search therefore walks the tree as Setup_Notes leaves it;
                ' Nodes(0) must exist.
                My.Forms.Panel_Notes.MainBTNsID = 3
                My.Forms.Panel_Notes.Setup_Notes()
                For Each n1 As TreeNode In My.Forms.Panel_Notes.NoteListView.Nodes(0).Nodes
                    ' The first level is matched on column 4 and the second on column 2. After the
                    ' first level-one match the method exits, whether or not a child was selected.
                    If n1.Text = Ar_DBRegMarkets(ShipDestination.Destination.StationID, 4) Then
                        For Each n2 As TreeNode In n1.Nodes
                            If n2.Text = Ar_DBRegMarkets(ShipDestination.Destination.StationID, 2) Then
                                My.Forms.Panel_Notes.NoteListView.SelectedNode = n2
                                Exit Sub
                            End If
                        Next
                        Exit Sub
                    End If
                Next
            End If
        ElseIf ShipDestination.Destination.LocationID <> 0 Then
            ' Same two-level search for a location: column 9 gates the search, column 6 matches
            ' the first level and column 8 the second, under MainBTNsID 4.
            If Ar_DBStore(ShipDestination.Destination.LocationID, 9) <> "" Then
                My.Forms.Panel_Notes.Show()
                My.Forms.Panel_Notes.MainBTNsID = 4
                My.Forms.Panel_Notes.Setup_Notes()
                For Each n1 As TreeNode In My.Forms.Panel_Notes.NoteListView.Nodes(0).Nodes
                    If n1.Text = Ar_DBStore(ShipDestination.Destination.LocationID, 6) Then
                        For Each n2 As TreeNode In n1.Nodes
                            If n2.Text = Ar_DBStore(ShipDestination.Destination.LocationID, 8) Then
                                My.Forms.Panel_Notes.NoteListView.SelectedNode = n2
                                Exit Sub
                            End If
                        Next
                        Exit Sub
                    End If
                Next
            End If
        ElseIf ShipDestination.Destination.StarID <> 0 Then
            ' Star notes use a single level: column 7 gates the search and the first-level node is
            ' matched on column 2, under MainBTNsID 2.
            If Ar_DBStars(ShipDestination.Destination.StarID, 7) <> "" Then
                My.Forms.Panel_Notes.Show()
                My.Forms.Panel_Notes.MainBTNsID = 2
                My.Forms.Panel_Notes.Setup_Notes()
                For Each n1 As TreeNode In My.Forms.Panel_Notes.NoteListView.Nodes(0).Nodes
                    If n1.Text = Ar_DBStars(ShipDestination.Destination.StarID, 2) Then
                        My.Forms.Panel_Notes.NoteListView.SelectedNode = n1
                        Exit Sub
                    End If
                Next
            End If
        End If
    End Sub
#End Region

End Class
