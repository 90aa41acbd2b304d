' Provides the faction panel's stored-factions list, its row editors, its sort buttons and the
' sliding history chart. QRY_AllFactions reads one row per faction name from the SQLite file into
' Ar_FactionsInDB, and Show_AllFactionsInDB paints ten rows of it starting at the SB_Factions
' scroll position. A button counts as active when its BackColor equals VELRELIN_Color, and most
' handlers test that color to tell which view is showing. Editing and sorting share form-level
' flags such as EditMode, EditID, Sort_Fac_Name, Sort_Fac_Influence, Sort_Fac_Dir and BTN_AddRow
' with the rest of the partial class.
Imports System.Data.SQLite
Imports System.Threading
Partial Public Class Panel_Factions
    Inherits System.Windows.Forms.Form

    Private Sub State1_DoubleClick(sender As Object, e As EventArgs) Handles State1.DoubleClick, State2.DoubleClick, State3.DoubleClick, State4.DoubleClick, State5.DoubleClick, State6.DoubleClick, State7.DoubleClick, State8.DoubleClick, State9.DoubleClick, State10.DoubleClick
        ' State changes are offered only while BTN_Factions is not highlighted.
        If BTN_Factions.BackColor <> VELRELIN_Color Then

            Dim State As Control = CType(sender, Control)
            ' The row number comes from the last character of the control name, so "State10"
            ' yields 0, which is remapped to 10 below.
            Dim StateID As Long = Val(Strings.Right(State.Name, 1))

            If StateID = 0 Then
                StateID = 10
            End If

            EditMode = True
            ' EditID is the one-based position in the full list: a scroll value of 5 and a
            ' double-click on State3 give 8.
            EditID = SB_Factions.Value + StateID


            SS_LB_Data.Left = FRM_Factions.Left + State.Left
            SS_LB_Data.Width = State.Width
            SS_LB_Data.Items.Clear()

            SS_LB_Data.Items.Add(CL_None)

            SS_LB_Data.Items.Add(CL_Boom)
            SS_LB_Data.Items.Add(CL_Outbreak)
            SS_LB_Data.Items.Add(CL_Lockdown)
            SS_LB_Data.Items.Add(CL_CivilUnrest)
            SS_LB_Data.Items.Add(CL_War)
            SS_LB_Data.Items.Add(CL_CivilWar)
            SS_LB_Data.Items.Add(CL_Election)
            SS_LB_Data.Items.Add(CL_Retreat)
            SS_LB_Data.Items.Add(CL_Famine)
            SS_LB_Data.Items.Add(CL_Bust)
            SS_LB_Data.Items.Add(CL_Investment)
            SS_LB_Data.Items.Add(CL_Expansion)

            ' Sorting is switched on after the items are added, so CL_None is ordered
            ' alphabetically with the rest instead of staying first.
            SS_LB_Data.Sorted = True

            SS_LB_Data.Height = SS_LB_Data.PreferredHeight
            SS_LB_Data.Top = FRM_Factions.Top + State.Top + State.Height

            ' The list opens below the clicked cell unless it would run past the bottom of
            ' FRM_Factions, in which case it flips above the cell.
            If SS_LB_Data.Top + SS_LB_Data.Height > FRM_Factions.Top + FRM_Factions.Height Then
                SS_LB_Data.Top = FRM_Factions.Top + State.Top - SS_LB_Data.Height
            End If

            ' If it still doesn't fit above, it is centered vertically over the span from
            ' Influence1 to Influence10 and moved to the right of the cell.
            If SS_LB_Data.Top < FRM_Factions.Top Then
                SS_LB_Data.Top = CInt(FRM_Factions.Top + ((Influence10.Top + Influence10.Height) - (Influence1.Top) - SS_LB_Data.Height) / 2 + Influence1.Top)
                SS_LB_Data.Left = FRM_Factions.Left + State.Left + State.Width
            End If

            ' Saving is True only while Text is assigned, and that assignment selects the matching
            ' item and can raise the list box's selection events.
            Saving = True
            SS_LB_Data.Text = State.Text
            Saving = False

            SS_LB_Data.BringToFront()
            SS_LB_Data.Visible = True

        End If
    End Sub

    Private Sub BTN_Add_Click(sender As Object, e As EventArgs) Handles BTN_AddFaction.Click
        Play_Click()

        ' The button toggles: an editor that is already open means a cancel, which resets the add
        ' row and redraws the in-system list.
        If TB_Data.Visible = True Or SS_LB_Data.Visible = True Then

            BTN_AddRow = 0
            FacNameEnter = False

            BTN_AddFaction.Visible = False

            BTN_AddFaction.Image = My.Resources.ICO_Plus

            TB_Data.Visible = False
            SS_LB_Data.Visible = False

            Show_FactionsInSystem()
        Else

            Dim FName As String = "Faction"
            Dim FInfluence As String = "Influence"
            Dim FState As String = "State"
            Dim FGov As String = "Gov"
            Dim FAll As String = "All"

            ' Controls.Find searches nested containers too, and each result is indexed at (0), so
            ' every row number used in BTN_AddRow needs all five named controls.
            Dim X1() As Control = Me.Controls.Find(FName & BTN_AddRow, True)
            Dim X2() As Control = Me.Controls.Find(FInfluence & BTN_AddRow, True)
            Dim X3() As Control = Me.Controls.Find(FState & BTN_AddRow, True)
            Dim X4() As Control = Me.Controls.Find(FGov & BTN_AddRow, True)
            Dim X5() As Control = Me.Controls.Find(FAll & BTN_AddRow, True)

            BTN_AddFaction.Image = My.Resources.ICO_Minus

            FacNameEnter = True

            X1(0).Text = ""
            X1(0).Visible = True
            X2(0).Text = ""
            X2(0).Visible = True
            X3(0).Text = ""
            X3(0).Visible = True
            X4(0).Text = ""
            X4(0).Visible = True
            X5(0).Text = ""
            X5(0).Visible = True

            ' The text box sits 2 pixels inside the name cell and stops 5 pixels short of the
            ' influence column.
            TB_Data.Top = FRM_Factions.Top + X1(0).Top + 2
            TB_Data.Left = FRM_Factions.Left + X1(0).Left + 2
            TB_Data.Text = CheckLang("FACTION NAME")
            TB_Data.Width = (X2(0).Left) - (X1(0).Left) - 5
            TB_Data.BringToFront()
            TB_Data.TextAlign = HorizontalAlignment.Left
            ' The prompt text is selected so the first keystroke replaces it.
            TB_Data.SelectAll()
            TB_Data.Visible = True
            TB_Data.Focus()
        End If
    End Sub

    Private Sub BTN_AllFactions_Click(sender As Object, e As EventArgs) Handles BTN_AllFactions.Click
        ' A click while the stored list is already showing does nothing.
        If BTN_AllFactions.BackColor <> VELRELIN_Color Then
            Play_Click()

            Button_Dehighlight(BTN_Current)
            BTN_AllFactions.BackColor = VELRELIN_Color
            BTN_AllFactions.ForeColor = Color.Black
            BTN_AllFactions.Text = CL_PleaseWait
            ' DoEvents lets the "please wait" caption paint before the blocking query runs.
            Application.DoEvents()
            QRY_AllFactions()
            BTN_AllFactions.Text = CheckLang("STORED FACTIONS")
            Color_SRT_Fac_Buttons()
            Show_AllFactionsInDB()
        End If
    End Sub

    ''' <summary>
    ''' Fills Ar_FactionsInDB with one entry per distinct faction name, followed factions first and
    ''' then the rest, each group ordered by name in the direction set by Sort_Fac_Dir. Columns 1 to
    ''' 10 hold the ten database values in DataTable column order, and column 0 is left unused. It
    ''' also resets the scroll bar for the new count.
    ''' </summary>
    Public Sub QRY_AllFactions()

        Dim Faction_DB_File = "Data Source=" & AppPath & "\DB\VELRELIN_Factions.db;"
        Dim Z As Long
        Dim I As Long
        Dim I2 As Long = 0
        Dim Q As String = ""
        Dim Q2 As String = ""
        Dim FollowedC As Integer = AzTrackFaction
        Dim FollowedID As Integer = 0
        Dim Dt As DataTable

        ' The stored list is always ordered by name, so the sort flags are forced to match before
        ' the buttons are recolored.
        Sort_Fac_Name = True
        Sort_Fac_Influence = False

        Dt = New DataTable
        Dt.Columns.Add("FactionName")
        Dt.Columns.Add("StarID", System.Type.GetType("System.Int32"))
        Dt.Columns.Add("StarName")
        Dt.Columns.Add("FactionState")
        Dt.Columns.Add("Gov")
        Dt.Columns.Add("Inf", System.Type.GetType("System.Decimal"))
        Dt.Columns.Add("Alleg")
        Dt.Columns.Add("LDate", System.Type.GetType("System.Int32"))
        Dt.Columns.Add("LTime")
        Dt.Columns.Add("Progress", System.Type.GetType("System.Int32"))
        Dt.Columns.Add("FactionFollow", System.Type.GetType("System.Int32"))

        Dim View As DataView
        Dim Rows As DataTable

        Using Faction_DB = New SQLiteConnection(Faction_DB_File)

            Faction_DB.Open()

            Q = "SELECT COUNT(DISTINCT FactionName) FROM public_Factions"

            Using Faction_Comm = New SQLiteCommand(Q, Faction_DB)
                ' The distinct count sizes the array and is also the number of rows read from the
                ' grouped query.
                AzFactionsInDB = Convert.ToInt32(Faction_Comm.ExecuteScalar)
            End Using
        End Using

        ' With GROUP BY and SELECT *, SQLite takes the other column values for each name from one
        ' of that name's rows.
        Q = "SELECT * FROM public_Factions GROUP BY FactionName ORDER BY FactionName ASC"

        ' ReDim takes upper bounds, so the array has AzFactionsInDB + 1 rows and 11 columns.
        ReDim Ar_FactionsInDB(AzFactionsInDB, 10)

        Using Faction_DB = New SQLiteConnection(Faction_DB_File)
            Faction_DB.Open()
            Using Faction_Comm = New SQLiteCommand(Q, Faction_DB)
                Using Faction_Read = Faction_Comm.ExecuteReader
                    For Z = 0 To AzFactionsInDB - 1
                        Faction_Read.Read()
                        Application.DoEvents()

                        FollowedID = 0

                        ' FollowedC counts down as tracked names are matched, and once every
                        ' tracked faction is found, the inner scan is skipped for the remaining
                        ' rows.
                        If FollowedC > 0 Then
                            For I = 1 To AzTrackFaction
                                If Ar_TrackFaction(I) = Faction_Read.GetValue(0) Then
                                    FollowedID = 1
                                    FollowedC = FollowedC - 1
                                    Exit For
                                End If
                            Next
                        End If

                        Dt.Rows.Add(Faction_Read.GetValue(0), Faction_Read.GetValue(1), Faction_Read.GetValue(2), Faction_Read.GetValue(3), Faction_Read.GetValue(4), Faction_Read.GetValue(5), Faction_Read.GetValue(6), Faction_Read.GetValue(7), Faction_Read.GetValue(8), Faction_Read.GetValue(9), FollowedID)
                    Next
                End Using
            End Using
        End Using

        If Sort_Fac_Dir = 0 Then
            Q2 = "FactionName ASC"
        Else
            Q2 = "FactionName DESC"
        End If

        I2 = 0

        View = Dt.DefaultView

        ' The sort is set before each RowFilter, so both filtered copies come out ordered by name.
        View.Sort = Q2

        ' Followed rows are copied first. With factions A, B and C, B followed and ascending
        ' order, the array becomes B, A, C.
        View.RowFilter = "FactionFollow = 1"
        Rows = View.ToTable
        For Each R As DataRow In Rows.Rows
            Ar_FactionsInDB(I2, 1) = R(0).ToString
            Ar_FactionsInDB(I2, 2) = CInt(R(1).ToString)
            Ar_FactionsInDB(I2, 3) = R(2).ToString
            Ar_FactionsInDB(I2, 4) = R(3).ToString
            Ar_FactionsInDB(I2, 5) = R(4).ToString
            ' Influence goes through TryCDec with a fallback of 0. The integer columns use CInt
            ' and have no such fallback.
            Ar_FactionsInDB(I2, 6) = TryCDec(R(5).ToString, 0)
            Ar_FactionsInDB(I2, 7) = R(6).ToString
            Ar_FactionsInDB(I2, 8) = CInt(R(7).ToString)
            Ar_FactionsInDB(I2, 9) = R(8).ToString
            Ar_FactionsInDB(I2, 10) = CInt(R(9).ToString)

            I2 = I2 + 1
        Next

        ' I2 is not reset, so unfollowed rows continue directly after the followed ones.
        View.RowFilter = "FactionFollow = 0"
        Rows = New DataTable
        Rows = View.ToTable
        For Each R As DataRow In Rows.Rows
            Ar_FactionsInDB(I2, 1) = R(0).ToString
            Ar_FactionsInDB(I2, 2) = CInt(R(1).ToString)
            Ar_FactionsInDB(I2, 3) = R(2).ToString
            Ar_FactionsInDB(I2, 4) = R(3).ToString
            Ar_FactionsInDB(I2, 5) = R(4).ToString
            Ar_FactionsInDB(I2, 6) = TryCDec(R(5).ToString, 0)
            Ar_FactionsInDB(I2, 7) = R(6).ToString
            Ar_FactionsInDB(I2, 8) = CInt(R(7).ToString)
            Ar_FactionsInDB(I2, 9) = R(8).ToString
            Ar_FactionsInDB(I2, 10) = CInt(R(9).ToString)

            I2 = I2 + 1
        Next

        ' Ten rows are visible at once, so scrolling is needed only from 11 factions up. With 25
        ' factions, Maximum becomes 15.
        If AzFactionsInDB < 11 Then
            SB_Factions.Maximum = 0
            SB_Factions.Value = 0
            SB_Factions.Enabled = False
        Else
            SB_Factions.Maximum = AzFactionsInDB - 10
            SB_Factions.Value = 0
            SB_Factions.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Paints the ten visible slots from the scroll position. With scroll value I, slot n shows
    ''' array row I + n - 1, and slots past AzFactionsInDB are hidden.
    ''' </summary>
    Public Sub Show_AllFactionsInDB()
        Dim FTR_Title As String = "TR_Select"
        Dim PROGRESS As String = "Progress"
        Dim FName As String = "Faction"
        Dim FInfluence As String = "Influence"
        Dim FState As String = "State"
        Dim FGov As String = "Gov"
        Dim FAll As String = "All"

        Dim I As Integer = SB_Factions.Value
        Dim C As Integer = 0
        Dim I2 As Integer = 0

        For C = I + 1 To I + 10
            Dim X0() As Control = Me.Controls.Find(FTR_Title & (C - I), True)
            Dim X0A() As Control = Me.Controls.Find(PROGRESS & (C - I) & "_WD3", True)
            Dim X1() As Control = Me.Controls.Find(FName & (C - I), True)
            Dim X2() As Control = Me.Controls.Find(FInfluence & (C - I), True)
            Dim X3() As Control = Me.Controls.Find(FState & (C - I), True)
            Dim X4() As Control = Me.Controls.Find(FGov & (C - I), True)
            Dim X5() As Control = Me.Controls.Find(FAll & (C - I), True)

            ' Every slot is reset to the default colors first, so a highlight from an earlier
            ' scroll position doesn't carry over. The progress bar is always hidden in this view.
            X0(0).Text = ""
            X0(0).BackColor = Color.Black
            X0(0).ForeColor = Color.White
            X0A(0).Visible = False

            X1(0).ForeColor = VELRELIN_Color
            X1(0).BackColor = VELRELIN_Color_Dark
            X2(0).ForeColor = VELRELIN_Color
            X2(0).BackColor = VELRELIN_Color_Dark
            X3(0).ForeColor = VELRELIN_Color
            X3(0).BackColor = VELRELIN_Color_Dark
            X4(0).ForeColor = VELRELIN_Color
            X4(0).BackColor = VELRELIN_Color_Dark
            X5(0).ForeColor = VELRELIN_Color
            X5(0).BackColor = VELRELIN_Color_Dark

            If C <= AzFactionsInDB Then
                If AzTrackFaction > 0 Then
                    For I2 = 1 To AzTrackFaction
                        ' A name found in Ar_TrackFaction gets the marker text in its TR_Select
                        ' cell and white text in all five cells.
                        If Ar_FactionsInDB(C - 1, 1) = Ar_TrackFaction(I2) Then
                            X0(0).Text = "ü"
                            X1(0).ForeColor = Color.White
                            X2(0).ForeColor = Color.White
                            X3(0).ForeColor = Color.White
                            X4(0).ForeColor = Color.White
                            X5(0).ForeColor = Color.White
                            Exit For
                        End If
                    Next
                End If

                X0(0).Visible = True
                X1(0).Text = CStr(Ar_FactionsInDB(C - 1, 1))
                X1(0).Visible = True
                ' Influence and State cells show dashes in this view. Government and allegiance
                ' are passed through CheckLang.
                X2(0).Text = "---"
                X2(0).Visible = True
                X3(0).Text = "---"
                X3(0).Visible = True
                X4(0).Text = CheckLang(CStr(Ar_FactionsInDB(C - 1, 5)))
                X4(0).Visible = True
                X5(0).Text = CheckLang(CStr(Ar_FactionsInDB(C - 1, 7)))
                X5(0).Visible = True
            Else
                X0(0).Visible = False
                X1(0).Visible = False
                X2(0).Visible = False
                X3(0).Visible = False
                X4(0).Visible = False
                X5(0).Visible = False
            End If
        Next
    End Sub

    ''' <summary>
    ''' Highlights whichever sort button is active and dehighlights the other, according to the two
    ''' sort flags.
    ''' </summary>
    Public Sub Color_SRT_Fac_Buttons()
        If Sort_Fac_Name = False Then
            Button_Dehighlight(SRT_Fac_Name)
        Else
            SRT_Fac_Name.BackColor = VELRELIN_Color
            SRT_Fac_Name.ForeColor = Color.Black
        End If

        If Sort_Fac_Influence = False Then
            Button_Dehighlight(SRT_Fac_Influence)
        Else
            SRT_Fac_Influence.BackColor = VELRELIN_Color
            SRT_Fac_Influence.ForeColor = Color.Black
        End If
    End Sub

    Private Sub SRT_Fac_Name_Click(sender As Object, e As EventArgs) Handles SRT_Fac_Name.Click
        Play_Click()

        ' Clicking the already active sort button flips the direction, while switching from the
        ' other sort starts ascending.
        If Sort_Fac_Name = True Then
            If Sort_Fac_Dir = 0 Then
                Sort_Fac_Dir = 1
            Else
                Sort_Fac_Dir = 0
            End If
        Else
            Sort_Fac_Dir = 0
        End If

        Sort_Fac_Name = True
        Sort_Fac_Influence = False

        ' When both the stored-list and faction buttons are highlighted, the database list is
        ' queried again in the new order. Otherwise the in-system list is re-sorted and redrawn.
        If BTN_AllFactions.BackColor = VELRELIN_Color And BTN_Factions.BackColor = VELRELIN_Color Then
            QRY_AllFactions()
            Color_SRT_Fac_Buttons()
            Show_AllFactionsInDB()

        Else
            Color_SRT_Fac_Buttons()
            Sort_FactionsInSystem()
            Show_FactionsInSystem()
        End If
    End Sub

    Private Sub SRT_Fac_Influence_Click(sender As Object, e As EventArgs) Handles SRT_Fac_Influence.Click
        ' Influence sorting is ignored while the stored list is shown.
        If BTN_AllFactions.BackColor <> VELRELIN_Color Then
            Play_Click()
            If Sort_Fac_Influence = True Then
                If Sort_Fac_Dir = 0 Then
                    Sort_Fac_Dir = 1
                Else
                    Sort_Fac_Dir = 0
                End If
            Else
                Sort_Fac_Dir = 0
            End If

            Sort_Fac_Name = False
            Sort_Fac_Influence = True

            If BTN_AllFactions.BackColor = VELRELIN_Color And BTN_Factions.BackColor = VELRELIN_Color Then
                QRY_AllFactions()
                Color_SRT_Fac_Buttons()
                Show_AllFactionsInDB()
            Else
                Color_SRT_Fac_Buttons()
                Sort_FactionsInSystem()
                Show_FactionsInSystem()
            End If
        End If
    End Sub

    Private Sub SORT_Fac_MouseLeave(sender As Object, e As EventArgs) Handles SRT_Fac_Name.MouseLeave, SRT_Fac_Influence.MouseLeave
        Dim CO As Control = CType(sender, Control)

        ' Leaving an active sort button keeps its highlight, and only an inactive one is
        ' dehighlighted.
        If CO.Name = "SRT_Fac_Name" And Sort_Fac_Name = True Then
        ElseIf CO.Name = "SRT_Fac_Influence" And Sort_Fac_Influence = True Then
        Else
            Button_Dehighlight(CType(sender, Control))
        End If
    End Sub

    Private Sub SORT_Fac_MouseMove(sender As Object, e As MouseEventArgs) Handles SRT_Fac_Name.MouseMove, SRT_Fac_Influence.MouseMove
        Dim CO As Control = CType(sender, Control)

        ' Hover highlighting applies only to inactive sort buttons, and only while the stored list
        ' isn't shown.
        If CO.BackColor <> VELRELIN_Color And BTN_AllFactions.BackColor <> VELRELIN_Color Then
            If CO.Name = "SRT_Fac_Name" And Sort_Fac_Name = True Then
            ElseIf CO.Name = "SRT_Fac_Influence" And Sort_Fac_Influence = True Then
            Else
                Button_Highlight(CType(sender, Control))
            End If
        End If
    End Sub

    Private Sub BTN_History_Click(sender As Object, e As EventArgs) Handles BTN_History.Click
        Play_Click()

        ' A visible chart is slid down in 10-pixel steps until it passes the bottom of
        ' FRM_Factions by 6 pixels, then hidden. DoEvents and the 10 ms pause make each step
        ' paint.
        If FactionChart.Visible = True Then
            BTN_7Days.Visible = False
            BTN_14Days.Visible = False
            BTN_28Days.Visible = False
            For I = FactionChart.Top To FRM_Factions.Height + 6 Step +10
                FactionChart.Top = I
                Application.DoEvents()
                Thread.Sleep(10)
            Next
            FactionChart.Visible = False

            Button_Dehighlight(CType(sender, Control))
            BTN_History.Text = CheckLang("SHOW HISTORY")
        Else
            FactionChart.BringToFront()

            ' The chart is filled before it becomes visible and slides up from below the panel.
            Show_FactionChart()

            FactionChart.Visible = True
            For I = FRM_Factions.Height + 6 To 0 Step -10
                FactionChart.Top = I
                Application.DoEvents()
                Thread.Sleep(10)
            Next

            ' The loop can stop short of zero: with a height of 395 it starts at 401 and ends at
            ' 1, so Top is set to 0 explicitly.
            FactionChart.Top = 0
            BTN_History.Text = CheckLang("HIDE") & " " & CheckLang("HISTORY")

            BTN_7Days.Visible = True
            BTN_14Days.Visible = True
            BTN_28Days.Visible = True

            ' TimeFrame values 30, 16 and 9 highlight the 28-, 14- and 7-day buttons. Other values
            ' leave all three as they are.
            If TimeFrame = 30 Then
                BTN_28Days.BackColor = VELRELIN_Color
                BTN_28Days.ForeColor = Color.Black
            End If

            If TimeFrame = 16 Then
                BTN_14Days.BackColor = VELRELIN_Color
                BTN_14Days.ForeColor = Color.Black
            End If

            If TimeFrame = 9 Then
                BTN_7Days.BackColor = VELRELIN_Color
                BTN_7Days.ForeColor = Color.Black
            End If
        End If
    End Sub

    Private Sub BTN_History_MouseLeave(sender As Object, e As EventArgs) Handles BTN_History.MouseLeave
        ' The history button stays highlighted while the chart is open.
        If FactionChart.Visible = False Then
            Button_Dehighlight(CType(sender, Control))
        End If
    End Sub

    Private Sub BTN_History_MouseMove(sender As Object, e As MouseEventArgs) Handles BTN_History.MouseMove
        Button_Highlight(CType(sender, Control))
    End Sub
End Class
