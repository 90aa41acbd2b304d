' Shows a slide-out side panel that lists the current star system's summary entries seven at a
' time, read from Ar_Summary with ScrollID as the offset of the first shown entry. Opening and
' closing move the form sideways in cnt steps, driven by two BackgroundWorkers whose work methods
' only sleep and report progress; the UI thread pumps messages until they finish, and the
' ProgressChanged handlers move the form. The three SummaryFilter flags pick the active category,
' with the flag set to False marking the selected tab, and UpdateSummaryData rebuilds and redraws
' after each change. Hovering a row's picture fills Panel_SummaryInfo and fades it in beside the
' panel. Clicking the picture shows a command button for that row, and a click on that button is
' dispatched by the tooltip text it was given.
Option Explicit On
Imports System.ComponentModel
Public Class Panel_Sum2
#Region "Variables"

    'Panel Param
    Public IsRight As Boolean
    Dim AzCanShow As Integer
    ''' <summary>
    ''' Width captured once at load. Each animation step moves the form by Maxwidth / cnt, so a full
    ''' open or close covers one panel width.
    ''' </summary>
    Dim Maxwidth As Integer
    ''' <summary>
    ''' Resting left edge of the expanded panel. Open animations snap to it at the end, and closing
    ''' restores it after hiding. It is updated when a drag ends.
    ''' </summary>
    Dim SetLeft As Integer
    Dim Filter_Markets As Boolean
    Dim Filter_Locs As Boolean
    Dim Filter_Bodies As Boolean
    ''' <summary>
    ''' Reset to 0 whenever the info panel is dismissed or an entry is deleted.
    ''' </summary>
    Dim SumSelectID As Integer
    ''' <summary>
    ''' Offset into Ar_Summary of the entry shown in row 1. It changes only by plus or minus 7 or is
    ''' reset to 0, so row k (1..7) shows entry k + ScrollID.
    ''' </summary>
    Dim ScrollID As Integer
    ''' <summary>
    ''' Slide-in worker. Its DoWork only paces the steps; the form is moved in the ProgressChanged
    ''' handler, which runs on the UI thread.
    ''' </summary>
    Dim BGW_Summary_open As New System.ComponentModel.BackgroundWorker
    Dim BGW_Summary_close As New System.ComponentModel.BackgroundWorker
    ''' <summary>
    ''' Number of animation steps. With cnt 10 and a 230 px panel each step moves 23 px. Several
    ''' handlers declare a local cnt that hides this field.
    ''' </summary>
    Dim cnt As Integer = 10
    ''' <summary>
    ''' Drives Notes_Indicator in Show_MenuIndicator. It is set only while the notes view is open.
    ''' </summary>
    Public IsNotesActive As Boolean
    ''' <summary>
    ''' True while a hover info panel is being filled and faded in. The hover and scroll handlers
    ''' ignore input while it is set.
    ''' </summary>
    Public PanelShow As Boolean

#End Region

#Region "Panel Info"

#Region "Form - Load/Close/Move"

    ''' <summary>
    ''' Runs once when the form loads. The panel starts collapsed with only the summary button
    ''' visible, and its position and width are captured as the rest position. The worker handlers
    ''' are attached here, so this is the only place they are wired.
    ''' </summary>
    Private Sub Panel_Main_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Owning the form to the active main window keeps it above that window and minimizes it
        ' together with that window.
        If ClassicUI = True Then
            Me.Owner = Panel_Classic
        Else
            Me.Owner = Panel_MainUI
        End If

        'Set Panel Params
        Me.DoubleBuffered = True
        ' Panel id 15 is also the row used in Ar_DBPanel and the CTRPN value passed to the control
        ' panel.
        Setup_Panel(Me, 15, False, Nothing)
        ChangeColor(Me)

        PanelState.NewSummary_Loaded = True
        CHK_Zoom = False
        CHK_Opa = False
        CHK_Font = False

        'Hide Panel
        Hide_Panel()

        ' Hide_Panel hides the summary button only when RemoveSumBTN is set, so it is shown again
        ' here otherwise.
        If RemoveSumBTN = False Then
            BTN_Summary.Visible = True
        End If

        ' Docked right when the left edge lies past the screen's horizontal middle. For example, X
        ' 0 and width 1920 give right for any Left above 960.
        If Me.Left > ScreenSize.X + ScreenSize.Width / 2 Then
            IsRight = True
        Else
            IsRight = False
        End If

        'Draw outside
        If (Me.Top + Me.Height) > ScreenSize.Height Then

            ' Pulls the form up so its bottom edge stays within the screen height.
            Me.Top = (ScreenSize.Height - Me.Height)

        End If

        'Standard Labels
        Me.Panel_Info.Text = CheckLang("SUMMARY")
        Me.BTN_Summary.Text = Me.Panel_Info.Text

        Me.Panel_Info.BackColor = VELRELIN_Color

        'Set Button GFX
        Me.BTN_Markets.Image = GFX_StationTypes(1)
        Me.BTN_Locations.Image = My.Resources.Location
        Me.BTN_Bodies.Image = My.Resources.MapGlobe

        Me.BTN_Control.Image = My.Resources.Options
        Me.BTN_Notes.Image = My.Resources.Notes_off
        Me.BTN_Hide.Image = My.Resources.close
        Me.BTN_ScrollUp.Image = My.Resources.ArrowUp
        Me.BTN_ScrollDown.Image = My.Resources.ArrowDown
        Me.PIC_Scooping.Image = My.Resources.Scoopable

        'Set Panel Starting Position
        Maxwidth = Me.Width
        ' Taken after the height clamp, so the first open animation ends where the form was placed
        ' at load.
        SetLeft = Me.Left

        ' ProgressChanged carries the position changes. DoWork only produces the cnt progress
        ' reports that trigger them.
        AddHandler BGW_Summary_open.ProgressChanged, AddressOf BGW_Summary_open_SizeChanged
        AddHandler BGW_Summary_open.DoWork, AddressOf BGW_Summary_open_DoWork

        AddHandler BGW_Summary_close.ProgressChanged, AddressOf BGW_Summary_close_SizeChanged
        AddHandler BGW_Summary_close.DoWork, AddressOf BGW_Summary_close_DoWork

        ' ReportProgress throws unless WorkerReportsProgress is True, and both workers depend on
        ' it.
        BGW_Summary_open.WorkerReportsProgress = True
        BGW_Summary_close.WorkerReportsProgress = True

        'Set Tooltip
        Me.Panel_Tooltip.AutomaticDelay = 100
        Me.Panel_Tooltip.AutoPopDelay = 5000
        Me.Panel_Tooltip.SetToolTip(Me.Panel_Info, CheckLang("CLICK AND HOLD TO MOVE PANEL"))
        Me.Panel_Tooltip.SetToolTip(Me.BTN_Markets, CheckLang("MARKETS"))
        Me.Panel_Tooltip.SetToolTip(Me.BTN_Bodies, CheckLang("PLANETS"))
        Me.Panel_Tooltip.SetToolTip(Me.BTN_Locations, CheckLang("LOCATIONS"))
        Me.Panel_Tooltip.SetToolTip(Me.BTN_Hide, CL_Hide)
        Me.Panel_Tooltip.SetToolTip(Me.BTN_Notes, CL_Notes)
        Me.Panel_Tooltip.SetToolTip(Me.BTN_Control, CL_Control)

    End Sub
    ''' <summary>
    ''' Each time the form becomes visible (outside startup), it re-docks to the nearest screen
    ''' edge, repairs the filter flags, collapses the panel, lays out the rows for the chosen side
    ''' and rebuilds the summary data.
    ''' </summary>
    Private Sub Me_VisibleChanged(sender As Object, e As EventArgs) Handles MyBase.VisibleChanged

        ' Hands focus back to the game window after the visibility change.
        ChkEliteProcess()
        ED_Activate()

        If Me.Visible = True Then

            Application.DoEvents()

            If VELRELIN_start = False Then

                'Set Left
                If Me.Left > (ScreenSize.X + ScreenSize.Width / 2) Then
                    IsRight = True
                Else
                    IsRight = False
                End If

                ' Keeps at most one filter flag False. If two or three are False, the first False
                ' flag checked in the order Markets, Bodies, Locations stays selected. With all
                ' three False, this first rule sets Bodies and Locations to True, and the later
                ' rules find nothing to change. If all three are True, nothing changes.
                If SummaryFilter_Markets = False And (SummaryFilter_Bodies = False Or SummaryFilter_Locs = False) Then
                    SummaryFilter_Bodies = True
                    SummaryFilter_Locs = True
                End If
                If SummaryFilter_Bodies = False And (SummaryFilter_Markets = False Or SummaryFilter_Locs = False) Then
                    SummaryFilter_Markets = True
                    SummaryFilter_Locs = True
                End If
                If SummaryFilter_Locs = False And (SummaryFilter_Bodies = False Or SummaryFilter_Markets = False) Then
                    SummaryFilter_Bodies = True
                    SummaryFilter_Markets = True
                End If

                If IsRight = True Then
                    ' Snaps flush to the chosen edge. With X 0, width 1920 and a 230 px panel,
                    ' Left becomes 1690 on the right and 0 on the left.
                    Me.Left = ScreenSize.X + ScreenSize.Width - Me.Width
                Else
                    Me.Left = ScreenSize.X
                End If

                If RemoveSumBTN = False Then
                    BTN_Summary.Visible = True
                End If

                Hide_Panel()
                ' Layout must follow the re-docking above, because the row controls mirror
                ' according to IsRight.
                Set_SummaryPosition()
                Show_MenuIndicator()

                ' Saving stays True only for the duration of the rebuild.
                Saving = True
                UpdateSummaryData()
                Saving = False


            End If


        End If

    End Sub
    ''' <summary>
    ''' Draws a one-pixel solid border in the accent color around the summary button on every
    ''' repaint.
    ''' </summary>
    Private Sub FRM_Summary_Paint(sender As Object, e As PaintEventArgs) Handles BTN_Summary.Paint

        ControlPaint.DrawBorder(e.Graphics, CType(sender, Control).ClientRectangle, VELRELIN_Color, ButtonBorderStyle.Solid)

    End Sub
    ''' <summary>
    ''' Moving the pointer over any of the seven Bar controls dismisses an open info panel.
    ''' </summary>
    Private Sub Panel_Sum2_MouseMove(sender As Object, e As MouseEventArgs) Handles Bar1.MouseMove, Bar2.MouseMove, Bar3.MouseMove, Bar4.MouseMove, Bar5.MouseMove, Bar6.MouseMove, Bar7.MouseMove

        If Panel_SummaryInfo.Visible = True Then
            Panel_SummaryInfo.Visible = False
            Me.Refresh()
        End If

    End Sub
    ''' <summary>
    ''' Stores the pointer's offset from the form's top-left corner, so the form keeps the same grab
    ''' point while dragging. For example, Left 100 with the pointer at 130 gives MouseX 30; moving
    ''' the pointer to 500 then sets Left to 470.
    ''' </summary>
    Private Sub Panel_info_MouseDown(sender As Object, e As MouseEventArgs) Handles Panel_Info.MouseDown

        Drag = True
        'Keep the information that will hold the position where the mouse pointer was when clicked within form
        MouseX = MousePosition.X - Me.Left
        MouseY = MousePosition.Y - Me.Top

    End Sub
    Private Sub Panel_info_MouseMove(sender As Object, e As MouseEventArgs) Handles Panel_Info.MouseMove

        ' Drag is set only by a mouse-down on Panel_Info, so moves over other controls do nothing.
        If Drag Then

            Me.Top = MousePosition.Y - MouseY
            Me.Left = MousePosition.X - MouseX

        End If

    End Sub
    Private Sub Panel_info_MouseUp(sender As Object, e As MouseEventArgs) Handles Panel_Info.MouseUp

        Drag = False
        IsRight = False

        ' Uses a different threshold from the load and show checks. With X 0, screen width 1920
        ' and a 200 px panel, the panel counts as right only from Left 1060 on.
        If Me.Left >= ScreenSize.X + (ScreenSize.Width + Me.Width) / 2 Then
            IsRight = True
        Else
            IsRight = False
        End If

        'Save Screen Position
        If FreePanelPos = False Then
            ' Runs before SetLeft is captured, so any change it makes to Left becomes the new rest
            ' position.
            SetPanelBounds(MonitorID, False)
        End If
        SetLeft = Me.Left
        Set_SummaryPosition()

        'DB
        Ar_DBPanel(15, 3) = Me.Left
        Ar_DBPanel(15, 4) = Me.Top

        DB_Panels_ModEntry()

        ' Keeps the position fields of an open control panel in step with the drag.
        If Panel_Cont.Visible = True Then
            Panel_Cont.ValueX.Text = Me.Left
            Panel_Cont.ValueY.Text = Me.Top
        End If

    End Sub
    ''' <summary>
    ''' Collapses the panel. It saves pending control-panel edits for this panel, stops the
    ''' close-delay timer, dismisses the info and notes view, slides out, hides the controls and
    ''' then restores Left to SetLeft so the next open starts from the rest position.
    ''' </summary>
    Public Sub BTN_Hide_Click(sender As Object, e As EventArgs) Handles BTN_Hide.Click

        ' The control panel is bound to this panel when its caption is this panel's caption plus a
        ' space and CL_Control.
        If Panel_Cont.Visible = True AndAlso Panel_Cont.Panel_info.Text = Panel_Info.Text & " " & CL_Control Then

            Panel_Cont.Save_Values()

        End If

        If SummaryCloseDelay.Enabled = True Then
            SummaryCloseDelay.Stop()
        End If

        Close_Click()

        ChkEliteProcess()
        ED_Activate()

        Panel_SummaryInfo.Hide()
        Panel_SummaryInfo.Top = 0
        ' Panel_SummaryInfo.Top is reset to 0 so it no longer equals Me.Top, which the hover and
        ' notes handlers read as the sign that notes are open.
        IsNotesActive = False

        If PanelAnimationOff = False Then

            ' The loop blocks this handler until the slide ends while still pumping messages so
            ' the ProgressChanged steps can run. Calling RunWorkerAsync again while the worker is
            ' busy would throw.
            BGW_Summary_close.RunWorkerAsync()
            While BGW_Summary_close.IsBusy
                Application.DoEvents()
            End While

        End If

        ' Also covers the case with animation off, where the close handler's own Hide_Panel never
        ' runs.
        Hide_Panel()

        If RemoveSumBTN = False Then
            BTN_Summary.Visible = True
        End If

        ' After sliding out the form sits one panel width off its rest position. Putting it back
        ' keeps the collapsed summary button in place.
        Me.Left = SetLeft

    End Sub
    ''' <summary>
    ''' Expands the panel, but only when manual focus is off or overridden and a ship state exists.
    ''' It parks the form just beyond the screen edge on its side, shows the controls and slides in
    ''' to SetLeft.
    ''' </summary>
    Public Sub BTN_Summary_Click(sender As Object, e As EventArgs) Handles BTN_Summary.Click

        If ManualFocus = False OrElse (ManualFocus = True AndAlso ManualOverride = True) Then
            If Current.ShipState IsNot Nothing Then

                ' If the open-delay timer is still running, it is stopped and the close-delay
                ' timer is started instead.
                If SummaryOpenDelay.Enabled = True Then
                    SummaryOpenDelay.Stop()
                    SummaryCloseDelay.Start()
                End If

                BTN_Summary.Visible = False
                Me.Refresh()

                Open_Click()

                'Set CMDR on TOP
                ChkEliteProcess()
                ED_Activate()

                If IsRight = True Then
                    ' A 5 px gap beyond the edge. For example, X 0 and width 1920 put a
                    ' right-docked panel at Left 1925, fully off screen, and a 230 px left-docked
                    ' panel at -235.
                    Me.Left = ScreenSize.X + ScreenSize.Width + 5
                Else
                    Me.Left = ScreenSize.X - Me.Width - 5
                End If

                Show_Panel()

                If PanelAnimationOff = False Then

                    BGW_Summary_open.RunWorkerAsync()
                    While BGW_Summary_open.IsBusy
                        Application.DoEvents()
                    End While

                End If

                ' Final snap that absorbs rounding of the step sizes and also positions the panel
                ' when animation is off.
                Me.Left = SetLeft

            End If
        End If

    End Sub
    ''' <summary>
    ''' One open step. If the stored Left lies at or past X + (screen width - panel width) / 2, the
    ''' form moves left by Maxwidth / cnt; otherwise it moves right. With X 0, width 1920 and a 200
    ''' px panel the threshold is 860. The result is rounded to Left's integer, so the last step
    ''' snaps to SetLeft.
    ''' </summary>
    Public Sub BGW_Summary_open_SizeChanged(sender As Object, e As System.ComponentModel.ProgressChangedEventArgs)

        If Ar_DBPanel(15, 3) >= ScreenSize.X + (ScreenSize.Width - Me.Width) / 2 Then

            Me.Left = Me.Left - (1 / cnt * Maxwidth)

            Application.DoEvents()
            If e.ProgressPercentage = cnt Then
                Me.Left = SetLeft
            End If

        Else

            Me.Left = Me.Left + (1 / cnt * Maxwidth)

            Application.DoEvents()
            If e.ProgressPercentage = cnt Then
                Me.Left = SetLeft
            End If

        End If

    End Sub
    ''' <summary>
    ''' Runs on a worker thread and touches no controls itself. It sleeps 25 ms and reports the step
    ''' number 1, 2 ... cnt, so 10 steps take about a quarter second. The progress value is a step
    ''' count, not a percentage.
    ''' </summary>
    Public Sub BGW_Summary_open_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs)

        Dim temp_cnt As Integer

        While temp_cnt <> cnt
            System.Threading.Thread.Sleep(25)
            Application.DoEvents()
            temp_cnt = temp_cnt + 1

            BGW_Summary_open.ReportProgress(temp_cnt)
        End While

    End Sub
    ''' <summary>
    ''' One close step, moving in the opposite direction to the open step. The last step lands
    ''' exactly one panel width beyond SetLeft, either SetLeft + Maxwidth or SetLeft - Maxwidth, and
    ''' then collapses the controls and brings back the summary button.
    ''' </summary>
    Public Sub BGW_Summary_close_SizeChanged(sender As Object, e As System.ComponentModel.ProgressChangedEventArgs)

        If Ar_DBPanel(15, 3) >= ScreenSize.X + (ScreenSize.Width - Me.Width) / 2 Then

            Me.Left = Me.Left + (1 / cnt * Maxwidth)

            Application.DoEvents()

            If e.ProgressPercentage = cnt Then
                Me.Left = SetLeft + Maxwidth
            End If

        Else

            Me.Left = Me.Left - (1 / cnt * Maxwidth)

            Application.DoEvents()

            If e.ProgressPercentage = cnt Then
                Me.Left = SetLeft - Maxwidth
            End If

        End If

        ' Collapsing here, on the last reported step, hides the rows only once the form is fully
        ' off its rest position.
        If e.ProgressPercentage = cnt Then

            Hide_Panel()
            If RemoveSumBTN = False Then
                BTN_Summary.Visible = True
            End If

        End If


    End Sub
    ''' <summary>
    ''' Same pacing as the open worker: cnt reports spaced 25 ms apart.
    ''' </summary>
    Public Sub BGW_Summary_close_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs)


        Dim temp_cnt As Integer

        While temp_cnt <> cnt
            System.Threading.Thread.Sleep(25)
            Application.DoEvents()
            temp_cnt = temp_cnt + 1

            BGW_Summary_close.ReportProgress(temp_cnt)
        End While

    End Sub

#End Region

#Region "Form - Show/Hide Panel"

    ''' <summary>
    ''' Hides the header buttons and all five control families of rows 1 to 7. Controls.Find
    ''' searches nested containers, and taking element 0 requires each name from "PIC_Obj1" to
    ''' "SignalBio7" to exist, or the lookup throws IndexOutOfRangeException.
    ''' </summary>
    Public Sub Hide_Panel()

        Dim picObjName As String = "PIC_Obj"
        Dim valObjName As String = "Value_Obj"
        Dim barName As String = "Bar"
        Dim cmndName As String = "BTN_Command"
        Dim sigName As String = "SignalBio"

        Me.Panel_Info.Visible = False
        Me.BTN_Bodies.Visible = False
        Me.BTN_Control.Visible = False
        Me.BTN_Hide.Visible = False
        Me.BTN_Locations.Visible = False
        Me.BTN_Markets.Visible = False
        Me.BTN_Notes.Visible = False
        Me.BTN_ScrollDown.Visible = False
        Me.BTN_ScrollUp.Visible = False
        Me.Menu_Indicator.Visible = False
        Me.Notes_Indicator.Visible = False
        Me.PIC_Scooping.Visible = False

        ' The summary button is hidden here only when it is removed by setting. Callers show it
        ' again otherwise.
        If RemoveSumBTN = True Then
            Me.BTN_Summary.Visible = False
        End If

        'Show CTC PADS
        For j = 1 To 7

            Dim ctlsPIC() As Control = Me.Controls.Find(picObjName & j, True)
            Dim ctlsVAL() As Control = Me.Controls.Find(valObjName & j, True)
            Dim ctlsBAR() As Control = Me.Controls.Find(barName & j, True)
            Dim ctlsCMD() As Control = Me.Controls.Find(cmndName & j, True)
            Dim ctlsSIG() As Control = Me.Controls.Find(sigName & j, True)

            ctlsPIC(0).Visible = False
            ctlsVAL(0).Visible = False
            ctlsBAR(0).Visible = False
            ctlsCMD(0).Visible = False
            ctlsSIG(0).Visible = False

        Next

        Application.DoEvents()
        Me.Refresh()

    End Sub
    ''' <summary>
    ''' Shows the header buttons and, for rows that hold an entry, the picture, value and bar. Rows
    ''' past AzSummary are left as they were, which is hidden after Hide_Panel. Command and signal
    ''' controls are left to Show_Summary and the click handlers.
    ''' </summary>
    Public Sub Show_Panel()

        Dim picObjName As String = "PIC_Obj"
        Dim valObjName As String = "Value_Obj"
        Dim barName As String = "Bar"

        Me.Panel_Info.Visible = True
        Me.BTN_Bodies.Visible = True
        Me.BTN_Control.Visible = True
        Me.BTN_Hide.Visible = True
        Me.BTN_Locations.Visible = True
        Me.BTN_Markets.Visible = True
        Me.BTN_Notes.Visible = True
        Me.Menu_Indicator.Visible = True

        'Show CTC PADS
        For j = 1 + ScrollID To 7 + ScrollID

            ' The ampersand binds more loosely than minus, so the name is built from j - ScrollID,
            ' which always runs from 1 to 7. With ScrollID 7 and AzSummary 10, j runs 8..14 and
            ' only rows 1 to 3 become visible.
            Dim ctlsPIC() As Control = Me.Controls.Find(picObjName & j - ScrollID, True)
            Dim ctlsVAL() As Control = Me.Controls.Find(valObjName & j - ScrollID, True)
            Dim ctlsBAR() As Control = Me.Controls.Find(barName & j - ScrollID, True)

            If j <= AzSummary Then
                ctlsPIC(0).Visible = True
                ctlsVAL(0).Visible = True
                ctlsBAR(0).Visible = True
            End If

        Next

        ' The up arrow appears from the second page on, when ScrollID is 7, 14 and so on.
        If ScrollID > 6 Then
            BTN_ScrollUp.Visible = True
        Else
            BTN_ScrollUp.Visible = False
        End If

        ' Pages is the index of the last page, rounded up so a partly filled page counts: 8
        ' entries give 1, 14 give 1, 15 give 2. The down arrow shows while a later page remains.
        Dim Pages As Integer = Math.Ceiling(AzSummary / 7) - 1

        ' For 15 entries Pages is 2: at ScrollID 7 the difference is 7 and the arrow shows, at 14
        ' it is 0 and the arrow hides. With no entries Pages is -1, but the first test already
        ' fails.
        If AzSummary > 7 And (7 * Pages - ScrollID) > 0 Then
            BTN_ScrollDown.Visible = True
        Else
            BTN_ScrollDown.Visible = False
        End If

        'Show Scooping Icon
        If ScrollID = 0 Then

            SignalBio1.Visible = False

            If Ar_DBStarTypes(Ar_DBStars(Current.StarID, 8), 3) = 0 Then
                PIC_Scooping.Visible = False
            Else
                PIC_Scooping.Visible = True
            End If

        Else
            PIC_Scooping.Visible = False
        End If

        Application.DoEvents()
        Me.Refresh()

    End Sub
    ''' <summary>
    ''' Always returns to the first page. Create_Summary runs first because Show_Summary reads
    ''' Ar_Summary and AzSummary.
    ''' </summary>
    Public Sub UpdateSummaryData()

        ScrollID = 0

        Create_Summary()

        Show_Summary()

        Me.Refresh()

    End Sub
    ''' <summary>
    ''' Fills the seven rows from entries ScrollID+1 to ScrollID+7. Column 1 of Ar_Summary gives the
    ''' entry kind, column 2 an index into that kind's table and column 3 the text. isVis is taken
    ''' from the header, so rows refreshed while the panel is collapsed get their content but stay
    ''' hidden.
    ''' </summary>
    Public Sub Show_Summary()

        Dim isVis As Boolean = Panel_Info.Visible

        Dim valObjName As String = "Value_Obj"
        Dim barName As String = "Bar"
        Dim cmndName As String = "BTN_Command"
        Dim sigName As String = "SignalBio"

        ' Array index 0..6 matches row 1..7, hence the index j - 1 - ScrollID below.
        Dim PicArray() As PictureBox = New PictureBox(6) {PIC_Obj1, PIC_Obj2, PIC_Obj3, PIC_Obj4, PIC_Obj5, PIC_Obj6, PIC_Obj7}

        For j = 1 + ScrollID To 7 + ScrollID

            Dim ctlsVAL() As Control = Me.Controls.Find(valObjName & j - ScrollID, True)
            Dim ctlsBAR() As Control = Me.Controls.Find(barName & j - ScrollID, True)
            Dim ctlsCMD() As Control = Me.Controls.Find(cmndName & j - ScrollID, True)
            Dim ctlsSIG() As Control = Me.Controls.Find(sigName & j - ScrollID, True)

            Dim SignalBio As PictureBox = ctlsSIG(0)

            If j <= AzSummary Then

                'MARKETS
                If Ar_Summary(j, 1) = 1 Then
                    ' The market text turns gold when column 20 of its market row is nonzero.
                    If (Ar_DBRegMarkets(Ar_Summary(j, 2), 20) <> 0) Then
                        ctlsVAL(0).ForeColor = Color.Gold
                    Else
                        ctlsVAL(0).ForeColor = Color.White
                    End If
                    ctlsVAL(0).Text = Ar_Summary(j, 3)

                    ' The station picture is chosen by the name in column 12. When no file exists
                    ' the Unknown image is used.
                    If System.IO.File.Exists(AppPath & "\GFX\Stations\" & Ar_DBRegMarkets(Ar_Summary(j, 2), 12) & ".jpg") = False Then
                        PicArray(j - 1 - ScrollID).Image = My.Resources.Unknown
                        PicArray(j - 1 - ScrollID).Visible = isVis
                    Else
                        Dim bmp As Bitmap
                        ' Image.FromFile keeps the file locked until the image is disposed.
                        ' Copying into a new Bitmap and disposing the original frees the file
                        ' while the copy stays on screen. Backslashes are turned into the platform
                        ' separator.
                        bmp = Image.FromFile((AppPath & "\GFX\Stations\" & Ar_DBRegMarkets(Ar_Summary(j, 2), 12) & ".jpg").Replace("\"c, IO.Path.DirectorySeparatorChar))
                        PicArray(j - 1 - ScrollID).Image = New Bitmap(bmp)
                        PicArray(j - 1 - ScrollID).Visible = isVis
                        bmp.Dispose()
                    End If

                    ctlsSIG(0).Visible = False

                End If

                'LOCATIONS
                If Ar_Summary(j, 1) = 2 Then

                    ctlsVAL(0).Text = Ar_Summary(j, 3)

                    Dim lic As Bitmap = My.Resources.Location
                    ' The resource bitmap is copied, so the row owns its image and the loaded
                    ' resource can be disposed at once.
                    PicArray(j - 1 - ScrollID).Image = New Bitmap(lic)
                    PicArray(j - 1 - ScrollID).Visible = isVis
                    lic.Dispose()

                    ctlsSIG(0).Visible = False

                End If

                'PLANETS
                If Ar_Summary(j, 1) = 3 Then

                    ctlsVAL(0).Text = Ar_Summary(j, 3)

                    Dim bmp As Bitmap = Nothing
                    ' Picture order: the cartography thumbnail for this star and body; otherwise
                    ' the asteroid-belt picture when column 7 of the body is empty; otherwise the
                    ' picture PlanetType returns for that column 7 value.
                    If System.IO.File.Exists(CartoPicsPath & Current.StarName & "\" & Ar_CartoBodies(Ar_Summary(j, 2), 3) & "_sml.png") = True Then

                        bmp = Image.FromFile((CartoPicsPath & Current.StarName & "\" & Ar_CartoBodies(Ar_Summary(j, 2), 3) & "_sml.png").Replace("\"c, IO.Path.DirectorySeparatorChar))

                        PicArray(j - 1 - ScrollID).Image = New Bitmap(bmp)

                    Else

                        If Ar_CartoBodies(Ar_Summary(j, 2), 7) = "" Then

                            bmp = Image.FromFile((AppPath & "\GFX\Misc\AsteroidBelt.jpg").Replace("\"c, IO.Path.DirectorySeparatorChar))
                            PicArray(j - 1 - ScrollID).Image = New Bitmap(bmp)

                        Else

                            bmp = PlanetType(Ar_CartoBodies(Ar_Summary(j, 2), 7))

                            PicArray(j - 1 - ScrollID).Image = New Bitmap(bmp)

                        End If

                    End If
                    PicArray(j - 1 - ScrollID).Visible = isVis

                    'GeoSignals
                    If Ar_CartoBodies(Ar_Summary(j, 2), 33) <> "" Then
                        SignalBio.Image = My.Resources.geosignal
                        ctlsSIG(0).Visible = True
                    Else
                        ctlsSIG(0).Visible = False
                    End If

                End If

                'SELLERS
                If Ar_Summary(j, 1) = 4 Then

                    ctlsVAL(0).Text = Ar_Summary(j, 3)

                    Dim scc As Bitmap = My.Resources.Unknown
                    PicArray(j - 1 - ScrollID).Image = New Bitmap(scc)
                    PicArray(j - 1 - ScrollID).Visible = isVis

                    ctlsSIG(0).Visible = False

                End If

                'SCOOPABLE
                If Ar_Summary(j, 1) = 5 Then

                    ctlsVAL(0).Text = Ar_Summary(j, 3)

                    Dim bmp As Bitmap = Nothing

                    ' An index of 0 uses the generic star resource. Otherwise the path is built
                    ' from the star's folder and the body name, with every "*" removed, and
                    ' Icon_Star is used when that file is missing.
                    If Ar_Summary(j, 2) = 0 Then
                        bmp = My.Resources.Star
                    Else
                        If System.IO.File.Exists(Replace(CartoPicsPath & Ar_DBStars(Ar_CartoStars(Ar_Summary(j, 2), 1), 2) & "\" & Ar_CartoStars(Ar_Summary(j, 2), 2) & ".png", "*", "")) = True Then
                            bmp = Image.FromFile((Replace(CartoPicsPath & Ar_DBStars(Ar_CartoStars(Ar_Summary(j, 2), 1), 2) & "\" & Ar_CartoStars(Ar_Summary(j, 2), 2) & ".png", "*", "")).Replace("\"c, IO.Path.DirectorySeparatorChar))
                        Else
                            bmp = My.Resources.Icon_Star
                        End If
                    End If

                    PicArray(j - 1 - ScrollID).Image = New Bitmap(bmp)
                    PicArray(j - 1 - ScrollID).Visible = isVis

                    ctlsSIG(0).Visible = False

                End If

                'ALLEGIANCE
                If Ar_Summary(j, 1) = 6 Then

                    ctlsVAL(0).Text = Ar_Summary(j, 3)
                    ' The allegiance icon is selected directly by the index in column 2.
                    PicArray(j - 1 - ScrollID).Image = ICO_AllegianceTypes(Ar_Summary(j, 2))
                    PicArray(j - 1 - ScrollID).Visible = isVis

                End If

                ' Filled rows follow the header's visibility, so an update never opens a collapsed
                ' panel.
                ctlsVAL(0).Visible = isVis
                ctlsBAR(0).Visible = isVis

            Else

                ' Rows beyond the last entry are always hidden, whether the panel is open or not.
                ctlsVAL(0).Visible = False
                ctlsBAR(0).Visible = False
                PicArray(j - 1 - ScrollID).Visible = False
                ctlsSIG(0).Visible = False
            End If

            ' Command buttons are hidden on every refill, so a button shown for one entry does not
            ' stay visible beside the new row contents.
            ctlsCMD(0).Visible = False

        Next

        ' The scroll arrows and scoop icon are updated only while the panel is expanded; when
        ' collapsed Hide_Panel keeps them hidden.
        If Panel_Info.Visible = True Then

            If ScrollID > 6 Then
                BTN_ScrollUp.Visible = True
            Else
                BTN_ScrollUp.Visible = False
            End If

            ' Same page count as in Show_Panel. For example, 17 entries give 2, so the down
            ' arrow shows at ScrollID 0 and 7 and not at ScrollID 14.
            Dim Pages As Integer = Math.Ceiling(AzSummary / 7) - 1

            If AzSummary > 7 And (7 * Pages - ScrollID) > 0 Then
                BTN_ScrollDown.Visible = True
            Else
                BTN_ScrollDown.Visible = False
            End If

            'Show Scooping Icon
            If ScrollID = 0 Then

                If Ar_DBStarTypes(Ar_DBStars(Current.StarID, 8), 3) = 0 Then
                    PIC_Scooping.Visible = False
                Else
                    PIC_Scooping.Visible = True
                End If

            Else
                PIC_Scooping.Visible = False
            End If

        End If

    End Sub
    ''' <summary>
    ''' Moves the indicator under the button of the selected category. Checks run in the order
    ''' Bodies, Locations, Markets, so if several flags were False the last match wins; if none is
    ''' False the indicator keeps its position.
    ''' </summary>
    Public Sub Show_MenuIndicator()

        If SummaryFilter_Bodies = False Then
            Menu_Indicator.Left = BTN_Bodies.Left
        End If
        If SummaryFilter_Locs = False Then
            Menu_Indicator.Left = BTN_Locations.Left
        End If
        If SummaryFilter_Markets = False Then
            Menu_Indicator.Left = BTN_Markets.Left
        End If

        If IsNotesActive = True Then
            Notes_Indicator.Visible = True
        Else
            Notes_Indicator.Visible = False
        End If

        Me.Refresh()

    End Sub
    ''' <summary>
    ''' Mirrors the row layout for the docking side. Docked right, the pictures sit 3 px from the
    ''' left with the command buttons to their right, and the summary button sits at the right edge.
    ''' Docked left, the pictures end 3 px inside Panel_Info's right edge with the command buttons
    ''' to their left. For example, a 250 px header and a 60 px picture give Left 187.
    ''' </summary>
    Public Sub Set_SummaryPosition()

        Me.Width = Me.Width

        If IsRight = True Then

            Me.Panel_Info.Left = 0

            BTN_ScrollUp.Left = 3
            BTN_ScrollDown.Left = 3

            PIC_Obj1.Left = 3
            PIC_Obj2.Left = PIC_Obj1.Left
            PIC_Obj3.Left = PIC_Obj1.Left
            PIC_Obj4.Left = PIC_Obj1.Left
            PIC_Obj5.Left = PIC_Obj1.Left
            PIC_Obj6.Left = PIC_Obj1.Left
            PIC_Obj7.Left = PIC_Obj1.Left

            ' Bars start 6 px inside the picture's right edge.
            Bar1.Left = PIC_Obj1.Left + PIC_Obj1.Width - 6
            Bar2.Left = Bar1.Left
            Bar3.Left = Bar1.Left
            Bar4.Left = Bar1.Left
            Bar5.Left = Bar1.Left
            Bar6.Left = Bar1.Left
            Bar7.Left = Bar1.Left

            BTN_Command1.Left = PIC_Obj1.Left + PIC_Obj1.Width + 1
            BTN_Command2.Left = BTN_Command1.Left
            BTN_Command3.Left = BTN_Command1.Left
            BTN_Command4.Left = BTN_Command1.Left
            BTN_Command5.Left = BTN_Command1.Left
            BTN_Command6.Left = BTN_Command1.Left
            BTN_Command7.Left = BTN_Command1.Left

            ' Value labels share the picture's left edge in both layouts.
            Value_Obj1.Left = PIC_Obj1.Left
            Value_Obj2.Left = PIC_Obj1.Left
            Value_Obj3.Left = PIC_Obj1.Left
            Value_Obj4.Left = PIC_Obj1.Left
            Value_Obj7.Left = PIC_Obj1.Left
            Value_Obj5.Left = PIC_Obj1.Left
            Value_Obj6.Left = PIC_Obj1.Left

            BTN_Summary.Left = Me.Width - BTN_Summary.Width

            ' The scoop icon sits inside the first picture, 3 px from its right edge.
            PIC_Scooping.Left = PIC_Obj1.Left + PIC_Obj1.Width - 3 - PIC_Scooping.Width

        Else

            Me.Panel_Info.Left = 0

            Me.Bar1.Left = 0
            Me.Bar2.Left = Me.Bar1.Left
            Me.Bar3.Left = Me.Bar1.Left
            Me.Bar4.Left = Me.Bar1.Left
            Me.Bar5.Left = Me.Bar1.Left
            Me.Bar6.Left = Me.Bar1.Left
            Me.Bar7.Left = Me.Bar1.Left

            BTN_ScrollUp.Left = (Me.Panel_Info.Width - Me.BTN_ScrollUp.Width) - 3
            BTN_ScrollDown.Left = (Me.Panel_Info.Width - Me.BTN_ScrollDown.Width) - 3

            PIC_Obj1.Left = (Me.Panel_Info.Width - Me.PIC_Obj1.Width) - 3
            PIC_Obj2.Left = PIC_Obj1.Left
            PIC_Obj3.Left = PIC_Obj1.Left
            PIC_Obj4.Left = PIC_Obj1.Left
            PIC_Obj5.Left = PIC_Obj1.Left
            PIC_Obj6.Left = PIC_Obj1.Left
            PIC_Obj7.Left = PIC_Obj1.Left

            BTN_Command1.Left = PIC_Obj1.Left - BTN_Command1.Width - 1
            BTN_Command2.Left = BTN_Command1.Left
            BTN_Command3.Left = BTN_Command1.Left
            BTN_Command4.Left = BTN_Command1.Left
            BTN_Command5.Left = BTN_Command1.Left
            BTN_Command6.Left = BTN_Command1.Left
            BTN_Command7.Left = BTN_Command1.Left

            Value_Obj1.Left = PIC_Obj1.Left
            Value_Obj2.Left = PIC_Obj1.Left
            Value_Obj3.Left = PIC_Obj1.Left
            Value_Obj4.Left = PIC_Obj1.Left
            Value_Obj7.Left = PIC_Obj1.Left
            Value_Obj5.Left = PIC_Obj1.Left
            Value_Obj6.Left = PIC_Obj1.Left

            BTN_Summary.Left = 0

            PIC_Scooping.Left = PIC_Obj1.Left + PIC_Obj1.Width - 3 - PIC_Scooping.Width

        End If

        Me.Refresh()

    End Sub

#End Region

#Region "Form - FilterMode"

    ''' <summary>
    ''' Acts only when Bodies is not already the selected tab. It makes Bodies the only False flag,
    ''' moves the indicator and rebuilds from the first page.
    ''' </summary>
    Private Sub BTN_Bodies_Click(sender As Object, e As EventArgs) Handles BTN_Bodies.Click

        If SummaryFilter_Bodies = True Then

            Play_Click()

            SummaryFilter_Bodies = False
            SummaryFilter_Markets = True
            SummaryFilter_Locs = True

            Show_MenuIndicator()

            ScrollID = 0
            UpdateSummaryData()

            Me.Refresh()
        End If

    End Sub
    ''' <summary>
    ''' Same switch for Markets: it selects the tab only when the tab is not already active.
    ''' </summary>
    Private Sub BTN_Markets_Click(sender As Object, e As EventArgs) Handles BTN_Markets.Click

        If SummaryFilter_Markets = True Then

            Play_Click()

            SummaryFilter_Markets = False
            SummaryFilter_Bodies = True
            SummaryFilter_Locs = True

            Show_MenuIndicator()

            ScrollID = 0
            UpdateSummaryData()

            Me.Refresh()
        End If

    End Sub
    ''' <summary>
    ''' Same switch for Locations.
    ''' </summary>
    Private Sub BTN_Locations_Click(sender As Object, e As EventArgs) Handles BTN_Locations.Click

        If SummaryFilter_Locs = True Then

            Play_Click()

            SummaryFilter_Locs = False
            SummaryFilter_Bodies = True
            SummaryFilter_Markets = True

            Show_MenuIndicator()

            ScrollID = 0
            UpdateSummaryData()

            Me.Refresh()
        End If

    End Sub
    ''' <summary>
    ''' Toggles the notes view. Notes count as open while Panel_SummaryInfo.Top equals Me.Top.
    ''' Closing fades out in 21 steps of 5 percent with 5 ms pauses, then hides the panel and moves
    ''' it to Top 0 so that test fails again.
    ''' </summary>
    Private Sub BTN_Notes_Click(sender As Object, e As EventArgs) Handles BTN_Notes.Click

        If Panel_SummaryInfo.Top = Me.Top Then

            For i = 100 To 0 Step -5

                Panel_SummaryInfo.Opacity = (i / 100)
                Me.Refresh()
                Threading.Thread.Sleep(5)

            Next

            Panel_SummaryInfo.Visible = False
            Panel_SummaryInfo.Opacity = 1
            Panel_SummaryInfo.Top = 0
            SumSelectID = 0
            IsNotesActive = False

            Show_MenuIndicator()
            Me.Refresh()

            ChkEliteProcess()
            ED_Activate()

        Else

            IsNotesActive = True

            ' Top is set before anything else, so the hover handlers, which act only when Top
            ' differs from Me.Top, leave the notes view alone.
            Panel_SummaryInfo.Top = Me.Top

            ' Opens on the side away from the screen edge with a 5 px gap: left of the panel when
            ' docked right, right of it otherwise.
            If IsRight = True Then
                Panel_SummaryInfo.Left = Me.Left - Panel_SummaryInfo.Width - 5
            Else
                Panel_SummaryInfo.Left = Me.Left + Me.Width + 5
            End If

            Panel_SummaryInfo.Show_Notes(Current.StarID)

            ' Starts fully transparent before it becomes visible, so the content never flashes at
            ' full opacity.
            Panel_SummaryInfo.Opacity = 0
            Panel_SummaryInfo.Visible = True
            Show_MenuIndicator()

            Play_Highlight()

            For i = 0 To 100 Step 5

                Panel_SummaryInfo.Opacity = (i / 100)
                Me.Refresh()
                Threading.Thread.Sleep(5)

            Next

            Panel_SummaryInfo.Opacity = 1

            ' The notes frame is revealed only after the fade-in completes.
            Panel_SummaryInfo.FRM_Notes.Visible = True

        End If

    End Sub
    ''' <summary>
    ''' Binds the control panel to this panel through CTRPanel, CTRPN 15 and the caption before
    ''' showing it. A click while the control panel is already open does nothing.
    ''' </summary>
    Private Sub BTN_Control_Click(sender As Object, e As EventArgs) Handles BTN_Control.Click

        If Panel_Cont.Visible = False Then
            Play_Click()

            CTRPanel = Me
            CTRPN = 15
            CTRString = Panel_Info.Text
            Panel_Cont.Show()
        End If

    End Sub

#End Region

#Region "Form - Command using Panel Selection"

    ''' <summary>
    ''' Fades out and hides the hover info when the pointer leaves a picture, unless the notes view
    ''' is open. This fade has no pauses, so it lasts only as long as the refreshes take.
    ''' </summary>
    Private Sub PIC_Obj1_MouseLeave(sender As Object, e As EventArgs) Handles PIC_Obj1.MouseLeave, PIC_Obj2.MouseLeave, PIC_Obj3.MouseLeave, PIC_Obj4.MouseLeave, PIC_Obj5.MouseLeave, PIC_Obj6.MouseLeave, PIC_Obj7.MouseLeave

        If Panel_SummaryInfo.Top <> Me.Top Then

            For i = 100 To 0 Step -5
                Panel_SummaryInfo.Opacity = (i / 100)
                Me.Refresh()
            Next

            Panel_SummaryInfo.Visible = False
            Panel_SummaryInfo.Opacity = 1
            SumSelectID = 0
            Me.Refresh()

            ChkEliteProcess()
            ED_Activate()

        End If

    End Sub
    ''' <summary>
    ''' Opens the info panel for the hovered row. It runs only when none is visible, notes are
    ''' closed and no other build is under way.
    ''' </summary>
    Private Sub PIC_Obj1_MouseMove(sender As Object, e As MouseEventArgs) Handles PIC_Obj1.MouseMove, PIC_Obj2.MouseMove, PIC_Obj3.MouseMove, PIC_Obj4.MouseMove, PIC_Obj5.MouseMove, PIC_Obj6.MouseMove, PIC_Obj7.MouseMove

        If Panel_SummaryInfo.Visible = False And Panel_SummaryInfo.Top <> Me.Top And PanelShow = False Then

            Dim ctrl As Control = CType(sender, Control)
            ' Row number from the control name. For "PIC_Obj7", Right(2) is "j7", which Val reads
            ' as 0, so the last character gives 7. A name ending in two digits would give both
            ' digits.
            Dim cnt As Integer = Val(Microsoft.VisualBasic.Right(ctrl.Name, 2))

            If cnt = 0 Then
                cnt = Val(Microsoft.VisualBasic.Right(ctrl.Name, 1))
            End If
            Dim ctlsDES() As Control = Me.Controls.Find("Value_Obj" & cnt, True)

            ' The entry index must not exceed the upper bound of Ar_Summary's first dimension.
            If cnt + ScrollID <= UBound(Ar_Summary) Then

                ' Set for the whole build and fade, which also blocks the scroll buttons.
                PanelShow = True
                ' Aligns the info panel's top with the hovered row's value label.
                Panel_SummaryInfo.Top = Me.Top + ctlsDES(0).Top

                If IsRight = True Then
                    Panel_SummaryInfo.Left = Me.Left - Panel_SummaryInfo.Width - 5
                Else
                    Panel_SummaryInfo.Left = Me.Left + Me.Width + 5
                End If

                'MARKETS 
                If Ar_Summary(cnt + ScrollID, 1) = 1 Then
                    Panel_SummaryInfo.Show_Market(Ar_Summary(cnt + ScrollID, 2), True)
                End If

                'LOCATIONS 
                If Ar_Summary(cnt + ScrollID, 1) = 2 Then
                    Panel_SummaryInfo.Show_Location(Ar_Summary(cnt + ScrollID, 2))
                End If

                'PLANETS 
                If Ar_Summary(cnt + ScrollID, 1) = 3 Then
                    Panel_SummaryInfo.Show_Planet(Ar_Summary(cnt + ScrollID, 2))
                End If

                'SELLERS 
                If Ar_Summary(cnt + ScrollID, 1) = 4 Then
                    Panel_SummaryInfo.Show_Market(Ar_Summary(cnt + ScrollID, 2), False)
                End If

                'SCOOPABLE
                If Ar_Summary(cnt + ScrollID, 1) = 5 Then
                    Panel_SummaryInfo.Show_StarDetails(Current.StarID)
                End If

                'ALLEGIANCE
                If Ar_Summary(cnt + ScrollID, 1) = 6 Then
                    Panel_SummaryInfo.Show_SystemSummary(Current.StarID, True)
                End If

                ' Keeps the info panel on screen with a 5 px margin. With Y 0, height 1080 and a
                ' 300 px panel at Top 900, the bottom would reach 1200, so Top becomes 775.
                If (Panel_SummaryInfo.Top + Panel_SummaryInfo.Height) > ScreenSize.Y + ScreenSize.Height Then
                    Panel_SummaryInfo.Top = ScreenSize.Y + ScreenSize.Height - Panel_SummaryInfo.Height - 5
                End If

                Panel_SummaryInfo.Opacity = 0
                Panel_SummaryInfo.Show()

                For i = 0 To 100 Step 5
                    Panel_SummaryInfo.Opacity = (i / 100)
                    Me.Refresh()
                Next

                Play_Highlight()
                Panel_SummaryInfo.Opacity = 1
                Application.DoEvents()

                ' The inner frame for the entry kind appears only after the fade-in; sellers reuse
                ' the market frame.
                If Ar_Summary(cnt + ScrollID, 1) = 1 Then
                    Panel_SummaryInfo.FRM_Markets.Visible = True
                End If
                If Ar_Summary(cnt + ScrollID, 1) = 2 Then
                    Panel_SummaryInfo.FRM_Locations.Visible = True
                End If
                If Ar_Summary(cnt + ScrollID, 1) = 3 Then
                    Panel_SummaryInfo.FRM_Planet.Visible = True
                End If
                If Ar_Summary(cnt + ScrollID, 1) = 4 Then
                    Panel_SummaryInfo.FRM_Markets.Visible = True
                End If
                If Ar_Summary(cnt + ScrollID, 1) = 5 Then
                    Panel_SummaryInfo.FRM_StarDetails.Visible = True
                End If
                If Ar_Summary(cnt + ScrollID, 1) = 6 Then
                    Panel_SummaryInfo.FRM_StarSummary.Visible = True
                End If

                Me.Refresh()
                PanelShow = False

            End If

        End If

    End Sub
    ''' <summary>
    ''' Moves one page back. The arrows are shown only when a previous or later page exists, and
    ''' that keeps ScrollID within the entries.
    ''' </summary>
    Private Sub BTN_ScrollUp_Click(sender As Object, e As EventArgs) Handles BTN_ScrollUp.Click

        If PanelShow = False Then

            Play_Click()
            ScrollID -= 7
            Show_Summary()
            Me.Refresh()

        End If

    End Sub
    Private Sub BTN_ScrollDown_Click(sender As Object, e As EventArgs) Handles BTN_ScrollDown.Click

        If PanelShow = False Then

            Play_Click()
            ScrollID += 7
            Show_Summary()
            Me.Refresh()

        End If

    End Sub
    ''' <summary>
    ''' Hides every command button, then shows one for the clicked row when that entry has an
    ''' action: a route button for a market or location other than the current one, a delete button
    ''' for sellers, and a cartography button for the scoopable entry.
    ''' </summary>
    Private Sub PIC_Obj7_Click(sender As Object, e As EventArgs) Handles PIC_Obj1.Click, PIC_Obj2.Click, PIC_Obj3.Click, PIC_Obj4.Click, PIC_Obj5.Click, PIC_Obj6.Click, PIC_Obj7.Click

        'Hide All Buttons
        For j = 1 To 7
            Dim ctrls() As Control = Me.Controls.Find("BTN_Command" & j, True)
            Dim btn As PictureBox = CType(ctrls(0), PictureBox)
            btn.Visible = False
        Next

        Application.DoEvents()
        Me.Refresh()

        'Show Button needed
        Dim ctrlVAL As Control = CType(sender, Control)
        Dim cnt As Integer = Val(Microsoft.VisualBasic.Right(ctrlVAL.Name, 2))
        If cnt = 0 Then
            cnt = Val(Microsoft.VisualBasic.Right(ctrlVAL.Name, 1))
        End If
        Dim ctrlCMD() As Control = Me.Controls.Find("BTN_Command" & cnt, True)
        Dim pbxCMD As PictureBox = CType(ctrlCMD(0), PictureBox)

        '#####################################
        'Plot Route to Planetary Location
        If CBool(Ar_Summary(cnt + ScrollID, 1) = 1 And Ar_Summary(cnt + ScrollID, 2) <> Current.MarketID) Then
            pbxCMD.Image = My.Resources.RouteTo
            Panel_Tooltip.SetToolTip(pbxCMD, CL_Destination)
            pbxCMD.Visible = True
        End If
        '#####################################
        'Plot Route to Orbital Location
        If CBool(Ar_Summary(cnt + ScrollID, 1) = 2 And Ar_Summary(cnt + ScrollID, 2) <> Current.StoredID) Then
            pbxCMD.Image = My.Resources.RouteTo
            Panel_Tooltip.SetToolTip(pbxCMD, CL_Destination)
            pbxCMD.Visible = True
        End If

        '#####################################
        'Delete Scan Entry
        If Ar_Summary(cnt + ScrollID, 1) = 4 Then
            pbxCMD.Image = My.Resources.close
            Panel_Tooltip.SetToolTip(pbxCMD, CL_Delete)
            pbxCMD.Visible = True
        End If

        '#####################################
        'Open Cartography
        If Ar_Summary(cnt + ScrollID, 1) = 5 Then
            pbxCMD.Image = My.Resources.Cartography_off
            Panel_Tooltip.SetToolTip(pbxCMD, CL_Cartography)

            pbxCMD.Visible = True

            ' Cycles column 6 of the current star through 0..4: 2 becomes 3, and 4 wraps to 0. The
            ' new value is saved, copied into the navigation table row whose first item is this
            ' star's id, and the visible navigation view is refiltered.
            If Ar_DBStars(Current.StarID, 6) + 1 > 4 Then
                Ar_DBStars(Current.StarID, 6) = 0
            Else
                Ar_DBStars(Current.StarID, 6) += 1
            End If

            AddData_StarData(Current.StarID)
            DB_StarSystems_ModEntry()

            ' The navigation table is created if needed before its rows are searched.
            If Panel_Navigation.Nav_StarSystemTable Is Nothing Then
                Panel_Navigation.Create_Nav_StarSystemTable()
            End If

            For j = 0 To Panel_Navigation.Nav_StarSystemTable.Rows.Count - 1
                If Panel_Navigation.Nav_StarSystemTable.Rows(j).Item(0) = Current.StarID Then
                    Panel_Navigation.Nav_StarSystemTable.Rows(j).Item(2) = Ar_DBStars(Current.StarID, 6)
                    Exit For
                End If
            Next

            If Panel_Navigation.Visible = True Then
                If Nav_StarSystems = True Then
                    Panel_Navigation.Filter_StarSystems()
                    Panel_Navigation.Show_StarSystems()
                Else
                    Panel_Navigation.Filter_Region()
                    Panel_Navigation.Show_Region()
                End If
            End If

            ' Rebuilds the summary and refreshes the star details so both show the new column 6
            ' value.
            UpdateSummaryData()
            Panel_SummaryInfo.Show_StarDetails(Current.StarID)

        End If

    End Sub
    ''' <summary>
    ''' Runs the action of a row's command button. The action is chosen by comparing the button's
    ''' tooltip with CL_Delete, CL_Destination or CL_Cartography, as set by the picture click, and
    ''' the button is hidden at the end.
    ''' </summary>
    Private Sub BTN_Command1_Click(sender As Object, e As EventArgs) Handles BTN_Command1.Click, BTN_Command2.Click, BTN_Command3.Click, BTN_Command4.Click, BTN_Command5.Click, BTN_Command6.Click, BTN_Command7.Click

        Dim ctrl As Control = CType(sender, Control)
        Dim cnt As Integer = Val(Microsoft.VisualBasic.Right(ctrl.Name, 2))
        If cnt = 0 Then
            cnt = Val(Microsoft.VisualBasic.Right(ctrl.Name, 1))
        End If

        Dim pbx As PictureBox = CType(ctrl, PictureBox)

        ' Delete removes the seller's market entry. It shows a busy image, records the market id
        ' in MarketID_UR before DB_URegMarkets_DelEntry runs, clears column 3, then lowers the
        ' system content counters.
        If Panel_Tooltip.GetToolTip(ctrl) = CL_Delete Then

            pbx.Image = My.Resources.Work_indicator

            Play_Click()
            Application.DoEvents()

            MarketID_UR = Ar_DBURegMarkets(Ar_Summary(cnt + ScrollID, 2), 1)
            Dim StarM As Integer = Current.StarID
            Dim stationType As Integer = Ar_DBURegMarkets(Ar_Summary(cnt + ScrollID, 2), 9)

            'UnVisit
            Ar_DBURegMarkets(Ar_Summary(cnt + ScrollID, 2), 3) = 0

            DB_URegMarkets_DelEntry()

            ' Counters 0 and 21 always drop by one. The station type then picks one more counter;
            ' type 0 and types outside 1..15 lower no further counter.
            Ar_SystemContent(StarM, 0) -= 1
            Ar_SystemContent(StarM, 21) -= 1

            'Delete Table Info for Cartography
            '(Starports)
            If stationType = 0 Then
                'NONE

            ElseIf stationType = 1 Then
                Ar_SystemContent(StarM, 1) -= 1

            ElseIf stationType = 2 Then
                Ar_SystemContent(StarM, 3) -= 1

            ElseIf stationType = 3 Then
                Ar_SystemContent(StarM, 2) -= 1

            ElseIf stationType = 4 Then
                Ar_SystemContent(StarM, 3) -= 1

            ElseIf stationType = 5 Then
                Ar_SystemContent(StarM, 4) -= 1

            ElseIf stationType = 6 Then
                Ar_SystemContent(StarM, 4) -= 1

            ElseIf stationType = 7 Then
                Ar_SystemContent(StarM, 4) -= 1

            ElseIf stationType = 8 Then
                Ar_SystemContent(StarM, 4) -= 1

            ElseIf stationType = 9 Then
                Ar_SystemContent(StarM, 4) -= 1

            ElseIf stationType = 10 Then
                Ar_SystemContent(StarM, 1) -= 1

            ElseIf stationType = 11 Then
                Ar_SystemContent(StarM, 3) -= 1

            ElseIf stationType = 12 Then
                Ar_SystemContent(StarM, 4) -= 1

            ElseIf stationType = 13 Then
                Ar_SystemContent(StarM, 5) -= 1

            ElseIf stationType = 14 Then
                Ar_SystemContent(StarM, 6) -= 1

            ElseIf stationType = 15 Then
                Ar_SystemContent(StarM, 8) -= 1

            End If

            ' The star-systems view rebuilds its table because the counts changed, while the
            ' region view only refilters.
            If Panel_Navigation.Visible = True Then
                If Nav_StarSystems = True Then

                    Panel_Navigation.Create_Nav_StarSystemTable()
                    Panel_Navigation.Filter_StarSystems()
                    Panel_Navigation.Show_StarSystems()

                End If
                If Nav_Region = True Then

                    Panel_Navigation.Filter_Region()
                    Panel_Navigation.Show_Region()

                End If
            End If

            SumSelectID = 0

            ' The market list is reloaded before the summary is rebuilt from it.
            L1_GetURegMarkets()

            UpdateSummaryData()

        End If

        If Panel_Tooltip.GetToolTip(ctrl) = CL_Destination Then

            Play_Click()

            ' Manual mode is set before the destination is handed over. Markets pass the name from
            ' column 3 of their market row, and other entries pass column 4 of their Ar_DBStore
            ' row, together with the entry index.
            ShipDestination.Mode.Manual = True

            If Ar_Summary(cnt + ScrollID, 1) = 1 Then
#Disable Warning BC42016 ' Konvertierung von "Long" in "String".
                ShipDestination.Set_Destination_Manual(Ar_DBRegMarkets(Ar_Summary(cnt + ScrollID, 2), 3), Ar_Summary(cnt + ScrollID, 2), Nothing, Nothing)
#Enable Warning BC42016 ' Konvertierung von "Long" in "String".
            Else
#Disable Warning BC42016 ' Konvertierung von "Long" in "String".
                ShipDestination.Set_Destination_Manual(Ar_DBStore(Ar_Summary(cnt + ScrollID, 2), 4), Ar_Summary(cnt + ScrollID, 2), Nothing, Nothing)
#Enable Warning BC42016 ' Konvertierung von "Long" in "String".
            End If


        End If

        If Panel_Tooltip.GetToolTip(ctrl) = CL_Cartography Then

            ' The cartography panel opens on the current star system.
            SystemViewID = Current.StarID
            Play_Click()
            Stars_Del = True
            Panel_Cartography.Show()

        End If

        ' The button is hidden after any action so it does not offer a stale command.
        ctrl.Visible = False
        Me.Refresh()

    End Sub

#End Region

#End Region

End Class
