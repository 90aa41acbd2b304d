' Builds and displays one station's market lists on the trade overview form. Calc_POS_Exports and
' Calc_POS_Imports turn the form-level price, stock and goods arrays for Current_MarketID into
' DataTables, and reset that list's sort flags. Sort_POS_Exports and Sort_POS_Imports order those
' tables by the flags, copy them into Ar_POS_Export and Ar_POS_Import, and reset the scroll bars.
' The calc routines must run before the sort routines, and a table left as Nothing makes its sort
' do nothing. Calc_POS_Outfitting fills a category tree of modules, and Show_POS_StationDetails
' sets the order in which the station view is refreshed.
Imports System.Data.SQLite
Imports System.Drawing
Imports System.Security.Cryptography
Imports Newtonsoft.Json
Imports System.Data

Partial Public Class Panel_Trade_Overview
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Runs the refresh in a fixed order: all frames are hidden first, and each list is sorted
    ''' before its Show routine so the arrays and scroll bar ranges are current. The exports tab is
    ''' opened only when Current.MarketID is nonzero; otherwise every frame stays hidden and no tab
    ''' button is highlighted.
    ''' </summary>
    Public Sub Show_POS_StationDetails(ByVal marketID As Integer)
        Call Hide_POS_Frames()
        Call Sort_POS_Exports()
        Call POS_Exports_Color_SRT_Buttons()
        Call Show_POS_Exports()
        Call Sort_POS_Imports()
        Call POS_Imports_Color_SRT_Buttons()
        Call Show_POS_Imports()
        Call Show_POS_Outfitting()
        Call Show_POS_Shipyard()
        Call Show_POS_Notes()

        ' Both scroll bars are shown even for short lists; the sort routines have already set
        ' their Maximum to 0 when a list has ten rows or fewer.
        POS_SB_Export.Visible = True
        POS_SB_Export.BackColor = VELRELIN_Color_Dark
        POS_SB_Import.Visible = True
        POS_SB_Import.BackColor = VELRELIN_Color_Dark

        ' All five tab buttons are dehighlighted before the exports button gets the highlight
        ' colours, so only one tab looks active.
        Call Clear_POS_Market_Buttons()

        If Current.MarketID <> 0 Then
            BTN_POS_Exports.BackColor = VELRELIN_Color
            BTN_POS_Exports.ForeColor = Color.Black
            FRM_POS_Exports.Visible = True
        End If

    End Sub
    ''' <summary>
    ''' Rebuilds Table_POS_Exports for Current_MarketID from goods with a nonzero buy price and
    ''' nonzero stock, plus the market's rare goods. Each row holds name, stock, price, balance and
    ''' a fifth value taken from column 3 of the goods or rares row. With no market, a zero in
    ''' column 7 of the market row, or any exception, the table becomes Nothing.
    ''' </summary>
    Public Sub Calc_POS_Exports()

        Dim ArTMP As Object
        Dim Counter As Integer

        Try

            Table_POS_Exports = New DataTable
            Table_POS_Exports.Columns.Add("GoodName")
            Table_POS_Exports.Columns.Add("GoodStock", GetType(System.Int32))
            Table_POS_Exports.Columns.Add("GoodPrice", GetType(System.Int32))
            Table_POS_Exports.Columns.Add("GoodBalance", GetType(System.Int32))
            Table_POS_Exports.Columns.Add("GoodCat", GetType(System.Int32))

            If Current_MarketID <> 0 Then
                If Ar_DBRegMarkets(Current_MarketID, 7) <> 0 Then
                    ' Goods
                    ReDim ArTMP(AzGoods + 1, 4)
                    ' ArTMP was sized AzGoods + 2 rows (0 to AzGoods + 1), enough for every good
                    ' plus the two rows a 1120 or 1123 market adds; Counter starts at 0 and is the
                    ' next free row.
                    For i = 1 To AzGoods
                        ' Both the buy price and the stock must be nonzero, so a price with zero
                        ' stock is left out.
                        If ArData_Buy(i, Current_MarketID) <> 0 And ArData_Stock(i, Current_MarketID) <> 0 Then        ' Prüfen op Produktionsgüter
                            ArTMP(Counter, 1) = Ar_DBGoods(i, 1)                                                             ' ID
                            ArTMP(Counter, 2) = ArData_Buy(i, Current_MarketID)                                          ' Price
                            ' Balance is the buy price minus column 4 of the goods row: price 520
                            ' against 480 gives 40.
                            ArTMP(Counter, 3) = ArData_Buy(i, Current_MarketID) - Ar_DBGoods(i, 4)                      ' Balance
                            ArTMP(Counter, 4) = ArData_Stock(i, Current_MarketID)
                            Counter = Counter + 1
                        End If
                    Next i
                    ' Rares
                    If Ar_DBRegMarkets(Current_MarketID, 20) <> 0 Then
                        ' Column 20 of the market row holds a rare-good ID. The values 1120 and
                        ' 1123 each add two fixed rares rows. Any other nonzero ID adds the rare
                        ' at ID minus 1000, so 1045 reads rares row 45.
                        If Ar_DBRegMarkets(Current_MarketID, 20) = 1120 Then
                            ArTMP(Counter, 1) = Ar_DBRares(10, 1)
                            ArTMP(Counter, 2) = Ar_DBRares(10, 4)
                            ' Rares get balance -99999 and stock -1 as markers, so an ascending
                            ' balance sort puts them at the top.
                            ArTMP(Counter, 3) = -99999
                            ArTMP(Counter, 4) = -1
                            Counter = Counter + 1
                            ArTMP(Counter, 1) = Ar_DBRares(64, 1)
                            ArTMP(Counter, 2) = Ar_DBRares(64, 4)
                            ArTMP(Counter, 3) = -99999
                            ArTMP(Counter, 4) = -1
                            Counter = Counter + 1
                        ElseIf Ar_DBRegMarkets(Current_MarketID, 20) = 1123 Then
                            ArTMP(Counter, 1) = Ar_DBRares(122, 1)
                            ArTMP(Counter, 2) = Ar_DBRares(122, 4)
                            ArTMP(Counter, 3) = -99999
                            ArTMP(Counter, 4) = -1
                            Counter = Counter + 1
                            ArTMP(Counter, 1) = Ar_DBRares(18, 1)
                            ArTMP(Counter, 2) = Ar_DBRares(18, 4)
                            ArTMP(Counter, 3) = -99999
                            ArTMP(Counter, 4) = -1
                            Counter = Counter + 1
                        Else
                            ' Here the market's own value becomes the ID, so it must exceed 1000
                            ' for the name lookup below to take the rares branch.
                            ArTMP(Counter, 1) = Ar_DBRegMarkets(Current_MarketID, 20)
                            ArTMP(Counter, 2) = Ar_DBRares(Ar_DBRegMarkets(Current_MarketID, 20) - 1000, 4)
                            ArTMP(Counter, 3) = -99999
                            ArTMP(Counter, 4) = -1
                            Counter = Counter + 1
                        End If
                    End If

                    ' Only rows 0 to Counter-1 were filled. IDs above 1000 are rares, looked up at
                    ' ID minus 1000 and shown in upper case. Other IDs index Ar_DBGoods directly,
                    ' which assumes a good's ID equals its row index.
                    For i = 0 To Counter - 1
                        Dim Cat As Integer
                        Dim Catname As String
                        Dim Balance As Integer
                        Cat = ArTMP(i, 1)
                        If Cat > 1000 Then
                            Catname = UCase(Ar_DBRares(Cat - 1000, 2))
                            Balance = Ar_DBRares(Cat - 1000, 3)
                        Else
                            Catname = Ar_DBGoods(Cat, 2)
                            Balance = Ar_DBGoods(Cat, 3)
                        End If
                        ' Values follow the table's column order: name, stock, price, balance,
                        ' then the column 3 value into GoodCat.
                        Table_POS_Exports.Rows.Add(Catname, ArTMP(i, 4), ArTMP(i, 2), ArTMP(i, 3), Balance)
                    Next i
                    ' New exports default to balance ascending (Dir 0), which with the -99999
                    ' markers lists rares first.
                    POS_SRT_Export_Balance = True
                    POS_SRT_Export_Dir = 0
                    POS_SRT_Export_Name = False
                    POS_SRT_Export_Price = False
                    POS_SRT_Export_Stock = False
                    POS_Export_ready = True
                Else
                    ' A Nothing table makes Sort_POS_Exports skip its work, which leaves
                    ' Ar_POS_Export as it was.
                    Table_POS_Exports = Nothing
                End If
            Else
                Table_POS_Exports = Nothing
            End If
        Catch EX As Exception
            Table_POS_Exports = Nothing
        End Try
        ' This is set outside the Try, so the flag is True after a success, an empty market or an
        ' exception alike.
        POS_Export_ready = True

    End Sub
    ''' <summary>
    ''' Builds the imports table the same way as Calc_POS_Exports, but from goods with a sell price
    ''' above 0. Stock is copied but not required, and no rares are added.
    ''' </summary>
    Public Sub Calc_POS_Imports()

        Dim ArTMP As Object
        Dim Counter As Integer
        Try
            Table_POS_Imports = New DataTable
            Table_POS_Imports.Columns.Add("GoodName")
            Table_POS_Imports.Columns.Add("GoodStock", GetType(System.Int32))
            Table_POS_Imports.Columns.Add("GoodPrice", GetType(System.Int32))
            Table_POS_Imports.Columns.Add("GoodBalance", GetType(System.Int32))
            Table_POS_Imports.Columns.Add("GoodCat", GetType(System.Int32))

            If Current_MarketID <> 0 Then
                If Ar_DBRegMarkets(Current_MarketID, 7) <> 0 Then
                    ' Goods
                    ReDim ArTMP(AzGoods - 1, 4)
                    ' ArTMP holds AzGoods rows (0 to AzGoods-1), exactly one per good, since no
                    ' rares are appended.
                    For i = 1 To AzGoods
                        If ArData_Sell(i, Current_MarketID) > 0 Then        ' Prüfen op Produktionsgüter
                            ArTMP(Counter, 1) = Ar_DBGoods(i, 1)                                                             ' ID
                            ArTMP(Counter, 2) = ArData_Sell(i, Current_MarketID)                                          ' Price
                            ' Balance is the sell price minus column 4 of the goods row: 300
                            ' against 350 gives -50.
                            ArTMP(Counter, 3) = ArData_Sell(i, Current_MarketID) - Ar_DBGoods(i, 4)                      ' Balance
                            ArTMP(Counter, 4) = ArData_Stock(i, Current_MarketID)
                            Counter = Counter + 1
                        End If
                    Next i
                    For i = 0 To Counter - 1
                        Dim Cat As Integer
                        Cat = ArTMP(i, 1)
                        ' Goods are looked up by ID, so a good's ID must equal its row index in
                        ' Ar_DBGoods.
                        Table_POS_Imports.Rows.Add(Ar_DBGoods(Cat, 2), ArTMP(i, 4), ArTMP(i, 2), ArTMP(i, 3), Ar_DBGoods(Cat, 3))
                    Next i
                    ' Imports default to balance descending (Dir 1), so the highest balance is
                    ' listed first.
                    POS_SRT_Import_Balance = True
                    POS_SRT_Import_Dir = 1
                    POS_SRT_Import_Name = False
                    POS_SRT_Import_Price = False
                    POS_SRT_Import_Stock = False
                    POS_Import_ready = True
                    POS_Im_SortID = 0
                    POS_IM_Sort_Dir = 1
                    POS_Im_SortID = 0
                    POS_IM_Sort_Dir = 0

                Else
                    ' As with exports, a Nothing table means Sort_POS_Imports leaves Ar_POS_Import
                    ' untouched.
                    Table_POS_Imports = Nothing
                End If
            Else
                Table_POS_Imports = Nothing
            End If
        Catch EX As Exception
            Table_POS_Imports = Nothing
        End Try
        ' This is set whether the build succeeded, found no market or threw.
        POS_Import_ready = True

    End Sub
    ''' <summary>
    ''' Rebuilds POS_OutfitView from Ar_MarketOutfit rows 1 to AzMarketOutfit, with one root node
    ''' per category and the modules as its children. An empty list only clears the tree, which also
    ''' keeps the Nodes(0) selection at the end from failing.
    ''' </summary>
    Public Sub Calc_POS_Outfitting()

        If AzMarketOutfit = 0 Then
            POS_OutfitView.Nodes.Clear()
            Exit Sub
        End If

        ' Daten aufbereiten und Array fürs TreeView
        Dim OutfitTable As DataTable = New DataTable

        ' These columns are filled from Ar_MarketOutfit columns 2 to 8 in this order, and the item
        ' indices 0 to 6 used below depend on that order.
        OutfitTable.Columns.Add("Category")
        OutfitTable.Columns.Add("Name")
        OutfitTable.Columns.Add("Mount")
        OutfitTable.Columns.Add("Guidance")
        OutfitTable.Columns.Add("Ship")
        OutfitTable.Columns.Add("Class")
        OutfitTable.Columns.Add("Rating")

        'insert data into table from module array
        For i As Int64 = 1 To AzMarketOutfit
            OutfitTable.Rows.Add(Ar_MarketOutfit(i, 2), Ar_MarketOutfit(i, 3), Ar_MarketOutfit(i, 4), Ar_MarketOutfit(i, 5), Ar_MarketOutfit(i, 6), Ar_MarketOutfit(i, 7), Ar_MarketOutfit(i, 8))
        Next


        'sort the table
        dv_stand = OutfitTable.DefaultView
        ' Sorting by category first keeps each category's modules together, and the other keys set
        ' the child order because children are added in row order.
        dv_stand.Sort = "Category asc, Name asc, Ship asc, Class asc, rating asc"

        Dim x As DataTable = dv_stand.ToTable

        ' The tree is cleared only after sorting, so it is rebuilt from scratch on every call.
        POS_OutfitView.Nodes.Clear()

        For Each row As DataRow In x.Rows()
            Dim root As System.Windows.Forms.TreeNode
            Dim child As System.Windows.Forms.TreeNode
            ' Searchnode looks for a node with the category text; Nothing means this is the
            ' category's first row, so a new root is created.
            root = Searchnode(row.Item(0).ToString, POS_OutfitView, False)
            If root IsNot Nothing Then
                ' Child text is "Name Mount Guidance Ship [Class-Rating]". Replace turns each
                ' double space left by an empty field into one, so A, B, empty, C, 2, E gives "A B
                ' C [2-E]", then "A B C [2-E]".
                child = New TreeNode(Replace(row.Item(1).ToString + " " + row.Item(2).ToString + " " + row.Item(3).ToString + " " + row.Item(4).ToString + " [" + row.Item(5).ToString + "-" + row.Item(6).ToString + "]", "  ", " "))
                root.Nodes.Add(child)
            Else
                root = New TreeNode(row.Item(0).ToString)
                child = New TreeNode(Replace(row.Item(1).ToString + " " + row.Item(2).ToString + " " + row.Item(3).ToString + " " + row.Item(4).ToString + " [" + row.Item(5).ToString + "-" + row.Item(6).ToString + "]", "  ", " "))
                root.Nodes.Add(child)
                ' Only root nodes get white text; children keep the tree's default colour.
                root.ForeColor = Color.White
                POS_OutfitView.Nodes.Add(root)
            End If
            ' Lets the form repaint and handle input between rows while a long list is built.
            Application.DoEvents()
        Next


        ' Nodes(0) exists here because AzMarketOutfit was nonzero, so at least one root was added.
        POS_OutfitView.ExpandAll()
        POS_OutfitView.SelectedNode = POS_OutfitView.Nodes(0)

    End Sub
    ''' <summary>
    ''' Resets the five tab buttons to their plain look, and callers highlight the active tab
    ''' afterwards.
    ''' </summary>
    Public Sub Clear_POS_Market_Buttons()
        Call Button_Dehighlight(BTN_POS_Exports)
        Call Button_Dehighlight(BTN_POS_Imports)
        Call Button_Dehighlight(BTN_POS_Notes)
        Call Button_Dehighlight(BTN_POS_Outfitting)
        Call Button_Dehighlight(BTN_POS_Shipyard)
    End Sub
    ''' <summary>
    ''' Turns the sort flags into a DataView sort string, copies the sorted rows into Ar_POS_Export
    ''' and resets the export scroll bar. The flags are checked in the order name, balance, price,
    ''' stock, each overwriting sortString, so the last True one wins. With none True the string
    ''' stays empty and insertion order is kept. Dir 0 means ASC and any other value means DESC.
    ''' </summary>
    Public Sub Sort_POS_Exports()
        If IsNothing(Table_POS_Exports) = False Then
            Dim view As DataView = Table_POS_Exports.DefaultView
            Dim sortString As String = ""
            Dim counter As Integer
            Dim ExportsTable As DataTable

            If POS_SRT_Export_Name = True Then
                If POS_SRT_Export_Dir = 0 Then
                    sortString = "GoodName ASC"
                Else
                    sortString = "GoodName DESC"
                End If
            End If

            If POS_SRT_Export_Balance = True Then
                If POS_SRT_Export_Dir = 0 Then
                    sortString = "GoodBalance ASC"
                Else
                    sortString = "GoodBalance DESC"
                End If
            End If

            If POS_SRT_Export_Price = True Then
                If POS_SRT_Export_Dir = 0 Then
                    sortString = "GoodPrice ASC"
                Else
                    sortString = "GoodPrice DESC"
                End If
            End If

            If POS_SRT_Export_Stock = True Then
                If POS_SRT_Export_Dir = 0 Then
                    sortString = "GoodStock ASC"
                Else
                    sortString = "GoodStock DESC"
                End If
            End If

            view.Sort = sortString
            ExportsTable = view.ToTable

            ' With zero rows, ReDim gets an upper bound of -1, which in VB yields an empty array,
            ' and the loop below does nothing.
            AzPOS_Export = ExportsTable.Rows.Count
            ReDim Ar_POS_Export(AzPOS_Export - 1, 5)
            For Each r As DataRow In ExportsTable.Rows
                ' Array columns are 1 GoodCat, 2 name, 3 stock, 4 price and 5 balance; column 0 is
                ' not filled here.
                Ar_POS_Export(counter, 1) = CInt(r(4).ToString)
                Ar_POS_Export(counter, 2) = r(0).ToString
                Ar_POS_Export(counter, 3) = CInt(r(1).ToString)
                Ar_POS_Export(counter, 4) = CInt(r(2).ToString)
                Ar_POS_Export(counter, 5) = CInt(r(3).ToString)
                counter = counter + 1
            Next

            ' Ten rows form the visible window, so the bar ranges over the extra rows: 25 rows
            ' give Maximum 15, and 10 or fewer give 0.
            If AzPOS_Export > 10 Then
                POS_SB_Export.Maximum = AzPOS_Export - 10
            Else
                POS_SB_Export.Maximum = 0
            End If
            ' Value returns to 0 so the list starts at its top after every sort.
            POS_SB_Export.Value = 0
        End If

    End Sub
    ''' <summary>
    ''' Works like Sort_POS_Exports but on the imports table, Ar_POS_Import and POS_SB_Import, with
    ''' the same last-flag-wins order and Dir 0 = ASC rule.
    ''' </summary>
    Public Sub Sort_POS_Imports()
        If IsNothing(Table_POS_Imports) = False Then
            Dim view As DataView = Table_POS_Imports.DefaultView
            Dim sortString As String = ""
            Dim counter As Integer
            Dim ImportsTable As DataTable

            If POS_SRT_Import_Name = True Then
                If POS_SRT_Import_Dir = 0 Then
                    sortString = "GoodName ASC"
                Else
                    sortString = "GoodName DESC"
                End If
            End If

            If POS_SRT_Import_Balance = True Then
                If POS_SRT_Import_Dir = 0 Then
                    sortString = "GoodBalance ASC"
                Else
                    sortString = "GoodBalance DESC"
                End If
            End If

            If POS_SRT_Import_Price = True Then
                If POS_SRT_Import_Dir = 0 Then
                    sortString = "GoodPrice ASC"
                Else
                    sortString = "GoodPrice DESC"
                End If
            End If

            If POS_SRT_Import_Stock = True Then
                If POS_SRT_Import_Dir = 0 Then
                    sortString = "GoodStock ASC"
                Else
                    sortString = "GoodStock DESC"
                End If
            End If

            view.Sort = sortString
            ImportsTable = view.ToTable

            AzPOS_Import = ImportsTable.Rows.Count
            ' An empty table gives ReDim(-1, 5), which is an empty array, and AzPOS_Import is 0.
            ReDim Ar_POS_Import(AzPOS_Import - 1, 5)
            For Each r As DataRow In ImportsTable.Rows
                Ar_POS_Import(counter, 1) = CInt(r(4).ToString)
                Ar_POS_Import(counter, 2) = r(0).ToString
                Ar_POS_Import(counter, 3) = CInt(r(1).ToString)
                Ar_POS_Import(counter, 4) = CInt(r(2).ToString)
                Ar_POS_Import(counter, 5) = CInt(r(3).ToString)
                counter = counter + 1
            Next

            ' The same ten-row window applies here: 12 rows give Maximum 2.
            If AzPOS_Import > 10 Then
                POS_SB_Import.Maximum = AzPOS_Import - 10
            Else
                POS_SB_Import.Maximum = 0
            End If
            POS_SB_Import.Value = 0
        End If

    End Sub
    ''' <summary>
    ''' Hides all five tab frames; Show_POS_StationDetails calls this first so that only the tab it
    ''' reveals afterwards is visible.
    ''' </summary>
    Public Sub Hide_POS_Frames()
        FRM_POS_Exports.Visible = False
        FRM_POS_Imports.Visible = False
        FRM_POS_Notes.Visible = False
        FRM_POS_Outfitting.Visible = False
        FRM_POS_Shipyard.Visible = False
    End Sub
End Class
