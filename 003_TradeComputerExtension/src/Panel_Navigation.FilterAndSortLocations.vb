' Rebuilds the navigation panel's location list from the IDs in Ar_LocationBubble and stores the
' result in Ar_FTRLocations, with the row count in AzFTRLocations. The list applies the NAV_Filter
' settings and the single active sort column. Filter_Locations loads a temporary DataTable from
' the Ar_DBStore, Ar_DBStars and Ar_StarDistance arrays and lets a DataView filter and sort it. It
' then restores the selected row (SL_RowID, 1-based, 0 meaning none) and the scrollbar offset by
' matching location ID. Each sort button handler sets exactly one Sort_SL_* flag and flips
' Sort_SL_Dir on a repeat click, then calls Color_SRT_SL_Buttons, Filter_Locations and
' Show_Locations in that order.
Imports System.Data.SQLite
Imports Newtonsoft.Json
Partial Public Class Panel_Navigation
    Inherits System.Windows.Forms.Form

#Region "Sort"
#End Region

#Region "Filter data in lists"

    ''' <summary>
    ''' After this returns, callers read Ar_FTRLocations rows 0 to AzFTRLocations - 1. It also
    ''' resets the scrollbar, highlight, selection and counter text, and the click handlers follow
    ''' it with Show_Locations to redraw.
    ''' </summary>
    Sub Filter_Locations()

        ' The bubble of candidate IDs is computed on first use. If it is still Nothing afterwards,
        ' the table stays empty and the list ends with zero rows.
        If IsNothing(Ar_LocationBubble) Then
            L1_Calc_Location_Bubble()
        End If

        Dim z As Long
        Dim Before_Row_ID As Integer
        ' The bounds check keeps the 1-based index inside the previous list before its LocID
        ' (column 1) is remembered. With no selection Before_Row_ID stays 0.
        If SL_RowID <> 0 And AzFTRLocations >= SL_RowID Then
            Before_Row_ID = Ar_FTRLocations(SL_RowID - 1, 1)
        End If
        ' This is the offset of the selected row from the top visible row, used later to keep the
        ' selection at the same place on screen. Example: row 20 selected with the scrollbar at 15
        ' gives 5. A selection above the view or no selection clamps it to 0.
        Dim Before_First_Row As Integer = SL_RowID - SL_Scrollbar.Value
        If Before_First_Row < 0 Then
            Before_First_Row = 0
        End If
        Dim tsql As String
        Dim tsort As String
        ' Typing the Type, distance and Visits columns makes RowFilter comparisons and Sort on
        ' them numeric rather than textual. The untyped columns hold strings.
        Dim tmp_table As New DataTable
        tmp_table.Columns.Add("LocID", GetType(Integer))
        tmp_table.Columns.Add("LocName")
        tmp_table.Columns.Add("StarID", GetType(Integer))
        tmp_table.Columns.Add("StarName")
        tmp_table.Columns.Add("Type", GetType(Integer))
        tmp_table.Columns.Add("DistanceLS", GetType(Double))
        tmp_table.Columns.Add("Security")
        tmp_table.Columns.Add("Planetary")
        tmp_table.Columns.Add("Visits", GetType(Integer))
        tmp_table.Columns.Add("DistanceLY", GetType(Double))
        tmp_table.Columns.Add("Note")
        If Not IsNothing(Ar_LocationBubble) Then
            For x = 0 To Ar_LocationBubble.Count - 1
                Dim actID As Integer = Ar_LocationBubble(x)
                ' Ar_DBStore column 4 holds the star ID. That ID indexes Ar_DBStars for the star
                ' name (column 2) and security (column 12), and Ar_StarDistance for the light-year
                ' distance. The argument order must match the column order added above.
                tmp_table.Rows.Add(actID, Ar_DBStore(actID, 8), Ar_DBStore(actID, 4), Ar_DBStars(Ar_DBStore(actID, 4), 2), Ar_DBStore(actID, 3), Ar_DBStore(actID, 7), Ar_DBStars(Ar_DBStore(actID, 4), 12), Ar_DBStore(actID, 14), Ar_DBStore(actID, 15), Ar_StarDistance(Ar_DBStore(actID, 4)), Ar_DBStore(actID, 9))
            Next
        End If

        ' tsql becomes a DataView RowFilter expression, and each active filter is appended with
        ' AND. An empty string leaves every row visible. Example: name Ab plus type 3 gives
        ' LocName LIKE '*Ab*' AND Type = 3.
        tsql = ""
        ' A LIKE pattern with * on both sides matches the text anywhere in the column.
        If NAV_Filter.SLF_LocNameActive = True Then tsql = tsql & "LocName LIKE '*" & Replace(System.Text.RegularExpressions.Regex.Replace(NAV_Filter.SLF_LocNameValue, "[\[\]*%]", "[$0]"), "'", "''") & "*'"
        If NAV_Filter.SLF_StarNameActive = True Then
            If tsql <> "" Then tsql = tsql & " AND "
            ' In DataColumn expressions, brackets make a literal '[', ']', '*' or '%' match itself
            ' instead of acting as a wildcard or bracket. Single quotes are doubled so the string
            ' literal stays closed.
            tsql = tsql & "StarName LIKE '*" & Replace(System.Text.RegularExpressions.Regex.Replace(NAV_Filter.SLF_StarNameValue, "[\[\]*%]", "[$0]"), "'", "''") & "*'"
        End If
        If NAV_Filter.SLF_PlanetNameActive = True Then
            If tsql <> "" Then tsql = tsql & " AND "
            tsql = tsql & "Planetary LIKE '*" & Replace(System.Text.RegularExpressions.Regex.Replace(NAV_Filter.SLF_PlanetNameValue, "[\[\]*%]", "[$0]"), "'", "''") & "*'"
        End If
        If NAV_Filter.SLF_TypeActive = True Then
            If tsql <> "" Then tsql = tsql & " AND "
            ' The type value is inserted unquoted and compared with the Integer column Type.
            tsql = tsql & "Type = " & NAV_Filter.SLF_TypeValue
        End If
        If NAV_Filter.SLF_SecurityActive = True Then
            If tsql <> "" Then tsql = tsql & " AND "
            tsql = tsql & "Security LIKE '*" & NAV_Filter.SLF_SecurityValue & "*'"
        End If
        If NAV_Filter.SLF_NoteActive = True Then
            If tsql <> "" Then tsql = tsql & " AND "
            tsql = tsql & "Note LIKE '*" & Replace(System.Text.RegularExpressions.Regex.Replace(NAV_Filter.SLF_NoteValue, "[\[\]*%]", "[$0]"), "'", "''") & "*'"
        End If
        If NAV_Filter.SLF_HasNotesActive = True Then
            If tsql <> "" Then tsql = tsql & " AND "
            tsql = tsql & "Note <> ''"
        End If
        ' PlanetOnly and SpaceOnly test the same column for non-empty and empty text. If both are
        ' active, their AND matches no row.
        If NAV_Filter.SLF_PlanetOnlyActive = True Then
            If tsql <> "" Then tsql = tsql & " AND "
            tsql = tsql & "Planetary <> ''"
        End If
        If NAV_Filter.SLF_SpaceOnlyActive = True Then
            If tsql <> "" Then tsql = tsql & " AND "
            tsql = tsql & "Planetary = ''"
        End If
        If NAV_Filter.SLF_JumpRangeOnlyActive = True Then
            If tsql <> "" Then tsql = tsql & " AND "
            ' The allowed distance is SLF_JumpRangeOnlyValue times the ship's jump range, written
            ' as a quoted literal and compared with the Double column DistanceLY. Example:
            ' multiplier 2 and a 15 ly jump range give DistanceLY <= '30'.
            tsql = tsql & "DistanceLY <= '" & NAV_Filter.SLF_JumpRangeOnlyValue * CurrentShip.JumpRange & "'"
        End If
        ' Only one sort expression is kept, because each later active flag overwrites tsort. An
        ' empty tsort leaves rows in bubble order. For most columns Sort_SL_Dir 0 means ascending.
        tsort = ""
        If Sort_SL_DistanceLS = True Then
            tsort = "DistanceLS"
            If Sort_SL_Dir = 0 Then
                tsort = tsort & " ASC"
            Else
                tsort = tsort & " DESC"
            End If
        End If
        If Sort_SL_DistanceLY = True Then
            tsort = "DistanceLY"
            If Sort_SL_Dir = 0 Then
                tsort = tsort & " ASC"
            Else
                tsort = tsort & " DESC"
            End If
        End If
        If Sort_SL_LocName = True Then
            tsort = "LocName"
            If Sort_SL_Dir = 0 Then
                tsort = tsort & " ASC"
            Else
                tsort = tsort & " DESC"
            End If
        End If
        If Sort_SL_System = True Then
            tsort = "StarName"
            If Sort_SL_Dir = 0 Then
                tsort = tsort & " ASC"
            Else
                tsort = tsort & " DESC"
            End If
        End If
        If Sort_SL_Type = True Then
            tsort = "Type"
            If Sort_SL_Dir = 0 Then
                tsort = tsort & " ASC"
            Else
                tsort = tsort & " DESC"
            End If
        End If
        If Sort_SL_Security = True Then
            tsort = "Security"
            If Sort_SL_Dir = 0 Then
                tsort = tsort & " ASC"
            Else
                tsort = tsort & " DESC"
            End If
        End If
        ' Planetary reverses that mapping, so Dir 0, which the first click sets, sorts descending.
        If Sort_SL_Planetary = True Then
            tsort = "Planetary"
            If Sort_SL_Dir = 1 Then
                tsort = tsort & " ASC"
            Else
                tsort = tsort & " DESC"
            End If
        End If
        ' Visits also reverses it, so the first click (Dir 0) puts the most visited locations
        ' first.
        If Sort_SL_Visits = True Then
            tsort = "Visits"
            If Sort_SL_Dir = 0 Then
                tsort = tsort & " DESC"
            Else
                tsort = tsort & " ASC"
            End If
        End If

        ' dv_stand is the form's shared view of tmp_table. ToTable then copies out only the
        ' filtered rows in the sorted order.
        dv_stand = tmp_table.DefaultView
        dv_stand.RowFilter = tsql
        dv_stand.Sort = tsort

        Dim ftr_table = dv_stand.ToTable

        AzFTRLocations = ftr_table.Rows.Count
        ' ReDim takes upper bounds, so the array spans rows 0 to AzFTRLocations and columns 0 to
        ' 9. Column 0 and the last row are never filled here, and with zero matches the array
        ' still has one empty row.
        ReDim Ar_FTRLocations(AzFTRLocations, 9)

        Dim q As Long = 0

        ' Columns 1 to 9 receive LocID, location name, star name, type, DistanceLS, security,
        ' planetary text, visits and DistanceLY. StarID and Note are not copied. Both distances
        ' pass through TryCDec with 0 as its second argument.
        For Each Row As DataRow In ftr_table.Rows
            Ar_FTRLocations(q, 1) = CInt(Row(0).ToString())
            Ar_FTRLocations(q, 2) = Row(1).ToString()
            Ar_FTRLocations(q, 3) = Row(3).ToString()
            Ar_FTRLocations(q, 4) = CInt(Row(4).ToString())
            Ar_FTRLocations(q, 5) = TryCDec(Row(5).ToString, 0)
            Ar_FTRLocations(q, 6) = Row(6).ToString()
            Ar_FTRLocations(q, 7) = Row(7).ToString()
            Ar_FTRLocations(q, 8) = CInt(Row(8).ToString())
            Ar_FTRLocations(q, 9) = TryCDec(Row(9).ToString, 0)
            q = q + 1
        Next
        ' A selection past the end of the new list is cleared so no stale index points past the array.
        If SL_RowID > AzFTRLocations Then SL_RowID = 0

        ' With fewer than 12 rows the scrollbar is disabled at 0. Otherwise its Maximum is
        ' AzFTRLocations - 11, so 30 rows give 19. The value is reset to 0 either way before the
        ' selection is restored below.
        If AzFTRLocations < 12 Then
            SL_Scrollbar.Value = 0
            SL_Scrollbar.Maximum = 0
            SL_Scrollbar.Enabled = False
        Else
            SL_Scrollbar.Value = 0
            SL_Scrollbar.Maximum = AzFTRLocations - 11
            SL_Scrollbar.Enabled = True
        End If

        ' The highlight is hidden here and this method does not show it again.
        SL_Highlight.Visible = False

        ' The previous selection is found again by LocID. If it is not in the new list, SL_RowID
        ' keeps its old value unless that value lies past the end of the list.
        For q = 0 To AzFTRLocations - 1
            ' The scroll position is set so the selection keeps its old distance from the top.
            ' With an offset of 5 and the location now at row 40, the scrollbar goes to 35, or to
            ' Maximum if 35 exceeds it. If the new row is at or above the offset, the scrollbar
            ' stays at 0.
            If Before_Row_ID = Ar_FTRLocations(q, 1) Then
                SL_RowID = q + 1
                If SL_RowID - Before_First_Row > SL_Scrollbar.Maximum Then
                    SL_Scrollbar.Value = SL_Scrollbar.Maximum
                Else
                    If SL_RowID - Before_First_Row <= 0 Then
                        '-- do nothing
                    Else
                        SL_Scrollbar.Value = SL_RowID - Before_First_Row
                    End If
                End If
                Exit For
            End If
        Next
        ' The counter shows the range that bounds the list: the player's trade range normally, or
        ' the jump range times the multiplier when the jump filter is on. The format groups
        ' thousands, so 1234 prints as 1,234 with the culture's separator.
        If NAV_Filter.SLF_JumpRangeOnlyActive = False Then
            TXT_Counter.Text = "[" & CheckLang("RANGE") & ": " & Player.Trade_Range & " " & CL_ly & "/ " & Format(AzFTRLocations, "###,###,###,##0") & " " & CheckLang("LOCATIONS") & "]"
        Else
            TXT_Counter.Text = "[" & CheckLang("RANGE") & ": " & CurrentShip.JumpRange * NAV_Filter.SLF_JumpRangeOnlyValue & " " & CL_ly & "/ " & Format((AzFTRLocations), "###,###,###,##0") & " " & CheckLang("LOCATIONS") & "]"
        End If
        IsLocationFilterActive()

    End Sub

#End Region

#Region "Dehighlight Sort Buttons"
    ''' <summary>
    ''' Call this after the sort flags change. The active column gets VELRELIN_Color with black text, and
    ''' all others are dehighlighted.
    ''' </summary>
    Sub Color_SRT_SL_Buttons()

        ' Each flag is checked on its own, so every true flag would light its button. The click
        ' handlers keep exactly one set.
        If Sort_SL_DistanceLS = False Then
            Button_Dehighlight(SL_SRT_DStar)
        Else
            SL_SRT_DStar.BackColor = VELRELIN_Color
            SL_SRT_DStar.ForeColor = Color.Black
        End If
        If Sort_SL_DistanceLY = False Then
            Button_Dehighlight(SL_SRT_Distance)
        Else
            SL_SRT_Distance.BackColor = VELRELIN_Color
            SL_SRT_Distance.ForeColor = Color.Black
        End If
        If Sort_SL_Planetary = False Then
            Button_Dehighlight(SL_SRT_Planetary)
        Else
            SL_SRT_Planetary.BackColor = VELRELIN_Color
            SL_SRT_Planetary.ForeColor = Color.Black
        End If
        If Sort_SL_Security = False Then
            Button_Dehighlight(SL_SRT_Security)
        Else
            SL_SRT_Security.BackColor = VELRELIN_Color
            SL_SRT_Security.ForeColor = Color.Black
        End If
        If Sort_SL_Type = False Then
            Button_Dehighlight(SL_SRT_Type)
        Else
            SL_SRT_Type.BackColor = VELRELIN_Color
            SL_SRT_Type.ForeColor = Color.Black
        End If
        If Sort_SL_System = False Then
            Button_Dehighlight(SL_SRT_System)
        Else
            SL_SRT_System.BackColor = VELRELIN_Color
            SL_SRT_System.ForeColor = Color.Black
        End If
        If Sort_SL_LocName = False Then
            Button_Dehighlight(SL_SRT_Name)
        Else
            SL_SRT_Name.BackColor = VELRELIN_Color
            SL_SRT_Name.ForeColor = Color.Black
        End If
        If Sort_SL_Visits = False Then
            Button_Dehighlight(SL_SRT_Visits)
        Else
            SL_SRT_Visits.BackColor = VELRELIN_Color
            SL_SRT_Visits.ForeColor = Color.Black
        End If

    End Sub

#End Region

#Region "Sort Location List"

    ''' <summary>
    ''' While BTN_TradeRange shows the please-wait text, the click is ignored completely, with no
    ''' sound and no flag change. Clicking the already active column flips Sort_SL_Dir, and
    ''' switching to another column starts at Dir 0.
    ''' </summary>
    Private Sub SRT_SL_Name_Click(sender As Object, e As EventArgs) Handles SL_SRT_Name.Click
        If BTN_TradeRange.Text = CL_PleaseWait Then Exit Sub
        Play_Click()
        If Sort_SL_LocName = True Then
            If Sort_SL_Dir = 0 Then Sort_SL_Dir = 1 Else Sort_SL_Dir = 0
        Else
            Sort_SL_Dir = 0
        End If
        Sort_SL_LocName = True
        Sort_SL_System = False
        Sort_SL_Type = False
        Sort_SL_DistanceLS = False
        Sort_SL_Security = False
        Sort_SL_Planetary = False
        Sort_SL_Visits = False
        Sort_SL_DistanceLY = False
        Dim RD_RowID = 0
        Dim z As Long
        ' The selected LocID is saved before the rebuild and searched for afterwards, so the
        ' selection follows the same location to its new row.
        If SL_RowID <> 0 Then RD_RowID = Ar_FTRLocations(SL_RowID - 1, 1)
        Color_SRT_SL_Buttons()
        Filter_Locations()
        If SL_RowID <> 0 Then
            For z = 0 To AzFTRLocations - 1
                If RD_RowID = Ar_FTRLocations(z, 1) Then
                    SL_RowID = z + 1
                    Exit For
                End If
            Next
        End If
        ' The redraw comes last, after the selection has been mapped onto the rebuilt
        ' Ar_FTRLocations.
        Show_Locations()
    End Sub

    ''' <summary>
    ''' This handler follows the same flow as the name sort, with StarName as the key. The other
    ''' seven flags are cleared so that Filter_Locations sees exactly one.
    ''' </summary>
    Private Sub SL_SRT_System_Click(sender As Object, e As EventArgs) Handles SL_SRT_System.Click
        If BTN_TradeRange.Text = CL_PleaseWait Then Exit Sub
        Play_Click()
        If Sort_SL_System = True Then
            If Sort_SL_Dir = 0 Then Sort_SL_Dir = 1 Else Sort_SL_Dir = 0
        Else
            Sort_SL_Dir = 0
        End If
        Sort_SL_LocName = False
        ' This flag sorts the rows by star name.
        Sort_SL_System = True
        Sort_SL_Type = False
        Sort_SL_DistanceLS = False
        Sort_SL_Security = False
        Sort_SL_Planetary = False
        Sort_SL_Visits = False
        Sort_SL_DistanceLY = False
        Dim RD_RowID = 0
        Dim z As Long
        If SL_RowID <> 0 Then RD_RowID = Ar_FTRLocations(SL_RowID - 1, 1)
        Color_SRT_SL_Buttons()
        Filter_Locations()
        If SL_RowID <> 0 Then
            For z = 0 To AzFTRLocations - 1
                If RD_RowID = Ar_FTRLocations(z, 1) Then
                    SL_RowID = z + 1
                    Exit For
                End If
            Next
        End If

        Show_Locations()
    End Sub

    ''' <summary>
    ''' Filter_Locations maps Dir 0 to DESC for Visits. The first click on this button therefore
    ''' lists the most visited locations first, and a second click reverses the order.
    ''' </summary>
    Private Sub SL_SRT_Visits_Click(sender As Object, e As EventArgs) Handles SL_SRT_Visits.Click
        If BTN_TradeRange.Text = CL_PleaseWait Then Exit Sub
        Play_Click()
        If Sort_SL_Visits = True Then
            If Sort_SL_Dir = 0 Then Sort_SL_Dir = 1 Else Sort_SL_Dir = 0
        Else
            Sort_SL_Dir = 0
        End If
        Sort_SL_LocName = False
        Sort_SL_System = False
        Sort_SL_Type = False
        Sort_SL_DistanceLS = False
        Sort_SL_Security = False
        Sort_SL_Planetary = False
        Sort_SL_Visits = True
        Sort_SL_DistanceLY = False
        Dim RD_RowID = 0
        Dim z As Long
        If SL_RowID <> 0 Then RD_RowID = Ar_FTRLocations(SL_RowID - 1, 1)
        Color_SRT_SL_Buttons()
        Filter_Locations()
        If SL_RowID <> 0 Then
            For z = 0 To AzFTRLocations - 1
                If RD_RowID = Ar_FTRLocations(z, 1) Then
                    SL_RowID = z + 1
                    Exit For
                End If
            Next
        End If

        Show_Locations()
    End Sub

    ''' <summary>
    ''' The first click sets Dir 0, which Filter_Locations turns into a descending Planetary sort.
    ''' That puts non-empty planetary values ahead of empty ones.
    ''' </summary>
    Private Sub SL_SRT_Planetary_Click(sender As Object, e As EventArgs) Handles SL_SRT_Planetary.Click
        If BTN_TradeRange.Text = CL_PleaseWait Then Exit Sub
        Play_Click()
        If Sort_SL_Planetary = True Then
            If Sort_SL_Dir = 0 Then Sort_SL_Dir = 1 Else Sort_SL_Dir = 0
        Else
            Sort_SL_Dir = 0
        End If
        Sort_SL_LocName = False
        Sort_SL_System = False
        Sort_SL_Type = False
        Sort_SL_DistanceLS = False
        Sort_SL_Security = False
        Sort_SL_Planetary = True
        Sort_SL_Visits = False
        Sort_SL_DistanceLY = False
        Dim RD_RowID = 0
        Dim z As Long
        If SL_RowID <> 0 Then RD_RowID = Ar_FTRLocations(SL_RowID - 1, 1)
        Color_SRT_SL_Buttons()
        Filter_Locations()
        If SL_RowID <> 0 Then
            For z = 0 To AzFTRLocations - 1
                If RD_RowID = Ar_FTRLocations(z, 1) Then
                    SL_RowID = z + 1
                    Exit For
                End If
            Next
        End If

        Show_Locations()
    End Sub

    ''' <summary>
    ''' Security is an untyped column, so it sorts as text, and Dir 0 gives ascending order.
    ''' </summary>
    Private Sub SL_SRT_Security_Click(sender As Object, e As EventArgs) Handles SL_SRT_Security.Click
        If BTN_TradeRange.Text = CL_PleaseWait Then Exit Sub
        Play_Click()
        If Sort_SL_Security = True Then
            If Sort_SL_Dir = 0 Then Sort_SL_Dir = 1 Else Sort_SL_Dir = 0
        Else
            Sort_SL_Dir = 0
        End If
        Sort_SL_LocName = False
        Sort_SL_System = False
        Sort_SL_Type = False
        Sort_SL_DistanceLS = False
        Sort_SL_Security = True
        Sort_SL_Planetary = False
        Sort_SL_Visits = False
        Sort_SL_DistanceLY = False
        Dim RD_RowID = 0
        Dim z As Long
        If SL_RowID <> 0 Then RD_RowID = Ar_FTRLocations(SL_RowID - 1, 1)
        Color_SRT_SL_Buttons()
        Filter_Locations()
        If SL_RowID <> 0 Then
            For z = 0 To AzFTRLocations - 1
                If RD_RowID = Ar_FTRLocations(z, 1) Then
                    SL_RowID = z + 1
                    Exit For
                End If
            Next
        End If
        Show_Locations()
    End Sub


    ''' <summary>
    ''' This sorts on the typed DistanceLS column, so distances order numerically rather than as
    ''' text, e.g. 90 before 1200.
    ''' </summary>
    Private Sub SL_SRT_DStar_Click(sender As Object, e As EventArgs) Handles SL_SRT_DStar.Click
        If BTN_TradeRange.Text = CL_PleaseWait Then Exit Sub
        Play_Click()
        If Sort_SL_DistanceLS = True Then
            If Sort_SL_Dir = 0 Then Sort_SL_Dir = 1 Else Sort_SL_Dir = 0
        Else
            Sort_SL_Dir = 0
        End If
        Sort_SL_LocName = False
        Sort_SL_System = False
        Sort_SL_Type = False
        Sort_SL_DistanceLS = True
        Sort_SL_Security = False
        Sort_SL_Planetary = False
        Sort_SL_Visits = False
        Sort_SL_DistanceLY = False
        Dim RD_RowID = 0
        Dim z As Long
        If SL_RowID <> 0 Then RD_RowID = Ar_FTRLocations(SL_RowID - 1, 1)
        Color_SRT_SL_Buttons()
        Filter_Locations()
        If SL_RowID <> 0 Then
            For z = 0 To AzFTRLocations - 1
                If RD_RowID = Ar_FTRLocations(z, 1) Then
                    SL_RowID = z + 1
                    Exit For
                End If
            Next
        End If
        Show_Locations()
    End Sub

    ''' <summary>
    ''' Type is an Integer column, so locations order by their numeric type code. Repeat clicks
    ''' toggle between ascending and descending.
    ''' </summary>
    Private Sub SL_SRT_Type_Click(sender As Object, e As EventArgs) Handles SL_SRT_Type.Click
        If BTN_TradeRange.Text = CL_PleaseWait Then Exit Sub
        Play_Click()
        If Sort_SL_Type = True Then
            If Sort_SL_Dir = 0 Then Sort_SL_Dir = 1 Else Sort_SL_Dir = 0
        Else
            Sort_SL_Dir = 0
        End If
        Sort_SL_LocName = False
        Sort_SL_System = False
        Sort_SL_Type = True
        Sort_SL_DistanceLS = False
        Sort_SL_Security = False
        Sort_SL_Planetary = False
        Sort_SL_Visits = False
        Sort_SL_DistanceLY = False
        Dim RD_RowID = 0
        Dim z As Long
        If SL_RowID <> 0 Then RD_RowID = Ar_FTRLocations(SL_RowID - 1, 1)
        Color_SRT_SL_Buttons()
        Filter_Locations()
        If SL_RowID <> 0 Then
            For z = 0 To AzFTRLocations - 1
                If RD_RowID = Ar_FTRLocations(z, 1) Then
                    SL_RowID = z + 1
                    Exit For
                End If
            Next
        End If


        ' The list is drawn only after the saved selection has been matched to its new row.
        Show_Locations()
    End Sub


#End Region


End Class
