' Handles the mission panel's window events and the ordering and layout of its mission list.
' Releasing a drag stores the form position, the hide button closes the panel, and the control
' button opens a shared control panel aimed at this form. Sort_Missions copies Ar_Missions into a
' DataTable and orders it by whichever Sort_* flag is set, with SortDir choosing the direction. It
' writes the ordered rows into Ar_FTRMissions and sizes the list to at most eight visible rows,
' adding a scrollbar for the rest. Display_SortBTN reads the same flags to highlight the matching
' sort buttons.
Partial Public Class Panel_Missions
    Inherits System.Windows.Forms.Form

    Private Sub Panel_info_MouseUp(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Panel_Info.MouseUp
        If drag = True Then
            drag = False
        End If
        ' SetPanelBounds runs before Left and Top are read, so the values stored below are the
        ' position after any adjustment it makes.
        If FreePanelPos = False Then SetPanelBounds(MonitorID, False)
        ' Row 25 of Ar_DBPanel is this panel's entry, with columns 3 and 4 holding left and top;
        ' DB_Panels_ModEntry is called after both are set.
        Ar_DBPanel(25, 3) = Me.Left
        Ar_DBPanel(25, 4) = Me.Top
        DB_Panels_ModEntry()
        ' An open control panel gets the new coordinates so its X and Y fields match what was just
        ' stored.
        If Panel_Cont.Visible = True Then
            Panel_Cont.ValueX.Text = Me.Left
            Panel_Cont.ValueY.Text = Me.Top
        End If
    End Sub

    Private Sub BTN_Hide_Click(sender As System.Object, e As System.EventArgs) Handles BTN_Hide.Click
        Close_Click()
        ChkEliteProcess()
        ED_Activate()
        Me.Hide()
        If ClassicUI = True Then
            Button_Dehighlight(Panel_Classic.BTN_Missions)
        Else
            Icon_DeHighlight(CL_Missions)
        End If
    End Sub

    Private Sub BTN_Control_Click(sender As Object, e As EventArgs) Handles BTN_Control.Click
        If Panel_Cont.Visible = False Then
            Play_Click()
            ' CTRPanel, CTRPN (25, the same row used in Ar_DBPanel) and CTRString are set before
            ' Show so the control panel knows which form it edits; while it is already visible, a
            ' click does not retarget it.
            CTRPanel = Me
            CTRPN = 25
            CTRString = Panel_Info.Text
            Panel_Cont.Show()
        End If
    End Sub

    Public Sub Display_SortBTN()
        Button_Dehighlight(SRT_System)
        Button_Dehighlight(SRT_Distance)
        Button_Dehighlight(SRT_Type)
        Button_Dehighlight(SRT_Time)
        Button_Dehighlight(SRT_Reward)
        ' Each flag is tested separately after all five buttons are reset, so every set flag gets
        ' highlighted.
        If Sort_Distance = True Then
            SRT_Distance.BackColor = VELRELIN_Color
            SRT_Distance.ForeColor = Color.Black
        End If
        If Sort_System = True Then
            SRT_System.BackColor = VELRELIN_Color
            SRT_System.ForeColor = Color.Black
        End If
        If Sort_Type = True Then
            SRT_Type.BackColor = VELRELIN_Color
            SRT_Type.ForeColor = Color.Black
        End If
        If Sort_Time = True Then
            SRT_Time.BackColor = VELRELIN_Color
            SRT_Time.ForeColor = Color.Black
        End If
        If Sort_Reward = True Then
            SRT_Reward.BackColor = VELRELIN_Color
            SRT_Reward.ForeColor = Color.Black
        End If
        Me.Refresh()
    End Sub

    Public Sub Sort_Missions()

        Dim Sort As String = ""
        Dim Fz As Integer = 0

        Dim dtInvent As New DataTable
        dtInvent.Columns.Add("MissionID")
        dtInvent.Columns.Add("MissionName")
        dtInvent.Columns.Add("MissionIconID", GetType(Integer))
        dtInvent.Columns.Add("MissionSystem")
        dtInvent.Columns.Add("MissionSystemID", GetType(Integer))
        dtInvent.Columns.Add("MissionStation")
        dtInvent.Columns.Add("MissionDistance", GetType(Decimal))
        dtInvent.Columns.Add("MissionExpire")
        dtInvent.Columns.Add("MissionInf")
        dtInvent.Columns.Add("MissionRep")
        dtInvent.Columns.Add("MissionReward", GetType(Decimal))
        dtInvent.Columns.Add("MissionStationID", GetType(Integer))

        ' Ar_Missions is read from index 0; column 5 is the key into Ar_StarDistance, and table
        ' columns follow the Rows.Add argument order, not the array columns.
        For f1 As Integer = 0 To AzMissions - 1
            Dim StarDistance As Decimal = Ar_StarDistance(Ar_Missions(f1, 5))
            dtInvent.Rows.Add(Ar_Missions(f1, 1), Ar_Missions(f1, 2), Ar_Missions(f1, 3), Ar_Missions(f1, 4), Ar_Missions(f1, 5), Ar_Missions(f1, 6), StarDistance, Ar_Missions(f1, 22), Ar_Missions(f1, 9), Ar_Missions(f1, 10), Ar_Missions(f1, 27), Ar_Missions(f1, 7))
        Next

        ' These blocks run in order (distance, system, time, type, reward), and each overwrites
        ' Sort, so the last set flag wins. Time and reward invert SortDir: 0 gives DESC for them
        ' and ASC for the rest. With no flag set, Sort stays empty and rows keep their Ar_Missions
        ' order.
        If Sort_Distance = True Then
            Sort = "MissionDistance"
            If SortDir = 0 Then
                Sort = Sort & " ASC"
            Else
                Sort = Sort & " DESC"
            End If
        End If
        If Sort_System = True Then
            Sort = "MissionSystem"
            If SortDir = 0 Then
                Sort = Sort & " ASC"
            Else
                Sort = Sort & " DESC"
            End If
        End If
        If Sort_Time = True Then
            Sort = "MissionExpire"
            If SortDir = 0 Then
                Sort = Sort & " DESC"
            Else
                Sort = Sort & " ASC"
            End If
        End If
        If Sort_Type = True Then
            Sort = "MissionName"
            If SortDir = 0 Then
                Sort = Sort & " ASC"
            Else
                Sort = Sort & " DESC"
            End If
        End If
        If Sort_Reward = True Then
            Sort = "MissionReward"
            If SortDir = 0 Then
                Sort = Sort & " DESC"
            Else
                Sort = Sort & " ASC"
            End If
        End If
        dv_stand = dtInvent.DefaultView
        dv_stand.Sort = Sort
        Dim dt_new As DataTable

        dt_new = dv_stand.ToTable()
        AzFTRMissions = dt_new.Rows.Count
        ' Fz is incremented before use, so rows fill indices 1 to AzFTRMissions and index 0 stays
        ' empty.
        ReDim Ar_FTRMissions(AzFTRMissions, 12)

        For Each dRow As DataRow In dt_new.Rows
            Fz = Fz + 1
            Ar_FTRMissions(Fz, 1) = dRow(0).ToString()
            Ar_FTRMissions(Fz, 2) = dRow(1).ToString()
            Ar_FTRMissions(Fz, 3) = CInt(dRow(2).ToString())
            Ar_FTRMissions(Fz, 4) = dRow(3).ToString()
            Ar_FTRMissions(Fz, 5) = CInt(dRow(4).ToString())
            Ar_FTRMissions(Fz, 6) = dRow(5).ToString()
            ' Column 7 takes the station ID from table column 11, and column 8 takes the distance
            ' from table column 6, so array and table columns differ from here on.
            Ar_FTRMissions(Fz, 7) = CInt(dRow(11).ToString())
            Ar_FTRMissions(Fz, 8) = TryCDec(dRow(6).ToString(), 0)
            Ar_FTRMissions(Fz, 9) = dRow(7).ToString()
            Ar_FTRMissions(Fz, 10) = dRow(8).ToString()
            Ar_FTRMissions(Fz, 11) = dRow(9).ToString()
            Ar_FTRMissions(Fz, 12) = dRow(10)
        Next
        ' For example, 5 missions fit the panel to MissInfo5 with no scrollbar, while 12 missions
        ' fit it to MissInfo8 and set the scrollbar Maximum to 4, the count beyond the first
        ' eight.
        If AzFTRMissions > 0 Then
            If AzFTRMissions < 9 Then
                SB_Missions.Value = 0
                SB_Missions.Maximum = 0
                SB_Missions.Visible = False
                ' The recursive Find relies on a control named MissInfoN existing for the count;
                ' indexing myPanel(0) fails if none is found.
                Dim myPanel() As Control = Me.Controls.Find("MissInfo" & AzFTRMissions, True)
                Me.Mission_Panel.Height = myPanel(0).Top + myPanel(0).Height + 5
            Else
                SB_Missions.Value = 0
                SB_Missions.Maximum = AzFTRMissions - 8
                SB_Missions.Visible = True
                Dim myPanel() As Control = Me.Controls.Find("MissInfo8", True)
                Me.Mission_Panel.Height = myPanel(0).Top + myPanel(0).Height + 5
            End If
        Else
            SB_Missions.Value = 0
            SB_Missions.Maximum = 0
            SB_Missions.Visible = False
            Dim myPanel() As Control = Me.Controls.Find("MissInfo1", True)
            Me.Mission_Panel.Height = myPanel(0).Top + myPanel(0).Height + 5
        End If
    End Sub

End Class
