' Runs a draggable personal-information panel whose section buttons each show one frame of
' commander, ship, crew, credits, missions, hangar, notes, bounties, statistics or fleet carrier
' data. Dragging the title bar moves the form by a cursor offset held in drag, MouseX and MouseY,
' and on release the position goes into row 13 of Ar_DBPanel. Every section routine calls
' ClearFrames first and then highlights its own button, so that order must be kept. The hover
' handlers skip any button whose name contains CatInfo, which keeps the active section's button
' highlighted. When the form is shown again, the frames that are still visible are reloaded.
Partial Public Class Panel_Personal
    Inherits System.Windows.Forms.Form

#Region "Panel Title Bar Controls"
    ''' <summary>
    ''' Stores the cursor's offset from the form's top-left corner, so the move handler keeps the
    ''' grabbed point under the cursor.
    ''' </summary>
    Private Sub Panel_info_MouseDown(sender As Object, e As MouseEventArgs) Handles Panel_info.MouseDown
        drag = True
        MouseX = Cursor.Position.X - Left
        MouseY = Cursor.Position.Y - Top
    End Sub
    Private Sub Panel_info_MouseMove(sender As Object, e As MouseEventArgs) Handles Panel_info.MouseMove
        ' Example: with Left at 100 and the cursor at X 130, MouseX is 30; when the cursor reaches
        ' X 200, Left becomes 170.
        If drag Then
            Top = Cursor.Position.Y - MouseY
            Left = Cursor.Position.X - MouseX
        End If
    End Sub

    Private Sub Panel_info_MouseUp(sender As Object, e As MouseEventArgs) Handles Panel_info.MouseUp
        drag = False
        ' The bounds step runs before the position is stored, so the saved values are the final
        ' position.
        If FreePanelPos = False Then
            SetPanelBounds(MonitorID, False)
        End If
        ' Row 13 is this panel's slot, the same number that BTN_Control_Click puts in CTRPN.
        Ar_DBPanel(13, 3) = Me.Left
        Ar_DBPanel(13, 4) = Me.Top
        DB_Panels_ModEntry()
        ' Keeps an open control panel's X and Y fields in step with the new position.
        If Panel_Cont.Visible Then
            Panel_Cont.ValueX.Text = Me.Left
            Panel_Cont.ValueY.Text = Me.Top
        End If
    End Sub

    Private Sub Panel_Personal_VisibleChanged(sender As Object, e As EventArgs) Handles Me.VisibleChanged
        ' Runs on both show and hide, before the branch on Visible.
        ChkEliteProcess()
        ED_Activate()
        If Me.Visible Then
            ' Section data is not reloaded during startup, or when VELRELIN_run is False.
            If Not VELRELIN_start And VELRELIN_run Then
                ' Resets the mission row and hides the value boxes and crew roster before any
                ' section reloads.
                Mission_RowID = 0
                TB_Value.Visible = False
                TB_Value1.Visible = False
                TB_Value2.Visible = False
                TB_CrewRoster.Visible = False
                ' Commander and Hangar visible together is collapsed to Commander alone.
                If FRM_Commander.Visible = True And FRM_Hangar.Visible = True Then
                    ClearFrames()
                    FRM_Commander.Visible = True
                End If

                ' Each frame that is still visible is refilled from current data by its Show
                ' routine.
                If FRM_Commander.Visible = True Then
                    Show_Commander()
                End If
                If FRM_ShipSummary.Visible = True Then
                    Show_Ship2()
                End If
                If FRM_HiredCrew.Visible = True Then
                    Show_Crew2()
                End If
                If FRM_Credits.Visible = True Then
                    Show_Credits()
                End If
                If FRM_Missions.Visible = True Then
                    Show_Missions()
                End If
                If FRM_Hangar.Visible = True Then
                    Show_Hanger()
                End If
                If FRM_Notes.Visible = True Then
                    Show_Notes()
                End If
                If FRM_Bounties.Visible = True Then
                    Show_Bounties()
                End If
            End If
            ' Open_Click and Close_Click run even during startup, outside the reload guard.
            Open_Click()
        Else
            Close_Click()
        End If
        Me.Refresh()
    End Sub

    ''' <summary>
    ''' Saves the control panel's values only when that panel is open for this panel, which is known
    ''' by its title being this title plus CL_Control.
    ''' </summary>
    Private Sub Panel_Hide_Click(sender As Object, e As EventArgs) Handles BTN_Hide.Click
        If Panel_Cont.Visible = True Then
            If Panel_Cont.Panel_info.Text = (Me.Panel_info.Text & " " & CL_Control) Then
                Call Panel_Cont.Save_Values()
            End If
        End If
        ' Dehighlights the launcher entry that matches the active UI style, either the classic
        ' button or the icon.
        If ClassicUI Then
            Button_Dehighlight(Panel_Classic.BTN_Personal)
        Else
            Icon_DeHighlight(CL_Personal)
        End If
        If BarBlink.Enabled = True Then BarBlink.Stop()
        ' Config is saved before hiding; Hide then raises VisibleChanged, which calls Close_Click.
        Save_VELRELIN_config()
        Me.Hide()
        Me.Refresh()
    End Sub
#End Region

#Region "Button Methods"
    ''' <summary>
    ''' CTRPanel, CTRPN and CTRString are set before Show, so the control panel knows which panel it
    ''' is editing; a second click while it is open does nothing.
    ''' </summary>
    Private Sub BTN_Control_Click(sender As Object, e As EventArgs) Handles BTN_Control.Click
        If Panel_Cont.Visible = False Then
            Play_Click()
            CTRPanel = Me
            CTRPN = 13
            CTRString = Me.Panel_info.Text
            Panel_Cont.Show()
        End If
    End Sub

    Private Sub BTN_General_MouseMove(sender As Object, e As MouseEventArgs) Handles _
            BTN_Commander.MouseMove,
            BTN_CurrentShip.MouseMove,
            BTN_HiredCrew.MouseMove,
            BTN_CreditBalance.MouseMove,
            BTN_Missions.MouseMove,
            BTN_Hanger.MouseMove,
            BTN_Bounties.MouseMove,
            BTN_Notes.MouseMove,
            BTN_Statistics.MouseMove,
            BTN_FleetCarrier.MouseMove
        ' Example: when CatInfo is "Commander", hovering over BTN_Commander leaves its highlight
        ' unchanged.
        If CType(sender, Control).Name.Contains(CatInfo) = False Then Button_Highlight(CType(sender, Control))
    End Sub

    Private Sub BTN_General_MouseLeave(sender As Object, e As EventArgs) Handles _
            BTN_Commander.MouseLeave,
            BTN_CurrentShip.MouseLeave,
            BTN_HiredCrew.MouseLeave,
            BTN_CreditBalance.MouseLeave,
            BTN_Missions.MouseLeave,
            BTN_Hanger.MouseLeave,
            BTN_Bounties.MouseLeave,
            BTN_Notes.MouseLeave,
            BTN_Statistics.MouseLeave,
            BTN_FleetCarrier.MouseLeave
        ' The CatInfo check stops leaving the active section's button from removing its highlight.
        If CType(sender, Control).Name.Contains(CatInfo) = False Then Button_Dehighlight(CType(sender, Control))
    End Sub

    Private Sub BTN_Commander_Click(sender As Object, e As EventArgs) Handles BTN_Commander.Click
        PersoCommander()
    End Sub

    ''' <summary>
    ''' Public so other code can switch to this section; the highlight must come after ClearFrames,
    ''' which dehighlights every button.
    ''' </summary>
    Public Sub PersoCommander()
        Play_Click()
        ClearFrames()
        Button_Highlight(BTN_Commander)
        Show_Commander()
        FRM_Commander.Visible = True
    End Sub

    Private Sub BTN_CurrentShip_Click(sender As Object, e As EventArgs) Handles BTN_CurrentShip.Click
        PersoShip()
    End Sub

    Public Sub PersoShip()
        Play_Click()
        ClearFrames()
        Button_Highlight(BTN_CurrentShip)
        Show_Ship2()
    End Sub

    Private Sub BTN_HiredCrew_Click(sender As Object, e As EventArgs) Handles BTN_HiredCrew.Click
        PersoCrew()
    End Sub

    Public Sub PersoCrew()
        Play_Click()
        ClearFrames()
        Button_Highlight(BTN_HiredCrew)
        Show_Crew2()
        FRM_HiredCrew.Visible = True
    End Sub

    Private Sub BTN_CreditBalance_Click(sender As Object, e As EventArgs) Handles BTN_CreditBalance.Click
        PersoCredits()
    End Sub

    Public Sub PersoCredits()
        Play_Click()
        ClearFrames()
        Button_Highlight(BTN_CreditBalance)
        Show_Credits()
        FRM_Credits.Visible = True
    End Sub

    Private Sub BTN_Missions_Click(sender As Object, e As EventArgs) Handles BTN_Missions.Click
        PersoMissions()
    End Sub

    ''' <summary>
    ''' Unlike the other sections, the frame is made visible before highlighting and loading.
    ''' </summary>
    Public Sub PersoMissions()
        Play_Click()
        ClearFrames()
        FRM_Missions.Visible = True
        Button_Highlight(BTN_Missions)
        Show_Missions()
    End Sub

    Private Sub BTN_Hanger_Click(sender As Object, e As EventArgs) Handles BTN_Hanger.Click
        PersoHangar()
    End Sub

    Public Sub PersoHangar()
        Play_Click()
        ClearFrames()
        Button_Highlight(BTN_Hanger)
        Show_Hanger()
        FRM_Hangar.Visible = True
    End Sub

    Private Sub BTN_Notes_Click(sender As Object, e As EventArgs) Handles BTN_Notes.Click
        PersoNotes()
    End Sub

    Public Sub PersoNotes()
        Play_Click()
        ClearFrames()
        Button_Highlight(BTN_Notes)
        Show_Notes()
        FRM_Notes.Visible = True
    End Sub

    Private Sub BTN_Bounties_Click(sender As Object, e As EventArgs) Handles BTN_Bounties.Click
        PersoBounties()
    End Sub

    Public Sub PersoBounties()
        Play_Click()
        ClearFrames()
        Button_Highlight(BTN_Bounties)
        Show_Bounties()
        FRM_Bounties.Visible = True
    End Sub

    Private Sub BTN_Statistics_Click(sender As Object, e As EventArgs) Handles BTN_Statistics.Click
        PersoStats()
    End Sub

    Public Sub PersoStats()
        Play_Click()
        ClearFrames()
        Button_Highlight(BTN_Statistics)
        Show_Statistics()
        FRM_Statistics.Visible = True
    End Sub

    Private Sub BTN_FleetCarrier_Click(sender As System.Object, e As System.EventArgs) Handles BTN_FleetCarrier.Click
        FleetCarrier()
    End Sub

    Public Sub FleetCarrier()
        Play_Click()
        ClearFrames()
        Button_Highlight(BTN_FleetCarrier)
        Show_FleetCarrier()
        FRM_FleetCarrier.Visible = True
    End Sub

    ' /\ Command button section
#End Region

#Region "Commander Routines"
    ''' <summary>
    ''' Hides all ten frames and dehighlights all ten buttons, so the caller begins from a blank
    ''' state and sets one section afterwards.
    ''' </summary>
    Public Sub ClearFrames()
        FRM_Commander.Visible = False
        FRM_ShipSummary.Visible = False
        FRM_HiredCrew.Visible = False
        FRM_Credits.Visible = False
        FRM_Hangar.Visible = False
        FRM_Notes.Visible = False
        FRM_Missions.Visible = False
        FRM_Bounties.Visible = False
        FRM_Statistics.Visible = False
        FRM_FleetCarrier.Visible = False
        Button_Dehighlight(BTN_Commander)
        Button_Dehighlight(BTN_CurrentShip)
        Button_Dehighlight(BTN_CreditBalance)
        Button_Dehighlight(BTN_HiredCrew)
        Button_Dehighlight(BTN_Missions)
        Button_Dehighlight(BTN_Hanger)
        Button_Dehighlight(BTN_Notes)
        Button_Dehighlight(BTN_Bounties)
        Button_Dehighlight(BTN_Statistics)
        Button_Dehighlight(BTN_FleetCarrier)
        Me.Refresh()
    End Sub

    Public Sub Show_Commander()
        ' The bars start at zero width and any blinking is stopped, so the bars begin empty each
        ' time the section is shown.
        Value_CombatBar.Width = 0
        Value_TradeBar.Width = 0
        Value_ExplorerBar.Width = 0
        If BarBlink.Enabled = True Then BarBlink.Stop()
        ' Marks Commander as the active section for the hover handlers.
        CatInfo = "Commander"
        Me.TXT_CommaderName.Text = "CMDR " & Player.Name
        ' Replaces a Nothing group with an empty string before it is shown and measured.
        If Player.Group = Nothing Then Player.Group = ""
        Me.TXT_CmdrGroup.Text = Player.Group
        TXT_CmdrGroup.Width = TXT_CmdrGroup.PreferredWidth
        ' Right-aligns the group label with the image's right edge: with the image at Left 10 and
        ' Width 120, a label 50 wide gets Left 80.
        Me.TXT_CmdrGroup.Left = Me.IMG_Player.Left + Me.IMG_Player.Width - TXT_CmdrGroup.Width
        ' Uses the player's own picture when Pic is set and the bundled default logo otherwise;
        ' backslashes become the platform's path separator.
        If Player.Pic Then
            Me.IMG_Player.Image = Image.FromFile((Player.PicPath).Replace("\"c, IO.Path.DirectorySeparatorChar))
        Else
            Me.IMG_Player.Image = Image.FromFile((AppPath & "\GFX\Logos\default_logo.jpg").Replace("\"c, IO.Path.DirectorySeparatorChar))
        End If
        ' The number shown is 10 minus the level: level 3 shows as "COMBAT RANK 7".
        Me.TXT_CombatRank.Text = (CheckLang("COMBAT RANK") & " " & (10 - Player.CombatRankLevel))
        ' Combat items use orange (255,128,0) with a dark brown track; trade uses white on gray
        ' and exploration uses cyan on dark slate gray.
        Me.TXT_CombatRank.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Value_CombatRank.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ValueP_CombatRank.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Value_CombatBar.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Value_CombatBarMax.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.Value_CombatRank.Text = Player.CombatRank
        Me.ValueP_CombatRank.Text = Player.CombatRankValue & "%"
        Me.TXT_TradeRank.Text = (CheckLang("TRADE RANK") & " " & (10 - Player.TradeRankLevel))
        Me.TXT_TradeRank.ForeColor = System.Drawing.Color.White
        Me.Value_TradeRank.ForeColor = System.Drawing.Color.White
        Me.Value_TradeBar.BackColor = System.Drawing.Color.White
        Me.Value_TradeBarMax.BackColor = System.Drawing.Color.Gray
        Me.ValueP_TradeRank.ForeColor = System.Drawing.Color.White
        Me.Value_TradeRank.Text = Player.TradeRank
        Me.ValueP_TradeRank.Text = Player.TradeRankValue & "%"
        Me.TXT_ExplorerRank.Text = (CheckLang("EXPLORER RANK") & " " & (10 - Player.ExploreRankLevel))
        Me.TXT_ExplorerRank.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Value_ExplorerRank.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Value_ExplorerBar.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Value_ExplorerBarMax.BackColor = System.Drawing.Color.DarkSlateGray
        Me.ValueP_ExplorerRank.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Value_ExplorerRank.Text = Player.ExploreRank
        Me.ValueP_ExplorerRank.Text = Player.ExploreRankValue & "%"
        ' Federation and Empire ranks count down from 15: level 4 shows as 11.
        Me.TXT_FedRank.Text = (CheckLang("RANK") & " " & (15 - Player.FederationRankLevel))
        ' Reputation words go through CheckLang, but rank names are shown as they are.
        Me.Value_FederationRep.Text = CheckLang(Player.FederationReputation)
        Me.ValueP_FederationRep.Text = (Player.FederationRepValue & "%")
        Me.Value_FederationRank.Text = Player.FederationRank
        Me.ValueP_FederationRank.Text = (Player.FederationRankValue & "%")
        Me.TXT_EmpRank.Text = (CheckLang("RANK") & " " & (15 - Player.EmpireRankLevel))
        Me.Value_EmpireRep.Text = CheckLang(Player.EmpireReputation)
        Me.ValueP_EmpireRep.Text = (Player.EmpireRepValue & "%")
        Me.Value_EmpireRank.Text = Player.EmpireRank
        Me.ValueP_EmpireRank.Text = (Player.EmpireRankValue & "%")
        Me.Value_AllianceRep.Text = CheckLang(Player.AllianceReputation)
        Me.ValueP_AllianceRep.Text = (Player.AllianceRepValue & "%")
        ' Refresh and DoEvents let the labels paint before ShowBarDelay starts the timed step that
        ' follows.
        Me.Refresh()
        Application.DoEvents()

        ShowBarDelay.Start()

    End Sub
#End Region

End Class
