' Sets up, moves and refreshes a floating shopping-list panel that is stored as panel entry 24.
' Loading picks the owner form, applies the stored layout and colours, and fills every caption
' through CheckLang. Showing the panel opens it and runs Panel_Init, which resets the buttons and
' sort state, then calls Sort_ShoppingList and Show_ShoppingList in that order. Hiding it
' autosaves the list before closing. Sort_ShoppingList copies the 1-based Ar_Shopping rows into a
' DataTable, sorts them by the column chosen by the Sort_Shop flags and SortDir, and writes the
' result into the 0-based Ar_FTRShopping with a matching scrollbar range.
Partial Public Class Panel_Shopping
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Setting Owner ties the panel to whichever main window is in use, so WinForms minimises and
    ''' hides it along with that window and keeps it above that window.
    ''' </summary>
    Private Sub Panel_Shopping_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If ClassicUI = True Then
            Owner = Panel_Classic
        Else
            Owner = Panel_MainUI
        End If

        ' Index 24 must match the Ar_DBPanel row written in MouseUp and the CTRPN value passed to
        ' the control panel.
        Setup_Panel(Me, 24, False, 0)

        ChangeColor(Me)
        PanelState.Shopping_Loaded = True

        CHK_Zoom = False
        CHK_Opa = False
        CHK_Font = False

        ' Localised strings are cached in fields here so later code can reuse them without another
        ' CheckLang lookup.
        CL_Shopping = CheckLang("SHOPPING")
        CL_Price = CheckLang("PRICE")
        CL_NoDestination = CheckLang("NO DESTINATION FOUND")

        CL_Rare = CheckLang("RARE")
        CL_Common = CheckLang("COMMON")
        CL_All = CheckLang("ALL")

        CL_Hardpoint = CheckLang("HARDPOINT")
        CL_Internal = CheckLang("INTERNAL")
        CL_Standard = CheckLang("STANDARD")
        CL_Utility = CheckLang("UTILITY")
        CL_Small = CheckLang("SMALL")
        CL_Medium = CheckLang("MEDIUM")
        CL_Large = CheckLang("LARGE")

        CL_Units = CheckLang("UNITS")

        CL_Average = CheckLang("AVERAGE")

        CL_Stock = CheckLang("STOCK")
        CL_Days = CheckLang("DAYS")

        Panel_info.Text = CL_Shopping
        BTN_Hide.Text = CL_Hide
        BTN_Control.Text = CL_Control

        BTN_AddCommodity.Text = CheckLang("ADD COMMODITY")
        BTN_AddElement.Text = CheckLang("ADD ELEMENT")
        BTN_AddOutfitting.Text = CheckLang("ADD OUTFITTING")
        BTN_AddShipType.Text = CheckLang("ADD SHIP TYPE")

        SRT_Distance.Text = CheckLang("ITEM DISTANCE")
        ' Each location header reuses the caption already looked up for its item header, so the
        ' pair always shows the same text.
        SRT_LocDistance.Text = SRT_Distance.Text
        SRT_Location.Text = CheckLang("ITEM LOCATION")
        SRT_LocLoc.Text = SRT_Location.Text
        SRT_LocDate.Text = CheckLang("DATA AGE")
        SRT_Name.Text = CheckLang("ITEM NAME")
        SRT_Price.Text = CheckLang("ITEM PRICE")
        SRT_Type.Text = CheckLang("ITEM TYPE")

        BTN_Clear.Text = CheckLang("CLEAR SHOPPING LIST")
        BTN_Update.Text = CheckLang("UPDATE LOCATIONS")
        BTN_Load.Text = CheckLang("LOAD SHOPPING LIST")
        BTN_Save.Text = CheckLang("SAVE SHOPPING LIST")

        Panel_ToolTip.SetToolTip(Panel_info, CheckLang("CLICK AND HOLD TO MOVE PANEL"))
        ' Setting AutomaticDelay also resets the other ToolTip delays, so AutoPopDelay must be
        ' assigned after it to keep the 5000 ms display time.
        Panel_ToolTip.AutomaticDelay = 100
        Panel_ToolTip.AutoPopDelay = 5000
    End Sub

    ''' <summary>
    ''' One handler serves the border and all nine icons; each sender gets a solid outline in the
    ''' accent colour drawn around its own client rectangle.
    ''' </summary>
    Private Sub Shopping_Border_Paint(sender As Object, e As PaintEventArgs) Handles Shopping_Border.Paint, SHOP_Icon1.Paint, SHOP_Icon9.Paint, SHOP_Icon8.Paint, SHOP_Icon7.Paint, SHOP_Icon6.Paint, SHOP_Icon5.Paint, SHOP_Icon4.Paint, SHOP_Icon3.Paint, SHOP_Icon2.Paint
        ControlPaint.DrawBorder(e.Graphics, CType(sender, Control).ClientRectangle, VELRELIN_Color, ButtonBorderStyle.Solid)
    End Sub

    ''' <summary>
    ''' Runs on both show and hide, so the Elite process check and ED_Activate happen in either
    ''' direction.
    ''' </summary>
    Private Sub Panel_Shopping_VisibleChanged(sender As Object, e As EventArgs) Handles Me.VisibleChanged
        ChkEliteProcess()
        ED_Activate()

        If Visible = True Then
            ' Pending window messages are processed before the panel is re-initialised.
            Application.DoEvents()
            PanelOpen = False
            Open_Click()
            Panel_Init()
        Else
            ' Hiding always writes the current list to Shop\autosave.tsl under AppPath, so the
            ' list persists between openings.
            Save_ShopList(AppPath & "\Shop\autosave.tsl")
            Close_Click()
        End If
    End Sub


    ''' <summary>
    ''' Stores the cursor's offset from the form's top-left corner in screen coordinates; for
    ''' example, Left 100 and cursor X 130 give MouseX 30.
    ''' </summary>
    Private Sub Panel_info_MouseDown(sender As Object, e As MouseEventArgs) Handles Panel_info.MouseDown
        drag = True
        MouseX = Cursor.Position.X - Left
        MouseY = Cursor.Position.Y - Top
    End Sub

    Private Sub Panel_info_MouseMove(sender As Object, e As MouseEventArgs) Handles Panel_info.MouseMove
        If drag = False Then Exit Sub

        ' Keeps that offset fixed while dragging; for example, a cursor at X 250 with MouseX 30
        ' puts Left at 220.
        Top = Cursor.Position.Y - MouseY
        Left = Cursor.Position.X - MouseX
    End Sub

    Private Sub Panel_info_MouseUp(sender As Object, e As MouseEventArgs) Handles Panel_info.MouseUp
        drag = False

        ' Runs before Left and Top are stored, so any adjustment SetPanelBounds makes is what gets
        ' saved.
        If FreePanelPos = False Then SetPanelBounds(MonitorID, False)

        ' Columns 3 and 4 of panel row 24 hold the position, and DB_Panels_ModEntry then writes
        ' the panel entries out.
        Ar_DBPanel(24, 3) = Left
        Ar_DBPanel(24, 4) = Top

        DB_Panels_ModEntry()

        ' When the control panel is open, its X and Y fields are kept in step with the dragged
        ' position.
        If Panel_Cont.Visible = True Then
            Panel_Cont.ValueX.Text = Left
            Panel_Cont.ValueY.Text = Top
        End If
    End Sub


    Private Sub BTN_Hide_Click(sender As Object, e As EventArgs) Handles BTN_Hide.Click
        ' Saves the control panel's values only when it is editing this panel, which is recognised
        ' by its title being this panel's title plus the Control caption.
        If Panel_Cont.Visible = True AndAlso Panel_Cont.Panel_info.Text = Panel_info.Text & " " & CL_Control Then Panel_Cont.Save_Values()

        ED_Activate()

        ' Un-highlights whichever launcher opened the panel: the classic button or the main-UI
        ' icon.
        If ClassicUI = True Then
            Button_Dehighlight(Panel_Classic.BTN_Shopping)
        Else
            SearchFinished = True
            Icon_DeHighlight(CL_Shopping)
        End If

        PanelOpen = False
        Me.Hide()
    End Sub

    Private Sub BTN_Control_Click(sender As Object, e As EventArgs) Handles BTN_Control.Click
        ' Only one control panel is allowed at a time, so a second click while it is visible does
        ' nothing.
        If Panel_Cont.Visible = True Then Exit Sub

        Play_Click()

        ' The target form, the panel index 24 and the title are set before Show so that Panel_Cont
        ' knows which panel it edits.
        CTRPanel = Me
        CTRPN = 24
        CTRString = Panel_info.Text

        Panel_Cont.Show()
    End Sub

    ''' <summary>
    ''' Returns the panel to its default view: sub-buttons hidden, the shopping frame shown, sorting
    ''' by name, and the list rebuilt.
    ''' </summary>
    Public Sub Panel_Init()
        TB_ItemCount.Visible = False

        SearchFinished = True

        BTN_Sub1.Visible = False
        BTN_Sub2.Visible = False
        BTN_Sub3.Visible = False
        BTN_Sub4.Visible = False
        SubLine.Visible = False
        PIC_Wait.Visible = False

        BTN_AddElement.BackColor = Color.Black
        BTN_AddElement.ForeColor = VELRELIN_Color

        BTN_AddOutfitting.BackColor = Color.Black
        BTN_AddOutfitting.ForeColor = VELRELIN_Color

        BTN_AddShipType.BackColor = Color.Black
        BTN_AddShipType.ForeColor = VELRELIN_Color

        BTN_AddCommodity.BackColor = Color.Black
        BTN_AddCommodity.ForeColor = VELRELIN_Color

        BTN_Update.BackColor = Color.Black
        BTN_Update.ForeColor = VELRELIN_Color

        BTN_Load.BackColor = Color.Black
        BTN_Load.ForeColor = VELRELIN_Color

        BTN_Save.BackColor = Color.Black
        BTN_Save.ForeColor = VELRELIN_Color

        BTN_Clear.BackColor = Color.Black
        BTN_Clear.ForeColor = VELRELIN_Color

        Button_Dehighlight(BTN_Sub1)
        Button_Dehighlight(BTN_Sub2)
        Button_Dehighlight(BTN_Sub3)
        Button_Dehighlight(BTN_Sub4)

        FRM_Locations.Visible = False
        FRM_Shopping.Visible = True
        FRM_Select.Visible = False

        ' Only the name flag is set, so the name sort applies; SortDir is left as it was.
        Sort_ShopName = True
        Sort_ShopDistance = False
        Sort_ShopLocation = False
        Sort_ShopPrice = False
        Sort_ShopType = False

        SHOP_Highlight.Top = 0
        SHOP_Highlight.Visible = False

        ' A header that is grey or already in the accent colour becomes the accent colour with
        ' black text; any other background keeps its colour and gets white text.
        If SRT_Name.BackColor = Color.DimGray Or SRT_Name.BackColor = VELRELIN_Color Then
            SRT_Name.BackColor = VELRELIN_Color
            SRT_Name.ForeColor = Color.Black
        Else
            SRT_Name.ForeColor = Color.White
        End If

        If SRT_Type.BackColor = Color.DimGray Or SRT_Type.BackColor = VELRELIN_Color Then
            SRT_Type.BackColor = VELRELIN_Color
            SRT_Type.ForeColor = Color.Black
        Else
            SRT_Type.ForeColor = Color.White
        End If

        If SRT_Price.BackColor = Color.DimGray Or SRT_Price.BackColor = VELRELIN_Color Then
            SRT_Price.BackColor = VELRELIN_Color
            SRT_Price.ForeColor = Color.Black
        Else
            SRT_Price.ForeColor = Color.White
        End If

        Color_SRT_Buttons()

        ' Sorting must run before Show_ShoppingList so the display reads a freshly rebuilt
        ' Ar_FTRShopping.
        Sort_ShoppingList()

        Show_ShoppingList()
    End Sub

    Public Sub Sort_ShoppingList()
        ' With no current star (StarID 0), nothing is rebuilt and Ar_FTRShopping keeps its
        ' previous contents.
        If Current.StarID = 0 Then Exit Sub

        TB_ItemCount.Visible = False

        Try
            Dim SortString As String = ""
            Dim dt1_stand As DataTable
            Dim n As Integer = 0

            ' Column k-1 holds Ar_Shopping index k, so the positional Rows.Add below and the
            ' r(k-1) readback line up; reordering the columns breaks both.
            dt1_stand = New DataTable
            dt1_stand.Columns.Add("ItemCat", GetType(Integer)).DefaultValue = 0
            dt1_stand.Columns.Add("ItemID", GetType(Integer)).DefaultValue = 0
            dt1_stand.Columns.Add("ItemName", GetType(String)).DefaultValue = ""
            dt1_stand.Columns.Add("ItemCount", GetType(Integer)).DefaultValue = 0
            dt1_stand.Columns.Add("ItemType", GetType(String)).DefaultValue = ""
            dt1_stand.Columns.Add("ItemAvgPrice", GetType(Integer)).DefaultValue = 0
            dt1_stand.Columns.Add("ItemStarID", GetType(Integer)).DefaultValue = 0
            dt1_stand.Columns.Add("ItemStarName", GetType(String)).DefaultValue = ""

            dt1_stand.Columns.Add("ItemMarketID", GetType(Integer)).DefaultValue = 0
            dt1_stand.Columns.Add("ItemMarketName", GetType(String)).DefaultValue = ""

            dt1_stand.Columns.Add("ItemLocationID", GetType(Integer)).DefaultValue = 0
            dt1_stand.Columns.Add("ItemLocationName", GetType(String)).DefaultValue = ""

            dt1_stand.Columns.Add("ItemPlanetID", GetType(Integer)).DefaultValue = 0
            dt1_stand.Columns.Add("ItemPlanetName", GetType(String)).DefaultValue = ""

            dt1_stand.Columns.Add("ItemPrice", GetType(Decimal)).DefaultValue = 0
            dt1_stand.Columns.Add("ItemDistanceLY", GetType(Decimal)).DefaultValue = 0
            dt1_stand.Columns.Add("ItemDistanceLS", GetType(Integer)).DefaultValue = 0

            ' Ar_Shopping is read from index 1 to AzShopping. Field 16 is not copied; it is
            ' replaced by the current Ar_StarDistance value for the star ID in field 7, so
            ' distances follow the present star data.
            For i As Integer = 1 To AzShopping
                Dim DistanceLY As Decimal = CDec(Ar_StarDistance(Ar_Shopping(i, 7)))
                dt1_stand.Rows.Add(Ar_Shopping(i, 1),
                                   Ar_Shopping(i, 2),
                                   Ar_Shopping(i, 3),
                                   Ar_Shopping(i, 4),
                                   Ar_Shopping(i, 5),
                                   Ar_Shopping(i, 6),
                                   Ar_Shopping(i, 7),
                                   Ar_Shopping(i, 8),
                                   Ar_Shopping(i, 9),
                                   Ar_Shopping(i, 10),
                                   Ar_Shopping(i, 11),
                                   Ar_Shopping(i, 12),
                                   Ar_Shopping(i, 13),
                                   Ar_Shopping(i, 14),
                                   Ar_Shopping(i, 15),
                                   DistanceLY,
                                   Ar_Shopping(i, 17))
            Next

            ' Each block overwrites SortString, so if several flags are set the last one wins
            ' (price, then type, name, location, distance). With no flag set the string stays
            ' empty and insertion order is kept. SortDir 0 means ascending and any other value
            ' descending.
            If Sort_ShopDistance = True Then
                SortString = "ItemDistanceLY"

                If SortDir = 0 Then
                    SortString &= " ASC"
                Else
                    SortString &= " DESC"
                End If
            End If

            If Sort_ShopLocation = True Then
                SortString = "ItemStarName"

                If SortDir = 0 Then
                    SortString &= " ASC"
                Else
                    SortString &= " DESC"
                End If
            End If

            If Sort_ShopName = True Then
                SortString = "ItemName"

                If SortDir = 0 Then
                    SortString &= " ASC"
                Else
                    SortString &= " DESC"
                End If
            End If

            If Sort_ShopType = True Then
                SortString = "ItemType"

                If SortDir = 0 Then
                    SortString &= " ASC"
                Else
                    SortString &= " DESC"
                End If
            End If

            If Sort_ShopPrice = True Then
                SortString = "ItemPrice"

                If SortDir = 0 Then
                    SortString &= " ASC"
                Else
                    SortString &= " DESC"
                End If
            End If


            ' The view's Sort is materialised by ToTable, giving a table whose row order is the
            ' sorted order.
            dv_stand = dt1_stand.DefaultView
            dv_stand.Sort = SortString
            Dim dt2_stand As DataTable
            dt2_stand = dv_stand.ToTable

            AzFTRShopping = dt2_stand.Rows.Count
            ' The output is 0-based in rows and uses columns 1 to 17, leaving column 0 unused; a
            ' count of 0 gives a zero-length first dimension.
            ReDim Ar_FTRShopping(AzFTRShopping - 1, 17)

            For Each r As DataRow In dt2_stand.Rows
                ' Integer fields round-trip through ToString and CInt. Price and distance go
                ' through TryCDec with 0 as the fallback.
                Ar_FTRShopping(n, 1) = CInt(r(0).ToString)
                Ar_FTRShopping(n, 2) = CInt(r(1).ToString)
                Ar_FTRShopping(n, 3) = r(2).ToString
                Ar_FTRShopping(n, 4) = CInt(r(3).ToString)
                Ar_FTRShopping(n, 5) = r(4).ToString
                Ar_FTRShopping(n, 6) = CInt(r(5).ToString)

                Ar_FTRShopping(n, 7) = CInt(r(6).ToString)
                Ar_FTRShopping(n, 8) = r(7).ToString

                Ar_FTRShopping(n, 9) = CInt(r(8).ToString)
                Ar_FTRShopping(n, 10) = r(9).ToString

                Ar_FTRShopping(n, 11) = CInt(r(10).ToString)
                Ar_FTRShopping(n, 12) = r(11).ToString

                Ar_FTRShopping(n, 13) = CInt(r(12).ToString)
                Ar_FTRShopping(n, 14) = r(13).ToString

                Ar_FTRShopping(n, 15) = TryCDec(r(14).ToString, 0)
                Ar_FTRShopping(n, 16) = TryCDec(r(15).ToString, 0)

                Ar_FTRShopping(n, 17) = CInt(r(16).ToString)

                n += 1
            Next

            ' Nine rows are treated as visible at once; for example, 15 items set Maximum to 6.
            ' With nine or fewer items the bar is hidden and reset to 0.
            If AzFTRShopping > 9 Then
                SB_Shopping.Value = 0
                SB_Shopping.Maximum = AzFTRShopping - 9
                SB_Shopping.Visible = True
            Else
                SB_Shopping.Value = 0
                SB_Shopping.Maximum = 0
                SB_Shopping.Visible = False
            End If

        Catch ex As Exception
            ' Any failure is only logged, so Ar_FTRShopping and the scrollbar may be left partly
            ' rebuilt.
            Debug_Errorlog(ex.ToString, "Sort_ShoppingList")
        End Try
    End Sub

End Class
