' Handles the small destination display on the main panel: drawing it, and the clicks on it and on
' its note and mode buttons. Each handler first checks the shared ManualFocus/ManualOverride pair
' and, in manual focus, hands focus back through ED_Activate instead of acting. Clicks open and
' close the Cartography or Navigation panel, or open the Notes panel at the current destination.
' The mode button steps ShipDestination through trade, mission, exploration and manual, then saves
' the config and refreshes the POS and DES data before writing the destination to file.
' Update_DESDisplaySmall draws the destination text from DESData into a fresh bitmap and updates
' the fuel readout.
Imports System.Data.SQLite
Imports System.Media
Imports System.Xml.XPath
Imports Microsoft.Win32

Imports System.IO
Imports System.Runtime.CompilerServices
Imports System.Runtime.Serialization.Formatters.Binary
Partial Public Class Panel_MainUI
    Inherits Form

    '   DESTINATION DISPLAY --------------------------------------------------------------------------------------------------------
    Private Sub HUD_Destination_Click(sender As Object, e As EventArgs) Handles Panel_DestinationDisplay.Click, DES_GIF.Click

        ' Manual focus without an override only returns focus to the game, so nothing below runs.
        If ManualFocus And ManualOverride = False Then         'IF WORKING IN MANUAL MODE
            ED_Activate()
            Exit Sub
        End If

        TXT_Standby.Visible = True                              'SHOW STANDBY WHILE PANEL LOADS STAR SYSTEM INFO
        TXT_Standby.BringToFront()
        ' DoEvents lets the standby text paint before the slower panel loading below blocks the UI
        ' thread.
        Application.DoEvents()


        ' These flags are set, and the main buttons reset, even when NetLog_DataCheck is False and
        ' no panel opens.
        Nav_StarSystems = False                                 'OPEN PANEL DIRECTLY ON MARKETS LIST
        Nav_Markets = True
        Nav_Locations = False
        Nav_Log = False
        Nav_Region = False
        Reset_Main_Buttons()

        If NetLog_DataCheck = True Then

            ' Each branch is a toggle: a hidden panel is shown, and a visible one is hidden and
            ' focus goes back to the game.
            If Player.ExplorationActive = True Then             'IF EXPLORATION ACTIVE, OPEN CARTOGRAPHY PANEL WITH EXPLORATION TAB OPEN
                If Panel_Cartography.Visible = False Then
                    Icon_Highlight(CL_Cartography)
                    Hide_Panel(Panel_Cartography.Name)
                    ' The Explorations tab is marked active and the other two tab buttons are
                    ' dehighlighted, so the panel opens on that tab.
                    Panel_Cartography.BTN_Explorations.BackColor = VELRELIN_Color
                    Panel_Cartography.BTN_Explorations.ForeColor = Color.Black
                    Button_Dehighlight(Panel_Cartography.BTN_ViewDatabase)
                    Button_Dehighlight(Panel_Cartography.BTN_SystemMap)
                    Panel_Cartography.Show()
                Else
                    Icon_DeHighlight(CL_Cartography)
                    PanelOpen = False
                    Panel_Cartography.Hide()
                    ChkEliteProcess()
                    ED_Activate()
                End If
            Else
                If Panel_Navigation.Visible = False Then    'NO EXPLORATION, OPEN NAVIGATION PANEL
                    Icon_Highlight(CL_Navigation)
                    Hide_Panel(Panel_Navigation.Name)
                    Panel_Navigation.Show()
                    Application.DoEvents()
                Else
                    Icon_DeHighlight(CL_Navigation)
                    Panel_Navigation.Hide()
                    ChkEliteProcess()
                    ED_Activate()
                End If
            End If

        End If

        ' The standby text is hidden on every path that gets past the manual-focus check,
        ' including when NetLog_DataCheck is False.
        TXT_Standby.Visible = False

    End Sub
    Private Sub DES_Note_Click(sender As Object, e As EventArgs) Handles DES_Note.Click

        If ManualFocus And ManualOverride = False Then         'IF WORKING IN MANUAL MODE
            ED_Activate()
            Exit Sub
        End If

        ' The destination is checked in priority order: station, then location, then star system.
        ' Only the first nonzero ID is used, and a note opens only if that record's checked column
        ' is not empty.
        If ShipDestination.Destination.StationID <> 0 Then  'OPEN NOTES PANEL AT LOCATION OF STATION MARKET
            If Ar_DBRegMarkets(ShipDestination.Destination.StationID, 22) <> "" Then
                Panel_Notes.Show()
                ' MainBTNsID is set before Setup_Notes, which builds the tree the loop below
                ' searches.
                Panel_Notes.MainBTNsID = 3
                Panel_Notes.Setup_Notes()

                ' The tree is searched two levels deep. First a child of the root whose text
                ' matches column 4, then a child of that node matching column 2.
                For Each aNode As TreeNode In Panel_Notes.NoteListView.Nodes(0).Nodes
                    If aNode.Text = Ar_DBRegMarkets(ShipDestination.Destination.StationID, 4) Then
                        For Each bNode As TreeNode In aNode.Nodes
                            If bNode.Text = Ar_DBRegMarkets(ShipDestination.Destination.StationID, 2) Then
                                Panel_Notes.NoteListView.SelectedNode = bNode
                                Exit Sub
                            End If
                        Next
                        ' The search stops at the first matching parent, even when none of its
                        ' children match, so nothing is selected in that case.
                        Exit Sub
                    End If
                Next

            End If
        ElseIf ShipDestination.Destination.LocationID <> 0 Then 'OPEN NOTES PANEL AT LOCATION OF LOCATION MARKET
            If Ar_DBStore(ShipDestination.Destination.LocationID, 9) <> "" Then
                Panel_Notes.Show()
                Panel_Notes.MainBTNsID = 4
                Panel_Notes.Setup_Notes()

                ' Same two-level search as for stations, using columns 6 and 8 of Ar_DBStore.
                For Each aNode As TreeNode In Panel_Notes.NoteListView.Nodes(0).Nodes
                    If aNode.Text = Ar_DBStore(ShipDestination.Destination.LocationID, 6) Then
                        For Each bNode As TreeNode In aNode.Nodes
                            If bNode.Text = Ar_DBStore(ShipDestination.Destination.LocationID, 8) Then
                                Panel_Notes.NoteListView.SelectedNode = bNode
                                Exit Sub
                            End If
                        Next
                        Exit Sub
                    End If
                Next

            End If
        ElseIf ShipDestination.Destination.StarID <> 0 Then 'OPEN NOTES PANEL AT LOCATION OF STAR SYSTEM
            If Ar_DBStars(ShipDestination.Destination.StarID, 7) <> "" Then
                Panel_Notes.Show()
                Panel_Notes.MainBTNsID = 2
                Panel_Notes.Setup_Notes()

                ' Star systems sit one level below the root, so a single match on column 2 selects
                ' the node.
                For Each aNode As TreeNode In Panel_Notes.NoteListView.Nodes(0).Nodes
                    If aNode.Text = Ar_DBStars(ShipDestination.Destination.StarID, 2) Then
                        Panel_Notes.NoteListView.SelectedNode = aNode
                        Exit Sub
                    End If
                Next

            End If
        End If

    End Sub
    Private Sub BTN_ShipDestination_Mode_Click(sender As Object, e As EventArgs) Handles BTN_ShipDestination_Mode.Click

        If ManualFocus And ManualOverride = False Then         'IF WORKING IN MANUAL MODE
            ED_Activate()
            Exit Sub
        End If

        ' The modes cycle trade, mission, exploration, manual. A mode is skipped when it has
        ' nothing to show (no missions, or no active exploration) or its filter is off.
        Play_Highlight()

        If ShipDestination.Mode.Trade Then                      'IF CURRENTLY IN TRADE MODE

            If AzMissions > 0 And ShipDestination.Filter.Missions Then           'SWITCH TO MISSION MODE
                ShipDestination.Mode.Mission = True
            ElseIf Player.ExplorationActive And ShipDestination.Filter.Explorations Then
                ShipDestination.Mode.Exploration = True
            Else
                ShipDestination.Mode.Manual = True
            End If

        ElseIf ShipDestination.Mode.Mission Then                'IF CURRENTLY IN MISSION MODE
            If Player.ExplorationActive And ShipDestination.Filter.Explorations Then   'SWITCH TO EXPLORATION MODE
                ShipDestination.Mode.Exploration = True
            Else
                ShipDestination.Mode.Manual = True
            End If
        ElseIf ShipDestination.Mode.Exploration Then
            ShipDestination.Mode.Manual = True
        Else                                                   'START AT _MANUAL
            If ShipDestination.Enabled Then                     'SWITCH TO TRADE MODE
                ShipDestination.Mode.Trade = True
            Else
                If Player.ExplorationActive And ShipDestination.Filter.Explorations Then
                    ShipDestination.Mode.Exploration = True
                ElseIf AzMissions > 0 And ShipDestination.Filter.Missions Then
                    ShipDestination.Mode.Mission = True
                End If
            End If

        End If

        ' These checks are separate Ifs, not ElseIf, so each mode flag that reads True after the
        ' switch runs its own setup.
        If ShipDestination.Mode.Trade Then              'IF SWITCHED TO TRADE MODE, RUN THE DESTINATION SELECT SUB
            ShipDestination.Set_Destination_Trade()
        End If

        If ShipDestination.Mode.Mission Then
            ShipDestination.Set_Destination_Mission(1)
            Check_Missions_IconUI()
            Panel_Missions.Sort_Missions()
            Panel_Missions.Show_Missions()
        End If

        If ShipDestination.Mode.Manual Then
            ShipDestination.Clear_Destination()
        End If

        If ShipDestination.Mode.Exploration Then            'CHECK IF A FLIGHT PLAN IS AVAILABLE
            ' The exploration data is reloaded only when no flight plan is loaded yet.
            If IsNothing(Ar_FlightPlan) Then
                Ar_Exploration = Get_ExplorationData(Player.ExplorationName)    'LOAD THE EXPLORATION DATA
            End If

            ' Column 17 of the last row of Ar_Exploration is used as an index into Ar_FlightPlan,
            ' giving the StarID of the target system.
            ShipDestination.Destination.StarID = Ar_FlightPlan(Ar_Exploration(UBound(Ar_Exploration), 17))

            ShipDestination.Destination.StationID = 0   'CLEAR STATION ID
            ' The station ID is cleared so the destination is the star system alone, and that
            ' system's name (column 2) is copied to the clipboard.
            Set_Clipboard(Ar_DBStars(ShipDestination.Destination.StarID, 2), "Cartography > Switch Exploration BTN")
        End If

        ' The new mode is saved, the POS and DES data are refreshed, and the destination is
        ' written to file before focus returns to the game.
        Save_VELRELIN_config()
        POS_Data_Update()                                   'UPDATE DATA AND COMMIT TO FILE
        DES_Data_Update()
        SendDestinationToFile()

        ED_Activate()

    End Sub
    Private Sub BTN_ShipDestination_Mode_MouseLeave(sender As Object, e As EventArgs) Handles BTN_ShipDestination_Mode.MouseLeave

        ' In manual focus, hover colours are left untouched. Leaving restores the idle look of a
        ' black background with VELRELIN_Color text.
        If ManualFocus And ManualOverride = False Then         'IF WORKING IN MANUAL MODE
            Exit Sub
        End If

        BTN_ShipDestination_Mode.BackColor = Color.Black
        BTN_ShipDestination_Mode.ForeColor = VELRELIN_Color

    End Sub
    Private Sub BTN_ShipDestination_Mode_MouseMove(sender As Object, e As MouseEventArgs) Handles BTN_ShipDestination_Mode.MouseMove

        If ManualFocus And ManualOverride = False Then         'IF WORKING IN MANUAL MODE
            ED_Activate()
            Exit Sub
        End If

        Button_Highlight(sender)

    End Sub
    ''' <summary>
    ''' Builds a new panel-sized bitmap each call and assigns it to Panel_DestinationDisplay at the
    ''' end, so nothing drawn earlier carries over.
    ''' </summary>
    Public Sub Update_DESDisplaySmall()

        Dim DES_Display As New Bitmap(Panel_DestinationDisplay.Width, Panel_DestinationDisplay.Height)
        Dim DESGraph As Graphics = Graphics.FromImage(DES_Display)
        DESGraph.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias

        DESGraph.DrawRectangle(Pens.Black, 0, 0, DES_Display.Width, DES_Display.Height)

        ' The display regions are defined once, when HeaderRegion is first found unset.
        If IsNothing(HeaderRegion) = True Then
            Define_Display_Regions()
        End If

        If DESData.StarSystem.Content <> "" Then

            ' The star system is drawn alone, centred, in init mode, when there is no location
            ' text, in relay crossover mode, or when no destination star is set. Its brush takes
            ' the POS star-system colour, not the DES one.
            If DESData.Mode = CL_Init Or DESData.Location.Content = "" Or Relay_Crossover_Mode Or ShipDestination.Destination.StarID = 0 Then

                Dim aBrush As SolidBrush = New SolidBrush(POSData.StarSystem.FontColor)
                Dim SysSize As SizeF = SetStringSize(DESData.StarSystem.Content, DESData.StarSystem.FontSize, 1)

                DESGraph.DrawString(DESData.StarSystem.Content, aFont, aBrush, DES_Display.Width / 2 - SysSize.Width / 2, DES_Display.Height / 2 - SysSize.Height / 2)
            Else

                Dim FontMultiply As Double = 1

                ' Column 5 of Ar_DBPanel row 1 acts as a percentage scale. A font size of 12 with
                ' a value of 150 gives 12 * 150 / 100 = 18.
                Dim SysFont As New Font(VELRELIN_Font_txt, (DESData.StarSystem.FontSize * Ar_DBPanel(1, 5)) / 100, FontStyle.Regular)

                ' The ": " separator is measured once with SysFont and is not resized by the
                ' fitting loop.
                Dim aSeparation = DESGraph.MeasureString(": ", SysFont)
                Dim SysSize As SizeF = SetStringSize(DESData.StarSystem.Content, DESData.StarSystem.FontSize, 1)
                Dim FullWidth As Double = aSeparation.Width + SysSize.Width
                Dim LocSize As SizeF = SetStringSize(DESData.Location.Content, DESData.Location.FontSize, 1)
                FullWidth = FullWidth + LocSize.Width

                ' FontMultiply grows in steps of 0.2 (1, 1.2, 1.4, ...) until system, separator
                ' and location fit the panel width. The loop ends only if a larger multiplier
                ' yields smaller measured sizes.
                Do While FullWidth > Panel_DestinationDisplay.Width

                    FontMultiply = FontMultiply + 0.2
                    SysSize = SetStringSize(DESData.StarSystem.Content, DESData.StarSystem.FontSize, FontMultiply)
                    LocSize = SetStringSize(DESData.Location.Content, DESData.Location.FontSize, FontMultiply)

                    FullWidth = aSeparation.Width + SysSize.Width + LocSize.Width
                Loop

                ' The combined text is drawn first into a bitmap sized to the fitted width and the
                ' system name's height, and that bitmap is then centred on the panel.
                Dim tmpGif As New Bitmap(CInt(FullWidth), CInt(SysSize.Height))
                Dim tmpGraph As Graphics = Graphics.FromImage(tmpGif)
                tmpGraph.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias

                tmpGraph.DrawRectangle(Pens.Black, 0, 0, tmpGif.Width, tmpGif.Height)

                Dim aBrush As SolidBrush = New SolidBrush(DESData.StarSystem.FontColor)
                ' The final multiplier is reapplied to each part just before it is drawn, so the x
                ' positions match the widths the loop accepted.
                SysSize = SetStringSize(DESData.StarSystem.Content, DESData.StarSystem.FontSize, FontMultiply)
                tmpGraph.DrawString(DESData.StarSystem.Content, aFont, aBrush, 0, 0)

                aBrush = New SolidBrush(Color.White)
                ' The separator is drawn in white at y = -2, a small upward shift relative to the
                ' two text parts.
                tmpGraph.DrawString(": ", SysFont, aBrush, SysSize.Width, -2)

                aBrush = New SolidBrush(DESData.Location.FontColor)
                LocSize = SetStringSize(DESData.Location.Content, DESData.Location.FontSize, FontMultiply)
                tmpGraph.DrawString(DESData.Location.Content, aFont, aBrush, SysSize.Width + aSeparation.Width, 0)

                ' Centring example: a 300-pixel panel and a 240-pixel text image put the image at
                ' x = 150 - 120 = 30.
                DESGraph.DrawImage(tmpGif, New Rectangle(CInt(Panel_DestinationDisplay.Width / 2 - tmpGif.Width / 2), CInt(Panel_DestinationDisplay.Height / 2 - tmpGif.Height / 2), tmpGif.Width, tmpGif.Height))

            End If

        End If

        ' Fuel is shown only for the ship itself. In an SRV or fighter both the text and the icon
        ' are hidden.
        If ShipState.PlayerInSRV = False And ShipState.PlayerInFighter = False Then

            ' Fuel percent is current / max * 100, formatted with no decimals. For example, 12.5
            ' of 16 gives 78.125, shown as "78%".
            TXT_Fuel.Text = Format((CurrentShip.CurrentFuelCapacity / CurrentShip.MaxFuelCapacity) * 100, "##0") + "%"
            TXT_Fuel.Width = TXT_Fuel.PreferredWidth
            ' The text is sized to its content and right-aligned against the left edge of the fuel
            ' icon, so it grows leftward.
            TXT_Fuel.Left = PIC_Fuel.Left - TXT_Fuel.Width

            TXT_Fuel.ForeColor = DESData.FuelAt.FontColor

            TXT_Fuel.Visible = True
            PIC_Fuel.Visible = True

        Else

            TXT_Fuel.Visible = False
            PIC_Fuel.Visible = False

        End If

        Me.Panel_DestinationDisplay.Image = DES_Display

    End Sub
End Class
