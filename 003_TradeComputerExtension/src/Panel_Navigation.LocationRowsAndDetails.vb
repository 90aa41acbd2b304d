' Drives the location list on the navigation panel: column sorting, an 11-row grid of labels
' scrolled over the filtered array Ar_FTRLocations, a hover highlight, and a details frame filled
' from Ar_DBStore with destination, bookmark and note actions. A row click turns the on-screen row
' plus the scrollbar offset into SL_RowID, a 1-based index into Ar_FTRLocations where 0 means no
' selection. It also sets LocationID, which the destination, bookmark and note handlers later use
' to index Ar_DBStore. Any re-sort or save must call Filter_Locations before Show_Locations,
' because Show_Locations draws from the rebuilt array. The Saving flag is raised whenever code
' writes the notes box, so the TextChanged handler ignores those writes.
Partial Public Class Panel_Navigation
    Inherits System.Windows.Forms.Form

    'SORTS

    Private Sub SL_SRT_Distance_Click(sender As Object, e As EventArgs) Handles SL_SRT_Distance.Click

        ' Clicks are ignored while the trade range button shows the please-wait text, so the list
        ' is not re-sorted during that work.
        If BTN_TradeRange.Text = CL_PleaseWait Then Exit Sub

        'SOUND
        Play_Click()

        ' A second click on the column that is already the distance sort flips Sort_SL_Dir between
        ' 0 and 1. Switching from any other sort always starts at direction 0.
        If Sort_SL_DistanceLY = True Then
            If Sort_SL_Dir = 0 Then
                Sort_SL_Dir = 1
            Else
                Sort_SL_Dir = 0
            End If
        Else
            Sort_SL_Dir = 0
        End If

        ' Exactly one sort flag is left True, and the header highlight handlers below rely on that
        ' flag to keep the active column lit.
        Sort_SL_LocName = False
        Sort_SL_System = False
        Sort_SL_Type = False
        Sort_SL_DistanceLS = False
        Sort_SL_Security = False
        Sort_SL_Planetary = False
        Sort_SL_Visits = False
        Sort_SL_DistanceLY = True

        'GET HIGHLIGHTED LOCATION ID
        Dim LO As Integer = 0
        ' The selected row's location ID is saved before filtering, because Filter_Locations
        ' reorders the array and the old SL_RowID would then point at a different location.
        If SL_RowID <> 0 Then LO = Ar_FTRLocations(SL_RowID - 1, 1)

        Color_SRT_SL_Buttons()

        Filter_Locations()

        'GET HIGHLIGHTED ID ROW POSITION IN NEW ARRAY
        If SL_RowID <> 0 Then
            ' Finds the saved ID in the new order. For example, an ID now at index 4 gives
            ' SL_RowID 5. If the ID is no longer present, SL_RowID keeps its old value.
            For pos = 0 To AzFTRLocations - 1
                If LO = Ar_FTRLocations(pos, 1) Then
                    SL_RowID = pos + 1
                    Exit For
                End If
            Next
        End If

        Show_Locations()
    End Sub

    ''' <summary>
    ''' A header label is dimmed on leave unless it is the active sort column. The DStar label pairs
    ''' with Sort_SL_DistanceLS and the Distance label with Sort_SL_DistanceLY.
    ''' </summary>
    Private Sub SRT_SL_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles SL_SRT_Security.MouseLeave, SL_SRT_Planetary.MouseLeave, SL_SRT_Distance.MouseLeave, SL_SRT_Visits.MouseLeave, SL_SRT_System.MouseLeave, SL_SRT_DStar.MouseLeave, SL_SRT_Type.MouseLeave, SL_SRT_Name.MouseLeave
        Dim c As Control = CType(sender, Control)

        If BTN_TradeRange.Text = CL_PleaseWait Then Exit Sub
        If c.Name = "SL_SRT_Distance" And Sort_SL_DistanceLY = True Then Exit Sub
        If c.Name = "SL_SRT_Planetary" And Sort_SL_Planetary = True Then Exit Sub
        If c.Name = "SL_SRT_Type" And Sort_SL_Type = True Then Exit Sub
        If c.Name = "SL_SRT_Security" And Sort_SL_Security = True Then Exit Sub
        If c.Name = "SL_SRT_System" And Sort_SL_System = True Then Exit Sub

        If c.Name = "SL_SRT_DStar" And Sort_SL_DistanceLS = True Then Exit Sub
        If c.Name = "SL_SRT_Name" And Sort_SL_LocName = True Then Exit Sub
        If c.Name = "SL_SRT_Visits" And Sort_SL_Visits = True Then Exit Sub

        Button_Dehighlight(sender)
    End Sub

    ''' <summary>
    ''' Uses the same exemptions as the leave handler, so the active sort column never receives
    ''' hover styling on top of its selected state.
    ''' </summary>
    Private Sub SRT_SL_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles SL_SRT_Security.MouseMove, SL_SRT_Planetary.MouseMove, SL_SRT_Distance.MouseMove, SL_SRT_Visits.MouseMove, SL_SRT_System.MouseMove, SL_SRT_DStar.MouseMove, SL_SRT_Type.MouseMove, SL_SRT_Name.MouseMove

        Dim c As Control = CType(sender, Control)

        ' A label already in VELRELIN_Color is already highlighted, so it is not highlighted again.
        If c.BackColor = VELRELIN_Color Then Exit Sub
        If BTN_TradeRange.Text = CL_PleaseWait Then Exit Sub
        If c.Name = "SL_SRT_Distance" And Sort_SL_DistanceLY = True Then Exit Sub
        If c.Name = "SL_SRT_Planetary" And Sort_SL_Planetary = True Then Exit Sub
        If c.Name = "SL_SRT_Type" And Sort_SL_Type = True Then Exit Sub
        If c.Name = "SL_SRT_Security" And Sort_SL_Security = True Then Exit Sub
        If c.Name = "SL_SRT_System" And Sort_SL_System = True Then Exit Sub

        If c.Name = "SL_SRT_DStar" And Sort_SL_DistanceLS = True Then Exit Sub
        If c.Name = "SL_SRT_Name" And Sort_SL_LocName = True Then Exit Sub
        If c.Name = "SL_SRT_Visits" And Sort_SL_Visits = True Then Exit Sub

        Button_Highlight(sender)
    End Sub

    ''' <summary>
    ''' All eight columns of every row share this handler, so a click anywhere in a row selects that
    ''' row.
    ''' </summary>
    Private Sub Sl_Name1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SL_Name1.Click, SL_Name2.Click, SL_Name3.Click, SL_Name4.Click, SL_Name5.Click, SL_Name6.Click, SL_Name7.Click, SL_Name8.Click, SL_Name9.Click, SL_Name10.Click, SL_Star1.Click, SL_Star2.Click, SL_Star3.Click, SL_Star4.Click, SL_Star5.Click, SL_Star6.Click, SL_Star7.Click, SL_Star8.Click, SL_Star9.Click, SL_Star10.Click, SL_Type1.Click, SL_Type2.Click, SL_Type3.Click, SL_Type4.Click, SL_Type5.Click, SL_Type6.Click, SL_Type7.Click, SL_Type8.Click, SL_Type9.Click, SL_Type10.Click, SL_Planetary1.Click, SL_Planetary2.Click, SL_Planetary3.Click, SL_Planetary4.Click, SL_Planetary5.Click, SL_Planetary6.Click, SL_Planetary7.Click, SL_Planetary8.Click, SL_Planetary9.Click, SL_Planetary10.Click, SL_Security1.Click, SL_Security2.Click, SL_Security3.Click, SL_Security4.Click, SL_Security5.Click, SL_Security6.Click, SL_Security7.Click, SL_Security8.Click, SL_Security9.Click, SL_Security10.Click, SL_Visits1.Click, SL_Visits2.Click, SL_Visits3.Click, SL_Visits4.Click, SL_Visits5.Click, SL_Visits6.Click, SL_Visits7.Click, SL_Visits8.Click, SL_Visits9.Click, SL_Visits10.Click, SL_Distance1.Click, SL_Distance2.Click, SL_Distance3.Click, SL_Distance4.Click, SL_Distance5.Click, SL_Distance6.Click, SL_Distance7.Click, SL_Distance8.Click, SL_Distance9.Click, SL_Distance10.Click, SL_DStar1.Click, SL_DStar2.Click, SL_DStar3.Click, SL_DStar4.Click, SL_DStar5.Click, SL_DStar6.Click, SL_DStar7.Click, SL_DStar8.Click, SL_DStar9.Click, SL_DStar10.Click, SL_Visits11.Click, SL_Name11.Click, SL_Star11.Click, SL_Type11.Click, SL_Planetary11.Click, SL_Security11.Click, SL_Distance11.Click, SL_DStar11.Click
        Dim fsl As Control : fsl = DirectCast(sender, Control)
        ' The row number comes from the trailing digits of the control name. "SL_Type11" yields
        ' "11", or 11. "SL_Star7" yields "r7", which Val reads as 0, so the fallback takes the
        ' last character and gets 7.
        Dim SLN As Long = CLng(Val(Strings.Right(fsl.Name, 2)))
        If SLN = 0 Then SLN = CLng(Val(Strings.Right(fsl.Name, 1)))

        'SOUND
        Play_Click()

        ' Converts the visible row to a list position. For example, row 3 with the scrollbar at 20
        ' gives SL_RowID 23, which is array index 22.
        SL_RowID = SLN + SL_Scrollbar.Value

        ' LocationID must be set here, because the set-destination, bookmark and note handlers
        ' index Ar_DBStore with it rather than with SL_RowID.
        LocationID = CInt(Ar_FTRLocations(SL_RowID - 1, 1))

        Show_Locations()
        ' Column 1 of the filtered array holds the Ar_DBStore index that Show_SL_Details reads
        ' from.
        Show_SL_Details(Ar_FTRLocations(SL_RowID - 1, 1))

    End Sub
    ''' <summary>
    ''' Hovering any cell moves SL_Highlight to that row's Name label, offset 3 pixels up and left.
    ''' Comparing Top means the list sound plays only when the hover moves to a different row, not
    ''' on every mouse move.
    ''' </summary>
    Private Sub SL_Name1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles SL_Name1.MouseMove, SL_Name2.MouseMove, SL_Name3.MouseMove, SL_Name4.MouseMove, SL_Name5.MouseMove, SL_Name6.MouseMove, SL_Name7.MouseMove, SL_Name8.MouseMove, SL_Name9.MouseMove, SL_Name10.MouseMove, SL_Star1.MouseMove, SL_Star2.MouseMove, SL_Star3.MouseMove, SL_Star4.MouseMove, SL_Star5.MouseMove, SL_Star6.MouseMove, SL_Star7.MouseMove, SL_Star8.MouseMove, SL_Star9.MouseMove, SL_Star10.MouseMove, SL_Type1.MouseMove, SL_Type2.MouseMove, SL_Type3.MouseMove, SL_Type4.MouseMove, SL_Type5.MouseMove, SL_Type6.MouseMove, SL_Type7.MouseMove, SL_Type8.MouseMove, SL_Type9.MouseMove, SL_Type10.MouseMove, SL_Planetary1.MouseMove, SL_Planetary2.MouseMove, SL_Planetary3.MouseMove, SL_Planetary4.MouseMove, SL_Planetary5.MouseMove, SL_Planetary6.MouseMove, SL_Planetary7.MouseMove, SL_Planetary8.MouseMove, SL_Planetary9.MouseMove, SL_Planetary10.MouseMove, SL_Security1.MouseMove, SL_Security2.MouseMove, SL_Security3.MouseMove, SL_Security4.MouseMove, SL_Security5.MouseMove, SL_Security6.MouseMove, SL_Security7.MouseMove, SL_Security8.MouseMove, SL_Security9.MouseMove, SL_Security10.MouseMove, SL_Visits1.MouseMove, SL_Visits2.MouseMove, SL_Visits3.MouseMove, SL_Visits4.MouseMove, SL_Visits5.MouseMove, SL_Visits6.MouseMove, SL_Visits7.MouseMove, SL_Visits8.MouseMove, SL_Visits9.MouseMove, SL_Visits10.MouseMove, SL_Distance1.MouseMove, SL_Distance2.MouseMove, SL_Distance3.MouseMove, SL_Distance4.MouseMove, SL_Distance5.MouseMove, SL_Distance6.MouseMove, SL_Distance7.MouseMove, SL_Distance8.MouseMove, SL_Distance9.MouseMove, SL_Distance10.MouseMove, SL_DStar1.MouseMove, SL_DStar2.MouseMove, SL_DStar3.MouseMove, SL_DStar4.MouseMove, SL_DStar5.MouseMove, SL_DStar6.MouseMove, SL_DStar7.MouseMove, SL_DStar8.MouseMove, SL_DStar9.MouseMove, SL_DStar10.MouseMove, SL_Visits11.MouseMove, SL_Name11.MouseMove, SL_Star11.MouseMove, SL_Type11.MouseMove, SL_Planetary11.MouseMove, SL_Security11.MouseMove, SL_Distance11.MouseMove, SL_DStar11.MouseMove
        Dim fsl As Control : fsl = DirectCast(sender, Control)
        Dim SLN As Long = CLng(Val(Strings.Right(fsl.Name, 2)))
        If SLN = 0 Then SLN = CLng(Val(Strings.Right(fsl.Name, 1)))

        ' The search includes child containers, and the first match gives the row's position for
        ' every column of that row.
        Dim srow As Control() = Me.Controls.Find("SL_Name" & SLN, True)

        If Not SL_Highlight.Top = srow(0).Top - 3 Then
            'SOUND
            Play_List()

            SL_Highlight.Top = srow(0).Top - 3
            SL_Highlight.Left = srow(0).Left - 3
            SL_Highlight.Visible = True
        End If

    End Sub
    Private Sub SL_Name1_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles SL_Name1.MouseLeave, SL_Name2.MouseLeave, SL_Name3.MouseLeave, SL_Name4.MouseLeave, SL_Name5.MouseLeave, SL_Name6.MouseLeave, SL_Name7.MouseLeave, SL_Name8.MouseLeave, SL_Name9.MouseLeave, SL_Name10.MouseLeave, SL_Star1.MouseLeave, SL_Star2.MouseLeave, SL_Star3.MouseLeave, SL_Star4.MouseLeave, SL_Star5.MouseLeave, SL_Star6.MouseLeave, SL_Star7.MouseLeave, SL_Star8.MouseLeave, SL_Star9.MouseLeave, SL_Star10.MouseLeave, SL_Type1.MouseLeave, SL_Type2.MouseLeave, SL_Type3.MouseLeave, SL_Type4.MouseLeave, SL_Type5.MouseLeave, SL_Type6.MouseLeave, SL_Type7.MouseLeave, SL_Type8.MouseLeave, SL_Type9.MouseLeave, SL_Type10.MouseLeave, SL_Planetary1.MouseLeave, SL_Planetary2.MouseLeave, SL_Planetary3.MouseLeave, SL_Planetary4.MouseLeave, SL_Planetary5.MouseLeave, SL_Planetary6.MouseLeave, SL_Planetary7.MouseLeave, SL_Planetary8.MouseLeave, SL_Planetary9.MouseLeave, SL_Planetary10.MouseLeave, SL_Security1.MouseLeave, SL_Security2.MouseLeave, SL_Security3.MouseLeave, SL_Security4.MouseLeave, SL_Security5.MouseLeave, SL_Security6.MouseLeave, SL_Security7.MouseLeave, SL_Security8.MouseLeave, SL_Security9.MouseLeave, SL_Security10.MouseLeave, SL_Visits1.MouseLeave, SL_Visits2.MouseLeave, SL_Visits3.MouseLeave, SL_Visits4.MouseLeave, SL_Visits5.MouseLeave, SL_Visits6.MouseLeave, SL_Visits7.MouseLeave, SL_Visits8.MouseLeave, SL_Visits9.MouseLeave, SL_Visits10.MouseLeave, SL_Distance1.MouseLeave, SL_Distance2.MouseLeave, SL_Distance3.MouseLeave, SL_Distance4.MouseLeave, SL_Distance5.MouseLeave, SL_Distance6.MouseLeave, SL_Distance7.MouseLeave, SL_Distance8.MouseLeave, SL_Distance9.MouseLeave, SL_Distance10.MouseLeave, SL_DStar1.MouseLeave, SL_DStar2.MouseLeave, SL_DStar3.MouseLeave, SL_DStar4.MouseLeave, SL_DStar5.MouseLeave, SL_DStar6.MouseLeave, SL_DStar7.MouseLeave, SL_DStar8.MouseLeave, SL_DStar9.MouseLeave, SL_DStar10.MouseLeave, SL_Visits11.MouseLeave, SL_Name11.MouseLeave, SL_Star11.MouseLeave, SL_Type11.MouseLeave, SL_Planetary11.MouseLeave, SL_Security11.MouseLeave, SL_Distance11.MouseLeave, SL_DStar11.MouseLeave
        Dim fsl As Control : fsl = DirectCast(sender, Control)
        Dim SLN As Long = CLng(Val(Strings.Right(fsl.Name, 2)))
        If SLN = 0 Then SLN = CLng(Val(Strings.Right(fsl.Name, 1)))

        Dim srow As Control() = Me.Controls.Find("SL_Name" & SLN, True)

        ' The highlight is hidden only when it is not already on the row being left.
        If Not SL_Highlight.Top = srow(0).Top - 3 Then
            SL_Highlight.Visible = False
            SL_Highlight.Top = 0
        End If
    End Sub

    ''' <summary>
    ''' Show_Locations reads SL_Scrollbar.Value, so a redraw is enough to apply the new offset.
    ''' </summary>
    Private Sub SL_ScrollBar_Scroll(ByVal sender As Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles SL_Scrollbar.Scroll
        Show_Locations()
    End Sub

    Private Sub FRM_Locations_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles FRM_Locations.MouseWheel
        If SL_Scrollbar.Enabled = False Then Exit Sub
        ' One wheel notch reports a Delta of 120, so i is -1 for an upward notch and +1 for a
        ' downward notch. The list still moves exactly one row per event.
        Dim i As Integer = CInt(e.Delta / -120)
        Dim VNAV As Long = CLng(SL_Scrollbar.Value)

        If e.Delta < 0 Then 'SCROLL UP
            ' With Value 9, Maximum 10 and Delta -120, i is 1, and 9 + 1 does not exceed 10, so
            ' Value becomes 10. A multi-notch delta that would pass the limit is ignored entirely.
            If VNAV + i > SL_Scrollbar.Maximum Then Exit Sub
            If VNAV + 1 > SL_Scrollbar.Maximum Then Exit Sub
            SL_Scrollbar.Value += 1
        End If

        If e.Delta > 0 Then ' SCROLL DOWN
            ' This mirrors the check above: Value only drops by one when neither i nor a single
            ' step would go below Minimum.
            If VNAV + i < SL_Scrollbar.Minimum Then Exit Sub
            If VNAV - 1 < SL_Scrollbar.Minimum Then Exit Sub
            SL_Scrollbar.Value -= 1
        End If

        Show_Locations()
    End Sub

    ''' <summary>
    ''' Fills the details frame for one Ar_DBStore index. For ID 0 or an ID past AzStore, the frame
    ''' is cleared and left hidden.
    ''' </summary>
    Public Sub Show_SL_Details(ByVal ID As Long)
        Dim b As Long

        Clear_Details_Frame()
        If ID > AzStore Or ID = 0 Then Exit Sub

        FRM_SLD.Visible = True
        FRM_SLD_Notes.Visible = True

        ' Column 4 is a row index into Ar_DBStars, whose column 2 gives the text shown as the
        ' system.
        SLD_System.Text = Ar_DBStars(Ar_DBStore(ID, 4), 2)

        Dim Pic As Bitmap
        ' A non-empty column 14 selects the planetary picture from disk. Otherwise the embedded
        ' Location resource is used.
        If Ar_DBStore(ID, 14) <> "" Then
            Pic = Image.FromFile((AppPath & "\GFX\Misc\Planetary.jpg").Replace("\"c, IO.Path.DirectorySeparatorChar))
        Else
            Pic = My.Resources.Location
        End If
        Me.PictureBox1.Image = New Bitmap(Pic)

        SLD_Location.Text = Ar_DBStore(ID, 8)
        SLD_Type.Text = LocationTypes(Ar_DBStore(ID, 3))
        ' Column 7 is formatted with thousands separators, so 12345 is shown as "12,345" followed
        ' by the CL_ls unit text.
        SLD_Distance.Text = Format(Ar_DBStore(ID, 7), "##,##0") & " " & CL_ls
        If Ar_DBStore(ID, 5) = 0 Then
            SLD_Sector.Text = CL_NoData
        Else
            SLD_Sector.Text = Ar_DBStore(ID, 5)
        End If

        ' Column 10 holds an OLE Automation date number, which FromOADate turns back into a date.
        SLD_Stored.Text = Date.FromOADate(Ar_DBStore(ID, 10))

        If Ar_DBStore(ID, 15) = 0 Then
            SLD_Visits.Text = CL_NoData
        Else
            SLD_Visits.Text = Ar_DBStore(ID, 15)
        End If

        ' A return value of 0 from GetLVisitLoc means there is no last visit, and the label shows
        ' CL_NoData instead of a date.
        Dim LVST As Integer = GetLVisitLoc(Ar_DBStore(ID, 6), Ar_DBStore(ID, 8))
        If LVST = 0 Then
            SLD_LVisit.Text = CL_NoData
        Else
            SLD_LVisit.Text = Date.FromOADate(CType(LVST, Double))
        End If

        ' Saving suppresses SLD_LocNotes_TextChanged, so loading notes neither plays a click,
        ' writes back to Ar_DBStore nor shows the save button.
        Saving = True
        SLD_LocNotes.Text = Ar_DBStore(ID, 9)
        Saving = False

        SLD_BTN_SaveNote.Visible = False

        SLD_TXT_Stored.Text = CheckLang("STORED")

        'DESTINATION
        If ShipDestination.Destination.StarID = Ar_DBStore(ID, 4) And Ar_DBStore(ShipDestination.Destination.LocationID, 5) = Ar_DBStore(ID, 5) And ShipDestination.Destination.LocationID = Ar_DBStore(ID, 1) Then
            ' The button is hidden when the current destination already matches this location's
            ' star, sector and ID.
            SLD_BTN_SetDestination.Visible = False
        Else
            SLD_BTN_SetDestination.Visible = True
        End If

        'BOOKMARK
        SLD_BTN_SetBookmark.Visible = True
        ' The bookmark button is hidden when any bookmark of type 2 has this location's name in
        ' column 5. Bookmarks are 1-based up to AzDBBookmarks.
        For b = 1 To AzDBBookmarks
            If Ar_DBBookmarks(b, 3) = 2 And Ar_DBBookmarks(b, 5) = Ar_DBStore(ID, 8) Then
                SLD_BTN_SetBookmark.Visible = False
                Exit For
            End If
        Next

        Me.Refresh()
    End Sub

    Private Sub SLD_BTN_Destination_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SLD_BTN_SetDestination.Click

        'SOUND
        Play_Click()

        ' No destination is set for an empty row or for the stored current location. The
        ' destination is taken from LocationID, which the row click keeps in step with SL_RowID.
        If Ar_FTRLocations(SL_RowID - 1, 1) <> 0 And Ar_FTRLocations(SL_RowID - 1, 1) <> Current.StoredID Then
            ShipDestination.Mode.Manual = True
            ShipDestination.Set_Destination_Manual(CLng(Ar_DBStore(LocationID, 4)), 0, LocationID, 0)
        End If

        ' Redrawing the details lets the destination check hide the button once the new
        ' destination is set.
        Show_SL_Details(Ar_FTRLocations(SL_RowID - 1, 1))

    End Sub

    Private Sub SLD_BTN_Bookmark_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SLD_BTN_SetBookmark.Click
        Dim b As Long

        'SOUND
        Play_Click()

        'CREATE BOOKMARK
        If AzDBBookmarks = 0 Then
            ' The new bookmark ID defaults to the last ID plus 1. The loop instead takes the first
            ' position whose ID differs from its index: IDs 1, 2, 4 give 3, while IDs 1, 2, 3 give
            ' 4.
            BookmarkData(1) = 1
        Else
            BookmarkData(1) = Ar_DBBookmarks(AzDBBookmarks, 1) + 1
            For b = 1 To AzDBBookmarks
                If b <> Ar_DBBookmarks(b, 1) Then
                    BookmarkData(1) = b
                    Exit For
                End If
            Next
        End If

        ' An out-of-range LocationID leaves before Saving is raised, so no bookmark is written.
        If LocationID <> 0 Then
            If LocationID <= AzStore Then
                BookmarkData(2) = Ar_DBStore(LocationID, 8)
                BookmarkData(3) = 2
                BookmarkData(4) = Ar_DBStore(LocationID, 6)  'SYSTEM
                BookmarkData(5) = Ar_DBStore(LocationID, 8)  'LOCATION
                BookmarkData(6) = 0
            Else
                Exit Sub
            End If
        End If

        Saving = True

        Dim Dupe = False
        For b = 1 To AzDBBookmarks
            ' A duplicate is any existing bookmark with the same system, location and type 2.
            If BookmarkData(4) = Ar_DBBookmarks(b, 4) And BookmarkData(5) = Ar_DBBookmarks(b, 5) And BookmarkData(3) = Ar_DBBookmarks(b, 3) Then
                Dupe = True
            End If
        Next

        'IF DUPLICATE WARN
        If Dupe = True Then
            If EveRep.Warning = True Then
                Panel_EventReporter.EventBar(CheckLang("ALREADY ADDED"), 1, 3, 2000)
            End If
        Else
            'EVENT REPORTER
            If EveRep.Flight = True Then Panel_EventReporter.EventBar(CheckLang("BOOKMARK") & " " & CheckLang("STORED"), 2, 3, 2000)

            ' After the entry is added, bookmarks are re-imported so the in-memory list includes
            ' it. The waypoints panel is refreshed only if it has been loaded.
            DB_Bookmarks_AddEntry()
            IMP_Bookmarks()

            If PanelState.Waypoints_Loaded = True Then
                Panel_Waypoints.Filter_Bookmarks()
                Panel_Waypoints.Show_Bookmarks()
            End If

            'HIDE SET BOOKMARK BUTTON
            SLD_BTN_SetBookmark.Visible = False
        End If

        Saving = False

        Me.Refresh()
    End Sub

    ''' <summary>
    ''' Each user edit is copied straight into Ar_DBStore column 9 in memory, and the save button
    ''' appears. The database is only written by Save_SLDNotes.
    ''' </summary>
    Private Sub SLD_LocNotes_TextChanged(sender As Object, e As EventArgs) Handles SLD_LocNotes.TextChanged

        If Saving = True Then Exit Sub

        'SOUND
        Play_Click()

        Ar_DBStore(LocationID, 9) = SLD_LocNotes.Text
        SLD_BTN_SaveNote.Visible = True
    End Sub

    Private Sub SLD_Notes_KeyPress(sender As Object, e As KeyPressEventArgs) Handles SLD_LocNotes.KeyPress

        Dim a As Integer
        a = Asc(e.KeyChar)
        ' Character 10 (line feed) saves the note. Setting Handled keeps the character out of the
        ' text, and moving focus away ends editing.
        If Asc(e.KeyChar) = 10 Then  '-- LINE FEED

            Save_SLDNotes()

            e.Handled = True
            Panel_Info.Focus()
        End If

    End Sub

    Private Sub SLD_BTN_SaveNote_Click(sender As Object, e As EventArgs) Handles SLD_BTN_SaveNote.Click
        Save_SLDNotes()
    End Sub

    Public Sub Save_SLDNotes()

        'SOUND
        Play_Click()

        ' The button text acts as a re-entry guard. It is switched to please-wait and DoEvents
        ' repaints it, so a second call during the save finds the wrong text and does nothing.
        If SLD_BTN_SaveNote.Text = CL_SC Then
            SLD_BTN_SaveNote.Text = CL_PleaseWait
            Application.DoEvents()

            'ADD NOTE TO DB
            Ar_DBStore(LocationID, 9) = SLD_LocNotes.Text
            ' The location data is prepared for LocationID, then the database entry is modified,
            ' in that order.
            AddData_LocationData(LocationID)
            DB_Locations_ModEntry()
            SLD_BTN_SaveNote.Visible = False : SLD_BTN_SaveNote.Text = CL_SC

            ' Both the location list and the logbook are re-filtered, but only the lists currently
            ' shown are redrawn.
            Filter_Locations()
            Filter_Logbook()
            If Nav_Locations = True Then Show_Locations()
            If Nav_Log = True Then Show_Logbook()

        End If
    End Sub

    Private Sub FRM_Locations_MouseMove(ByVal sender As Object, ByVal e As System.EventArgs) Handles FRM_Locations.MouseMove
        ' Moving over the frame background hides the row highlight and resets Top to 0, so the
        ' next row hover counts as a new row and plays the sound.
        If SL_Highlight.Visible = True Then
            SL_Highlight.Visible = False
            SL_Highlight.Top = 0
        End If
    End Sub

End Class
