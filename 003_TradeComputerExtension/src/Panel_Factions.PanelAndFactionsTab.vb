' Sets up and drives the factions panel: on load it picks its owner form, applies layout and
' colours, and fills every caption and tooltip through CheckLang. Each time the form is shown it
' resets the chart, edit box and day buttons, then chooses one of two views: the factions of the
' current or stored star systems when no tracked faction is selected, or the systems of the
' selected tracked faction followed by the factions of the matching system. Dragging the header
' moves the form and saves its position in Ar_DBPanel row 23. The faction selection button leaves
' the systems view, sliding the history chart away first. FactionID, AzTrackFaction and the sort
' flags are shared state that these handlers read and write.
Partial Public Class Panel_Factions
    Inherits System.Windows.Forms.Form

    Private Sub Panel_Main_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' The owner is the classic panel or the main UI panel depending on ClassicUI, so the same
        ' form serves both layouts.
        If ClassicUI Then Me.Owner = Panel_Classic Else Me.Owner = Panel_MainUI

        ' 23 is the panel number also used for the Ar_DBPanel row and CTRPN below, so these must
        ' stay in step.
        Setup_Panel(Me, 23, False, 0)

        ChangeColor(Me)

        PanelState.Factions_Loaded = True

        ' Both lists start sorted by name on every load.
        Sort_Fac_Name = True
        Sort_SS_Name = True

        'get Checklang for all static Labels
        CL_Unselected = CheckLang("UNSELECTED")
        CL_Boom = CheckLang("BOOM")
        CL_Outbreak = CheckLang("OUTBREAK")
        CL_Lockdown = CheckLang("LOCKDOWN")
        CL_CivilUnrest = CheckLang("CIVIL UNREST")
        CL_War = CheckLang("WAR")
        CL_CivilWar = CheckLang("CIVIL WAR")
        CL_Election = CheckLang("ELECTION")
        CL_Retreat = CheckLang("RETREAT")
        CL_Famine = CheckLang("FAMINE")
        CL_Infuence = CheckLang("INFLUENCE")
        CL_Bust = CheckLang("BUST")
        CL_Investment = CheckLang("INVESTMENT")
        CL_Expansion = CheckLang("EXPANSION")
        CL_Population = CheckLang("POPULATION")
        CL_System = CheckLang("SYSTEM")
        CL_Days = CheckLang("DAYS")


        TimeFrame = 30

        TXT_SystemSummary.Text = CheckLang("STAR SYSTEM SUMMARY")
        BTN_Notes.Text = CheckLang("STAR SYSTEM NOTES")
        Panel_Info.Text = CheckLang("FACTIONS")
        BTN_Hide.Text = CL_Hide
        BTN_Control.Text = CL_Control
        TXT_FactionsTracking.Text = CheckLang("FACTION MONITORING")
        BTN_Factions.Text = CheckLang("FACTIONS SELECTION")
        TXT_SystemSummary.Text = CL_StarSystem
        BTN_History.Text = CheckLang("SHOW HISTORY")
        BTN_Notes.Text = CheckLang("STAR SYSTEM NOTES")
        SRT_SS_Name.Text = CL_StarSystem
        SRT_Fac_Influence.Text = CL_Infuence
        SRT_SS_Influence.Text = CL_Infuence
        SRT_SS_Rank.Text = CheckLang("RANK")
        SRT_Fac_State.Text = CL_FactionState
        SRT_SS_State.Text = CL_FactionState
        SRT_SS_Population.Text = CL_Population
        SRT_SS_Update.Text = CheckLang("LAST UPDATE")
        TXT_FactionSummary.Text = CheckLang("FACTION SUMMARY")
        BTN_Current.Text = CheckLang("CURRENT STAR SYSTEM")
        BTN_AllFactions.Text = CheckLang("STORED FACTIONS")
        SRT_Fac_Name.Text = CheckLang("FACTION NAME")
        SRT_Fac_Gov.Text = CL_Government
        SRT_Fac_Allegiance.Text = CL_Allegiance
        SSD_TXT_StarClass.Text = CheckLang("STAR CLASS")
        SSD_TXT_SOK.Text = CheckLang("STATE OF KNOWLEDGE")
        SSD_TXT_NoVisits.Text = CheckLang("VISITS")
        SSD_TXT_Scoopable.Text = CheckLang("SCOOPABLE")
        SSD_TXT_LVisit.Text = CheckLang("LAST VISIT")
        ' The system captions are built from cached words joined by a space, e.g. CL_System + " "
        ' + CL_Government.
        SSD_TXT_SystemAllegiance.Text = CL_System + " " + CL_Allegiance
        SSD_TXT_SystemGov.Text = CL_System + " " + CL_Government
        SSD_TXT_SystemEco.Text = CL_System + " " + CL_Eco
        SSD_TXT_SystemFaction.Text = CheckLang("CONTROLLING FACTION")
        SSD_TXT_SystemFState.Text = CL_FactionState
        SSD_TXT_SystemSec.Text = CL_System + " " + CL_Security
        SSD_TXT_Population.Text = CheckLang("POPULATION")


        SSD_BTN_SSNSave.Text = CL_SC

        BTN_AddFaction.BackColor = VELRELIN_Color

        ' The day buttons put a fixed number in front of the translated word, e.g. "14 " +
        ' CL_Days.
        BTN_14Days.Text = "14 " + CL_Days
        BTN_28Days.Text = "28 " + CL_Days
        BTN_7Days.Text = "7 " + CL_Days

        Dim ToolTipTitle As String
        Dim ToolTipText As String

        ' Both delays are in milliseconds, so tooltips appear after about 100 ms and stay for 5
        ' seconds.
        ToolTip1.AutomaticDelay = 100
        ToolTip1.AutoPopDelay = 5000

        ToolTip1.SetToolTip(Panel_Info, CheckLang("CLICK AND HOLD TO MOVE PANEL"))

        ToolTipTitle = CheckLang("DOUBLE-CLICK TO CHANGE THE VALUES FOR")
        ' Info1 gets the shared title, a colon, a line break and three field names; Info2 below
        ' gets the same title with only two.
        ToolTipText = ToolTipTitle + ":" + vbNewLine + CL_Infuence + ", " + CL_FactionState + " & " + CL_Population
        ToolTip1.SetToolTip(Info1, ToolTipText)
        ToolTipText = ToolTipTitle + ":" + vbNewLine + CL_Infuence + " & " + CL_FactionState
        ToolTip1.SetToolTip(Info2, ToolTipText)

    End Sub

    ''' <summary>
    ''' Runs on both show and hide; the Visible test below splits the two cases.
    ''' </summary>
    Private Sub Panel_Factions_VisibleChanged(sender As Object, e As EventArgs) Handles Me.VisibleChanged

        'check for Elite Mode
        ChkEliteProcess()

        ED_Activate()

        ' While VELRELIN_start is set, neither the view reset nor Open_Click or Close_Click runs.
        If VELRELIN_start Then Exit Sub

        If Visible Then

            ' Lets pending window messages run before the controls are reset.
            Application.DoEvents()

            PanelOpen = False
            EditMode = False

            TB_Data.Visible = False
            SS_LB_Data.Visible = False
            FactionChart.Visible = False
            BTN_AddFaction.Visible = False
            LB_Faction.Visible = False
            BTN_7Days.Visible = False
            BTN_14Days.Visible = False
            BTN_28Days.Visible = False
            WaitForCalc.Visible = False

            ' Parks the chart just below FRM_Factions, the same position the slide in
            ' BTN_Factions_Click moves it towards.
            FactionChart.Top = FRM_Factions.Height + 6

            ' Mono's chart library keeps no chart area (see InitializeComponent).
            If FactionChart.ChartAreas.Count > 0 Then FactionChart.ChartAreas(0).BackColor = VELRELIN_Color_Dark

            BTN_History.Text = CheckLang("SHOW HISTORY")
            Button_Dehighlight(BTN_History)

            ' Hidden first; the check below shows it only when AzTrackFaction exceeds 1, so a
            ' count of exactly 1 leaves it hidden.
            BTN_Faction_Selected_WD3.Visible = False

            'Check if Elite is active and No Faction is already selected
            If AzTrackFaction = 0 Then
                BTN_Faction_Selected_WD3.Visible = False
            ElseIf AzTrackFaction > 1 Then
                BTN_Faction_Selected_WD3.Visible = True
            End If

            If AzTrackFaction = 0 Or FactionID = 0 Then

                'Elite not running or faction not yet selected: show all factions of the current System

                BTN_History.Visible = False

                BTN_Factions.BackColor = VELRELIN_Color
                BTN_Factions.ForeColor = Color.Black

                BTN_Notes.Visible = False
                Info2.Visible = False

                Fill_FactionButtons()

                Show_SystemDetails()

                ' If neither source button is highlighted, the current system becomes the default
                ' source.
                If BTN_Current.BackColor <> VELRELIN_Color And BTN_AllFactions.BackColor <> VELRELIN_Color Then

                    BTN_Current.BackColor = VELRELIN_Color

                    BTN_Current.ForeColor = Color.Black

                End If

                ' The highlight colour of BTN_Current acts as the mode switch: the current system
                ' is sorted and shown directly, otherwise all stored factions are queried first.
                If BTN_Current.BackColor = VELRELIN_Color Then

                    Color_SRT_Fac_Buttons()
                    Sort_FactionsInSystem()
                    Show_FactionsInSystem()

                Else

                    QRY_AllFactions()
                    Color_SRT_Fac_Buttons()
                    Show_AllFactionsInDB()

                End If

            Else
                'Elite is running and a Faction was already selected: show all systems for the selected Faction

                If AzTrackFaction > 1 Then BTN_Faction_Selected_WD3.Visible = True

                Button_Dehighlight(BTN_Factions)
                Info2.Visible = True

                Color_SRT_SS_Buttons()

                ' FactionID selects the tracked faction whose systems are loaded.
                QRY_FactionSystems(Ar_TrackFaction(FactionID))
                Sort_FactionSystems()
                Show_FactionSystems()

                ' Finds the system row whose column 3 equals FactionData(3) and stores its
                ' position 1-based; a match at i = 15 sets the scroll value to 6, while matches in
                ' the first ten rows leave the scroll bar as it is.
                For i = 0 To AzFactionSystems - 1
                    If Ar_FactionSystems(i, 3) = FactionData(3) Then
                        FactionSubID(FactionID) = i + 1
                        If SB_StarSystems.Maximum > 0 And i > 9 Then SB_StarSystems.Value = i - 9
                        Exit For
                    End If
                Next

                ' Subtracting 1 turns the stored 1-based position back into a row index for
                ' Ar_FactionSystems.
                QRY_FactionsInSystem(Ar_FactionSystems(FactionSubID(FactionID) - 1, 3))
                Color_SRT_Fac_Buttons()
                Sort_FactionsInSystem()
                Show_FactionsInSystem()
                FRM_StarSystems.Visible = True

            End If

            ' Open_Click runs only after the chosen view has been filled.
            Open_Click()

        Else

            Close_Click()

        End If

    End Sub

    ''' <summary>
    ''' One handler draws the same solid border for all listed controls, using the panel colour.
    ''' </summary>
    Private Sub Panel_Paint(sender As Object, e As PaintEventArgs) Handles BTN_AllFactions.Paint, BTN_Current.Paint, BTN_Factions.Paint, BTN_History.Paint, BTN_Notes.Paint, Options_Border.Paint, BTN_Faction.Paint
        ControlPaint.DrawBorder(e.Graphics, CType(sender, Control).ClientRectangle, VELRELIN_Color, ButtonBorderStyle.Solid)
    End Sub

    Private Sub Panel_info_MouseDown(sender As Object, e As MouseEventArgs) Handles Panel_Info.MouseDown
        ' The cursor offset from the form's corner is kept so the form does not jump under the
        ' cursor while dragging.
        drag = True
        MouseX = Cursor.Position.X - Me.Left
        MouseY = Cursor.Position.Y - Me.Top
    End Sub

    Private Sub Panel_info_MouseMove(sender As Object, e As MouseEventArgs) Handles Panel_Info.MouseMove
        If drag Then
            Me.Top = Cursor.Position.Y - MouseY
            Me.Left = Cursor.Position.X - MouseX
        End If
    End Sub
    Private Sub Panel_info_MouseUp(sender As Object, e As MouseEventArgs) Handles Panel_Info.MouseUp
        If drag Then
            drag = False
            ' Unless FreePanelPos is set, SetPanelBounds adjusts the position before it is stored
            ' in columns 3 and 4 of row 23 and saved by DB_Panels_ModEntry.
            If Not FreePanelPos Then SetPanelBounds(MonitorID, False)
            Ar_DBPanel(23, 3) = Me.Left
            Ar_DBPanel(23, 4) = Me.Top
            DB_Panels_ModEntry()
            ' Keeps the open control panel's X and Y fields in sync with the new position.
            If Panel_Cont.Visible Then
                Panel_Cont.ValueX.Text = Me.Left
                Panel_Cont.ValueY.Text = Me.Top
            End If
        End If
    End Sub

    Private Sub BTN_Hide_Click(sender As Object, e As EventArgs) Handles BTN_Hide.Click
        If Panel_Cont.Visible Then Panel_Cont.Hide()
        ' Clears the matching highlight in whichever main UI is active before hiding.
        If ClassicUI Then Button_Dehighlight(Panel_Classic.BTN_Factions) Else Icon_DeHighlight(CL_Factions)
        Me.Hide()
    End Sub

    Private Sub BTN_Control_Click(sender As Object, e As EventArgs) Handles BTN_Control.Click
        ' The control panel opens only when it is not already visible; CTRPanel, CTRPN and
        ' CTRString are set before Show so it targets this form.
        If Not Panel_Cont.Visible Then
            Play_Click()
            CTRPanel = Me
            CTRPN = 23
            CTRString = Panel_Info.Text
            Panel_Cont.Show()
        End If
    End Sub

    Private Sub BTN_Factions_Click(sender As Object, e As EventArgs) Handles BTN_Factions.Click

        Play_Click()

        ' Resetting FactionID makes the next show of the form take the current-system view.
        FactionID = 0

        EditMode = False

        TB_Data.Visible = False
        SS_LB_Data.Visible = False

        BTN_AddFaction.Visible = False

        FacNameEnter = False
        BTN_AddRow = 0

        Button_Dehighlight(BTN_Faction)
        Button_Dehighlight(BTN_Notes)
        Button_Dehighlight(BTN_History)

        BTN_Factions.Focus()

        BTN_Notes.Visible = False

        If FactionChart.Visible Then

            BTN_7Days.Visible = False
            BTN_14Days.Visible = False
            BTN_28Days.Visible = False

            ' The chart slides from its current top to the parked position in 10 pixel steps with
            ' a 10 ms pause each; from 100 to 406 that is 31 steps ending at 400, and if the chart
            ' is already lower the loop does nothing.
            Dim Av As Integer = FactionChart.Top
            Dim Nu As Integer = FRM_Factions.Height + 6

            For i = Av To Nu Step 10
                FactionChart.Top = i
                Application.DoEvents()
                System.Threading.Thread.Sleep(10)
            Next

            FactionChart.Visible = False

            ' Here sender is BTN_Factions itself.
            Button_Dehighlight(sender)
            BTN_History.Text = CheckLang("SHOW HISTORY")

        End If

        BTN_History.Visible = False
        Info2.Visible = False

        FRM_StarSystems.Visible = False

        BTN_Current.Visible = True
        BTN_AllFactions.Visible = True

        Show_SystemDetails()

        ' Same BackColor mode test as in the visibility handler, with the branches reversed.
        If BTN_Current.BackColor <> VELRELIN_Color Then

            QRY_AllFactions()
            Color_SRT_Fac_Buttons()
            Show_AllFactionsInDB()

        Else

            Color_SRT_Fac_Buttons()
            Sort_FactionsInSystem()
            Show_FactionsInSystem()

        End If

        Refresh()

    End Sub

    Private Sub BTN_Factions_MouseLeave(sender As Object, e As EventArgs) Handles BTN_Factions.MouseLeave
        ' The highlight is kept while FRM_SSD is visible.
        If Not FRM_SSD.Visible Then Button_Dehighlight(sender)
    End Sub

End Class
