' Fills and drives the market-data panels of the navigation form: the outfitting tree, the
' scrollable nine-row import and export lists, their column sorting, and the buttons that open the
' notes, shipyard, outfitting and import panels. Row data comes from shared arrays and counts
' (Ar_MarketOutfit/AzMarketOutfit, Ar_MDD_Import/AzMDD_Import, Ar_MDD_Export/AzMDD_Export) filled
' elsewhere; these routines only reorder and display them. A sort click updates the sort id and
' direction fields, Display_sort_* reorders the array and resets the scroll bar to zero, and the
' matching *_Update call then repaints the label rows from that offset. The button handlers do
' nothing while MD_MarketID is 0.
Imports System.Data

Partial Public Class Panel_Navigation
    Inherits System.Windows.Forms.Form

#Region "MARKET DATA DISPLAY"

    ''' <summary>
    ''' Rebuilds MDD_OutfitView as a two-level tree, with one top node per category and one child
    ''' per outfit item, from Ar_MarketOutfit rows 1 to AzMarketOutfit, columns 2 to 8. An empty
    ''' count just clears the tree.
    ''' </summary>
    Public Sub Fill_MDD_Outfitview()
        If AzMarketOutfit = 0 Then
            MDD_OutfitView.Nodes.Clear()
            Exit Sub
        End If
        Dim dt As New DataTable
        'Setting up headers
        dt.Columns.Add("Category")
        dt.Columns.Add("Name")
        dt.Columns.Add("Mount")
        dt.Columns.Add("Guidance")
        dt.Columns.Add("Ship")
        dt.Columns.Add("Class")
        dt.Columns.Add("Rating")

        'adding items to table
        Dim jy As Long
        ' Rows are read 1-based here; DoEvents keeps the form responsive while many rows are
        ' loaded.
        For jy = 1 To AzMarketOutfit
            Application.DoEvents()
            ' Category is upper-cased, so spellings that differ only in case sort together and
            ' produce the same node text.
            dt.Rows.Add(UCase(Ar_MarketOutfit(jy, 2)), Ar_MarketOutfit(jy, 3), Ar_MarketOutfit(jy, 4), Ar_MarketOutfit(jy, 5), Ar_MarketOutfit(jy, 6), Ar_MarketOutfit(jy, 7), Ar_MarketOutfit(jy, 8))
        Next
        'Sort this table
        dv_stand = dt.DefaultView
        ' Mount and Guidance are not sort keys. Sorting by Category first keeps each category's
        ' rows together, so children are added in sorted order under their parent.
        dv_stand.Sort = "Category asc, Name asc, Ship asc, Class asc, Rating asc"
        Dim dt_dvtostand As DataTable = dv_stand.ToTable

        MDD_OutfitView.Nodes.Clear()
        Dim Cnode1, CNode2 As TreeNode
        For Each row As DataRow In dt_dvtostand.Rows
            Application.DoEvents()
            ' When Searchnode returns a node, the item goes under it. Otherwise a new white top
            ' node is created, so the first row of each category creates its parent.
            Cnode1 = Searchnode(row(0).ToString, MDD_OutfitView, False)

            If Not Cnode1 Is Nothing Then
                ' Child text is Name Mount Guidance Ship [Class-Rating]. Replace collapses a
                ' double space left by one empty field: Name "A", Mount "", Guidance "G", Ship
                ' "S", Class 3, Rating "C" gives "A  G S [3-C]" and then "A G S [3-C]".
                CNode2 = New TreeNode(Replace(row(1).ToString & " " & row(2).ToString & " " & row(3).ToString & " " & row(4).ToString & " [" & row(5).ToString & "-" & row(6).ToString & "]", "  ", " ", 1))
                Cnode1.Nodes.Add(CNode2)

            Else
                Cnode1 = New TreeNode(row(0).ToString)
                CNode2 = New TreeNode(Replace(row(1).ToString & " " & row(2).ToString & " " & row(3).ToString & " " & row(4).ToString & " [" & row(5).ToString & "-" & row(6).ToString & "]", "  ", " ", 1))
                Cnode1.Nodes.Add(CNode2)
                Cnode1.ForeColor = Color.White
                MDD_OutfitView.Nodes.Add(Cnode1)

            End If
        Next
        MDD_OutfitView.ExpandAll()
        ' Nodes(0) exists here because the count was above zero, so at least one category node was
        ' added.
        MDD_OutfitView.SelectedNode = MDD_OutfitView.Nodes(0)
    End Sub


    ''' <summary>
    ''' Moves the export scroll bar by exactly one step per wheel event in the wheel's direction,
    ''' then repaints the rows. inc is the notch count with its sign flipped (Delta -120 gives 1,
    ''' +120 gives -1) and is used only in the bound checks, so Value stays within Minimum..Maximum.
    ''' </summary>
    Private Sub FRM_MDD_Exports_MouseWheel(sender As Object, e As MouseEventArgs) Handles FRM_MDD_Exports.MouseWheel
        If MDD_SB_Export.Enabled = True Then
            Dim inc As Integer = e.Delta / -120
            Dim nv As Long = MDD_SB_Export.Value
            ' Wheel down scrolls toward later rows: with Value 4 and Maximum 5 it becomes 5, and
            ' at 5 it stays.
            If e.Delta < 0 Then
                If nv + inc <= MDD_SB_Export.Maximum Then
                    If nv + 1 > MDD_SB_Export.Maximum Then
                        Exit Sub
                    Else
                        MDD_SB_Export.Value += 1
                    End If
                Else
                    Exit Sub
                End If
            End If
            ' Wheel up scrolls back one row, never below Minimum.
            If e.Delta > 0 Then
                If nv + inc >= MDD_SB_Export.Minimum Then
                    If nv - 1 < MDD_SB_Export.Minimum Then
                        Exit Sub
                    Else
                        MDD_SB_Export.Value -= 1
                    End If
                Else
                    Exit Sub
                End If
            End If
            ' Also runs when Delta is 0, repainting without moving.
            MDD_SB_Export_Update()
        End If
    End Sub

    ''' <summary>
    ''' Dragging or clicking the scroll bar repaints the visible export rows from the new offset.
    ''' </summary>
    Private Sub MDD_SB_Export_Scroll(sender As Object, e As ScrollEventArgs) Handles MDD_SB_Export.Scroll
        MDD_SB_Export_Update()
    End Sub


#Region "IMPORTS"

    ''' <summary>
    ''' Same one-step wheel scrolling as the export list, applied to the import scroll bar and rows.
    ''' </summary>
    Private Sub FRM_MDD_Imports_MouseWheel(sender As Object, e As MouseEventArgs) Handles FRM_MDD_Imports.MouseWheel
        If MDD_SB_Import.Enabled = True Then
            Dim inc As Integer = e.Delta / -120
            Dim nv As Long = MDD_SB_Import.Value
            If e.Delta < 0 Then
                If nv + inc <= MDD_SB_Import.Maximum Then
                    If nv + 1 > MDD_SB_Import.Maximum Then
                        Exit Sub
                    Else
                        MDD_SB_Import.Value += 1
                    End If
                Else
                    Exit Sub
                End If
            End If
            If e.Delta > 0 Then
                If nv + inc >= MDD_SB_Import.Minimum Then
                    If nv - 1 < MDD_SB_Import.Minimum Then
                        Exit Sub
                    Else
                        MDD_SB_Import.Value -= 1
                    End If
                Else
                    Exit Sub
                End If
            End If
            MDD_SB_Import_Update()
        End If
    End Sub

    Private Sub MDD_SB_Import_Scroll(sender As Object, e As ScrollEventArgs) Handles MDD_SB_Import.Scroll
        MDD_SB_Import_Update()
    End Sub

    ''' <summary>
    ''' Repaints the nine export rows (labels MDD_Ex1..9, MDD_Discount1..9, MDD_Ex_Balance1..9) from
    ''' the 0-based Ar_MDD_Export. Label slot g - sbval shows array row g - 1, so with scroll value
    ''' 3, slots 1..9 show rows 3..11; slots past AzMDD_Export are hidden.
    ''' </summary>
    Private Sub MDD_SB_Export_Update()
        Dim contname As String = "MDD_Ex"
        Dim contname2 As String = "MDD_Discount"
        Dim contname3 As String = "MDD_Ex_Balance"
        Dim sbval As Integer = MDD_SB_Export.Value
        Dim g As Long
        For g = 1 + sbval To 9 + sbval
            Application.DoEvents()
            ' Controls.Find searches nested containers. Element 0 is used directly, so each
            ' numbered label must exist on the form.
            Dim MDD_EX_Label As Control() = Controls.Find(contname & CStr(g - sbval), True)
            Dim MDD_Discount_Label As Control() = Controls.Find(contname2 & CStr(g - sbval), True)
            Dim MDD_Ex_Balance_Label As Control() = Controls.Find(contname3 & CStr(g - sbval), True)
            If g <= AzMDD_Export Then
                MDD_EX_Label(0).Text = UCase(Ar_MDD_Export(g - 1, 1))
                MDD_EX_Label(0).Visible = True
                ' Column 2 is shown with thousands separators, e.g. 12345 becomes "12,345 CR.".
                MDD_Discount_Label(0).Text = Format(Ar_MDD_Export(g - 1, 2), "##,##0") & " CR."
                MDD_Discount_Label(0).Visible = True
                ' A positive column 3 gets an explicit "+". Zero or a negative value is printed as
                ' is, with its own "-", unless column 5 is above 1000; then the amount is replaced
                ' by "--- CR.".
                If Ar_MDD_Export(g - 1, 3) > 0 Then
                    MDD_Ex_Balance_Label(0).Text = "+" & Format(Ar_MDD_Export(g - 1, 3), "##,##0") & " CR."
                    MDD_Ex_Balance_Label(0).Visible = True
                Else
                    If Ar_MDD_Export(g - 1, 5) > 1000 Then
                        MDD_Ex_Balance_Label(0).Text = "--- CR."
                    Else
                        MDD_Ex_Balance_Label(0).Text = Format(Ar_MDD_Export(g - 1, 3), "##,##0") & " CR."
                    End If
                    MDD_Ex_Balance_Label(0).Visible = True
                End If
                ' Column 5 above 1000 paints the whole row gold; otherwise the row uses
                ' VELRELIN_Color. The colour is set on every pass because the same labels show
                ' different rows as the list scrolls.
                If Ar_MDD_Export(g - 1, 5) > 1000 Then
                    MDD_EX_Label(0).ForeColor = Color.Gold
                    MDD_Discount_Label(0).ForeColor = Color.Gold
                    MDD_Ex_Balance_Label(0).ForeColor = Color.Gold
                Else
                    MDD_EX_Label(0).ForeColor = VELRELIN_Color
                    MDD_Discount_Label(0).ForeColor = VELRELIN_Color
                    MDD_Ex_Balance_Label(0).ForeColor = VELRELIN_Color
                End If
            Else
                MDD_EX_Label(0).Visible = False
                MDD_Discount_Label(0).Visible = False
                MDD_Ex_Balance_Label(0).Visible = False
            End If
        Next
    End Sub

    ''' <summary>
    ''' Import counterpart of MDD_SB_Export_Update, using the MDD_Im, MDD_Profit and MDD_Im_Balance
    ''' labels. It has no column 5 check, so balances are always printed and label colours are left
    ''' as they are.
    ''' </summary>
    Sub MDD_SB_Import_Update()
        Dim contname As String = "MDD_Im"
        Dim contname2 As String = "MDD_Profit"
        Dim contname3 As String = "MDD_Im_Balance"
        Dim sbval As Integer = MDD_SB_Import.Value
        Dim g As Long
        For g = 1 + sbval To 9 + sbval
            Application.DoEvents()
            Dim MDD_Im_Label As Control() = Controls.Find(contname & CStr(g - sbval), True)
            Dim MDD_Profit_Label As Control() = Controls.Find(contname2 & CStr(g - sbval), True)
            Dim MDD_Im_Balance_Label As Control() = Controls.Find(contname3 & CStr(g - sbval), True)
            If g <= AzMDD_Import Then
                MDD_Im_Label(0).Text = UCase(Ar_MDD_Import(g - 1, 1))
                MDD_Im_Label(0).Visible = True
                MDD_Profit_Label(0).Text = Format(Ar_MDD_Import(g - 1, 2), "##,##0") & " CR."
                MDD_Profit_Label(0).Visible = True
                If Ar_MDD_Import(g - 1, 3) > 0 Then
                    MDD_Im_Balance_Label(0).Text = "+" & Format(Ar_MDD_Import(g - 1, 3), "##,##0") & " CR."
                    MDD_Im_Balance_Label(0).Visible = True
                Else
                    MDD_Im_Balance_Label(0).Text = Format(Ar_MDD_Import(g - 1, 3), "##,##0") & " CR."
                    MDD_Im_Balance_Label(0).Visible = True
                End If
            Else
                MDD_Im_Label(0).Visible = False
                MDD_Profit_Label(0).Visible = False
                MDD_Im_Balance_Label(0).Visible = False
            End If
        Next
    End Sub

#End Region

    ''' <summary>
    ''' Reorders Ar_MDD_Import by the active sort column before the rows are repainted.
    ''' MDD_Im_SortID picks the column (0 uses column 3, 1 uses column 1, 2 uses column 2), and
    ''' MDD_Im_Sort_Dir picks the sign passed to ArrSort. With fewer than two rows, nothing changes,
    ''' not even the indicators or the scroll offset.
    ''' </summary>
    Private Sub Display_sort_MDD_IM()
        'since it is a grid they need to be reordered and as so the order of the various entries is important.
        'Contrary to the sort in edge it resolves as title (buttonID) ascending, direction descending
        If AzMDD_Import < 2 Then Exit Sub

        ' All indicators are hidden first, so only the active column's indicator remains visible.
        MDD_Im_Price_Sort_WD3.Visible = False
        MDD_Im_Balance_Sort_WD3.Visible = False
        MDD_Im_Goods_Sort_WD3.Visible = False

        ' Resets the list to the top. Setting Value in code does not raise the Scroll event, so
        ' callers repaint with MDD_SB_Import_Update afterwards.
        MDD_SB_Import.Value = 0
        'We set visibility depending on chosen id
        If MDD_Im_SortID = 0 Then
            MDD_Im_Balance_Sort_WD3.Visible = True
            If MDD_Im_Sort_Dir = 0 Then
                MDD_Im_Balance_Sort_WD3.Text = "q"
                ' AzMDD_Import - 1 is the highest row index under the 0-based layout read by
                ' MDD_SB_Import_Update.
                ArrSort(-3, Ar_MDD_Import, AzMDD_Import - 1) 'so we sort by increasing 
            Else
                MDD_Im_Balance_Sort_WD3.Text = "p"
                ArrSort(3, Ar_MDD_Import, AzMDD_Import - 1)
            End If
        End If
        If MDD_Im_SortID = 1 Then
            MDD_Im_Goods_Sort_WD3.Visible = True
            If MDD_Im_Sort_Dir = 0 Then
                MDD_Im_Goods_Sort_WD3.Text = "p"
                ArrSort(-1, Ar_MDD_Import, AzMDD_Import - 1) 'so we sort by increasing 
            Else
                MDD_Im_Goods_Sort_WD3.Text = "q"
                ArrSort(1, Ar_MDD_Import, AzMDD_Import - 1)
            End If
        End If
        If MDD_Im_SortID = 2 Then
            MDD_Im_Price_Sort_WD3.Visible = True
            If MDD_Im_Sort_Dir = 0 Then
                MDD_Im_Price_Sort_WD3.Text = "q"
                ArrSort(-2, Ar_MDD_Import, AzMDD_Import - 1) 'so we sort by increasing 
            Else
                MDD_Im_Price_Sort_WD3.Text = "p"
                ArrSort(2, Ar_MDD_Import, AzMDD_Import - 1)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Export version of Display_sort_MDD_IM with the same column mapping. Only the indicator
    ''' glyphs differ: balance with direction 0 shows "p" here but "q" on imports.
    ''' </summary>
    Private Sub Display_sort_MDD_EX()
        'since it is a grid they need to be reordered and as so the order of the various entries is important.
        'Contrary to the sort in edge it resolves as title (buttonID) ascending, direction descending
        If AzMDD_Export < 2 Then Exit Sub
        MDD_Ex_Price_Sort_WD3.Visible = False
        MDD_Ex_Balance_Sort_WD3.Visible = False
        MDD_Ex_Goods_Sort_WD3.Visible = False


        ' Back to the top of the list; the click handlers repaint through MDD_SB_Export_Update
        ' afterwards.
        MDD_SB_Export.Value = 0
        'We set visibility depending on chosen id
        If MDD_Ex_SortID = 0 Then
            MDD_Ex_Balance_Sort_WD3.Visible = True
            If MDD_Ex_Sort_Dir = 0 Then
                MDD_Ex_Balance_Sort_WD3.Text = "p"
                ArrSort(-3, Ar_MDD_Export, AzMDD_Export - 1) 'so we sort by increasing 
            Else
                MDD_Ex_Balance_Sort_WD3.Text = "q"
                ArrSort(3, Ar_MDD_Export, AzMDD_Export - 1)
            End If
        End If
        If MDD_Ex_SortID = 1 Then
            MDD_Ex_Goods_Sort_WD3.Visible = True
            If MDD_Ex_Sort_Dir = 0 Then
                MDD_Ex_Goods_Sort_WD3.Text = "p"
                ArrSort(-1, Ar_MDD_Export, AzMDD_Export - 1) 'so we sort by increasing 
            Else
                MDD_Ex_Goods_Sort_WD3.Text = "q"
                ArrSort(1, Ar_MDD_Export, AzMDD_Export - 1)
            End If
        End If
        If MDD_Ex_SortID = 2 Then
            MDD_Ex_Price_Sort_WD3.Visible = True
            If MDD_Ex_Sort_Dir = 0 Then
                MDD_Ex_Price_Sort_WD3.Text = "q"
                ArrSort(-2, Ar_MDD_Export, AzMDD_Export - 1) 'so we sort by increasing 
            Else
                MDD_Ex_Price_Sort_WD3.Text = "p"
                ArrSort(2, Ar_MDD_Export, AzMDD_Export - 1)
            End If
        End If
    End Sub

    'sorting for import/export
    Private Sub MDD_Im_Balance_Sort_Click(sender As Object, e As EventArgs) Handles MDD_Im_Balance_Sort.Click
        ' Clicking the active column flips the direction between 0 and 1. Clicking another column
        ' makes it active with a starting direction of 0 here. The array is sorted before the rows
        ' are repainted, so the list shows the new order from the top.
        Play_Click()
        If MDD_Im_SortID = 0 Then
            If MDD_Im_Sort_Dir = 0 Then
                MDD_Im_Sort_Dir = 1
            Else
                MDD_Im_Sort_Dir = 0
            End If
        Else
            MDD_Im_SortID = 0
            MDD_Im_Sort_Dir = 0
        End If
        Display_sort_MDD_IM()
        MDD_SB_Import_Update()
    End Sub
    'sorting for import/export
    Private Sub MDD_Im_Goods_Sort_Click(sender As Object, e As EventArgs) Handles MDD_Im_Goods_Sort.Click
        ' Goods starts at direction 1 when first chosen.
        Play_Click()
        If MDD_Im_SortID = 1 Then
            If MDD_Im_Sort_Dir = 0 Then
                MDD_Im_Sort_Dir = 1
            Else
                MDD_Im_Sort_Dir = 0
            End If
        Else
            MDD_Im_SortID = 1
            MDD_Im_Sort_Dir = 1
        End If
        Display_sort_MDD_IM()
        MDD_SB_Import_Update()
    End Sub
    'sorting for import/export
    Private Sub MDD_Im_Price_Sort_Click(sender As Object, e As EventArgs) Handles MDD_Im_Price_Sort.Click
        ' Price starts at direction 0 when first chosen.
        Play_Click()
        If MDD_Im_SortID = 2 Then
            If MDD_Im_Sort_Dir = 0 Then
                MDD_Im_Sort_Dir = 1
            Else
                MDD_Im_Sort_Dir = 0
            End If
        Else
            MDD_Im_SortID = 2
            MDD_Im_Sort_Dir = 0
        End If
        Display_sort_MDD_IM()
        MDD_SB_Import_Update()
    End Sub
    'sorting for import/export
    Private Sub MDD_Ex_Balance_Sort_Click(sender As Object, e As EventArgs) Handles MDD_Ex_Balance_Sort.Click
        ' Export balance starts at direction 1, unlike import balance, which starts at 0.
        Play_Click()
        If MDD_Ex_SortID = 0 Then
            If MDD_Ex_Sort_Dir = 0 Then
                MDD_Ex_Sort_Dir = 1
            Else
                MDD_Ex_Sort_Dir = 0
            End If
        Else
            MDD_Ex_SortID = 0
            MDD_Ex_Sort_Dir = 1
        End If
        Display_sort_MDD_EX()
        MDD_SB_Export_Update()
    End Sub

    'sorting for import/export
    Private Sub MDD_Ex_Goods_Sort_Click(sender As Object, e As EventArgs) Handles MDD_Ex_Goods_Sort.Click
        ' Export goods starts at direction 1 when first chosen.
        Play_Click()
        If MDD_Ex_SortID = 1 Then
            If MDD_Ex_Sort_Dir = 0 Then
                MDD_Ex_Sort_Dir = 1
            Else
                MDD_Ex_Sort_Dir = 0
            End If
        Else
            MDD_Ex_SortID = 1
            MDD_Ex_Sort_Dir = 1
        End If
        Display_sort_MDD_EX()
        MDD_SB_Export_Update()
    End Sub

    'sorting for import/export
    Private Sub MDD_Ex_Price_Sort_Click(sender As Object, e As EventArgs) Handles MDD_Ex_Price_Sort.Click
        ' Export price starts at direction 0 when first chosen.
        Play_Click()
        If MDD_Ex_SortID = 2 Then
            If MDD_Ex_Sort_Dir = 0 Then
                MDD_Ex_Sort_Dir = 1
            Else
                MDD_Ex_Sort_Dir = 0
            End If
        Else
            MDD_Ex_SortID = 2
            MDD_Ex_Sort_Dir = 0
        End If
        Display_sort_MDD_EX()
        MDD_SB_Export_Update()
    End Sub

#End Region


#Region "NOTES"

    ''' <summary>
    ''' Keeps the button highlighted while the notes panel is open; otherwise the highlight is
    ''' removed when the pointer leaves.
    ''' </summary>
    Private Sub BTN_MDD_Notes_MouseLeave(sender As Object, e As EventArgs) Handles MDD_BTN_Notes.MouseLeave
        If MD_MarketID = 0 Then Exit Sub
        If FRM_MDD_Notes.Visible = True Then
        Else
            Button_Dehighlight(sender)
        End If
    End Sub
    Private Sub MDD_BTN_Notes_MouseMove(sender As Object, e As MouseEventArgs) Handles MDD_BTN_Notes.MouseMove
        If MD_MarketID = 0 Then Exit Sub
        Button_Highlight(sender)
    End Sub
    Private Sub MDD_BTN_Notes_Click(sender As Object, e As EventArgs) Handles MDD_BTN_Notes.Click
        If MD_MarketID = 0 Then Exit Sub
        ' Clicks are ignored while BTN_TradeRange shows CL_PleaseWait.
        If BTN_TradeRange.Text = CL_PleaseWait Then Exit Sub
        Play_Click()
        Set_MDD_Notes()
    End Sub
#End Region


#Region "SHIPYARD"
    Private Sub MDD_BTN_Shipyard_MouseMove(sender As Object, e As MouseEventArgs) Handles MDD_BTN_Shipyard.MouseMove
        If MD_MarketID = 0 Then Exit Sub
        ' A button drawn in the &H404040 colour gets no highlight, and its click handler opens
        ' nothing.
        If MDD_BTN_Shipyard.ForeColor = Color.FromArgb(&H404040) Then Exit Sub
        Button_Highlight(sender)
    End Sub
    Private Sub MDD_BTN_Shipyard_MouseLeave(sender As Object, e As EventArgs) Handles MDD_BTN_Shipyard.MouseLeave
        If MD_MarketID = 0 Then Exit Sub
        ' The highlight is removed only when the shipyard panel is hidden and the text is Black,
        ' so an open panel or a button in another colour keeps its look.
        If FRM_MDD_Shipyard.Visible = False And MDD_BTN_Shipyard.ForeColor = Color.Black Then
            Button_Dehighlight(sender)
        End If
    End Sub
    Private Sub MDD_BTN_Shipyard_Click_1(sender As Object, e As EventArgs) Handles MDD_BTN_Shipyard.Click
        If MD_MarketID = 0 Then Exit Sub
        If BTN_TradeRange.Text = CL_PleaseWait Then Exit Sub
        ' The click sound plays before the colour check, so clicking a &H404040 button still makes
        ' a sound but opens nothing.
        Play_Click()
        If MDD_BTN_Shipyard.ForeColor = Color.FromArgb(&H404040) Then Exit Sub
        Set_MDD_Shipyard()
    End Sub
#End Region

#Region "OUTFITTING"
    Private Sub MDD_BTN_Outfitting_MouseMove(sender As Object, e As MouseEventArgs) Handles MDD_BTN_Outfitting.MouseMove
        If MD_MarketID = 0 Then Exit Sub
        ' Same rule as the shipyard button: no highlight while the text is &H404040.
        If MDD_BTN_Outfitting.ForeColor = Color.FromArgb(&H404040) Then Exit Sub
        Button_Highlight(sender)
    End Sub
    Private Sub MDD_BTN_Outfitting_MouseLeave(sender As Object, e As EventArgs) Handles MDD_BTN_Outfitting.MouseLeave
        If MD_MarketID = 0 Then Exit Sub
        ' The highlight stays while the outfitting panel is visible or the text is not Black.
        If FRM_MDD_Outfitting.Visible = False And MDD_BTN_Outfitting.ForeColor = Color.Black Then
            Button_Dehighlight(sender)
        End If
    End Sub
    Private Sub MDD_BTN_Outfitting_Click(sender As Object, e As EventArgs) Handles MDD_BTN_Outfitting.Click
        If MD_MarketID = 0 Then Exit Sub
        If BTN_TradeRange.Text = CL_PleaseWait Then Exit Sub
        Play_Click()
        ' As with the shipyard, the sound plays even when the colour check then stops the click.
        If MDD_BTN_Outfitting.ForeColor = Color.FromArgb(&H404040) Then Exit Sub
        Set_MDD_Outfitting()
    End Sub
#End Region

#Region "IMPORTS EXPORTS"
    Private Sub MDD_BTN_Imports_MouseLeave(sender As Object, e As EventArgs) Handles MDD_BTN_Imports.MouseLeave
        If MD_MarketID = 0 Then Exit Sub
        ' The highlight stays while the imports panel is open.
        If FRM_MDD_Imports.Visible = True Then
        Else
            Button_Dehighlight(sender)
        End If
    End Sub
    ''' <summary>
    ''' Unlike the shipyard and outfitting buttons, there is no colour check, so this button
    ''' highlights even when its text is &amp;H404040; only the click checks the colour.
    ''' </summary>
    Private Sub MDD_BTN_Imports_MouseMove(sender As Object, e As MouseEventArgs) Handles MDD_BTN_Imports.MouseMove
        If MD_MarketID = 0 Then Exit Sub
        Button_Highlight(sender)
    End Sub

    Private Sub MDD_BTN_Imports_Click(sender As Object, e As EventArgs) Handles MDD_BTN_Imports.Click
        If MD_MarketID = 0 Then Exit Sub
        If BTN_TradeRange.Text = CL_PleaseWait Then Exit Sub
        Play_Click()
        If MDD_BTN_Imports.ForeColor = Color.FromArgb(&H404040) Then Exit Sub
        Set_MDD_Import()
    End Sub

    ''' <summary>
    ''' Only the hover highlight of the exports button is handled here, with no colour check.
    ''' </summary>
    Private Sub MDD_BTN_Exports_MouseMove(sender As Object, e As MouseEventArgs) Handles MDD_BTN_Exports.MouseMove
        If MD_MarketID = 0 Then Exit Sub
        Button_Highlight(sender)
    End Sub
#End Region
End Class
