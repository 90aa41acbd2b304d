' Runs the commodity price panel: on load it ties itself to the classic or main UI window, applies
' translated captions, colors and tooltips, and marks itself loaded in PanelState. Becoming
' visible calls Show_Panel only when Current.MarketPresent is True; Show_Panel resets selection
' state, shows the name and image of the market at Current.MarketID and rebuilds the prices
' through Setup_Commodities and Commodity_View. Picking a station from LB_Markets repeats the
' image and price steps for that market, and Prices_MarketID holds whichever market is being
' shown. Dragging the Panel_Info header moves the form and writes its new position into row 10 of
' Ar_DBPanel.
Imports System
Imports System.Drawing
Imports System.Windows.Forms
Imports System.Drawing.Drawing2D

Partial Public Class Panel_Commodities
    Inherits System.Windows.Forms.Form


    '=======================================================================================================================================================
    '-------------------------------------------------------------------------------------------------------------------------------------------------------

    Private Sub Panel_Commodity_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' The owner depends on the UI mode, and Windows Forms keeps an owned form above its owner
        ' and minimizes it along with the owner.
        If ClassicUI = True Then
            Owner = Panel_Classic
        Else
            Owner = Panel_MainUI
        End If

        ' The 10 passed here matches the Ar_DBPanel row and the CTRPN value used further down, so
        ' change all three together.
        Setup_Panel(Me, 10, False, 0)                                                                   'Movement Parameters for the monitor
        ChangeColor(Me)
        PanelState.Commodity_Loaded = True
        CHK_Zoom = False
        CHK_Opa = False
        CHK_Font = False

        ' Kept in fields because they are reused: CL_Average labels two controls, and
        ' CL_AllCategories is written again by Commodity_View on every refresh.
        CL_AllCategories = CheckLang("ALL CATEGORIES")                                                  'Translate Language 
        CL_Average = CheckLang("AVERAGE")                                                               'Translate language

        Panel_Info.Text = CheckLang("COMMODITY PANEL")
        BTN_Hide.Text = CL_Hide
        BTN_Control.Text = CL_Control
        TXT_Buy.Text = CheckLang("BUY")
        TXT_BuyFromMarket.Text = CheckLang("BUY FROM MARKET")
        TXT_Commodity.Text = CheckLang("COMMODITY")
        TXT_Sell.Text = CheckLang("SELL")
        TXT_SellToMarket.Text = CheckLang("SELL TO MARKET")
        TXT_Stock.Text = CheckLang("STOCK")
        ' Copies the already translated text, so both stock labels always show the same string.
        TXT_Stock2.Text = TXT_Stock.Text
        TXT_Average.Text = CL_Average
        TXT_StationRank.Text = CheckLang("TRADE STATIONS")
        TXT_Average2.Text = CL_Average

        BTN_SelectCategory.Text = CL_AllCategories

        BTN_Hide.BackColor = VELRELIN_Color
        Panel_Info.BackColor = VELRELIN_Color

        'TOOLTIPS--------------------------------------------------------------------------------------------------------------------------------------------
        Panel_ToolTip.SetToolTip(Panel_Info, CheckLang("CLICK AND HOLD TO MOVE PANEL"))
        Panel_ToolTip.SetToolTip(BTN_Hide, CheckLang("HIDE PANEL"))
        Panel_ToolTip.SetToolTip(BTN_ExpandList, CheckLang("FULL"))

        '----------------------------------------------------------------------------------------------------------------------------------------------------

    End Sub

    ' SUBS EXECUTED ON THIS SCREEN -----------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------

    'PANEL BORDERS-----------------------------------------------------------------------------------------------------------------------------------
    Private Sub Background_Paint(ByVal sender As Object, ByVal e As PaintEventArgs) Handles Commodities_Background.Paint, PIC_Station.Paint        'Border for picturebox
        ' Shared by two controls, so the sender is cast to Control and the border is drawn around
        ' whichever client area raised the paint.
        ControlPaint.DrawBorder(e.Graphics, CType(sender, Control).ClientRectangle, VELRELIN_Color, ButtonBorderStyle.Solid)
    End Sub

    'CLOSED PANEL SOUND ----------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------
    Private Sub Panel_Prices_VisibleChanged(ByVal sender As Object, ByVal e As EventArgs) Handles Me.VisibleChanged
        ' Without a market the panel still appears, but its contents are not rebuilt and no open
        ' sound plays; hiding always plays the close sound.
        If Me.Visible = True Then
            If Current.MarketPresent = True Then
                Show_Panel()
                Open_Click()
            End If
        Else
            Close_Click()
        End If
    End Sub
    'PANEL MOVEMENT COMMANDS------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------
    Private Sub Panel_info_MouseDown(sender As Object, e As MouseEventArgs) Handles Panel_Info.MouseDown        'All Panels
        ' Stores the cursor's offset from the form's corner in screen coordinates: with the cursor
        ' at X 500 and Left at 420, MouseX is 80, so moving the cursor to 600 sets Left to 520 and
        ' the grab point stays under the cursor.
        drag = True
        MouseX = Cursor.Position.X - Me.Left
        MouseY = Cursor.Position.Y - Me.Top
    End Sub

    Private Sub Panel_info_MouseMove(sender As Object, e As MouseEventArgs) Handles Panel_Info.MouseMove        'All Panels
        If drag Then
            Me.Top = Cursor.Position.Y - MouseY
            Me.Left = Cursor.Position.X - MouseX
        End If
    End Sub

    Private Sub Panel_info_MouseUp(sender As Object, e As MouseEventArgs) Handles Panel_Info.MouseUp        'All Panels
        drag = False

        ' The bounds adjustment runs before the position is stored, so Ar_DBPanel receives the
        ' adjusted Left and Top, not the raw drop point.
        If FreePanelPos = False Then
            SetPanelBounds(MonitorID, False)
        End If
        ' Columns 3 and 4 of this panel's row hold left and top, and DB_Panels_ModEntry is called
        ' only after both are written.
        Ar_DBPanel(10, 3) = Me.Left
        Ar_DBPanel(10, 4) = Me.Top
        DB_Panels_ModEntry()

        ' Keeps an open control window's X and Y fields matched to the position just dragged to.
        If Panel_Cont.Visible = True Then
            Panel_Cont.ValueX.Text = Me.Left
            Panel_Cont.ValueY.Text = Me.Top
        End If
    End Sub

    '-----CONTROL BUTTONS---------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------
    Private Sub BTN_Control_Click(sender As Object, e As EventArgs) Handles BTN_Control.Click
        ' CTRPanel, CTRPN and CTRString are set before Show so the control window can find this
        ' form, its row and its title; if the control window is already open, the click does
        ' nothing.
        If Panel_Cont.Visible = False Then
            Play_Click()
            CTRPanel = Me
            CTRPN = 10
            CTRString = Panel_Info.Text
            Panel_Cont.Show()
        End If
    End Sub

    Private Sub BTN_Hide_Click(sender As Object, e As EventArgs) Handles BTN_Hide.Click
        If Panel_Cont.Visible = True Then
            ' Values are saved only when the open control window's title is this panel's title
            ' plus " " plus CL_Control, so a control window for another panel is left alone.
            If Panel_Cont.Panel_info.Text = Panel_Info.Text + " " + CL_Control Then
                Panel_Cont.Save_Values()
            End If
        End If

        ' Removes the highlight from whichever launcher matches the UI mode.
        If ClassicUI = True Then
            Button_Dehighlight(Panel_Classic.BTN_Commodities)
        Else
            Icon_DeHighlight(CL_Commodities)
        End If

        ' Hiding raises VisibleChanged, which plays the close sound.
        PanelOpen = False
        Me.Hide()
    End Sub

    'Show Panel -------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------
    Public Sub Show_Panel()
        Dim Ar_Cat(Ar_StationBubble.Count - 1) As String

        ' Lets pending window messages be processed before the panel is rebuilt.
        Application.DoEvents()

        ' While VELRELIN_start is True this method changes nothing.
        If VELRELIN_start = False Then
            ' Each fresh showing starts from the collapsed list, with the plus icon and with no
            ' voucher or sort selection.
            DisplayAllGoods = False
            VID = 0                                                                          'WIPE VOUCHER ID and Sort ID
            GID = 0
            BTN_ExpandList.BackColor = VELRELIN_Color
            BTN_ExpandList.Image = My.Resources.ICO_Plus
            Com_Highlight.Visible = False
            Station_Highlight.Visible = False
            LB_Categories.Visible = False
            LB_Markets.Visible = False


            'CHOOSE STATION------------------------------------------------------------------------------------------------------------------------------------------------------------------- 
            BTN_SelectStation.Text = Ar_DBRegMarkets(Current.MarketID, 2) & " : " & Ar_DBRegMarkets(Current.MarketID, 4)

            'STATION ICON ---- Image of the station.----------------------------------------------------------------------
            Dim ICO_Station As Bitmap

            ' Column 12 holds the station image number: 0 uses the built-in Unknown image, and a
            ' nonzero number whose file is absent leaves the box empty; for example, 57 loads
            ' GFX\Stations\57.jpg under AppPath.
            If Not Ar_DBRegMarkets(Current.MarketID, 12) = 0 Then
                If Not IO.File.Exists(AppPath + "\GFX\Stations\" & Ar_DBRegMarkets(Current.MarketID, 12) & ".jpg") Then
                    PIC_Station.Image = Nothing
                Else

                    ' Separators are swapped for the platform's character before loading, and the
                    ' picture box is given a new Bitmap made from the loaded image.
                    ICO_Station = Image.FromFile((AppPath + "\GFX\Stations\" & Ar_DBRegMarkets(Current.MarketID, 12) & ".jpg").Replace("\"c, IO.Path.DirectorySeparatorChar))
                    PIC_Station.Image = New Bitmap(ICO_Station)                                                             'Load
                End If
            Else
                ICO_Station = My.Resources.Unknown
                PIC_Station.Image = New Bitmap(ICO_Station)
            End If
            'COMMODITY PRICES
            Show_CategoryButton()

            ' Old info and market data are cleared before Prices_MarketID is set and passed to
            ' Setup_Commodities.
            Clear_Info()                'CLEARS INFO
            Clear_Markets()

            ' Reset to the current market on every showing, so a station picked earlier from
            ' LB_Markets is not kept.
            Prices_MarketID = Current.MarketID

            'CATEGORY NAME - Button OPEN LIST OF CATEGORIES
            Setup_Commodities(Prices_MarketID)

            ' Sets the category back to all categories and draws the price list.
            Commodity_View()

        End If

    End Sub

    'COMMODITY CONTROL-----------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------
    Private Sub BTN_SelectStation_Click(sender As Object, e As EventArgs) Handles BTN_SelectStation.Click, BTN_SelectStation_WD3.Click               'Makes Station Rank List Visible
        ' Works as a toggle: a second click closes the list without rebuilding it.
        Play_Click()
        If LB_Markets.Visible = True Then
            LB_Markets.Visible = False
        Else
            ' The category list is closed so that only one drop-down is open at a time.
            LB_Categories.Visible = False
            LB_Markets.Items.Clear()                            'Remove entries in the list previously
            For i = 0 To Ar_StationBubble.Count - 1                               'Adds new entries to fill the list
                ' Only markets whose column 7 is nonzero are listed, in Ar_StationBubble order,
                ' using the same "name : location" text that the selection handler matches on.
                If Not Ar_DBRegMarkets(Ar_StationBubble(i), 7) = 0 Then
                    LB_Markets.Items.Add(Ar_DBRegMarkets(Ar_StationBubble(i), 2) & " : " & Ar_DBRegMarkets(Ar_StationBubble(i), 4))
                End If
            Next

            ' Places the list 6 pixels under the button and stretches it to the frame's bottom:
            ' button top 40 and height 30 give top 76; frame top 20 and height 400 then give
            ' height 344.
            LB_Markets.Top = BTN_SelectStation.Top + BTN_SelectStation.Height + 6                    'Position List just under the Combox
            LB_Markets.Left = BTN_SelectStation.Left
            LB_Markets.Height = FRM_Commodities.Top + FRM_Commodities.Height - LB_Markets.Top
            LB_Markets.Width = BTN_SelectStation.Width
            LB_Markets.BringToFront()
            LB_Markets.Visible = True

        End If
        Me.Refresh()

    End Sub

    'STATION SELECTION------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------
    Private Sub LB_Markets_SelectedIndexChanged(sender As Object, e As EventArgs) Handles LB_Markets.SelectedIndexChanged      'Updates the List Ranking

        ' Selection changes are ignored while Saving is True.
        If Not Saving = True Then
            LB_Markets.Visible = False
            Play_Click()

            ' The chosen market is found by rebuilding each entry's text; the first match wins,
            ' and if nothing matches, Prices_MarketID keeps its previous market.
            For i = 0 To Ar_StationBubble.Count - 1
                If LB_Markets.Text = Ar_DBRegMarkets(Ar_StationBubble(i), 2) & " : " & Ar_DBRegMarkets(Ar_StationBubble(i), 4) Then
                    Prices_MarketID = Ar_StationBubble(i)                                              'Holds the data position of selected market
                    Exit For
                End If
            Next


            Setup_Commodities(Prices_MarketID)

            'STATION ICON ---- Image of the station.----------------------------------------------------------------------
            Dim ICO_Station As Bitmap

            ' Same image rules as Show_Panel, applied to the selected market rather than the
            ' current one.
            If Not Ar_DBRegMarkets(Prices_MarketID, 12) = 0 Then

                If Not IO.File.Exists(AppPath + "\GFX\Stations\" & Ar_DBRegMarkets(Prices_MarketID, 12) & ".jpg") Then
                    PIC_Station.Image = Nothing
                Else

                    ICO_Station = Image.FromFile((AppPath + "\GFX\Stations\" & Ar_DBRegMarkets(Prices_MarketID, 12) & ".jpg").Replace("\"c, IO.Path.DirectorySeparatorChar))
                    PIC_Station.Image = New Bitmap(ICO_Station)                                                             'Load
                End If
            Else
                ICO_Station = My.Resources.Unknown
                PIC_Station.Image = New Bitmap(ICO_Station)
            End If

            'CHOOSE STATION------------------------------------------------------------------------------------------------------------------------------------------------------------------- 
            BTN_SelectStation.Text = LB_Markets.Text

            ' Only the voucher and sort IDs are reset here; the category text and DisplayAllGoods
            ' keep the values they had before.
            GID = 0
            VID = 0

            ' The price data is built before it is shown, and Refresh then repaints the form at
            ' once.
            Setup_PriceList()

            Show_PriceList()
            Me.Refresh()
        End If
    End Sub

    'COMMODITY PRICE VIEW ==============================================================================================================================================================================
    Public Sub Commodity_View()                                                      'Display commodity pricing for the given category

        'CLEAR SELECTION--------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------
        LB_Categories.Visible = False
        ' Both drop-downs are closed before the list is redrawn, so neither is left covering the
        ' new prices.
        LB_Markets.Visible = False

        'SHOW TRADE CATEGORY-------------------------------------------------------------------------------------------------------------------------------------------------------------------
        BTN_SelectCategory.Text = CL_AllCategories
        ' The category button loses its highlight because the view has returned to all categories.
        Button_Dehighlight(BTN_SelectCategory)

        ' Same build-then-show order as after a station is selected, followed by an immediate
        ' repaint.
        Setup_PriceList()
        Show_PriceList()
        Me.Refresh()

    End Sub


End Class
