' Drives the cargo panel's commodity list and the material sort step. Show_Cargo paints seven
' fixed rows of Good, Value, QTY, Average and Cat controls numbered 1 to 7 from the already
' filtered Ar_FTRCargo array, offset by the SB_Cargo value, and also recomputes the ship's jump
' range from the cargo load. Header clicks set exactly one Sort_Com_* flag and a direction,
' recolor the headers, then call Filter_Cargo before Show_Cargo so the rows reflect the new order.
' Wheel and scrollbar events only move the offset and repaint, while hover handlers move a single
' Cargo_Highlight frame between rows. Filter_MATERIAL sorts Ar_CargoMats through a DataTable into
' Ar_FTRMaterial and sizes SB_Material for a seven-row window.
Partial Public Class Panel_Cargo
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each call repaints all seven rows and reads the scrollbar offset once so every row uses the
    ''' same window; it only reads Ar_FTRCargo and AzFTRCargo, so Filter_Cargo must run first
    ''' whenever contents or order change.
    ''' </summary>
    Public Sub Show_Cargo()
        ' The five prefixes are joined with a row number 1 to 7 to find each row's controls by
        ' name, so the form's controls must keep exactly these names.
        Dim CMDY01 As String = "Good"       'Just A Token
        Dim CMDY02 As String = "Value"
        Dim CMDY03 As String = "QTY"
        Dim CMDY04 As String = "Average"
        Dim CMDY05 As String = "Cat"

        'Building List
        Dim ScrollPos As Integer
        Dim CommodityButton As Control()
        Dim CommodityValue As Control()
        Dim CommodityQTY As Control()
        Dim CommodityAverage As Control()
        ScrollPos = SB_Cargo.Value
        ' The delete button is hidden on every repaint so it does not stay beside a row whose
        ' content changed after scrolling or sorting.
        BTN_Delete.Visible = False

        'jump Range
        If CurrentShip.CargoSize = 0 Then
            CurrentShip.JumpRange = CurrentShip.JumpMaxRange
        Else
            ' Jump range falls linearly from JumpMaxRange when empty toward JumpMinRange at full
            ' load: with max 20, min 15, size 100 and 40 used, 40 * (5 / 100) = 2, giving 18. The
            ' empty-hold branch above keeps a CargoSize of 0 out of the divisor.
            CurrentShip.JumpRange = CurrentShip.JumpMaxRange - Math.Round(CurrentShip.CargoUsed * ((CurrentShip.JumpMaxRange - CurrentShip.JumpMinRange) / CurrentShip.CargoSize), 2)
        End If

        ' Used cargo with no itemized entries is shown as one undefined row carrying the total
        ' quantity; the early exit skips the row loop, so rows 2 to 7 and the category images keep
        ' whatever they showed before.
        If AzFTRCargo = 0 And CurrentShip.CargoUsed <> 0 Then
            Good1.Text = "UNDEFINED CARGO"
            Good1.Visible = True
            Value1.Text = CL_NoData
            Value1.Visible = True
            QTY1.Text = CurrentShip.CargoUsed
            QTY1.Visible = True
            Average1.Text = CL_NoData
            Average1.Visible = True
            SRT_Com_Name.Text = CheckLang("CARGO") & " [" & CurrentShip.CargoUsed & "/" & CurrentShip.CargoSize & "]"
            Exit Sub
        End If

        ' i walks data positions ScrollPos+1 to ScrollPos+7 while i - ScrollPos gives the screen
        ' row 1 to 7; with ScrollPos 3, i = 4 fills row 1 from Ar_FTRCargo index 3. In the name
        ' lookups & binds looser than -, so the row number is computed before joining.
        For i As Long = 1 + ScrollPos To 7 + ScrollPos
            CommodityButton = Controls.Find(CMDY01 & i - ScrollPos, True)
            CommodityValue = Controls.Find(CMDY02 & i - ScrollPos, True)
            CommodityQTY = Controls.Find(CMDY03 & i - ScrollPos, True)
            CommodityAverage = Controls.Find(CMDY04 & i - ScrollPos, True)
            ' Controls.Find also searches nested containers; taking element 0 relies on each name
            ' existing once.
            Dim CommodityCatGfx As PictureBox = Controls.Find(CMDY05 & i - ScrollPos, True)(0)
            Dim LBLgood As Label = CommodityButton(0)
            If i <= AzFTRCargo Then
                CommodityButton(0).Text = Ar_FTRCargo(i - 1, 3)

                ' Back color and alignment are reset on filled rows because row 1 may have been
                ' restyled as the centered no-cargo message on an earlier pass.
                With LBLgood
                    .BackColor = VELRELIN_Color_Dark
                    .TextAlign = ContentAlignment.MiddleLeft
                End With

                CommodityButton(0).Visible = True
                ' Column 7 equal to 1 marks stolen goods: the value cell shows the localized
                ' stolen label instead of a price and the whole row turns red, taking precedence
                ' over the gold used for rares.
                If Ar_FTRCargo(i - 1, 7) = 1 Then
                    CommodityValue(0).Text = CheckLang("STOLEN")
                    CommodityButton(0).ForeColor = Color.Red
                    CommodityValue(0).ForeColor = Color.Red
                    CommodityQTY(0).ForeColor = Color.Red
                    CommodityAverage(0).ForeColor = Color.Red
                Else

                    CommodityValue(0).Text = Format(Ar_FTRCargo(i - 1, 4), "#,###,##0") & " CR."

                    ' Column 2 is the commodity ID; IDs above 1000 mark rares, drawn in gold.
                    If Ar_FTRCargo(i - 1, 2) > 1000 Then
                        CommodityButton(0).ForeColor = Color.Gold
                        CommodityValue(0).ForeColor = Color.Gold
                        CommodityQTY(0).ForeColor = Color.Gold
                        CommodityAverage(0).ForeColor = Color.Gold
                    Else
                        CommodityButton(0).ForeColor = VELRELIN_Color
                        CommodityValue(0).ForeColor = VELRELIN_Color
                        CommodityQTY(0).ForeColor = VELRELIN_Color
                        CommodityAverage(0).ForeColor = VELRELIN_Color
                    End If
                End If

                CommodityValue(0).Visible = True
                CommodityQTY(0).Text = Ar_FTRCargo(i - 1, 5)
                CommodityQTY(0).Visible = True
                CommodityAverage(0).Text = Format(Ar_FTRCargo(i - 1, 6), "#,###,##0") & " CR."
                CommodityAverage(0).Visible = True
                'Category Graphics
                If Ar_FTRCargo(i - 1, 2) < 1000 Then
                    If IO.File.Exists(AppPath & "\GFX\Categories\Cat" & Ar_DBGoods(Ar_FTRCargo(i - 1, 2), 3) & ".jpg") = True Then
                        ' Backslashes are swapped for the platform separator before loading, and
                        ' the picture box gets a new Bitmap built from the loaded one. A missing
                        ' file hides the image rather than raising an error.
                        Dim ico As Bitmap = Bitmap.FromFile((AppPath & "\GFX\Categories\Cat" & Ar_DBGoods(Ar_FTRCargo(i - 1, 2), 3) & ".jpg").Replace("\"c, IO.Path.DirectorySeparatorChar))
                        CommodityCatGfx.Image = New Bitmap(ico)
                        CommodityCatGfx.Visible = True
                    Else
                        CommodityCatGfx.Visible = False
                    End If
                Else
                    If IO.File.Exists(AppPath & "\GFX\Categories\Cat" & Ar_DBRares(Ar_FTRCargo(i - 1, 2) - 1000, 3) & ".jpg") = True Then
                        Dim ico As Bitmap = Bitmap.FromFile((AppPath & "\GFX\Categories\Cat" & Ar_DBRares(Ar_FTRCargo(i - 1, 2) - 1000, 3) & ".jpg").Replace("\"c, IO.Path.DirectorySeparatorChar))
                        CommodityCatGfx.Image = New Bitmap(ico)
                        CommodityCatGfx.Visible = True
                    Else
                        CommodityCatGfx.Visible = False
                    End If
                End If

            Else
                '1st element no cargo
                If AzFTRCargo = 0 And i = 1 Then
                    LBLgood.Text = CheckLang("NO CARGO LOADED")
                    LBLgood.TextAlign = ContentAlignment.MiddleCenter
                    LBLgood.BackColor = Color.Black
                Else
                    CommodityButton(0).Visible = False
                End If

                CommodityValue(0).Visible = False
                CommodityQTY(0).Visible = False
                CommodityAverage(0).Visible = False
                CommodityCatGfx.Visible = False
            End If
        Next

        ' The header caption doubles as a load gauge, such as CARGO [40/100] in the current
        ' language.
        SRT_Com_Name.Text = CheckLang("CARGO") & " [" & CurrentShip.CargoUsed & "/" & CurrentShip.CargoSize & "]"
    End Sub
    ''' <summary>
    ''' Marks the one active sort header with the theme background and black text and returns the
    ''' others to normal, so header colors follow the Sort_Com_* flags.
    ''' </summary>
    Public Sub Color_SRT_Com_Buttons()
        If Sort_Com_Name = False Then
            Button_Dehighlight(SRT_Com_Name)
        Else
            SRT_Com_Name.BackColor = VELRELIN_Color
            SRT_Com_Name.ForeColor = Color.Black
        End If

        If Sort_Com_Value = False Then
            Button_Dehighlight(SRT_Com_Value)
        Else
            SRT_Com_Value.BackColor = VELRELIN_Color
            SRT_Com_Value.ForeColor = Color.Black
        End If

        If Sort_Com_Qty = False Then
            Button_Dehighlight(SRT_Com_Qty)
        Else
            SRT_Com_Qty.BackColor = VELRELIN_Color
            SRT_Com_Qty.ForeColor = Color.Black
        End If

        If Sort_Com_Average = False Then
            Button_Dehighlight(SRT_Com_Average)
        Else
            SRT_Com_Average.BackColor = VELRELIN_Color
            SRT_Com_Average.ForeColor = Color.Black
        End If

    End Sub

    ''' <summary>
    ''' Clicking the header that is already the sort key flips Sort_Com_Dir between 0 and 1;
    ''' clicking a different header starts it at 0. The three handlers below repeat this pattern,
    ''' each setting only its own flag True.
    ''' </summary>
    Private Sub SRT_Com_Name_Click(sender As Object, e As EventArgs) Handles SRT_Com_Name.Click
        Play_Click()
        If Sort_Com_Name = True Then
            If Sort_Com_Dir = 0 Then
                Sort_Com_Dir = 1
            Else
                Sort_Com_Dir = 0
            End If
        Else
            Sort_Com_Dir = 0
        End If
        Sort_Com_Name = True
        Sort_Com_Average = False
        Sort_Com_Qty = False
        Sort_Com_Value = False
        ' Recoloring, refiltering and repainting run in this order so the list is redrawn from the
        ' freshly sorted array.
        Color_SRT_Com_Buttons()
        Filter_Cargo()
        Show_Cargo()
    End Sub

    Private Sub SRT_Com_Value_Click(sender As Object, e As EventArgs) Handles SRT_Com_Value.Click
        Play_Click()
        If Sort_Com_Value = True Then
            If Sort_Com_Dir = 0 Then
                Sort_Com_Dir = 1
            Else
                Sort_Com_Dir = 0
            End If
        Else
            Sort_Com_Dir = 0
        End If
        Sort_Com_Name = False
        Sort_Com_Average = False
        Sort_Com_Qty = False
        Sort_Com_Value = True
        Color_SRT_Com_Buttons()
        Filter_Cargo()
        Show_Cargo()
    End Sub

    Private Sub SRT_Com_Qty_Click(sender As Object, e As EventArgs) Handles SRT_Com_Qty.Click
        Play_Click()
        If Sort_Com_Qty = True Then
            If Sort_Com_Dir = 0 Then
                Sort_Com_Dir = 1
            Else
                Sort_Com_Dir = 0
            End If
        Else
            Sort_Com_Dir = 0
        End If
        Sort_Com_Name = False
        Sort_Com_Average = False
        Sort_Com_Qty = True
        Sort_Com_Value = False
        Color_SRT_Com_Buttons()
        Filter_Cargo()
        Show_Cargo()
    End Sub

    Private Sub SRT_Com_Average_Click(sender As Object, e As EventArgs) Handles SRT_Com_Average.Click
        Play_Click()
        If Sort_Com_Average = True Then
            If Sort_Com_Dir = 0 Then
                Sort_Com_Dir = 1
            Else
                Sort_Com_Dir = 0
            End If
        Else
            Sort_Com_Dir = 0
        End If
        Sort_Com_Name = False
        Sort_Com_Average = True
        Sort_Com_Qty = False
        Sort_Com_Value = False
        Color_SRT_Com_Buttons()
        Filter_Cargo()
        Show_Cargo()
    End Sub

    ''' <summary>
    ''' Leaving a header removes the hover highlight unless that header is the active sort key,
    ''' whose coloring must stay to show the current order; the empty branches are the cases left
    ''' untouched.
    ''' </summary>
    Private Sub SORT_Com_MouseLeave(sender As Object, e As EventArgs) Handles SRT_Com_Name.MouseLeave, SRT_Com_Value.MouseLeave, SRT_Com_Qty.MouseLeave, SRT_Com_Average.MouseLeave
        Dim ActiveButton As Control = sender
        If ActiveButton.Name = "SRT_Com_Average" And Sort_Com_Average = True Then
        ElseIf ActiveButton.Name = "SRT_Com_Name" And Sort_Com_Name = True Then
        ElseIf ActiveButton.Name = "SRT_Com_Qty" And Sort_Com_Qty = True Then
        ElseIf ActiveButton.Name = "SRT_Com_Value" And Sort_Com_Value = True Then
        Else
            Button_Dehighlight(sender)
        End If
    End Sub

    ''' <summary>
    ''' Hover highlight is applied only to headers neither already in the theme color nor the active
    ''' sort key, so the active header's look is not replaced by the hover style.
    ''' </summary>
    Private Sub SORT_Com_MouseMove(sender As Object, e As Windows.Forms.MouseEventArgs) Handles SRT_Com_Name.MouseMove, SRT_Com_Value.MouseMove, SRT_Com_Qty.MouseMove, SRT_Com_Average.MouseMove
        Dim ActiveButton As Control = sender
        If ActiveButton.BackColor = VELRELIN_Color Then
        ElseIf ActiveButton.Name = "SRT_Com_Average" And Sort_Com_Average = True Then
        ElseIf ActiveButton.Name = "SRT_Com_Name" And Sort_Com_Name = True Then
        ElseIf ActiveButton.Name = "SRT_Com_Qty" And Sort_Com_Qty = True Then
        ElseIf ActiveButton.Name = "SRT_Com_Value" And Sort_Com_Value = True Then
        Else
            Button_Highlight(sender)
        End If
    End Sub

    ''' <summary>
    ''' While SB_Cargo is shown, wheel events over any list control move it by one step each. incr
    ''' turns Delta into notches, negative Delta scrolling down: Delta -120 gives 1, Delta 240 gives
    ''' -2. The event is dropped when either one step or incr notches would pass the bound, so with
    ''' Pos one below Maximum a Delta of -240 does not move.
    ''' </summary>
    Private Sub Value10_Mousewheel(sender As Object, e As Windows.Forms.MouseEventArgs) Handles Value1.MouseWheel, Value2.MouseWheel, Value3.MouseWheel, Value4.MouseWheel, Value5.MouseWheel, Value6.MouseWheel, Value7.MouseWheel, Average1.MouseWheel, Average2.MouseWheel, Average3.MouseWheel, Average4.MouseWheel, Average5.MouseWheel, Average6.MouseWheel, Average7.MouseWheel, QTY1.MouseWheel, QTY2.MouseWheel, QTY3.MouseWheel, QTY4.MouseWheel, QTY5.MouseWheel, QTY6.MouseWheel, QTY7.MouseWheel, Cat1.MouseWheel, Cat2.MouseWheel, Cat3.MouseWheel, Cat4.MouseWheel, Cat5.MouseWheel, Cat6.MouseWheel, Cat7.MouseWheel, Good1.MouseWheel, Good2.MouseWheel, Good3.MouseWheel, Good4.MouseWheel, Good5.MouseWheel, Good6.MouseWheel, Good7.MouseWheel, SB_Cargo.MouseWheel, SRT_Com_Average.MouseWheel, SRT_Com_Name.MouseWheel, SRT_Com_Qty.MouseWheel, SRT_Com_Value.MouseWheel, TXT_Cargo.MouseWheel, TXT_Value.MouseWheel, FRM_Commodities.MouseWheel
        If SB_Cargo.Visible = True Then
            Dim incr As Integer = e.Delta / -120
            Dim Pos As Long

            Pos = SB_Cargo.Value
            If e.Delta < 0 Then
                If Pos + incr > SB_Cargo.Maximum OrElse Pos + 1 > SB_Cargo.Maximum Then
                    Exit Sub
                Else
                    SB_Cargo.Value += 1
                End If
            End If

            If e.Delta > 0 Then
                If Pos + incr < SB_Cargo.Minimum OrElse Pos - 1 < SB_Cargo.Minimum Then
                    Exit Sub
                Else
                    SB_Cargo.Value -= 1
                End If
            End If
            ' Reached whenever the bound checks pass, including a Delta of 0, and repaints from
            ' the current offset.
            Show_Cargo()
        End If
    End Sub
    ''' <summary>
    ''' Leaving any cell hides the row highlight unless it sits on this cell's row, so moving
    ''' between cells of one row keeps it.
    ''' </summary>
    Private Sub Good1_MouseLeave(sender As Object, e As EventArgs) Handles Good1.MouseLeave, Good2.MouseLeave, Good3.MouseLeave, Good4.MouseLeave, Good5.MouseLeave, Good6.MouseLeave, Good7.MouseLeave,
        Value1.MouseLeave, Value2.MouseLeave, Value3.MouseLeave, Value4.MouseLeave, Value5.MouseLeave, Value6.MouseLeave, Value7.MouseLeave,
        Average1.MouseLeave, Average2.MouseLeave, Average3.MouseLeave, Average4.MouseLeave, Average5.MouseLeave, Average6.MouseLeave, Average7.MouseLeave,
        QTY1.MouseLeave, QTY2.MouseLeave, QTY3.MouseLeave, QTY4.MouseLeave, QTY5.MouseLeave, QTY6.MouseLeave, QTY7.MouseLeave

        Dim ActiveButton As Control = sender
        Dim ID As Long
        ' The row number comes from the name's tail: Val of the last two characters, such as 10,
        ' or when that gives 0 because the first is a letter, as with d7 from Good7, the last
        ' character alone.
        ID = Val(Strings.Right(ActiveButton.Name, 2))
        If ID = 0 Then
            ID = Val(Strings.Right(ActiveButton.Name, 1))
        End If
        Dim GoodBtn As Control() = Controls.Find("Good" & ID, True)
        If Cargo_Highlight.Top <> GoodBtn(0).Top - 2 Then
            Cargo_Highlight.Visible = False
            ' Top is reset to 0 so the next hover on any row sees a different position and
            ' redraws.
            Cargo_Highlight.Top = 0
        End If
    End Sub

    ''' <summary>
    ''' Hovering any cell of a row moves the single Cargo_Highlight frame to 2 pixels above and left
    ''' of that row's Good label; the sound and the move happen only when the frame is not already
    ''' there, so moving within one row plays nothing.
    ''' </summary>
    Private Sub Good1_MouseMove(sender As Object, e As Windows.Forms.MouseEventArgs) Handles Good1.MouseMove, Good2.MouseMove, Good3.MouseMove, Good4.MouseMove, Good5.MouseMove, Good6.MouseMove, Good7.MouseMove,
        Value1.MouseMove, Value2.MouseMove, Value3.MouseMove, Value4.MouseMove, Value5.MouseMove, Value6.MouseMove, Value7.MouseMove,
        Average1.MouseMove, Average2.MouseMove, Average3.MouseMove, Average4.MouseMove, Average5.MouseMove, Average6.MouseMove, Average7.MouseMove,
        QTY1.MouseMove, QTY2.MouseMove, QTY3.MouseMove, QTY4.MouseMove, QTY5.MouseMove, QTY6.MouseMove, QTY7.MouseMove
        Dim ActiveButton As Control = sender
        Dim ID As Long
        ID = Val(Strings.Right(ActiveButton.Name, 2))
        If ID = 0 Then
            ID = Val(Strings.Right(ActiveButton.Name, 1))
        End If
        Dim GoodBtn As Control() = Controls.Find("Good" & ID, True)
        If Cargo_Highlight.Top <> GoodBtn(0).Top - 2 Then
            Play_List()
            Cargo_Highlight.Top = GoodBtn(0).Top - 2
            Cargo_Highlight.Left = GoodBtn(0).Left - 2
            Cargo_Highlight.Visible = True
            BTN_Delete.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Moving over the frame background outside the rows clears the highlight, but not while
    ''' BTN_Delete is shown, so its row stays marked.
    ''' </summary>
    Private Sub FRM_Commodities_MouseMove(sender As Object, e As Windows.Forms.MouseEventArgs) Handles FRM_Commodities.MouseMove
        If Cargo_Highlight.Visible = True And BTN_Delete.Visible = False Then
            Cargo_Highlight.Visible = False
            Cargo_Highlight.Top = 0
        End If
    End Sub

    ''' <summary>
    ''' Dragging the scrollbar only changes the offset; the repaint reads the new SB_Cargo.Value.
    ''' </summary>
    Private Sub SB_Cargo_Scroll(sender As Object, e As ScrollEventArgs) Handles SB_Cargo.Scroll
        Show_Cargo()
    End Sub

    ''' <summary>
    ''' Rebuilds Ar_FTRMaterial from Ar_CargoMats in the order set by the Sort_Mat_* flags and
    ''' recomputes MatsTotal. Source columns are 1 ID, 2 name, 3 quantity, 4 rarity text and 5 type.
    ''' </summary>
    Sub Filter_MATERIAL()
        Dim Filter As String = ""
        Dim i As Long = 0
        MatsTotal = 0

        Dim MatNum As Integer

        Dim dtstand As New DataTable
        dtstand.Columns.Add("MatID", GetType(Integer))      'Db Mat ID
        dtstand.Columns.Add("MatName")                      'Mat Name
        dtstand.Columns.Add("Rarity", GetType(Integer))
        dtstand.Columns.Add("QTY", GetType(Integer))
        dtstand.Columns.Add("Type")                         'Mat Type

        For i2 As Integer = 0 To AzCargoMats - 1
            'Create values for sorting
            '"NO", "VERY COMMON", "COMMON", "STANDARD", "RARE", "VERY RARE")
            If Ar_CargoMats(i2, 4) = "NO" Then MatNum = 0
            ' Rarity text is mapped to a rank 0 to 5 so that sorting by rarity follows the scale
            ' from NO to VERY RARE rather than alphabetical order.
            If Ar_CargoMats(i2, 4) = "VERY COMMON" Then MatNum = 1
            If Ar_CargoMats(i2, 4) = "COMMON" Then MatNum = 2
            If Ar_CargoMats(i2, 4) = "STANDARD" Then MatNum = 3
            If Ar_CargoMats(i2, 4) = "RARE" Then MatNum = 4
            If Ar_CargoMats(i2, 4) = "VERY RARE" Then MatNum = 5
            'datastorage
            dtstand.Rows.Add(Ar_CargoMats(i2, 1), Ar_CargoMats(i2, 2), MatNum, Ar_CargoMats(i2, 3), Ar_CargoMats(i2, 5))
            ' MatsTotal is cleared at the top, so each call recomputes the sum of all quantities.
            MatsTotal += Ar_CargoMats(i2, 3)
        Next
        ' Lets the form process pending window messages before sorting.
        Application.DoEvents()

        ' Each flag overwrites Filter, so if several are True the last checked wins, in the order
        ' name, rarity, quantity, type; Sort_Mat_Dir 0 means ascending. With no flag set Filter
        ' stays empty and the view keeps insertion order.
        If Sort_Mat_Name = True Then
            Filter = "MatName"
            'Name = ASC
            If Sort_Mat_Dir = 0 Then
                Filter &= " ASC"
            Else
                Filter &= " DESC"
            End If
        End If

        If Sort_Mat_Rarity = True Then
            Filter = "Rarity"
            If Sort_Mat_Dir = 0 Then
                Filter &= " ASC"
            Else
                Filter &= " DESC"
            End If
        End If

        If Sort_Mat_Qty = True Then
            Filter = "QTY"
            If Sort_Mat_Dir = 0 Then
                Filter &= " ASC"
            Else
                Filter &= " DESC"
            End If
        End If

        If Sort_Mat_Type = True Then
            Filter = "Type"
            If Sort_Mat_Dir = 0 Then
                Filter &= " ASC"
            Else
                Filter &= " DESC"
            End If
        End If

        ' The sorted view is kept in the shared dv_stand field, and ToTable copies its rows in
        ' sorted order for the fill below.
        dv_stand = dtstand.DefaultView
        dv_stand.Sort = Filter
        Dim results As DataTable = dv_stand.ToTable

        AzFTRMaterial = results.Rows.Count
        ' Indices 1 to 5 receive ID, name, rarity rank as text, quantity and type; index 0 is not
        ' filled here. A count of 0 gives an empty array.
        Ar_FTRMaterial = New Object(AzFTRMaterial - 1, 5) {}

        For Each row As DataRow In results.Rows
            Ar_FTRMaterial(i, 1) = CInt(row(0).ToString)
            Ar_FTRMaterial(i, 2) = row(1).ToString
            Ar_FTRMaterial(i, 3) = row(2).ToString
            Ar_FTRMaterial(i, 4) = CInt(row(3).ToString)
            Ar_FTRMaterial(i, 5) = row(4).ToString
            i += 1
        Next row

        ' Seven rows fit the view, so the scrollbar appears from eight items on with Maximum at
        ' count minus 7: 10 materials give Maximum 3, so offsets 0 to 3 cover all ten in a
        ' seven-row window. Value is set to 0 so the list returns to the top after every re-sort.
        If AzFTRMaterial < 8 Then
            SB_Material.Value = 0
            SB_Material.Maximum = 0
            SB_Material.Visible = False
        Else
            SB_Material.Value = 0
            SB_Material.Maximum = AzFTRMaterial - 7
            SB_Material.Visible = True
        End If
    End Sub

End Class
