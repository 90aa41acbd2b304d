' Builds the personal panel's bar graph of balance history, fades the newest bar, switches between
' total and session statistics, and turns the mission log into sorted client and target tables.
' Show_Graph maps history positions onto controls named "Bar" plus an index, and BarBlink's tick
' then recolours the bar at index AzHistory, clamped to 1–130, between the highlight colour and
' white. The stats and session buttons set Show_Session and button colours before calling
' UpdateBalance to redraw. The session Load button arms a two-step choice: its first click
' relabels Load and Save as ADD and REPLACE, and the next click on either restores the stored
' session. Both filter methods copy Ar_MissionHistory rows into a DataTable, sort them through the
' shared dv_stand view, and write the rows back into a 2-D array starting at row 0, with column 0
' left unused.
Partial Public Class Panel_Personal
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Bars are drawn from XLine upward, scaled so maxvalue fills maxbar pixels. maxvalue must be
    ''' nonzero, since the Decimal division throws on zero.
    ''' </summary>
    Public Sub Show_Graph(ID As Long, ValStart As Long, Valend As Long, maxvalue As Decimal, maxbar As Long)
        Dim i As Long
        Dim V As Decimal
        Dim StartOffset As Integer
        Dim BarName As String = "Bar"
        Dim ratio As Double

        ' Shifts positions so the last one, Valend+1, lands on Bar130. For example, Valend 200
        ' gives offset 70, so position 201 maps to Bar130 and position 71 maps to Bar0. When
        ' Valend is below 130, no shift is applied.
        StartOffset = Valend - 130
        If StartOffset < 0 Then StartOffset = 0

        For i = ValStart + 1 To Valend + 1
            ' Searches nested containers too. ctl(0) assumes a bar with that number exists.
            Dim ctl() As Control = Me.Controls.Find(BarName & i - StartOffset - 1, True)
            ' Resets any colour the blink timer left on this bar.
            ctl(0).BackColor = SystemColors.Highlight
            ' Positions up to AzHistory read stored history. The single position just past it
            ' shows the live session figure, and anything later is hidden.
            If i <= (AzHistory + 1) Then
                If i <= AzHistory Then
                    V = Ar_History(i, ID)
                Else
                    ' For ID 2 the live bar shows the player's total balance rather than a session
                    ' counter.
                    If ID = 2 Then V = Player.BalanceTotal
                    If ID = 3 Then V = Session_Bounty
                    If ID = 4 Then V = Session_Mission
                    If ID = 5 Then V = Session_Exploration
                    If ID = 6 Then V = Session_Trade
                    If ID = 7 Then V = Session_Combat
                    If ID = 8 Then V = Session_Smuggling
                    If ID = 9 Then V = Session_Powerplay
                    If ID = 10 Then V = Session_Shipyard
                    If ID = 11 Then V = Session_Module
                    If ID = 12 Then V = Session_Restock
                    If ID = 13 Then V = Session_Repair
                    If ID = 14 Then V = Session_Refuel
                    If ID = 15 Then V = Session_Fine
                    If ID = 16 Then V = Session_Loan
                    If ID = 17 Then V = Session_Crew
                    If ID = 18 Then V = Session_Donation
                    If ID = 19 Then V = Session_Gear
                    If ID = 20 Then V = Session_Travel
                End If
                ' Only the upper end is clamped, so a value above maxvalue draws a full-height
                ' bar.
                ratio = V / maxvalue
                If ratio > 1 Then ratio = 1

                ' For example, V 500, maxvalue 1000 and maxbar 120 give ratio 0.5, a height of 60,
                ' and a Top 60 pixels above XLine.
                ctl(0).Height = maxbar * ratio
                ctl(0).Top = XLine.Top - ctl(0).Height
                ctl(0).Visible = True
                ' The "#,###" format turns 1234567 into "1,234,567 CR.". A zero value formats as
                ' an empty number, leaving only " CR.".
                ToolTip1.SetToolTip(ctl(0), Format(V, "#,###") + " CR.")
            Else
                ctl(0).Visible = False
            End If
            ' Lets each bar repaint as it is set, rather than after the whole loop.
            Application.DoEvents()
        Next i

    End Sub

    ''' <summary>
    ''' Each tick moves every colour channel one fifth of the way between the highlight colour and
    ''' white. Setting BlinkInit restarts the cycle from the highlight colour, moving upward.
    ''' </summary>
    Private Sub Blinking_Tick(sender As Object, e As EventArgs) Handles BarBlink.Tick
        Dim idx As Long
        Dim BarName As String = "Bar"
        Dim r1 As Long = SystemColors.Highlight.R
        Dim g1 As Long = SystemColors.Highlight.G
        Dim b1 As Long = SystemColors.Highlight.B
        Dim r2 As Long = Color.White.R
        Dim g2 As Long = Color.White.G
        Dim b2 As Long = Color.White.B


        If BlinkInit = True Then
            rV = r1
            gV = g1
            bV = b1
            DiaBlinkDir = False
            BlinkInit = False
        End If

        If DiaBlinkDir = False Then
            rV = rV + ((r2 - r1) / 5)
            gV = gV + ((g2 - g1) / 5)
            bV = bV + ((b2 - b1) / 5)
            If rV > r2 Then rV = r2
            If gV > g2 Then gV = g2
            If bV > b2 Then bV = b2
            ' The up and down blocks are separate Ifs. So the tick on which all three channels
            ' reach white also flips direction and steps back down before painting.
            If rV = r2 And gV = g2 And bV = b2 Then DiaBlinkDir = True
        End If
        If DiaBlinkDir = True Then
            rV = rV - ((r2 - r1) / 5)
            gV = gV - ((g2 - g1) / 5)
            bV = bV - ((b2 - b1) / 5)
            If rV < r1 Then rV = r1
            If gV < g1 Then gV = g1
            If bV < b1 Then bV = b1
            ' Reaching the highlight colour flips back to rising, and the next tick starts
            ' brightening again.
            If rV = r1 And gV = g1 And bV = b1 Then DiaBlinkDir = False
        End If

        ' The clamp keeps the index within the names Bar1 to Bar130, even when history is empty or
        ' longer than the graph.
        idx = AzHistory
        If idx < 1 Then idx = 1
        If idx > 130 Then idx = 130
        Dim ctl() As Control = Me.Controls.Find(BarName & idx, True)
        ctl(0).BackColor = Color.FromArgb(rV, gV, bV)
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Switches the display to all-time totals, highlighting this button and dimming the session
    ''' button. UpdateBalance then redraws using Show_Session.
    ''' </summary>
    Private Sub BTN_Total_Click(sender As Object, e As EventArgs) Handles BTN_TotalStats.Click
        Play_Click()
        Button_Dehighlight(BTN_SessionStats)
        BTN_TotalStats.BackColor = VELRELIN_Color
        BTN_TotalStats.ForeColor = Color.Black
        Show_Session = False
        UpdateBalance()
    End Sub

    ''' <summary>
    ''' Mirror of the total-stats handler: selects session figures and redraws.
    ''' </summary>
    Private Sub BTN_SessionStats_Click(sender As Object, e As EventArgs) Handles BTN_SessionStats.Click
        Play_Click()
        Button_Dehighlight(BTN_TotalStats)
        BTN_SessionStats.BackColor = VELRELIN_Color
        BTN_SessionStats.ForeColor = Color.Black
        Show_Session = True
        UpdateBalance()
    End Sub

    ''' <summary>
    ''' The button's state is its caption, compared against CheckLang text, so captions must always
    ''' be set through CheckLang. From LOAD, one click only arms ADD here and REPLACE on the Save
    ''' button. ADD merges the stored session via Load_LastSessionStats(True) and then disarms both
    ''' buttons.
    ''' </summary>
    Private Sub BTN_SessionLoad_Click(sender As Object, e As EventArgs) Handles BTN_SessionLoad.Click
        If BTN_SessionLoad.Text = CheckLang("LOAD") Then
            BTN_SessionLoad.Text = CheckLang("ADD")
            BTN_SessionSave.Text = CheckLang("REPLACE")
            Button_Dehighlight(sender)
            Exit Sub
        ElseIf BTN_SessionLoad.Text = CheckLang("ADD") Then
            Load_LastSessionStats(True)
            Show_Session = True
            Button_Dehighlight(BTN_TotalStats)
            BTN_SessionStats.BackColor = VELRELIN_Color
            BTN_SessionStats.ForeColor = Color.Black
            UpdateBalance()
            BTN_SessionLoad.Text = CheckLang("RESTORED")
            BTN_SessionSave.Text = CheckLang("SAVE")
            ' Paints the RESTORED caption before the one-second Sleep, which blocks the UI thread.
            Application.DoEvents()
            Threading.Thread.Sleep(1000)
            BTN_SessionLoad.Text = CheckLang("LOAD")
            Button_Dehighlight(sender)
        End If
        Refresh()
    End Sub

    ''' <summary>
    ''' In the SAVE state this stores the current session and flashes STORED for a second; Exit Sub
    ''' skips the final Refresh. In the REPLACE state, armed by the Load button, it calls
    ''' Load_LastSessionStats(False), shows session figures, and resets both captions.
    ''' </summary>
    Private Sub BTN_SessionSave_Click(sender As Object, e As EventArgs) Handles BTN_SessionSave.Click
        If BTN_SessionSave.Text = CheckLang("SAVE") Then
            Save_LastSessionStats()
            BTN_SessionSave.Text = CheckLang("STORED")
            Application.DoEvents()
            Threading.Thread.Sleep(1000)
            BTN_SessionSave.Text = CheckLang("SAVE")
            Exit Sub
        ElseIf BTN_SessionSave.Text = CheckLang("REPLACE") Then
            Load_LastSessionStats(False)
            Show_Session = True
            Button_Dehighlight(BTN_TotalStats)
            BTN_SessionStats.BackColor = VELRELIN_Color
            BTN_SessionStats.ForeColor = Color.Black
            UpdateBalance()
            BTN_SessionSave.Text = CheckLang("RESTORED")
            BTN_SessionLoad.Text = CheckLang("LOAD")
            Application.DoEvents()
            Threading.Thread.Sleep(1000)
            BTN_SessionSave.Text = CheckLang("SAVE")
            Button_Dehighlight(sender)
        End If
        Refresh()
    End Sub


    ''' <summary>
    ''' Rebuilds Ar_FTRClients from the whole mission log, grouped by issuing faction with the
    ''' latest end first.
    ''' </summary>
    Public Sub Filter_MissionsClients()
        Dim i As Long


        Dim dt As DataTable = New DataTable
        dt.Columns.Add("MissionID", GetType(Int32))     '0
        dt.Columns.Add("MissionName")                   '1
        dt.Columns.Add("MissionStar")                   '2
        dt.Columns.Add("MissionStation")                '3
        dt.Columns.Add("MissionFaction")                '4
        dt.Columns.Add("MissionInf")                    '5
        dt.Columns.Add("MissionRep")                    '6
        dt.Columns.Add("MissionGoods")                  '7
        dt.Columns.Add("MissionGoodsCount", GetType(Int32))  '8
        dt.Columns.Add("MissionTarget")                 '9
        dt.Columns.Add("MissionTargetType")             '10
        dt.Columns.Add("MissionTargetFaction")          '11
        dt.Columns.Add("MissionKillCount", GetType(Int32)) '12
        dt.Columns.Add("MissionPassengersCount", GetType(Int32))         '13
        dt.Columns.Add("MissionPassengersVIP")          '14
        dt.Columns.Add("MissionPassengersWanted")       '15
        dt.Columns.Add("MissionPassengersType")         '16
        dt.Columns.Add("MissionStart")                  '17
        dt.Columns.Add("MissionEnd")                    '18
        dt.Columns.Add("MissionCompleted", GetType(Boolean))     '19
        dt.Columns.Add("MissionAborted", GetType(Boolean))       '20
        dt.Columns.Add("MissionReward")                 '21

        For n As Integer = 0 To AzMissionHistory - 1
            ' Rows with an empty mission name are skipped.
            If Ar_MissionHistory(n, 2) <> "" Then
                ' Values are listed in column order. Source 23 fills MissionStart and source 22
                ' fills MissionEnd. Typed columns convert on add, so a value that cannot become
                ' Int32 or Boolean makes Rows.Add throw.
                dt.Rows.Add(Ar_MissionHistory(n, 1),
                            Ar_MissionHistory(n, 2),
                            Ar_MissionHistory(n, 4),
                            Ar_MissionHistory(n, 6),
                            Ar_MissionHistory(n, 8),
                            Ar_MissionHistory(n, 9),
                            Ar_MissionHistory(n, 10),
                            Ar_MissionHistory(n, 11),
                            Ar_MissionHistory(n, 12),
                            Ar_MissionHistory(n, 13),
                            Ar_MissionHistory(n, 14),
                            Ar_MissionHistory(n, 15),
                            Ar_MissionHistory(n, 16),
                            Ar_MissionHistory(n, 17),
                            Ar_MissionHistory(n, 18),
                            Ar_MissionHistory(n, 19),
                            Ar_MissionHistory(n, 20),
                            Ar_MissionHistory(n, 23),
                            Ar_MissionHistory(n, 22),
                            Ar_MissionHistory(n, 24),
                            Ar_MissionHistory(n, 25),
                            Ar_MissionHistory(n, 26))
            End If
        Next n

        ' MissionEnd is a text column, so the descending order compares strings, not dates.
        Dim SortExpression As String = "MissionFaction ASC, MissionEnd DESC"
        ' dv_stand is a shared field and keeps this view after the method returns.
        ' Filter_MissionsTargets replaces it with its own view.
        dv_stand = dt.DefaultView
        dv_stand.Sort = SortExpression
        Dim sortedDT As DataTable = dv_stand.ToTable()

        AzFTRClients = sortedDT.Rows.Count

        ' Bounds are 0 to AzFTRClients, so one row beyond the data stays empty. An empty log gives
        ' a count of 0 and a single empty row.
        ReDim Ar_FTRClients(AzFTRClients, 22)

        For Each row As DataRow In sortedDT.Rows
            ' Array column k holds DataTable column k-1, and typed fields are converted back from
            ' their text.
            Ar_FTRClients(i, 1) = CInt(row.Item(0).ToString)
            Ar_FTRClients(i, 2) = row.Item(1).ToString
            Ar_FTRClients(i, 3) = row.Item(2).ToString
            Ar_FTRClients(i, 4) = row.Item(3).ToString
            Ar_FTRClients(i, 5) = row.Item(4).ToString
            Ar_FTRClients(i, 6) = row.Item(5).ToString
            Ar_FTRClients(i, 7) = row.Item(6).ToString
            Ar_FTRClients(i, 8) = row.Item(7).ToString
            Ar_FTRClients(i, 9) = CInt(row.Item(8).ToString)
            Ar_FTRClients(i, 10) = row.Item(9).ToString
            Ar_FTRClients(i, 11) = row.Item(10).ToString
            Ar_FTRClients(i, 12) = row.Item(11).ToString
            Ar_FTRClients(i, 13) = CInt(row.Item(12).ToString)
            Ar_FTRClients(i, 14) = CInt(row.Item(13).ToString)
            Ar_FTRClients(i, 15) = row.Item(14).ToString
            Ar_FTRClients(i, 16) = row.Item(15).ToString
            Ar_FTRClients(i, 17) = row.Item(16).ToString
            Ar_FTRClients(i, 18) = row.Item(17).ToString
            Ar_FTRClients(i, 19) = row.Item(18).ToString
            Ar_FTRClients(i, 20) = CBool(row.Item(19).ToString)
            Ar_FTRClients(i, 21) = CBool(row.Item(20).ToString)
            Ar_FTRClients(i, 22) = row.Item(21).ToString
            i = i + 1
        Next

    End Sub


    ''' <summary>
    ''' Builds Ar_FTRTargets the same way, but only from missions with a kill target, grouped by
    ''' target faction with the latest end first.
    ''' </summary>
    Public Sub Filter_MissionsTargets()
        Dim i As Long

        Dim dt As DataTable = New DataTable
        dt.Columns.Add("MissionID", GetType(Int32))     '0
        dt.Columns.Add("MissionName")                   '1
        dt.Columns.Add("MissionStar")                   '2
        dt.Columns.Add("MissionStation")                '3
        dt.Columns.Add("MissionFaction")                '4
        dt.Columns.Add("MissionInf")                    '5
        dt.Columns.Add("MissionRep")                    '6
        dt.Columns.Add("MissionTarget")                 '7
        dt.Columns.Add("MissionTargetType")             '8
        dt.Columns.Add("MissionTargetFaction")          '9
        dt.Columns.Add("MissionKillCount", GetType(Int32)) '10
        dt.Columns.Add("MissionStart")                  '11
        dt.Columns.Add("MissionEnd")                    '12
        dt.Columns.Add("MissionCompleted", GetType(Boolean))     '13
        dt.Columns.Add("MissionAborted", GetType(Boolean))       '14
        dt.Columns.Add("MissionReward")                 '15

        For n As Integer = 0 To AzMissionHistory - 1
            ' Source column 16 is the kill count, so missions with zero kills are left out along
            ' with unnamed ones.
            If (Ar_MissionHistory(n, 16) <> 0 And Ar_MissionHistory(n, 2) <> "") Then
                dt.Rows.Add(Ar_MissionHistory(n, 1),
                            Ar_MissionHistory(n, 2),
                            Ar_MissionHistory(n, 4),
                            Ar_MissionHistory(n, 6),
                            Ar_MissionHistory(n, 8),
                            Ar_MissionHistory(n, 9),
                            Ar_MissionHistory(n, 10),
                            Ar_MissionHistory(n, 13),
                            Ar_MissionHistory(n, 14),
                            Ar_MissionHistory(n, 15),
                            Ar_MissionHistory(n, 16),
                            Ar_MissionHistory(n, 23),
                            Ar_MissionHistory(n, 22),
                            Ar_MissionHistory(n, 24),
                            Ar_MissionHistory(n, 25),
                            Ar_MissionHistory(n, 26))
            End If
        Next n

        Dim SortExpression As String = "MissionTargetFaction ASC, MissionEnd DESC"
        dv_stand = dt.DefaultView
        dv_stand.Sort = SortExpression
        Dim sortedDT As DataTable = dv_stand.ToTable()

        AzFTRTargets = sortedDT.Rows.Count
        ' As in the client table, row indices run 0 to AzFTRTargets and the last row stays empty.
        ' Columns 1–16 mirror DataTable columns 0–15.
        ReDim Ar_FTRTargets(AzFTRTargets, 16)

        For Each row As DataRow In sortedDT.Rows
            Ar_FTRTargets(i, 1) = CInt(row.Item(0).ToString)
            Ar_FTRTargets(i, 2) = row.Item(1).ToString
            Ar_FTRTargets(i, 3) = row.Item(2).ToString
            Ar_FTRTargets(i, 4) = row.Item(3).ToString
            Ar_FTRTargets(i, 5) = row.Item(4).ToString
            Ar_FTRTargets(i, 6) = row.Item(5).ToString
            Ar_FTRTargets(i, 7) = row.Item(6).ToString
            Ar_FTRTargets(i, 8) = row.Item(7).ToString
            Ar_FTRTargets(i, 9) = row.Item(8).ToString
            Ar_FTRTargets(i, 10) = row.Item(9).ToString
            Ar_FTRTargets(i, 11) = CInt(row.Item(10).ToString)
            Ar_FTRTargets(i, 12) = row.Item(11).ToString
            Ar_FTRTargets(i, 13) = row.Item(12).ToString
            Ar_FTRTargets(i, 14) = CBool(row.Item(13).ToString)
            Ar_FTRTargets(i, 15) = CBool(row.Item(14).ToString)
            Ar_FTRTargets(i, 16) = row.Item(15).ToString
            i = i + 1
        Next

    End Sub

End Class
