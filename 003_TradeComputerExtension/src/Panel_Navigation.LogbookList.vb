' Builds, pages and selects a filtered view of the logbook on the navigation form. Filter_Logbook
' copies Ar_DBLogbook into a DataTable, filters it with an expression assembled from the FL_FTR_*
' levels, sorts it newest first, and stores the result in Ar_FTRLogbook with its count in
' AzFTRLogbook, resetting the scrollbar. Show_Logbook fills ten fixed label rows from that
' filtered array, starting at the scrollbar offset, and FL_Select_Row recolours the row matching
' FL_RowID. Clicking a row sets FL_RowID and calls Show_FL_Details, which looks the entry up among
' markets, stores and star systems. Filter_Logbook must run before Show_Logbook whenever filters
' change, because Show_Logbook reads only Ar_FTRLogbook.
Partial Public Class Panel_Navigation
    Inherits Form

    Public Sub Show_Logbook()

        ' PRun blocks a nested call while the rows are being rewritten, and it is cleared again at
        ' the end of the method.
        If PRun Then Exit Sub
        PRun = True

        Dim FL_CtrlDate As String = "FL_Date"
        Dim FL_CtrlTime As String = "FL_Time"
        Dim FL_CtrlSystem As String = "FL_System"
        Dim FL_CtrlLocation As String = "FL_Location"
        Dim FL_CtrlDistance As String = "FL_Distance"
        Dim FL_CtrlNote As String = "FL_Note"

        ' The scrollbar value is the number of filtered entries scrolled past. For example, with
        ' value 5, Ci runs from 6 to 15 and X from 1 to 10, so label row 1 shows entry 6.
        Dim LBScrollBarMax As Int32
        LBScrollBarMax = FL_Scrollbar.Value

        FL_Date5.TextAlign = ContentAlignment.MiddleLeft

        Dim Ci As Long
        For Ci = 1 + LBScrollBarMax To 10 + LBScrollBarMax

            Dim X As Int32
            X = Ci - LBScrollBarMax

            ' Each label name FL_Date1 through FL_Note10 must exist, because element 0 of each
            ' search result is used. Passing True searches nested containers as well.
            Dim Ctrl_Date() As Control = Controls.Find(FL_CtrlDate & CStr(X), True)
            Dim Ctrl_Time() As Control = Controls.Find(FL_CtrlTime & CStr(X), True)
            Dim Ctrl_System() As Control = Controls.Find(FL_CtrlSystem & CStr(X), True)
            Dim Ctrl_Location() As Control = Controls.Find(FL_CtrlLocation & CStr(X), True)
            Dim Ctrl_Distance() As Control = Controls.Find(FL_CtrlDistance & CStr(X), True)
            Dim Ctrl_Note() As Control = Controls.Find(FL_CtrlNote & CStr(X), True)

            ' Slots past the end of the filtered list are hidden, so a result shorter than ten
            ' entries leaves the trailing rows empty.
            If Ci <= AzFTRLogbook Then

                Ctrl_Date(0).Text = " " & Ar_FTRLogbook(Ci, 2)
                Ctrl_Date(0).Visible = True
                ' Only the last eight characters of column 3 are shown, which is the time for a
                ' value ending in something like "12:34:56".
                Ctrl_Time(0).Text = Strings.Right(CStr(Ar_FTRLogbook(Ci, 3)), 8)
                Ctrl_Time(0).Visible = True
                Ctrl_System(0).Text = CStr(Ar_FTRLogbook(Ci, 4))
                Ctrl_System(0).Visible = True
                Ctrl_Location(0).Text = CStr(Ar_FTRLogbook(Ci, 5))
                Ctrl_Location(0).Visible = True

                ' A distance of zero is shown as blank. Any other value is followed by the CL_ly
                ' unit text.
                If Ar_FTRLogbook(Ci, 6) = 0 Then
                    Ctrl_Distance(0).Text = ""
                Else
                    Ctrl_Distance(0).Text = Ar_FTRLogbook(Ci, 6) & " " & CL_ly
                End If
                Ctrl_Distance(0).Visible = True

                ' The note column shows only whether a note exists, CL_No for an empty note and
                ' CL_Yes otherwise.
                If Ar_FTRLogbook(Ci, 7) = "" Then
                    Ctrl_Note(0).Text = CL_No
                Else
                    Ctrl_Note(0).Text = CL_Yes
                End If
                Ctrl_Note(0).Visible = True

            Else

                Ctrl_Date(0).Visible = False
                Ctrl_Time(0).Visible = False
                Ctrl_System(0).Visible = False
                Ctrl_Location(0).Visible = False
                Ctrl_Distance(0).Visible = False
                Ctrl_Note(0).Visible = False

            End If

        Next

        ' The highlight is reapplied because scrolling moves different entries under the ten label
        ' rows.
        FL_Select_Row(FL_RowID)

        PRun = False

    End Sub

    Public Sub Filter_Logbook()

        Dim FL_Filter1 As String
        Dim FL_Filter2 As String
        Dim FL_Filter3 As String
        Dim FL_Filter4 As String
        Dim FL_Filter5 As String
        Dim FL_Filter6 As String

        ' The table is rebuilt from the arrays on every call so that DataView filtering and
        ' sorting can be used on them.
        Dim dinfo As New DataTable
        dinfo.Columns.Add("LogID", GetType(Int64))
        dinfo.Columns.Add("Date", GetType(Int64))
        dinfo.Columns.Add("Time")
        dinfo.Columns.Add("StarName")
        dinfo.Columns.Add("LocName")
        dinfo.Columns.Add("Distance", GetType(Double))
        dinfo.Columns.Add("Note")
        dinfo.Columns.Add("SortDate", GetType(Double))

        Dim Ci As Long
        For Ci = 1 To AzLogbook
            ' Adding the OADate of column 3 to the day number in column 2 gives a value whose
            ' fractional part is the time of day. Entries on the same day therefore sort by their
            ' time.
            Dim Calc_Date As Date = Date.Parse(CStr(Ar_DBLogbook(Ci, 3)))
            Dim SortDate As Double = CDbl(Ar_DBLogbook(Ci, 2)) + Calc_Date.ToOADate
            dinfo.Rows.Add(Ar_DBLogbook(Ci, 1), Ar_DBLogbook(Ci, 2), Ar_DBLogbook(Ci, 3), Ar_DBLogbook(Ci, 4), Ar_DBLogbook(Ci, 5), Ar_DBLogbook(Ci, 6), Ar_DBLogbook(Ci, 7), SortDate)
        Next

        Dim RN As Int64 = 0
        ' CheckDate is today's UTC day number taken after adding 1286 years. The date filters
        ' compare the Date column against it, so they only match if stored day numbers carry the
        ' same shift.
        Dim CheckDate As Int64 = CLng(Math.Truncate(Date.UtcNow.AddYears(1286).ToOADate()))
        Dim DaysSub As Int64

        ' Level 0 means a filter is off. Each later clause gets a leading " AND " only when an
        ' earlier clause is non-empty, so the joined string never starts with AND.
        If FL_FTR_System_Level <> 0 Then
            Dim FilterName = FL_FTR_System.Text
            ' Doubling single quotes keeps the name inside the quoted literal. Wrapping * as [*]
            ' makes it match literally, and the surrounding '*...*' makes the pattern a
            ' contains-match.
            If FL_FTR_System.Text.Contains("'") Then FilterName = FL_FTR_System.Text.Replace("'", "''")
            FL_Filter1 = "StarName LIKE " & "'*" & Replace(UCase(FilterName), "*", "[*]") & "*'"
        Else
            FL_Filter1 = ""
        End If

        If FL_FTR_Location_Level <> 0 Then
            Dim FilterName = FL_FTR_Location.Text
            If FL_FTR_Location.Text.Contains("'") Then FilterName = FL_FTR_Location.Text.Replace("'", "''")
            FL_Filter2 = "LocName LIKE " & "'*" & Replace(UCase(FilterName), "*", "[*]") & "*'"
            If FL_Filter1 <> "" Then FL_Filter2 = " AND " & FL_Filter2
        Else
            FL_Filter2 = ""
        End If

        If FL_FTR_Date_Level <> 0 Then
            ' For example, level 3 with CheckDate D gives "Date >= D-30 AND Date <= D". Any other
            ' nonzero level leaves DaysSub at 0 and matches only today.
            If FL_FTR_Date_Level = 1 Then DaysSub = 7
            If FL_FTR_Date_Level = 2 Then DaysSub = 15
            If FL_FTR_Date_Level = 3 Then DaysSub = 30
            If FL_FTR_Date_Level = 4 Then DaysSub = 60
            If FL_FTR_Date_Level = 5 Then DaysSub = 90
            FL_Filter3 = "Date >= " & CheckDate - DaysSub & " AND Date <= " & CheckDate
            If FL_Filter1 <> "" Or FL_Filter2 <> "" Then FL_Filter3 = " AND " & FL_Filter3
        Else
            FL_Filter3 = ""
        End If

        If FL_FTR_Time_Level <> 0 Then
            ' The time filter restricts the list to entries whose day number equals today's
            ' shifted day.
            FL_Filter4 = "Date = " & CheckDate
            If FL_Filter1 <> "" Or FL_Filter2 <> "" Or FL_Filter3 <> "" Then FL_Filter4 = " AND " & FL_Filter4
        Else
            FL_Filter4 = ""
        End If

        If FL_FTR_Distance_Level <> 0 Then
            ' Level 1 keeps entries with a distance and level 2 keeps those without. Any other
            ' nonzero level adds no clause.
            FL_Filter5 = ""
            If FL_FTR_Distance_Level = 1 Then
                FL_Filter5 = "Distance <> 0"
                If FL_Filter1 <> "" Or FL_Filter2 <> "" Or FL_Filter3 <> "" Or FL_Filter4 <> "" Then FL_Filter5 = " AND " & FL_Filter5
            End If
            If FL_FTR_Distance_Level = 2 Then
                FL_Filter5 = "Distance = 0"
                If FL_Filter1 <> "" Or FL_Filter2 <> "" Or FL_Filter3 <> "" Or FL_Filter4 <> "" Then FL_Filter5 = " AND " & FL_Filter5
            End If
        Else
            FL_Filter5 = ""
        End If

        If FL_FTR_Note_Level <> 0 Then
            Dim FilterName = FL_FTR_Notes.Text
            ' Quotes are doubled in the note text, and a '*' typed here is wrapped as [*] so it
            ' matches literally.
            If FL_FTR_Notes.Text.Contains("'") Then FilterName = FL_FTR_Notes.Text.Replace("'", "''")
            ' Unlike the system and location filters, the note text is not upper-cased before
            ' matching.
            FL_Filter6 = "Note LIKE " & "'*" & Replace(FilterName, "*", "[*]") & "*'"
            ' The prefix check covers all five earlier clauses, so this clause joins correctly
            ' whichever of them are active.
            If FL_Filter1 <> "" Or FL_Filter2 <> "" Or FL_Filter3 <> "" Or FL_Filter5 <> "" Or FL_Filter4 <> "" Then FL_Filter6 = " AND " & FL_Filter6
        Else
            FL_Filter6 = ""
        End If

        ' dv_stand holds the view as a form-level field, and its filter and sort are replaced on
        ' every call.
        dv_stand = dinfo.DefaultView
        dv_stand.RowFilter = FL_Filter1 & FL_Filter2 & FL_Filter3 & FL_Filter4 & FL_Filter5 & FL_Filter6
        dv_stand.Sort = "SortDate desc"

        Dim dinfo_Logbook As DataTable
        ' ToTable copies the filtered rows in view order, so row 1 of the array is the newest
        ' matching entry.
        dinfo_Logbook = dv_stand.ToTable
        AzFTRLogbook = dinfo_Logbook.Rows.Count
        ' The array is 1-based, so index 0 is unused. Only columns 1 to 7 are filled here.
        ReDim Ar_FTRLogbook(AzFTRLogbook, 11)

        For Each Rx As DataRow In dinfo_Logbook.Rows

            RN += 1
            Ar_FTRLogbook(RN, 1) = CLng(Rx(0).ToString)
            ' The stored day number is turned back into a Date, which Show_Logbook then prints in
            ' the date column.
            Ar_FTRLogbook(RN, 2) = Date.FromOADate(CLng(Rx(1).ToString))
            Ar_FTRLogbook(RN, 3) = Rx(2).ToString
            Ar_FTRLogbook(RN, 4) = Rx(3).ToString
            Ar_FTRLogbook(RN, 5) = Rx(4).ToString
            ' TryCDec is given 0 as its second argument. A distance of 0 shows as blank in
            ' Show_Logbook.
            Ar_FTRLogbook(RN, 6) = TryCDec(Rx(5).ToString, 0)
            Ar_FTRLogbook(RN, 7) = Rx(6).ToString

        Next

        ' An empty result clears the selection, so FL_Select_Row highlights no row.
        If AzFTRLogbook = 0 Then FL_RowID = 0

        ' Ten rows fit without scrolling. Otherwise the maximum is the count minus 10, so 25
        ' entries give a maximum of 15, and that position shows entries 16 to 25.
        If AzFTRLogbook < 11 Then
            FL_Scrollbar.Value = 0
            FL_Scrollbar.Maximum = 0
            FL_Scrollbar.Enabled = False
        Else
            FL_Scrollbar.Value = 0
            FL_Scrollbar.Maximum = AzFTRLogbook - 10
            FL_Scrollbar.Enabled = True
        End If

        ' The counter groups thousands and always shows at least one digit, so an empty result
        ' reads 0.
        TXT_Counter.Text = "[" & Format(AzFTRLogbook, "###,###,###,##0") & " " & CheckLang("DISPLAYED ENTRIES") & "]"

    End Sub

    ''' <summary>
    ''' The row whose absolute index Ci equals FL_RowID is drawn black on VELRELIN_Color, and every
    ''' other row uses the normal colours. If the selected entry is scrolled out of view, no row is
    ''' highlighted.
    ''' </summary>
    Public Sub FL_Select_Row(ID As Int32)

        Dim FL_CtrlDate As String = "FL_Date"
        Dim FL_CtrlTime As String = "FL_Time"
        Dim FL_CtrlSystem As String = "FL_System"
        Dim FL_CtrlLocation As String = "FL_Location"
        Dim FL_CtrlDistance As String = "FL_Distance"
        Dim FL_CtrlNote As String = "FL_Note"

        Dim LBScrollBarMax As Int32
        LBScrollBarMax = FL_Scrollbar.Value

        Dim Ci As Long
        For Ci = 1 + LBScrollBarMax To 10 + LBScrollBarMax

            Dim X As Int32
            X = Ci - LBScrollBarMax

            Dim Ctrl_Date() As Control = Controls.Find(FL_CtrlDate & CStr(X), True)
            Dim Ctrl_Time() As Control = Controls.Find(FL_CtrlTime & CStr(X), True)
            Dim Ctrl_System() As Control = Controls.Find(FL_CtrlSystem & CStr(X), True)
            Dim Ctrl_Location() As Control = Controls.Find(FL_CtrlLocation & CStr(X), True)
            Dim Ctrl_Distance() As Control = Controls.Find(FL_CtrlDistance & CStr(X), True)
            Dim Ctrl_Note() As Control = Controls.Find(FL_CtrlNote & CStr(X), True)

            If Ci = FL_RowID Then

                Ctrl_Date(0).ForeColor = Color.Black
                Ctrl_Date(0).BackColor = VELRELIN_Color
                Ctrl_Time(0).ForeColor = Color.Black
                Ctrl_Time(0).BackColor = VELRELIN_Color
                Ctrl_System(0).ForeColor = Color.Black
                Ctrl_System(0).BackColor = VELRELIN_Color
                Ctrl_Location(0).ForeColor = Color.Black
                Ctrl_Location(0).BackColor = VELRELIN_Color
                Ctrl_Distance(0).ForeColor = Color.Black
                Ctrl_Distance(0).BackColor = VELRELIN_Color
                Ctrl_Note(0).ForeColor = Color.Black
                Ctrl_Note(0).BackColor = VELRELIN_Color

            Else

                Ctrl_Date(0).ForeColor = VELRELIN_Color
                Ctrl_Date(0).BackColor = VELRELIN_Color_Dark
                Ctrl_Time(0).ForeColor = VELRELIN_Color
                Ctrl_Time(0).BackColor = VELRELIN_Color_Dark
                Ctrl_System(0).ForeColor = VELRELIN_Color
                Ctrl_System(0).BackColor = VELRELIN_Color_Dark
                Ctrl_Location(0).ForeColor = VELRELIN_Color
                Ctrl_Location(0).BackColor = VELRELIN_Color_Dark
                Ctrl_Distance(0).ForeColor = VELRELIN_Color
                Ctrl_Distance(0).BackColor = VELRELIN_Color_Dark
                Ctrl_Note(0).ForeColor = VELRELIN_Color
                Ctrl_Note(0).BackColor = VELRELIN_Color_Dark

            End If

        Next

        ' Refresh repaints immediately so the colour change shows before any further work.
        Refresh()
    End Sub

    Public Sub Show_FL_Details(id As Int64)

        ' All detail frames are hidden first so that only the frame chosen below is left visible.
        Clear_Details_Frame()

        ' An id above AzLogbook is clamped to the last logbook entry.
        If id > AzLogbook Then id = AzLogbook

        ' Entries whose system name is "#EMPTY" or blank show no details.
        If Not Ar_DBLogbook(id, 4) = "#EMPTY" And Not Ar_DBLogbook(id, 4) = "" Then

            ' The lookups run in order: market, then store, then star system, then the entry's own
            ' notes. The first match ends the method, so an entry matching both a market and a
            ' store shows the market.
            For Bst999 As Int32 = 1 To AzDBRegMarkets
                If Ar_DBLogbook(id, 4) = Ar_DBRegMarkets(Bst999, 4) And Ar_DBLogbook(id, 5) = Ar_DBRegMarkets(Bst999, 2) Then
                    Show_MD_Details(Bst999)
                    TXT_Summary.Text = CheckLang("TRADE MARKET SUMMARY")
                    BTN_Summary.Text = CheckLang("LOGBOOK NOTES")
                    BTN_Summary.Visible = True
                    Exit Sub
                End If
            Next

            For Bst999 As Int32 = 1 To AzStore
                If Ar_DBLogbook(id, 4) = Ar_DBStore(Bst999, 6) And Ar_DBLogbook(id, 5) = Ar_DBStore(Bst999, 8) Then
                    Show_SL_Details(Bst999)
                    TXT_Summary.Text = CheckLang("LOCATION SUMMARY")
                    BTN_Summary.Text = CheckLang("LOGBOOK NOTES")
                    BTN_Summary.Visible = True
                    Exit Sub
                End If
            Next

            ' When the location equals CL_SSE, the star system is looked up by name. A result of 0
            ' shows no system details, but the notes button still appears.
            If Ar_DBLogbook(id, 5) = CL_SSE Then

                Dim sid As Int32
                sid = Pcalc_FindStarID(CStr(Ar_DBLogbook(id, 4)))
                If sid <> 0 Then Show_SS_Details(sid)
                BTN_Summary.Text = CheckLang("LOGBOOK NOTES")
                BTN_Summary.Visible = True
                Exit Sub

            End If

            ' The fallback shows the entry's own note with the save button hidden.
            FLD_LogNotes.Text = Ar_DBLogbook(id, 7)
            FLD_BTN_SaveNote.Visible = False
            FRM_Logbook_Notes.Visible = True
            TXT_Summary.Text = CheckLang("ENTRY SUMMARY")
            BTN_Summary.Visible = False

            Saving = False

        End If

    End Sub

    ''' <summary>
    ''' All detail and filter frames are hidden, except that star system frames stay open while
    ''' Nav_StarSystems is True and market frames stay open while Nav_Markets is True.
    ''' </summary>
    Public Sub Clear_Details_Frame()

        If Not Nav_StarSystems = True Then
            FRM_SSD.Visible = False
            FRM_SSD_Notes.Visible = False
            FRM_SSD_Location.Visible = False
        End If

        FRM_SLD.Visible = False
        FRM_SLD_Notes.Visible = False

        FRM_Logbook_Notes.Visible = False

        If Not Nav_Markets = True Then

            FRM_MDD.Visible = False
            FRM_MDD_Exports.Visible = False
            FRM_MDD_Imports.Visible = False
            FRM_MDD_Notes.Visible = False
            FRM_MDD_Outfitting.Visible = False
            FRM_MDD_Shipyard.Visible = False

            MDD_BTN_Exports.Visible = False
            MDD_BTN_Imports.Visible = False
            MDD_BTN_Notes.Visible = False
            MDD_BTN_Outfitting.Visible = False
            MDD_BTN_Shipyard.Visible = False

        End If

        FRM_RGD_Systems.Visible = False
        FRM_RGD_Market.Visible = False
        FRM_RGD_Location.Visible = False

        FRM_FilterStarSystems.Visible = False
        FRM_FilterMarkets.Visible = False
        FRM_FilterLocations.Visible = False

        Refresh()

    End Sub

#Region "Logbook"

    Private Sub FL_System1_MouseMove(sender As Object, e As MouseEventArgs) Handles FL_Note10.MouseMove, FL_Distance10.MouseMove, FL_Time10.MouseMove, FL_Location10.MouseMove, FL_System10.MouseMove, FL_Note9.MouseMove, FL_Note8.MouseMove, FL_Note7.MouseMove, FL_Note6.MouseMove, FL_Note5.MouseMove, FL_Note4.MouseMove, FL_Note3.MouseMove, FL_Note2.MouseMove, FL_Note1.MouseMove, FL_Distance9.MouseMove, FL_Distance8.MouseMove, FL_Distance7.MouseMove, FL_Distance6.MouseMove, FL_Distance5.MouseMove, FL_Distance4.MouseMove, FL_Distance3.MouseMove, FL_Distance2.MouseMove, FL_Distance1.MouseMove, FL_Time9.MouseMove, FL_Time8.MouseMove, FL_Time7.MouseMove, FL_Time6.MouseMove, FL_Time5.MouseMove, FL_Time4.MouseMove, FL_Time3.MouseMove, FL_Time2.MouseMove, FL_Time1.MouseMove, FL_Location9.MouseMove, FL_Location8.MouseMove, FL_Location7.MouseMove, FL_Location6.MouseMove, FL_Location5.MouseMove, FL_Location4.MouseMove, FL_Location3.MouseMove, FL_Location2.MouseMove, FL_Location1.MouseMove, FL_System9.MouseMove, FL_System8.MouseMove, FL_System7.MouseMove, FL_System6.MouseMove, FL_System5.MouseMove, FL_System4.MouseMove, FL_System3.MouseMove, FL_System2.MouseMove, FL_System1.MouseMove, FL_Date10.MouseMove, FL_Date9.MouseMove, FL_Date8.MouseMove, FL_Date7.MouseMove, FL_Date6.MouseMove, FL_Date5.MouseMove, FL_Date4.MouseMove, FL_Date3.MouseMove, FL_Date2.MouseMove, FL_Date1.MouseMove

        Dim FLValue As Int64

        ' The row number comes from the last character of the sender's name. Names ending in "10"
        ' yield 0, which the next line maps to row 10.
        FLValue = Val(Strings.Right(CType(sender, Control).Name, 1))

        If FLValue = 0 Then FLValue = 10

        Dim Ctrl_FLDate() As Control = Controls.Find("FL_Date" & CStr(FLValue), True)

        ' MouseMove fires repeatedly, so the sound and highlight move happen only when the pointer
        ' enters a different row.
        If FL_Row_Highlight.Top <> Ctrl_FLDate(0).Top - 3 Then

            Play_List()

            FL_Row_Highlight.Top = Ctrl_FLDate(0).Top - 3
            ' The highlight sits 3 pixels above and to the left of the row's date label.
            FL_Row_Highlight.Left = Ctrl_FLDate(0).Left - 3
            FL_Row_Highlight.Visible = True

        End If

    End Sub

    Private Sub FL_System1_MouseLeave(sender As Object, e As EventArgs) Handles FL_Note10.MouseLeave, FL_Distance10.MouseLeave, FL_Time10.MouseLeave, FL_Location10.MouseLeave, FL_System10.MouseLeave, FL_Note9.MouseLeave, FL_Note8.MouseLeave, FL_Note7.MouseLeave, FL_Note6.MouseLeave, FL_Note5.MouseLeave, FL_Note4.MouseLeave, FL_Note3.MouseLeave, FL_Note2.MouseLeave, FL_Note1.MouseLeave, FL_Distance9.MouseLeave, FL_Distance8.MouseLeave, FL_Distance7.MouseLeave, FL_Distance6.MouseLeave, FL_Distance5.MouseLeave, FL_Distance4.MouseLeave, FL_Distance3.MouseLeave, FL_Distance2.MouseLeave, FL_Distance1.MouseLeave, FL_Time9.MouseLeave, FL_Time8.MouseLeave, FL_Time7.MouseLeave, FL_Time6.MouseLeave, FL_Time5.MouseLeave, FL_Time4.MouseLeave, FL_Time3.MouseLeave, FL_Time2.MouseLeave, FL_Time1.MouseLeave, FL_Location9.MouseLeave, FL_Location8.MouseLeave, FL_Location7.MouseLeave, FL_Location6.MouseLeave, FL_Location5.MouseLeave, FL_Location4.MouseLeave, FL_Location3.MouseLeave, FL_Location2.MouseLeave, FL_Location1.MouseLeave, FL_System9.MouseLeave, FL_System8.MouseLeave, FL_System7.MouseLeave, FL_System6.MouseLeave, FL_System5.MouseLeave, FL_System4.MouseLeave, FL_System3.MouseLeave, FL_System2.MouseLeave, FL_System1.MouseLeave, FL_Date10.MouseLeave, FL_Date9.MouseLeave, FL_Date8.MouseLeave, FL_Date7.MouseLeave, FL_Date6.MouseLeave, FL_Date5.MouseLeave, FL_Date4.MouseLeave, FL_Date3.MouseLeave, FL_Date2.MouseLeave, FL_Date1.MouseLeave

        ' Leaving any label hides the highlight, and the next MouseMove over a label shows it
        ' again.
        FL_Row_Highlight.Visible = False

    End Sub

    Private Sub FL_System1_Click(sender As Object, e As EventArgs) Handles FL_Note10.Click, FL_Distance10.Click, FL_Time10.Click, FL_Location10.Click, FL_System10.Click, FL_Note9.Click, FL_Note8.Click, FL_Note7.Click, FL_Note6.Click, FL_Note5.Click, FL_Note4.Click, FL_Note3.Click, FL_Note2.Click, FL_Note1.Click, FL_Distance9.Click, FL_Distance8.Click, FL_Distance7.Click, FL_Distance6.Click, FL_Distance5.Click, FL_Distance4.Click, FL_Distance3.Click, FL_Distance2.Click, FL_Distance1.Click, FL_Time9.Click, FL_Time8.Click, FL_Time7.Click, FL_Time6.Click, FL_Time5.Click, FL_Time4.Click, FL_Time3.Click, FL_Time2.Click, FL_Time1.Click, FL_Location9.Click, FL_Location8.Click, FL_Location7.Click, FL_Location6.Click, FL_Location5.Click, FL_Location4.Click, FL_Location3.Click, FL_Location2.Click, FL_Location1.Click, FL_System9.Click, FL_System8.Click, FL_System7.Click, FL_System6.Click, FL_System5.Click, FL_System4.Click, FL_System3.Click, FL_System2.Click, FL_System1.Click, FL_Date10.Click, FL_Date9.Click, FL_Date8.Click, FL_Date7.Click, FL_Date6.Click, FL_Date5.Click, FL_Date4.Click, FL_Date3.Click, FL_Date2.Click, FL_Date1.Click

        Dim FLValue As Int64

        FLValue = Val(Strings.Right(CType(sender, Control).Name, 1))

        If FLValue = 0 Then FLValue = 10

        Play_Click()

        ' The absolute entry index is the visible row plus the scroll offset. For example, row 3
        ' at scroll value 12 selects entry 15.
        FL_RowID = FLValue + FL_Scrollbar.Value

        FL_Select_Row(FL_RowID)

        ' Column 1 holds the LogID, which Show_FL_Details uses as an index into Ar_DBLogbook.
        Show_FL_Details(Ar_FTRLogbook(FL_RowID, 1))

        Refresh()

    End Sub

    Private Sub FL_ScrollBar_Scroll(sender As Object, e As ScrollEventArgs) Handles FL_Scrollbar.Scroll
        ' Scrolling only redraws the current filtered list and does not re-filter it.
        Show_Logbook()
    End Sub

    Private Sub FL_Systems10_MouseWheel(sender As Object, e As MouseEventArgs) Handles FRM_Logbook.MouseWheel

        If FL_Scrollbar.Enabled Then

            ' Each wheel event moves the list by exactly one entry. move is used only to check the
            ' bounds, so a delta of -240 gives move 2 and requires two free steps before one step
            ' is taken.
            Dim move As Integer = e.Delta / -120 ' one "hit" usually moves 120
            Dim newValue As Long = FL_Scrollbar.Value

            If e.Delta < 0 Then
                'Mouse moved down
                If newValue + move > FL_Scrollbar.Maximum Then Exit Sub
                ' Reaching the maximum stops downward scrolling without redrawing.
                If newValue + 1 > FL_Scrollbar.Maximum Then Exit Sub
                FL_Scrollbar.Value += 1

            End If
            If e.Delta > 0 Then
                'Mouse moved up
                If newValue + move < FL_Scrollbar.Minimum Then Exit Sub
                ' Reaching the minimum, 0 here, stops upward scrolling without redrawing.
                If newValue - 1 < FL_Scrollbar.Minimum Then Exit Sub
                FL_Scrollbar.Value -= 1

            End If

            ' The visible rows are redrawn for the new offset, and the highlight is reapplied
            ' inside Show_Logbook.
            Show_Logbook()

        End If

    End Sub


#End Region

#Region "Filters"

    ''' <summary>
    ''' The click sound plays for every key, but filtering happens only on Enter (character 13).
    ''' </summary>
    Private Sub FL_FTR_system_KeyPress(sender As Object, e As KeyPressEventArgs) Handles FL_FTR_System.KeyPress

        Play_Click()

        If Asc(e.KeyChar) = 13 Then

            ' The selection is cleared because row indices change once the list is re-filtered.
            FL_RowID = 0
            FL_FTR_System_Level = 1

            ' An empty box or the placeholder text turns the system filter off and restores the
            ' placeholder.
            If FL_FTR_System.Text = "" Or FL_FTR_System.Text = CheckLang("STAR SYSTEM NAME") Then
                FL_FTR_System.BackColor = Color.Black
                FL_FTR_System.ForeColor = Color.White
                FL_FTR_System.Text = CheckLang("STAR SYSTEM NAME")
                FL_FTR_System_Level = 0
            End If

            Filter_Logbook()
            Show_Logbook()

            ' Selecting the text lets the next typed name replace it. Marking the key as handled
            ' stops the Enter key from being processed further by the text box.
            FL_FTR_System.SelectAll()
            e.Handled = True

        End If

    End Sub

    Private Sub FL_FTR_system_MouseClick(sender As Object, e As MouseEventArgs) Handles FL_FTR_System.MouseClick
        Play_Click()
        ' A click empties the box, including the placeholder, ready for a new name.
        FL_FTR_System.Clear()

    End Sub


#End Region

End Class
