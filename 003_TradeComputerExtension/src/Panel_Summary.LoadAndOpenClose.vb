' Loads, moves, opens, closes and refreshes the summary form. Load wires two BackgroundWorkers
' whose DoWork loops only set the pace, while their ProgressChanged handlers move the form on the
' UI thread by MaxHeight divided by cnt per step. Opening first offsets the form by MaxHeight away
' from SetTop and slides it back. Closing slides it away, hides every block and returns the form
' to SetTop, leaving only an open button and its two lines showing. The saved top in
' Ar_DBPanel(15, 4) picks the direction: 30 or more uses the bottom button and slides up from
' below, and less uses the top button and slides down from above.
Imports System.ComponentModel
Imports System.Data.SQLite
Imports System.Math

Partial Public Class Panel_Summary
    Inherits System.Windows.Forms.Form

    Private Sub FRM_Summary_Paint(sender As Object, e As PaintEventArgs) Handles Summary_BG.Paint
        ' Draws a solid one-pixel border in VELRELIN_Color around the client area of Summary_BG,
        ' the control whose Paint event this handles.
        ControlPaint.DrawBorder(e.Graphics, CType(sender, Control).ClientRectangle, VELRELIN_Color, ButtonBorderStyle.Solid)
    End Sub

    Private Sub Panel_Main_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The owner window follows the active UI mode; an owned form stays above its owner and
        ' minimizes with it.
        If ClassicUI = True Then
            Me.Owner = Panel_Classic
        Else
            Me.Owner = Panel_MainUI
        End If
        ' Double buffering reduces flicker while the animation changes Top many times in quick
        ' succession.
        Me.DoubleBuffered = True

        Setup_Panel(Me, 15, False, 0)
        ChangeColor(Me)
        PanelState.Summary_Loaded = True
        CHK_Zoom = False
        CHK_Opa = False
        CHK_Font = False
        Panel_Info.Text = CheckLang("SUMMARY")
        BTN_Hide.Text = CL_Hide
        BTN_Save.Text = CL_SC
        BTN_Control.Text = CL_Control
        BTN_Hide.BackColor = VELRELIN_Color
        Panel_Info.BackColor = VELRELIN_Color
        StarSystemBlock_Panel.Left = StarSystemBlock.Left
        StarSystemBlock_Panel.Visible = True
        SystemSummaryBlock_Panel.Left = StarSystemBlock.Left
        SystemSummaryBlock_Panel.Visible = True
        StarSystemPanelHeight = StarSystemBlock_Panel.Height
        SystemSummaryPanelHeight = SystemSummaryBlock_Panel.Height
        BTN_FilterMarkets.Image = GFX_StationTypes(1)
        BTN_FilterLocs.Image = My.Resources.Location1
        BTN_FilterBodies.Image = My.Resources.MapGlobe

        ' MaxHeight, the full form height at load, is the slide distance for both animations, and
        ' SetTop is the resting top that every open and close ends on.
        MaxHeight = Me.Height
        SetTop = Me.Top
        PanelWidth = Me.Width
        '#############Background Workers##############################################################################################################################################
        AddHandler BGW_Summary_open.ProgressChanged, AddressOf BGW_Summary_open_SizeChanged
        AddHandler BGW_Summary_open.DoWork, AddressOf BGW_Summary_open_DoWork


        AddHandler BGW_Summary_close.ProgressChanged, AddressOf BGW_Summary_close_SizeChanged
        AddHandler BGW_Summary_close.DoWork, AddressOf BGW_Summary_close_DoWork
        ' ReportProgress throws InvalidOperationException unless WorkerReportsProgress is True, so
        ' both workers need this before they start.
        BGW_Summary_open.WorkerReportsProgress = True
        BGW_Summary_close.WorkerReportsProgress = True
        '############# Tooltips   ####################################################################################################################################################
        Panel_Tooltip.AutomaticDelay = 100
        ' This must follow AutomaticDelay, because setting AutomaticDelay resets AutoPopDelay to
        ' ten times its value (1000 ms here); set afterwards, the tips stay up for 5 seconds.
        Panel_Tooltip.AutoPopDelay = 5000
        Panel_Tooltip.SetToolTip(Panel_Info, CheckLang("CLICK AND HOLD TO MOVE PANEL"))
        Panel_Tooltip.SetToolTip(BTN_FilterMarkets, CheckLang("MARKETS"))
        Panel_Tooltip.SetToolTip(BTN_FilterBodies, CheckLang("PLANETS"))
        Panel_Tooltip.SetToolTip(BTN_FilterLocs, CheckLang("LOCATIONS"))
        Panel_Tooltip.SetToolTip(BTN_Visualize_WD0, CheckLang("VISUALIZE"))
        Panel_Tooltip.SetToolTip(StarSystemBlock_Icon, CL_Hide)
        Panel_Tooltip.SetToolTip(SystemSummaryBlock_Icon, CL_Hide)
    End Sub

    Private Sub Me_VisibleChanged(sender As Object, e As EventArgs) Handles Me.VisibleChanged
        ChkEliteProcess()
        ED_Activate()
        If Me.Visible = True Then
            Application.DoEvents()
            ' The refresh below runs only when the form becomes visible, not when it hides.
            PanelOpen = False
            ' The refresh on becoming visible is skipped while VELRELIN_start is True.
            If VELRELIN_start = False Then
                ' Both open buttons are hidden first, and at most one of them is shown again
                ' below.
                BTN_Summary_Open_Bottom.Visible = False
                BTN_Summary_Open_Top.Visible = False
                If RemoveSumBTN = False Then
                    ' A saved top of 30 or more picks the bottom button and lines; for example, a
                    ' top of 20 picks the top button. No button shows while Summary_BG is visible,
                    ' that is, while the panel is open.
                    If Ar_DBPanel(15, 4) >= 30 Then
                        TopTopLine.Visible = False
                        TopBotLine.Visible = False
                        BottomTopLine.Visible = False
                        BottomBotLine.Visible = False
                        If Summary_BG.Visible = False Then
                            BTN_Summary_Open_Bottom.Visible = True
                            BottomTopLine.Visible = True
                            BottomBotLine.Visible = True
                        End If
                    Else
                        TopTopLine.Visible = False
                        TopBotLine.Visible = False
                        BottomTopLine.Visible = False
                        BottomBotLine.Visible = False
                        If Summary_BG.Visible = False Then
                            BTN_Summary_Open_Top.Visible = True
                            TopTopLine.Visible = True
                            TopBotLine.Visible = True
                        End If
                    End If
                Else
                    ' With RemoveSumBTN set, no button or guide line is shown at all.
                    TopTopLine.Visible = False
                    TopBotLine.Visible = False
                    BottomTopLine.Visible = False
                    BottomBotLine.Visible = False
                End If

                BTN_DelDes.Visible = False
                BTN_Save.Visible = False
                LB_Summary.Visible = False
                ' Saving is True only while UpdateSummaryData runs and is reset when it returns.
                Saving = True
                UpdateSummaryData()
                Saving = False
            End If
        End If

    End Sub

    Private Sub Panel_info_MouseDown(sender As Object, e As MouseEventArgs) Handles Panel_Info.MouseDown
        drag = True
        ' These record the cursor's offset from the form's top-left corner in screen coordinates,
        ' so the move handler keeps the grab point under the cursor. For example, with Left at 100
        ' and the cursor at 130, MouseX is 30; when the cursor reaches 200, Left becomes 170.
        MouseX = Cursor.Position.X - Me.Left
        MouseY = Cursor.Position.Y - Me.Top
    End Sub

    Private Sub Panel_info_MouseMove(sender As Object, e As MouseEventArgs) Handles Panel_Info.MouseMove
        If drag = True Then
            Me.Top = Cursor.Position.Y - MouseY
            Me.Left = Cursor.Position.X - MouseX
        End If
    End Sub

    Private Sub Panel_info_MouseUp(sender As Object, e As MouseEventArgs) Handles Panel_Info.MouseUp
        drag = False
        ' The form is kept inside ScreenSize unless free positioning is on, and this happens
        ' before the position is stored.
        If FreePanelPos = False Then
            SetPanelinBounds(Me, ScreenSize)
        End If
        ' Index 3 holds the left and index 4 the top. The stored top also decides the slide
        ' direction and which open button is used, so dragging across y = 30 switches it.
        Ar_DBPanel(15, 3) = Me.Left
        Ar_DBPanel(15, 4) = Me.Top
        SetTop = Me.Top
        DB_Panels_ModEntry()


        ' Keeps the coordinate fields of the shared control window in step with a drag while it is
        ' showing.
        If Panel_Cont.Visible = True Then
            Panel_Cont.ValueX.Text = Me.Left
            Panel_Cont.ValueY.Text = Me.Top
        End If
    End Sub

    Public Sub BTN_Hide_Click(sender As Object, e As EventArgs) Handles BTN_Hide.Click

        ' Panel_Cont serves several panels. Its values are saved only when its title equals this
        ' panel's title plus CL_Control, meaning it is editing this form.
        If Panel_Cont.Visible = True AndAlso Panel_Cont.Panel_info.Text = Panel_Info.Text & " " & CL_Control Then Panel_Cont.Save_Values()
        ' A pending close-delay timer is stopped so it does not act on a panel that is already
        ' being closed by hand.
        If SummaryCloseDelay.Enabled = True Then SummaryCloseDelay.Stop()
        ChkEliteProcess()
        ED_Activate()
        BTN_DelDes.Visible = False
        BTN_Save.Visible = False
        LB_Summary.Visible = False
        ' The header controls are hidden, and the form is repainted before the close starts, so
        ' they do not move with the animation.
        Panel_Info.Visible = False
        BTN_Control.Visible = False
        BTN_Hide.Visible = False
        Me.Refresh()

        If Ar_DBPanel(15, 4) >= ScreenSize.Y + ((ScreenSize.Height - Me.Height) / 2) Then
            ' With animation on, the close worker slides the form away step by step. Otherwise,
            ' the same final state is reached at once.
            If PanelAnimationOff = False Then
                Slide_out()
                ' The Hide button is already hidden, so it cannot start this worker again while it
                ' is busy; RunWorkerAsync throws on a busy worker.
                BGW_Summary_close.RunWorkerAsync()
            Else
                Play_Click()
                ' Opacity is 0 while the blocks are hidden one by one, so the in-between states
                ' are never drawn. It is then restored from the stored percentage; for example, 85
                ' gives 0.85.
                Me.Opacity = 0
                Application.DoEvents()
                Summary_BG.Visible = False
                StarSystemBlock.Visible = False
                StarSystemBlock_Icon.Visible = False
                StarSystemBlock_Line.Visible = False
                StarSystemBlock_Panel.Visible = False
                SystemSummaryBlock.Visible = False
                SystemSummaryBlock_Icon.Visible = False
                SystemSummaryBlock_Line.Visible = False
                SystemSummaryBlock_Panel.Visible = False
                SystemLocationsBlock.Visible = False
                SystemLocationsBlock_Line.Visible = False
                SystemSummaryBlock_Panel.Visible = False
                SLB_Panel1.Visible = False
                SLB_Panel2.Visible = False
                SLB_Panel3.Visible = False
                SLB_Panel4.Visible = False
                SLB_Panel5.Visible = False
                SLB_ScrollBar.Visible = False
                BTN_DelDes.Visible = False
                BTN_FilterBodies.Visible = False
                BTN_FilterLocs.Visible = False
                BTN_FilterMarkets.Visible = False
                BTN_Save.Visible = False
                BTN_Visualize_WD0.Visible = False
                SystemNotesBlock.Visible = False
                SystemNotesBlock_Line.Visible = False
                SystemNotesBlock_Panel.Visible = False
                ' Top goes back to SetTop so the open button appears where the panel rests and the
                ' next open offsets from the same point.
                Me.Top = SetTop
                Me.Opacity = Ar_DBPanel(15, 6) / 100
                If RemoveSumBTN = False Then
                    If Ar_DBPanel(15, 4) >= 30 Then
                        BTN_Summary_Open_Bottom.Visible = True
                        BottomTopLine.Visible = True
                        BottomBotLine.Visible = True
                    Else
                        BTN_Summary_Open_Top.Visible = True
                        TopTopLine.Visible = True
                        TopBotLine.Visible = True
                    End If
                Else
                    TopTopLine.Visible = False
                    TopBotLine.Visible = False
                    BottomTopLine.Visible = False
                    BottomBotLine.Visible = False
                End If
            End If
        Else
            If PanelAnimationOff = False Then
                Slide_out()
                BGW_Summary_close.RunWorkerAsync()
            Else
                Play_Click()
                Me.Opacity = 0
                Application.DoEvents()
                Summary_BG.Visible = False
                StarSystemBlock.Visible = False
                StarSystemBlock_Icon.Visible = False
                StarSystemBlock_Line.Visible = False
                StarSystemBlock_Panel.Visible = False
                SystemSummaryBlock.Visible = False
                SystemSummaryBlock_Icon.Visible = False
                SystemSummaryBlock_Line.Visible = False
                SystemSummaryBlock_Panel.Visible = False
                SystemLocationsBlock.Visible = False
                SystemLocationsBlock_Line.Visible = False
                SystemSummaryBlock_Panel.Visible = False
                SLB_Panel1.Visible = False
                SLB_Panel2.Visible = False
                SLB_Panel3.Visible = False
                SLB_Panel4.Visible = False
                SLB_Panel5.Visible = False
                SLB_ScrollBar.Visible = False
                BTN_DelDes.Visible = False
                BTN_FilterBodies.Visible = False
                BTN_FilterLocs.Visible = False
                BTN_FilterMarkets.Visible = False
                BTN_Save.Visible = False
                BTN_Visualize_WD0.Visible = False
                SystemNotesBlock.Visible = False
                SystemNotesBlock_Line.Visible = False
                SystemNotesBlock_Panel.Visible = False
                Me.Top = SetTop
                Me.Opacity = Ar_DBPanel(15, 6) / 100
                If RemoveSumBTN = False Then
                    If Ar_DBPanel(15, 4) >= 30 Then
                        BTN_Summary_Open_Bottom.Visible = True
                        BottomTopLine.Visible = True
                        BottomBotLine.Visible = True
                    Else
                        BTN_Summary_Open_Top.Visible = True
                        TopTopLine.Visible = True
                        TopBotLine.Visible = True
                    End If
                Else
                    TopTopLine.Visible = False
                    TopBotLine.Visible = False
                    BottomTopLine.Visible = False
                    BottomBotLine.Visible = False
                End If
            End If
        End If
    End Sub

    Public Sub BTN_Summary_Bottom_Click(sender As Object, e As EventArgs) Handles BTN_Summary_Open_Bottom.Click, BTN_Summary_Open_Top.Click
        ' Clicks are ignored under manual focus unless an override is active, and also when no
        ' ship state exists yet.
        If ManualFocus = True And ManualOverride = False Then Exit Sub
        If Current.ShipState Is Nothing Then Exit Sub

        ' A running open-delay timer is replaced by the close-delay timer instead of being left to
        ' fire.
        If SummaryOpenDelay.Enabled = True Then
            SummaryOpenDelay.Stop()
            SummaryCloseDelay.Start()
        End If
        ' Both buttons are hidden before the worker starts, so a second click cannot call
        ' RunWorkerAsync on a busy worker.
        BTN_Summary_Open_Top.Visible = False
        BTN_Summary_Open_Bottom.Visible = False
        TopTopLine.Visible = False
        TopBotLine.Visible = False
        BottomTopLine.Visible = False
        BottomBotLine.Visible = False
        ChkEliteProcess()
        ED_Activate()

        ' The form is first pushed one full height below its resting top and then slides back up.
        ' For example, with SetTop 700, MaxHeight 300 and cnt 10, Top jumps to 1000 and rises 30
        ' px per step.
        If Ar_DBPanel(15, 4) >= 30 Then
            Me.Top += MaxHeight
            ' Summary_BG is shown and AdjustSummaryPanel runs while the form is still offset, so
            ' the content is laid out before it slides into view.
            Summary_BG.Visible = True
            Me.Refresh()
            AdjustSummaryPanel()
            If PanelAnimationOff = False Then
                Slide_in()
                BGW_Summary_open.RunWorkerAsync()
            Else
                ' Without animation the form jumps straight to SetTop, and the header controls and
                ' Close_Summary_cancel end up as they would at the end of the animation.
                Play_Click()
                Me.Top = SetTop
                Panel_Info.Visible = True
                BTN_Control.Visible = True
                BTN_Hide.Visible = True
                Close_Summary_cancel = False
            End If
        Else
            ' When the saved top is under 30, the form starts one height above SetTop and slides
            ' down.
            Me.Top -= MaxHeight
            Summary_BG.Visible = True
            Me.Refresh()
            AdjustSummaryPanel()

            If PanelAnimationOff = False Then
                Slide_in()
                BGW_Summary_open.RunWorkerAsync()
            Else
                Play_Click()
                Me.Top = SetTop
                Panel_Info.Visible = True
                BTN_Control.Visible = True
                BTN_Hide.Visible = True
                Close_Summary_cancel = False
            End If
        End If
    End Sub

    Private Sub Summary_BG_MouseMove(sender As Object, e As MouseEventArgs) Handles Summary_BG.MouseMove
        ' Moving the mouse over the background sets Close_Summary_cancel, which is cleared again
        ' only when an open finishes.
        LB_Summary.Visible = False
        Close_Summary_cancel = True
    End Sub

    Public Sub BGW_Summary_open_SizeChanged(ByVal sender As Object, ByVal e As ProgressChangedEventArgs)
        ' Each step moves MaxHeight/cnt pixels. Because Top is an integer, fractional steps are
        ' rounded every time, so the error builds up; for example, MaxHeight 500 and cnt 30 give
        ' steps of about 16.67 px.
        If Ar_DBPanel(15, 4) >= 30 Then
            Me.Top -= ((1 / cnt) * MaxHeight)
            Application.DoEvents()
            ' On the last step, Top snaps to SetTop exactly, which cancels any rounding drift.
            If e.ProgressPercentage = cnt Then Me.Top = SetTop
        Else
            Me.Top += ((1 / cnt) * MaxHeight)
            Application.DoEvents()
            If e.ProgressPercentage = cnt Then Me.Top = SetTop
        End If
        ' The header appears only after the last step, so it is never seen in mid-slide.
        If e.ProgressPercentage = cnt Then
            Panel_Info.Visible = True
            BTN_Control.Visible = True
            BTN_Hide.Visible = True
            Close_Summary_cancel = False
        End If
    End Sub

    Public Sub BGW_Summary_open_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs)
        Dim i As Integer = 0
        ' This loop only sets the pace, taking about cnt × 25 ms. cnt must be at least 1: with 0
        ' no progress is reported and the form stays offset, and a negative value never matches i.
        Do Until i = cnt
            System.Threading.Thread.Sleep(25)
            Application.DoEvents()
            i += 1
            ' The reported values run from 1 to cnt and are step counts rather than percentages.
            ' The handler treats the value equal to cnt as completion.
            BGW_Summary_open.ReportProgress(i)
        Loop
    End Sub

    Public Sub BGW_Summary_close_SizeChanged(ByVal sender As Object, ByVal e As ProgressChangedEventArgs)
        If Ar_DBPanel(15, 4) >= 30 Then
            ' This mirrors the open animation, moving away from SetTop by MaxHeight/cnt per step,
            ' downward for a saved top of 30 or more and upward otherwise.
            Me.Top += ((1 / cnt) * MaxHeight)
            Application.DoEvents()
            ' The last step snaps to exactly one height past SetTop before the form collapses.
            If e.ProgressPercentage = cnt Then Me.Top = SetTop + MaxHeight
        Else
            Me.Top -= ((1 / cnt) * MaxHeight)
            Application.DoEvents()
            If e.ProgressPercentage = cnt Then Me.Top = SetTop - MaxHeight
        End If

        If e.ProgressPercentage = cnt Then
            ' The form is made invisible, collapsed, and moved back to SetTop while invisible.
            ' Opacity is then restored, so only the open button and its lines remain visible where
            ' the panel rests.
            Me.Opacity = 0
            Application.DoEvents()
            Me.Summary_BG.Visible = False
            StarSystemBlock.Visible = False
            StarSystemBlock_Icon.Visible = False
            StarSystemBlock_Line.Visible = False
            StarSystemBlock_Panel.Visible = False
            SystemSummaryBlock.Visible = False
            SystemSummaryBlock_Icon.Visible = False
            SystemSummaryBlock_Line.Visible = False
            SystemSummaryBlock_Panel.Visible = False
            SystemLocationsBlock.Visible = False
            SystemLocationsBlock_Line.Visible = False
            SystemSummaryBlock_Panel.Visible = False
            SLB_Panel1.Visible = False
            SLB_Panel2.Visible = False
            SLB_Panel3.Visible = False
            SLB_Panel4.Visible = False
            SLB_Panel5.Visible = False
            SLB_ScrollBar.Visible = False
            BTN_DelDes.Visible = False
            BTN_FilterBodies.Visible = False
            BTN_FilterLocs.Visible = False
            BTN_FilterMarkets.Visible = False
            BTN_Save.Visible = False
            BTN_Visualize_WD0.Visible = False
            SystemNotesBlock.Visible = False
            SystemNotesBlock_Line.Visible = False
            SystemNotesBlock_Panel.Visible = False
            Me.Top = SetTop
            Me.Opacity = Ar_DBPanel(15, 6) / 100
            ' The open button is restored following the same 30-pixel rule, and RemoveSumBTN
            ' suppresses it.
            If RemoveSumBTN = False Then
                If Ar_DBPanel(15, 4) >= 30 Then
                    BTN_Summary_Open_Bottom.Visible = True
                    BottomTopLine.Visible = True
                    BottomBotLine.Visible = True
                Else
                    BTN_Summary_Open_Top.Visible = True
                    TopTopLine.Visible = True
                    TopBotLine.Visible = True
                End If
            Else
                TopTopLine.Visible = False
                TopBotLine.Visible = False
                BottomTopLine.Visible = False
                BottomBotLine.Visible = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' This paces the close animation in the same way as the open worker, with cnt steps of 25 ms.
    ''' </summary>
    Public Sub BGW_Summary_close_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs)
        Dim i As Integer = 0
        Do Until i = cnt
            System.Threading.Thread.Sleep(25)
            Application.DoEvents()
            i += 1
            BGW_Summary_close.ReportProgress(i)
        Loop
    End Sub


    Public Sub UpdateSummaryData()
        ' Create_Summary runs before the three Fill_ calls. CreateSummaryPanel runs only while
        ' Summary_BG is showing, so a collapsed panel skips building it until it is next opened.
        Create_Summary()
        Fill_StarSystemBlock()
        Fill_SystemSummaryBlock()
        Fill_SystemNotesBlock()
        If Summary_BG.Visible = True Then CreateSummaryPanel()
        Me.Refresh()
    End Sub

End Class
