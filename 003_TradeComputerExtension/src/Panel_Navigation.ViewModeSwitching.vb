' Switches the navigation panel between its listing views: star systems, markets, locations,
' region and logbook. Each view button's click handler calls a public Nav method. That method
' recolors the five tab buttons so only the active one uses VELRELIN_Color, shows the matching
' frame, sets its own Nav_ flag True and the others False, and resets the list scroll bars. It
' then filters, lists and shows details for the selected row. The VisibleChanged handler reads the
' Nav_ flags to rebuild the same view when the panel reappears, so those flags carry the active
' view across hide and show. Selected rows (SS_RowID, MD_RowID, SL_RowID) are 1-based with 0
' meaning no selection, and Filter_* runs before Show_* because listing and details read the
' filtered arrays and their counts.
Imports System.Data.SQLite

Partial Public Class Panel_Navigation
    Inherits Form

    ' Defines all functions of navigation panel

    'To navigate between the different listing

    Private Sub Panel_Navigation_VisibleChanged(sender As Object, e As EventArgs) Handles Me.VisibleChanged
        ' This rebuilds the view that the Nav_ flags mark whenever the panel becomes visible
        ' outside VELRELIN_start.
        ChkEliteProcess()
        ' These two calls run on every visibility change, whether the panel is being shown or
        ' hidden, before the branch below.
        ED_Activate()
        If Visible = True And VELRELIN_start = False Then
            ' Processes pending window messages before the rebuild starts.
            Application.DoEvents()
            PanelOpen = False
            Clear_Details_Frame()
            Open_Click() 'Play open sound
            BTN_FilterSystems.Visible = True
            ' The trade range button is hidden while the relay is active; NavSystems, NavMarkets
            ' and NavLocations apply the same rule, while NavRegion always shows it.
            If Player.Relay_Activated = True Then
                BTN_TradeRange.Visible = False
            Else
                BTN_TradeRange.Visible = True
            End If
            ' Hides the set and light-year controls, the row highlights and the standby picture so
            ' no overlay from an earlier view stays on screen.
            TXT_SET.Visible = False
            TB_Set.Visible = False
            TXT_Set_LY.Visible = False
            SLD_BTN_Highlight.Visible = False
            MDD_BTN_Highlight.Visible = False
            SSD_BTN_Highlight.Visible = False
            SSD_Pic_Standby.Visible = False

            ' The view blocks are separate Ifs, not ElseIf, so the order of the blocks matters if
            ' more than one Nav_ flag is True.
            If Nav_StarSystems = True Then
                Clear_Details_Frame()

                BTN_StarSystems.BackColor = VELRELIN_Color
                BTN_StarSystems.ForeColor = Color.Black

                BTN_MarketPlaces.BackColor = Color.Black
                BTN_MarketPlaces.ForeColor = Color.White

                BTN_Region.BackColor = Color.Black
                BTN_Region.ForeColor = Color.White

                BTN_Locations.BackColor = Color.Black
                BTN_Locations.ForeColor = Color.White

                BTN_Log.BackColor = Color.Black
                BTN_Log.ForeColor = Color.White

                BTN_Summary.Visible = False
                FRM_StarSystems.Visible = True
                FRM_Markets.Visible = False
                FRM_Locations.Visible = False
                FRM_Logbook.Visible = False

                ' Restores the normal caption, which NavRegion replaces with the region range
                ' text.
                BTN_TradeRange.Text = CL_TradeRange

                ' Clearing the other flags here also makes the later view blocks in this handler
                ' skip.
                Nav_StarSystems = True
                Nav_Markets = False
                Nav_Locations = False
                Nav_Log = False
                Nav_Region = False

                TXT_Listing.Text = CheckLang("STORED STAR SYSTEM CATALOG")
                TXT_Summary.Text = CheckLang("STAR SYSTEM SUMMARY")
                TXT_Counter.Text = ""

                FRM_StarSystems.Visible = True
                SS_Highlight.Visible = False
                SSD_HighLightRow.Visible = False
                SSD_Pic_Standby.Visible = False

                ' Saving is held True only while both scroll values return to 0, which puts the
                ' list and the location sub-list back at their top.
                Saving = True
                SB_StarSystems.Value = 0
                SSD_SB_Locs.Value = 0
                Saving = False

                'Default sorting criteria
                If Sort_SS_Distance = False And Sort_SS_Economy = False And Sort_SS_Explore = False And Sort_SS_FState = False And Sort_SS_Population = False And Sort_SS_Security = False And Sort_SS_StarClass = False And Sort_SS_StarName = False And Sort_SS_Visits = False And Sort_SS_Locs = False Then
                    Sort_SS_Distance = True
                    SRT_SS_Distance.BackColor = VELRELIN_Color
                    SRT_SS_Distance.ForeColor = Color.Black
                End If
                Color_SRT_SS_Buttons()

                'to recreate nav star systems, if needed.
                'Fil StarBubble Table
                If Ar_StarBubble.Count = 0 Then
                    JR_Changed = True
                    L0_Calc_Distance_between_Stars(Current.StarID)
                    L0_Calc_StarSystem_Bubble()
                    Create_Nav_StarSystemTable()
                    StarSystemFilterchanged = True
                    JR_Changed = False
                End If

                'if star_rowID directly at using the function, the filter won't be set.
                If SS_RowID = 0 Then StarSystemFilterchanged = True
                Filter_StarSystems()


                'Mark current star to focus the navigation panel on it.
                If SS_Rowid = 0 Then
                    For I = 0 To AzFTRStarSystems - 1
                        If Current.StarID = Ar_FTRStarSystems(I, 1) Then
                            SS_RowID = I + 1
                            Exit For
                        End If
                    Next
                Else
                    ' When a row is already selected, the star detail frames are hidden before the
                    ' list is redrawn.
                    FRM_SSD.Visible = False
                    FRM_SSD_Location.Visible = False
                    FRM_SSD_Notes.Visible = False
                End If

                Show_StarSystems()

                ' The row must lie in 1..AzFTRStarSystems because filtering can shrink the list;
                ' e.g. SS_RowID 12 with 10 filtered rows skips the details.
                If AzFTRStarSystems <> 0 And SS_RowID > 0 And SS_RowID <= AzFTRStarSystems Then
                    Show_SS_Details(Ar_FTRStarSystems(SS_RowID - 1, 1))
                Else
                    ' An empty filtered list hides the notes and detail frames.
                    If AzFTRStarSystems = 0 Then
                        FRM_SSD_Notes.Visible = False
                        FRM_SSD.Visible = False
                    End If
                End If
                Refresh()
            End If


            If Nav_Markets = True Then

                BTN_StarSystems.BackColor = Color.Black
                BTN_StarSystems.ForeColor = Color.White
                BTN_MarketPlaces.BackColor = VELRELIN_Color
                BTN_MarketPlaces.ForeColor = Color.Black
                BTN_Locations.BackColor = Color.Black
                BTN_Locations.ForeColor = Color.White
                BTN_Log.BackColor = Color.Black
                BTN_Log.ForeColor = Color.White
                BTN_Region.BackColor = Color.Black
                BTN_Region.ForeColor = Color.White

                FRM_StarSystems.Visible = False
                FRM_Markets.Visible = True
                FRM_Locations.Visible = False
                FRM_Logbook.Visible = False

                TXT_Listing.Text = CheckLang("STORED TRADE MARKET CATALOG")
                TXT_Summary.Text = CheckLang("TRADE MARKET SUMMARY")
                MD_Highlight.Visible = False

                ' In the markets view, Saving stays True across the whole filter, list and detail
                ' sequence.
                Saving = True
                Filter_Markets()
                ' The market ID comes from the filtered list: with no row selected, the first
                ' market is used; otherwise index MD_RowID - 1 is used, e.g. MD_RowID 3 reads
                ' index 2. An empty list gives 0.
                If AzFTRMarkets <> 0 Then
                    If MD_RowID = 0 Then
                        MD_MarketID = CLng(Ar_FTRMarkets(0, 1))
                    Else
                        MD_MarketID = CLng(Ar_FTRMarkets(MD_RowID - 1, 1))
                    End If
                Else
                    MD_MarketID = 0
                End If

                Show_Markets()
                ' Show_MD_Details is called even when MD_MarketID is 0.
                Show_MD_Details(MD_MarketID)
                Saving = False
            End If


            If Nav_Locations = True Then

                BTN_StarSystems.BackColor = Color.Black
                BTN_StarSystems.ForeColor = Color.White
                BTN_MarketPlaces.BackColor = Color.Black
                BTN_MarketPlaces.ForeColor = Color.White
                BTN_Locations.BackColor = VELRELIN_Color
                BTN_Locations.ForeColor = Color.Black
                BTN_Log.BackColor = Color.Black
                BTN_Log.ForeColor = Color.White
                BTN_Region.BackColor = Color.Black
                BTN_Region.ForeColor = Color.White

                FRM_StarSystems.Visible = False
                FRM_Markets.Visible = False
                FRM_Locations.Visible = True
                FRM_Logbook.Visible = False

                TXT_Listing.Text = CheckLang("STORED LOCATIONS CATALOG")
                TXT_Summary.Text = CheckLang("LOCATIONS SUMMARY")
                MD_Highlight.Visible = False

                ' The ship's destination location takes priority; otherwise the selected row's ID
                ' is used, and with neither the ID is 0. The row lookup reads Ar_FTRLocations
                ' before Filter_Locations runs, so it uses the list from the previous filtering.
                If ShipDestination.Destination.LocationID > 0 Then
                    SL_LocID = ShipDestination.Destination.LocationID
                Else
                    If SL_RowID > 0 Then
                        SL_LocID = CLng(Ar_FTRLocations(SL_RowID - 1, 1))
                    Else
                        SL_LocID = 0
                    End If
                End If

                Filter_Locations()
                Show_Locations()
                ' Location details are shown only when an ID was chosen above.
                If SL_LocID <> 0 Then Show_SL_Details(SL_LocID)
            End If

            If Nav_Log = True Then

                BTN_StarSystems.BackColor = Color.Black
                BTN_StarSystems.ForeColor = Color.White
                BTN_MarketPlaces.BackColor = Color.Black
                BTN_MarketPlaces.ForeColor = Color.White
                BTN_Locations.BackColor = Color.Black
                BTN_Locations.ForeColor = Color.White
                BTN_Log.BackColor = VELRELIN_Color
                BTN_Log.ForeColor = Color.Black
                BTN_Region.BackColor = Color.Black
                BTN_Region.ForeColor = Color.White

                FRM_StarSystems.Visible = False
                FRM_Markets.Visible = False
                FRM_Locations.Visible = False
                FRM_Logbook.Visible = True

                TXT_Listing.Text = CheckLang("FLIGHT LOGBOOK ENTRIES")
                TXT_Summary.Text = CheckLang("ENTRY SUMMARY")
                FL_Row_Highlight.Visible = False

                ' The logbook view always restarts at row 1 when the panel reopens, dropping any
                ' earlier selection.
                FL_RowID = 1

                Filter_Logbook() 'Filter records
                Show_Logbook() 'Show logbook

                Show_FL_Details(Ar_FTRLogbook(FL_RowID, 1))

            End If

            ' The region view reuses the star-system frame and the SRT_SS sort buttons but keeps
            ' its own Sort_RG_ flags.
            If Nav_Region = True Then

                BTN_StarSystems.BackColor = Color.Black
                BTN_StarSystems.ForeColor = Color.White
                BTN_MarketPlaces.BackColor = Color.Black
                BTN_MarketPlaces.ForeColor = Color.White
                BTN_Locations.BackColor = Color.Black
                BTN_Locations.ForeColor = Color.White
                BTN_Log.BackColor = Color.Black
                BTN_Log.ForeColor = Color.White
                BTN_Region.BackColor = VELRELIN_Color
                BTN_Region.ForeColor = Color.Black

                FRM_Markets.Visible = False
                FRM_Locations.Visible = False
                FRM_Logbook.Visible = False
                FRM_StarSystems.Visible = True

                TXT_Summary.Text = CheckLang("REGION SUMMARY")

                'Default sorting criteria
                If Sort_RG_Distance = False And Sort_RG_Economy = False And Sort_RG_Explore = False And Sort_RG_FState = False And Sort_RG_Population = False And Sort_RG_Security = False And Sort_RG_StarClass = False And Sort_RG_StarName = False And Sort_RG_Visits = False And Sort_RG_Locs = False Then
                    Sort_RG_Distance = True
                    SRT_SS_Distance.BackColor = VELRELIN_Color
                    SRT_SS_Distance.ForeColor = Color.Black
                End If
                Color_SRT_SS_Buttons()

                ' Filtering runs first so the list and the summary read the same filtered region
                ' data.
                Filter_Region()
                Show_Region()
                Show_Region_Summary()

            End If
        Else
            ' This runs when the panel is hidden and also when it becomes visible while VELRELIN_start
            ' is True, so the close sound plays in both cases.
            Close_Click()
        End If
    End Sub


    'StarSystems
    Private Sub BTN_StarSystems_Click(sender As Object, e As EventArgs) Handles BTN_StarSystems.Click
        ' The click only delegates, so the public NavSystems can also be called from other code.
        NavSystems()
    End Sub
    Private Sub BTN_StarSystems_MouseLeave(sender As Object, e As EventArgs) Handles BTN_StarSystems.MouseLeave
        ' The tab keeps its highlight on mouse leave while its view is active; the markets,
        ' locations and log tabs test their frame's visibility instead of a flag.
        If Nav_StarSystems = False Then
            Button_Dehighlight(CType(sender, Control))
        End If
    End Sub
    Public Sub NavSystems()
        ' While the trade range button shows the please-wait text, every Nav method returns at
        ' once, so no view switch can start in that state.
        If BTN_TradeRange.Text = CL_PleaseWait Then Exit Sub
        Play_Menu() 'Play menu open sound
        Clear_Details_Frame()

        ' Both filter frames are closed so a filter dialog from another view does not stay open
        ' over the new list.
        FRM_FilterMarkets.Visible = False
        FRM_FilterStarSystems.Visible = False

        'Highlight active panel
        BTN_StarSystems.BackColor = VELRELIN_Color
        BTN_StarSystems.ForeColor = Color.Black
        BTN_MarketPlaces.BackColor = Color.Black
        BTN_MarketPlaces.ForeColor = Color.White

        BTN_Region.BackColor = Color.Black
        BTN_Region.ForeColor = Color.White

        BTN_Locations.BackColor = Color.Black
        BTN_Locations.ForeColor = Color.White
        BTN_Log.BackColor = Color.Black
        BTN_Log.ForeColor = Color.White

        'Show active frame in this panel
        BTN_Summary.Visible = False
        FRM_StarSystems.Visible = True
        FRM_Markets.Visible = False
        FRM_Locations.Visible = False
        FRM_Logbook.Visible = False

        If Player.Relay_Activated = True Then
            BTN_TradeRange.Visible = False
        Else
            BTN_TradeRange.Visible = True
        End If

        ' Restores the normal caption in case NavRegion had set the region range text.
        BTN_TradeRange.Text = CL_TradeRange

        'Mark panel as active
        Nav_StarSystems = True
        Nav_Markets = False
        Nav_Locations = False
        Nav_Log = False
        Nav_Region = False

        'Reset scroll frame and scrollbar, balloons
        TXT_Listing.Text = CheckLang("STORED STAR SYSTEM CATALOG")
        TXT_Summary.Text = CheckLang("STAR SYSTEM SUMMARY")
        TXT_Counter.Text = ""

        FRM_StarSystems.Visible = True
        SS_Highlight.Visible = False
        SSD_HighLightRow.Visible = False
        SSD_Pic_Standby.Visible = False

        Saving = True
        SB_StarSystems.Value = 0
        SSD_SB_Locs.Value = 0
        Saving = False

        ' Here the sort buttons are only recolored from the current flags; the default distance
        ' sort is chosen only in the VisibleChanged path.
        Color_SRT_SS_Buttons()

        'to recreate nav star systems, if needed.
        If Ar_StarBubble.Count = 0 Then
            JR_Changed = True
            L0_Calc_Distance_between_Stars(Current.StarID)
            L0_Calc_StarSystem_Bubble()
            Create_Nav_StarSystemTable()
            StarSystemFilterchanged = True
            JR_Changed = False
        End If

        'if star_rowID directly at using the function, the filter won't be set.
        If SS_RowID = 0 Then StarSystemFilterchanged = True
        Filter_StarSystems()

        'Mark current star to focus the navigation panel on it.
        'Find Rowid for marked, backup star.
        If SS_RowID = 0 Then
            For I = 0 To AzFTRStarSystems - 1
                If Current.StarID = Ar_FTRStarSystems(I, 1) Then
                    SS_RowID = I + 1
                    Exit For
                End If
            Next
        Else
            FRM_SSD.Visible = False
            FRM_SSD_Location.Visible = False
            FRM_SSD_Notes.Visible = False
        End If

        Show_StarSystems()

        If AzFTRStarSystems <> 0 And SS_RowID > 0 And SS_RowID <= AzFTRStarSystems Then
            Show_SS_Details(Ar_FTRStarSystems(SS_RowID - 1, 1))
        Else
            ' An out-of-range or missing row is reset to 0, so later code treats it as no
            ' selection.
            SS_RowID = 0
            If AzFTRStarSystems = 0 Then
                FRM_SSD_Notes.Visible = False
                FRM_SSD.Visible = False
            End If
        End If
        Refresh()
    End Sub


    'Markets
    Private Sub BTN_MarketPlaces_Click(sender As Object, e As EventArgs) Handles BTN_MarketPlaces.Click
        NavMarkets()
    End Sub
    Private Sub BTN_MarketPlaces_MouseLeave(sender As Object, e As EventArgs) Handles BTN_MarketPlaces.MouseLeave
        If FRM_Markets.Visible = False Then
            Button_Dehighlight(CType(sender, Control))
        End If
    End Sub
    Public Sub NavMarkets()
        If BTN_TradeRange.Text = CL_PleaseWait Then Exit Sub
        Play_Menu() 'Play menu  open sound
        Clear_Details_Frame()

        FRM_FilterMarkets.Visible = False
        FRM_FilterStarSystems.Visible = False

        'Highlight active panel
        BTN_StarSystems.BackColor = Color.Black
        BTN_StarSystems.ForeColor = Color.White
        BTN_MarketPlaces.BackColor = VELRELIN_Color
        BTN_MarketPlaces.ForeColor = Color.Black

        BTN_Region.BackColor = Color.Black
        BTN_Region.ForeColor = Color.White

        BTN_Locations.BackColor = Color.Black
        BTN_Locations.ForeColor = Color.White
        BTN_Log.BackColor = Color.Black
        BTN_Log.ForeColor = Color.White

        BTN_TradeRange.Text = CL_TradeRange

        'Show active frame in this panel
        If Player.Relay_Activated = True Then
            BTN_TradeRange.Visible = False
        Else
            BTN_TradeRange.Visible = True
        End If

        BTN_Summary.Visible = False
        FRM_StarSystems.Visible = False
        FRM_Markets.Visible = True
        FRM_Locations.Visible = False
        FRM_Logbook.Visible = False
        ' Hides the detail and notes frames of every other view, including location and logbook
        ' notes.
        FRM_SSD.Visible = False
        FRM_SSD_Location.Visible = False
        FRM_SSD_Notes.Visible = False
        FRM_SLD.Visible = False
        FRM_SLD_Notes.Visible = False
        FRM_Logbook_Notes.Visible = False

        'Mark panel as active
        Nav_StarSystems = False
        Nav_Markets = True
        Nav_Locations = False
        Nav_Log = False
        Nav_Region = False

        'Reset scroll frame and scrollbar, balloons
        TXT_Listing.Text = CheckLang("STORED TRADE MARKET CATALOG")
        TXT_Summary.Text = CheckLang("TRADE MARKET SUMMARY")
        TXT_Counter.Text = ""

        FRM_Markets.Visible = True
        MD_Highlight.Visible = False

        Saving = True
        MD_Scrollbar.Value = 0
        Saving = False

        'Default sorting criteria
        Color_SRT_MD_Buttons()

        ' The market filter state is checked before Filter_Markets builds Ar_FTRMarkets.
        IsMarketFilterActive()

        Filter_Markets()

        ' A ship destination station replaces any previously selected market.
        If ShipDestination.Destination.StationID <> 0 Then
            MD_MarketID = ShipDestination.Destination.StationID
        End If

        ' Mark current selected Market
        MD_RowID = 0
        For I = 0 To AzFTRMarkets - 1
            Application.DoEvents()
            If Ar_FTRMarkets(I, 1) = MD_MarketID Then
                MD_RowID = I + 1
                Exit For
            End If
        Next

        Show_Markets()

        ' Details are shown only when the market was found in the filtered list; otherwise the
        ' selection is cleared.
        If AzFTRMarkets <> 0 And MD_RowID <> 0 Then 'if Rowid was found
            Show_MD_Details(Ar_FTRMarkets(MD_RowID - 1, 1))
        Else
            MD_RowID = 0
        End If
        Refresh()

    End Sub


    'Locations
    Private Sub BTN_Locations_Click(sender As Object, e As EventArgs) Handles BTN_Locations.Click
        NavLocations()
    End Sub
    Private Sub BTN_Locations_MouseLeave(sender As Object, e As EventArgs) Handles BTN_Locations.MouseLeave
        If FRM_Locations.Visible = False Then
            Button_Dehighlight(CType(sender, Control))
        End If
    End Sub
    Public Sub NavLocations()
        If BTN_TradeRange.Text = CL_PleaseWait Then Exit Sub
        'Mark the panel as active
        Nav_StarSystems = False
        Nav_Markets = False
        Nav_Locations = True
        Nav_Log = False
        Nav_Region = False

        Play_Menu() 'Play menu open sound

        Clear_Details_Frame()

        FRM_FilterMarkets.Visible = False
        FRM_FilterStarSystems.Visible = False

        'Highlight active panel
        BTN_StarSystems.BackColor = Color.Black
        BTN_StarSystems.ForeColor = Color.White
        BTN_MarketPlaces.BackColor = Color.Black
        BTN_MarketPlaces.ForeColor = Color.White

        BTN_Region.BackColor = Color.Black
        BTN_Region.ForeColor = Color.White

        BTN_Locations.BackColor = VELRELIN_Color
        BTN_Locations.ForeColor = Color.Black
        BTN_Log.BackColor = Color.Black
        BTN_Log.ForeColor = Color.White

        BTN_TradeRange.Text = CL_TradeRange

        'Show active frame in this panel
        If Player.Relay_Activated = True Then
            BTN_TradeRange.Visible = False
        Else
            BTN_TradeRange.Visible = True
        End If
        BTN_Summary.Visible = False
        FRM_StarSystems.Visible = False
        FRM_Markets.Visible = False
        FRM_Logbook.Visible = False

        FRM_Locations.Visible = True
        FRM_SSD.Visible = False
        FRM_SSD_Location.Visible = False
        FRM_SSD_Notes.Visible = False
        FRM_Logbook_Notes.Visible = False

        'Reset scroll frame and scrollbar, balloons
        TXT_Listing.Text = CheckLang("STORED LOCATIONS CATALOG")
        TXT_Summary.Text = CheckLang("LOCATION SUMMARY")
        TXT_Counter.Text = ""
        SL_Highlight.Visible = False

        Saving = True
        SL_Scrollbar.Value = 0
        Saving = False

        ' A ship destination location replaces SL_LocID; the details at the end are taken from
        ' SL_RowID, not from SL_LocID.
        If ShipDestination.Destination.LocationID > 0 Then
            SL_LocID = ShipDestination.Destination.LocationID
        End If

        'Default sorting criteria
        Color_SRT_SL_Buttons()

        ' The location filter state is checked before Filter_Locations builds Ar_FTRLocations.
        IsLocationFilterActive()

        Filter_Locations()
        Show_Locations()

        ' SL_RowID is 1-based, so row n reads index n - 1, and 0 means no details are shown.
        If SL_RowID > 0 Then
            Show_SL_Details(Ar_FTRLocations(SL_RowID - 1, 1))
        End If

        Refresh()

    End Sub


    'Regions
    Private Sub BTN_Region_Click(sender As Object, e As EventArgs) Handles BTN_Region.Click
        NavRegion()
    End Sub
    Private Sub BTN_region_MouseLeave(sender As Object, e As EventArgs) Handles BTN_Region.MouseLeave
        If Nav_Region = False Then
            Button_Dehighlight(CType(sender, Control))
        End If
    End Sub
    ''' <summary>
    ''' The region view always shows the trade range button, whatever the relay state, and captions
    ''' it as the region range.
    ''' </summary>
    Public Sub NavRegion()
        If BTN_TradeRange.Text = CL_PleaseWait Then Exit Sub
        Play_Menu()

        Nav_StarSystems = False
        Nav_Markets = False
        Nav_Locations = False
        Nav_Log = False
        Nav_Region = True

        Clear_Details_Frame()

        BTN_TradeRange.Visible = True

        FRM_FilterMarkets.Visible = False
        FRM_FilterStarSystems.Visible = False

        'Highlight active panel
        BTN_Region.BackColor = VELRELIN_Color
        BTN_Region.ForeColor = Color.Black
        BTN_StarSystems.BackColor = Color.Black
        BTN_StarSystems.ForeColor = Color.White
        BTN_MarketPlaces.BackColor = Color.Black
        BTN_MarketPlaces.ForeColor = Color.White
        BTN_Locations.BackColor = Color.Black
        BTN_Locations.ForeColor = Color.White
        BTN_Log.BackColor = Color.Black
        BTN_Log.ForeColor = Color.White

        'Show active frame in this panel
        FRM_StarSystems.Visible = True
        FRM_Markets.Visible = False
        FRM_Locations.Visible = False
        FRM_Logbook.Visible = False

        BTN_TradeRange.Text = CheckLang("REGION RANGE")

        'Reset scroll frame and scrollbar, balloons
        TXT_Listing.Text = CheckLang("STORED STAR SYSTEM CATALOG")
        TXT_Summary.Text = CheckLang("REGION SUMMARY")
        TXT_Counter.Text = ""

        FRM_StarSystems.Visible = True
        SS_Highlight.Visible = False
        SSD_HighLightRow.Visible = False

        SSD_HighLightRow.Visible = False
        SSD_Pic_Standby.Visible = False

        Saving = True
        ' The region selection starts empty each time this view opens, while the scroll bars are
        ' reset under Saving.
        RG_RowID = 0
        SB_StarSystems.Value = 0
        SSD_SB_Locs.Value = 0
        Saving = False

        'Default sorting criteria
        If Sort_RG_Distance = False And Sort_RG_Economy = False And Sort_RG_Explore = False And Sort_RG_FState = False And Sort_RG_Population = False And Sort_RG_Security = False And Sort_RG_StarClass = False And Sort_RG_StarName = False And Sort_RG_Visits = False And Sort_RG_Locs = False Then
            Sort_RG_Distance = True
            SRT_SS_Distance.BackColor = VELRELIN_Color
            SRT_SS_Distance.ForeColor = Color.Black
        End If

        Color_SRT_SS_Buttons()

        ' Filter, list, then summary, so all three work on the same filtered region data.
        Filter_Region()
        Show_Region()

        Show_Region_Summary()
        Refresh()

    End Sub


    ' Logbook
    Private Sub BTN_Log_Click(sender As Object, e As EventArgs) Handles BTN_Log.Click
        ' The logbook tab delegates to NavLog in the same way the other tabs call their Nav
        ' methods.
        NavLog()
    End Sub
    Private Sub BTN_Log_MouseLeave(sender As Object, e As EventArgs) Handles BTN_Log.MouseLeave
        ' The log tab keeps its highlight on mouse leave while the logbook frame is visible.
        If FRM_Logbook.Visible = False Then
            Button_Dehighlight(CType(sender, Control))
        End If
    End Sub

End Class
