' Drives a docked waypoint panel that slides in from the top or bottom edge of the screen and
' shows either a flight-plan view or a bookmarks view behind two tabs. Load attaches the handlers
' for two BackgroundWorkers. Their DoWork loops only pace the animation, while their
' ProgressChanged handlers move the form by MaxHeight / cnt per step and snap it to SetTop on the
' last step. SetTop holds the resting position, set on load and after each drag. The half of the
' screen the form lies in decides which edge it parks at and how Set_WaypointPosition stacks the
' header, frames, bars and tab button. Hide_Panel and Show_Panel toggle the content, and a tab
' counts as active when its BackColor equals VELRELIN_Color.
Partial Public Class Panel_Waypoints
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The index 7 passed to Setup_Panel is the same one used below for Ar_DBPanel and CTRPN.
    ''' </summary>
    Private Sub Panel_Main_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If ClassicUI Then
            Owner = My.Forms.Panel_Classic
        Else
            Owner = My.Forms.Panel_MainUI
        End If

        Setup_Panel(Me, 7, False, 0)

        ChangeColor(Me)

        PanelState.Waypoints_Loaded = True

        CHK_Zoom = False
        CHK_Opa = False
        CHK_Font = False

        ' The loaded position becomes the resting position, and the full form height becomes the
        ' distance each open or close animation slides.
        SetTop = Top
        MaxHeight = Height

        ' The worker handlers are attached here rather than through Handles, so Load must run
        ' before any animation starts. WorkerReportsProgress must be True, or ReportProgress
        ' throws.
        AddHandler BGW_Panel_open.ProgressChanged, AddressOf BGW_Panel_open_SizeChanged
        AddHandler BGW_Panel_open.DoWork, AddressOf BGW_Panel_open_DoWork
        AddHandler BGW_Panel_close.ProgressChanged, AddressOf BGW_Panel_close_SizeChanged
        AddHandler BGW_Panel_close.DoWork, AddressOf BGW_Panel_close_DoWork
        BGW_Panel_open.WorkerReportsProgress = True
        BGW_Panel_close.WorkerReportsProgress = True

        Sort_BM_Distance = True


        Panel_Info.Text = CheckLang("WAYPOINTS")

        BTN_Hide.Text = CL_Hide
        BTN_Control.Text = CL_Control
        BTN_Waypoints.Text = Panel_Info.Text
        BTN_Bookmarks.Text = CheckLang("BOOKMARKS")
        BTN_FlightPlan.Text = CheckLang("FLIGHT PLAN")

        TXT_Class.Text = CL_Class
        TXT_Distance.Text = CheckLang("DISTANCE")
        TXT_Scoop.Text = CheckLang("SCOOP")
        TXT_Systems.Text = CheckLang("STAR SYSTEMS")

        SRT_BM_Name.Text = CheckLang("BOOKMARKS")
        SRT_BM_System.Text = CL_StarSystem

        SRT_BM_Distance.Text = TXT_Distance.Text

        Panel_Info.BackColor = VELRELIN_Color

        CL_NA = CheckLang("NOT AVAILABLE")

        Panel_ToolTip.AutomaticDelay = 100
        Panel_ToolTip.AutoPopDelay = 5000

        Panel_ToolTip.SetToolTip(Panel_Info, CheckLang("CLICK AND HOLD TO MOVE PANEL"))
        Panel_ToolTip.SetToolTip(BTN_Hide, CL_Hide)
        Panel_ToolTip.SetToolTip(BTN_Control, CL_Control)
        Panel_ToolTip.SetToolTip(BTN_Delete1, CL_Delete)
        Panel_ToolTip.SetToolTip(BTN_Delete2, CL_Delete)
        Panel_ToolTip.SetToolTip(BTN_Delete3, CL_Delete)
        Panel_ToolTip.SetToolTip(BTN_Delete4, CL_Delete)
        Panel_ToolTip.SetToolTip(BTN_Delete5, CL_Delete)
        Panel_ToolTip.SetToolTip(BTN_Delete6, CL_Delete)
        Panel_ToolTip.SetToolTip(BTN_Destination1, CL_Destination)
        Panel_ToolTip.SetToolTip(BTN_Destination2, CL_Destination)
        Panel_ToolTip.SetToolTip(BTN_Destination3, CL_Destination)
        Panel_ToolTip.SetToolTip(BTN_Destination4, CL_Destination)
        Panel_ToolTip.SetToolTip(BTN_Destination5, CL_Destination)
        Panel_ToolTip.SetToolTip(BTN_Destination6, CL_Destination)

        DoubleBuffered = True
    End Sub
    Private Sub Panel_Paint(sender As Object, e As PaintEventArgs) Handles BTN_Bookmarks.Paint, BTN_FlightPlan.Paint
        ControlPaint.DrawBorder(e.Graphics, CType(sender, Control).ClientRectangle, VELRELIN_Color, ButtonBorderStyle.Solid)
    End Sub

    Private Sub Me_VisibleChanged(sender As Object, e As EventArgs) Handles Me.VisibleChanged
        ' Not applies to the whole comparison, so this branch is skipped while VELRELIN_start is True.
        If Visible And Not VELRELIN_start = True Then
            Application.DoEvents()
            PanelOpen = False
            BTN_Waypoints.Visible = False
            BTN_Waypoints_Botline.Visible = False
            BTN_Waypoints_TopLine.Visible = False

            ' Parks the form flush against the nearer screen edge. With ScreenSize.Y = 0 and
            ' Height = 1080, a 300-high form at Top 700 is past 540 and moves to 780; at Top 200
            ' it moves to 0.
            If Top > ScreenSize.Y + (ScreenSize.Height / 2) Then
                Top = ScreenSize.Y + ScreenSize.Height - Height
            Else
                Top = ScreenSize.Y
            End If

            If RemoveWaypointBTN = False Then
                BTN_Waypoints_Botline.Visible = True
                BTN_Waypoints_TopLine.Visible = True
                BTN_Waypoints.Visible = True
            End If

            If BTN_FlightPlan.BackColor = VELRELIN_Color Then
                FRM_FlightPlan.Visible = True
                FRM_Bookmarks.Visible = False
            Else
                FRM_FlightPlan.Visible = False
                FRM_Bookmarks.Visible = True
            End If
            ' The content is hidden and the layout rebuilt for the chosen edge, so a newly shown
            ' form displays only its tab button until that is clicked.
            Hide_Panel()
            Set_WaypointPosition()
            Show_Waypoints()
        End If

        ' This runs on every visibility change, hiding included, so no stale waypoint highlight
        ' survives.
        Waypoint_Highlight.Visible = False
        Waypoint_Highlight.Top = 0

    End Sub

    Private Sub Panel_info_MouseDown(sender As Object, e As MouseEventArgs) Handles Panel_Info.MouseDown
        ' Stores the cursor's offset from the form's corner, so dragging keeps the grab point
        ' under the cursor instead of jumping the corner to it.
        drag = True
        MouseX = Cursor.Position.X - Left
        MouseY = Cursor.Position.Y - Top
    End Sub
    Private Sub Panel_info_MouseMove(sender As Object, e As MouseEventArgs) Handles Panel_Info.MouseMove
        If drag Then
            Top = Cursor.Position.Y - MouseY
            Left = Cursor.Position.X - MouseX
        End If
    End Sub
    Private Sub Panel_info_MouseUp(sender As Object, e As MouseEventArgs) Handles Panel_Info.MouseUp
        If drag Then
            drag = False

            ' Unless free positioning is allowed, the dropped form is pulled back inside
            ' ScreenSize before its layout is recomputed for the half it now sits in.
            If FreePanelPos = False Then
                SetPanelinBounds(Me, ScreenSize)
            End If

            Set_WaypointPosition()
            ' Columns 3 and 4 of row 7 take the new position, and SetTop is updated so later open
            ' and close animations end here.
            Ar_DBPanel(7, 3) = Left   'X Panel Positon
            Ar_DBPanel(7, 4) = Top   'Y Panel Positon

            SetTop = Top

            DB_Panels_ModEntry()

            ' Keeps the control panel's coordinate fields in step when it is open during a drag.
            If My.Forms.Panel_Cont.Visible Then
                My.Forms.Panel_Cont.ValueX.Text = Left
                My.Forms.Panel_Cont.ValueY.Text = Top
            End If
        End If
    End Sub

    Private Sub BTN_Control_Click(sender As Object, e As EventArgs) Handles BTN_Control.Click
        ' Clicks are ignored while the control panel is already showing. CTRPanel, CTRPN and
        ' CTRString tell it which panel it edits.
        If My.Forms.Panel_Cont.Visible = False Then
            Play_Click()

            CTRPanel = Me
            CTRPN = 7
            CTRString = Panel_Info.Text
            My.Forms.Panel_Cont.Show()
        End If
    End Sub

    Public Sub BTN_Hide_Click(sender As Object, e As EventArgs) Handles BTN_Hide.Click
        If My.Forms.Panel_Cont.Visible Then
            ' The control panel's title is this panel's title plus the control label. This test
            ' therefore saves its values only when the open control panel belongs to this panel.
            If My.Forms.Panel_Cont.Panel_info.Text = Panel_Info.Text & " " & CL_Control Then
                My.Forms.Panel_Cont.Save_Values()
            End If
        End If


        Close_Click()

        ChkEliteProcess()
        ED_Activate()

        My.Forms.Panel_SummaryInfo.Visible = False
        My.Forms.Panel_SummaryInfo.Opacity = 1

        ' The close worker starts only when idle, so a second click during the animation is
        ' ignored. Without animation the content is hidden at once and the form returns to SetTop
        ' with just the tab button.
        If PanelAnimationOff = False Then
            If Not BGW_Panel_close.IsBusy Then BGW_Panel_close.RunWorkerAsync()
        Else
            Hide_Panel()
            Top = SetTop
            If RemoveWaypointBTN = False Then
                BTN_Waypoints.Visible = True
                BTN_Waypoints_Botline.Visible = True
                BTN_Waypoints_TopLine.Visible = True
            End If
        End If
    End Sub
    Public Sub BTN_Waypoints_Click(sender As Object, e As EventArgs) Handles BTN_Waypoints.Click
        ' Opening is refused while manual focus is on without an override.
        If (ManualFocus And Not ManualOverride) = True Then
            Return
        End If

        Open_Click()
        LastRow = 0

        BTN_Waypoints.Visible = False
        BTN_Waypoints_Botline.Visible = False
        BTN_Waypoints_TopLine.Visible = False

        Application.DoEvents()

        Refresh()

        ' The lists are built only when empty; otherwise the earlier content is shown as it was.
        If Waypoints.Count = 0 Then
            Show_Waypoints()
        End If

        If AzBookmarks = 0 Then
            Show_Bookmarks()
        End If

        ' Parks the form just off screen, 5 pixels past the edge on the side it rests on, so the
        ' open animation slides it in. With ScreenSize.Y = 0, Height = 1080 and a 300-high form, a
        ' lower form starts at 1085 and an upper one at -305.
        If Top > ScreenSize.Y + ScreenSize.Height / 2 Then
            Top = ScreenSize.Y + ScreenSize.Height + 5
        Else
            Top = ScreenSize.Y - Height - 5
        End If

        Show_Panel()

        If PanelAnimationOff = False Then
            ' With animation off, the form jumps straight to SetTop.
            BGW_Panel_open.RunWorkerAsync()
        Else
            Top = SetTop
        End If
    End Sub
    Public Sub BGW_Panel_open_SizeChanged(sender As Object, e As System.ComponentModel.ProgressChangedEventArgs)
        ' Same half-screen test as the parking: a resting place in the lower half was parked below
        ' the screen, so the panel rises into place when opening; in the upper half it drops.
        If SetTop > ScreenSize.Y + ScreenSize.Height / 2 Then
            ' Each step moves MaxHeight / cnt pixels, rounded to whole pixels by the Integer Top.
            ' With MaxHeight 300 and cnt 10, ten steps rise from 1085 to 785. That is why the last
            ' step snaps to SetTop (800), absorbing the 5-pixel margin and any rounding.
            Top = Top - (1 / cnt * MaxHeight)
            Application.DoEvents()
            If e.ProgressPercentage = cnt Then
                Top = SetTop
            End If
        Else
            Top = Top + (1 / cnt * MaxHeight)
            Application.DoEvents()
            If e.ProgressPercentage = cnt Then
                Top = SetTop
            End If
        End If
    End Sub
    Public Sub BGW_Panel_open_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs)
        ' Runs on the worker thread and only paces the animation, at about 25 ms per step. It
        ' reports steps 1 to cnt, so the ProgressChanged handler moves the form on the UI thread.
        ' If cnt is 0, no progress is reported and the form stays parked off screen.
        Dim n = 0

        Do Until n = cnt
            System.Threading.Thread.Sleep(25)
            Application.DoEvents()
            n = n + 1
            BGW_Panel_open.ReportProgress(n)
        Loop
    End Sub
    Public Sub BGW_Panel_close_SizeChanged(sender As Object, e As System.ComponentModel.ProgressChangedEventArgs)
        ' Unlike opening, the slide direction here depends on entry (3, 4) of Ar_DBPanel: at 30 or
        ' more the form moves down, otherwise up.
        If Ar_DBPanel(3, 4) >= 30 Then
            Top = Top + (1 / cnt * MaxHeight)
            Application.DoEvents()
            If e.ProgressPercentage = cnt Then
                Top = SetTop + MaxHeight
            End If
        Else
            Top = Top - (1 / cnt * MaxHeight)
            Application.DoEvents()
            If e.ProgressPercentage = cnt Then
                Top = SetTop - MaxHeight
            End If
        End If

        ' After the last step the content is hidden and the form returns to SetTop, leaving only
        ' the tab button at the resting position.
        If e.ProgressPercentage = cnt Then
            Hide_Panel()
            Top = SetTop
            If RemoveWaypointBTN = False Then
                BTN_Waypoints.Visible = True
                BTN_Waypoints_Botline.Visible = True
                BTN_Waypoints_TopLine.Visible = True
            End If
        End If
    End Sub
    Public Sub BGW_Panel_close_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs)
        ' Same pacing loop as the open worker, reporting through BGW_Panel_close.
        Dim n = 0

        Do Until n = cnt
            System.Threading.Thread.Sleep(25)
            Application.DoEvents()
            n = n + 1
            BGW_Panel_close.ReportProgress(n)
        Loop
    End Sub
    Public Sub Hide_Panel()
        ' Hides everything except the tab button and its two lines, whose visibility the callers
        ' manage. It also resets LastRow and closes the summary info.
        Panel_Info.Visible = False

        BTN_FlightPlan.Visible = False
        BTN_Control.Visible = False
        BTN_Hide.Visible = False
        BTN_Bookmarks.Visible = False

        FRM_FlightPlan.Visible = False
        FRM_Bookmarks.Visible = False


        Menu_Indicator.Visible = False
        Waypoint_Highlight.Visible = False

        Bar1.Visible = False
        Bar2.Visible = False
        Bar3.Visible = False

        LastRow = 0

        If My.Forms.Panel_SummaryInfo.Visible = True Then
            My.Forms.Panel_SummaryInfo.Hide()
        End If

        Application.DoEvents()
        Refresh()
    End Sub
    Public Sub Show_Panel()
        ' This method hides neither frame, so it relies on both having been hidden first, as
        ' Hide_Panel does. Only the active tab's frame is then shown.
        Panel_Info.Visible = True

        BTN_FlightPlan.Visible = True
        BTN_Control.Visible = True
        BTN_Hide.Visible = True
        BTN_Bookmarks.Visible = True

        Menu_Indicator.Visible = True

        Bar1.Visible = True
        Bar2.Visible = True
        Bar3.Visible = True

        If BTN_FlightPlan.BackColor = VELRELIN_Color Then
            FRM_FlightPlan.Visible = True
        Else
            FRM_Bookmarks.Visible = True
        End If

        Application.DoEvents()
        Refresh()
    End Sub
    Public Sub Set_WaypointPosition()
        ' In the lower half, the header row sits at the form's top with the frames beneath it, and
        ' the bars and tab button sit at the bottom. The upper half mirrors this: bars and tab
        ' button at the top, the bookmarks frame overlapping the bars by 6 pixels, and the header
        ' row below the frame.
        If Top >= ScreenSize.Y + (ScreenSize.Height / 2) Then
            Panel_Info.Top = 0
            BTN_Control.Top = Panel_Info.Top
            ' Centres the indicator vertically on the header. A 30-high header and a 10-high
            ' indicator give an offset of 10.
            Menu_Indicator.Top = Panel_Info.Top + ((Panel_Info.Height - Menu_Indicator.Height) / 2)
            BTN_FlightPlan.Top = BTN_Control.Top
            BTN_Bookmarks.Top = BTN_Control.Top
            BTN_Hide.Top = BTN_Control.Top

            FRM_FlightPlan.Top = BTN_Control.Top + BTN_Control.Height
            FRM_Bookmarks.Top = FRM_FlightPlan.Top

            Bar1.Top = Me.Height - Bar1.Height
            Bar2.Top = Bar1.Top
            Bar3.Top = Bar1.Top
            BTN_Waypoints.Top = Me.Height - BTN_Waypoints.Height - 1
        Else
            Bar1.Top = 0
            Bar2.Top = Bar1.Top
            Bar3.Top = Bar1.Top

            FRM_Bookmarks.Top = Bar1.Top + Bar1.Height - 6


            BTN_Control.Top = FRM_Bookmarks.Top + FRM_Bookmarks.Height

            Panel_Info.Top = BTN_Control.Top
            BTN_FlightPlan.Top = BTN_Control.Top
            BTN_Bookmarks.Top = BTN_Control.Top
            Menu_Indicator.Top = Panel_Info.Top + ((Panel_Info.Height - Menu_Indicator.Height) / 2)
            BTN_Hide.Top = BTN_Control.Top

            FRM_FlightPlan.Top = FRM_Bookmarks.Top

            BTN_Waypoints.Top = 0
        End If

        ' The two line controls frame the tab button, one on its top row and one on its last pixel
        ' row.
        BTN_Waypoints_TopLine.Top = BTN_Waypoints.Top
        BTN_Waypoints_Botline.Top = BTN_Waypoints.Top + BTN_Waypoints.Height - 1


        ' The indicator sits 5 pixels inside the right edge of whichever tab is active.
        If BTN_FlightPlan.BackColor = VELRELIN_Color Then
            Menu_Indicator.Left = BTN_FlightPlan.Left + BTN_FlightPlan.Width - 5
        Else
            Menu_Indicator.Left = Panel_Info.Left + Panel_Info.Width - 5
        End If

        Refresh()
    End Sub
    Private Sub BTN_FlightPlan_Click(sender As Object, e As EventArgs) Handles BTN_FlightPlan.Click
        Play_Click()
        ' Switching tabs raises and shows the flight-plan frame and hides the bookmarks view's
        ' highlights. The bookmarks tab also loses its highlight before the waypoint list is
        ' rebuilt.
        FRM_FlightPlan.BringToFront()
        FRM_FlightPlan.Visible = True
        FRM_Bookmarks.Visible = False

        PIC_WPCurrent_WD3.Visible = False

        Bookmark_Highlight.Visible = False
        Waypoint_Highlight.Visible = False

        Button_Dehighlight(BTN_Bookmarks)

        Menu_Indicator.Left = BTN_FlightPlan.Left + BTN_FlightPlan.Width - 5

        LastRow = 0

        If My.Forms.Panel_SummaryInfo.Visible = True Then
            My.Forms.Panel_SummaryInfo.Hide()
        End If

        Show_Waypoints()

        Refresh()
    End Sub
    Private Sub BTN_FlightPlan_MouseLeave(sender As Object, e As EventArgs) Handles BTN_FlightPlan.MouseLeave
        ' Hover highlighting applies only while this tab is inactive, so leaving the active tab
        ' does not strip its highlight.
        If FRM_FlightPlan.Visible = False Then
            Button_Dehighlight(sender)
        End If
    End Sub
    Private Sub BTN_FlightPlan_MouseMove(sender As Object, e As MouseEventArgs) Handles BTN_FlightPlan.MouseMove
        If FRM_FlightPlan.Visible = False Then
            Button_Highlight(sender)
        End If
    End Sub
    Private Sub BTN_Bookmarks_Click(sender As Object, e As EventArgs) Handles BTN_Bookmarks.Click
        Play_Click()
        LastRow = 0

        ' Open_Bookmarks performs the switch to the bookmarks view. The summary info is closed
        ' afterwards, as with the flight-plan tab.
        Open_Bookmarks()

        If My.Forms.Panel_SummaryInfo.Visible = True Then
            My.Forms.Panel_SummaryInfo.Hide()
        End If
    End Sub
    Private Sub BTN_Bookmarks_MouseLeave(sender As Object, e As EventArgs) Handles BTN_Bookmarks.MouseLeave
        If FRM_Bookmarks.Visible = False Then
            Button_Dehighlight(sender)
        End If
    End Sub
    Private Sub BTN_Bookmarks_MouseMove(sender As Object, e As MouseEventArgs) Handles BTN_Bookmarks.MouseMove
        If FRM_Bookmarks.Visible = False Then
            Button_Highlight(sender)
        End If
    End Sub
End Class
