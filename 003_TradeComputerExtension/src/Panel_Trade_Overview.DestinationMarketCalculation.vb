' Builds the destination-market side of the trade panel. Calc_DES_Exports and Calc_DES_Imports
' turn the shared price and stock arrays for Destination_MarketID into DataTables and set default
' sort flags, and Calc_DES_Outfitting fills a tree of modules. Sort_DES_Exports and
' Sort_DES_Imports flatten the sorted tables into Ar_DES_Export and Ar_DES_Import and set the
' scrollbar ranges. Show_DES_StationDetails hides the frames, re-sorts and shows both lists and
' the other views, then opens the imports frame only when a destination station is set. The Calc
' methods must run before the Sort methods, because sorting does nothing while a table is Nothing
' and uses the flags the Calc methods leave behind.
Partial Public Class Panel_Trade_Overview
    Inherits System.Windows.Forms.Form

    Public Sub Show_DES_StationDetails(ByVal marketID As Integer)
        'load the Market Data-----------------------------------------------------------------------
        'change the Frames----------------------------------------------------------------
        Hide_DES_Frames()
        'Load the Market Data
        Sort_DES_Exports()
        ' Sorting runs before colouring and display, so Ar_DES_Export and the scrollbar range are
        ' rebuilt from the current sort flags before anything is drawn; the import steps below
        ' follow the same order.
        DES_Exports_Color_SRT_Buttons()
        Show_DES_Exports()
        Sort_DES_Imports()
        DES_Imports_Color_SRT_Buttons()
        Show_DES_Imports()
        Show_DES_Outfitting()
        Show_DES_Shipyard()
        Show_DES_Notes()
        ' Both scrollbars are shown even when a table is Nothing and its sort did nothing; their
        ' ranges then keep whatever the last successful sort set.
        DES_SB_Export.Visible = True
        DES_SB_Export.BackColor = VELRELIN_Color_Dark
        DES_SB_Import.Visible = True
        DES_SB_Import.BackColor = VELRELIN_Color_Dark
        'Highlight the relevant button
        Clear_DES_Market_Buttons()
        'show the user the destination------------------------------------------------------------------
        If ShipDestination.Destination.StationID <> 0 Then
            ' The imports frame is opened and its button highlighted only when a destination
            ' station is set; Clear_DES_Market_Buttons has just dehighlighted all five buttons.
            BTN_DES_Imports.BackColor = VELRELIN_Color
            BTN_DES_Imports.ForeColor = Color.Black
            FRM_DES_Imports.Visible = True
        End If
    End Sub

    Public Sub Calc_DES_Exports()
        Dim Ct As Integer
        Dim SendArray As Object
        Dim i As Long

        Try
            ' The table is left Nothing when no destination market is chosen or column 7 of its
            ' market record is zero, so Sort_DES_Exports then skips its work.
            If Destination_MarketID <> 0 Then
                If Ar_DBRegMarkets(Destination_MarketID, 7) <> 0 Then
                    'count the goods available
                    SendArray = New Object(0 To AzGoods + 1, 0 To 4) {}
                    ' SendArray has AzGoods + 2 rows: at most one per good plus the two rows the
                    ' outfitting branch can add. Column 0 is unused; 1 holds the ID, 2 the buy
                    ' price, 3 the price minus column 4 of the goods record, 4 the stock.
                    For i = 1 To AzGoods
                        ' A good is listed only when both its buy price and its stock here are
                        ' non-zero, e.g. a buy price of 500 against a goods column 4 of 420 gives
                        ' a balance of 80.
                        If ArData_Buy(i, Destination_MarketID) <> 0 And ArData_Stock(i, Destination_MarketID) <> 0 Then
                            SendArray(Ct, 1) = Ar_DBGoods(i, 1)
                            SendArray(Ct, 2) = (ArData_Buy(i, Destination_MarketID))
                            SendArray(Ct, 3) = (ArData_Buy(i, Destination_MarketID) - Ar_DBGoods(i, 4))
                            SendArray(Ct, 4) = (ArData_Stock(i, Destination_MarketID))
                            Ct += 1
                        End If
                    Next
                    'layer in the Outfitting Module data
                    If Ar_DBRegMarkets(Destination_MarketID, 20) <> 0 Then
                        ' Column 20 of the market record adds extra rows: 1120 and 1123 each add
                        ' two fixed entries from Ar_DBRares, and any other non-zero value adds one
                        ' entry whose ID is that value. Every such row gets balance -99999 and
                        ' stock -1.
                        If Ar_DBRegMarkets(Destination_MarketID, 20) = 1120 Then
                            SendArray(Ct, 1) = Ar_DBRares(10, 1)
                            SendArray(Ct, 2) = Ar_DBRares(10, 4)
                            SendArray(Ct, 3) = -99999
                            SendArray(Ct, 4) = -1
                            Ct += 1
                            SendArray(Ct, 1) = Ar_DBRares(64, 1)
                            SendArray(Ct, 2) = Ar_DBRares(64, 4)
                            SendArray(Ct, 3) = -99999
                            SendArray(Ct, 4) = -1
                            Ct += 1
                        ElseIf Ar_DBRegMarkets(Destination_MarketID, 20) = 1123 Then
                            SendArray(Ct, 1) = Ar_DBRares(122, 1)
                            SendArray(Ct, 2) = Ar_DBRares(122, 4)
                            SendArray(Ct, 3) = -99999
                            SendArray(Ct, 4) = -1
                            Ct += 1
                            SendArray(Ct, 1) = Ar_DBRares(18, 1)
                            SendArray(Ct, 2) = Ar_DBRares(18, 4)
                            SendArray(Ct, 3) = -99999
                            SendArray(Ct, 4) = -1
                            Ct += 1
                        Else
                            SendArray(Ct, 1) = Ar_DBRegMarkets(Destination_MarketID, 20)
                            ' The rares index is the value minus 1000, e.g. a value of 1005 reads
                            ' its price from Ar_DBRares(5, 4).
                            SendArray(Ct, 2) = Ar_DBRares(Ar_DBRegMarkets(Destination_MarketID, 20) - 1000, 4)
                            SendArray(Ct, 3) = -99999
                            SendArray(Ct, 4) = -1
                            Ct += 1
                        End If

                    End If
                    'Create the grid View table
                    Table_DES_Exports = New DataTable
                    Table_DES_Exports.Columns.Add("GoodName")
                    Table_DES_Exports.Columns.Add("GoodStock", GetType(Integer))
                    Table_DES_Exports.Columns.Add("GoodPrice", GetType(Integer))
                    Table_DES_Exports.Columns.Add("GoodBalance", GetType(Integer))
                    Table_DES_Exports.Columns.Add("GoodCat", GetType(Integer))
                    ' Each collected row becomes a table row in the column order name, stock,
                    ' price, balance, category.
                    For i = 0 To Ct - 1
                        Dim tr As String
                        Dim ts As Integer
                        Dim G_ID As Integer
                        G_ID = SendArray(i, 1)
                        ' IDs above 1000 are looked up in Ar_DBRares at ID minus 1000, with the
                        ' name uppercased; all others index Ar_DBGoods directly. So 1005 reads
                        ' Ar_DBRares(5, 2) and 5 reads Ar_DBGoods(5, 2).
                        If G_ID > 1000 Then
                            tr = UCase(Ar_DBRares(G_ID - 1000, 2))
                            ts = Ar_DBRares(G_ID - 1000, 3)
                        Else 'IE for commodities
                            tr = Ar_DBGoods(G_ID, 2)
                            ts = Ar_DBGoods(G_ID, 3)
                        End If
                        Table_DES_Exports.Rows.Add(tr, SendArray(i, 4), SendArray(i, 2), SendArray(i, 3), ts)
                    Next

                    'Setup sort order

                    DES_SRT_Export_Balance = True
                    ' Direction 0 makes Sort_DES_Exports use ASC, so the default export order is
                    ' balance ascending.
                    DES_SRT_Export_Dir = 0
                    DES_SRT_Export_Name = False
                    DES_SRT_Export_Price = False
                    DES_SRT_Export_Stock = False
                    DES_Export_ready = True
                Else
                    Table_DES_Exports = Nothing
                End If
            Else
                Table_DES_Exports = Nothing
            End If
        Catch ex As Exception
            ' Any exception while building discards the table, so a half-built list is never
            ' sorted.
            Table_DES_Exports = Nothing
        End Try
        ' The ready flag is set on every path, including those that leave the table Nothing, so it
        ' marks only that the calculation finished, not that a table exists.
        DES_Export_ready = True
        Exit Sub
    End Sub

    Public Sub Calc_DES_Imports()
        Dim Ct As Integer
        Dim SendArray As Object
        Dim i As Long

        Try
            If Destination_MarketID <> 0 Then
                If Ar_DBRegMarkets(Destination_MarketID, 7) <> 0 Then
                    'count the goods available
                    SendArray = New Object(0 To AzGoods - 1, 0 To 4) {}
                    ' SendArray has AzGoods rows, which is enough because no extra rows are added
                    ' here. Unlike exports, only a positive sell price is required and the stock
                    ' may be zero.
                    For i = 1 To AzGoods
                        If ArData_Sell(i, Destination_MarketID) > 0 Then
                            SendArray(Ct, 1) = Ar_DBGoods(i, 1)
                            SendArray(Ct, 2) = (ArData_Sell(i, Destination_MarketID))
                            ' Balance is the sell price minus column 4 of the goods record, e.g. a
                            ' sell price of 650 against 420 gives 230.
                            SendArray(Ct, 3) = (ArData_Sell(i, Destination_MarketID) - Ar_DBGoods(i, 4))
                            SendArray(Ct, 4) = (ArData_Stock(i, Destination_MarketID))
                            Ct += 1
                        End If
                    Next
                    'Create the grid View table
                    Table_DES_Imports = New DataTable
                    Table_DES_Imports.Columns.Add("GoodName")
                    Table_DES_Imports.Columns.Add("GoodStock", GetType(Integer))
                    Table_DES_Imports.Columns.Add("GoodPrice", GetType(Integer))
                    Table_DES_Imports.Columns.Add("GoodBalance", GetType(Integer))
                    Table_DES_Imports.Columns.Add("GoodCat", GetType(Integer))
                    For i = 0 To Ct - 1
                        Dim G_ID As Integer
                        G_ID = SendArray(i, 1)
                        ' Imports hold only commodities, so names come straight from Ar_DBGoods
                        ' and are not uppercased.
                        Table_DES_Imports.Rows.Add(Ar_DBGoods(G_ID, 2), SendArray(i, 4), SendArray(i, 2), SendArray(i, 3), Ar_DBGoods(G_ID, 3))
                    Next

                    'Setup sort order
                    DES_SRT_Import_Balance = True
                    ' Direction 1 makes the default import order balance descending, the reverse
                    ' of the exports default.
                    DES_SRT_Import_Dir = 1
                    DES_SRT_Import_Name = False
                    DES_SRT_Import_Price = False
                    DES_SRT_Import_Stock = False
                    DES_Import_ready = True
                    Dim Test As Object
                    Test = 0
                    Test = 1
                    Test = 0
                    Test = 0
                Else
                    Table_DES_Imports = Nothing
                End If
            Else
                Table_DES_Imports = Nothing
            End If
        Catch ex As Exception
            Table_DES_Imports = Nothing
        End Try
        DES_Import_ready = True
        Exit Sub
    End Sub

    Public Sub Calc_DES_Outfitting()
        ' With no outfitting records the tree is just emptied; the early exit also keeps the later
        ' Nodes(0) selection from running on an empty tree.
        If AzMarketOutfit = 0 Then
            DES_OutfitView.Nodes.Clear()
            Exit Sub
        End If
        Dim OutfitTable As DataTable
        OutfitTable = New DataTable
        OutfitTable.Columns.Add("Category")
        OutfitTable.Columns.Add("Name")
        OutfitTable.Columns.Add("Mount")
        OutfitTable.Columns.Add("Guidance")
        OutfitTable.Columns.Add("Ship")
        OutfitTable.Columns.Add("Class")
        OutfitTable.Columns.Add("Rating")
        Dim i As Long
        For i = 1 To AzMarketOutfit
            ' Records are read from index 1 to AzMarketOutfit, and headings use the uppercased
            ' category text.
            OutfitTable.Rows.Add(UCase(Ar_MarketOutfit(i, 2)), Ar_MarketOutfit(i, 3), Ar_MarketOutfit(i, 4), Ar_MarketOutfit(i, 5), Ar_MarketOutfit(i, 6), Ar_MarketOutfit(i, 7), Ar_MarketOutfit(i, 8))
        Next

        'Setup sort order
        dv_stand = OutfitTable.DefaultView
        ' Sorting by category first keeps the rows of one category together, and the later keys
        ' fix the order under each heading; ToTable copies the rows in that order.
        dv_stand.Sort = "Category asc, Name asc, Ship asc, Class asc, rating asc"
        Dim ResultsTable As DataTable
        ResultsTable = dv_stand.ToTable()
        Dim Topnode As TreeNode
        Dim SubNode As TreeNode

        DES_OutfitView.Nodes.Clear()
        For Each Rw As DataRow In ResultsTable.Rows
            'look for an existing main heading that fits this record
            Topnode = Searchnode(Rw(0).ToString, DES_OutfitView, False)
            If Topnode IsNot Nothing Then
                ' Entry text is name, mount, guidance and ship followed by [class-rating], and
                ' double spaces become single. E.g. name Laser, an empty mount, guidance G, ship
                ' S, class 2 and rating A give "Laser G S [2-A]".
                SubNode = New TreeNode(Replace(Rw(1).ToString & " " & Rw(2).ToString & " " & Rw(3).ToString & " " & Rw(4).ToString & " [" & Rw(5).ToString & "-" & Rw(6).ToString & "]", "  ", " "))
                Topnode.Nodes.Add(SubNode)
            Else
                Topnode = New TreeNode(Rw(0).ToString)
                SubNode = New TreeNode(Replace(Rw(1).ToString & " " & Rw(2).ToString & " " & Rw(3).ToString & " " & Rw(4).ToString & " [" & Rw(5).ToString & "-" & Rw(6).ToString & "]", "  ", " "))
                Topnode.Nodes.Add(SubNode)
                Topnode.ForeColor = Color.White
                DES_OutfitView.Nodes.Add(Topnode)
            End If
            ' DoEvents lets the form handle pending messages after each row, keeping the window
            ' responsive while a long list is built.
            Application.DoEvents()
        Next
        DES_OutfitView.ExpandAll()
        ' At least one heading exists here because AzMarketOutfit was non-zero.
        DES_OutfitView.SelectedNode = DES_OutfitView.Nodes(0)
    End Sub

    Public Sub Clear_DES_Market_Buttons()
        ' All five tab buttons are reset so that callers can highlight just the one they want
        ' afterwards.
        Button_Dehighlight(BTN_DES_Exports)
        Button_Dehighlight(BTN_DES_Imports)
        Button_Dehighlight(BTN_DES_Notes)
        Button_Dehighlight(BTN_DES_Outfitting)
        Button_Dehighlight(BTN_DES_Shipyard)
    End Sub

    Public Sub Sort_DES_Exports()
        Dim SortString As String
        ' When the table is Nothing, the previous Ar_DES_Export, AzDES_Export and scrollbar
        ' settings stay as they were.
        If IsNothing(Table_DES_Exports) = False Then
            Dim dv As DataView = Table_DES_Exports.DefaultView
            SortString = ""
            ' The checks run in the order name, balance, price, stock, and each overwrites
            ' SortString, so the last true flag wins; all four share DES_SRT_Export_Dir. With no
            ' flag set the sort is empty and the rows keep their build order.
            If DES_SRT_Export_Name = True Then
                If DES_SRT_Export_Dir = 0 Then
                    SortString = "GoodName ASC"
                Else
                    SortString = "GoodName DESC"
                End If
            End If
            If DES_SRT_Export_Balance = True Then
                If DES_SRT_Export_Dir = 0 Then
                    SortString = "GoodBalance ASC"
                Else
                    SortString = "GoodBalance DESC"
                End If
            End If
            If DES_SRT_Export_Price = True Then
                If DES_SRT_Export_Dir = 0 Then
                    SortString = "GoodPrice ASC"
                Else
                    SortString = "GoodPrice DESC"
                End If
            End If
            If DES_SRT_Export_Stock = True Then
                If DES_SRT_Export_Dir = 0 Then
                    SortString = "GoodStock ASC"
                Else
                    SortString = "GoodStock DESC"
                End If
            End If
            dv.Sort = SortString
            Dim CopyTable As DataTable
            CopyTable = dv.ToTable
            AzDES_Export = CopyTable.Rows.Count
            ' Column 0 is unused; columns 1 to 5 hold category, name, stock, price and balance,
            ' taken from table columns 4, 0, 1, 2 and 3. With zero rows the bounds are 0 to -1,
            ' which gives an empty array.
            Ar_DES_Export = New Object(0 To AzDES_Export - 1, 0 To 5) {}
            Dim Ct As Integer
            Ct = 0
            For Each r As DataRow In CopyTable.Rows
                Ar_DES_Export(Ct, 1) = CInt(r(4).ToString)
                Ar_DES_Export(Ct, 2) = r(0).ToString
                Ar_DES_Export(Ct, 3) = CInt(r(1).ToString)
                Ar_DES_Export(Ct, 4) = CInt(r(2).ToString)
                Ar_DES_Export(Ct, 5) = CInt(r(3).ToString)
                Ct += 1
            Next
            ' Beyond ten rows the maximum is the excess, e.g. 25 rows give 15; ten or fewer give
            ' 0. The position returns to 0 after every sort.
            If AzDES_Export > 10 Then
                DES_SB_Export.Maximum = AzDES_Export - 10
            Else
                DES_SB_Export.Maximum = 0
            End If
            DES_SB_Export.Value = 0

        End If
    End Sub

    Public Sub Sort_DES_Imports()
        Dim SortString As String
        ' Works like Sort_DES_Exports, but with the import table, flags and scrollbar; the last
        ' true flag again decides the sort column.
        If IsNothing(Table_DES_Imports) = False Then
            Dim dv As DataView = Table_DES_Imports.DefaultView
            SortString = ""
            If DES_SRT_Import_Name = True Then
                If DES_SRT_Import_Dir = 0 Then
                    SortString = "GoodName ASC"
                Else
                    SortString = "GoodName DESC"
                End If
            End If
            If DES_SRT_Import_Balance = True Then
                If DES_SRT_Import_Dir = 0 Then
                    SortString = "GoodBalance ASC"
                Else
                    SortString = "GoodBalance DESC"
                End If
            End If
            If DES_SRT_Import_Price = True Then
                If DES_SRT_Import_Dir = 0 Then
                    SortString = "GoodPrice ASC"
                Else
                    SortString = "GoodPrice DESC"
                End If
            End If
            If DES_SRT_Import_Stock = True Then
                If DES_SRT_Import_Dir = 0 Then
                    SortString = "GoodStock ASC"
                Else
                    SortString = "GoodStock DESC"
                End If
            End If
            dv.Sort = SortString
            Dim CopyTable As DataTable
            CopyTable = dv.ToTable
            AzDES_Import = CopyTable.Rows.Count
            ' Ar_DES_Import uses the same column layout as Ar_DES_Export: category, name, stock,
            ' price, balance in columns 1 to 5.
            Ar_DES_Import = New Object(0 To AzDES_Import - 1, 0 To 5) {}
            Dim Ct As Integer
            Ct = 0
            For Each r As DataRow In CopyTable.Rows
                Ar_DES_Import(Ct, 1) = CInt(r(4).ToString)
                Ar_DES_Import(Ct, 2) = r(0).ToString
                Ar_DES_Import(Ct, 3) = CInt(r(1).ToString)
                Ar_DES_Import(Ct, 4) = CInt(r(2).ToString)
                Ar_DES_Import(Ct, 5) = CInt(r(3).ToString)
                Ct += 1
            Next
            If AzDES_Import > 10 Then
                DES_SB_Import.Maximum = AzDES_Import - 10
            Else
                DES_SB_Import.Maximum = 0
            End If
            DES_SB_Import.Value = 0

        End If
    End Sub

    Public Sub Hide_DES_Frames()
        ' Every market frame is hidden, so Show_DES_StationDetails starts from a blank view before
        ' it opens any frame.
        FRM_DES_Exports.Visible = False
        FRM_DES_Imports.Visible = False
        FRM_DES_Notes.Visible = False
        FRM_DES_Outfitting.Visible = False
        FRM_DES_Shipyard.Visible = False
    End Sub

End Class
