' Drives the route finder window: what it shows when it opens or hides, dragging it to a new
' position, and its panel buttons. When it becomes visible outside the VELRELIN_start state, it
' resets the search controls and rebuilds the view with Display_sort, Filter_Results and
' Show_Routes. A route search repeats that same rebuild after the synchronous L1_Calc_Find_Routes
' call. When the form is hidden, Close_Click runs unless TS_Preview is set. Preview sets that flag
' before hiding, so switching to the trade overview does not run the close path.
Imports System.Drawing.Drawing2D
Imports System.Drawing.Text

Partial Public Class Panel_Route_Finder
    Inherits System.Windows.Forms.Form

#Region "Control"

    Private Sub Panel_Navigation_VisibleChanged(sender As Object, e As EventArgs) Handles Me.VisibleChanged
        If Me.Visible And Not VELRELIN_start Then
            Application.DoEvents()

            PanelOpen = False

            If Not VELRELIN_start Then

                'Hide Startbuttons
                WaitForCalc.Visible = False
                ProgressBar1.Visible = False
                ' With no sort chosen yet, the list defaults to sort ID 16 in direction 0.
                If TS_SortID = 0 Then TS_SortID = 16 : TS_Sort_Dir = 0

                ' While TR_RowID is 0, the Preview and Start buttons stay hidden.
                If TR_RowID = 0 Then
                    BTN_Preview.Visible = False
                    BTN_Start.Visible = False

                End If

                'CL Controls - mainpanel-> info
                Display_sort()

                'Show Filter and Apply to Results
                Filter_Results()

                ' CL Route Overview
                Show_Routes()

                'Calculate Min/Max Prices if not existing
                If IsNothing(Ar_MinMaxPrices) Then L1_Calc_MinMaxPrices()
                ShowFilter()

                ' While the route manager is enabled or guiding, Preview replaces the search
                ' button.
                If RouteFinderManager.Enabled = True Or RouteFinderManager.Guidance = True Then
                    BTN_SearchRoute.Visible = False
                    BTN_Preview.Visible = True
                End If
            End If

            Open_Click()
            PanelOpen = True
        ElseIf Not TS_Preview Then
            ' A hide reaches this branch only when TS_Preview is false.
            Close_Click()

        End If 'visible changed if
    End Sub

#Region " Drag & Drop Window / Save Position / Close CONTROL + TC-TC+ "

    Private Sub Panel_info_MouseDown(sender As Object, e As MouseEventArgs) Handles Panel_Info.MouseDown
        drag = True  'Sets drag to true
        ' Stores the cursor's offset from the form's top-left corner, so the grab point stays
        ' fixed while moving. For example, a cursor at X 500 with the form's Left at 420 gives
        ' MouseX 80.
        MouseX = System.Windows.Forms.Cursor.Position.X - Me.Left   'Sets MouseX
        MouseY = System.Windows.Forms.Cursor.Position.Y - Me.Top    'Sets MouseY
    End Sub

    Private Sub Panel_info_MouseMove(sender As Object, e As MouseEventArgs) Handles Panel_Info.MouseMove
        If drag Then    'If dragging is enabled
            Me.Top = System.Windows.Forms.Cursor.Position.Y - MouseY    ' Y-Coordinate of Panel is Cursor Y position
            Me.Left = System.Windows.Forms.Cursor.Position.X - MouseX   ' X-Coordinate of Panel is Cursor X position
        End If
    End Sub

    Private Sub Panel_info_MouseUp(sender As Object, e As MouseEventArgs) Handles Panel_Info.MouseUp
        drag = False    'Turns off dragging
        ' When FreePanelPos is false, SetPanelBounds runs before the save, so the stored position
        ' is whatever it leaves in Left and Top.
        If FreePanelPos = False Then SetPanelBounds(MonitorID, False) 'gets factor of resolution
        ' Row 11 of Ar_DBPanel holds this panel's X and Y in columns 3 and 4; DB_Panels_ModEntry
        ' then writes them out.
        Ar_DBPanel(11, 3) = Me.Left 'SQL X
        Ar_DBPanel(11, 4) = Me.Top 'SQL Y
        DB_Panels_ModEntry()
        'Update CONTROL + TC-TC+
        If Panel_Cont.Visible Then
            Panel_Cont.ValueX.Text = Me.Left
            Panel_Cont.ValueY.Text = Me.Top

        End If
    End Sub

#End Region

#Region "Panel Buttons"

    ' Close Panel with correct Button exit point / reopen last panel ?
    Private Sub BTN_Hide_Click(sender As Object, e As EventArgs) Handles BTN_Hide.Click

        'Save Values if open
        'CTRL -> Range Panel
        If Panel_Cont.Visible AndAlso Panel_Cont.Panel_info.Text = Me.Panel_Info.Text & " " & CL_Control Then
            ' Pending control values are saved only when the control panel is showing this panel's
            ' title followed by CL_Control.
            Panel_Cont.Save_Values()
        End If

        If ClassicUI = False Then
            Icon_DeHighlight(CL_Routes)
        Else
            Button_Dehighlight(Panel_Classic.BTN_Routes)
        End If

        PanelOpen = False

        ' The selected route is cleared only when the manager is neither enabled nor guiding, so
        ' an active route survives hiding.
        If RouteFinderManager.Enabled = False And RouteFinderManager.Guidance = False Then TR_RowID = 0
        FRM_Filter.Visible = False

        ' Hiding fires VisibleChanged, which runs Close_Click because TS_Preview is not set here.
        Me.Hide()

        'CTRL-> activate Input Field
        ChkEliteProcess()

        ED_Activate()

    End Sub

    ' Preview: Hide Panel -> (Hide other panels if opened)
    Private Sub BTN_Preview_Click(sender As Object, e As EventArgs) Handles BTN_Preview.Click
        Play_Click()
        PreviewID = 1
        ' Must be set before Me.Hide so the VisibleChanged handler skips Close_Click.
        TS_Preview = True
        Me.Hide()

        If ClassicUI = False Then
            Panel_MainUI.BTN_Trade.BackColor = VELRELIN_Color
            Panel_MainUI.BTN_Trade.Image = My.Resources.Trade_on
            Icon_DeHighlight(CL_Routes)
        Else
            Button_Highlight(Panel_Classic.BTN_Trade)
            Button_Dehighlight(Panel_Classic.BTN_Routes)
        End If
        ' Lets the hide and button changes repaint before the trade overview opens.
        Application.DoEvents()
        Panel_Trade_Overview.Show()

    End Sub

    Private Sub BTN_Preview_MouseMove(sender As Object, e As MouseEventArgs) Handles BTN_Preview.MouseMove, BTN_Start.MouseMove
        Button_Highlight(sender)
    End Sub


    Private Sub BTN_Preview_MouseLeave(sender As Object, e As EventArgs) Handles BTN_Preview.MouseLeave, BTN_SearchRoute.MouseLeave
        ' While a search is running, the highlight is kept.
        If WaitForCalc.Visible = False Then
            Button_Dehighlight(sender)
        End If
    End Sub


    ' Route Calculation
    Private Sub BTN_Search_Click(sender As Object, e As EventArgs) Handles BTN_SearchRoute.Click

        Play_Click()
        BTN_SearchRoute.Text = CL_PleaseWait
        FRM_Filter.Visible = False
        Button_Dehighlight(BTN_Filter)

        'Sort
        TS_SortID = 16
        ' A new search sorts by ID 16 in direction -1, whereas opening the panel uses direction 0.
        TS_Sort_Dir = -1
        NewSearch = True
        ProgressBar1.Value = 0
        ProgressBar1.Visible = True

        If ClassicUI Then
            Panel_Classic.TXT_Route.Visible = False
        Else
            Panel_MainUI.BTN_Locked.Visible = False
        End If

        TXT_Found.Text = ""
        ' Repaints the "please wait" text and progress bar before the blocking calculation starts.
        Application.DoEvents()

        Reset_List() 'clear List

        WaitForCalc.Visible = True
        SearchProcessFinished = False

        'Rout berechnen
        L1_Calc_Find_Routes()


        ' The calculation has returned at this point, so the wait indicator and progress bar can
        ' go.
        WaitForCalc.Visible = False
        ProgressBar1.Visible = False
        TR_Scrollbar.Value = 0
        Application.DoEvents()

        'CL Controls - mainpanel-> info
        Display_sort()

        'Show Filter and Apply to Results
        Filter_Results()

        ' CL Route Overview
        Show_Routes()

        ' Restores the button's label and colours after the wait text.
        BTN_SearchRoute.Text = CheckLang("SEARCH TRADE ROUTE")
        BTN_SearchRoute.BackColor = Color.Black
        BTN_SearchRoute.ForeColor = Color.White

    End Sub

    Private Sub BTN_Search_MouseMove(sender As Object, e As MouseEventArgs) Handles BTN_SearchRoute.MouseMove
        Button_Highlight(sender)
    End Sub

    Private Sub BTN_Start_Click(sender As Object, e As EventArgs) Handles BTN_Start.Click
        Play_Click()

        Start_Route()

        FRM_Filter.Visible = False
        Button_Dehighlight(BTN_Filter)

    End Sub

    Private Sub BTN_Start_MouseLeave(sender As Object, e As EventArgs) Handles BTN_Start.MouseLeave

        ' If Start shows any other text, the highlight is left on.
        If BTN_Start.Text <> CL_StartTradeRoute Then Exit Sub
        Button_Dehighlight(sender)

    End Sub

#End Region

#End Region

End Class
