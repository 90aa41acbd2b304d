' Saves, deletes or refreshes database entries for star systems, trade markets, locations and
' commodities, then passes the changed data on to the other panels. SaveData chooses a save or
' reset routine from the Selected_ flags, calls UpdatePanels after each category it handles, and
' finally restores the save button and calls Panel_Init. UpdatePanels rebuilds location objects
' and refilters the navigation lists. While doing so it finds the selected market and location
' rows again by their stored id, then refreshes summary, destination and position data. The
' Create_Database_ methods fill DataTables from the shared arrays, reading from index 1 and
' skipping rows marked "#EMPTY". The remaining methods animate the sub-line menu and clear,
' prefill or abort the star-system form.
Partial Public Class Panel_Database
    Inherits System.Windows.Forms.Form

    Sub SaveData()

        ' Saving stays True for the whole method, and the button shows the localized WAIT text
        ' until the last steps put SAVE back.
        Saving = True
        BTN_Save.Text = CheckLang("WAIT")

        ChkEliteProcess()
        ED_Activate()
        StandbyInfoOn()

        ' DoEvents lets the form repaint the WAIT text and standby info before the save routines
        ' block the UI thread.
        Application.DoEvents()

        ' Each category block is checked on its own: New and Modify share one save routine, and
        ' Delete calls the reset routine. If flags from more than one category were set, each
        ' block would run and UpdatePanels would be called once per block.
        If Selected_StarSystems = True Then
            If Selected_NewEntry = True Or Selected_ModifyEntry = True Then
                FRM_StarSystem_SaveStarData()
            End If
            If Selected_DeleteEntry = True Then
                FRM_StarSystems_ResetEntry()
            End If
            UpdatePanels()
        End If

        If Selected_TradeMarkets = True Then
            If Selected_NewEntry = True Or Selected_ModifyEntry = True Then
                FRM_TradeMarket_SaveMarketData()
            End If
            If Selected_DeleteEntry = True Then
                FRM_TradeMarkets_ResetEntry()
            End If
            UpdatePanels()
        End If

        If Selected_Locations = True Then
            If Selected_NewEntry = True Or Selected_ModifyEntry = True Then
                FRM_Location_SaveLocationData()
            End If
            If Selected_DeleteEntry = True Then
                FRM_Locations_ResetEntry()
            End If
            UpdatePanels()
        End If

        If Selected_Commodities = True Then
            If Selected_NewEntry = True Or Selected_ModifyEntry = True Then
                FRM_Commodity_SaveWareData()
            End If
            If Selected_DeleteEntry = True Then
                FRM_Commodity_ResetEntry()
            End If
            UpdatePanels()
        End If

        ' The button is hidden and its text put back only after every selected block has finished;
        ' Panel_Init then re-initialises the panel.
        Saving = False
        BTN_Save.Visible = False
        BTN_Save.Text = CheckLang("SAVE")
        StandbyInfoOff()
        Panel_Init()

    End Sub

    ''' <summary>
    ''' Refreshes every dependent view after a database change; only panels that are loaded or
    ''' visible are touched.
    ''' </summary>
    Sub UpdatePanels()

        ' Location objects are rebuilt first, before any panel below is refreshed.
        Create_LocationObjects()

        ' The trade overview is refreshed only when it is both loaded and visible, while waypoints
        ' are refiltered whenever they are loaded.
        If PanelState.TradeOverview_Loaded = True Then
            If Panel_Trade_Overview.Visible = True Then
                Panel_Trade_Overview.Update_Panel()
            End If
        End If

        If PanelState.Waypoints_Loaded = True Then
            Panel_Waypoints.Filter_Bookmarks()
            Panel_Waypoints.Show_Bookmarks()
        End If

        If Panel_Navigation.Visible = True Then

            If Nav_StarSystems = True Then
                Panel_Navigation.StarSystemFilterchanged = True
                Panel_Navigation.Filter_StarSystems()
                Panel_Navigation.Show_StarSystems()
                ' SS_RowID is 1-based, so row n reads array index n-1, and the guard keeps that
                ' index within 0..AzFTRStarSystems-1. For example, SS_RowID 3 with 5 filtered
                ' systems passes Ar_FTRStarSystems(2, 1); SS_RowID 0 shows no details.
                If AzFTRStarSystems <> 0 And SS_RowID > 0 And SS_RowID <= AzFTRStarSystems Then
                    Panel_Navigation.Show_SS_Details(Ar_FTRStarSystems(SS_RowID - 1, 1))
                End If
            End If

            If Nav_Region = True Then
                Panel_Navigation.Filter_Region()
                Panel_Navigation.Show_Region()
                Panel_Navigation.Show_Region_Summary()
            End If

            If Nav_Markets = True Then
                ' The id in column 1 of the selected row is kept before refiltering, because the
                ' filter can reorder or drop rows. Afterwards the new list is searched for that id
                ' and its 1-based position is stored. Example: row 4 holds id 17, and after
                ' filtering id 17 sits at index 1, so MD_RowID becomes 2. If the id is gone,
                ' MD_RowID stays 0.
                Dim CurrentMarketRowID As Integer = 0
                ' When MD_RowID is past the end of the list, CurrentMarketRowID stays 0 and the
                ' search below looks for id 0.
                If MD_RowID <> 0 And MD_RowID <= AzFTRMarkets Then CurrentMarketRowID = Ar_FTRMarkets(MD_RowID - 1, 1)
                Panel_Navigation.Filter_Markets()
                If MD_RowID <> 0 Then
                    MD_RowID = 0
                    For j = 0 To AzFTRMarkets - 1
                        If CurrentMarketRowID = Ar_FTRMarkets(j, 1) Then
                            MD_RowID = j + 1
                            Exit For
                        End If
                    Next
                End If
                Panel_Navigation.Show_Markets()
            End If

            If Nav_Locations = True Then
                ' Same rule as for markets: the selected location is found again by its column 1
                ' id after Filter_Locations, and SL_RowID is reset to 0 when no row matches.
                Dim CurrentLocationsRowID As Integer = 0
                If SL_RowID <> 0 And SL_RowID <= AzFTRLocations Then CurrentLocationsRowID = Ar_FTRLocations(SL_RowID - 1, 1)
                Panel_Navigation.Filter_Locations()
                If SL_RowID <> 0 Then
                    SL_RowID = 0
                    For j = 0 To AzFTRLocations - 1
                        If CurrentLocationsRowID = Ar_FTRLocations(j, 1) Then
                            SL_RowID = j + 1
                            Exit For
                        End If
                    Next
                End If
                Panel_Navigation.Show_Locations()
            End If

        End If

        ' Only one summary panel is updated, chosen by NewSummaryPanel.
        If NewSummaryPanel = True Then
            Panel_Sum2.UpdateSummaryData()
        Else
            Panel_Summary.UpdateSummaryData()
        End If

        ShipDestination.Set_Destination_Trade()

        ' Ar_DBRegMarkets is indexed directly by MarketID with no -1, matching its 1-based use in
        ' Create_Database_Market_Table; column 12 supplies the market type.
        If Current.MarketID = Market_MainID Then
            PositionDisplayMode = ""
            Current.MarketTypeID = Ar_DBRegMarkets(Current.MarketID, 12)
        End If

        ' Position and destination displays are updated last, after Set_Destination_Trade has run.
        POS_Data_Update()
        DES_Data_Update()

    End Sub

    ''' <summary>
    ''' The table is rebuilt from scratch on each call. MarketName comes from column 2 and StarName
    ''' from column 4, for indices 1 through AzDBRegMarkets inclusive.
    ''' </summary>
    Sub Create_Database_Market_Table()

        Database_Markets = New DataTable
        Database_Markets.Columns.Add("MarketName")
        Database_Markets.Columns.Add("StarName")

        For i = 1 To AzDBRegMarkets
            If Ar_DBRegMarkets(i, 2) <> "#EMPTY" Then
                Database_Markets.Rows.Add(Ar_DBRegMarkets(i, 2), Ar_DBRegMarkets(i, 4))
            End If
        Next

    End Sub

    ''' <summary>
    ''' Location rows take LocName from column 8 and StarName from column 6 of Ar_DBStore, skipping
    ''' "#EMPTY" names.
    ''' </summary>
    Sub Create_Database_Location_Table()

        Database_Locations = New DataTable
        Database_Locations.Columns.Add("LocName")
        Database_Locations.Columns.Add("StarName")

        For i = 1 To AzStore
            If Ar_DBStore(i, 8) <> "#EMPTY" Then
                Database_Locations.Rows.Add(Ar_DBStore(i, 8), Ar_DBStore(i, 6))
            End If
        Next

    End Sub

    Sub Create_Database_Commodity_Table()

        Database_Commodity = New DataTable
        Database_Commodity.Columns.Add("ComName")

        ' IsRare picks the source array. Rare names are upper-cased with UCase, while regular
        ' goods are added as stored.
        If IsRare = False Then
            For i = 1 To AzGoods
                If Ar_DBGoods(i, 2) <> "#EMPTY" Then
                    Database_Commodity.Rows.Add(Ar_DBGoods(i, 2))
                End If
            Next
        Else
            For i = 1 To AzRares
                If Ar_DBRares(i, 2) <> "#EMPTY" Then
                    Database_Commodity.Rows.Add(UCase(Ar_DBRares(i, 2)))
                End If
            Next
        End If

    End Sub

    ''' <summary>
    ''' Toggles the sub-menu. When it is hidden, SubLine slides down from MainLine and the three
    ''' buttons appear; otherwise the buttons are hidden and the line slides back up.
    ''' </summary>
    Sub SubLine_Action()

        Dim TTop As Integer
        Dim TBot As Integer
        Dim i As Integer

        If SubLine.Visible = False Then

            ' SubLine's current Top is its resting position and the end of the slide. It moves one
            ' pixel per step with a 5 ms pause, so a 40-pixel gap takes 41 steps and at least
            ' about 200 ms.
            TTop = MainLine.Top
            TBot = SubLine.Top
            SubLine.Top = MainLine.Top
            SubLine.Visible = True
            For i = TTop To TBot
                SubLine.Top = i
                Application.DoEvents()
                Threading.Thread.Sleep(5)
            Next

            ' The three buttons appear one after another, 50 ms apart, with DoEvents letting each
            ' one paint before the next.
            Application.DoEvents()
            Threading.Thread.Sleep(50)
            BTN_New.Visible = True

            Application.DoEvents()
            Threading.Thread.Sleep(50)
            BTN_Modify.Visible = True

            Application.DoEvents()
            Threading.Thread.Sleep(50)
            BTN_Delete.Visible = True

        Else

            Dim Top1 As Integer
            Dim Top2 As Integer
            Top1 = MainLine.Top
            Top2 = SubLine.Top
            ' Buttons lose their highlight and are hidden before the slide, and Refresh repaints
            ' that change at once.
            Button_Dehighlight(BTN_New)
            Button_Dehighlight(BTN_Modify)
            Button_Dehighlight(BTN_Delete)
            BTN_New.Visible = False
            BTN_Modify.Visible = False
            BTN_Delete.Visible = False
            Refresh()
            For i = Top2 To Top1 Step -1
                SubLine.Top = i
                Application.DoEvents()
                Threading.Thread.Sleep(5)
            Next

            ' Top is put back to Top2 after hiding, because the next opening reads SubLine.Top as
            ' the target of its slide.
            SubLine.Visible = False
            SubLine.Top = Top2

        End If

    End Sub

    ''' <summary>
    ''' Clears every star-system value, hides the list and text box, and puts check labels and icons
    ''' back to their defaults.
    ''' </summary>
    Sub FRM_StarSystem_Init()

        LB_Data.Visible = False
        TB_Data.Visible = False

        Value_StarSystem.Text = ""
        Value_X.Text = ""
        Value_Y.Text = ""
        Value_Z.Text = ""
        Value_StarClass.Text = ""
        Value_Cartography.Text = ""
        Value_Population.Text = ""
        Value_Power.Text = ""
        Value_SystemAllegiance.Text = ""
        Value_SystemEconomy.Text = ""
        Value_SystemFaction.Text = ""
        Value_SystemGov.Text = ""
        Value_SystemSecurity.Text = ""
        Value_SystemState.Text = ""

        ' Every check label goes back to the base colour VELRELIN_Color, whatever state it had before.
        Chk_Cartography.BackColor = VELRELIN_Color
        Chk_Population.BackColor = VELRELIN_Color
        Chk_Power.BackColor = VELRELIN_Color
        Chk_StarClass.BackColor = VELRELIN_Color
        Chk_StarSystem.BackColor = VELRELIN_Color
        Chk_SystemAllegiance.BackColor = VELRELIN_Color
        Chk_SystemEconomy.BackColor = VELRELIN_Color
        Chk_SystemFaction.BackColor = VELRELIN_Color
        Chk_SystemGov.BackColor = VELRELIN_Color
        Chk_SystemSecurity.BackColor = VELRELIN_Color
        Chk_SystemState.BackColor = VELRELIN_Color
        Chk_X.BackColor = VELRELIN_Color
        Chk_Y.BackColor = VELRELIN_Color
        Chk_Z.BackColor = VELRELIN_Color

        ' The four icon boxes show the Unknown image until a value is chosen for them.
        PIC_Power.Image = My.Resources.Unknown
        PIC_SystemAllegiance.Image = My.Resources.Unknown
        PIC_SystemEconomy.Image = My.Resources.Unknown
        PIC_SystemSecurity.Image = My.Resources.Unknown

    End Sub

    ''' <summary>
    ''' Prefills a new entry with prompt texts and zero coordinates.
    ''' </summary>
    Sub FRM_StarSystem_New()

        Value_StarSystem.Text = CL_EnterName
        Value_X.Text = "0"
        Value_Y.Text = "0"
        Value_Z.Text = "0"
        Value_Cartography.Text = CL_Select + " " + CL_State
        Value_StarClass.Text = CL_Select + " " + CL_Class
        Value_Population.Text = CL_EnterPopulation
        Value_Power.Text = CL_Select + " " + CL_Power
        Value_SystemAllegiance.Text = CL_Select + " " + CL_SuperPower
        ' These fields copy prompts set just above: faction takes the name prompt, state and
        ' security take the cartography prompt, and economy takes the type prompt. Their sources
        ' therefore have to be set first.
        Value_SystemFaction.Text = Value_StarSystem.Text
        Value_SystemState.Text = Value_Cartography.Text
        Value_SystemGov.Text = CL_Select + " " + CL_Type
        Value_SystemEconomy.Text = Value_SystemGov.Text
        Value_SystemSecurity.Text = Value_Cartography.Text

        PIC_Power.Image = My.Resources.Unknown
        PIC_SystemAllegiance.Image = My.Resources.Unknown
        PIC_SystemEconomy.Image = My.Resources.Unknown
        PIC_SystemSecurity.Image = My.Resources.Unknown

        TB_SetPosition(Value_StarSystem)

    End Sub

    ''' <summary>
    ''' Only the name gets a prompt; every other value and icon is blanked or reset to Unknown.
    ''' </summary>
    Sub FRM_StarSystem_Modify()

        Value_StarSystem.Text = CL_EnterName
        Value_X.Text = ""
        Value_Y.Text = ""
        Value_Z.Text = ""
        Value_Cartography.Text = ""
        Value_StarClass.Text = ""
        Value_Population.Text = ""
        Value_Power.Text = ""
        Value_SystemAllegiance.Text = ""
        Value_SystemFaction.Text = ""
        Value_SystemState.Text = ""
        Value_SystemGov.Text = ""
        Value_SystemEconomy.Text = ""
        Value_SystemSecurity.Text = ""

        PIC_Power.Image = My.Resources.Unknown
        PIC_SystemAllegiance.Image = My.Resources.Unknown
        PIC_SystemEconomy.Image = My.Resources.Unknown
        PIC_SystemSecurity.Image = My.Resources.Unknown

        TB_SetPosition(Value_StarSystem)

    End Sub

    Sub FRM_StarSystem_Abort()

        ' The same list and text box that FRM_StarSystem_Init hides are hidden here too.
        LB_Data.Visible = False
        TB_Data.Visible = False

        ' Only values still in the active colour VELRELIN_Color go back to the dark colour with white
        ' text; others keep their colour.
        If Value_StarSystem.BackColor = VELRELIN_Color Then
            Value_StarSystem.BackColor = VELRELIN_Color_Dark
            Value_StarSystem.ForeColor = Color.White
        End If
        If Value_X.BackColor = VELRELIN_Color Then
            Value_X.BackColor = VELRELIN_Color_Dark
            Value_X.ForeColor = Color.White
        End If
        If Value_Y.BackColor = VELRELIN_Color Then
            Value_Y.BackColor = VELRELIN_Color_Dark
            Value_Y.ForeColor = Color.White
        End If
        If Value_Z.BackColor = VELRELIN_Color Then
            Value_Z.BackColor = VELRELIN_Color_Dark
            Value_Z.ForeColor = Color.White
        End If
        If Value_Cartography.BackColor = VELRELIN_Color Then
            Value_Cartography.BackColor = VELRELIN_Color_Dark
            Value_Cartography.ForeColor = Color.White
        End If
        If Value_StarClass.BackColor = VELRELIN_Color Then
            Value_StarClass.BackColor = VELRELIN_Color_Dark
            Value_StarClass.ForeColor = Color.White
        End If
        If Value_Population.BackColor = VELRELIN_Color Then
            Value_Population.BackColor = VELRELIN_Color_Dark
            Value_Population.ForeColor = Color.White
        End If
        If Value_Power.BackColor = VELRELIN_Color Then
            Value_Power.BackColor = VELRELIN_Color_Dark
            Value_Power.ForeColor = Color.White
        End If
        If Value_SystemAllegiance.BackColor = VELRELIN_Color Then
            Value_SystemAllegiance.BackColor = VELRELIN_Color_Dark
            Value_SystemAllegiance.ForeColor = Color.White
        End If
        If Value_SystemFaction.BackColor = VELRELIN_Color Then
            Value_SystemFaction.BackColor = VELRELIN_Color_Dark
            Value_SystemFaction.ForeColor = Color.White
        End If
        If Value_SystemState.BackColor = VELRELIN_Color Then
            Value_SystemState.BackColor = VELRELIN_Color_Dark
            Value_SystemState.ForeColor = Color.White
        End If
        If Value_SystemGov.BackColor = VELRELIN_Color Then
            Value_SystemGov.BackColor = VELRELIN_Color_Dark
            Value_SystemGov.ForeColor = Color.White
        End If
        If Value_SystemEconomy.BackColor = VELRELIN_Color Then
            Value_SystemEconomy.BackColor = VELRELIN_Color_Dark
            Value_SystemEconomy.ForeColor = Color.White
        End If
        If Value_SystemSecurity.BackColor = VELRELIN_Color Then
            Value_SystemSecurity.BackColor = VELRELIN_Color_Dark
            Value_SystemSecurity.ForeColor = Color.White
        End If
        ' Refresh repaints the recoloured values at once rather than waiting for the next paint.
        Refresh()

    End Sub

End Class
