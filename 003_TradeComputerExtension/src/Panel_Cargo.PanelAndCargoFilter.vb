' Runs the cargo panel: a form that rests against the top or bottom screen edge as a small tab
' button and slides out to show the commodity or material lists. Load captures SetTop and
' MaxHeight, which the open and close workers use as the rest position and slide distance. The tab
' click moves the form off-screen and slides it back to SetTop, while Hide slides it away and then
' restores the collapsed state. Which list is active is read from whether BTN_Commodities'
' BackColor equals VELRELIN_Color. Filter_Cargo rebuilds the sorted Ar_FTRCargo array and the
' scrollbar range each time visibility changes.
Partial Public Class Panel_Cargo
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Both tab buttons share this handler, so the border is drawn on whichever button raised the
    ''' event, using its own client area.
    ''' </summary>
    Private Sub Panel_Paint(sender As Object, e As PaintEventArgs) Handles BTN_Materials.Paint, BTN_Commodities.Paint
        ' Draws the border around the tab button, using the theme colour.
        ControlPaint.DrawBorder(e.Graphics, CType(sender, Control).ClientRectangle, VELRELIN_Color, ButtonBorderStyle.Solid)
    End Sub

    ''' <summary>
    ''' Sets up the form once: it picks the owner by UI mode, resets the zoom, opacity, font and
    ''' sort flags, records the layout values the animations need and wires the slide workers.
    ''' </summary>
    Private Sub Panel_Main_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If ClassicUI Then
            Me.Owner = Panel_Classic
        Else
            Me.Owner = Panel_MainUI
        End If

        Setup_Panel(Me, 3, False, 0)

        ChangeColor(Me)
        PanelState.Cargo_Loaded = True
        CHK_Zoom = False
        CHK_Opa = False
        CHK_Font = False
        Sort_Com_Name = True
        Sort_Mat_Name = True

        ' SetTop is the Top the form returns to after every open or close, and MaxHeight is how
        ' far each slide travels. Both are taken from the loaded form before any animation moves
        ' it.
        SetTop = Me.Top
        MaxHeight = Me.Height

        ' ProgressChanged is raised on the UI thread, so only those handlers move the form. DoWork
        ' only paces the steps.
        AddHandler BGW_Panel_open.ProgressChanged, AddressOf BGW_Panel_open_SizeChanged
        AddHandler BGW_Panel_open.DoWork, AddressOf BGW_Panel_open_DoWork

        AddHandler BGW_Panel_close.ProgressChanged, AddressOf BGW_Panel_close_SizeChanged
        AddHandler BGW_Panel_close.DoWork, AddressOf BGW_Panel_close_DoWork

        ' Without these flags, the ReportProgress calls in both DoWork loops throw
        ' InvalidOperationException.
        BGW_Panel_open.WorkerReportsProgress = True
        BGW_Panel_close.WorkerReportsProgress = True

        '---------------------------------------------------------

        Panel_Info.Text = CheckLang("CARGO")
        BTN_Cargo.Text = Panel_Info.Text

        Panel_Info.BackColor = VELRELIN_Color
        SRT_Com_Average.Text = CheckLang("AVERAGE")
        ' The used and size figures are written once at load, so this header shows the ship's
        ' cargo as it was when the form loaded.
        SRT_Com_Name.Text = CheckLang("CARGO LOADED") & " [" & CurrentShip.CargoUsed & "/" & CurrentShip.CargoSize & "]"
        SRT_Com_Qty.Text = CheckLang("QTY")
        SRT_Com_Value.Text = CL_Value
        BTN_Commodities.Text = CL_Commodities
        BTN_Materials.Text = CheckLang("MATERIALS")
        '----------------------------------------------------------
        Panel_ToolTip.AutomaticDelay = 100
        Panel_ToolTip.AutoPopDelay = 5000
        Panel_ToolTip.SetToolTip(Panel_Info, CheckLang("CLICK AND HOLD TO MOVE PANEL"))
        Panel_ToolTip.SetToolTip(BTN_Hide, CL_Hide)
        Panel_ToolTip.SetToolTip(BTN_Control, CL_Control)
        Me.DoubleBuffered = True

    End Sub

    ''' <summary>
    ''' Each time the form is shown, it collapses to the tab state against the nearest edge. The
    ''' list refresh below runs on every visibility change, whether the form is shown or hidden.
    ''' </summary>
    Private Sub Me_VisibleChanged(sender As Object, e As EventArgs) Handles Me.VisibleChanged
        If Me.Visible And Not VELRELIN_start Then
            Application.DoEvents()
            PanelOpen = False
            BTN_Cargo.Visible = False
            BTN_Cargo_BotLine.Visible = False
            BTN_Cargo_TopLine.Visible = False
            BTN_Delete.Visible = False

            ' Snaps to the nearest edge. For a screen with Y 0 and Height 1080, a Top of 700 is
            ' past 540, so Top becomes 1080 minus the form height. A Top of 300 becomes 0.
            If Me.Top > ScreenSize.Y + ScreenSize.Height / 2 Then
                Me.Top = ScreenSize.Y + ScreenSize.Height - Me.Height
            Else
                Me.Top = ScreenSize.Y
            End If

            If Not RemoveCargoBTN Then
                BTN_Cargo.Visible = True
                BTN_Cargo_BotLine.Visible = True
                BTN_Cargo_TopLine.Visible = True
            End If

            ' The tab button's colour is the only record of the active tab, so it decides which
            ' list frame is visible.
            If BTN_Commodities.BackColor = VELRELIN_Color Then
                FRM_Commodities.Visible = True
                FRM_Materials.Visible = False
            Else
                FRM_Commodities.Visible = False
                FRM_Materials.Visible = True
            End If

            Hide_Panel()
            Set_CargoPosition()
        End If

        ' Each list is re-sorted and re-drawn, and any leftover row highlight is cleared.
        Color_SRT_Com_Buttons()
        Filter_Cargo()
        Show_Cargo()
        Cargo_Highlight.Visible = False
        Color_SRT_Mat_Buttons()
        Filter_MATERIAL()
        Show_MATERIAL()
        Material_Highlight.Visible = False

    End Sub
    Private Sub Panel_info_MouseDown(sender As Object, e As MouseEventArgs) Handles Panel_Info.MouseDown
        drag = True
        ' Stores the cursor offset from the form corner so the form does not jump to the cursor
        ' when dragging starts.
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
            ' Keeps the form on screen unless free placement is allowed. The layout is then
            ' redone, because the drop may move the form into the other half of the screen.
            If Not FreePanelPos Then
                SetPanelinBounds(Me, ScreenSize)
            End If
            Set_CargoPosition()
            ' Row 3 of Ar_DBPanel holds this panel's saved Left and Top. The same 3 is passed as
            ' CTRPN to the control panel.
            Ar_DBPanel(3, 3) = Me.Left
            Ar_DBPanel(3, 4) = Me.Top

            ' Updating SetTop makes later open and close slides end at the new drop point.
            SetTop = Me.Top

            DB_Panels_ModEntry()

            ' Keeps an open control panel's X and Y fields in step with the new position.
            If Panel_Cont.Visible Then
                Panel_Cont.ValueX.Text = Me.Left
                Panel_Cont.ValueY.Text = Me.Top
            End If
        End If
    End Sub

    ''' <summary>
    ''' Hides every content control except the tab button and its two lines, which callers show or
    ''' hide themselves. DoEvents and Refresh make the change paint at once.
    ''' </summary>
    Public Sub Hide_Panel()
        Panel_Info.Visible = False
        BTN_Commodities.Visible = False
        BTN_Control.Visible = False
        BTN_Hide.Visible = False
        BTN_Materials.Visible = False
        FRM_Commodities.Visible = False
        FRM_Materials.Visible = False
        Menu_Indicator.Visible = False
        Bar1.Visible = False
        Bar2.Visible = False
        Bar3.Visible = False

        Application.DoEvents()
        Me.Refresh()
    End Sub

    Public Sub Show_Panel()
        Panel_Info.Visible = True
        BTN_Commodities.Visible = True
        BTN_Control.Visible = True
        BTN_Hide.Visible = True
        BTN_Materials.Visible = True
        Menu_Indicator.Visible = True
        Bar1.Visible = True
        Bar2.Visible = True
        Bar3.Visible = True

        ' Shows only the active list and hides neither. It relies on an earlier Hide_Panel having
        ' hidden both lists.
        If BTN_Commodities.BackColor = VELRELIN_Color Then
            FRM_Commodities.Visible = True
        Else
            FRM_Materials.Visible = True
        End If

        Application.DoEvents()
        Me.Refresh()
    End Sub
    ''' <summary>
    ''' Lays out the controls for the form's edge. In the upper half, the header strip sits at the
    ''' form's bottom with the list above it, and the bars and tab sit at the top. Otherwise the
    ''' order is mirrored.
    ''' </summary>
    Public Sub Set_CargoPosition()
        If Me.Top < ScreenSize.Y + (ScreenSize.Height / 2) Then
            ' For example, a form Height of 400 and a header Height of 30 put the header at 370
            ' and the list at 370 minus the list height.
            Panel_Info.Top = Me.Height - Panel_Info.Height
            BTN_Control.Top = Panel_Info.Top
            BTN_Commodities.Top = BTN_Control.Top
            BTN_Materials.Top = BTN_Control.Top
            ' Centres the indicator vertically in the header: a 30 px header with a 10 px
            ' indicator gives an offset of 10.
            Menu_Indicator.Top = Panel_Info.Top + (Panel_Info.Height - Menu_Indicator.Height) / 2
            BTN_Hide.Top = BTN_Control.Top
            FRM_Commodities.Top = BTN_Control.Top - FRM_Commodities.Height
            FRM_Materials.Top = FRM_Commodities.Top
            Bar1.Top = 0
            Bar2.Top = Bar1.Top
            Bar3.Top = Bar1.Top

            BTN_Cargo.Top = 0
        Else
            Panel_Info.Top = 0
            BTN_Control.Top = Panel_Info.Top
            Menu_Indicator.Top = Panel_Info.Top + (Panel_Info.Height - Menu_Indicator.Height) / 2
            BTN_Commodities.Top = BTN_Control.Top
            BTN_Materials.Top = BTN_Control.Top
            BTN_Hide.Top = BTN_Control.Top
            FRM_Commodities.Top = BTN_Control.Top + BTN_Control.Height
            FRM_Materials.Top = FRM_Commodities.Top
            ' The bars overlap the list's bottom by 5 px, and the tab is then aligned to the bars'
            ' bottom edge.
            Bar1.Top = FRM_Commodities.Top + FRM_Commodities.Height - 5
            Bar2.Top = Bar1.Top
            Bar3.Top = Bar1.Top

            BTN_Cargo.Top = Bar1.Top + Bar1.Height - BTN_Cargo.Height - 1
        End If
        BTN_Cargo_TopLine.Top = BTN_Cargo.Top
        BTN_Cargo_BotLine.Top = BTN_Cargo.Top + BTN_Cargo.Height - 1

        ' The indicator sits 5 px inside the right edge of the active tab's header area.
        If BTN_Commodities.BackColor = VELRELIN_Color Then
            Menu_Indicator.Left = BTN_Commodities.Left + BTN_Commodities.Width - 5
        Else
            Menu_Indicator.Left = Panel_Info.Left + Panel_Info.Width - 5
        End If

        Me.Refresh()
    End Sub

    Private Sub BTN_Control_Click(sender As Object, e As EventArgs) Handles BTN_Control.Click
        If Not Panel_Cont.Visible Then
            Call Play_Click()
            ' Hands this form, its Ar_DBPanel row 3 and its title to the control panel before it
            ' opens.
            CTRPanel = Me
            CTRPN = 3
            CTRString = Panel_Info.Text
            Panel_Cont.Show()
        End If
    End Sub
    Public Sub BTN_Hide_Click(sender As Object, e As EventArgs) Handles BTN_Hide.Click
        ' Saves the control panel's values first, but only when the panel is open for this form,
        ' which is known when its title equals this title plus CL_Control.
        If Panel_Cont.Visible AndAlso Panel_Cont.Panel_info.Text = Panel_Info.Text & " " & CL_Control Then
            Panel_Cont.Save_Values()
        End If

        BTN_Delete.Visible = False
        Close_Click()
        ChkEliteProcess()
        ED_Activate()

        If Not PanelAnimationOff Then
            ' RunWorkerAsync throws if the worker is still running, so clicks made during a close
            ' slide are ignored.
            If Not BGW_Panel_close.IsBusy Then BGW_Panel_close.RunWorkerAsync()
        Else
            Hide_Panel()
            Me.Top = SetTop
            If Not RemoveCargoBTN Then
                BTN_Cargo.Visible = True
                BTN_Cargo_BotLine.Visible = True
                BTN_Cargo_TopLine.Visible = True
            End If
        End If
    End Sub
    Public Sub BTN_Cargo_Click(sender As Object, e As EventArgs) Handles BTN_Cargo.Click
        ' While ManualFocus is set, clicks are ignored unless ManualOverride is also set.
        If ManualFocus And Not ManualOverride Then
            'do nothing
        Else
            Open_Click()
            BTN_Cargo.Visible = False
            BTN_Cargo_BotLine.Visible = False
            BTN_Cargo_TopLine.Visible = False
            Application.DoEvents()
            Me.Refresh()
            ' Parks the form just past its nearest edge so it can slide in. With screen Y 0,
            ' Height 1080 and form Height 400, bottom gives 1085 and top gives -405.
            If Me.Top > ScreenSize.Y + ScreenSize.Height / 2 Then
                'bottom
                Me.Top = ScreenSize.Y + ScreenSize.Height + 5
            Else
                'top
                Me.Top = ScreenSize.Y - Me.Height - 5
            End If

            Show_Panel()

            If Not PanelAnimationOff Then
                BGW_Panel_open.RunWorkerAsync()
            Else
                Me.Top = SetTop
            End If
        End If
    End Sub

    ''' <summary>
    ''' Runs on the UI thread once per step. A stored Top in the lower half of the screen slides the
    ''' form up; one in the upper half slides it down. Each step moves MaxHeight/cnt, e.g. 300/10 =
    ''' 30 px. The last step snaps to SetTop so rounding cannot leave it short.
    ''' </summary>
    Public Sub BGW_Panel_open_SizeChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs)
        If SetTop > ScreenSize.Y + ScreenSize.Height / 2 Then
            Me.Top = Me.Top - 1 / cnt * MaxHeight
            Application.DoEvents()
            If e.ProgressPercentage = cnt Then
                Me.Top = SetTop
            End If
        Else
            Me.Top = Me.Top + 1 / cnt * MaxHeight
            Application.DoEvents()
            If e.ProgressPercentage = cnt Then
                Me.Top = SetTop
            End If
        End If
    End Sub

    ''' <summary>
    ''' Runs on a worker thread and reports steps 1 to cnt about 25 ms apart. The handlers compare
    ''' the step with cnt to find the last one.
    ''' </summary>
    Public Sub BGW_Panel_open_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs)
        Dim a As Integer = 0

        Do Until a = cnt
            System.Threading.Thread.Sleep(25)
            Application.DoEvents()
            a = a + 1
            BGW_Panel_open.ReportProgress(a)
        Loop
    End Sub

    ''' <summary>
    ''' Slides the form out one step at a time. A stored Top of 30 or more moves it down and a lower
    ''' one moves it up. The last step places the form one MaxHeight beyond SetTop: a SetTop of 680
    ''' with MaxHeight 400 ends at 1080.
    ''' </summary>
    Public Sub BGW_Panel_close_SizeChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs)
        If Ar_DBPanel(3, 4) >= 30 Then
            Me.Top = CInt(Me.Top + 1 / cnt * MaxHeight)
            Application.DoEvents()
            If e.ProgressPercentage = cnt Then
                Me.Top = CInt(SetTop + MaxHeight)
            End If
        Else
            Me.Top = CInt(Me.Top - 1 / cnt * MaxHeight)
            Application.DoEvents()
            If e.ProgressPercentage = cnt Then
                Me.Top = CInt(SetTop - MaxHeight)
            End If
        End If

        ' After the last step, the contents are hidden and the form returns to SetTop, so only the
        ' tab button is left at the edge.
        If e.ProgressPercentage = cnt Then
            Hide_Panel()
            Me.Top = SetTop
            If Not RemoveCargoBTN Then
                BTN_Cargo.Visible = True
                BTN_Cargo_BotLine.Visible = True
                BTN_Cargo_TopLine.Visible = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same pacing as the open worker, but it reports to the close handlers.
    ''' </summary>
    Public Sub BGW_Panel_close_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs)
        Dim a As Integer = 0

        Do Until a = cnt
            System.Threading.Thread.Sleep(25)
            Application.DoEvents()
            a = a + 1
            BGW_Panel_close.ReportProgress(a)
        Loop
    End Sub

    Private Sub BTN_Commodities_Click(sender As Object, e As EventArgs) Handles BTN_Commodities.Click
        Call Play_Click()
        FRM_Commodities.BringToFront()
        ' The lists' Visible state is what the hover handlers check, so the active tab keeps its
        ' highlight while the other is cleared.
        FRM_Commodities.Visible = True
        BTN_Delete.Visible = False

        FRM_Materials.Visible = False
        Material_Highlight.Visible = False
        Cargo_Highlight.Visible = False

        Button_Dehighlight(BTN_Materials)
        Menu_Indicator.Left = BTN_Commodities.Left + BTN_Commodities.Width - 5
        Me.Refresh()
    End Sub

    Private Sub BTN_Commodities_MouseLeave(sender As Object, e As EventArgs) Handles BTN_Commodities.MouseLeave
        ' Hover highlighting applies only while this tab's list is hidden, so leaving the active
        ' tab does not clear its highlight.
        If Not FRM_Commodities.Visible Then
            Button_Dehighlight(sender)
        End If
    End Sub

    Private Sub BTN_Commodities_MouseMove(sender As Object, e As MouseEventArgs) Handles BTN_Commodities.MouseMove
        If Not FRM_Commodities.Visible Then
            Button_Highlight(sender)
        End If
    End Sub

    Private Sub BTN_Materials_Click(sender As Object, e As EventArgs) Handles BTN_Materials.Click

        Call Play_Click()
        BTN_Delete.Visible = False

        FRM_Materials.BringToFront()
        FRM_Materials.Visible = True
        FRM_Commodities.Visible = False
        Material_Highlight.Visible = False
        Cargo_Highlight.Visible = False

        Button_Dehighlight(BTN_Commodities)

        Menu_Indicator.Left = Panel_Info.Left + Panel_Info.Width - 5
        Me.Refresh()
    End Sub

    Private Sub BTN_Materials_MouseLeave(sender As Object, e As EventArgs) Handles BTN_Materials.MouseLeave
        If Not FRM_Materials.Visible Then
            Button_Dehighlight(sender)
        End If
    End Sub

    Private Sub BTN_Materials_MouseMove(sender As Object, e As MouseEventArgs) Handles BTN_Materials.MouseMove
        If Not FRM_Materials.Visible Then
            Button_Highlight(sender)
        End If

    End Sub

    ''' <summary>
    ''' Copies Ar_Cargo rows 1 to AzCargo into a DataTable, sorts it by the active sort flag, and
    ''' copies the result into the zero-based Ar_FTRCargo. Columns 1 to 7 are filled and column 0 is
    ''' left unused.
    ''' </summary>
    Public Sub Filter_Cargo()
        Dim Sort As String = ""
        Dim Row As Long = 0
        Dim ct As Long
        Dim Value As Decimal
        Dim DT_TMP_Cargo As New DataTable

        DT_TMP_Cargo.Columns.Add("ID", GetType(Integer))
        DT_TMP_Cargo.Columns.Add("GoodID", GetType(Integer))
        DT_TMP_Cargo.Columns.Add("GoodName")
        DT_TMP_Cargo.Columns.Add("Value", GetType(Decimal))
        DT_TMP_Cargo.Columns.Add("QTY", GetType(Integer))
        DT_TMP_Cargo.Columns.Add("Average", GetType(Decimal))
        DT_TMP_Cargo.Columns.Add("Illegal", GetType(Integer))
        Dim DTT_Cargo As DataTable


        For ct = 1 To AzCargo
            'Calculate Value/Ton
            If Ar_Cargo(ct, 2) > 1000 Then
                Value = Ar_DBRares(Ar_Cargo(ct, 2) - 1000, 4)
            Else
                If Ar_Cargo(ct, 1) = 0 Then
                    Value = 0
                Else
                    Value = Ar_DBGoods(Ar_Cargo(ct, 2), 4)
                End If
            End If

            ' Ar_Cargo columns 1, 2, 7, 3, 4 and 5 fill ID, GoodID, GoodName, Value, QTY and
            ' Illegal. The computed per-ton value goes into the Average column.
            DT_TMP_Cargo.Rows.Add(Ar_Cargo(ct, 1), Ar_Cargo(ct, 2), Ar_Cargo(ct, 7), Ar_Cargo(ct, 3), Ar_Cargo(ct, 4), Value, Ar_Cargo(ct, 5))
        Next
        Application.DoEvents()

        ' The flags are checked in order and each match overwrites Sort, so when several are set
        ' the last one wins. With none set, Sort stays empty and the rows keep their Ar_Cargo
        ' order.
        If Sort_Com_Name Then
            Sort = "GoodName"
            ' One direction flag serves every column: 0 sorts ascending and any other value sorts
            ' descending.
            If Sort_Com_Dir = 0 Then
                Sort = Sort & " ASC"
            Else
                Sort = Sort & " DESC"
            End If
        End If

        If Sort_Com_Value Then
            Sort = "Value"
            If Sort_Com_Dir = 0 Then
                Sort = Sort & " ASC"
            Else
                Sort = Sort & " DESC"
            End If
        End If
        If Sort_Com_Qty Then
            Sort = "QTY"
            If Sort_Com_Dir = 0 Then
                Sort = Sort & " ASC"
            Else
                Sort = Sort & " DESC"
            End If
        End If
        If Sort_Com_Average Then
            Sort = "Average"
            If Sort_Com_Dir = 0 Then
                Sort = Sort & " ASC"
            Else
                Sort = Sort & " DESC"
            End If
        End If
        dv_stand = DT_TMP_Cargo.DefaultView
        dv_stand.Sort = Sort
        ' ToTable fixes the sorted order into a new table. The shared dv_stand field keeps the
        ' view on the unsorted source.
        DTT_Cargo = dv_stand.ToTable


        AzFTRCargo = DTT_Cargo.Rows.Count
        ' An upper bound of AzFTRCargo minus 1 gives rows 0 to n-1. An empty cargo gives a bound
        ' of -1, which makes a zero-length first dimension.
        ReDim Ar_FTRCargo(AzFTRCargo - 1, 7)

        For Each DR As DataRow In DTT_Cargo.Rows
            Ar_FTRCargo(Row, 1) = CInt(DR(0).ToString)
            Ar_FTRCargo(Row, 2) = CInt(DR(1).ToString)
            Ar_FTRCargo(Row, 3) = DR(2).ToString
            Ar_FTRCargo(Row, 4) = CDec(DR(3).ToString)
            Ar_FTRCargo(Row, 5) = CInt(DR(4).ToString)
            Ar_FTRCargo(Row, 6) = CDec(DR(5).ToString)
            Ar_FTRCargo(Row, 7) = CInt(DR(6).ToString)
            Row = Row + 1
        Next

        ' The scroll range is the row count minus 7, so 7 or fewer rows hide the bar. For example,
        ' 12 rows give a Maximum of 5.
        If AzFTRCargo < 8 Then
            SB_Cargo.Value = 0
            SB_Cargo.Maximum = 0
            SB_Cargo.Visible = False
        Else
            SB_Cargo.Value = 0
            SB_Cargo.Maximum = AzFTRCargo - 7
            SB_Cargo.Visible = True
        End If
    End Sub

End Class
