' Builds and shows a scrollable ten-row list of the star systems where a faction is present, and
' handles clicks, hover, scrolling, sorting and in-place edits on that list. Sort_FactionSystems
' copies the shared Ar_FactionSystems array into a DataTable, adds each system's rank from
' QRY_FactionRank, sorts it and writes the rows back into the same array. Show_FactionSystems then
' fills the visible rows from that array, using the scroll bar value as the offset. Clicking a row
' stores its 1-based position in FactionSubID(FactionID), which both the list highlight and the
' detail panels read. AllFactionList separately returns faction names from the SQLite database
' that start with a given prefix.
Imports System.Data.SQLite

Partial Public Class Panel_Factions
    Inherits Form

    '* DISPLAY: Faction systems
    Public Sub Sort_FactionSystems()

        ' Str_Sort stays empty when neither sort flag is set, and an empty DataView sort keeps the
        ' rows in their original order.
        Dim Str_Sort As String = ""
        Dim i As Integer = 0
        Dim dt_Faction As DataTable

        ' Column order matches array columns 1 to 10, with the computed rank added as column 11,
        ' so DataRow(n) later maps back to Ar_FactionSystems(i, n + 1). Array column 0 is never
        ' used.
        dt_Faction = New DataTable
        dt_Faction.Columns.Add("FactionName")
        dt_Faction.Columns.Add("StarID", GetType(Integer))
        dt_Faction.Columns.Add("StarName")
        dt_Faction.Columns.Add("FactionState")
        dt_Faction.Columns.Add("Gov")
        dt_Faction.Columns.Add("Inf", GetType(Decimal))
        dt_Faction.Columns.Add("Alleg")
        dt_Faction.Columns.Add("LDate", GetType(Integer))
        dt_Faction.Columns.Add("LTime")
        dt_Faction.Columns.Add("Progress", GetType(Integer))
        dt_Faction.Columns.Add("Rank", GetType(Integer))

        ' Each row's rank needs a database query on its star name (column 3), so building the
        ' table costs one QRY_FactionRank call per system.
        For i = 0 To AzFactionSystems - 1

            '* DataTable
            dt_Faction.Rows.Add(Ar_FactionSystems(i, 1), Ar_FactionSystems(i, 2), Ar_FactionSystems(i, 3), Ar_FactionSystems(i, 4), Ar_FactionSystems(i, 5), Ar_FactionSystems(i, 6), Ar_FactionSystems(i, 7), Ar_FactionSystems(i, 8), Ar_FactionSystems(i, 9), Ar_FactionSystems(i, 10), QRY_FactionRank(Ar_FactionSystems(i, 3)))

        Next

        '* Sort settings
        If Sort_SS_Name = True Then
            ' For names, Sort_SS_Dir 0 means A to Z.
            If Sort_SS_Dir = 0 Then
                Str_Sort = "StarName ASC"
            Else
                Str_Sort = "StarName DESC"
            End If
        End If
        If Sort_SS_Influence = True Then
            ' For influence the direction is reversed compared with names: Sort_SS_Dir 0 gives
            ' DESC, so the default shows the highest influence first.
            If Sort_SS_Dir = 1 Then
                Str_Sort = "Inf ASC"
            Else
                Str_Sort = "Inf DESC"
            End If
        End If

        Dim dv_Sys As DataView = dt_Faction.DefaultView
        Dim dt_Sort As DataTable

        ' The sort string uses the DataTable column names above, not the array column numbers.
        dv_Sys.Sort = Str_Sort
        ' ReDim without Preserve clears the array, so it must come after the unsorted data has
        ' been copied into dt_Faction. It also adds column 11 to hold the rank.
        ReDim Ar_FactionSystems(0 To AzFactionSystems - 1, 0 To 11)

        ' ToTable makes a new table in the view's sorted order, which the loop below then reads.
        dt_Sort = dv_Sys.ToTable
        i = 0

        For Each DataRow As DataRow In dt_Sort.Rows
            Ar_FactionSystems(i, 1) = DataRow(0)
            Ar_FactionSystems(i, 2) = DataRow(1)
            Ar_FactionSystems(i, 3) = DataRow(2)
            Ar_FactionSystems(i, 4) = DataRow(3)
            Ar_FactionSystems(i, 5) = DataRow(4)
            Ar_FactionSystems(i, 6) = DataRow(5)
            Ar_FactionSystems(i, 7) = DataRow(6)
            Ar_FactionSystems(i, 8) = DataRow(7)
            Ar_FactionSystems(i, 9) = DataRow(8)
            Ar_FactionSystems(i, 10) = DataRow(9)
            Ar_FactionSystems(i, 11) = DataRow(10)
            i = i + 1
        Next

        ' Ten rows fit on screen, so with ten or fewer systems nothing can scroll. With 25 systems
        ' the maximum becomes 15, and offset 15 shows list entries 16 to 25.
        If AzFactionSystems < 11 Then
            SB_StarSystems.Maximum = 0
            SB_StarSystems.Value = 0
            SB_StarSystems.Enabled = False
        Else
            ' The value is reset to 0 on every sort, so the list jumps back to the top after
            ' re-sorting.
            SB_StarSystems.Maximum = AzFactionSystems - 10
            SB_StarSystems.Value = 0
            SB_StarSystems.Enabled = True
        End If

    End Sub

    '* STARSYSTEM: Display factionSystems
    Public Sub Show_FactionSystems()

        Dim Str_Star As String = "Star"
        Dim Str_Influence As String = "SS_Influence"
        Dim Str_Rank As String = "Rank"
        Dim Str_State As String = "SS_State"
        Dim Str_Pop As String = "Pop"
        Dim Str_Update As String = "Update"
        ' The scroll value is the number of list entries hidden above the first visible row.
        Dim Scroll_Value As Integer = SB_StarSystems.Value

        Systems_Row_Highlight.Visible = False

        ' i is the 1-based list position, and i - Scroll_Value is the screen slot 1 to 10. With
        ' scroll 3, slot 1 shows position 4, which is array row 3.
        For i = 1 + Scroll_Value To 10 + Scroll_Value

            ' Controls are found by name plus slot number, searching nested containers. Each name
            ' is assumed to exist, so index 0 is read without a check.
            Dim CTL_Star() As Control = Me.Controls.Find(Str_Star & (i - Scroll_Value), True)
            Dim CTL_Influence() As Control = Me.Controls.Find(Str_Influence & (i - Scroll_Value), True)
            Dim CTL_Rank() As Control = Me.Controls.Find(Str_Rank & (i - Scroll_Value), True)
            Dim CTL_State() As Control = Me.Controls.Find(Str_State & (i - Scroll_Value), True)
            Dim CTL_Pop() As Control = Me.Controls.Find(Str_Pop & (i - Scroll_Value), True)
            Dim CTL_Update() As Control = Me.Controls.Find(Str_Update & (i - Scroll_Value), True)

            ' Slots past the end of the list are hidden instead of cleared.
            If i <= AzFactionSystems Then

                '* System name
                CTL_Star(0).Text = Ar_FactionSystems(i - 1, 3)
                CTL_Star(0).Visible = True

                '* Influence
                Dim Str_Influence_Value As Decimal = Math.Round(((Ar_FactionSystems(i - 1, 6) * 100) + 0.000001), 1)
                ' Influence is stored as a fraction and shown as a percentage with one decimal.
                ' The added 0.000001 pushes exact midpoints upward, so 0.2345 gives 23.450001,
                ' which rounds to 23.5 and is shown as "23.5 %".
                CTL_Influence(0).Text = Format(Str_Influence_Value, "#0.0") + " %"
                CTL_Influence(0).Visible = True

                '* Rank
                CTL_Rank(0).Text = Ar_FactionSystems(i - 1, 11)
                CTL_Rank(0).Visible = True

                '* State
                CTL_State(0).Text = GetRealFactionState(Ar_FactionSystems(i - 1, 4), True)
                ' An empty result from GetRealFactionState is replaced by the unknown label.
                If CTL_State(0).Text = "" Then
                    CTL_State(0).Text = CL_Unknown
                End If
                CTL_State(0).Visible = True

                '* Pop
                If Ar_DBStars(Ar_FactionSystems(i - 1, 2), 15) = "" Then
                    ' Population comes from the star database row indexed by the system's StarID
                    ' (column 2), using its column 15.
                    CTL_Pop(0).Text = CL_Unknown
                Else
                    CTL_Pop(0).Text = GetRealPop(Ar_DBStars(Ar_FactionSystems(i - 1, 2), 15))
                End If
                CTL_Pop(0).Visible = True

                '* updated
                CTL_Update(0).Text = Date.FromOADate(Ar_FactionSystems(i - 1, 8))
                ' LDate (column 8) is a whole-day OLE Automation date number, so the date shown
                ' has no time of day.
                CTL_Update(0).Visible = True

                ' The selection is compared with the list position i, not the screen slot, so the
                ' highlighted system stays the same while scrolling and is off-screen when
                ' scrolled out of view.
                If i = FactionSubID(FactionID) Then
                    CTL_Star(0).BackColor = VELRELIN_Color
                    CTL_Star(0).ForeColor = Color.Black
                    CTL_Influence(0).BackColor = VELRELIN_Color
                    CTL_Influence(0).ForeColor = Color.Black
                    CTL_Rank(0).BackColor = VELRELIN_Color
                    CTL_Rank(0).ForeColor = Color.Black
                    CTL_State(0).BackColor = VELRELIN_Color
                    CTL_State(0).ForeColor = Color.Black
                    CTL_Pop(0).BackColor = VELRELIN_Color
                    CTL_Pop(0).ForeColor = Color.Black
                    CTL_Update(0).BackColor = VELRELIN_Color
                    CTL_Update(0).ForeColor = Color.Black
                Else
                    CTL_Star(0).BackColor = VELRELIN_Color_Dark
                    CTL_Star(0).ForeColor = VELRELIN_Color
                    CTL_Influence(0).BackColor = VELRELIN_Color_Dark
                    CTL_Influence(0).ForeColor = VELRELIN_Color
                    CTL_Rank(0).BackColor = VELRELIN_Color_Dark
                    CTL_Rank(0).ForeColor = VELRELIN_Color
                    CTL_State(0).BackColor = VELRELIN_Color_Dark
                    CTL_State(0).ForeColor = VELRELIN_Color
                    CTL_Pop(0).BackColor = VELRELIN_Color_Dark
                    CTL_Pop(0).ForeColor = VELRELIN_Color
                    CTL_Update(0).BackColor = VELRELIN_Color_Dark
                    CTL_Update(0).ForeColor = VELRELIN_Color
                End If

            Else

                ' Hidden slots keep their old text and colours, and the next fill overwrites them.
                CTL_Star(0).Visible = False
                CTL_Influence(0).Visible = False
                CTL_Rank(0).Visible = False
                CTL_State(0).Visible = False
                CTL_Pop(0).Visible = False
                CTL_Update(0).Visible = False

            End If

        Next

    End Sub

    '* QRY: Get rank of the current system
    Public Function QRY_FactionRank(ByVal StarName As String) As Integer


        ' i is Long and is used after its loop, so its final value becomes the returned rank.
        Dim SQL_Query As String
        Dim i, ii As Long
        Dim Db As String = "Data Source=" & AppPath + "\DB\VELRELIN_Factions.db;"
        SQL_Query = ""
        Dim Str_Stringname As String = StarName

        '* Get amount of factions
        Using VELRELIN_Conn As New SQLiteConnection(Db)

            VELRELIN_Conn.Open()
            ' The count is stored in the shared AzFactionList and sizes Ar_FactionList below, so
            ' every call replaces the faction list for whatever system was loaded before.
            SQL_Query = "SELECT COUNT(*) FROM public_Factions WHERE StarName = @StarName"
            Using command As New SQLiteCommand(SQL_Query, VELRELIN_Conn)
                command.Parameters.AddWithValue("@StarName", Str_Stringname)
                AzFactionList = Convert.ToInt32(command.ExecuteScalar())
            End Using

        End Using

        '* Get faction list
        SQL_Query = "SELECT * FROM public_Factions WHERE StarName = @StarName ORDER BY Influence DESC"
        ' Row 0 and column 0 are not filled. Faction rows start at index 1 and fields at column 1.
        ReDim Ar_FactionList(0 To AzFactionList, 0 To 10)
        '* Read sqlDB
        Using VELRELIN_Conn As New SQLiteConnection(Db)

            VELRELIN_Conn.Open()
            Using cmd As New SQLiteCommand(SQL_Query, VELRELIN_Conn)
                cmd.Parameters.AddWithValue("@StarName", Str_Stringname)
                Using dr As SQLiteDataReader = cmd.ExecuteReader()

                    ' The loop reads exactly the counted number of rows and does not check the
                    ' result of dr.Read.
                    For i = 0 To AzFactionList - 1

                        dr.Read()
                        For ii = 0 To 9
                            ' Only the first ten result columns are copied, into columns 1 to 10.
                            Ar_FactionList(i + 1, ii + 1) = dr.GetValue(ii)
                        Next
                    Next

                End Using
            End Using

        End Using


        ' Rows are ordered by influence descending, so the tracked faction's position is its
        ' influence rank. With factions at 40%, 35% and 25% and the tracked one second, the result
        ' is 2.
        For i = 1 To AzFactionList
            If Ar_FactionList(i, 1) = Ar_TrackFaction(FactionID) Then Exit For
        Next

        ' If the tracked faction is not found, the For loop ends with i = AzFactionList + 1. For
        ' three factions that is 4, and for none it is 1.
        Return i

    End Function

    '* Show all factions saved in DB
    Public Function AllFactionList(ByVal FacName As String)

        ' The prefix is only used in the DataView filter below, never in SQL, so the escaping
        ' targets the RowFilter expression syntax.
        Dim SQL_Query As String
        Dim Az As Integer
        Dim i As Long
        Dim Db As String = "Data Source=" & AppPath + "\DB\VELRELIN_Factions.db;"
        Dim Ar_RS_Facs As Object
        Dim dt_Facs As DataTable
        Dim dv_Facs As DataView
        Dim RC_Facs As Integer
        Dim RS_Facs As Object
        SQL_Query = ""

        ' Doubling the single quote keeps it from ending the quoted literal in the filter string.
        If FacName.Contains("'") Then FacName = Replace(FacName, "'", "''")
        ' '[' must be escaped first. Escaping it after '*' or '%' would also rewrite the brackets
        ' those escapes add. For "A*B" the result is "A[*]B", which matches a literal star.
        FacName = Replace(Replace(Replace(FacName, "[", "[[]"), "*", "[*]"), "%", "[%]")

        '* Get amount of factions in the DB
        Using VELRELIN_Conn As New SQLiteConnection(Db)

            VELRELIN_Conn.Open()
            ' A count query sizes the array first. With zero factions, 0 To -1 creates an empty
            ' array, and both loops below do nothing.
            SQL_Query = "SELECT COUNT(DISTINCT FactionName) FROM public_Factions"
            Using command As New SQLiteCommand(SQL_Query, VELRELIN_Conn)
                Az = Convert.ToInt32(command.ExecuteScalar())
            End Using

        End Using

        '* List all factions in DB
        SQL_Query = "SELECT DISTINCT FactionName FROM public_Factions ASC ORDER BY FactionName"
        ' Ar_RS_Facs is declared as Object, so ReDim turns it into an array here.
        ReDim Ar_RS_Facs(0 To Az - 1)

        Using VELRELIN_Conn As New SQLiteConnection(Db)

            VELRELIN_Conn.Open()
            Using cmd As New SQLiteCommand(SQL_Query, VELRELIN_Conn)

                Using dr As SQLiteDataReader = cmd.ExecuteReader()
                    Dim In_FactionName As Integer = dr.GetOrdinal("FactionName")

                    ' i starts at its default of 0 and advances once per distinct name. The array
                    ' was sized by the earlier count.
                    Do While dr.Read()
                        Ar_RS_Facs(i) = dr.GetString(In_FactionName)
                        i = i + 1
                    Loop

                End Using

            End Using

        End Using

        '* Reduce to factions with search string (sorted by in SQL)
        dt_Facs = New DataTable
        dt_Facs.Columns.Add("FactionName")
        ' The names go into a one-column table only so that DataView.RowFilter can do the prefix
        ' match.
        For i = 0 To Az - 1
            dt_Facs.Rows.Add(Ar_RS_Facs(i))
        Next
        i = 0

        dv_Facs = dt_Facs.DefaultView
        ' The trailing '*' makes this a prefix match. DataTable string comparison ignores case by
        ' default, so "sol" also matches "Sol".
        dv_Facs.RowFilter = "FactionName like '" + FacName + "*'"
        dt_Facs = dv_Facs.ToTable
        RC_Facs = dt_Facs.Rows.Count
        ' i was reset above so the fill loop starts at index 0.
        ReDim RS_Facs(0)

        '* List matching factions
        If RC_Facs > 0 Then
            ReDim RS_Facs(RC_Facs - 1)
            For Each DataRow As DataRow In dt_Facs.Rows
                RS_Facs(i) = DataRow(0).ToString
                i = i + 1
            Next
        Else
            ' When nothing matches, the result is a one-element array holding an empty string, so
            ' callers always get at least one element.
            RS_Facs(0) = ""
        End If

        ' The result is returned as an untyped Object holding a string array.
        Return RS_Facs

    End Function

    '* Sort faction systems and keep the selected system selected
    Private Sub Sort_FactionSystems_KeepSelection()

        ' FactionSubID holds a 1-based list position. Sorting moves rows, so the selected system
        ' is remembered by its StarID (column 2) instead.
        Dim Sel_Pos As Integer = FactionSubID(FactionID)
        Dim Sel_Star As String = Nothing

        ' Out-of-range positions, such as 0 when nothing is selected, skip the saved StarID, and
        ' then only the sort runs.
        If Sel_Pos >= 1 AndAlso Sel_Pos <= AzFactionSystems Then Sel_Star = CStr(Ar_FactionSystems(Sel_Pos - 1, 2))
        ' The sort rebuilds Ar_FactionSystems, so the StarID has to be read before this call.
        Sort_FactionSystems()
        If Sel_Star Is Nothing Then Exit Sub
        ' StarIDs are compared as strings. The first match sets the new 1-based position, and if
        ' none matches the old position is kept.
        For i As Integer = 0 To AzFactionSystems - 1
            If CStr(Ar_FactionSystems(i, 2)) = Sel_Star Then
                FactionSubID(FactionID) = i + 1
                Exit For
            End If
        Next

    End Sub

    ''' <summary>
    ''' Serves all sixty cells. The row comes from the last character of the sender's name, so names
    ''' must end in 1 to 9 or in 10.
    ''' </summary>
    Private Sub Rank10_Click(sender As Object, e As EventArgs) Handles Rank10.Click, Rank9.Click, Rank8.Click, Rank7.Click, Rank6.Click, Rank5.Click, Rank4.Click, Rank3.Click, Rank2.Click, Rank1.Click, SS_Influence10.Click, Update10.Click, Pop10.Click, SS_State10.Click, SS_Influence9.Click, SS_Influence8.Click, SS_Influence7.Click, SS_Influence6.Click, SS_Influence5.Click, SS_Influence4.Click, SS_Influence3.Click, SS_Influence2.Click, SS_Influence1.Click, Update9.Click, Update8.Click, Update7.Click, Update6.Click, Update5.Click, Update4.Click, Update3.Click, Update2.Click, Update1.Click, Pop9.Click, Pop8.Click, Pop7.Click, Pop6.Click, Pop5.Click, Pop4.Click, Pop3.Click, Pop2.Click, Pop1.Click, SS_State9.Click, SS_State8.Click, SS_State7.Click, SS_State6.Click, SS_State5.Click, SS_State4.Click, SS_State3.Click, SS_State2.Click, SS_State1.Click, Star10.Click, Star9.Click, Star8.Click, Star7.Click, Star6.Click, Star5.Click, Star4.Click, Star3.Click, Star2.Click, Star1.Click

        Dim Scroll_Value As Integer
        Dim ctl_index As Control = sender
        Dim ctl_Return As Long

        ctl_Return = Val(Microsoft.VisualBasic.Right(ctl_index.Name, 1))
        ' A name ending in "10" ends in "0", which Val reads as 0, so 0 is mapped to row 10.
        If ctl_Return = 0 Then ctl_Return = 10
        Scroll_Value = SB_StarSystems.Value
        '* Hide Texbox used for data entry
        TB_Data.Visible = False
        SS_LB_Data.Visible = False
        BTN_AddFaction.Visible = False

        ' Screen row plus scroll offset gives the 1-based list position. Clicking row 3 at scroll
        ' 5 selects position 8, which is array row 7.
        FactionSubID(FactionID) = ctl_Return + Scroll_Value
        ' The system's factions are loaded by star name (column 3), and the notes come from the
        ' star database row for its StarID (column 2).
        QRY_FactionsInSystem(Ar_FactionSystems(FactionSubID(FactionID) - 1, 3))

        SSD_Head_Notes.Text = Ar_FactionSystems(FactionSubID(FactionID) - 1, 3) & " " & CheckLang("STAR SYSTEM NOTES")
        SSD_Notebox.Text = Ar_DBStars(Ar_FactionSystems(FactionSubID(FactionID) - 1, 2), 7)
        ' The faction detail is sorted and shown before the system list is redrawn, so the new
        ' selection colours appear on the list.
        Sort_FactionsInSystem()
        Show_FactionsInSystem()
        Show_FactionSystems()

        ' Chart data is built through the delegate's BeginInvoke without waiting for it. The
        ' visible chart is redrawn on the next line while that work may still be running.
        Dim Async As New Action(AddressOf Create_ChartData)
        Async.BeginInvoke(Nothing, Nothing)
        If FactionChart.Visible Then Show_FactionChart()
        SSD_BTN_SSNSave.Visible = False
        Me.Refresh()

    End Sub

    ''' <summary>
    ''' The highlight is hidden and reset only when it sits on a different row from the one being
    ''' left, so moving between cells of the same row keeps it.
    ''' </summary>
    Private Sub Rank10_MouseLeave(sender As Object, e As EventArgs) Handles Rank10.MouseLeave, Rank9.MouseLeave, Rank8.MouseLeave, Rank7.MouseLeave, Rank6.MouseLeave, Rank5.MouseLeave, Rank4.MouseLeave, Rank3.MouseLeave, Rank2.MouseLeave, Rank1.MouseLeave, SS_Influence10.MouseLeave, Update10.MouseLeave, Pop10.MouseLeave, SS_State10.MouseLeave, SS_Influence9.MouseLeave, SS_Influence8.MouseLeave, SS_Influence7.MouseLeave, SS_Influence6.MouseLeave, SS_Influence5.MouseLeave, SS_Influence4.MouseLeave, SS_Influence3.MouseLeave, SS_Influence2.MouseLeave, SS_Influence1.MouseLeave, Update9.MouseLeave, Update8.MouseLeave, Update7.MouseLeave, Update6.MouseLeave, Update5.MouseLeave, Update4.MouseLeave, Update3.MouseLeave, Update2.MouseLeave, Update1.MouseLeave, Pop9.MouseLeave, Pop8.MouseLeave, Pop7.MouseLeave, Pop6.MouseLeave, Pop5.MouseLeave, Pop4.MouseLeave, Pop3.MouseLeave, Pop2.MouseLeave, Pop1.MouseLeave, SS_State9.MouseLeave, SS_State8.MouseLeave, SS_State7.MouseLeave, SS_State6.MouseLeave, SS_State5.MouseLeave, SS_State4.MouseLeave, SS_State3.MouseLeave, SS_State2.MouseLeave, SS_State1.MouseLeave, Star10.MouseLeave, Star9.MouseLeave, Star8.MouseLeave, Star7.MouseLeave, Star6.MouseLeave, Star5.MouseLeave, Star4.MouseLeave, Star3.MouseLeave, Star2.MouseLeave, Star1.MouseLeave

        Dim ctl_index As Control = sender
        Dim ctl_Return As Long


        ctl_Return = Val(Microsoft.VisualBasic.Right(ctl_index.Name, 1))
        If ctl_Return = 0 Then ctl_Return = 10

        Dim ctl_SS() As Control = Me.Controls.Find("Star" & ctl_Return, True)

        If Systems_Row_Highlight.Top <> ctl_SS(0).Top - 3 Then
            Systems_Row_Highlight.Visible = False
            ' Resetting Top to 0 makes the position check in the MouseMove handler fail, so the
            ' next move over any row places the highlight again.
            Systems_Row_Highlight.Top = 0
        End If

    End Sub

    ''' <summary>
    ''' The highlight bar is placed 3 pixels above and left of the row's Star control, so all six
    ''' cells of a row share one bar.
    ''' </summary>
    Private Sub Rank10_MouseMove(sender As Object, e As MouseEventArgs) Handles Rank10.MouseMove, Rank9.MouseMove, Rank8.MouseMove, Rank7.MouseMove, Rank6.MouseMove, Rank5.MouseMove, Rank4.MouseMove, Rank3.MouseMove, Rank2.MouseMove, Rank1.MouseMove, SS_Influence10.MouseMove, Update10.MouseMove, Pop10.MouseMove, SS_State10.MouseMove, SS_Influence9.MouseMove, SS_Influence8.MouseMove, SS_Influence7.MouseMove, SS_Influence6.MouseMove, SS_Influence5.MouseMove, SS_Influence4.MouseMove, SS_Influence3.MouseMove, SS_Influence2.MouseMove, SS_Influence1.MouseMove, Update9.MouseMove, Update8.MouseMove, Update7.MouseMove, Update6.MouseMove, Update5.MouseMove, Update4.MouseMove, Update3.MouseMove, Update2.MouseMove, Update1.MouseMove, Pop9.MouseMove, Pop8.MouseMove, Pop7.MouseMove, Pop6.MouseMove, Pop5.MouseMove, Pop4.MouseMove, Pop3.MouseMove, Pop2.MouseMove, Pop1.MouseMove, SS_State9.MouseMove, SS_State8.MouseMove, SS_State7.MouseMove, SS_State6.MouseMove, SS_State5.MouseMove, SS_State4.MouseMove, SS_State3.MouseMove, SS_State2.MouseMove, SS_State1.MouseMove, Star10.MouseMove, Star9.MouseMove, Star8.MouseMove, Star7.MouseMove, Star6.MouseMove, Star5.MouseMove, Star4.MouseMove, Star3.MouseMove, Star2.MouseMove, Star1.MouseMove

        Dim ctl_index As Control = sender
        Dim ctl_Return As Long

        ctl_Return = Val(Microsoft.VisualBasic.Right(ctl_index.Name, 1))
        If ctl_Return = 0 Then ctl_Return = 10

        Dim ctl_SS() As Control = Me.Controls.Find("Star" & ctl_Return, True)

        ' This runs only when the row changes or the bar is hidden, so the list sound plays once
        ' per row and not on every mouse move.
        If Systems_Row_Highlight.Top <> ctl_SS(0).Top - 3 Or Systems_Row_Highlight.Visible = False Then
            Play_List()
            Systems_Row_Highlight.Top = ctl_SS(0).Top - 3
            Systems_Row_Highlight.Left = ctl_SS(0).Left - 3
            Systems_Row_Highlight.Visible = True
        End If

    End Sub

    ''' <summary>
    ''' The visible rows are redrawn from the scroll bar value, and nothing is re-sorted or
    ''' reloaded.
    ''' </summary>
    Private Sub SB_StarSystems_Scroll(sender As Object, e As ScrollEventArgs) Handles SB_StarSystems.Scroll
        Show_FactionSystems()
    End Sub

    Private Sub Info1_MouseWheel(sender As Object, e As MouseEventArgs) Handles FRM_StarSystems.MouseWheel

        If SB_StarSystems.Enabled = True Then

            ' One wheel notch down has Delta -120, which gives iChange 1.
            Dim iChange As Integer = e.Delta / -120
            Dim Scroll_Value As Long = SB_StarSystems.Value

            ' Each wheel event moves the list by exactly one row, however many notches it carries.
            ' At value 15 of maximum 15, scrolling down exits without a redraw.
            If e.Delta < 0 Then
                '* Mouse wheel down, vslScrollValue wird größer, also der Anfang weiter unten
                If Scroll_Value + iChange <= SB_StarSystems.Maximum AndAlso Scroll_Value + 1 <= SB_StarSystems.Maximum Then SB_StarSystems.Value += 1 Else Exit Sub
            End If

            If e.Delta > 0 Then
                '* Mouse wheel up, vslScrollValue wird kleiner, also der Anfang weiter oben
                If Scroll_Value + iChange >= SB_StarSystems.Minimum AndAlso Scroll_Value - 1 >= SB_StarSystems.Minimum Then SB_StarSystems.Value -= 1 Else Exit Sub
            End If

            ' Setting Value in code does not raise the Scroll event, so the list has to be redrawn
            ' here.
            Show_FactionSystems()

        End If

    End Sub

    ''' <summary>
    ''' A text box is laid over the influence cell for editing. FRM_StarSystems offsets are added
    ''' because the box is positioned outside that container.
    ''' </summary>
    Private Sub SS_Influence1_DoubleClick(sender As Object, e As EventArgs) Handles SS_Influence10.DoubleClick, SS_Influence9.DoubleClick, SS_Influence8.DoubleClick, SS_Influence7.DoubleClick, SS_Influence6.DoubleClick, SS_Influence5.DoubleClick, SS_Influence4.DoubleClick, SS_Influence3.DoubleClick, SS_Influence2.DoubleClick, SS_Influence1.DoubleClick

        Dim ctl_index As Control = sender
        Dim VELRELIN_ID As Long

        VELRELIN_ID = Val(Microsoft.VisualBasic.Right(ctl_index.Name, 1))
        If VELRELIN_ID = 0 Then VELRELIN_ID = 10

        TB_Data.Top = FRM_StarSystems.Top + ctl_index.Top + 2
        TB_Data.Left = FRM_StarSystems.Left + ctl_index.Left + 2
        TB_Data.Width = ctl_index.Width - 2
        TB_Data.BackColor = ctl_index.BackColor
        TB_Data.ForeColor = ctl_index.ForeColor

        ' Removing "%" and spaces turns "23.5 %" into "23.5" for editing.
        TB_Data.Text = Replace(Replace(ctl_index.Text, "%", ""), " ", "")
        TB_Data.Visible = True
        TB_Data.BringToFront()
        TB_Data.SelectAll()
        TB_Data.Focus()
        EditMode = True
        ' EditID uses the same 1-based list position as FactionSubID: screen row plus scroll
        ' offset.
        EditID = SB_StarSystems.Value + VELRELIN_ID

    End Sub

    '* FACTIONS IN SYSTEM: Open listbox with faction states
    Private Sub SS_State1_DoubleClick(sender As Object, e As EventArgs) Handles SS_State10.DoubleClick, SS_State9.DoubleClick, SS_State8.DoubleClick, SS_State7.DoubleClick, SS_State6.DoubleClick, SS_State5.DoubleClick, SS_State4.DoubleClick, SS_State3.DoubleClick, SS_State2.DoubleClick, SS_State1.DoubleClick

        Dim ctl_index As Control = sender
        Dim VELRELIN_ID As Long

        VELRELIN_ID = Val(Microsoft.VisualBasic.Right(ctl_index.Name, 1))
        If VELRELIN_ID = 0 Then VELRELIN_ID = 10
        ' EditMode and EditID are set as in the other double-click handlers, pointing at the row
        ' whose state is being changed.
        EditMode = True
        EditID = SB_StarSystems.Value + VELRELIN_ID

        SS_LB_Data.Left = FRM_StarSystems.Left + ctl_index.Left
        SS_LB_Data.Width = ctl_index.Width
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
        ' Sorting is turned on after the items are added, so the states appear alphabetically
        ' whatever order they were added in.
        SS_LB_Data.Sorted = True
        SS_LB_Data.Height = SS_LB_Data.PreferredHeight
        ' The list opens below the cell. If it would pass the bottom of the frame, it opens above
        ' the cell instead.
        SS_LB_Data.Top = FRM_StarSystems.Top + ctl_index.Top + ctl_index.Height
        If SS_LB_Data.Top + SS_LB_Data.Height > FRM_StarSystems.Top + FRM_StarSystems.Height Then SS_LB_Data.Top = FRM_StarSystems.Top + ctl_index.Top - SS_LB_Data.Height
        ' If opening above still reaches past the top of the frame, the list is centred on the
        ' ten-row column span and moved to the right of the cell.
        If SS_LB_Data.Top < FRM_StarSystems.Top Then
            SS_LB_Data.Top = FRM_StarSystems.Top + ((SS_Influence10.Top + SS_Influence10.Height - SS_Influence1.Top - SS_LB_Data.Height) / 2) + SS_Influence1.Top
            SS_LB_Data.Left = FRM_StarSystems.Left + ctl_index.Left + ctl_index.Width
        End If

        ' Setting a ListBox's Text selects the item with matching text. Saving is True only while
        ' this preset selection is made.
        Saving = True
        SS_LB_Data.Text = ctl_index.Text
        Saving = False
        SS_LB_Data.BringToFront()
        SS_LB_Data.Visible = True

    End Sub

    '* FACTION IN SYSTEM: Edit Controls by doubleclick
    Private Sub Pop1_DoubleClick(sender As Object, e As EventArgs) Handles Pop10.DoubleClick, Pop9.DoubleClick, Pop8.DoubleClick, Pop7.DoubleClick, Pop6.DoubleClick, Pop5.DoubleClick, Pop4.DoubleClick, Pop3.DoubleClick, Pop2.DoubleClick, Pop1.DoubleClick

        ' Same overlay editing as the influence cells, but for population.
        Dim ctl_index As Control = sender
        Dim VELRELIN_ID As Long

        VELRELIN_ID = Val(Microsoft.VisualBasic.Right(ctl_index.Name, 1))
        If VELRELIN_ID = 0 Then VELRELIN_ID = 10

        TB_Data.Top = FRM_StarSystems.Top + ctl_index.Top + 2
        TB_Data.Left = FRM_StarSystems.Left + ctl_index.Left + 2
        TB_Data.Width = ctl_index.Width - 2
        TB_Data.BackColor = ctl_index.BackColor
        TB_Data.ForeColor = ctl_index.ForeColor
        ' The million and billion labels and spaces are removed, leaving the bare number to edit.
        TB_Data.Text = Replace(Replace(Replace(ctl_index.Text, CL_Millions, ""), CL_Billions, ""), " ", "")
        ' An unknown population opens for editing as 0.
        If TB_Data.Text = CL_Unknown Then TB_Data.Text = "0"
        TB_Data.Visible = True
        TB_Data.BringToFront()
        TB_Data.SelectAll()
        TB_Data.Focus()
        EditMode = True
        EditID = SB_StarSystems.Value + VELRELIN_ID

    End Sub

    '* Color sort buttons
    Public Sub Color_SRT_SS_Buttons()

        ' The active sort button is drawn filled. The other one is reset by Button_Dehighlight.
        If Sort_SS_Name = False Then
            Button_Dehighlight(SRT_SS_Name)
        Else
            SRT_SS_Name.BackColor = VELRELIN_Color
            SRT_SS_Name.ForeColor = Color.Black
        End If

        If Sort_SS_Influence = False Then
            Button_Dehighlight(SRT_SS_Influence)
        Else
            SRT_SS_Influence.BackColor = VELRELIN_Color
            SRT_SS_Influence.ForeColor = Color.Black
        End If

    End Sub

    Private Sub SRT_SS_Name_Click(sender As Object, e As EventArgs) Handles SRT_SS_Name.Click

        Play_Click()
        ' Clicking the active sort again flips the direction. Switching from the influence sort
        ' starts at direction 0, which for names is A to Z.
        If Sort_SS_Name = True Then
            '* Invert sorting, if it is already sorting for this value
            If Sort_SS_Dir = 0 Then
                Sort_SS_Dir = 1
            Else
                Sort_SS_Dir = 0
            End If
        Else
            Sort_SS_Dir = 0
        End If
        Sort_SS_Name = True
        Sort_SS_Influence = False
        Color_SRT_SS_Buttons()
        ' The selection is kept by StarID across the re-sort, then the rows are redrawn. Sorting
        ' resets the scroll position to the top.
        Sort_FactionSystems_KeepSelection()
        Show_FactionSystems()

    End Sub

    ''' <summary>
    ''' Switching to the influence sort starts at direction 0, which shows the highest influence
    ''' first. A repeated click flips it.
    ''' </summary>
    Private Sub SRT_SS_Influence_Click(sender As Object, e As EventArgs) Handles SRT_SS_Influence.Click

        Play_Click()
        If Sort_SS_Influence = True Then
            '* Invert sorting, if it is already sorting for this value
            If Sort_SS_Dir = 0 Then
                Sort_SS_Dir = 1
            Else
                Sort_SS_Dir = 0
            End If
        Else
            Sort_SS_Dir = 0
        End If
        Sort_SS_Name = False
        Sort_SS_Influence = True
        Color_SRT_SS_Buttons()
        Sort_FactionSystems_KeepSelection()
        Show_FactionSystems()

    End Sub

    Private Sub SORT_SS_MouseLeave(sender As Object, e As EventArgs) Handles SRT_SS_Influence.MouseLeave, SRT_SS_Name.MouseLeave

        Dim ctl_index As Control = sender

        ' On mouse leave a button loses its hover colour only if it is not the active sort, so the
        ' active button stays filled.
        If Not (ctl_index.Name = "SRT_SS_Name" And Sort_SS_Name = True) AndAlso Not (ctl_index.Name = "SRT_SS_Influence" And Sort_SS_Influence = True) Then
            Button_Dehighlight(sender)
        End If

    End Sub

End Class
