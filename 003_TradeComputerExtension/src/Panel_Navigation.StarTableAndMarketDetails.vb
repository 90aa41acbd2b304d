Partial Public Class Panel_Navigation
    Inherits System.Windows.Forms.Form

#Region "Star system table"
    ''' <summary>
    ''' Builds Nav_StarSystemTable from Ar_StarBubble, one row per star in trade range. The column
    ''' order follows the region grid (Filter_Region); Filter_StarSystems reads columns 0, 1 and 14
    ''' by position. StarSystemFilterchanged is raised so the next Filter_StarSystems works on the
    ''' new table.
    ''' </summary>
    Public Sub Create_Nav_StarSystemTable()

        ' The table is built in a local and assigned to Nav_StarSystemTable only at the end, so
        ' the shared table is never seen half filled. Columns added without a type hold strings,
        ' while Distance, Population and the service and count columns are typed so they compare
        ' and sort as numbers.
        Dim StarSystemTable As New DataTable

        StarSystemTable.Columns.Add("StarID")
        StarSystemTable.Columns.Add("StarName")
        StarSystemTable.Columns.Add("State")
        StarSystemTable.Columns.Add("Class")
        StarSystemTable.Columns.Add("Scoop")
        StarSystemTable.Columns.Add("Unregistered")
        StarSystemTable.Columns.Add("Coriolis")
        StarSystemTable.Columns.Add("Ocellus")
        StarSystemTable.Columns.Add("Orbis")
        StarSystemTable.Columns.Add("Outpost")
        StarSystemTable.Columns.Add("Port")
        StarSystemTable.Columns.Add("Settlement")
        StarSystemTable.Columns.Add("Location")
        StarSystemTable.Columns.Add("Engineer")
        StarSystemTable.Columns.Add("Distance", GetType(Double))
        StarSystemTable.Columns.Add("Note")
        StarSystemTable.Columns.Add("Markets")
        StarSystemTable.Columns.Add("Faction")
        StarSystemTable.Columns.Add("FactionState")
        StarSystemTable.Columns.Add("Government")
        StarSystemTable.Columns.Add("Security")
        StarSystemTable.Columns.Add("Economy")
        StarSystemTable.Columns.Add("Allegiance")
        StarSystemTable.Columns.Add("Population", GetType(Decimal))
        StarSystemTable.Columns.Add("AsteroidBase", GetType(Integer))
        StarSystemTable.Columns.Add("MegaShip", GetType(Integer))
        StarSystemTable.Columns.Add("Refuel", GetType(Integer))
        StarSystemTable.Columns.Add("Rearm", GetType(Integer))
        StarSystemTable.Columns.Add("Repair", GetType(Integer))
        StarSystemTable.Columns.Add("Outfit", GetType(Integer))
        StarSystemTable.Columns.Add("Shipyard", GetType(Integer))
        StarSystemTable.Columns.Add("Blackmarket", GetType(Integer))
        StarSystemTable.Columns.Add("Broker", GetType(Integer))
        StarSystemTable.Columns.Add("Explored", GetType(Integer))
        StarSystemTable.Columns.Add("Landable", GetType(Integer))
        StarSystemTable.Columns.Add("Visits", GetType(Integer))
        StarSystemTable.Columns.Add("TotalLocs", GetType(Integer))
        StarSystemTable.Columns.Add("MatsTrader", GetType(Integer))
        StarSystemTable.Columns.Add("TechTrader", GetType(Integer))

        ' With no bubble array the loop is skipped, but the empty table is still assigned and the
        ' filter flag still raised, so the listing shows no rows.
        If Not IsNothing(Ar_StarBubble) Then
            For signalcount As Integer = 0 To Ar_StarBubble.Count - 1

                ' Each bubble entry is a star row index that is used directly in Ar_DBStars,
                ' Ar_SystemContent and Ar_StarDistance.
                Dim StarID As Integer = Ar_StarBubble(signalcount)

                ' Without a current star the bubble is the single cell 0, which is no star.
                If StarID = 0 Then Continue For

                ' RF feeds the Decimal Population column; a stored value is converted with
                ' TryCDec, given 0 as its second argument.
                Dim RF As Decimal

                ' A missing population is stored as -1, as in the region grid.
                If IsNothing(Ar_DBStars(StarID, 15)) Then
                    RF = -1
                Else
                    RF = CDec(TryCDec(Ar_DBStars(StarID, 15), 0))
                End If

                ' Values are positional and there is one for each of the 39 columns, so a new
                ' column needs a new argument at the same place. For example, the 15th value,
                ' Ar_StarDistance(StarID), lands in Distance (index 14). Class and Scoop come from
                ' Ar_DBStarTypes, looked up by the star type in Ar_DBStars column 8. Visits takes
                ' Ar_DBStars column 19, while the flags around it take Ar_SystemContent columns 10
                ' to 23.
                StarSystemTable.Rows.Add(StarID, Ar_DBStars(StarID, 2), Ar_DBStars(StarID, 6), Ar_DBStarTypes(Ar_DBStars(StarID, 8), 4), Ar_DBStarTypes(Ar_DBStars(StarID, 8), 3), Ar_SystemContent(StarID, 0), Ar_SystemContent(StarID, 1), Ar_SystemContent(StarID, 2), Ar_SystemContent(StarID, 3), Ar_SystemContent(StarID, 4), Ar_SystemContent(StarID, 5), Ar_SystemContent(StarID, 6), Ar_SystemContent(StarID, 7), Ar_SystemContent(StarID, 8), Ar_StarDistance(StarID), Ar_DBStars(StarID, 7), Ar_SystemContent(StarID, 9), Ar_DBStars(StarID, 9), Ar_DBStars(StarID, 10), Ar_DBStars(StarID, 11), Ar_DBStars(StarID, 12), Ar_DBStars(StarID, 13), Ar_DBStars(StarID, 14), RF, Ar_SystemContent(StarID, 10), Ar_SystemContent(StarID, 11), Ar_SystemContent(StarID, 12), Ar_SystemContent(StarID, 13), Ar_SystemContent(StarID, 14), Ar_SystemContent(StarID, 15), Ar_SystemContent(StarID, 16), Ar_SystemContent(StarID, 17), Ar_SystemContent(StarID, 18), Ar_SystemContent(StarID, 19), Ar_SystemContent(StarID, 20), Ar_DBStars(StarID, 19), Ar_SystemContent(StarID, 21), Ar_SystemContent(StarID, 22), Ar_SystemContent(StarID, 23))

            Next
        End If

        Nav_StarSystemTable = StarSystemTable

        StarSystemFilterchanged = True

    End Sub
#End Region

#Region "Logbook"
    ''' <summary>
    ''' This switches the panel to the flight logbook and opens the first entry.
    ''' </summary>
    Public Sub NavLog()
        ' The please-wait caption marks a range recalculation in progress (set in
        ' TB_Set_KeyPress), so the panel does not switch while it runs.
        If BTN_TradeRange.Text = CL_PleaseWait Then Exit Sub
        Play_Menu() 'Play menu open sound

        'Mark panel as active
        Nav_StarSystems = False
        ' Only Nav_Log is left True. The range handlers read these flags, so Enter in the range
        ' box while the logbook is shown takes the trade-range branch and refreshes none of the
        ' three listings.
        Nav_Markets = False
        Nav_Locations = False
        Nav_Log = True
        Nav_Region = False

        Clear_Details_Frame()

        FRM_FilterMarkets.Visible = False
        FRM_FilterStarSystems.Visible = False

        'Highlight active panel
        BTN_StarSystems.BackColor = Color.Black
        ' The four other panel buttons are drawn white on black and the logbook button inverted in
        ' VELRELIN_Color, marking which panel is active.
        BTN_StarSystems.ForeColor = Color.White
        BTN_MarketPlaces.BackColor = Color.Black
        BTN_MarketPlaces.ForeColor = Color.White

        BTN_Region.BackColor = Color.Black
        BTN_Region.ForeColor = Color.White

        BTN_Locations.BackColor = Color.Black
        BTN_Locations.ForeColor = Color.White
        BTN_Log.BackColor = VELRELIN_Color
        BTN_Log.ForeColor = Color.Black

        ' Restoring the trade-range caption also clears a leftover region caption, because with
        ' Nav_Region False the range box edits the trade range.
        BTN_TradeRange.Text = CL_TradeRange

        'Show active frame in this panel
        If Player.Relay_Activated = True Then
            ' While the relay is activated the range button stays hidden in this panel.
            BTN_TradeRange.Visible = False
        Else
            BTN_TradeRange.Visible = True
        End If
        BTN_Summary.Visible = False
        FRM_StarSystems.Visible = False
        FRM_Markets.Visible = False
        FRM_Locations.Visible = False
        FRM_Logbook.Visible = True

        'Reset scroll frame and scrollbar, balloons
        TXT_Listing.Text = CheckLang("FLIGHT LOGBOOK ENTRIES")
        TXT_Summary.Text = CheckLang("ENTRY SUMMARY")
        TXT_Counter.Text = ""
        FL_Row_Highlight.Visible = False

        ' The logbook opens on its first row.
        FL_RowID = 1

        ' The filter runs before the listing is drawn and before AzFTRLogbook is tested below.
        Filter_Logbook() 'Filter records
        Show_Logbook() 'Show logbook

        ' Ar_FTRLogbook counts from 1, so details open only when there is an entry.
        If AzFTRLogbook > 0 Then Show_FL_Details(Ar_FTRLogbook(FL_RowID, 1))

        Refresh()
    End Sub
#End Region

#Region "Market details"
    ''' <summary>
    ''' Fills the market details frame (MDD_*) for row ID of Ar_DBRegMarkets: the market data, its
    ''' services, the export/import lists, outfitting, shipyard and notes tabs. ID 0 or an ID past
    ''' the end only clears the frame.
    ''' </summary>
    Public Sub Show_MD_Details(ByVal ID As Long)

        ' bm holds each service icon in turn before it is placed in a picture box.
        Dim bm As Bitmap = Nothing
        ' Element is the next free service slot, starting at 0, so shown icons are packed left to
        ' right without gaps. For example, a market with only repair and shipyard puts repair in
        ' slot 0 and shipyard in slot 1. There are nine service checks and nine boxes, so Element
        ' never passes 8.
        Dim Element As Integer
        ' b runs over the bookmark rows when deciding whether to offer the bookmark button.
        Dim b As Long
        Dim Services As Windows.Forms.PictureBox() = {MDD_Service1, MDD_Service2, MDD_Service3, MDD_Service4, MDD_Service5, MDD_Service6, MDD_Service7, MDD_Service8, MDD_Service9}

        ' The frame is cleared before the ID check, so an invalid ID also leaves nothing of the
        ' previous market behind.
        Clear_Details_Frame()

        If ID = 0 Or ID > AzDBRegMarkets Then
            MD_MarketID = 0
            FRM_MDD.Visible = False
            Exit Sub
        End If

        ' Both market ID fields get the row index, while only MD_MarketID is reset to 0 on an
        ' invalid ID.
        MD_MarketID = ID
        MDD_Market_ID = ID

        TXT_Summary.Text = CheckLang("TRADE MARKET SUMMARY")

        FRM_MDD.Visible = True
        MDD_BTN_Highlight.Visible = False

        'Market
        MDD_System.Text = Ar_DBStars(Ar_DBRegMarkets(ID, 3), 2)
        ' A WinForms label treats a single & as a mnemonic prefix, so it is doubled. For example,
        ' "A&B" then shows as "A&B" and not as "AB" with an underlined B.
        MDD_Market.Text = Strings.Replace(Ar_DBRegMarkets(ID, 2), "&", "&&")
        ' Column 12 is the station type. It indexes both Ar_DBType, for the name and pad size, and
        ' GFX_StationTypes, for the picture.
        MDD_MarketType.Text = Ar_DBType(Ar_DBRegMarkets(ID, 12), 2)
        MDD_Image.Image = GFX_StationTypes(Ar_DBRegMarkets(ID, 12))

        ' Any pad code other than S, M or L leaves the no-data text.
        MDD_Pad.Text = CL_NoData
        If Ar_DBType(Ar_DBRegMarkets(ID, 12), 3) = "S" Then MDD_Pad.Text = CheckLang("SMALL")
        If Ar_DBType(Ar_DBRegMarkets(ID, 12), 3) = "M" Then MDD_Pad.Text = CheckLang("MEDIUM")
        If Ar_DBType(Ar_DBRegMarkets(ID, 12), 3) = "L" Then MDD_Pad.Text = CheckLang("LARGE")

        'Faction and Economy
        MDD_Allegiance.Text = Ar_DBAllegiance(Ar_DBRegMarkets(ID, 6), 2)
        ' Column 7 is the primary and column 8 the secondary economy, with 0 meaning none. For
        ' example, 3 and 0 show one economy name, two non-zero values show "Primary/Secondary",
        ' and a primary of 0 shows CL_None even if column 8 is set.
        If Not Ar_DBRegMarkets(ID, 7) = 0 Then
            If Not Ar_DBRegMarkets(ID, 8) = 0 Then
                MDD_Eco.Text = Ar_DBEconomy(Ar_DBRegMarkets(ID, 7), 2) & "/" & Ar_DBEconomy(Ar_DBRegMarkets(ID, 8), 2)
            Else
                MDD_Eco.Text = Ar_DBEconomy(Ar_DBRegMarkets(ID, 7), 2)
            End If
        Else
            MDD_Eco.Text = CL_None
        End If

        ' For example, 1234.5 formats as "1,234.50", and 0 as "0.00" because the zeros before and
        ' after the point are forced.
        MDD_Distance.Text = Format(Ar_DBRegMarkets(ID, 9), "#,###,##0.00") & " " & CL_ls

        ' Column 10 holds an OLE Automation date; 0 means it was never recorded.
        If Ar_DBRegMarkets(ID, 10) = 0 Then
            MDD_Date.Text = CL_NoData
        Else
            ' Assigning the Date to Text converts it with the current culture's date format.
            MDD_Date.Text = Date.FromOADate(CDbl(Ar_DBRegMarkets(ID, 10)))
        End If

        If Not Ar_DBRegMarkets(ID, 26) = "" Then
            ' The faction name gets the same & doubling as the market name.
            MDD_Faction.Text = Strings.Replace(Ar_DBRegMarkets(ID, 26), "&", "&&")
        Else
            MDD_Faction.Text = CL_NoData
        End If
        If Not Ar_DBRegMarkets(ID, 27) = "" Then
            MDD_State.Text = GetRealFactionState(Ar_DBRegMarkets(ID, 27), True)
        Else
            MDD_State.Text = CL_NoData
        End If
        If Not Ar_DBRegMarkets(ID, 28) = "" Then
            MDD_Government.Text = CheckLang(Ar_DBRegMarkets(ID, 28))
        Else
            MDD_Government.Text = CL_NoData
        End If
        If Not Ar_DBRegMarkets(ID, 29) = "" Then
            MDD_Security.Text = CheckLang(Ar_DBRegMarkets(ID, 29))
        Else
            MDD_Security.Text = CL_NoData
        End If

        'Services
        For i As Integer = 0 To 8
            ' All nine boxes are hidden first, so a market with fewer services does not keep icons
            ' from the previous one.
            Services(i).Visible = False
        Next
        ' The first seven services show only for a flag of exactly 1, while the tech and material
        ' brokers below show for any non-zero value.
        If Ar_DBRegMarkets(ID, 13) = 1 Then 'REFUEL
            bm = My.Resources.Service_Refuel
            Services(Element).Image = bm
            Services(Element).BackColor = Color.Black
            Services(Element).Visible = True
            Panel_ToolTip.SetToolTip(Services(Element), CL_Refuel)
            Element += 1
        End If
        ' The icons are placed in the order of these checks, so repair comes before rearm even
        ' though its flag is in the later column.
        If Ar_DBRegMarkets(ID, 15) = 1 Then 'REPAIRS
            bm = My.Resources.Service_Repair
            Services(Element).Image = bm
            Services(Element).BackColor = Color.Black
            Services(Element).Visible = True
            Panel_ToolTip.SetToolTip(Services(Element), CL_Repair)
            Element += 1
        End If
        If Ar_DBRegMarkets(ID, 14) = 1 Then 'REARM
            bm = My.Resources.Service_Rearm
            Services(Element).Image = bm
            Services(Element).BackColor = Color.Black
            Services(Element).Visible = True
            Panel_ToolTip.SetToolTip(Services(Element), CL_Rearm)
            Element += 1
        End If
        If Ar_DBRegMarkets(ID, 16) = 1 Then 'OUTFITTING
            bm = My.Resources.Service_Outfit
            Services(Element).Image = bm
            ' Outfitting is the only icon drawn on a silver background.
            Services(Element).BackColor = Color.Silver
            Services(Element).Visible = True
            Panel_ToolTip.SetToolTip(Services(Element), CL_Outfit)
            Element += 1
        End If
        If Ar_DBRegMarkets(ID, 17) = 1 Then 'SHIPYARD
            bm = My.Resources.Shipyard_dark
            Services(Element).Image = bm
            Services(Element).BackColor = Color.Black
            Services(Element).Visible = True
            Panel_ToolTip.SetToolTip(Services(Element), CL_Shipyard)
            Element += 1
        End If
        If Ar_DBRegMarkets(ID, 18) = 1 Then 'BLACK MARKET
            bm = My.Resources.Service_BMarket
            Services(Element).Image = bm
            Services(Element).BackColor = Color.Black
            Services(Element).Visible = True
            Panel_ToolTip.SetToolTip(Services(Element), CL_BMarket)
            Element += 1
        End If
        If Ar_DBRegMarkets(ID, 31) = 1 Then 'COMMODITY BROKER
            bm = My.Resources.Service_Broker
            Services(Element).Image = bm
            Services(Element).BackColor = Color.Black
            Services(Element).Visible = True
            Panel_ToolTip.SetToolTip(Services(Element), CL_Broker)
            Element += 1
        End If
        If Ar_DBRegMarkets(ID, 35) <> 0 Then 'TECH BROKER
            bm = My.Resources.Service_TBroker
            Services(Element).Image = bm
            Services(Element).BackColor = Color.Black
            Services(Element).Visible = True
            Panel_ToolTip.SetToolTip(Services(Element), CL_TechBroker)
            Element += 1
        End If
        If Ar_DBRegMarkets(ID, 36) <> 0 Then 'MATERIAL BROKER
            bm = My.Resources.Service_MBroker
            Services(Element).Image = bm
            Services(Element).BackColor = Color.Black
            Services(Element).Visible = True
            Panel_ToolTip.SetToolTip(Services(Element), CL_MatBroker)
            Element += 1
        End If

        'Illegal goods: column 37 holds comma-separated good IDs
        MDD_Pic_Illegal.Visible = False
        ' The illegal-goods icon shows only when at least one listed ID matches a good.
        If Ar_DBRegMarkets(ID, 37).ToString <> "" Then
            Dim Illegal_Items As String = ""
            For Each item As String In Ar_DBRegMarkets(ID, 37).ToString.Split(","c)
                ' Val reads the leading number of each piece, so " 12" gives 12.
                Dim IllegalGoodID As Long = CLng(Val(item))
                For k As Integer = 1 To AzGoods
                    ' An ID above AzGoods is matched against goods column 5 and any other against
                    ' column 1. For example, with AzGoods = 300, "128" is looked up in column 1
                    ' and "128049152" in column 5. Exit For keeps only the first matching good for
                    ' each ID.
                    If (IllegalGoodID > AzGoods And Ar_DBGoods(k, 5) = IllegalGoodID) Or (IllegalGoodID <= AzGoods And Ar_DBGoods(k, 1) = IllegalGoodID) Then
                        If Illegal_Items = "" Then
                            Illegal_Items = Ar_DBGoods(k, 2)
                        Else
                            ' The names are joined with vbCr, so the tooltip shows one good per
                            ' line.
                            Illegal_Items = Illegal_Items & vbCr & Ar_DBGoods(k, 2)
                        End If
                        Exit For
                    End If
                Next
            Next
            If Illegal_Items <> "" Then
                Panel_ToolTip.SetToolTip(MDD_Pic_Illegal, Illegal_Items)
                MDD_Pic_Illegal.Visible = True
            End If
        End If

        'Exports and imports
        MDD_Commodities(ID)
        Display_sort_MDD_EX()
        Display_sort_MDD_IM()

        ' Saving is raised while the scrollbars are reset and lowered before the explicit update
        ' calls, which then redraw with the final values.
        Saving = True
        MDD_SB_Export.Value = 0
        MDD_SB_Import.Value = 0
        ' Nine rows are shown, so the scrollbar covers the entries beyond them.
        If AzMDD_Export > 9 Then
            ' For example, 14 exports give a Maximum of 5, while 9 or fewer disable the bar with a
            ' Maximum of 0.
            MDD_SB_Export.Maximum = CInt(AzMDD_Export - 9)
            MDD_SB_Export.Enabled = True
        Else
            MDD_SB_Export.Maximum = 0
            MDD_SB_Export.Enabled = False
        End If
        If AzMDD_Import > 9 Then
            MDD_SB_Import.Maximum = CInt(AzMDD_Import - 9)
            MDD_SB_Import.Enabled = True
        Else
            MDD_SB_Import.Maximum = 0
            MDD_SB_Import.Enabled = False
        End If
        Saving = False

        MDD_SB_Export_Update()
        MDD_SB_Import_Update()

        'Outfitting
        Set_MarketOutfit(ID)
        Fill_MDD_Outfitview()

        'Shipyard: column 21 holds a bit mask of the ships offered
        MDD_LB_Shipyard.Items.Clear()
        ' Nothing compares as 0 for a number, so a mask of 0 or an empty value skips the loop.
        If Val(Ar_DBRegMarkets(ID, 21)) <> Nothing Then
            For ShipID = 0 To AzShips - 1
                ' Ships column 1 gives each ship's bit position, and the loop covers ship rows 1
                ' to AzShips. For example, mask 10 (binary 1010) with bit 1 gives 10 And 2 = 2, so
                ' the ship is listed; bit 2 gives 10 And 4 = 0, so it is skipped.
                If Val(Ar_DBRegMarkets(ID, 21)) And (2 ^ Ar_DBShips(ShipID + 1, 1)) Then
                    MDD_LB_Shipyard.Items.Add(Ar_DBShips(ShipID + 1, 2))
                End If
            Next
        End If

        'Notes: the tab is hidden first, so loading the text is not taken as an edit
        FRM_MDD_Notes.Visible = False
        Saving = True
        ' A DBNull note is replaced by "" in the array itself, so later reads of column 22 get a
        ' string.
        If IsDBNull(Ar_DBRegMarkets(ID, 22)) Then Ar_DBRegMarkets(ID, 22) = ""
        MDD_Note.Text = Ar_DBRegMarkets(ID, 22)
        Saving = False
        ' The save button starts hidden for the freshly loaded note.
        MDD_BTN_SaveNotes.Visible = False
        MDD_BTN_SaveNotes.Text = CL_SC

        ' A tab without content carries the marker colour FromArgb(4210752), which the tab
        ' setters skip.
        MDD_BTN_Exports.Visible = True
        MDD_BTN_Imports.Visible = True
        MDD_BTN_Notes.Visible = True
        MDD_BTN_Outfitting.Visible = True
        MDD_BTN_Shipyard.Visible = True

        MDD_BTN_Exports.BackColor = Color.Black
        MDD_BTN_Imports.BackColor = Color.Black
        MDD_BTN_Outfitting.BackColor = Color.Black
        MDD_BTN_Shipyard.BackColor = Color.Black
        If AzMDD_Export = 0 Then MDD_BTN_Exports.ForeColor = Color.FromArgb(4210752) Else MDD_BTN_Exports.ForeColor = Color.White
        If AzMDD_Import = 0 Then MDD_BTN_Imports.ForeColor = Color.FromArgb(4210752) Else MDD_BTN_Imports.ForeColor = Color.White
        If AzMarketOutfit = 0 Then MDD_BTN_Outfitting.ForeColor = Color.FromArgb(4210752) Else MDD_BTN_Outfitting.ForeColor = Color.White
        If MDD_LB_Shipyard.Items.Count = 0 Then MDD_BTN_Shipyard.ForeColor = Color.FromArgb(4210752) Else MDD_BTN_Shipyard.ForeColor = Color.White

        ' The first tab with content opens; without any, the notes.
        If AzMDD_Export <> 0 Then
            Set_MDD_Export()
        ElseIf AzMDD_Import <> 0 Then
            Set_MDD_Import()
        ElseIf AzMarketOutfit <> 0 Then
            Set_MDD_Outfitting()
        ElseIf MDD_LB_Shipyard.Items.Count <> 0 Then
            Set_MDD_Shipyard()
        Else
            Set_MDD_Notes()
        End If

        'DESTINATION
        If ShipDestination.Destination.StationID = ID Or Current.MarketID = ID Then
            MDD_BTN_SetDestination.Visible = False
        Else
            MDD_BTN_SetDestination.Visible = True
        End If

        'BOOKMARK
        MDD_BTN_SetBookmark.Visible = True
        ' Type 3 marks market bookmarks, matched by market name.
        For b = 1 To AzDBBookmarks
            ' Bookmarks are matched by market name, so any market sharing a name with a bookmarked
            ' one also hides the button. Exit For stops at the first match.
            If Ar_DBBookmarks(b, 3) = 3 And Ar_DBBookmarks(b, 5) = Ar_DBRegMarkets(ID, 2) Then
                MDD_BTN_SetBookmark.Visible = False
                Exit For
            End If
        Next

        Me.Refresh()
    End Sub
#End Region

#Region "Panel Buttons"
    ''' <summary>
    ''' drag links the three mouse handlers. For example, with the cursor at x 500 and the panel at
    ''' 450, MouseX is 50, so a move to 620 puts the panel at 570.
    ''' </summary>
    Private Sub Panel_info_MouseDown(sender As Object, e As MouseEventArgs) Handles Panel_Info.MouseDown
        drag = True
        ' Keeps the cursor's offset from the panel corner so the panel does not jump to the cursor.
        MouseX = Cursor.Position.X - Me.Left
        MouseY = Cursor.Position.Y - Me.Top
    End Sub

    Private Sub Panel_info_MouseMove(sender As Object, e As MouseEventArgs) Handles Panel_Info.MouseMove
        ' MouseMove also fires with no button held, so moves only count while drag is set.
        If drag Then
            Me.Top = Cursor.Position.Y - MouseY
            Me.Left = Cursor.Position.X - MouseX
        End If
    End Sub

    Private Sub Panel_info_MouseUp(sender As Object, e As MouseEventArgs) Handles Panel_Info.MouseUp
        If drag Then
            drag = False
            If Not FreePanelPos Then SetPanelBounds(MonitorID, False)
            ' Row 14 is this panel's entry, the same index passed to Setup_Panel.
            Ar_DBPanel(14, 3) = Me.Left
            Ar_DBPanel(14, 4) = Me.Top
            DB_Panels_ModEntry()
            ' The control panel's X and Y fields are updated only while it is open.
            If Panel_Cont.Visible Then
                Panel_Cont.ValueX.Text = Me.Left
                Panel_Cont.ValueY.Text = Me.Top
            End If
        End If
    End Sub

    Private Sub BTN_Control_Click(sender As Object, e As EventArgs) Handles BTN_Control.Click
        If Not Panel_Cont.Visible Then
            Play_Click()
            CTRPanel = Me
            ' CTRPanel, CTRPN (the same panel row 14) and CTRString are set before Show is called.
            CTRPN = 14
            CTRString = Panel_Info.Text
            Panel_Cont.Show()
        End If
    End Sub

    Private Sub BTN_Hide_Click(sender As Object, e As EventArgs) Handles BTN_Hide.Click
        ' Pending edits are saved only when the control panel is showing this panel.
        If Panel_Cont.Visible AndAlso Panel_Cont.Panel_info.Text = Panel_Info.Text & " " & CL_Control Then
            Panel_Cont.Save_Values()
        End If

        ' The launcher highlight is cleared in whichever UI is in use: the classic button or the
        ' icon.
        If ClassicUI Then
            Button_Dehighlight(Panel_Classic.BTN_Navigation)
        Else
            Icon_DeHighlight(CL_Navigation)
        End If

        ' Hide keeps the form and its state, so the panel reopens on the same listing.
        Me.Hide()
    End Sub
#End Region

#Region "Range"
    ''' <summary>
    ''' Opens (or closes) the range input next to the button: the trade range, or the region range
    ''' while the region listing is shown.
    ''' </summary>
    Private Sub BTN_TradeRange_Click(sender As Object, e As EventArgs) Handles BTN_TradeRange.Click
        ' Clicks are ignored while a recalculation shows the please-wait caption.
        If BTN_TradeRange.Text = CL_PleaseWait Then Exit Sub
        Play_Click()

        ' A second click while the input is open closes it instead of refilling it.
        If TB_Set.Visible Then
            TXT_SET.Visible = False
            TB_Set.Visible = False
            TXT_Set_LY.Visible = False
            Exit Sub
        End If

        TXT_SET.Text = BTN_TradeRange.Text
        If Nav_Region = True Then
            TB_Set.Text = Player.Region_Range
        Else
            TB_Set.Text = Player.Trade_Range
        End If

        TXT_SET.Visible = True
        TB_Set.Visible = True
        TXT_Set_LY.Visible = True
        ' Focus and SelectAll let typed digits replace the current range at once.
        TB_Set.Focus()
        TB_Set.SelectAll()
    End Sub

    ''' <summary>
    ''' Enter stores the typed range and rebuilds the bubbles and the shown list, Escape closes the
    ''' input. Only digits are taken.
    ''' </summary>
    Private Sub TB_Set_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TB_Set.KeyPress

        ' 27 is Escape. Handled stops the key from reaching the box.
        If Asc(e.KeyChar) = 27 Then
            e.Handled = True
            TXT_SET.Visible = False
            TB_Set.Visible = False
            TXT_Set_LY.Visible = False
            Exit Sub
        End If

        ' 13 is Enter.
        If Asc(e.KeyChar) = 13 Then
            e.Handled = True
            Play_Click()

            ' Val reads the leading digits, so empty input gives 0, which the clamps below raise
            ' to 10 for a region and 25 for trade.
            Dim NewRange As Integer = CInt(Val(TB_Set.Text))

            TXT_SET.Visible = False
            TB_Set.Visible = False
            TXT_Set_LY.Visible = False

            ' The caption is swapped for the please-wait text and DoEvents paints it. That caption
            ' makes the guards in NavLog and BTN_TradeRange_Click reject clicks processed during
            ' the recalculation, and it is restored from RangeText afterwards.
            Dim RangeText As String = BTN_TradeRange.Text
            BTN_TradeRange.Text = CL_PleaseWait
            Application.DoEvents()

            If Nav_Region = True Then
                ' The region range has only a floor of 10, while the trade range below is held
                ' between 25 and 200. For example, 300 becomes 200 and 10 becomes 25.
                If NewRange < 10 Then NewRange = 10
                Player.Region_Range = NewRange

                L0_Calc_Region_Bubble()
                ' The region list is rebuilt, so its selection is reset.
                RG_RowID = 0

                ' The caption is restored before the region listing is filtered and redrawn.
                BTN_TradeRange.Text = RangeText
                Filter_Region()
                Show_Region()
                Show_Region_Summary()
            Else
                If NewRange > 200 Then NewRange = 200
                If NewRange < 25 Then NewRange = 25
                Player.Trade_Range = NewRange

                ' The bubbles are recalculated first, the matrix is marked not ready and
                ' recalculated, and Create_Nav_StarSystemTable runs after all of them.
                L0_Calc_StarSystem_Bubble()
                L1_Calc_TradeStation_Bubble()
                L1_Calc_Location_Bubble()
                MatrixDataReady = False
                L1_Calc_MatrixData()
                Create_Nav_StarSystemTable()

                BTN_TradeRange.Text = RangeText
                ' Only the listing whose flag is set is filtered and redrawn. With the logbook
                ' shown none is, though the bubbles and table are still rebuilt.
                If Nav_StarSystems = True Then
                    Filter_StarSystems()
                    Show_StarSystems()
                End If
                If Nav_Markets = True Then
                    Filter_Markets()
                    Show_Markets()
                End If
                If Nav_Locations = True Then
                    Filter_Locations()
                    Show_Locations()
                End If
            End If

            ' The new range is already stored in Player when the player data is saved.
            Save_Player_Data()
            Refresh()
            Exit Sub
        End If

        ' Any other key except a digit or backspace (8) is swallowed, so typing "a" leaves the box
        ' unchanged.
        If Not Char.IsDigit(e.KeyChar) And Asc(e.KeyChar) <> 8 Then e.Handled = True

    End Sub
#End Region

End Class
