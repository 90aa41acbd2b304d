' Manages the shopping panel's item list and a finder that shows where a listed item can be
' obtained. RemoveItem and the three Add methods change the list counted by AzShopping, and each
' of them then rebuilds the view through Sort_ShoppingList and Show_ShoppingList. Show_Locations
' starts Find_Location in the background and waits for SearchFinished. It then has Sort_SLOC_List
' copy Ar_ItemLoc into the sorted, zero-based Ar_FTRItemLoc, which Show_SLOC_List paints into nine
' fixed rows of controls offset by the SB_SLOC scroll bar. The Add Commodity button handlers put
' the selection frame into commodity mode and do nothing while the locations frame is open.
Imports System.Windows.Forms.DataVisualization.Charting
Imports System.Windows.Forms.VisualStyles.VisualStyleElement
Imports TD = Trade_Computer_Extension.MD_VELRELIN_Discovery
Imports TDB = Trade_Computer_Extension.DB_VELRELIN

Partial Class Panel_Shopping
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' ID is the 1-based row in the filtered list; it is swapped for the matching 1-based index in
    ''' Ar_Shopping, found by comparing columns 1 and 2.
    ''' </summary>
    Sub RemoveItem(ID As Integer)
        ' Both item type (column 1) and ID (column 2) must match, because the Add methods treat an
        ' ID as a duplicate only within its own type.
        For c = 1 To AzShopping
            If Ar_FTRShopping(ID - 1, 1) = Ar_Shopping(c, 1) And Ar_FTRShopping(ID - 1, 2) = Ar_Shopping(c, 2) Then
                ID = c
                Exit For
            End If
        Next

        ' Column 1 is set to 99, which is above the item types 1 to 4 used in this file, as the
        ' marker ArrSort gets on column 1. The count then drops by one and ReDimEx resizes the
        ' array to the new count with 17 columns. With a single entry the sort is skipped and the
        ' count goes to 0.
        Ar_Shopping(ID, 1) = 99
        If AzShopping > 1 Then ArrSort(1, Ar_Shopping, AzShopping)
        AzShopping -= 1
        ReDimEx(Ar_Shopping, AzShopping, 17)

        ' The highlight bar is moved to the top and hidden because the row it marked no longer
        ' exists.
        SHOP_Highlight.Top = 0
        SHOP_Highlight.Visible = False

        Sort_ShoppingList()
        Show_ShoppingList()

    End Sub

    Sub Show_Locations(ID As Integer)

        ' Every new lookup starts sorted by price in direction Sort_SLOCDir, with only the price
        ' button lit and the other three sort flags cleared.
        Button_Dehighlight(SRT_LocDistance)
        Button_Dehighlight(SRT_LocLoc)
        SRT_LocPrice.BackColor = VELRELIN_Color
        SRT_LocPrice.ForeColor = Color.Black
        Sort_SLOC_Price = True
        Sort_SLOC_Distance = False
        Sort_SLOC_Location = False
        Sort_SLOC_Date = False
        SLOC_Highlight.Top = 0
        SLOC_Highlight.Visible = False

        FRM_Locations.Visible = True
        Color_SLOC_Buttons()

        ' FindID passes the item to Find_Location, which runs on a thread-pool thread through the
        ' delegate's BeginInvoke.
        FindID = ID
        SearchFinished = False
        Dim Task_Location As New Action(AddressOf Find_Location)
        Task_Location.BeginInvoke(Nothing, Nothing)

        ' The UI thread stays in this loop, pumping messages so the form keeps responding, until
        ' SearchFinished turns True. Nothing in this method sets it, and the list is sorted only
        ' once it does.
        Do Until SearchFinished
            Application.DoEvents()
        Loop

        PIC_Wait.Visible = False
        Sort_SLOC_List()
        Show_SLOC_List()

    End Sub

    Sub Sort_SLOC_List()

        Dim F_stand As String = ""
        Dim RCount As Integer = 0
        ' The DataTable lets DataView sorting order the found locations by whichever column is
        ' chosen.
        Dim dt As New DataTable

        dt.Columns.Add("ItemStarID", GetType(Integer))
        dt.Columns.Add("ItemStarName")
        dt.Columns.Add("ItemMarketID", GetType(Integer))
        dt.Columns.Add("ItemMarketName")
        dt.Columns.Add("ItemLocationID", GetType(Integer))
        dt.Columns.Add("ItemLocationName")
        dt.Columns.Add("ItemPlanetID", GetType(Integer))
        dt.Columns.Add("ItemPlanetName")
        dt.Columns.Add("ItemPrice", GetType(Decimal))
        dt.Columns.Add("ItemDistanceLY", GetType(Decimal))
        dt.Columns.Add("ItemDistanceLS", GetType(Integer))
        dt.Columns.Add("ItemStock", GetType(Integer))
        dt.Columns.Add("ItemDate", GetType(Integer))

        Dim tzm As Integer
        Dim temp2 As Decimal
        For tzm = 1 To AzItemLoc

            ' The LY distance comes from Ar_StarDistance, indexed by the star ID in column 1, not
            ' from Ar_ItemLoc column 10. Columns 10 and 12 of Ar_ItemLoc are skipped, so stock is
            ' read from column 13 and age from column 14.
            temp2 = Ar_StarDistance(Ar_ItemLoc(tzm, 1))
            dt.Rows.Add(Ar_ItemLoc(tzm, 1), Ar_ItemLoc(tzm, 2), Ar_ItemLoc(tzm, 3), Ar_ItemLoc(tzm, 4), Ar_ItemLoc(tzm, 5), Ar_ItemLoc(tzm, 6), Ar_ItemLoc(tzm, 7), Ar_ItemLoc(tzm, 8), Ar_ItemLoc(tzm, 9), temp2, Ar_ItemLoc(tzm, 11), Ar_ItemLoc(tzm, 13), Ar_ItemLoc(tzm, 14))
        Next tzm

        ' The four checks run in order, so if several flags are set the last true one wins. With
        ' none set, F_stand stays empty and the table keeps its source order. A Sort_SLOCDir of 0
        ' means ascending and any other value means descending.
        If Sort_SLOC_Distance = True Then
            F_stand = "ItemDistanceLY"
            If Sort_SLOCDir = 0 Then F_stand += " ASC" Else F_stand += " DESC"
        End If

        If Sort_SLOC_Location = True Then
            F_stand = "ItemStarName"
            If Sort_SLOCDir = 0 Then F_stand += " ASC" Else F_stand += " DESC"
        End If

        If Sort_SLOC_Price = True Then
            F_stand = "ItemPrice"
            If Sort_SLOCDir = 0 Then F_stand += " ASC" Else F_stand += " DESC"
        End If

        If Sort_SLOC_Date = True Then
            F_stand = "ItemDate"
            If Sort_SLOCDir = 0 Then F_stand += " ASC" Else F_stand += " DESC"
        End If

        dv_stand = dt.DefaultView
        dv_stand.Sort = F_stand

        ' ToTable returns a copy in the view's sorted order, which is why the row loop below reads
        ' the rows sorted.
        Dim ftr As DataTable = dv_stand.ToTable

        AzFTRItemLoc = ftr.Rows.Count
        ' Ar_FTRItemLoc is zero-based by row, unlike the 1-based Ar_ItemLoc. It keeps the table's
        ' column order, so stock lands in column 12 and age in column 14, while columns 0 and 13
        ' stay unfilled.
        ReDim Ar_FTRItemLoc(AzFTRItemLoc - 1, 14)
        For Each dr As DataRow In ftr.Rows
            Ar_FTRItemLoc(RCount, 1) = CInt(dr(0).ToString)
            Ar_FTRItemLoc(RCount, 2) = dr(1).ToString
            Ar_FTRItemLoc(RCount, 3) = CInt(dr(2).ToString)
            Ar_FTRItemLoc(RCount, 4) = dr(3).ToString
            Ar_FTRItemLoc(RCount, 5) = CInt(dr(4).ToString)
            Ar_FTRItemLoc(RCount, 6) = dr(5).ToString
            Ar_FTRItemLoc(RCount, 7) = CInt(dr(6).ToString)
            Ar_FTRItemLoc(RCount, 8) = dr(7).ToString
            Ar_FTRItemLoc(RCount, 9) = TryCDec(dr(8).ToString, 0)
            Ar_FTRItemLoc(RCount, 10) = TryCDec(dr(9).ToString, 0)
            Ar_FTRItemLoc(RCount, 11) = CInt(dr(10).ToString)
            Ar_FTRItemLoc(RCount, 12) = CInt(dr(11).ToString)
            Ar_FTRItemLoc(RCount, 14) = CInt(dr(12).ToString)
            RCount += 1
        Next dr

        ' Nine rows fit on screen, so the scroll maximum is the count minus 9. With 15 locations
        ' the maximum is 6, and a value of 6 shows rows 7 to 15.
        If AzFTRItemLoc > 9 Then
            SB_SLOC.Value = 0
            SB_SLOC.Maximum = AzFTRItemLoc - 9
            SB_SLOC.Visible = True
        Else
            SB_SLOC.Value = 0
            SB_SLOC.Maximum = 0
            SB_SLOC.Visible = False

        End If


    End Sub

    Sub Show_SLOC_List()


        Dim SLOC_Icon As String = "SLOC_Icon"
        Dim SLOC_Market As String = "SLOC_Location"
        Dim SLOC_Distance As String = "SLOC_DistanceLY"
        Dim SLOC_Price As String = "SLOC_Price"
        Dim SLOC_DistS As String = "SLOC_DistanceLS"

        ' Screen slot n (1 to 9) shows list row sb + n, stored at Ar_FTRItemLoc index sb + n - 1.
        ' For example, a scroll value of 3 puts index 3, the fourth location, in slot 1.
        Dim sb As Integer = SB_SLOC.Value
        Dim sbs As Integer = 1 + sb
        Dim sbe As Integer = 9 + sb
        Dim Ptemp As Bitmap

        For tzm = sbs To sbe


            ' Controls are found by name plus slot number, searching child containers too, so each
            ' slot needs controls named such as SLOC_Icon1 to SLOC_Icon9. temp(0) and LTemp are
            ' the same icon box.
            Dim temp As Control() = Me.Controls.Find(SLOC_Icon & CStr(tzm - sb), True)
            Dim LTemp As PictureBox = temp(0)
            Dim temp2 As Control() = Me.Controls.Find(SLOC_Market & CStr(tzm - sb), True)
            Dim temp3 As Control() = Me.Controls.Find(SLOC_Distance & CStr(tzm - sb), True)
            Dim temp4 As Control() = Me.Controls.Find(SLOC_Price & CStr(tzm - sb), True)
            Dim temp5 As Control() = Me.Controls.Find(SLOC_DistS & CStr(tzm - sb), True)



            If tzm <= AzFTRItemLoc Then
                ' A star ID of 0 marks an entry without a destination, which is drawn with the
                ' close icon and blank text.
                If Ar_FTRItemLoc(tzm - 1, 1) <> 0 Then
                    If Ar_FTRItemLoc(tzm - 1, 3) <> 0 Then
                        If Ar_DBRegMarkets(Ar_FTRItemLoc(tzm - 1, 3), 12) <> 0 Then
                            LTemp.Image = New Bitmap(GFX_StationTypes(Ar_DBRegMarkets(Ar_FTRItemLoc(tzm - 1, 3), 12)))
                            ' RowID is the selected filtered shopping row, and its item type
                            ' decides the price text. Types 1 and 3 show price, stock and age in
                            ' days, while types 2 and 4 show nothing.
                            If Ar_FTRShopping(RowID - 1, 1) = 1 Or Ar_FTRShopping(RowID - 1, 1) = 3 Then
                                temp4(0).Text = Format(Ar_FTRItemLoc(tzm - 1, 9), "#,##0") & " CR. / " & Format(Ar_FTRItemLoc(tzm - 1, 12), "#,##0") & " " & CL_Units & " / " & Ar_FTRItemLoc(tzm - 1, 14) & " " & CL_Days
                            End If
                            If Ar_FTRShopping(RowID - 1, 1) = 2 Then
                                temp4(0).Text = ""
                            End If
                            If Ar_FTRShopping(RowID - 1, 1) = 4 Then
                                temp4(0).Text = ""
                            End If
                        Else
                            Ptemp = My.Resources.Unknown
                            LTemp.Image = New Bitmap(Ptemp)
                            temp4(0).Text = Format(Ar_FTRItemLoc(tzm - 1, 9), "#,##0") & " CR. /" & Format(Ar_FTRItemLoc(tzm - 1, 12), "#,##0") & CL_Units & " / " & Ar_FTRItemLoc(tzm - 1, 14) & " " & CL_Days
                        End If

                    Else
                        Ptemp = My.Resources.Unknown
                        LTemp.Image = New Bitmap(Ptemp)
                        temp4(0).Text = Format(Ar_FTRItemLoc(tzm - 1, 9), "#,##0") & " CR. /" & Format(Ar_FTRItemLoc(tzm - 1, 12), "#,##0") & CL_Units & " /" & Ar_FTRItemLoc(tzm - 1, 14) & " " & CL_Days
                    End If

                    ' The & characters in the market name are doubled so the label shows them
                    ' literally instead of as an access-key underline.
                    temp2(0).Text = Ar_FTRItemLoc(tzm - 1, 2) & " : " & Replace(Ar_FTRItemLoc(tzm - 1, 4), "&", "&&")
                    ' The checks run from market to store location to planet, and each later match
                    ' replaces the icon, name and value text, so a planet entry wins. For planets,
                    ' column 9 is shown as a percentage.
                    If Ar_FTRItemLoc(tzm - 1, 5) <> 0 Then  'Exists?
                        Ptemp = ICO_Locations(Ar_DBStore(Ar_FTRItemLoc(tzm - 1, 5), 3))
                        LTemp.Image = New Bitmap(Ptemp)
                        temp4(0).Text = ""
                        temp2(0).Text = Ar_FTRItemLoc(tzm - 1, 2) & " : " & Ar_FTRItemLoc(tzm - 1, 6)
                    End If
                    If Ar_FTRItemLoc(tzm - 1, 7) <> 0 Then  'Exists?
                        Ptemp = PlanetType(Ar_CartoBodies(Ar_FTRItemLoc(tzm - 1, 7), 7))
                        LTemp.Image = New Bitmap(Ptemp)
                        temp4(0).Text = Ar_FTRItemLoc(tzm - 1, 9) & " %"
                        temp2(0).Text = Ar_FTRItemLoc(tzm - 1, 2) & " : " & Ar_FTRItemLoc(tzm - 1, 8)
                    End If
                    LTemp.Visible = True
                    temp2(0).Visible = True
                    temp3(0).Text = Format(Ar_FTRItemLoc(tzm - 1, 10), "#,##0.00") & " " & CL_ly
                    temp3(0).Visible = True
                    temp4(0).Visible = True

                    ' A zero LS distance is shown as unknown rather than as 0.
                    If Ar_FTRItemLoc(tzm - 1, 11) = 0 Then
                        temp5(0).Text = CL_Unknown & " " & CL_ls
                    Else
                        temp5(0).Text = Format(Ar_FTRItemLoc(tzm - 1, 11), "#,##0") & " " & CL_ls
                    End If

                    temp5(0).Visible = True

                Else
                    Ptemp = My.Resources.close
                    LTemp.Image = New Bitmap(Ptemp)
                    LTemp.Visible = True
                    temp2(0).Text = CL_NoDestination
                    temp2(0).Visible = True
                    temp3(0).Text = ""
                    temp3(0).Visible = True
                    temp4(0).Text = ""
                    temp4(0).Visible = True
                    temp5(0).Text = ""
                    temp5(0).Visible = True

                End If
            Else
                ' Slots past the end of the list are hidden.
                temp(0).Visible = False
                temp2(0).Visible = False
                temp3(0).Visible = False
                temp4(0).Visible = False
                temp5(0).Visible = False

            End If


        Next tzm


        Me.Refresh()

    End Sub

    ''' <summary>
    ''' A type 1 entry with the same ID already on the list is ignored. Otherwise the name is taken
    ''' from Ar_DBGoods column 2 and cnt is passed on unchanged.
    ''' </summary>
    Sub AddCommodity(GID As Integer, cnt As Integer)

        Dim tzm As Integer
        For tzm = 1 To AzShopping
            If Ar_Shopping(tzm, 1) = 1 And Ar_Shopping(tzm, 2) = GID Then
                Exit Sub
            End If
        Next tzm

        AddWareItem(GID, Ar_DBGoods(GID, 2), cnt)

        Sort_ShoppingList()
        Show_ShoppingList()


    End Sub

    ''' <summary>
    ''' Outfitting entries use type 2 for the duplicate check, and the name comes from the caller.
    ''' </summary>
    Sub AddOutfitting(GID As Integer, GName As String)

        Dim tzm As Integer
        For tzm = 1 To AzShopping
            If Ar_Shopping(tzm, 1) = 2 And Ar_Shopping(tzm, 2) = GID Then
                Exit Sub
            End If
        Next tzm

        AddOutfittingItem(GID, GName)

        Sort_ShoppingList()
        Show_ShoppingList()


    End Sub
    ''' <summary>
    ''' Ships use type 3 for the duplicate check, with the name read from Ar_DBShips column 2.
    ''' </summary>
    Sub AddShip(GID As Integer)

        Dim tzm As Integer
        For tzm = 1 To AzShopping
            If Ar_Shopping(tzm, 1) = 3 And Ar_Shopping(tzm, 2) = GID Then
                Exit Sub
            End If
        Next tzm

        AddShipTypeItem(GID, Ar_DBShips(GID, 2))

        Sort_ShoppingList()
        Show_ShoppingList()

    End Sub

    Private Sub BTN_AddCommodity_Click(sender As Object, e As EventArgs) Handles BTN_AddCommodity.Click

        ' Clicks are ignored while the locations frame is open, matching the MouseMove guard.
        If FRM_Locations.Visible = True Then Exit Sub
        Play_Click()
        TB_ItemCount.Visible = False
        IsOutfitting = False
        IsShipType = False
        IsElement = False
        ' A second click while commodity mode is on turns it off and closes the selection frame
        ' instead of reopening it.
        If IsCommodity = True Then
            IsCommodity = False
            FRM_Select.Visible = False
            Me.Refresh()
            SubLine_Action()
            Exit Sub
        End If

        IsCommodity = True

        BTN_AddElement.BackColor = Color.Black
        BTN_AddElement.ForeColor = VELRELIN_Color

        BTN_AddOutfitting.BackColor = Color.Black
        BTN_AddOutfitting.ForeColor = VELRELIN_Color

        BTN_AddShipType.BackColor = Color.Black
        BTN_AddShipType.ForeColor = VELRELIN_Color

        ' The sub buttons become All, Common and Rare, the fourth is hidden, and the first starts
        ' active before Prepare_List fills the frame.
        BTN_Sub1.Text = CL_All
        BTN_Sub2.Text = CL_Common
        BTN_Sub3.Text = CL_Rare
        BTN_Sub4.Text = ""
        BTN_Sub4.Visible = False

        If SubLine.Visible = True Then SubLine_Action()
        SubLine_Action()
        Button_Highlight(BTN_Sub1)
        IsSub1 = True
        Prepare_List()
        FRM_Select.Visible = True
        FRM_Select.BringToFront()

    End Sub
    Private Sub BTN_AddCommodity_MouseLeave(sender As Object, e As EventArgs) Handles BTN_AddCommodity.MouseLeave

        ' The highlight stays while commodity mode is on and is dropped on leave only when the
        ' mode is off.
        If IsCommodity = False Then
            BTN_AddCommodity.BackColor = Color.Black
            BTN_AddCommodity.ForeColor = VELRELIN_Color
        End If

    End Sub

    Private Sub BTN_AddCommodity_MouseMove(sender As Object, e As MouseEventArgs) Handles BTN_AddCommodity.MouseMove

        If FRM_Locations.Visible = True Then Exit Sub

        Button_Highlight(sender)

    End Sub

End Class
