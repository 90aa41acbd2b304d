' Handles two buttons on the star system detail view, one that deletes an unregistered market and
' one that stores a bookmark, plus mouse-move handlers that hide highlight bars. Both button
' handlers return early while Saving is set or while BTN_TradeRange shows the please-wait text.
' They then put SSD_Pic_Standby over the clicked button and hide that button while they work.
' Deleting updates Ar_SystemContent and then rebuilds the visible list, the summary and the detail
' view. Bookmarking picks a free number, checks for a duplicate, and only a new entry is stored.
Partial Public Class Panel_Navigation
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reads the selected detail row SSD_RowID in ArLOC. Column 1 goes to MarketID_UR before
    ''' DB_URegMarkets_DelEntry is called, column 8 is the system index into Ar_SystemContent, and
    ''' column 9 picks the Ar_DBURegMarkets row whose column 3 is zeroed.
    ''' </summary>
    Private Sub SSD_BTN_Delete_Click(sender As System.Object, e As System.EventArgs) Handles SSD_BTN_DeleteUnregistered.Click
        'Delete UR MarketInfo and OverviewInfo
        Dim SysIx As Int64
        If Saving = True Then Exit Sub
        If BTN_TradeRange.Text = CL_PleaseWait Then Exit Sub
        ' Saving is raised before DoEvents, so a click handled during DoEvents stops at the guard
        ' above.
        Saving = True
        SSD_Pic_Standby.Top = SSD_BTN_DeleteUnregistered.Top
        SSD_Pic_Standby.Left = SSD_BTN_DeleteUnregistered.Left + 3
        SSD_Pic_Standby.Visible = True
        SSD_BTN_DeleteUnregistered.Visible = False
        SSD_BTN_Highlight.Visible = False
        ' Refresh and DoEvents let the standby picture paint before the work below runs on the UI
        ' thread.
        Me.Refresh()
        Application.DoEvents()
        Play_Click()
        MarketID_UR = ArLOC(SSD_RowID, 1)
        ' SysIx is read now because SSD_RowID is cleared at the end, and Show_SS_Details still
        ' needs this system's index.
        SysIx = ArLOC(SSD_RowID, 8)
        'Locations and Markets
        DB_URegMarkets_DelEntry()
        'StarSystems
        Ar_SystemContent(SysIx, 0) = Ar_SystemContent(SysIx, 0) - 1
        'Systems
        Ar_SystemContent(SysIx, 21) = Ar_SystemContent(SysIx, 21) - 1
        Ar_DBURegMarkets(ArLOC(SSD_RowID, 9), 3) = 0
        ' Column 7 of the location row holds the market's category, as C4_SystemContent_UMarkets
        ' counted it. Category 0 changes no type counter. Several categories share a column: 2, 4
        ' and 11 all decrement column 3, and 5–9 and 12 all decrement column 4.
        If ArLOC(SSD_RowID, 7) <> 0 Then
            If ArLOC(SSD_RowID, 7) = 1 Then
                '  SysName1
                Ar_SystemContent(SysIx, 1) = Ar_SystemContent(SysIx, 1) - 1
            End If
            If ArLOC(SSD_RowID, 7) = 2 Then
                ' Industrial
                Ar_SystemContent(SysIx, 3) = Ar_SystemContent(SysIx, 3) - 1
            End If
            If ArLOC(SSD_RowID, 7) = 3 Then
                ' Agriculture
                Ar_SystemContent(SysIx, 2) = Ar_SystemContent(SysIx, 2) - 1
            End If
            If ArLOC(SSD_RowID, 7) = 4 Then
                ' Medical
                Ar_SystemContent(SysIx, 3) = Ar_SystemContent(SysIx, 3) - 1
            End If
            If ArLOC(SSD_RowID, 7) = 5 Then
                ' HiTech
                Ar_SystemContent(SysIx, 4) = Ar_SystemContent(SysIx, 4) - 1
            End If
            If ArLOC(SSD_RowID, 7) = 6 Then
                ' Military
                Ar_SystemContent(SysIx, 4) = Ar_SystemContent(SysIx, 4) - 1
            End If
            If ArLOC(SSD_RowID, 7) = 7 Then
                ' Tourist
                Ar_SystemContent(SysIx, 4) = Ar_SystemContent(SysIx, 4) - 1
            End If
            If ArLOC(SSD_RowID, 7) = 8 Then
                ' Extraction
                Ar_SystemContent(SysIx, 4) = Ar_SystemContent(SysIx, 4) - 1
            End If
            If ArLOC(SSD_RowID, 7) = 9 Then
                ' Refinary
                Ar_SystemContent(SysIx, 4) = Ar_SystemContent(SysIx, 4) - 1
            End If
            If ArLOC(SSD_RowID, 7) = 10 Then
                ' Colony
                Ar_SystemContent(SysIx, 1) = Ar_SystemContent(SysIx, 1) - 1
            End If
            If ArLOC(SSD_RowID, 7) = 11 Then
                ' Research
                Ar_SystemContent(SysIx, 3) = Ar_SystemContent(SysIx, 3) - 1
            End If
            If ArLOC(SSD_RowID, 7) = 12 Then
                ' Civilian
                Ar_SystemContent(SysIx, 4) = Ar_SystemContent(SysIx, 4) - 1
            End If
            ' Categories 13, 14 and 15 each have a column of their own (5, 6 and 8), and no
            ' category here touches column 7.
            If ArLOC(SSD_RowID, 7) = 13 Then
                ' Scavenger
                Ar_SystemContent(SysIx, 5) = Ar_SystemContent(SysIx, 5) - 1
            End If
            If ArLOC(SSD_RowID, 7) = 14 Then
                ' Retail
                Ar_SystemContent(SysIx, 6) = Ar_SystemContent(SysIx, 6) - 1
            End If
            If ArLOC(SSD_RowID, 7) = 15 Then
                ' Foodcoutier
                Ar_SystemContent(SysIx, 8) = Ar_SystemContent(SysIx, 8) - 1
            End If
        End If
        ' Only the active list is refreshed. The star system view rebuilds its table with
        ' Create_Nav_StarSystemTable before filtering and showing, while the region view only
        ' refilters and redraws.
        If Nav_StarSystems = True Then
            Create_Nav_StarSystemTable()
            Filter_StarSystems()
            Show_StarSystems()
        End If
        If Nav_Region = True Then
            Filter_Region()
            Show_Region()
        End If
        L1_GetURegMarkets()
        ' NewSummaryPanel decides which of the two summary forms receives UpdateSummaryData.
        If NewSummaryPanel = True Then
            Panel_Sum2.UpdateSummaryData()
        Else
            Panel_Summary.UpdateSummaryData()
        End If
        ' The deleted row no longer exists, so the selection is cleared before the detail view is
        ' redrawn for the same system.
        SSD_RowID = 0
        Show_SS_Details(SysIx)
        Saving = False
        SSD_Pic_Standby.Visible = False
        Me.Refresh()
    End Sub

    Private Sub SSD_BTN_SetBookmark_Click(sender As Object, e As System.EventArgs) Handles SSD_BTN_SetBookmark.Click
        Dim IX As Integer
        Dim Doppelt As Boolean
        If Saving = True Then Exit Sub
        If BTN_TradeRange.Text = CL_PleaseWait Then Exit Sub
        SSD_Pic_Standby.Top = SSD_BTN_SetBookmark.Top
        SSD_Pic_Standby.Left = SSD_BTN_SetBookmark.Left + 3
        SSD_Pic_Standby.Visible = True
        SSD_BTN_SetBookmark.Visible = False
        SSD_BTN_Highlight.Visible = False
        Me.Refresh()
        Application.DoEvents()
        ' Picks the bookmark number. With no bookmarks it is 1. Otherwise it defaults to the last
        ' row's number plus one, but the loop takes the first row IX whose stored number differs
        ' from IX. For example, numbers 1, 2, 4 give 3, and numbers 1, 2, 3 give 4.
        If AzDBBookmarks = 0 Then
            BookmarkData(1) = 1
        Else
            BookmarkData(1) = Ar_DBBookmarks(AzDBBookmarks, 1) + 1
            For IX = 1 To AzDBBookmarks
                If IX <> Ar_DBBookmarks(IX, 1) Then
                    BookmarkData(1) = IX
                    Exit For
                End If
            Next
        End If
        If Nav_StarSystems = True Then
            ' The filtered list is indexed with RowID minus one. A row past the filtered count
            ' restores the button and leaves; Saving has not been raised yet, so nothing else
            ' needs undoing.
            If SS_RowID - 1 > AzFTRStarSystems Then SSD_Pic_Standby.Visible = False : SSD_BTN_SetBookmark.Visible = True : Exit Sub
            ' Fields 2 and 4 both take column 2 of Ar_DBStars for the star that column 1 of the
            ' filtered row points to. Field 3 is fixed at 1, field 5 is empty and field 6 is 0.
            BookmarkData(2) = Ar_DBStars(Ar_FTRStarSystems(SS_RowID - 1, 1), 2)
            BookmarkData(3) = 1
            BookmarkData(4) = Ar_DBStars(Ar_FTRStarSystems(SS_RowID - 1, 1), 2)
            BookmarkData(5) = ""
            BookmarkData(6) = 0
        End If
        If Nav_Region = True Then
            If RG_RowID - 1 > AzFTRRegion Then SSD_Pic_Standby.Visible = False : SSD_BTN_SetBookmark.Visible = True : Exit Sub
            BookmarkData(2) = Ar_DBStars(Ar_FTRRegion(RG_RowID - 1, 1), 2)
            BookmarkData(3) = 1
            BookmarkData(4) = Ar_DBStars(Ar_FTRRegion(RG_RowID - 1, 1), 2)
            BookmarkData(5) = ""
            BookmarkData(6) = 0
        End If
        ' The logbook rows keep the star index in column 4, not column 1.
        If Nav_Log = True Then
            If FL_RowID - 1 > AzFTRLogbook Then SSD_Pic_Standby.Visible = False : SSD_BTN_SetBookmark.Visible = True : Exit Sub
            BookmarkData(2) = Ar_DBStars(Ar_FTRLogbook(FL_RowID - 1, 4), 2)
            BookmarkData(3) = 1
            BookmarkData(4) = Ar_DBStars(Ar_FTRLogbook(FL_RowID - 1, 4), 2)
            BookmarkData(5) = ""
            BookmarkData(6) = 0
        End If

        Saving = True
        Play_Click()
        Doppelt = False
        ' An existing bookmark counts as a duplicate when both its column 4 and column 3 match
        ' fields 4 and 3. The loop checks every row without stopping early.
        For IX = 1 To AzDBBookmarks
            If BookmarkData(4) = Ar_DBBookmarks(IX, 4) And BookmarkData(3) = Ar_DBBookmarks(IX, 3) Then Doppelt = True
        Next
        If Doppelt = True Then
            ' The EveRep flags only decide whether a message bar appears; storing happens either
            ' way.
            If EveRep.Warning Then Panel_EventReporter.EventBar(CheckLang("ALREADY ADDED"), 1, 3, 2000)
        Else
            If EveRep.Flight Then Panel_EventReporter.EventBar((CheckLang("BOOKMARK") & " " & CheckLang("STORED")), 2, 3, 2000)
            ' The entry is written first and then reloaded through IMP_Bookmarks, so the waypoints
            ' panel, if already loaded, refilters and shows the updated list.
            DB_Bookmarks_AddEntry()
            IMP_Bookmarks()
            If PanelState.Waypoints_Loaded = True Then
                Panel_Waypoints.Filter_Bookmarks()
                Panel_Waypoints.Show_Bookmarks()
            End If
            SSD_BTN_SetBookmark.Visible = False
        End If
        Saving = False
        SSD_Pic_Standby.Visible = False
        Me.Refresh()
    End Sub

    ''' <summary>
    ''' Moving over the list hides the row highlight and parks it at Top 0.
    ''' </summary>
    Private Sub FRM_StarSystems_MouseMove(sender As System.Object, e As System.EventArgs) Handles FRM_StarSystems.MouseMove
        If SS_Highlight.Visible = True Then
            SS_Highlight.Visible = False
            SS_Highlight.Top = 0
        End If
    End Sub

    ''' <summary>
    ''' Same as for the star system list, but for the highlight row of the detail view.
    ''' </summary>
    Private Sub FRM_SSD_MouseMove(sender As Object, e As System.EventArgs) Handles FRM_SSD.MouseMove
        If SSD_HighLightRow.Visible = True Then
            SSD_HighLightRow.Visible = False
            SSD_HighLightRow.Top = 0
        End If
    End Sub


End Class
