' Shows the factions of one star system as a scrollable ten-row grid and lets the user mark
' factions for tracking. QRY_FactionsInSystem reads a star's rows from the local SQLite faction
' database into Ar_FactionList. Sort_FactionsInSystem reorders that list through a DataView and
' resets the scrollbar, and Show_FactionsInSystem paints the rows selected by the scrollbar
' offset. Grid cells are found by name prefix plus row number 1 to 10, so a control's name decides
' its row. Clicking a row adds or removes the faction in Ar_TrackFaction, resynchronises the
' auto-destination faction bitmask, redraws the grid and saves player data.
Imports System.Data.SQLite

Partial Public Class Panel_Factions
    Inherits System.Windows.Forms.Form

    'STARSYSTEM TAB ###########################################################################



    Public Ar_FactionList As Object


    ''' <summary>
    ''' Highlights a sort header on hover unless it is already drawn as active, the all-factions
    ''' view is on, or that header is the sort currently in force.
    ''' </summary>
    Private Sub SORT_SS_MouseMove(sender As Object, e As MouseEventArgs) Handles SRT_SS_Influence.MouseMove, SRT_SS_Name.MouseMove
        Dim Source As Control = CType(sender, Control)
        If Source.BackColor <> VELRELIN_Color And BTN_AllFactions.BackColor <> VELRELIN_Color Then
            If Source.Name = "SRT_SS_Name" And Sort_SS_Name = True Then Exit Sub
            If Source.Name = "SRT_SS_Influence" And Sort_SS_Influence = True Then Exit Sub
            Button_Highlight(CType(sender, Control))
        End If
    End Sub
    
   
    ''' <summary>
    ''' Toggles tracking of the faction in the clicked row, then redraws and persists. It only acts
    ''' while BTN_Factions is the active mode.
    ''' </summary>
    Private Sub Faction_Click(sender As Object, e As EventArgs) Handles TR_Select1.Click, Faction1.Click, Gov1.Click, State1.Click, All1.Click, Influence1.Click, TR_Select10.Click, Faction10.Click, Gov10.Click, State10.Click, All10.Click, Influence10.Click, TR_Select3.Click, Faction3.Click, Gov3.Click, State3.Click, All3.Click, Influence3.Click, TR_Select2.Click, Faction2.Click, Gov2.Click, State2.Click, All2.Click, Influence2.Click, TR_Select5.Click, Faction5.Click, Gov5.Click, State5.Click, All5.Click, Influence5.Click, TR_Select4.Click, Faction4.Click, Gov4.Click, State4.Click, All4.Click, Influence4.Click, TR_Select7.Click, Faction7.Click, Gov7.Click, State7.Click, All7.Click, Influence7.Click, TR_Select6.Click, Faction6.Click, Gov6.Click, State6.Click, All6.Click, Influence6.Click, TR_Select9.Click, Faction9.Click, Gov9.Click, State9.Click, All9.Click, Influence9.Click, TR_Select8.Click, Faction8.Click, Gov8.Click, State8.Click, All8.Click, Influence8.Click
        If BTN_Factions.BackColor <> VELRELIN_Color Then Exit Sub
        ' Takes the row from the last character of the control name: "Gov7" gives 7, while
        ' "Faction10" ends in "0", and Val gives 0, which is mapped to 10.
        Dim SC As Long = CLng(Val(Strings.Right(CType(sender, Control).Name, 1)))
        If SC = 0 Then SC = 10
        Dim Offset As Integer = SB_Factions.Value
        Dim Ar_TR() As Control = Controls.Find("TR_Select" & SC, True)
        Dim Ar_FC() As Control = Controls.Find("Faction" & SC, True)
        ' "ü" is the same marker Show_FactionsInSystem writes into the tick cell of tracked
        ' factions, so it tells whether this click removes or adds.
        If Ar_TR(0).Text = "ü" Then
            ' Removal compacts the 1-based list: entries equal to this faction are cleared and the
            ' rest are packed from index 1, e.g. A,B,C minus B leaves A,C with a count of 2.
            Dim Temp_Ar(AzTrackFaction - 1) As String
            Dim x As Integer = 0
            For i = 1 To AzTrackFaction
                If Ar_TrackFaction(i) = Ar_FC(0).Text Then Ar_TrackFaction(i) = Nothing
                If Ar_TrackFaction(i) <> Nothing Then
                    x = x + 1
                    Temp_Ar(x) = Ar_TrackFaction(i)
                End If
            Next
            AzTrackFaction = x
            ' ReDim without Preserve wipes all 100 slots before the packed names are copied back.
            ' Index 0 stays unused.
            ReDim Ar_TrackFaction(99)
            For i = 1 To AzTrackFaction
                Ar_TrackFaction(i) = Temp_Ar(i)
            Next
            Ar_TR(0).Text = ""
            ' The button for the selected set is offered only while two or more factions are
            ' tracked.
            If AzTrackFaction < 2 Then BTN_Faction_Selected_WD3.Visible = False
        Else
            ' Slots 1 to 99 of Ar_TrackFaction are the only ones filled, so 99 is the cap.
            If AzTrackFaction = 99 Then Exit Sub
            For i = 1 To AzTrackFaction
                ' A faction that is already tracked is not added a second time.
                If Ar_TrackFaction(i) = Ar_FC(0).Text Then Exit Sub
            Next
            AzTrackFaction = AzTrackFaction + 1
            Ar_TrackFaction(AzTrackFaction) = Ar_FC(0).Text
            Ar_TR(0).Text = "ü"
            If AzTrackFaction > 1 Then BTN_Faction_Selected_WD3.Visible = True
        End If

        ' Filter.Faction is a bitmask with bit i standing for tracked faction i+1. A mask at or
        ' above 2^count points past the list and is reset to 0. Example: with 2 tracked factions,
        ' a mask of 5 is at least 4, so it resets.
        If AzTrackFaction > 0 Then
            If ShipDestination.Filter.Faction >= (2 ^ AzTrackFaction) Then
                Panel_EventReporter.EventBar(CheckLang("AUTO-DESTINATION FILTER RESET"), 1, 0, 1000)
                ShipDestination.Filter.Faction = 0
            Else
                ' Expands the mask into one 0/1 flag per tracked faction. A zero mask clears all
                ' flags. With 3 tracked factions and a mask of 5 (binary 101), the flags become
                ' 1,0,1.
                ReDim Auto_DES_Factions(AzTrackFaction - 1)
                For i = 0 To AzTrackFaction - 1
                    If ShipDestination.Filter.Faction = 0 Then
                        Auto_DES_Factions(i) = 0
                    Else
                        If (ShipDestination.Filter.Faction And (2 ^ i)) Then
                            Auto_DES_Factions(i) = 1
                        Else
                            Auto_DES_Factions(i) = 0
                        End If
                    End If
                Next
            End If
        End If

        ' Redraws in whichever view is active, so the tick marks and the white text match the new
        ' tracking list, then saves it.
        Play_Click()
        Fill_FactionButtons()
        If BTN_AllFactions.BackColor = VELRELIN_Color Then
            Show_AllFactionsInDB()
        Else
            Show_FactionsInSystem()
        End If
        Save_Player_Data()
        Refresh()
    End Sub

    ''' <summary>
    ''' Moves the row highlight bar onto the hovered row. The sound and the move happen only when
    ''' the bar sits elsewhere or is hidden, so repeated MouseMove events on the same row stay
    ''' silent.
    ''' </summary>
    Private Sub Faction_MouseMove(sender As Object, e As MouseEventArgs) Handles TR_Select1.MouseMove, Faction1.MouseMove, Gov1.MouseMove, State1.MouseMove, All1.MouseMove, Influence1.MouseMove, TR_Select10.MouseMove, Faction10.MouseMove, Gov10.MouseMove, State10.MouseMove, All10.MouseMove, Influence10.MouseMove, TR_Select9.MouseMove, Faction9.MouseMove, Gov9.MouseMove, State9.MouseMove, All9.MouseMove, Influence9.MouseMove, TR_Select8.MouseMove, Faction8.MouseMove, Gov8.MouseMove, State8.MouseMove, All8.MouseMove, Influence8.MouseMove, TR_Select7.MouseMove, Faction7.MouseMove, Gov7.MouseMove, State7.MouseMove, All7.MouseMove, Influence7.MouseMove, TR_Select6.MouseMove, Faction6.MouseMove, Gov6.MouseMove, State6.MouseMove, All6.MouseMove, Influence6.MouseMove, TR_Select5.MouseMove, Faction5.MouseMove, Gov5.MouseMove, State5.MouseMove, All5.MouseMove, Influence5.MouseMove, TR_Select4.MouseMove, Faction4.MouseMove, Gov4.MouseMove, State4.MouseMove, All4.MouseMove, Influence4.MouseMove, TR_Select3.MouseMove, Faction3.MouseMove, Gov3.MouseMove, State3.MouseMove, All3.MouseMove, Influence3.MouseMove, TR_Select2.MouseMove, Faction2.MouseMove, Gov2.MouseMove, State2.MouseMove, All2.MouseMove, Influence2.MouseMove, Progress1_WD3.MouseMove, Progress2_WD3.MouseMove, Progress10_WD3.MouseMove, Progress3_WD3.MouseMove, Progress9_WD3.MouseMove, Progress4_WD3.MouseMove, Progress8_WD3.MouseMove, Progress5_WD3.MouseMove, Progress7_WD3.MouseMove, Progress6_WD3.MouseMove
        Dim SC As Long = CLng(Val(Strings.Right(CType(sender, Control).Name, 1)))
        If SC = 0 Then SC = 10
        Dim Ar_SB() As Control = Controls.Find("Faction" & SC, True)
        If Faction_Row_Highlight.Top <> Ar_SB(0).Top - 3 Or Faction_Row_Highlight.Visible = False Then
            Play_List()
            Faction_Row_Highlight.Top = Ar_SB(0).Top - 3
            Faction_Row_Highlight.Left = Ar_SB(0).Left - 3
            Faction_Row_Highlight.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Hides the bar only if it is not on the sender's row. Leaving one cell for another cell of
    ''' the same row therefore keeps it shown.
    ''' </summary>
    Private Sub Faction_MouseLeave(sender As Object, e As EventArgs) Handles TR_Select1.MouseLeave, Faction1.MouseLeave, Gov1.MouseLeave, State1.MouseLeave, All1.MouseLeave, Influence1.MouseLeave, TR_Select10.MouseLeave, Faction10.MouseLeave, Gov10.MouseLeave, State10.MouseLeave, All10.MouseLeave, Influence10.MouseLeave, TR_Select9.MouseLeave, Faction9.MouseLeave, Gov9.MouseLeave, State9.MouseLeave, All9.MouseLeave, Influence9.MouseLeave, TR_Select8.MouseLeave, Faction8.MouseLeave, Gov8.MouseLeave, State8.MouseLeave, All8.MouseLeave, Influence8.MouseLeave, TR_Select7.MouseLeave, Faction7.MouseLeave, Gov7.MouseLeave, State7.MouseLeave, All7.MouseLeave, Influence7.MouseLeave, TR_Select6.MouseLeave, Faction6.MouseLeave, Gov6.MouseLeave, State6.MouseLeave, All6.MouseLeave, Influence6.MouseLeave, TR_Select5.MouseLeave, Faction5.MouseLeave, Gov5.MouseLeave, State5.MouseLeave, All5.MouseLeave, Influence5.MouseLeave, TR_Select4.MouseLeave, Faction4.MouseLeave, Gov4.MouseLeave, State4.MouseLeave, All4.MouseLeave, Influence4.MouseLeave, TR_Select3.MouseLeave, Faction3.MouseLeave, Gov3.MouseLeave, State3.MouseLeave, All3.MouseLeave, Influence3.MouseLeave, TR_Select2.MouseLeave, Faction2.MouseLeave, Gov2.MouseLeave, State2.MouseLeave, All2.MouseLeave, Influence2.MouseLeave, Progress1_WD3.MouseLeave, Progress2_WD3.MouseLeave, Progress10_WD3.MouseLeave, Progress3_WD3.MouseLeave, Progress9_WD3.MouseLeave, Progress4_WD3.MouseLeave, Progress8_WD3.MouseLeave, Progress5_WD3.MouseLeave, Progress7_WD3.MouseLeave, Progress6_WD3.MouseLeave
        Dim SC As Long = CLng(Val(Strings.Right(CType(sender, Control).Name, 1)))
        If SC = 0 Then SC = 10
        Dim Ar_SB() As Control = Controls.Find("Faction" & SC, True)
        If Faction_Row_Highlight.Top <> Ar_SB(0).Top - 3 Then
            Faction_Row_Highlight.Visible = False
            Faction_Row_Highlight.Top = 0
        End If
    End Sub


    ''' <summary>
    ''' Switches to the current-system view: it marks BTN_Current active, drops the all-factions
    ''' highlight, recolours the sort headers, then re-sorts and redraws.
    ''' </summary>
    Private Sub BTN_Current_Click(sender As Object, e As EventArgs) Handles BTN_Current.Click
        If BTN_Current.BackColor <> VELRELIN_Color Then
            Play_Click()
            BTN_Current.BackColor = VELRELIN_Color
            BTN_Current.ForeColor = Color.Black
            Button_Dehighlight(BTN_AllFactions)
            Color_SRT_Fac_Buttons()
            Sort_FactionsInSystem()
            Show_FactionsInSystem()

        End If
    End Sub

    ''' <summary>
    ''' Runs two queries on separate connections. A COUNT first sizes Ar_FactionList, then SELECT *
    ''' fills it. Both bind the star name as a parameter, so it is never spliced into the SQL text.
    ''' </summary>
    Sub QRY_FactionsInSystem(StarName As String)
        Dim SQLconnection As String = "Data Source=" & AppPath & "\DB\" & "VELRELIN_Factions.db;"
        Dim SQLcommand As String = ""
        Dim B As System.Int64
        Dim C As System.Int64
        Dim Sname As String = StarName
        Using connection As New SQLiteConnection(SQLconnection)
            connection.Open()
            SQLcommand = "SELECT COUNT(*) FROM public_Factions WHERE StarName = @StarName"
            Using Count As New SQLiteCommand(SQLcommand, connection)
                Count.Parameters.AddWithValue("@StarName", Sname)
                ' AzFactionList is set here and sets the loop bound below. A count of 0 makes the
                ' ReDim create an array with no rows.
                AzFactionList = Convert.ToInt32(Count.ExecuteScalar())
            End Using
        End Using
        SQLcommand = "SELECT * FROM public_Factions WHERE StarName = @StarName"
        ReDim Ar_FactionList(AzFactionList - 1, 10)
        Using connection As New SQLiteConnection(SQLconnection)
            connection.Open()
            Using Command As New SQLiteCommand(SQLcommand, connection)
                Command.Parameters.AddWithValue("@StarName", Sname)
                Using Reader As SQLiteDataReader = Command.ExecuteReader
                    For B = 0 To AzFactionList - 1
                        Reader.Read()
                        ' Copies the first ten result columns, 0 to 9, into array columns 1 to 10
                        ' in table order. Sort_FactionsInSystem treats them as name, star id, star
                        ' name, state, government, influence, allegiance, date, time and progress.
                        For C = 0 To 9
                            Ar_FactionList(B, C + 1) = Reader.GetValue(C)
                        Next
                    Next
                End Using
            End Using
        End Using
    End Sub

    ''' <summary>
    ''' Re-sorts the active source list and writes the result back into Ar_FactionList, replacing
    ''' its contents. It then resets the scrollbar to the top.
    ''' </summary>
    Sub Sort_FactionsInSystem()
        Dim DV As DataView
        Dim DT As DataTable
        Dim SortColumn As String = ""
        Dim x As Integer = 0
        DT = New DataTable
        DT.Columns.Add("FactionName")
        ' The typed columns make the DataView compare StarID, LDate and Progress as integers and
        ' Inf as a decimal, not as text.
        DT.Columns.Add("StarID", GetType(Integer))
        DT.Columns.Add("StarName")
        DT.Columns.Add("FactionState")
        DT.Columns.Add("Gov")
        DT.Columns.Add("Inf", GetType(Decimal))
        DT.Columns.Add("Alleg")
        DT.Columns.Add("LDate", GetType(Integer))
        DT.Columns.Add("LTime")
        DT.Columns.Add("Progress", GetType(Integer))

        ' In the BTN_Factions mode the rows come from Ar_SystemFactions instead, so after this
        ' call Ar_FactionList holds a sorted copy of that list.
        If BTN_Factions.BackColor = VELRELIN_Color And BTN_Factions.Visible = True Then
            For i = 0 To AzSystemFactions - 1
                DT.Rows.Add(Ar_SystemFactions(i, 1), Ar_SystemFactions(i, 2), Ar_SystemFactions(i, 3), Ar_SystemFactions(i, 4), Ar_SystemFactions(i, 5), Ar_SystemFactions(i, 6), Ar_SystemFactions(i, 7), Ar_SystemFactions(i, 8), Ar_SystemFactions(i, 9), Ar_SystemFactions(i, 10))
            Next
        Else
            For i = 0 To AzFactionList - 1
                DT.Rows.Add(Ar_FactionList(i, 1), Ar_FactionList(i, 2), Ar_FactionList(i, 3), Ar_FactionList(i, 4), Ar_FactionList(i, 5), Ar_FactionList(i, 6), Ar_FactionList(i, 7), Ar_FactionList(i, 8), Ar_FactionList(i, 9), Ar_FactionList(i, 10))
            Next
        End If
        ' When several sort flags are set, the last check wins: state overrides influence, which
        ' overrides name. With none set, SortColumn stays empty and rows keep their insertion
        ' order.
        If Sort_Fac_Name = True Then
            If Sort_Fac_Dir = 0 Then
                SortColumn = "FactionName" & " " + "ASC"
            Else
                SortColumn = "FactionName" & " " + "DESC"
            End If
        End If
        If Sort_Fac_Influence = True Then
            ' Influence reads the direction the opposite way to name and state: Sort_Fac_Dir 0
            ' gives DESC, so the default puts the most influential faction first.
            If Sort_Fac_Dir = 1 Then
                SortColumn = "Inf" & " " + "ASC"
            Else
                SortColumn = "Inf" & " " + "DESC"
            End If
        End If
        If Sort_Fac_State = True Then
            If Sort_Fac_Dir = 0 Then
                SortColumn = "FactionState" & " " + "ASC"
            Else
                SortColumn = "FactionState" & " " + "DESC"
            End If
        End If

        DV = DT.DefaultView
        DV.Sort = SortColumn
        ' The count is taken from the view and the array rebuilt at that size before the sorted
        ' rows are copied back column by column.
        AzFactionList = DV.Count
        ReDim Ar_FactionList(AzFactionList - 1, 10)
        For Each RW_DT As DataRow In DV.ToTable.Rows
            Ar_FactionList(x, 1) = RW_DT(0)
            Ar_FactionList(x, 2) = RW_DT(1)
            Ar_FactionList(x, 3) = RW_DT(2)
            Ar_FactionList(x, 4) = RW_DT(3)
            Ar_FactionList(x, 5) = RW_DT(4)
            Ar_FactionList(x, 6) = RW_DT(5)
            Ar_FactionList(x, 7) = RW_DT(6)
            Ar_FactionList(x, 8) = RW_DT(7)
            Ar_FactionList(x, 9) = RW_DT(8)
            Ar_FactionList(x, 10) = RW_DT(9)
            x = x + 1
        Next

        ' Ten rows are visible. Fewer than ten factions disables scrolling; otherwise Maximum is
        ' count-9, e.g. 14 factions gives 5, and the wheel handler keeps Value between 0 and that
        ' Maximum.
        If AzFactionList < 10 Then
            SB_Factions.Maximum = 0
            SB_Factions.Value = 0
            SB_Factions.Enabled = False
        Else
            SB_Factions.Maximum = AzFactionList - 9
            SB_Factions.Value = 0
            SB_Factions.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' Paints list entries offset+1 to offset+10 into grid rows 1 to 10. List index is i-1 and
    ''' control suffix is i-offset, so with offset 3, entry 4 lands in row 1.
    ''' </summary>
    Sub Show_FactionsInSystem()
        Dim Ctrl, Prog, Fac, Inf, Stat, Gov As String
        Dim Inf_Years As Decimal
        Ctrl = "TR_Select" : Prog = "Progress" : Fac = "Faction" : Inf = "Influence" : Stat = "State" : Gov = "Gov" : Dim All As String = "All"
        Dim offset As Integer = SB_Factions.Value
        With Me
            For i = (1 + offset) To (10 + offset)


                Dim Ar_CT() As Control = .Controls.Find(Ctrl & CStr((i - offset)), True)
                Dim Ar_PG() As Control = .Controls.Find(Prog & CStr((i - offset)) & "_WD3", True)
                Dim Ar_FC() As Control = .Controls.Find(Fac & CStr((i - offset)), True)
                Dim Ar_IF() As Control = .Controls.Find(Inf & CStr((i - offset)), True)
                Dim Ar_ST() As Control = .Controls.Find(Stat & CStr((i - offset)), True)
                Dim Ar_GV() As Control = .Controls.Find(Gov & CStr((i - offset)), True)
                Dim Ar_AL() As Control = .Controls.Find(All & CStr((i - offset)), True)

                ' Every row is first reset to its default colours and an empty tick, so nothing is
                ' left over from the previous page or mode.
                Ar_CT(0).Text = "" : Ar_CT(0).BackColor = Color.Black : Ar_CT(0).ForeColor = Color.White
                Ar_FC(0).ForeColor = VELRELIN_Color : Ar_FC(0).BackColor = VELRELIN_Color_Dark
                Ar_IF(0).ForeColor = VELRELIN_Color : Ar_IF(0).BackColor = VELRELIN_Color_Dark
                Ar_ST(0).ForeColor = VELRELIN_Color : Ar_ST(0).BackColor = VELRELIN_Color_Dark
                Ar_GV(0).ForeColor = VELRELIN_Color : Ar_GV(0).BackColor = VELRELIN_Color_Dark
                Ar_AL(0).ForeColor = VELRELIN_Color : Ar_AL(0).BackColor = VELRELIN_Color_Dark

                If i <= AzFactionList Then
                    ' The BTN_Factions mode shows the tick column and marks tracked factions. The
                    ' other mode shows the progress column instead.
                    If BTN_Factions.BackColor = VELRELIN_Color Then
                        If AzTrackFaction > 0 Then
                            For ii = 1 To AzTrackFaction
                                If Ar_FactionList(i - 1, 1) = Ar_TrackFaction(ii) Then
                                    Ar_CT(0).Text = "ü"
                                    Ar_FC(0).ForeColor = Color.White
                                    Ar_IF(0).ForeColor = Color.White
                                    Ar_ST(0).ForeColor = Color.White
                                    Ar_GV(0).ForeColor = Color.White
                                    Ar_AL(0).ForeColor = Color.White
                                    Exit For
                                End If
                            Next
                        End If
                        Ar_CT(0).Visible = True
                        Ar_PG(0).Visible = False
                    Else
                        ' Progress comes from column 10. DBNull counts as 0, and 1, 0 and -1 each
                        ' get their own glyph and colour. Any other value leaves the cell's
                        ' previous text.
                        If IsDBNull(Ar_FactionList(i - 1, 10)) Then Ar_FactionList(i - 1, 10) = 0
                        If Ar_FactionList(i - 1, 10) = 1 Then Ar_PG(0).Text = "p" : Ar_PG(0).ForeColor = Color.DarkGreen
                        If Ar_FactionList(i - 1, 10) = 0 Then Ar_PG(0).ForeColor = Color.White : Ar_PG(0).Text = "u"
                        If Ar_FactionList(i - 1, 10) = -1 Then Ar_PG(0).ForeColor = Color.DarkRed : Ar_PG(0).Text = "q"
                        Ar_PG(0).Visible = True
                    End If

                    Ar_FC(0).Text = CStr(Ar_FactionList(i - 1, 1))
                    Ar_FC(0).Visible = True
                    ' Influence is stored as a fraction and shown as a percentage. The tiny addend
                    ' pushes exact halves upward: 0.1225 gives 12.25, which Math.Round's default
                    ' round-to-even would make 12.2, but 12.250001 rounds to 12.3.
                    Inf_Years = Math.Round(((Ar_FactionList(i - 1, 6) * 100) + 0.000001), 1)
                    Ar_IF(0).Text = Format(Inf_Years, "#0.0") & " %"
                    Ar_IF(0).Visible = True
                    ' State, government and allegiance pass through CheckLang before display.
                    Ar_ST(0).Text = CheckLang(CStr(Ar_FactionList(i - 1, 4)))
                    Ar_ST(0).Visible = True
                    Ar_GV(0).Text = CheckLang(CStr(Ar_FactionList(i - 1, 5)))
                    Ar_GV(0).Visible = True
                    Ar_AL(0).Text = CheckLang(CStr(Ar_FactionList(i - 1, 7)))
                    Ar_AL(0).Visible = True
                    ' Text colours are reset to the accent colour, then whitened again for tracked
                    ' factions. This applies in both modes, so the progress view also shows
                    ' tracked factions in white.
                    Ar_FC(0).ForeColor = VELRELIN_Color
                    Ar_IF(0).ForeColor = VELRELIN_Color
                    Ar_ST(0).ForeColor = VELRELIN_Color
                    Ar_GV(0).ForeColor = VELRELIN_Color
                    Ar_AL(0).ForeColor = VELRELIN_Color
                    For ii = 1 To AzTrackFaction
                        If Ar_FactionList(i - 1, 1) = Ar_TrackFaction(ii) Then
                            Ar_FC(0).ForeColor = Color.White
                            Ar_IF(0).ForeColor = Color.White
                            Ar_ST(0).ForeColor = Color.White
                            Ar_GV(0).ForeColor = Color.White
                            Ar_AL(0).ForeColor = Color.White
                            Exit For
                        End If
                    Next

                    If i = FactionSubID(FactionID) Then
                    End If

                Else
                    ' Outside the BTN_Factions mode, the first empty row hosts BTN_AddFaction.
                    ' BTN_AddRow records that row as 1 to 10. The Visible check stops later empty
                    ' rows from moving it again.
                    If Not BTN_AddFaction.Visible And BTN_Factions.BackColor <> VELRELIN_Color Then
                        BTN_AddFaction.Top = Ar_CT(0).Top
                        BTN_AddFaction.Visible = True
                        BTN_AddRow = i - offset
                    End If
                    Ar_CT(0).Visible = False
                    Ar_PG(0).Visible = False
                    Ar_FC(0).Visible = False
                    Ar_IF(0).Visible = False
                    Ar_ST(0).Visible = False
                    Ar_GV(0).Visible = False
                    Ar_AL(0).Visible = False
                End If
            Next
        End With
    End Sub

    ''' <summary>
    ''' Repaints for the new offset in whichever view BTN_Current says is active.
    ''' </summary>
    Private Sub SB_Factions_Scroll(sender As Object, e As ScrollEventArgs) Handles SB_Factions.Scroll
        If BTN_Current.BackColor = VELRELIN_Color Then
            Show_FactionsInSystem()
        Else
            Show_AllFactionsInDB()
        End If
    End Sub

    ''' <summary>
    ''' Scrolls exactly one row per wheel event in the direction of Delta, staying within Minimum
    ''' and Maximum. Direction is Delta/-120, so one notch down (Delta -120) gives 1. A larger delta
    ''' such as -240 gives 2, and the event is refused when that full jump would pass the limit.
    ''' </summary>
    Private Sub FRM_Factions_MouseWheel(sender As Object, e As MouseEventArgs) Handles SB_Factions.MouseWheel, Faction_Row_Highlight.MouseWheel, SRT_Fac_Influence.MouseWheel, SRT_Fac_Allegiance.MouseWheel, SRT_Fac_State.MouseWheel, SRT_Fac_Gov.MouseWheel, SRT_Fac_Name.MouseWheel, FRM_Factions.MouseWheel, Faction10.MouseWheel, Influence10.MouseWheel, Gov10.MouseWheel, Info2.MouseWheel, State10.MouseWheel, All10.MouseWheel, Faction9.MouseWheel, Influence9.MouseWheel, Gov9.MouseWheel, State9.MouseWheel, All9.MouseWheel, Faction8.MouseWheel, Influence8.MouseWheel, Gov8.MouseWheel, State8.MouseWheel, All8.MouseWheel, Faction7.MouseWheel, Influence7.MouseWheel, Gov7.MouseWheel, State7.MouseWheel, All7.MouseWheel, Faction6.MouseWheel, Influence6.MouseWheel, Gov6.MouseWheel, State6.MouseWheel, All6.MouseWheel, Faction5.MouseWheel, Influence5.MouseWheel, Gov5.MouseWheel, State5.MouseWheel, All5.MouseWheel, Faction4.MouseWheel, Influence4.MouseWheel, Gov4.MouseWheel, State4.MouseWheel, All4.MouseWheel, Faction3.MouseWheel, Influence3.MouseWheel, Gov3.MouseWheel, State3.MouseWheel, All3.MouseWheel, Faction2.MouseWheel, Influence2.MouseWheel, Gov2.MouseWheel, State2.MouseWheel, All2.MouseWheel, Faction1.MouseWheel, Influence1.MouseWheel, Gov1.MouseWheel, State1.MouseWheel, All1.MouseWheel, TR_Select10.MouseWheel, Progress10_WD3.MouseWheel, TR_Select2.MouseWheel, Progress2_WD3.MouseWheel, TR_Select3.MouseWheel, Progress3_WD3.MouseWheel, TR_Select4.MouseWheel, Progress4_WD3.MouseWheel, TR_Select5.MouseWheel, Progress5_WD3.MouseWheel, TR_Select6.MouseWheel, Progress6_WD3.MouseWheel, TR_Select7.MouseWheel, Progress7_WD3.MouseWheel, TR_Select8.MouseWheel, Progress8_WD3.MouseWheel, TR_Select9.MouseWheel, Progress9_WD3.MouseWheel, TR_Select1.MouseWheel, Progress1_WD3.MouseWheel
        If SB_Factions.Enabled = True Then
            Dim direction As Integer = CInt(e.Delta / -120)
            Dim val As Long = SB_Factions.Value
            If e.Delta < 0 Then
                If val + direction > SB_Factions.Maximum Then Exit Sub
                If val + 1 > SB_Factions.Maximum Then Exit Sub
                SB_Factions.Value += 1
            End If
            If e.Delta > 0 Then
                If val + direction < SB_Factions.Minimum Then Exit Sub
                If val - 1 < SB_Factions.Minimum Then Exit Sub
                SB_Factions.Value -= 1
            End If
            If BTN_Current.BackColor = VELRELIN_Color Then
                Show_FactionsInSystem()
            Else
                Show_AllFactionsInDB()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Hovering the surrounding frames clears both row highlights. Resetting Top to 0 makes the
    ''' next row hover register as a change, so that handler moves the bar and plays its sound
    ''' again.
    ''' </summary>
    Private Sub FRM_Factions_MouseMove(sender As Object, e As MouseEventArgs) Handles Options_Border.MouseMove, FRM_StarSystems.MouseMove, FRM_Factions.MouseMove
        Systems_Row_Highlight.Visible = False
        Faction_Row_Highlight.Visible = False
        Systems_Row_Highlight.Top = 0
        Faction_Row_Highlight.Top = 0
    End Sub


    ''' <summary>
    ''' Opens TB_Data over the double-clicked influence cell for editing, but only outside the
    ''' BTN_Factions mode.
    ''' </summary>
    Private Sub Influence1_DoubleClick(sender As Object, e As EventArgs) Handles Influence1.DoubleClick, Influence2.DoubleClick, Influence3.DoubleClick, Influence4.DoubleClick, Influence5.DoubleClick, Influence6.DoubleClick, Influence7.DoubleClick, Influence8.DoubleClick, Influence9.DoubleClick, Influence10.DoubleClick
        If BTN_Factions.BackColor = VELRELIN_Color Then Exit Sub
        Dim Source As Control = CType(sender, Control)
        Dim SC As Long = CLng(Val(Strings.Right(Source.Name, 1)))
        If SC = 0 Then SC = 10
        ' The cells sit inside FRM_Factions, so the frame's position is added to place the text
        ' box over the cell.
        TB_Data.Top = FRM_Factions.Top + Source.Top + 2
        TB_Data.Left = FRM_Factions.Left + Source.Left + 2
        TB_Data.Width = Source.Width - 2
        TB_Data.BackColor = Source.BackColor
        TB_Data.ForeColor = Source.ForeColor
        ' Strips the percent sign and spaces so the box holds only the number, e.g. "12.3 %"
        ' becomes "12.3".
        TB_Data.Text = Replace(Replace(Source.Text, "%", ""), " ", "")
        TB_Data.Visible = True
        TB_Data.TextAlign = HorizontalAlignment.Center
        TB_Data.BringToFront()
        TB_Data.SelectAll()
        TB_Data.Focus()
        EditMode = True
        ' EditID is the 1-based position in Ar_FactionList: offset 4 plus row 3 gives 7, which is
        ' array row 6.
        EditID = CInt(SB_Factions.Value + SC)
    End Sub

End Class
