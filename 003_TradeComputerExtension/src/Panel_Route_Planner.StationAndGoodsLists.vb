Partial Public Class Panel_Route_Planner
    Inherits System.Windows.Forms.Form

#Region "Trade station list"

    ''' <summary>
    ''' The column headers in the order of the sort IDs of Sort_Stations (index 0 is unused).
    ''' </summary>
    Private Function Sort_Heads() As Label()
        ' Index 0 is Nothing so that each sort ID from 1 to 12 is also its index here and in
        ' Sort_Icons, and UBound gives 12. This order is not the cell order of TS_Row: here SDist
        ' and EDist are IDs 7 and 8 and SDistStar is ID 12, while in TS_Row the SDistStar cell
        ' comes before SDist.
        Return {Nothing, Sort_Star, Sort_Station, Sort_Type, Sort_Alleg, Sort_Security, Sort_Eco, Sort_SDist, Sort_EDist,
                Sort_Profit, Sort_Discount, Sort_DataAge, Sort_SDistStar}
    End Function

    ''' <summary>
    ''' The sort arrows, in the same order as Sort_Heads.
    ''' </summary>
    Private Function Sort_Icons() As Label()
        ' Must keep exactly the order of Sort_Heads, because Show_SortRow walks both arrays with
        ' one index and sets the arrow of the same ID.
        Return {Nothing, Sort_Star_Icon, Sort_Station_Icon, Sort_Type_Icon, Sort_Alleg_Icon, Sort_Security_Icon, Sort_Eco_Icon,
                Sort_SDist_Icon, Sort_EDist_Icon, Sort_Profit_Icon, Sort_Discount_Icon, Sort_DataAge_Icon, Sort_SDistStar_Icon}
    End Function

    ''' <summary>
    ''' Lights the header of the sort column and shows its arrow: up for ascending, down for
    ''' descending. Direction 1 sorts the columns up to 8 ascending and the others descending, as in
    ''' Sort_Stations.
    ''' </summary>
    Private Sub Show_SortRow()
        Dim Heads() As Label = Sort_Heads()
        Dim Icons() As Label = Sort_Icons()
        ' Starts at 1 to skip the empty slot 0. Every header other than SS_SortID is reset to
        ' black and its arrow hidden, so only one column is ever lit.
        For i As Integer = 1 To UBound(Heads)
            If i = SS_SortID Then
                Heads(i).BackColor = VELRELIN_Color
                Heads(i).ForeColor = Color.Black
                ' Example: SS_SortID 9 (Profit) with SS_SortDir 1 gives True = False, which is
                ' False, so "q" is shown. SS_SortID 2 with SS_SortDir 1 gives True = True, so "p"
                ' is shown.
                If (SS_SortDir = 1) = (i <= 8) Then Icons(i).Text = "p" Else Icons(i).Text = "q"
                Icons(i).Visible = True
            Else
                Heads(i).BackColor = Color.Black
                Heads(i).ForeColor = Color.White
                Icons(i).Visible = False
            End If
        Next
    End Sub

    ''' <summary>
    ''' Shows ten rows of the station pool from the row after TS_Scrollbar.Value, with the values
    ''' of their sTable rows. While the stations are being worked out, the rows are emptied.
    ''' </summary>
    Private Sub Show_TStations()
        TS_Highlight.Visible = False
        For n As Integer = 1 To 10
            Dim Row() As Label = TS_Row(n)
            ' idx counts from 0 into Ar_StationPool. With the scrollbar at 5, screen row 1 shows
            ' pool entry 5, which is the sixth station.
            Dim idx As Integer = TS_Scrollbar.Value + n - 1
            Dim Found() As DataRow = {}
            ' A row gets data only when the station work is finished, sTable exists and idx is
            ' inside the pool. Otherwise Found stays empty and the row is hidden below.
            If Not ProcessStations And Not IsNothing(sTable) And idx < Ar_StationPool.Count Then
                ' Ar_StationPool holds the values of sTable's ID column. The pool order, not the
                ' table order, decides which station is on which screen row.
                Found = sTable.Select("ID = " & Ar_StationPool(idx))
            End If

            ' Rows past the end of the pool, and every row while stations are being worked out,
            ' have all their cells hidden rather than showing stale text.
            For Each Cell As Label In Row
                Cell.Visible = Found.Length > 0
            Next
            If Found.Length = 0 Then Continue For

            Dim dr As DataRow = Found(0)
            ' Joining with "" turns an empty table cell into blank text instead of failing on the
            ' conversion.
            Row(0).Text = dr("SystemName") & ""
            ' A WinForms Label reads a single "&" as a mnemonic marker and hides it, so it is
            ' doubled to show a station name such as "A & B" as written.
            Row(1).Text = Replace(dr("StationName") & "", "&", "&&")
            Row(2).Text = dr("StationType") & ""
            Row(3).Text = dr("Allegiance") & ""
            ' An empty Security value shows CL_Unknown. Only a filled value is passed through
            ' CheckLang.
            If dr("Security") & "" = "" Then Row(4).Text = CL_Unknown Else Row(4).Text = CheckLang(dr("Security"))
            Row(5).Text = dr("Economy") & ""
            ' Format rounds to the pattern. A StationDistance of 1234.6 shows as "1,235" followed
            ' by CL_ls, and an SDistance of 12.345 shows as "12.35 LY" or "12.34 LY" after
            ' rounding to two decimals.
            Row(6).Text = Format(NumOf(dr("StationDistance")), "#,##0") & " " & CL_ls
            Row(7).Text = Format(NumOf(dr("SDistance")), "#,##0.00") & " LY"
            Row(8).Text = Format(NumOf(dr("EDistance")), "#,##0.00") & " LY"
            Row(9).Text = Format(NumOf(dr("Profit")), "#,##0") & " CR."
            Row(10).Text = Format(NumOf(dr("Discount")), "#,##0") & " CR."
            ' CInt rounds the age to whole days. 0 shows CL_Actual, 1 takes the singular CL_Day,
            ' and every other value, negatives included, takes CL_Days.
            Dim Age As Integer = CInt(NumOf(dr("DataAge")))
            If Age = 0 Then
                Row(11).Text = CL_Actual
            ElseIf Age = 1 Then
                Row(11).Text = Age & " " & CL_Day
            Else
                Row(11).Text = Age & " " & CL_Days
            End If

            ' The picked station (TS_SelectID counts from 1) is lit.
            For Each Cell As Label In Row
                ' idx counts from 0 and TS_SelectID from 1, hence the +1. With TS_SelectID 0 no
                ' row is lit.
                If idx + 1 = TS_SelectID Then
                    Cell.BackColor = VELRELIN_Color
                    Cell.ForeColor = Color.Black
                Else
                    Cell.BackColor = VELRELIN_Color_Dark
                    Cell.ForeColor = Color.White
                End If
            Next
        Next

        ' While stations are being worked out the pool is not final, so the count is blanked
        ' rather than showing a passing number.
        If ProcessStations Then
            Value_MarketCount.Text = ""
        Else
            Value_MarketCount.Text = Ar_StationPool.Count & " " & TXT_Markets.Text
        End If
    End Sub

    ''' <summary>
    ''' The cells of station row n; TS_Star is the row's full-width background and comes first.
    ''' </summary>
    Private Function TS_Row(n As Integer) As Label()
        ' Row(0) to Row(11) in Show_TStations follow this list. For example, index 6
        ' (TS_SDistStar) gets the StationDistance in ls and index 7 (TS_SDist) gets SDistance in
        ' LY. Changing the order here moves values into other columns.
        Dim Names() As String = {"TS_Star", "TS_Station", "TS_Type", "TS_Alleg", "TS_Security", "TS_Eco", "TS_SDistStar", "TS_SDist",
                                 "TS_EDist", "TS_Profit", "TS_Discount", "TS_Update"}
        ' Twelve slots, one per name. The cell for row n is the control named with n appended,
        ' such as TS_Station10.
        Dim Cells(UBound(Names)) As Label
        For i As Integer = 0 To UBound(Names)
            ' A string key looks up only the controls placed directly on FRM_TS_Select. A name
            ' that is missing there yields Nothing, and Show_TStations would then fail when it
            ' uses that cell.
            Cells(i) = FRM_TS_Select.Controls(Names(i) & n)
        Next
        Return Cells
    End Function

    ''' <summary>
    ''' Row number at the end of a row cell's name: two digits for row 10, else one.
    ''' </summary>
    Private Function Row_No(sender As Object) As Integer
        Dim cName As String = CType(sender, Control).Name
        ' Val stops at the first non-digit. For "TS_Alleg10" the last two characters "10" give 10.
        ' For "TS_Alleg3" they are "g3", which gives 0, so the last character "3" is used instead.
        Dim No As Integer = CInt(Val(Strings.Right(cName, 2)))
        If No = 0 Then No = CInt(Val(Strings.Right(cName, 1)))
        Return No
    End Function

    ''' <summary>
    ''' A click on a station row picks that station and works out its commodities.
    ''' </summary>
    Private Sub TS_Row_Click(sender As Object, e As EventArgs) Handles TS_Alleg1.Click, TS_Alleg10.Click, TS_Alleg2.Click, TS_Alleg3.Click, TS_Alleg4.Click, TS_Alleg5.Click, TS_Alleg6.Click, TS_Alleg7.Click, TS_Alleg8.Click,
        TS_Alleg9.Click, TS_Discount1.Click, TS_Discount10.Click, TS_Discount2.Click, TS_Discount3.Click, TS_Discount4.Click, TS_Discount5.Click, TS_Discount6.Click,
        TS_Discount7.Click, TS_Discount8.Click, TS_Discount9.Click, TS_EDist1.Click, TS_EDist10.Click, TS_EDist2.Click, TS_EDist3.Click, TS_EDist4.Click, TS_EDist5.Click,
        TS_EDist6.Click, TS_EDist7.Click, TS_EDist8.Click, TS_EDist9.Click, TS_Eco1.Click, TS_Eco10.Click, TS_Eco2.Click, TS_Eco3.Click, TS_Eco4.Click, TS_Eco5.Click,
        TS_Eco6.Click, TS_Eco7.Click, TS_Eco8.Click, TS_Eco9.Click, TS_Profit1.Click, TS_Profit10.Click, TS_Profit2.Click, TS_Profit3.Click, TS_Profit4.Click, TS_Profit5.Click,
        TS_Profit6.Click, TS_Profit7.Click, TS_Profit8.Click, TS_Profit9.Click, TS_SDist1.Click, TS_SDist10.Click, TS_SDist2.Click, TS_SDist3.Click, TS_SDist4.Click,
        TS_SDist5.Click, TS_SDist6.Click, TS_SDist7.Click, TS_SDist8.Click, TS_SDist9.Click, TS_SDistStar1.Click, TS_SDistStar10.Click, TS_SDistStar2.Click, TS_SDistStar3.Click,
        TS_SDistStar4.Click, TS_SDistStar5.Click, TS_SDistStar6.Click, TS_SDistStar7.Click, TS_SDistStar8.Click, TS_SDistStar9.Click, TS_Security1.Click, TS_Security10.Click,
        TS_Security2.Click, TS_Security3.Click, TS_Security4.Click, TS_Security5.Click, TS_Security6.Click, TS_Security7.Click, TS_Security8.Click, TS_Security9.Click,
        TS_Star1.Click, TS_Star10.Click, TS_Star2.Click, TS_Star3.Click, TS_Star4.Click, TS_Star5.Click, TS_Star6.Click, TS_Star7.Click, TS_Star8.Click, TS_Star9.Click,
        TS_Station1.Click, TS_Station10.Click, TS_Station2.Click, TS_Station3.Click, TS_Station4.Click, TS_Station5.Click, TS_Station6.Click, TS_Station7.Click,
        TS_Station8.Click, TS_Station9.Click, TS_Type1.Click, TS_Type10.Click, TS_Type2.Click, TS_Type3.Click, TS_Type4.Click, TS_Type5.Click, TS_Type6.Click, TS_Type7.Click,
        TS_Type8.Click, TS_Type9.Click, TS_Update1.Click, TS_Update10.Click, TS_Update2.Click, TS_Update3.Click, TS_Update4.Click, TS_Update5.Click, TS_Update6.Click,
        TS_Update7.Click, TS_Update8.Click, TS_Update9.Click
        If ProcessStations Then Exit Sub
        ' Row_No counts from 1, so Value + n is the 1-based pool position, counted the same way as
        ' TS_SelectID. With the bar at 5, clicking screen row 1 picks pool entry 5, the sixth
        ' station.
        Dim idx As Integer = TS_Scrollbar.Value + Row_No(sender)
        ' A click on an empty row below the end of the pool is ignored without the click sound.
        If idx > Ar_StationPool.Count Then Exit Sub
        Play_Click()
        TS_SelectID = idx
        ' The goods picks belong to the old station's lists, which Calc_Commodities rebuilds, so
        ' both are cleared before the lists are redrawn.
        IM_SelectID = 0
        EX_SelectID = 0
        ' Redraws the station rows first so the new pick is lit before the goods are worked out.
        Show_TStations()
        ' Must run before Show_Import and Show_Export, which read Ar_Station_IMP, Ar_Station_EXP
        ' and their counts.
        Calc_Commodities()
        ' The first stop of a route sells nothing, as in Show_StationSelection.
        If AzTradeReg < 2 Then AzStation_IMP = 0
        ' When AzStation_IMP was just set to 0, every row of the sell list is hidden and its
        ' scrollbar goes away.
        Show_Import()
        Show_Export()
    End Sub

    ''' <summary>
    ''' Frames the hovered station row; the sound plays once per row entered.
    ''' </summary>
    Private Sub TS_Row_MouseMove(sender As Object, e As MouseEventArgs) Handles TS_Alleg1.MouseMove, TS_Alleg10.MouseMove, TS_Alleg2.MouseMove, TS_Alleg3.MouseMove, TS_Alleg4.MouseMove, TS_Alleg5.MouseMove, TS_Alleg6.MouseMove, TS_Alleg7.MouseMove,
        TS_Alleg8.MouseMove, TS_Alleg9.MouseMove, TS_Discount1.MouseMove, TS_Discount10.MouseMove, TS_Discount2.MouseMove, TS_Discount3.MouseMove, TS_Discount4.MouseMove,
        TS_Discount5.MouseMove, TS_Discount6.MouseMove, TS_Discount7.MouseMove, TS_Discount8.MouseMove, TS_Discount9.MouseMove, TS_EDist1.MouseMove, TS_EDist10.MouseMove,
        TS_EDist2.MouseMove, TS_EDist3.MouseMove, TS_EDist4.MouseMove, TS_EDist5.MouseMove, TS_EDist6.MouseMove, TS_EDist7.MouseMove, TS_EDist8.MouseMove, TS_EDist9.MouseMove,
        TS_Eco1.MouseMove, TS_Eco10.MouseMove, TS_Eco2.MouseMove, TS_Eco3.MouseMove, TS_Eco4.MouseMove, TS_Eco5.MouseMove, TS_Eco6.MouseMove, TS_Eco7.MouseMove,
        TS_Eco8.MouseMove, TS_Eco9.MouseMove, TS_Profit1.MouseMove, TS_Profit10.MouseMove, TS_Profit2.MouseMove, TS_Profit3.MouseMove, TS_Profit4.MouseMove, TS_Profit5.MouseMove,
        TS_Profit6.MouseMove, TS_Profit7.MouseMove, TS_Profit8.MouseMove, TS_Profit9.MouseMove, TS_SDist1.MouseMove, TS_SDist10.MouseMove, TS_SDist2.MouseMove, TS_SDist3.MouseMove,
        TS_SDist4.MouseMove, TS_SDist5.MouseMove, TS_SDist6.MouseMove, TS_SDist7.MouseMove, TS_SDist8.MouseMove, TS_SDist9.MouseMove, TS_SDistStar1.MouseMove, TS_SDistStar10.MouseMove,
        TS_SDistStar2.MouseMove, TS_SDistStar3.MouseMove, TS_SDistStar4.MouseMove, TS_SDistStar5.MouseMove, TS_SDistStar6.MouseMove, TS_SDistStar7.MouseMove, TS_SDistStar8.MouseMove,
        TS_SDistStar9.MouseMove, TS_Security1.MouseMove, TS_Security10.MouseMove, TS_Security2.MouseMove, TS_Security3.MouseMove, TS_Security4.MouseMove, TS_Security5.MouseMove,
        TS_Security6.MouseMove, TS_Security7.MouseMove, TS_Security8.MouseMove, TS_Security9.MouseMove, TS_Star1.MouseMove, TS_Star10.MouseMove, TS_Star2.MouseMove,
        TS_Star3.MouseMove, TS_Star4.MouseMove, TS_Star5.MouseMove, TS_Star6.MouseMove, TS_Star7.MouseMove, TS_Star8.MouseMove, TS_Star9.MouseMove, TS_Station1.MouseMove,
        TS_Station10.MouseMove, TS_Station2.MouseMove, TS_Station3.MouseMove, TS_Station4.MouseMove, TS_Station5.MouseMove, TS_Station6.MouseMove, TS_Station7.MouseMove,
        TS_Station8.MouseMove, TS_Station9.MouseMove, TS_Type1.MouseMove, TS_Type10.MouseMove, TS_Type2.MouseMove, TS_Type3.MouseMove, TS_Type4.MouseMove, TS_Type5.MouseMove,
        TS_Type6.MouseMove, TS_Type7.MouseMove, TS_Type8.MouseMove, TS_Type9.MouseMove, TS_Update1.MouseMove, TS_Update10.MouseMove, TS_Update2.MouseMove, TS_Update3.MouseMove,
        TS_Update4.MouseMove, TS_Update5.MouseMove, TS_Update6.MouseMove, TS_Update7.MouseMove, TS_Update8.MouseMove, TS_Update9.MouseMove
        Dim n As Integer = Row_No(sender)
        ' Uses the same 1-based bound as TS_Row_Click, so hovering an empty row shows no frame and
        ' plays no sound.
        If ProcessStations Or TS_Scrollbar.Value + n > Ar_StationPool.Count Then Exit Sub
        ' The frame is placed by the row's background TS_Star, whichever cell of the row the
        ' pointer is on.
        Dim RowBack As Control = FRM_TS_Select.Controls("TS_Star" & n)
        ' The frame's Top, 4 above the row background, records which row it is on. Moving within a
        ' row that is already framed returns here, so Play_List sounds only when a new row is
        ' entered.
        If TS_Highlight.Visible And TS_Highlight.Top = RowBack.Top - 4 Then Exit Sub
        Play_List()
        ' The frame sits 4 pixels above and left of the row background so that it surrounds the
        ' row.
        TS_Highlight.Top = RowBack.Top - 4
        TS_Highlight.Left = RowBack.Left - 4
        TS_Highlight.Visible = True
    End Sub

    ''' <summary>
    ''' The frame stays while it is on this row, so moving between the cells of a row keeps it.
    ''' </summary>
    Private Sub TS_Row_MouseLeave(sender As Object, e As EventArgs) Handles TS_Alleg1.MouseLeave, TS_Alleg10.MouseLeave, TS_Alleg2.MouseLeave, TS_Alleg3.MouseLeave, TS_Alleg4.MouseLeave, TS_Alleg5.MouseLeave, TS_Alleg6.MouseLeave,
        TS_Alleg7.MouseLeave, TS_Alleg8.MouseLeave, TS_Alleg9.MouseLeave, TS_Discount1.MouseLeave, TS_Discount10.MouseLeave, TS_Discount2.MouseLeave, TS_Discount3.MouseLeave,
        TS_Discount4.MouseLeave, TS_Discount5.MouseLeave, TS_Discount6.MouseLeave, TS_Discount7.MouseLeave, TS_Discount8.MouseLeave, TS_Discount9.MouseLeave, TS_EDist1.MouseLeave,
        TS_EDist10.MouseLeave, TS_EDist2.MouseLeave, TS_EDist3.MouseLeave, TS_EDist4.MouseLeave, TS_EDist5.MouseLeave, TS_EDist6.MouseLeave, TS_EDist7.MouseLeave,
        TS_EDist8.MouseLeave, TS_EDist9.MouseLeave, TS_Eco1.MouseLeave, TS_Eco10.MouseLeave, TS_Eco2.MouseLeave, TS_Eco3.MouseLeave, TS_Eco4.MouseLeave, TS_Eco5.MouseLeave,
        TS_Eco6.MouseLeave, TS_Eco7.MouseLeave, TS_Eco8.MouseLeave, TS_Eco9.MouseLeave, TS_Profit1.MouseLeave, TS_Profit10.MouseLeave, TS_Profit2.MouseLeave, TS_Profit3.MouseLeave,
        TS_Profit4.MouseLeave, TS_Profit5.MouseLeave, TS_Profit6.MouseLeave, TS_Profit7.MouseLeave, TS_Profit8.MouseLeave, TS_Profit9.MouseLeave, TS_SDist1.MouseLeave,
        TS_SDist10.MouseLeave, TS_SDist2.MouseLeave, TS_SDist3.MouseLeave, TS_SDist4.MouseLeave, TS_SDist5.MouseLeave, TS_SDist6.MouseLeave, TS_SDist7.MouseLeave,
        TS_SDist8.MouseLeave, TS_SDist9.MouseLeave, TS_SDistStar1.MouseLeave, TS_SDistStar10.MouseLeave, TS_SDistStar2.MouseLeave, TS_SDistStar3.MouseLeave, TS_SDistStar4.MouseLeave,
        TS_SDistStar5.MouseLeave, TS_SDistStar6.MouseLeave, TS_SDistStar7.MouseLeave, TS_SDistStar8.MouseLeave, TS_SDistStar9.MouseLeave, TS_Security1.MouseLeave,
        TS_Security10.MouseLeave, TS_Security2.MouseLeave, TS_Security3.MouseLeave, TS_Security4.MouseLeave, TS_Security5.MouseLeave, TS_Security6.MouseLeave, TS_Security7.MouseLeave,
        TS_Security8.MouseLeave, TS_Security9.MouseLeave, TS_Star1.MouseLeave, TS_Star10.MouseLeave, TS_Star2.MouseLeave, TS_Star3.MouseLeave, TS_Star4.MouseLeave,
        TS_Star5.MouseLeave, TS_Star6.MouseLeave, TS_Star7.MouseLeave, TS_Star8.MouseLeave, TS_Star9.MouseLeave, TS_Station1.MouseLeave, TS_Station10.MouseLeave,
        TS_Station2.MouseLeave, TS_Station3.MouseLeave, TS_Station4.MouseLeave, TS_Station5.MouseLeave, TS_Station6.MouseLeave, TS_Station7.MouseLeave, TS_Station8.MouseLeave,
        TS_Station9.MouseLeave, TS_Type1.MouseLeave, TS_Type10.MouseLeave, TS_Type2.MouseLeave, TS_Type3.MouseLeave, TS_Type4.MouseLeave, TS_Type5.MouseLeave, TS_Type6.MouseLeave,
        TS_Type7.MouseLeave, TS_Type8.MouseLeave, TS_Type9.MouseLeave, TS_Update1.MouseLeave, TS_Update10.MouseLeave, TS_Update2.MouseLeave, TS_Update3.MouseLeave,
        TS_Update4.MouseLeave, TS_Update5.MouseLeave, TS_Update6.MouseLeave, TS_Update7.MouseLeave, TS_Update8.MouseLeave, TS_Update9.MouseLeave
        ' Row_No gives the row of the cell the pointer left, not the row it entered.
        Dim RowBack As Control = FRM_TS_Select.Controls("TS_Star" & Row_No(sender))
        ' If the frame is already on another row, the pointer has moved on, so this row's leave
        ' hides the frame. If the frame is on this row, it is kept, because
        ' FRM_TS_Select_MouseMove removes it once the pointer is off all rows.
        If TS_Highlight.Top <> RowBack.Top - 4 Then
            TS_Highlight.Visible = False
            ' Top is set to 0 so that the frame no longer matches any row. The next MouseMove on a
            ' row then plays the sound and places the frame again.
            TS_Highlight.Top = 0
        End If
    End Sub

    ''' <summary>
    ''' Off the rows the frame goes away.
    ''' </summary>
    Private Sub FRM_TS_Select_MouseMove(sender As Object, e As MouseEventArgs) Handles FRM_TS_Select.MouseMove, Back_Stations.MouseMove
        ' These events arrive only when the pointer is over the panel or Back_Stations itself, not
        ' over a row cell, which has its own handler.
        If TS_Highlight.Visible Then
            TS_Highlight.Visible = False
            TS_Highlight.Top = 0
        End If
    End Sub

    ''' <summary>
    ''' The scrollbar's Value is the pool index of the top screen row, so a redraw is all a scroll
    ''' needs.
    ''' </summary>
    Private Sub TS_Scrollbar_Scroll(sender As Object, e As ScrollEventArgs) Handles TS_Scrollbar.Scroll
        Show_TStations()
    End Sub

    ''' <summary>
    ''' The wheel scrolls the station list from any row cell and from the bar itself. The redraw
    ''' happens only when Wheel_Scroll reports a move.
    ''' </summary>
    Private Sub TS_Scrollbar_MouseWheel(sender As Object, e As MouseEventArgs) Handles TS_Alleg1.MouseWheel, TS_Alleg10.MouseWheel, TS_Alleg2.MouseWheel, TS_Alleg3.MouseWheel, TS_Alleg4.MouseWheel, TS_Alleg5.MouseWheel, TS_Alleg6.MouseWheel,
        TS_Alleg7.MouseWheel, TS_Alleg8.MouseWheel, TS_Alleg9.MouseWheel, TS_Discount1.MouseWheel, TS_Discount10.MouseWheel, TS_Discount2.MouseWheel, TS_Discount3.MouseWheel,
        TS_Discount4.MouseWheel, TS_Discount5.MouseWheel, TS_Discount6.MouseWheel, TS_Discount7.MouseWheel, TS_Discount8.MouseWheel, TS_Discount9.MouseWheel, TS_EDist1.MouseWheel,
        TS_EDist10.MouseWheel, TS_EDist2.MouseWheel, TS_EDist3.MouseWheel, TS_EDist4.MouseWheel, TS_EDist5.MouseWheel, TS_EDist6.MouseWheel, TS_EDist7.MouseWheel,
        TS_EDist8.MouseWheel, TS_EDist9.MouseWheel, TS_Eco1.MouseWheel, TS_Eco10.MouseWheel, TS_Eco2.MouseWheel, TS_Eco3.MouseWheel, TS_Eco4.MouseWheel, TS_Eco5.MouseWheel,
        TS_Eco6.MouseWheel, TS_Eco7.MouseWheel, TS_Eco8.MouseWheel, TS_Eco9.MouseWheel, TS_SDist1.MouseWheel, TS_SDist10.MouseWheel, TS_SDist2.MouseWheel, TS_SDist3.MouseWheel,
        TS_SDist4.MouseWheel, TS_SDist5.MouseWheel, TS_SDist6.MouseWheel, TS_SDist7.MouseWheel, TS_SDist8.MouseWheel, TS_SDist9.MouseWheel, TS_SDistStar1.MouseWheel,
        TS_SDistStar10.MouseWheel, TS_SDistStar2.MouseWheel, TS_SDistStar3.MouseWheel, TS_SDistStar4.MouseWheel, TS_SDistStar5.MouseWheel, TS_SDistStar6.MouseWheel,
        TS_SDistStar7.MouseWheel, TS_SDistStar8.MouseWheel, TS_SDistStar9.MouseWheel, TS_Scrollbar.MouseWheel, TS_Security1.MouseWheel, TS_Security10.MouseWheel,
        TS_Security2.MouseWheel, TS_Security3.MouseWheel, TS_Security4.MouseWheel, TS_Security5.MouseWheel, TS_Security6.MouseWheel, TS_Security7.MouseWheel, TS_Security8.MouseWheel,
        TS_Security9.MouseWheel, TS_Star1.MouseWheel, TS_Star10.MouseWheel, TS_Star2.MouseWheel, TS_Star3.MouseWheel, TS_Star4.MouseWheel, TS_Star5.MouseWheel, TS_Star6.MouseWheel,
        TS_Star7.MouseWheel, TS_Star8.MouseWheel, TS_Star9.MouseWheel, TS_Station1.MouseWheel, TS_Station10.MouseWheel, TS_Station2.MouseWheel, TS_Station3.MouseWheel,
        TS_Station4.MouseWheel, TS_Station5.MouseWheel, TS_Station6.MouseWheel, TS_Station7.MouseWheel, TS_Station8.MouseWheel, TS_Station9.MouseWheel, TS_Type1.MouseWheel,
        TS_Type10.MouseWheel, TS_Type2.MouseWheel, TS_Type3.MouseWheel, TS_Type4.MouseWheel, TS_Type5.MouseWheel, TS_Type6.MouseWheel, TS_Type7.MouseWheel, TS_Type8.MouseWheel,
        TS_Type9.MouseWheel, TS_Update1.MouseWheel, TS_Update10.MouseWheel, TS_Update2.MouseWheel, TS_Update3.MouseWheel, TS_Update4.MouseWheel, TS_Update5.MouseWheel,
        TS_Update6.MouseWheel, TS_Update7.MouseWheel, TS_Update8.MouseWheel, TS_Update9.MouseWheel
        If Wheel_Scroll(TS_Scrollbar, e) Then Show_TStations()
    End Sub

    ''' <summary>
    ''' Moves a list's scrollbar one row per wheel event, as the sibling panels do: a step that would
    ''' pass either end is refused whole. Returns True when the bar moved.
    ''' </summary>
    Private Function Wheel_Scroll(Bar As ScrollBar, e As MouseEventArgs) As Boolean
        ' A hidden or disabled bar ignores the wheel. Show_Export and Show_Import hide their bars
        ' when seven rows or fewer are listed.
        If Not (Bar.Visible And Bar.Enabled) Then Return False
        ' One wheel notch is 120 units; the sign is flipped so scrolling down is positive.
        Dim MouseClicks As Integer = e.Delta / -120
        Dim Scroll As Long = Bar.Value
        If e.Delta < 0 Then
            ' The whole wheel step is checked, though the bar moves by one. With Value 8, Maximum
            ' 10 and Delta -360, MouseClicks is 3 and 8 + 3 = 11 passes 10, so the bar stays at 8.
            If Scroll + MouseClicks > Bar.Maximum OrElse Scroll + 1 > Bar.Maximum Then Return False
            ' Moves one row per event, whatever the number of notches in Delta.
            Bar.Value += 1
            Return True
        End If
        If e.Delta > 0 Then
            ' Mirror of the downward case. With Value 1, Minimum 0 and Delta 240, MouseClicks is
            ' -2 and 1 - 2 = -1 is below 0, so nothing moves.
            If Scroll + MouseClicks < Bar.Minimum OrElse Scroll - 1 < Bar.Minimum Then Return False
            Bar.Value -= 1
            Return True
        End If
        ' A Delta of 0 moves nothing.
        Return False
    End Function

    ''' <summary>
    ''' A header or its arrow sorts by that column; a second click on the same column turns the
    ''' direction. The picked station stays picked at its new place.
    ''' </summary>
    Private Sub Sort_Click(sender As Object, e As EventArgs) Handles Sort_Alleg.Click, Sort_Alleg_Icon.Click, Sort_DataAge.Click, Sort_DataAge_Icon.Click, Sort_Discount.Click, Sort_Discount_Icon.Click, Sort_EDist.Click, Sort_EDist_Icon.Click,
        Sort_Eco.Click, Sort_Eco_Icon.Click, Sort_Profit.Click, Sort_Profit_Icon.Click, Sort_SDist.Click, Sort_SDistStar.Click, Sort_SDistStar_Icon.Click, Sort_SDist_Icon.Click,
        Sort_Security.Click, Sort_Security_Icon.Click, Sort_Star.Click, Sort_Star_Icon.Click, Sort_Station.Click, Sort_Station_Icon.Click, Sort_Type.Click, Sort_Type_Icon.Click
        ' Sorting is refused while stations are being worked out or before sTable exists, so
        ' Ar_StationPool is never reordered while it is being built.
        If ProcessStations Or IsNothing(sTable) Then Exit Sub
        Dim Heads() As Label = Sort_Heads()
        ' Removing "_Icon" lets a click on an arrow act as a click on its header. For example,
        ' "Sort_Eco_Icon" becomes "Sort_Eco".
        Dim HeadName As String = Replace(CType(sender, Control).Name, "_Icon", "")
        Dim ID As Integer = 0
        ' The sort ID is the header's index in Sort_Heads. For example, Sort_Profit gives 9 and
        ' Sort_SDistStar gives 12.
        For i As Integer = 1 To UBound(Heads)
            If Heads(i).Name = HeadName Then ID = i
        Next
        ' A sender whose name matches no header leaves the sort unchanged.
        If ID = 0 Then Exit Sub
        Play_Click()

        ' A repeat click flips SS_SortDir between 1 and 0. A new column always starts at 1, which
        ' Show_SortRow shows as ascending for IDs 1 to 8 and descending for the rest.
        If SS_SortID = ID Then
            If SS_SortDir = 1 Then SS_SortDir = 0 Else SS_SortDir = 1
        Else
            SS_SortID = ID
            SS_SortDir = 1
        End If

        ' The pick is held as a station ID rather than a position, because Sort_Stations reorders
        ' Ar_StationPool and the old position would then name another station.
        Dim SelSID As Integer = 0
        If TS_SelectID > 0 And TS_SelectID <= Ar_StationPool.Count Then SelSID = Ar_StationPool(TS_SelectID - 1)
        Sort_Stations()
        ' The pick follows its station to the new position, converted back to counting from 1. If
        ' IndexOf reports -1, TS_SelectID becomes 0 and no row is lit.
        If SelSID > 0 Then TS_SelectID = Ar_StationPool.IndexOf(SelSID) + 1

        ' The list is scrolled back to its first row after every sort, so the picked station may
        ' now be off screen.
        TS_Scrollbar.Value = 0
        Show_SortRow()
        Show_TStations()
    End Sub

    ''' <summary>
    ''' A table or register value as a number: empty cells (Nothing or DBNull) count as 0.
    ''' </summary>
    Private Function NumOf(Value As Object) As Double
        ' OrElse checks for Nothing first, so IsDBNull is never reached for Nothing. Any other
        ' value goes through CDbl, which accepts numbers and numeric strings.
        If Value Is Nothing OrElse IsDBNull(Value) Then Return 0
        Return CDbl(Value)
    End Function

#End Region

#Region "Station commodities"

    ''' <summary>
    ''' Shows seven rows of Ar_Station_EXP, the goods to buy at the picked station, from the row
    ''' after SE_Scrollbar.Value. Columns: 1 good, 2 price, 3 price minus average, 4 stock, 5
    ''' markets that buy it with profit, 6 best profit there. Good 0 is the row for leaving without
    ''' cargo. The picked row (EX_SelectID counts from 1) is ticked.
    ''' </summary>
    Private Sub Show_Export()
        ' The scrollbar appears only when more than seven goods are listed. Its Value is the index
        ' of the top row.
        SE_Scrollbar.Visible = AzStation_EXP > 7
        For n As Integer = 1 To 7
            Dim idx As Integer = SE_Scrollbar.Value + n - 1
            Dim Sel As Label = FRM_TS_Select.Controls("SE_Select" & n)
            ' The order of the cells sets where each value goes: Cells(0) SE_Back takes the name,
            ' Cells(1) price, Cells(2) SE_Avg the difference, Cells(3) SE_Balance column 3,
            ' Cells(4) SE_Markets column 5, Cells(5) SE_Profit column 6 and Cells(6) SE_Stock
            ' column 4.
            Dim Cells() As Label = {FRM_TS_Select.Controls("SE_Back" & n), FRM_TS_Select.Controls("SE_Price" & n),
                                    FRM_TS_Select.Controls("SE_Avg" & n), FRM_TS_Select.Controls("SE_Balance" & n),
                                    FRM_TS_Select.Controls("SE_Markets" & n), FRM_TS_Select.Controls("SE_Profit" & n),
                                    FRM_TS_Select.Controls("SE_Stock" & n)}
            ' AzStation_EXP is the number of rows in use, so row indexes 0 to AzStation_EXP - 1
            ' are shown. Any screen row past that is hidden along with its tick.
            Dim Shown As Boolean = idx < AzStation_EXP
            Sel.Visible = Shown
            For Each Cell As Label In Cells
                Cell.Visible = Shown
            Next
            If Not Shown Then Continue For

            ' Column 1 holds a good number used as a row of Ar_DBGoods, whose column 2 gives the
            ' text shown. Good 0 has no Ar_DBGoods lookup.
            Dim Good As Integer = CInt(NumOf(Ar_Station_EXP(idx, 1)))
            If Good > 0 Then Cells(0).Text = Ar_DBGoods(Good, 2) Else Cells(0).Text = CL_None
            Cells(1).Text = Format(NumOf(Ar_Station_EXP(idx, 2)), "#,##0") & " CR."
            ' Example: a price of 1,200 with 1,000 in column 3 shows "200 CR.". A price of 900
            ' shows "-100 CR.".
            Cells(2).Text = Format(NumOf(Ar_Station_EXP(idx, 2)) - NumOf(Ar_Station_EXP(idx, 3)), "#,##0") & " CR."
            Cells(3).Text = Format(NumOf(Ar_Station_EXP(idx, 3)), "#,##0") & " CR."
            Cells(4).Text = Format(NumOf(Ar_Station_EXP(idx, 5)), "#,##0")
            Cells(5).Text = Format(NumOf(Ar_Station_EXP(idx, 6)), "#,##0") & " CR."
            Cells(6).Text = Format(NumOf(Ar_Station_EXP(idx, 4)), "#,##0")
            ' idx counts from 0 and EX_SelectID from 1. An EX_SelectID of 0 ticks no row.
            Show_GoodsRow(Sel, Cells, idx + 1 = EX_SelectID)
        Next
    End Sub

    ''' <summary>
    ''' Shows seven rows of Ar_Station_IMP, the goods to sell at the picked station, from the row
    ''' after SI_Scrollbar.Value. Columns: 1 good, 2 price, 3 price minus average, 4 stock. The picked
    ''' row (IM_SelectID counts from 1) is ticked.
    ''' </summary>
    Private Sub Show_Import()
        ' Same layout as Show_Export with five cells. When TS_Row_Click set AzStation_IMP to 0,
        ' the bar and all seven rows are hidden.
        SI_Scrollbar.Visible = AzStation_IMP > 7
        For n As Integer = 1 To 7
            Dim idx As Integer = SI_Scrollbar.Value + n - 1
            Dim Sel As Label = FRM_TS_Select.Controls("SI_Select" & n)
            Dim Cells() As Label = {FRM_TS_Select.Controls("SI_Back" & n), FRM_TS_Select.Controls("SI_Price" & n),
                                    FRM_TS_Select.Controls("SI_Avg" & n), FRM_TS_Select.Controls("SI_Balance" & n),
                                    FRM_TS_Select.Controls("SI_Stock" & n)}
            ' Only the first AzStation_IMP rows of Ar_Station_IMP are read. Rows beyond that count
            ' are never touched, whatever the array holds.
            Dim Shown As Boolean = idx < AzStation_IMP
            Sel.Visible = Shown
            For Each Cell As Label In Cells
                Cell.Visible = Shown
            Next
            If Not Shown Then Continue For

            Dim Good As Integer = CInt(NumOf(Ar_Station_IMP(idx, 1)))
            ' As in Show_Export, good 0 shows CL_None, and any other number is looked up in column
            ' 2 of Ar_DBGoods.
            If Good > 0 Then Cells(0).Text = Ar_DBGoods(Good, 2) Else Cells(0).Text = CL_None
            Cells(1).Text = Format(NumOf(Ar_Station_IMP(idx, 2)), "#,##0") & " CR."
            ' Column 2 minus column 3. For example, 500 and 650 show "-150 CR.".
            Cells(2).Text = Format(NumOf(Ar_Station_IMP(idx, 2)) - NumOf(Ar_Station_IMP(idx, 3)), "#,##0") & " CR."
            Cells(3).Text = Format(NumOf(Ar_Station_IMP(idx, 3)), "#,##0") & " CR."
            Cells(4).Text = Format(NumOf(Ar_Station_IMP(idx, 4)), "#,##0")
            ' IM_SelectID counts from 1, so row index 0 is ticked when IM_SelectID is 1.
            Show_GoodsRow(Sel, Cells, idx + 1 = IM_SelectID)
        Next
    End Sub

    ''' <summary>
    ''' Colours one goods row: the picked row is lit and ticked.
    ''' </summary>
    Private Sub Show_GoodsRow(Sel As Label, Cells() As Label, Picked As Boolean)
        ' Shared by both goods lists, so both mark a pick the same way: the tick cell gets the
        ' mark and the lit colour, and every cell of the row follows.
        If Picked Then
            Sel.Text = "ü"
            Sel.BackColor = VELRELIN_Color
            Sel.ForeColor = Color.Black
        Else
            Sel.Text = ""
            Sel.BackColor = Color.Black
            Sel.ForeColor = Color.White
        End If
        For Each Cell As Label In Cells
            If Picked Then
                Cell.BackColor = VELRELIN_Color
                Cell.ForeColor = Color.Black
            Else
                ' Unpicked goods cells keep VELRELIN_Color text on the dark background, unlike the
                ' station rows, which use white text.
                Cell.BackColor = VELRELIN_Color_Dark
                Cell.ForeColor = VELRELIN_Color
            End If
        Next
    End Sub

    ''' <summary>
    ''' A click on a row of the buy list picks the good to buy here.
    ''' </summary>
    Private Sub SE_Row_Click(sender As Object, e As EventArgs) Handles SE_Avg1.Click, SE_Avg2.Click, SE_Avg3.Click, SE_Avg4.Click, SE_Avg5.Click, SE_Avg6.Click, SE_Avg7.Click, SE_Back1.Click, SE_Back2.Click, SE_Back3.Click,
        SE_Back4.Click, SE_Back5.Click, SE_Back6.Click, SE_Back7.Click, SE_Balance1.Click, SE_Balance2.Click, SE_Balance3.Click, SE_Balance4.Click, SE_Balance5.Click,
        SE_Balance6.Click, SE_Balance7.Click, SE_Markets1.Click, SE_Markets2.Click, SE_Markets3.Click, SE_Markets4.Click, SE_Markets5.Click, SE_Markets6.Click, SE_Markets7.Click,
        SE_Price1.Click, SE_Price2.Click, SE_Price3.Click, SE_Price4.Click, SE_Price5.Click, SE_Price6.Click, SE_Price7.Click, SE_Profit1.Click, SE_Profit2.Click,
        SE_Profit3.Click, SE_Profit4.Click, SE_Profit5.Click, SE_Profit6.Click, SE_Profit7.Click, SE_Select1.Click, SE_Select2.Click, SE_Select3.Click, SE_Select4.Click,
        SE_Select5.Click, SE_Select6.Click, SE_Select7.Click, SE_Stock1.Click, SE_Stock2.Click, SE_Stock3.Click, SE_Stock4.Click, SE_Stock5.Click, SE_Stock6.Click,
        SE_Stock7.Click
        ' Counts from 1, the same as EX_SelectID. With the bar at 3, clicking screen row 2 picks
        ' Ar_Station_EXP row 4, which is index 4 counted from 0.
        Dim idx As Integer = SE_Scrollbar.Value + Row_No(sender)
        ' Clicks on hidden rows past the end of the list are ignored. Only the buy list is
        ' redrawn, so the sell pick is kept.
        If idx > AzStation_EXP Then Exit Sub
        Play_Click()
        EX_SelectID = idx
        Show_Export()
    End Sub

    ''' <summary>
    ''' A click on a row of the sell list picks the good to sell here.
    ''' </summary>
    Private Sub SI_Row_Click(sender As Object, e As EventArgs) Handles SI_Avg1.Click, SI_Avg2.Click, SI_Avg3.Click, SI_Avg4.Click, SI_Avg5.Click, SI_Avg6.Click, SI_Avg7.Click, SI_Back1.Click, SI_Back2.Click, SI_Back3.Click,
        SI_Back4.Click, SI_Back5.Click, SI_Back6.Click, SI_Back7.Click, SI_Balance1.Click, SI_Balance2.Click, SI_Balance3.Click, SI_Balance4.Click, SI_Balance5.Click,
        SI_Balance6.Click, SI_Balance7.Click, SI_Price1.Click, SI_Price2.Click, SI_Price3.Click, SI_Price4.Click, SI_Price5.Click, SI_Price6.Click, SI_Price7.Click,
        SI_Select1.Click, SI_Select2.Click, SI_Select3.Click, SI_Select4.Click, SI_Select5.Click, SI_Select6.Click, SI_Select7.Click, SI_Stock1.Click, SI_Stock2.Click,
        SI_Stock3.Click, SI_Stock4.Click, SI_Stock5.Click, SI_Stock6.Click, SI_Stock7.Click
        ' Same counting as SE_Row_Click, applied to the sell list and IM_SelectID.
        Dim idx As Integer = SI_Scrollbar.Value + Row_No(sender)
        ' With AzStation_IMP at 0, every click is ignored, so nothing can be picked to sell at the
        ' first stop of a route.
        If idx > AzStation_IMP Then Exit Sub
        Play_Click()
        IM_SelectID = idx
        Show_Import()
    End Sub

    ''' <summary>
    ''' Redraws the seven buy rows from the bar's new Value.
    ''' </summary>
    Private Sub SE_Scrollbar_Scroll(sender As Object, e As ScrollEventArgs) Handles SE_Scrollbar.Scroll
        Show_Export()
    End Sub

    ''' <summary>
    ''' Redraws the seven sell rows from the bar's new Value.
    ''' </summary>
    Private Sub SI_Scrollbar_Scroll(sender As Object, e As ScrollEventArgs) Handles SI_Scrollbar.Scroll
        Show_Import()
    End Sub

    ''' <summary>
    ''' Back_Buy is included, so the wheel also scrolls the list when it is turned over the empty
    ''' area behind the rows.
    ''' </summary>
    Private Sub SE_MouseWheel(sender As Object, e As MouseEventArgs) Handles Back_Buy.MouseWheel, SE_Avg1.MouseWheel, SE_Avg2.MouseWheel, SE_Avg3.MouseWheel, SE_Avg4.MouseWheel, SE_Avg5.MouseWheel, SE_Avg6.MouseWheel, SE_Avg7.MouseWheel,
        SE_Back1.MouseWheel, SE_Back2.MouseWheel, SE_Back3.MouseWheel, SE_Back4.MouseWheel, SE_Back5.MouseWheel, SE_Back6.MouseWheel, SE_Back7.MouseWheel, SE_Balance1.MouseWheel,
        SE_Balance2.MouseWheel, SE_Balance3.MouseWheel, SE_Balance4.MouseWheel, SE_Balance5.MouseWheel, SE_Balance6.MouseWheel, SE_Balance7.MouseWheel, SE_Markets1.MouseWheel,
        SE_Markets2.MouseWheel, SE_Markets3.MouseWheel, SE_Markets4.MouseWheel, SE_Markets5.MouseWheel, SE_Markets6.MouseWheel, SE_Markets7.MouseWheel, SE_Price1.MouseWheel,
        SE_Price2.MouseWheel, SE_Price3.MouseWheel, SE_Price4.MouseWheel, SE_Price5.MouseWheel, SE_Price6.MouseWheel, SE_Price7.MouseWheel, SE_Profit1.MouseWheel,
        SE_Profit2.MouseWheel, SE_Profit3.MouseWheel, SE_Profit4.MouseWheel, SE_Profit5.MouseWheel, SE_Profit6.MouseWheel, SE_Profit7.MouseWheel, SE_Select1.MouseWheel,
        SE_Select2.MouseWheel, SE_Select3.MouseWheel, SE_Select4.MouseWheel, SE_Select5.MouseWheel, SE_Select6.MouseWheel, SE_Select7.MouseWheel, SE_Stock1.MouseWheel,
        SE_Stock2.MouseWheel, SE_Stock3.MouseWheel, SE_Stock4.MouseWheel, SE_Stock5.MouseWheel, SE_Stock6.MouseWheel, SE_Stock7.MouseWheel
        If Wheel_Scroll(SE_Scrollbar, e) Then Show_Export()
    End Sub

    ''' <summary>
    ''' Back_Sell is included, as in SE_MouseWheel, so the wheel works over the whole sell list
    ''' area.
    ''' </summary>
    Private Sub SI_MouseWheel(sender As Object, e As MouseEventArgs) Handles Back_Sell.MouseWheel, SI_Avg1.MouseWheel, SI_Avg2.MouseWheel, SI_Avg3.MouseWheel, SI_Avg4.MouseWheel, SI_Avg5.MouseWheel, SI_Avg6.MouseWheel, SI_Avg7.MouseWheel,
        SI_Back1.MouseWheel, SI_Back2.MouseWheel, SI_Back3.MouseWheel, SI_Back4.MouseWheel, SI_Back5.MouseWheel, SI_Back6.MouseWheel, SI_Back7.MouseWheel, SI_Balance1.MouseWheel,
        SI_Balance2.MouseWheel, SI_Balance3.MouseWheel, SI_Balance4.MouseWheel, SI_Balance5.MouseWheel, SI_Balance6.MouseWheel, SI_Balance7.MouseWheel, SI_Price1.MouseWheel,
        SI_Price2.MouseWheel, SI_Price3.MouseWheel, SI_Price4.MouseWheel, SI_Price5.MouseWheel, SI_Price6.MouseWheel, SI_Price7.MouseWheel, SI_Select1.MouseWheel,
        SI_Select2.MouseWheel, SI_Select3.MouseWheel, SI_Select4.MouseWheel, SI_Select5.MouseWheel, SI_Select6.MouseWheel, SI_Select7.MouseWheel, SI_Stock1.MouseWheel,
        SI_Stock2.MouseWheel, SI_Stock3.MouseWheel, SI_Stock4.MouseWheel, SI_Stock5.MouseWheel, SI_Stock6.MouseWheel, SI_Stock7.MouseWheel
        ' Wheel_Scroll refuses the move while SI_Scrollbar is hidden, so seven goods or fewer
        ' never scroll.
        If Wheel_Scroll(SI_Scrollbar, e) Then Show_Import()
    End Sub

#End Region

End Class
