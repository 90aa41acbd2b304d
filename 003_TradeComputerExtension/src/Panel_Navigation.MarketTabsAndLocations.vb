' Drives the market-details tab strip, the set-destination, bookmark and notes actions for the
' selected market, a hover highlight shared by action buttons in three detail frames, and the
' scrolled list of locations. Set_MDD_Export, Set_MDD_Import, Set_MDD_Outfitting and
' Set_MDD_Shipyard each hand off to the next tab method when the tabs before theirs are greyed or
' no market is selected. Each tab method lights its own button with VELRELIN_Color, resets the
' others to white on black unless greyed, and shows only its own frame. MD_MarketID picks the row
' of Ar_DBRegMarkets used for destination, bookmark and note saving. BTN_TradeRange showing
' CL_PleaseWait is a busy marker that several handlers check first, while Saving and PRun block
' re-entry during bookmark storage and list redraws.
Partial Public Class Panel_Navigation
    Inherits System.Windows.Forms.Form

#Region "Market Depending Details"
    Private Sub MDD_BTN_Exports_MouseLeave(sender As Object, e As EventArgs) Handles MDD_BTN_Exports.MouseLeave
        ' With no market selected, MD_MarketID equals Nothing, and the tabs are left as they are.
        If MD_MarketID = Nothing Then Exit Sub
        ' While the Exports frame is open, its button keeps the active colouring instead of being
        ' dehighlighted.
        If FRM_MDD_Exports.Visible = True Then Exit Sub
        Button_Dehighlight(CType(sender, Control))
    End Sub
    Private Sub MDD_BTN_Exports_Click(sender As Object, e As EventArgs) Handles MDD_BTN_Exports.Click
        If MD_MarketID = Nothing Then Exit Sub
        ' No tab switching while BTN_TradeRange shows the busy text CL_PleaseWait.
        If BTN_TradeRange.Text = CL_PleaseWait Then Exit Sub
        Play_Click()
        ' The click sound plays before this check, so a greyed button still clicks but its tab
        ' does not open. A ForeColor of Color.FromArgb(4210752) marks a tab as unavailable
        ' throughout these methods.
        If MDD_BTN_Exports.ForeColor = Color.FromArgb(4210752) Then Exit Sub
        Set_MDD_Export()
    End Sub
    Private Sub Set_MDD_Export()
        ' When Exports is greyed or no market is selected, Set_MDD_Import runs first; the steps
        ' below still run after it returns.
        If MDD_BTN_Exports.ForeColor = Color.FromArgb(4210752) Or MD_MarketID = Nothing Then Set_MDD_Import()
        MDD_BTN_Exports.BackColor = VELRELIN_Color
        MDD_BTN_Exports.ForeColor = Color.Black
        MDD_BTN_Notes.BackColor = Color.Black
        MDD_BTN_Notes.ForeColor = Color.White
        ' Greyed buttons keep their colours; only available ones are reset to white on black.
        If MDD_BTN_Imports.ForeColor = Color.FromArgb(4210752) = False Then
            MDD_BTN_Imports.BackColor = Color.Black
            MDD_BTN_Imports.ForeColor = Color.White
        End If
        If MDD_BTN_Outfitting.ForeColor = Color.FromArgb(4210752) = False Then
            MDD_BTN_Outfitting.BackColor = Color.Black
            MDD_BTN_Outfitting.ForeColor = Color.White
        End If
        If MDD_BTN_Shipyard.ForeColor = Color.FromArgb(4210752) = False Then
            MDD_BTN_Shipyard.BackColor = Color.Black
            MDD_BTN_Shipyard.ForeColor = Color.White
        End If

        ' Exactly one of the five detail frames is left visible.
        FRM_MDD_Exports.Visible = True
        FRM_MDD_Imports.Visible = False
        FRM_MDD_Notes.Visible = False
        FRM_MDD_Outfitting.Visible = False
        FRM_MDD_Shipyard.Visible = False
    End Sub
    Private Sub Set_MDD_Import()
        ' Hands off to Outfitting only when both Exports and Imports are greyed, or no market is
        ' selected; the rest of this method then still runs.
        If (MDD_BTN_Exports.ForeColor = Color.FromArgb(4210752) And MDD_BTN_Imports.ForeColor = Color.FromArgb(4210752)) Or MD_MarketID = Nothing Then Set_MDD_Outfitting()
        MDD_BTN_Imports.BackColor = VELRELIN_Color
        MDD_BTN_Imports.ForeColor = Color.Black
        MDD_BTN_Notes.BackColor = Color.Black
        MDD_BTN_Notes.ForeColor = Color.White
        If MDD_BTN_Exports.ForeColor = Color.FromArgb(4210752) = False Then
            MDD_BTN_Exports.BackColor = Color.Black
            MDD_BTN_Exports.ForeColor = Color.White
        End If
        If MDD_BTN_Outfitting.ForeColor = Color.FromArgb(4210752) = False Then
            MDD_BTN_Outfitting.BackColor = Color.Black
            MDD_BTN_Outfitting.ForeColor = Color.White
        End If
        If MDD_BTN_Shipyard.ForeColor = Color.FromArgb(4210752) = False Then
            MDD_BTN_Shipyard.BackColor = Color.Black
            MDD_BTN_Shipyard.ForeColor = Color.White
        End If
        FRM_MDD_Imports.Visible = True
        FRM_MDD_Exports.Visible = False
        FRM_MDD_Notes.Visible = False
        FRM_MDD_Outfitting.Visible = False
        FRM_MDD_Shipyard.Visible = False
    End Sub
    Private Sub Set_MDD_Outfitting()
        ' Third link in the chain: hands off to Shipyard when Exports, Imports and Outfitting are
        ' all greyed, or no market is selected.
        If (MDD_BTN_Exports.ForeColor = Color.FromArgb(4210752) And MDD_BTN_Imports.ForeColor = Color.FromArgb(4210752) And MDD_BTN_Outfitting.ForeColor = Color.FromArgb(4210752)) Or MD_MarketID = Nothing Then Set_MDD_Shipyard()
        MDD_BTN_Outfitting.BackColor = VELRELIN_Color
        MDD_BTN_Outfitting.ForeColor = Color.Black
        MDD_BTN_Notes.BackColor = Color.Black
        MDD_BTN_Notes.ForeColor = Color.White
        If MDD_BTN_Exports.ForeColor = Color.FromArgb(4210752) = False Then
            MDD_BTN_Exports.BackColor = Color.Black
            MDD_BTN_Exports.ForeColor = Color.White
        End If
        If MDD_BTN_Imports.ForeColor = Color.FromArgb(4210752) = False Then
            MDD_BTN_Imports.BackColor = Color.Black
            MDD_BTN_Imports.ForeColor = Color.White
        End If
        If MDD_BTN_Shipyard.ForeColor = Color.FromArgb(4210752) = False Then
            MDD_BTN_Shipyard.BackColor = Color.Black
            MDD_BTN_Shipyard.ForeColor = Color.White
        End If
        FRM_MDD_Imports.Visible = False
        FRM_MDD_Exports.Visible = False
        FRM_MDD_Notes.Visible = False
        FRM_MDD_Outfitting.Visible = True
        FRM_MDD_Shipyard.Visible = False
    End Sub
    Private Sub Set_MDD_Shipyard()
        ' Last link: hands off to Notes, which has no greyed state and no further fallback.
        If (MDD_BTN_Exports.ForeColor = Color.FromArgb(4210752) And MDD_BTN_Imports.ForeColor = Color.FromArgb(4210752) And MDD_BTN_Outfitting.ForeColor = Color.FromArgb(4210752) And MDD_BTN_Outfitting.ForeColor = Color.FromArgb(4210752)) Then Set_MDD_Notes()
        MDD_BTN_Shipyard.BackColor = VELRELIN_Color
        MDD_BTN_Shipyard.ForeColor = Color.Black
        MDD_BTN_Notes.BackColor = Color.Black
        MDD_BTN_Notes.ForeColor = Color.White
        If MDD_BTN_Exports.ForeColor = Color.FromArgb(4210752) = False Then
            MDD_BTN_Exports.BackColor = Color.Black
            MDD_BTN_Exports.ForeColor = Color.White
        End If
        If MDD_BTN_Imports.ForeColor = Color.FromArgb(4210752) = False Then
            MDD_BTN_Imports.BackColor = Color.Black
            MDD_BTN_Imports.ForeColor = Color.White
        End If
        If MDD_BTN_Outfitting.ForeColor = Color.FromArgb(4210752) = False Then
            MDD_BTN_Outfitting.BackColor = Color.Black
            MDD_BTN_Outfitting.ForeColor = Color.White
        End If
        FRM_MDD_Imports.Visible = False
        FRM_MDD_Exports.Visible = False
        FRM_MDD_Notes.Visible = False
        FRM_MDD_Outfitting.Visible = False
        FRM_MDD_Shipyard.Visible = True
    End Sub
    Private Sub Set_MDD_Notes()
        MDD_BTN_Notes.BackColor = VELRELIN_Color
        MDD_BTN_Notes.ForeColor = Color.Black
        If MDD_BTN_Shipyard.ForeColor = Color.FromArgb(4210752) = False Then
            MDD_BTN_Shipyard.BackColor = Color.Black
            MDD_BTN_Shipyard.ForeColor = Color.White
        End If
        If MDD_BTN_Exports.ForeColor = Color.FromArgb(4210752) = False Then
            MDD_BTN_Exports.BackColor = Color.Black
            MDD_BTN_Exports.ForeColor = Color.White
        End If
        If MDD_BTN_Imports.ForeColor = Color.FromArgb(4210752) = False Then
            MDD_BTN_Imports.BackColor = Color.Black
            MDD_BTN_Imports.ForeColor = Color.White
        End If
        If MDD_BTN_Outfitting.ForeColor = Color.FromArgb(4210752) = False Then
            MDD_BTN_Outfitting.BackColor = Color.Black
            MDD_BTN_Outfitting.ForeColor = Color.White
        End If
        FRM_MDD_Imports.Visible = False
        FRM_MDD_Exports.Visible = False
        ' The save button stays hidden until the note text changes; MDD_Note_TextChanged shows it
        ' again.
        MDD_BTN_SaveNotes.Visible = False
        FRM_MDD_Notes.Visible = True
        FRM_MDD_Outfitting.Visible = False
        FRM_MDD_Shipyard.Visible = False
        ' Focus goes to the note box so the user can type at once.
        MDD_Note.Focus()
    End Sub
    Private Sub MDD_BTN_Destination_Click(sender As Object, e As EventArgs) Handles MDD_BTN_SetDestination.Click
        If BTN_TradeRange.Text = CL_PleaseWait Then Exit Sub
        Play_Click()
        ' Manual mode is set before the call, so Set_Destination_Manual receives the market's
        ' column 3 value and its ID with both trailing arguments zero.
        ShipDestination.Mode.Manual = True
        ShipDestination.Set_Destination_Manual(Ar_DBRegMarkets(MD_MarketID, 3), MD_MarketID, 0, 0)
        ' The details are redrawn only when AzFTRMarkets is non-zero.
        If AzFTRMarkets = Nothing Then Exit Sub
        Show_MD_Details(MD_MarketID)
    End Sub
    Private Sub MDD_BTN_Bookmark_Click(sender As Object, e As EventArgs) Handles MDD_BTN_SetBookmark.Click
        Play_Click()
        ' The new bookmark ID is the first gap in the stored IDs, otherwise the last ID plus one.
        ' With IDs 1, 2, 4, row 3 holds 4, so the ID is 3; with IDs 1, 2, 3 no row differs and it
        ' stays 4. This relies on Ar_DBBookmarks rows 1..AzDBBookmarks being sorted by ID in
        ' column 1.
        If AzDBBookmarks = Nothing Then
            BookmarkData(1) = 1
        Else
            BookmarkData(1) = Ar_DBBookmarks(AzDBBookmarks, 1) + 1
            For Bms = 1 To AzDBBookmarks
                If Bms <> Ar_DBBookmarks(Bms, 1) Then
                    BookmarkData(1) = Bms
                    Exit For
                End If
            Next Bms
        End If
        ' Fields 2 to 6 are filled from the selected market's row; field 3 is fixed to 3 for
        ' bookmarks made here.
        If MD_MarketID <> Nothing Then
            BookmarkData(2) = Ar_DBRegMarkets(MD_MarketID, 2)
            BookmarkData(3) = 3
            BookmarkData(4) = Ar_DBRegMarkets(MD_MarketID, 4)
            BookmarkData(5) = Ar_DBRegMarkets(MD_MarketID, 2)
            BookmarkData(6) = 0
        End If
        ' Saving suppresses the hover-highlight handler while the bookmark is checked and stored.
        Saving = True
        Dim BM As Boolean = False
        ' A bookmark counts as a duplicate when fields 3, 4 and 5 all match an existing row. Other
        ' fields, the ID among them, are ignored.
        For Bms = 1 To AzDBBookmarks
            If BookmarkData(4) = Ar_DBBookmarks(Bms, 4) And BookmarkData(5) = Ar_DBBookmarks(Bms, 5) And BookmarkData(3) = Ar_DBBookmarks(Bms, 3) Then BM = True
        Next Bms
        If BM = True Then
            If EveRep.Warning = True Then Panel_EventReporter.EventBar(CheckLang("ALREADY ADDED"), 1, 3, 2000)
        Else
            If EveRep.Flight = True Then Panel_EventReporter.EventBar(CheckLang("BOOKMARK") & " " & CheckLang("STORED"), 2, 3, 2000)
            ' Store, re-import, then refresh the waypoint panel's bookmark list only if that panel
            ' has been loaded.
            DB_Bookmarks_AddEntry()
            IMP_Bookmarks()
            If PanelState.Waypoints_Loaded = True Then
                Panel_Waypoints.Filter_Bookmarks()
                Panel_Waypoints.Show_Bookmarks()
            End If
            ' The bookmark button is hidden once stored, so the same market cannot be added twice
            ' from this view.
            MDD_BTN_SetBookmark.Visible = False
        End If
        Saving = False
        Me.Refresh()
    End Sub
    ''' <summary>
    ''' One handler serves eight action buttons across the SSD, MDD and SLD frames. The highlight
    ''' frame is placed 2 pixels above and left of the hovered button, so it can sit around it.
    ''' </summary>
    Private Sub MDD_BTN_SetBookmark_MouseMove(sender As Object, e As MouseEventArgs) Handles SSD_BTN_SetDestination.MouseMove, SSD_BTN_SetRegionCenter.MouseMove, SSD_BTN_SetBookmark.MouseMove, SSD_BTN_DeleteUnregistered.MouseMove, MDD_BTN_SetBookmark.MouseMove, MDD_BTN_SetDestination.MouseMove, SLD_BTN_SetDestination.MouseMove, SLD_BTN_SetBookmark.MouseMove
        Dim BHL As Control = CType(sender, Control)
        ' No highlighting while a bookmark is being saved or while the SSD standby picture covers
        ' the frame.
        If Saving = True Or SSD_Pic_Standby.Visible = True Then Exit Sub
        If FRM_SSD.Visible = True Then
            ' The highlight is placed and the sound played only when it is hidden, so further
            ' mouse moves over the same button do nothing.
            If SSD_BTN_Highlight.Visible = False Then
                Play_Highlight()
                SSD_BTN_Highlight.Top = BHL.Top - 2
                SSD_BTN_Highlight.Left = BHL.Left - 2
                SSD_BTN_Highlight.Visible = True
            End If
        End If
        If FRM_MDD.Visible = True Then
            If MDD_BTN_Highlight.Visible = False Then
                Play_Highlight()
                MDD_BTN_Highlight.Top = BHL.Top - 2
                MDD_BTN_Highlight.Left = BHL.Left - 2
                MDD_BTN_Highlight.Visible = True
            End If
        End If
        If FRM_SLD.Visible = True Then
            If SLD_BTN_Highlight.Visible = False Then
                Play_Highlight()
                SLD_BTN_Highlight.Top = BHL.Top - 2
                SLD_BTN_Highlight.Left = BHL.Left - 2
                SLD_BTN_Highlight.Visible = True
            End If
        End If
        Me.Refresh()
    End Sub
    Private Sub MDD_BTN_SaveNotes_Click(sender As Object, e As EventArgs) Handles MDD_BTN_SaveNotes.Click
        Save_MDDNotes()
    End Sub
    Sub Save_MDDNotes()
        If BTN_TradeRange.Text = CL_PleaseWait Then Exit Sub
        ' The button text doubles as a re-entry guard: saving goes on only while it shows CL_SC.
        ' It is then switched to CL_PleaseWait, and DoEvents repaints it before the slower
        ' database work.
        If MDD_BTN_SaveNotes.Text <> CL_SC Then Exit Sub
        MDD_BTN_SaveNotes.Text = CL_PleaseWait
        Application.DoEvents()
        ' Column 22 of the market row holds the note. The row is pushed into the market data and
        ' then written to the database.
        Ar_DBRegMarkets(MD_MarketID, 22) = MDD_Note.Text
        AddData_MarketData(MD_MarketID)
        DB_RegMarkets_ModEntry()
        ' The logbook is rebuilt only when it is the active view, so the new note appears there.
        If Nav_Log = True Then
            Filter_Logbook()
            Show_Logbook()
        End If
        MDD_BTN_SaveNotes.Visible = False
        ' The label is restored last, which re-arms the guard for the next save.
        MDD_BTN_SaveNotes.Text = CL_SC
    End Sub
    Private Sub MDD_Note_TextChanged(sender As Object, e As EventArgs) Handles MDD_Note.TextChanged
        ' Text changes made while the Notes frame is hidden do not reveal the save button.
        If FRM_MDD_Notes.Visible = False Then Exit Sub
        Play_Click()
        If FRM_MDD_Notes.Visible = True Then MDD_BTN_SaveNotes.Visible = True
    End Sub
    Private Sub MDD_Notebox_KeyPress(sender As Object, e As KeyPressEventArgs) Handles MDD_Note.KeyPress
        Asc(e.KeyChar)
        ' Character code 10 (line feed), the KeyPress character for Ctrl+Enter in a text box,
        ' saves the note. Setting Handled keeps the line break out of the text, and focus then
        ' moves away from the note box.
        If Asc(e.KeyChar) = 10 Then
            Save_MDDNotes()
            e.Handled = True
            Panel_Info.Focus()
        End If
    End Sub
    Private Sub FRM_Markets_MouseMove(sender As Object, e As EventArgs) Handles FRM_Markets.MouseMove
        ' Moving over the market list background clears the row highlight and resets its Top to
        ' Nothing.
        If MD_Highlight.Visible = True Then
            MD_Highlight.Visible = False
            MD_Highlight.Top = Nothing
        End If
    End Sub
#End Region
#Region "show locations"
    ''' <summary>
    ''' Fills 11 fixed row slots from Ar_FTRLocations, starting at the scrollbar offset. PRun stops
    ''' a nested call from redrawing while a redraw is already running.
    ''' </summary>
    Sub Show_Locations()
        If PRun = True Then Exit Sub
        PRun = True
        Dim SL_Back As String = "SL_Back"
        Dim SL_Name As String = "SL_Name"
        Dim SL_Star As String = "SL_Star"
        Dim SL_Type As String = "SL_Type"
        Dim SL_DStar As String = "SL_DStar"
        Dim SL_Security As String = "SL_Security"
        Dim SL_Planetary As String = "SL_Planetary"
        Dim SL_Visits As String = "SL_Visits"
        Dim SL_Distance As String = "SL_Distance"
        PIC_SLF_Standby.Visible = False
        Dim SL_a As Integer = SL_Scrollbar.Value
        ' SL_b is the 1-based record number and SL_b - SL_a is the slot number. With the scrollbar
        ' at 5, slot 1 shows record 6, which is array row 5, because Ar_FTRLocations is
        ' zero-based.
        For SL_b = 1 + SL_a To 11 + SL_a
            ' Controls are found by name, such as SL_Name3 for slot 3; subtraction binds tighter
            ' than &, so the slot number is computed before joining. Searching all children finds
            ' the controls inside nested frames, and index 0 assumes each name exists.
            Dim SL_BC() As Control = Me.Controls.Find(SL_Back & SL_b - SL_a, True)
            Dim SL_NC() As Control = Me.Controls.Find(SL_Name & SL_b - SL_a, True)
            Dim SL_SC() As Control = Me.Controls.Find(SL_Star & SL_b - SL_a, True)
            Dim SL_TC() As Control = Me.Controls.Find(SL_Type & SL_b - SL_a, True)
            Dim SLDS_C() As Control = Me.Controls.Find(SL_DStar & SL_b - SL_a, True)
            Dim SLS_C() As Control = Me.Controls.Find(SL_Security & SL_b - SL_a, True)
            Dim SLP_C() As Control = Me.Controls.Find(SL_Planetary & SL_b - SL_a, True)
            Dim SLV_C() As Control = Me.Controls.Find(SL_Visits & SL_b - SL_a, True)
            Dim SLD_C() As Control = Me.Controls.Find(SL_Distance & SL_b - SL_a, True)
            ' Slots beyond the number of locations are hidden rather than cleared.
            If SL_b <= AzFTRLocations Then
                SL_BC(0).Visible = True
                ' Ampersands are doubled so the labels show them literally instead of as mnemonic
                ' prefixes.
                SL_NC(0).Text = Replace(Ar_FTRLocations(SL_b - 1, 2), "&", "&&")
                SL_NC(0).Visible = True
                SL_SC(0).Text = Replace(Ar_FTRLocations(SL_b - 1, 3), "&", "&&")
                SL_SC(0).Visible = True
                SL_TC(0).Text = LocationTypes(Ar_FTRLocations(SL_b - 1, 4))
                SL_TC(0).Visible = True
                ' "##,##0" rounds to whole units with thousands separators, so 12345.6 shows as
                ' "12,346".
                SLDS_C(0).Text = Format(Ar_FTRLocations(SL_b - 1, 5), "##,##0") & " " & CL_ls
                SLDS_C(0).Visible = True
                ' An empty security value shows "?"; otherwise " SECURITY" is stripped and the
                ' rest translated by CheckLang.
                If Ar_FTRLocations(SL_b - 1, 6) = "" Then
                    SLS_C(0).Text = "?"
                Else
                    SLS_C(0).Text = CheckLang(Replace(Ar_FTRLocations(SL_b - 1, 6), " SECURITY", ""))
                End If
                SLS_C(0).Visible = True
                If Ar_FTRLocations(SL_b - 1, 7) = "" Then
                    SLP_C(0).Text = "-"
                Else
                    SLP_C(0).Text = Replace(Ar_FTRLocations(SL_b - 1, 7), "&", "&&")
                End If
                SLP_C(0).Visible = True
                SLV_C(0).Text = Ar_FTRLocations(SL_b - 1, 8)
                SLV_C(0).Visible = True
                ' Two decimals with separators, so 1234.5 shows as "1,234.50".
                SLD_C(0).Text = Format(Ar_FTRLocations(SL_b - 1, 9), "##,##0.00") & " " & CL_ly
                SLD_C(0).Visible = True
                ' SL_RowID is compared with the record number, not the slot, so the selected row
                ' keeps its highlight and moves with it as the list scrolls.
                If SL_b = SL_RowID Then
                    SL_BC(0).ForeColor = Color.Black
                    SL_BC(0).BackColor = VELRELIN_Color
                    SL_NC(0).ForeColor = Color.Black
                    SL_NC(0).BackColor = VELRELIN_Color
                    SL_SC(0).ForeColor = Color.Black
                    SL_SC(0).BackColor = VELRELIN_Color
                    SL_TC(0).ForeColor = Color.Black
                    SL_TC(0).BackColor = VELRELIN_Color
                    SLDS_C(0).ForeColor = Color.Black
                    SLDS_C(0).BackColor = VELRELIN_Color
                    SLS_C(0).ForeColor = Color.Black
                    SLS_C(0).BackColor = VELRELIN_Color
                    SLP_C(0).ForeColor = Color.Black
                    SLP_C(0).BackColor = VELRELIN_Color
                    SLV_C(0).ForeColor = Color.Black
                    SLV_C(0).BackColor = VELRELIN_Color
                    SLD_C(0).ForeColor = Color.Black
                    SLD_C(0).BackColor = VELRELIN_Color
                Else
                    SL_BC(0).ForeColor = VELRELIN_Color
                    SL_BC(0).BackColor = VELRELIN_Color_Dark
                    SL_NC(0).ForeColor = VELRELIN_Color
                    SL_NC(0).BackColor = VELRELIN_Color_Dark
                    SL_SC(0).ForeColor = VELRELIN_Color
                    SL_SC(0).BackColor = VELRELIN_Color_Dark
                    SL_TC(0).ForeColor = VELRELIN_Color
                    SL_TC(0).BackColor = VELRELIN_Color_Dark
                    SLDS_C(0).ForeColor = VELRELIN_Color
                    SLDS_C(0).BackColor = VELRELIN_Color_Dark
                    SLS_C(0).ForeColor = VELRELIN_Color
                    SLS_C(0).BackColor = VELRELIN_Color_Dark
                    SLP_C(0).ForeColor = VELRELIN_Color
                    SLP_C(0).BackColor = VELRELIN_Color_Dark
                    SLV_C(0).ForeColor = VELRELIN_Color
                    SLV_C(0).BackColor = VELRELIN_Color_Dark
                    SLD_C(0).ForeColor = VELRELIN_Color
                    SLD_C(0).BackColor = VELRELIN_Color_Dark
                End If
            Else
                SL_BC(0).Visible = False
                SL_NC(0).Visible = False
                SL_SC(0).Visible = False
                SL_TC(0).Visible = False
                SLDS_C(0).Visible = False
                SLS_C(0).Visible = False
                SLP_C(0).Visible = False
                SLV_C(0).Visible = False
                SLD_C(0).Visible = False
            End If
        Next SL_b
        PRun = False
    End Sub
#End Region
End Class
