Partial Public Class Panel_Route_Planner
    Inherits System.Windows.Forms.Form

    '###################################################################################
    'Variables
    '###################################################################################

    '###################################################################################
    'Subroutines
    '###################################################################################

    Private Sub BTN_StationSelect_MouseLeave(sender As Object, e As EventArgs) Handles Value_StationAllegiance1.MouseLeave, Value_StationDistance1.MouseLeave, Value_JumpDistance1.MouseLeave, Value_StationAllegiance2.MouseLeave, Value_StationDistance2.MouseLeave, Value_JumpDistance2.MouseLeave, Value_StationAllegiance3.MouseLeave, Value_StationDistance3.MouseLeave, Value_JumpDistance3.MouseLeave, Value_StationAllegiance4.MouseLeave, Value_StationDistance4.MouseLeave, Value_JumpDistance4.MouseLeave, Value_StationAllegiance5.MouseLeave, Value_StationDistance5.MouseLeave, Value_JumpDistance5.MouseLeave, Value_StationAllegiance6.MouseLeave, Value_StationDistance6.MouseLeave, Value_JumpDistance6.MouseLeave
        Dim tmp_ctrl As Control = DirectCast(sender, Control)
        ' The slot digit is the last character of the control name, offset by the scrollbar, so it
        ' indexes the full register. For example, slot 3 with the scrollbar at 2 reads entry 5.
        ' Names must end in a single digit.
        Dim tmp_Ar_call As Integer = CInt(Strings.Right(tmp_ctrl.Name, 1)) + TR_Scrollbar.Value
        If Not (Ar_TradeReg(tmp_Ar_call, 2) > 0) Then Button_Dehighlight(sender)
    End Sub

#Region ""

    '###################################################################################
    'TB_Names
    '###################################################################################

    Private Sub BTN_EnterStarName_Click(sender As Object, e As EventArgs) Handles Value_StarName1.Click, Value_StarName2.Click, Value_StarName3.Click, Value_StarName6.Click, Value_StarName5.Click, Value_StarName4.Click
        '''''almost all controls have parents, either they're in a panel or a groupbox
        Dim tmp_ctrl As Control = DirectCast(sender, Control)
        ' Clicks are ignored once the route is ready or while the slot's panel is not black. The
        ' sender must have a parent, or Parent.BackColor throws.
        If RouteReady Or tmp_ctrl.Parent.BackColor <> Color.Black Then Return
        Play_Click()
        ' Saving is raised around the assignment so TB_Name_TextChanged returns early and no
        ' search runs on the prompt text.
        Saving = True : TB_Name.Text = CL_EnterStarSystemName : Saving = False
        Button_Dehighlight(sender)
        Show_TB_Name(sender)
    End Sub
    Private Sub BTN_EnterStationName_Click(sender As Object, e As EventArgs) Handles Value_StationName1.Click, Value_StationName2.Click, Value_StationName3.Click, Value_StationName6.Click, Value_StationName5.Click, Value_StationName4.Click
        '''''almost all controls have parents, either they're in a panel or a groupbox
        Dim tmp_ctrl As Control = DirectCast(sender, Control)
        If RouteReady Or tmp_ctrl.Parent.BackColor <> Color.Black Then Return
        Play_Click()
        Saving = True : TB_Name.Text = CL_EnterStationName : Saving = False
        Button_Dehighlight(sender)
        Show_TB_Name(sender)
    End Sub

    Private Sub BTN_EnterStarName_MouseMove(sender As Object, e As MouseEventArgs) Handles Value_StarName1.MouseMove, Value_StarName2.MouseMove, Value_StarName3.MouseMove, Value_StarName4.MouseMove, Value_StarName5.MouseMove, Value_StarName6.MouseMove
        Dim station_panel_no As Integer = CInt(Strings.Right(DirectCast(sender, Control).Name, 1))
        Dim station_panel As Control() = Me.Controls.Find("Station_Panel" & station_panel_no, False)
        ' Hover highlight is suppressed while the name textbox is open or the slot's Ar_TradeReg
        ' column 2 value is positive.
        If Not (Ar_TradeReg(station_panel_no, 2) > 0 Or TB_Name.Visible = True) Then
            Button_Highlight(sender)
        End If
    End Sub
    Private Sub BTN_EnterStarName_MouseLeave(sender As Object, e As EventArgs) Handles Value_StarName1.MouseLeave, Value_StarName2.MouseLeave, Value_StarName3.MouseLeave, Value_StarName4.MouseLeave, Value_StarName5.MouseLeave, Value_StarName6.MouseLeave
        Dim station_panel_no As Integer = CInt(Strings.Right(DirectCast(sender, Control).Name, 1))
        Dim station_panel As Control() = Me.Controls.Find("Station_Panel" & station_panel_no, False)
        If Not (Ar_TradeReg(station_panel_no, 2) > 0 Or TB_Name.Visible = True) Then
            Button_Dehighlight(sender)
        End If
    End Sub
    Private Sub BTN_EnterStationName_MouseMove(sender As Object, e As MouseEventArgs) Handles Value_StationName1.MouseMove, Value_StationName2.MouseMove, Value_StationName3.MouseMove, Value_StationName4.MouseMove, Value_StationName5.MouseMove, Value_StationName6.MouseMove
        Dim station_panel_no As Integer = CInt(Strings.Right(DirectCast(sender, Control).Name, 1))
        Dim station_panel As Control() = Me.Controls.Find("Station_Panel" & station_panel_no, False)
        If Not (Ar_TradeReg(station_panel_no, 2) > 0 Or TB_Name.Visible = True) Then
            Button_Highlight(sender)
        End If
    End Sub
    Private Sub BTN_EnterStationName_MouseLeave(sender As Object, e As EventArgs) Handles Value_StationName1.MouseLeave, Value_StationName2.MouseLeave, Value_StationName3.MouseLeave, Value_StationName4.MouseLeave, Value_StationName5.MouseLeave, Value_StationName6.MouseLeave
        Dim station_panel_no As Integer = CInt(Strings.Right(DirectCast(sender, Control).Name, 1))
        Dim station_panel As Control() = Me.Controls.Find("Station_Panel" & station_panel_no, False)
        If Not (Ar_TradeReg(station_panel_no, 2) > 0 Or TB_Name.Visible = True) Then
            Button_Dehighlight(sender)
        End If
    End Sub
    Public Sub Show_TB_Name(ctrl As Control)
        Dim Station_Panel() As Control
        ' Controls named with "Route" sit on Panel_RouteSummary. All others pick Station_PanelN
        ' from the last digit of their name. If Find returns no panel, Station_Panel(0) throws.
        If ctrl.Name.Contains("Route") Then
            Station_Panel = Me.Controls.Find("Panel_RouteSummary", False) 'locate station panel
        Else
            Dim station_panel_no As Integer = CInt(Strings.Right(ctrl.Name, 1))
            Station_Panel = Me.Controls.Find("Station_Panel" & station_panel_no, False) 'locate station panel
        End If
        TB_Name.BringToFront() 'bring Station_Textbox front
        TB_Name.Width = ctrl.Width - 4 'set length of button label
        TB_Name.Height = TB_Name.PreferredHeight
        ' This centres the textbox on the control: a control 24 high and a textbox 20 high gives
        ' an offset of 2. TB_Name_TextChanged, LV_SetPosition and LV_Names_SelectedIndexChanged
        ' rebuild this same value with CInt to decide star versus station, so this formula and
        ' theirs must stay identical.
        TB_Name.Top = Station_Panel(0).Top + ctrl.Top + (ctrl.Height - TB_Name.Height) / 2 'set Station_Textbox location
        ' LV_SetPosition finds the slot by matching TB_Name.Left = panel Left + 7, which only
        ' holds when the control's Left is 5. Any other offset falls through to slot 6.
        TB_Name.Left = Station_Panel(0).Left + ctrl.Left + 2 'set Station_Textbox location
        TB_Name.BackColor = Color.Black
        TB_Name.ForeColor = Color.White
        TB_Name.Visible = True
        ' The prompt is selected so the first keystroke replaces it.
        TB_Name.SelectAll()
        TB_Name.Focus()
    End Sub
    Public Sub TB_Name_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TB_Name.KeyPress
        Play_Click()
        ' Escape (27) or Enter (13) closes both the textbox and the suggestion list. Handled stops
        ' the key from reaching the textbox.
        If Asc(e.KeyChar) = 27 Or Asc(e.KeyChar) = 13 Then
            TB_Name.Visible = False
            LV_Names.Visible = False
            e.Handled = True
        End If
        Refresh()
    End Sub
    Public Sub TB_Name_TextChanged(sender As Object, e As EventArgs) Handles TB_Name.TextChanged
        '###################################################################################
        'If Parameters are changed
        '###################################################################################
        If VELRELIN_start Or Saving Or IsNothing(Database_Markets) Then Return
        ' Whether this is a star or a station search is read from the textbox position, measured
        ' against panel 1. All panels must share the same Top and label layout.
        If Station_Panel1.Top + Value_StarName1.Top + CInt((Value_StarName1.Height - TB_Name.Height) / 2) = TB_Name.Top Then
            '###################################################################################
            'if Starsystem
            '###################################################################################
            If Len(TB_Name.Text) > 1 And TB_Name.Text <> CL_EnterStarSystemName Then 'check if a search is required
                ' DefaultView is one shared view of the table, so this filter and sort stay on it
                ' after the handler ends.
                dv_stand = Database_Markets.DefaultView 'set dataview = free searchable dataview in memory
                ' Quotes are doubled to stay inside the filter literal, and a typed [, ], * or % is
                ' bracketed to match literally. For example, O'Neil* becomes StarName LIKE '*O''Neil[*]*'.
                dv_stand.RowFilter = "StarName LIKE '*" & Replace(System.Text.RegularExpressions.Regex.Replace(TB_Name.Text, "[\[\]*%]", "[$0]"), "'", "''") & "*'" 'enter criteria in the dataview to extract rows from original datatable
                dv_stand.Sort = "StarName ASC"
                If dv_stand.Count > 0 Then
                    ''''having set the rowfilter and appointed the sort column -> insert matching starnames in a new datatable
                    Dim dv_standT As DataTable = dv_stand.ToTable
                    ''''having inserted matching rows in a new datatable -> insert the starnames in the listview
                    '''first cleanup the listview, if items already occur in the listview -> new search, thus remove them from the list
                    LV_Names.Items.Clear()
                    For Each row As DataRow In dv_standT.Rows
                        ' Column 1 holds the star name. Many markets share a system, so names
                        ' already listed are skipped. The sorted view keeps the list alphabetical.
                        If Not LV_Names.Items.Contains(row.Item(1)) Then LV_Names.Items.Add(row.Item(1))
                    Next row
                    '''set LV_Name position relative to textbox position
                    LV_SetPosition()
                    TB_Name.Focus()
                Else
                    TB_Name.ForeColor = Color.Red 'change solid color of textbox to red as no results could be found
                    LV_Names.Visible = False
                    TB_Name.Focus()
                End If
            Else
                LV_Names.Visible = False 'hide listview
            End If
        Else
            '###################################################################################
            'if Station name
            '###################################################################################
            If Len(TB_Name.Text) > 1 And TB_Name.Text <> CL_EnterStationName Then 'check if a search is required
                dv_stand = Database_Markets.DefaultView 'set dataview = free searchable dataview in memory
                dv_stand.RowFilter = "MarketName LIKE '*" & Replace(System.Text.RegularExpressions.Regex.Replace(TB_Name.Text, "[\[\]*%]", "[$0]"), "'", "''") & "*'" 'enter criteria in the dataview to extract rows from original datatable
                dv_stand.Sort = "MarketName ASC"
                If dv_stand.Count > 0 Then
                    ''''having set the rowfilter and appointed the sort column -> insert matching starnames in a new datatable
                    Dim Datatable_Station As DataTable = dv_stand.ToTable
                    ''''having inserted matching rows in a new datatable -> insert the starnames in the listview
                    '''first cleanup the listview, if items already occur in the listview -> new search, thus remove them from the list
                    LV_Names.Items.Clear()
                    For Each row As DataRow In Datatable_Station.Rows
                        ' Column 0 holds the market name.
                        If Not LV_Names.Items.Contains(row.Item(0)) Then LV_Names.Items.Add(row.Item(0))
                    Next row
                    '''set LV_Name position relative to textbox position
                    LV_SetPosition()
                    TB_Name.Focus()
                Else
                    TB_Name.ForeColor = Color.Red 'change solid color of textbox to red as no results could be found
                    LV_Names.Visible = False
                    TB_Name.Focus()
                End If
            Else
                LV_Names.Visible = False 'hide listview
            End If
        End If
        Refresh()
    End Sub
    Public Sub LV_SetPosition()
        Dim Station_Panel_no As Integer
        If TB_Name.Left = Station_Panel1.Left + 7 Then
            Station_Panel_no = 1
        ElseIf TB_Name.Left = Station_Panel2.Left + 7 Then
            Station_Panel_no = 2
        ElseIf TB_Name.Left = Station_Panel3.Left + 7 Then
            Station_Panel_no = 3
        ElseIf TB_Name.Left = Station_Panel4.Left + 7 Then
            Station_Panel_no = 4
        ElseIf TB_Name.Left = Station_Panel5.Left + 7 Then
            Station_Panel_no = 5
        Else
            Station_Panel_no = 6
        End If
        ' The list opens just below whichever label row the textbox covers.
        If TB_Name.Top = Station_Panel1.Top + Value_StarName1.Top + CInt((Value_StarName1.Height - TB_Name.Height) / 2) Then
            LV_Names.Top = Station_Panel1.Top + Value_StarName1.Top + Value_StarName1.Height
        Else
            LV_Names.Top = Station_Panel1.Top + Value_StationName1.Top + Value_StationName1.Height
        End If
        LV_Names.Width = Station_Panel1.Width * 2
        LV_Names.Height = Station_Panel1.Height - Value_StarName1.Top - Value_StarName1.Height
        ' Slot 6 is right-aligned to panel 6 so the double-width list stays within the panels.
        ' Other slots are centred: a textbox at Left 100 and 80 wide, with a list 200 wide, gives
        ' Left 40.
        If Station_Panel_no = 6 Then LV_Names.Left = Station_Panel6.Left + Station_Panel6.Width - LV_Names.Width Else LV_Names.Left = TB_Name.Left + TB_Name.Width / 2 - LV_Names.Width / 2
        LV_Names.ForeColor = Color.White
        LV_Names.BringToFront()
        LV_Names.Visible = True
    End Sub
    Private Sub LV_Names_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles LV_Names.SelectedIndexChanged
        LV_Names.Visible = False : Play_Click()
        ' Only one of the two names is set. The other is cleared so Calc_Stations sees a single
        ' criterion.
        If Station_Panel1.Top + Value_StarName1.Top + CInt((Value_StarName1.Height - TB_Name.Height) / 2) = TB_Name.Top Then
            SetMarketName = ""
            SetSystemName = LV_Names.Text
        Else
            SetSystemName = ""
            SetMarketName = LV_Names.Text
        End If
        ABMode = False
        AZMode = True
        ' Pending messages are processed here so the hidden list is repainted away before the
        ' station calculation runs. Input queued in that time is handled here too.
        Application.DoEvents() : Refresh()
        Calc_Stations(True)
    End Sub
    Private Sub BTN_StationControl_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BTN_SControl1.Click, BTN_SControl2.Click, BTN_SControl3.Click, BTN_SControl6.Click, BTN_SControl5.Click, BTN_SControl4.Click
        Dim tmp_ctrl As Control = DirectCast(sender, Control)
        Dim tmp_No As Integer = CInt(Strings.Right(tmp_ctrl.Name, 1))
        Dim TR_ScrollV As Long = TR_Scrollbar.Value
        '''''start of routine
        Play_Click()
        ' Any text other than the cancel caption deletes the register entry at scroll offset plus
        ' slot. A cancel press does anything beyond the click sound only in ABMode.
        If (Not tmp_ctrl.Text = CL_CancelSelection) Then
            '''''del from register
            TR_SelectID = TR_ScrollV + tmp_No
            RouteReady = False
            If tmp_No = AzTradeReg Then AZMode = False
            Del_Register()
        ElseIf ABMode Then
            RouteReady = True
            AzTradeReg -= 1
            If AzTradeReg > 6 Then
                ' Maximum is set before Value, because a Value above Maximum throws. With 9
                ' entries, Maximum 3 shows the last six.
                TR_Scrollbar.Maximum = AzTradeReg - 6
                TR_Scrollbar.Value = TR_Scrollbar.Maximum
                TR_Scrollbar.Visible = True
            Else
                TR_Scrollbar.Maximum = 0
                TR_Scrollbar.Value = 0
                TR_Scrollbar.Visible = False
            End If
            Show_Register()
        End If
    End Sub
    ''' <summary>
    ''' Unlike the name labels, these buttons highlight with no condition.
    ''' </summary>
    Private Sub BTN_StationControl_MouseMove(sender As Object, e As MouseEventArgs) Handles BTN_SControl1.MouseMove, BTN_SControl2.MouseMove, BTN_SControl3.MouseMove, BTN_SControl6.MouseMove, BTN_SControl5.MouseMove, BTN_SControl4.MouseMove
        Button_Highlight(sender)
    End Sub
    Private Sub BTN_StationControl_MouseLeave(sender As Object, e As EventArgs) Handles BTN_SControl1.MouseLeave, BTN_SControl2.MouseLeave, BTN_SControl3.MouseLeave, BTN_SControl6.MouseLeave, BTN_SControl5.MouseLeave, BTN_SControl4.MouseLeave
        Button_Dehighlight(sender)
    End Sub

#End Region


End Class
