' Drives the find-market list on the trade overview form. A category button (best buy, best sell,
' outfitting, shipyard, rares) clears earlier results, sets one mode flag and fills the LB_Data
' drop-down with choices, and BTN_SelectItem toggles that drop-down in place of the FRM_FM or
' FRM_FC frame. Sort_FMarket copies Table_FMarket, ordered by the active sort column, into the
' shared Ar_FM array and its count AzFM. Show_FMarket then paints nine fixed row slots from Ar_FM,
' starting at the scroll bar position. Each sort click leaves exactly one FM_SORT_* flag true and
' must run Sort_FMarket before Show_FMarket, since the display reads only Ar_FM.
Imports System.Data
Imports Trade_Computer_Extension.MD_VELRELIN_Vars
Imports Trade_Computer_Extension.MD_VELRELIN_Subs
Imports Trade_Computer_Extension.MD_VELRELIN_Functions

Partial Public Class Panel_Trade_Overview
    Inherits System.Windows.Forms.Form

    '------------------------------------------------------------------------
    'FIND_MARKET
    '------------------------------------------------------------------------

    Public Sub Sort_FMarket()
        ' With no table the count drops to zero, so Show_FMarket hides every slot; Ar_FM and the
        ' scroll bar are left as they were.
        If IsNothing(Table_FMarket) Then
            AzFM = 0
            Exit Sub
        End If

        ' Sorting goes through the table's DefaultView, so the dv.Sort set below also changes the
        ' order that other users of that same view see.
        Dim dv As DataView = Table_FMarket.DefaultView
        ' Each flag test below overwrites Order, so if several flags were true the last one
        ' checked (Age) would win. With none true, Order stays empty and the rows keep table
        ' order.
        Dim Order As String = ""

        If FM_SORT_Name = True Then
            ' FM_SORT_Dir 0 means ascending; any other value gives descending.
            If FM_SORT_Dir = 0 Then
                Order = "StationName ASC"
            Else
                Order = "StationName DESC"
            End If
        End If

        If FM_SORT_Distance = True Then
            If FM_SORT_Dir = 0 Then
                Order = "Distance ASC"
            Else
                Order = "Distance DESC"
            End If
        End If

        If FM_SORT_Price = True Then
            If FM_SORT_Dir = 0 Then
                Order = "ItemPrice ASC"
            Else
                Order = "ItemPrice DESC"
            End If
        End If

        If FM_SORT_Stock = True Then
            If FM_SORT_Dir = 0 Then
                Order = "ItemStock ASC"
            Else
                Order = "ItemStock DESC"
            End If
        End If

        If FM_SORT_Age = True Then
            If FM_SORT_Dir = 0 Then
                Order = "Age ASC"
            Else
                Order = "Age DESC"
            End If
        End If

        dv.Sort = Order
        ' ToTable copies the rows in view order, so the positions read in the loop follow the
        ' chosen sort.
        Dim sorted As DataTable = dv.ToTable()

        ' p starts at 0, so Ar_FM rows are zero-based; Show_FMarket reads them as P - 1.
        Dim p As Integer
        AzFM = sorted.Rows.Count
        ' Column 0 is never filled. Columns 1 to 6 take table columns 0 to 5 by position, not by
        ' the names used in Order, and Show_FMarket reads columns 1, 2, 3, 4 and 6.
        ReDim Ar_FM(0 To AzFM - 1, 0 To 6)
        For Each row As DataRow In sorted.Rows
            Ar_FM(p, 1) = row.Item(0).ToString
            ' CInt works on the text form of each cell, so these columns are expected to hold
            ' whole-number text; the distance column alone goes through TryCDec.
            Ar_FM(p, 2) = CInt(row.Item(1).ToString)
            Ar_FM(p, 3) = CInt(row.Item(2).ToString)
            Ar_FM(p, 4) = TryCDec(row.Item(3).ToString, 0)
            Ar_FM(p, 5) = CInt(row.Item(4).ToString)
            Ar_FM(p, 6) = CInt(row.Item(5).ToString)
            p += 1
        Next

        ' The scroll maximum is the row count less 9. With 25 rows Maximum is 16. With 9 or
        ' fewer rows it is 0 and the list cannot scroll.
        If AzFM > 9 Then
            FM_ScrollBar.Maximum = AzFM - 9
        Else
            FM_ScrollBar.Maximum = 0
        End If

        ' Value goes back to 0 after Maximum is set, so the next Show_FMarket starts at the first
        ' sorted row.
        FM_ScrollBar.Value = 0
    End Sub

    ''' <summary>
    ''' Fills the nine on-screen rows from Ar_FM, offset by the scroll position. Sort_FMarket has to
    ''' run first so that AzFM and Ar_FM match the current table.
    ''' </summary>
    Public Sub Show_FMarket()
        Dim Ba As Integer
        Dim Sa, Sb, Sc, Sd, Se, Sf As String
        Sa = "FM_Back" : Sb = "FM_Name" : Sc = "FM_Stock" : Sd = "FM_Price" : Se = "FM_Distance" : Sf = "FM_Age"

        Ba = FM_ScrollBar.Value

        ' Slot number is P - Ba, always 1 to 9, and the data row is P - 1. Example: scroll value 3
        ' with 20 rows shows array rows 3 to 11 in slots 1 to 9; with 5 rows and value 0, slots 6
        ' to 9 are hidden.
        For P As Integer = (1 + Ba) To (9 + Ba)
            ' Controls.Find with True also searches nested containers. Element 0 of each result is
            ' used directly, so controls named with each prefix plus 1 to 9 are expected to exist.
            Dim FM_Background As Control() = Me.Controls.Find(Sa & CStr(P - Ba), True)
            Dim FM_NameLabel As Control() = Me.Controls.Find(Sb & CStr(P - Ba), True)
            Dim FM_StockLabel As Control() = Me.Controls.Find(Sc & CStr(P - Ba), True)
            Dim FM_PriceLabel As Control() = Me.Controls.Find(Sd & CStr(P - Ba), True)
            Dim FM_DistanceLabel As Control() = Me.Controls.Find(Se & CStr(P - Ba), True)
            Dim FM_AgeLabel As Control() = Me.Controls.Find(Sf & CStr(P - Ba), True)

            If P <= AzFM Then
                FM_Background(0).Visible = True : FM_NameLabel(0).Text = Ar_FM(P - 1, 1) : FM_NameLabel(0).Visible = True
                ' A negative value marks missing data: age shows ---, while stock and price show
                ' CL_NoData. Distance has no such case and is always formatted.
                If Ar_FM(P - 1, 6) < 0 Then
                    FM_AgeLabel(0).Text = "---"
                Else
                    FM_AgeLabel(0).Text = Ar_FM(P - 1, 6) & " d"
                End If
                FM_AgeLabel(0).Visible = True

                If Ar_FM(P - 1, 2) < 0 Then
                    FM_StockLabel(0).Text = CL_NoData
                Else
                    FM_StockLabel(0).Text = Format(Ar_FM(P - 1, 2), "#,##0")
                End If
                FM_StockLabel(0).Visible = True

                If Ar_FM(P - 1, 3) < 0 Then
                    FM_PriceLabel(0).Text = CL_NoData
                Else
                    ' ##,##0 renders like #,##0, so 12345 becomes 12,345 CR. with the current
                    ' culture's group separator.
                    FM_PriceLabel(0).Text = Format(Ar_FM(P - 1, 3), "##,##0") & " CR."
                End If
                FM_PriceLabel(0).Visible = True

                ' Two decimals, so 7.5 shows as 7.50 followed by the CL_ly unit text.
                FM_DistanceLabel(0).Text = Format(Ar_FM(P - 1, 4), "#,##0.00") & " " & CL_ly
                FM_DistanceLabel(0).Visible = True
            Else
                FM_Background(0).Visible = False
                FM_NameLabel(0).Visible = False
                FM_StockLabel(0).Visible = False
                FM_PriceLabel(0).Visible = False
                FM_DistanceLabel(0).Visible = False
                FM_AgeLabel(0).Visible = False
            End If
        Next P

        ' The highlight is hidden on every redraw, since the rows under it may have changed.
        FM_Highlight.Visible = False
    End Sub

    ''' <summary>
    ''' Resets the find-market view: the scroll goes to zero, the item button returns to its
    ''' placeholder text, and the drop-down and all nine slots are hidden. AzFM and Ar_FM are not
    ''' touched, so a later Show_FMarket would repaint the old rows.
    ''' </summary>
    Public Sub Clear_FMarket()
        Dim Sb, Sc, Sd, Se, Sa, Sf As String
        Sa = "FM_Back" : Sb = "FM_Name" : Sc = "FM_Stock" : Sd = "FM_Price" : Se = "FM_Distance" : Sf = "FM_Age"

        ' Value goes to 0 first, so lowering Maximum to 0 never leaves Value beyond it.
        FM_ScrollBar.Value = 0
        FM_ScrollBar.Maximum = 0

        Button_Dehighlight(BTN_SelectItem)
        BTN_SelectItem.Text = CL_SelectItem

        LB_Data.Visible = False
        ' Setting SelectedIndex raises SelectedIndexChanged at once, so any code that reads Saving
        ' during that event sees True for this reset and False for user picks.
        Saving = True : LB_Data.SelectedIndex = -1 : Saving = False

        FM_Highlight.Visible = False
        For P As Integer = 1 To 9
            Dim FM_Background As Control() = Me.Controls.Find(Sa & CStr(P), True)
            Dim FM_NameLabel As Control() = Me.Controls.Find(Sb & CStr(P), True)
            Dim FM_StockLabel As Control() = Me.Controls.Find(Sc & CStr(P), True)
            Dim FM_PriceLabel As Control() = Me.Controls.Find(Sd & CStr(P), True)
            Dim FM_DistanceLabel As Control() = Me.Controls.Find(Se & CStr(P), True)
            Dim FM_AgeLabel As Control() = Me.Controls.Find(Sf & CStr(P), True)

            FM_Background(0).Visible = False
            FM_NameLabel(0).Visible = False
            FM_StockLabel(0).Visible = False
            FM_PriceLabel(0).Visible = False
            FM_DistanceLabel(0).Visible = False
            FM_AgeLabel(0).Visible = False
        Next P

        BTN_FM_Shopping.Visible = False

        ' Refresh repaints the form immediately instead of waiting for the message loop.
        Me.Refresh()
    End Sub

    ''' <summary>
    ''' Returns the five category buttons and the item button to the normal look, before a category
    ''' handler paints its own button as active.
    ''' </summary>
    Public Sub Clear_FMarket_Buttons()
        Button_Dehighlight(BTN_BestBuy)
        Button_Dehighlight(BTN_BestSell)
        Button_Dehighlight(BTN_Outfit)
        Button_Dehighlight(BTN_SYard)
        Button_Dehighlight(BTN_Rares)
        Button_Dehighlight(BTN_SelectItem)
    End Sub

    ''' <summary>
    ''' Paints each sort button from its flag, so after any flag change only the active column
    ''' carries VELRELIN_Color.
    ''' </summary>
    Public Sub FM_Color_SRT_Buttons()
        If FM_SORT_Name = False Then
            Button_Dehighlight(FM_SRT_Name)
        Else
            ' The active sort button gets VELRELIN_Color with black text. The mouse handlers test for
            ' that colour.
            FM_SRT_Name.BackColor = VELRELIN_Color
            FM_SRT_Name.ForeColor = Color.Black
        End If

        If FM_SORT_Price = False Then
            Button_Dehighlight(FM_SRT_Price)
        Else
            FM_SRT_Price.BackColor = VELRELIN_Color
            FM_SRT_Price.ForeColor = Color.Black
        End If

        If FM_SORT_Distance = False Then
            Button_Dehighlight(FM_SRT_Distance)
        Else
            FM_SRT_Distance.BackColor = VELRELIN_Color
            FM_SRT_Distance.ForeColor = Color.Black
        End If

        If FM_SORT_Stock = False Then
            Button_Dehighlight(FM_SRT_Stock)
        Else
            FM_SRT_Stock.BackColor = VELRELIN_Color
            FM_SRT_Stock.ForeColor = Color.Black
        End If

        If FM_SORT_Age = False Then
            Button_Dehighlight(FM_SRT_Age)
        Else
            FM_SRT_Age.BackColor = VELRELIN_Color
            FM_SRT_Age.ForeColor = Color.Black
        End If
    End Sub

    Private Sub FM_SRT_Name_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles FM_SRT_Name.Click
        Play_Click()
        ' Clicking the column that is already active flips the direction, while choosing a new
        ' column starts ascending. Example: Name ascending, then a click on Name gives descending,
        ' then a click on Price gives Price ascending.
        If FM_SORT_Name = True Then
            If FM_SORT_Dir = 0 Then FM_SORT_Dir = 1 Else FM_SORT_Dir = 0
        Else
            FM_SORT_Dir = 0
        End If

        ' Every other flag is cleared so that Sort_FMarket sees a single active column.
        FM_SORT_Stock = False
        FM_SORT_Price = False
        FM_SORT_Distance = False
        FM_SORT_Age = False
        FM_SORT_Name = True
        ' The order matters: the buttons are painted, Sort_FMarket rebuilds Ar_FM and resets the
        ' scroll, and only then does Show_FMarket draw from it.
        FM_Color_SRT_Buttons()
        Sort_FMarket()
        Show_FMarket()
    End Sub

    ''' <summary>
    ''' Same toggle rule as the name button, applied to the age column.
    ''' </summary>
    Private Sub FM_SRT_Age_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles FM_SRT_Age.Click
        Play_Click()
        If FM_SORT_Age = True Then
            If FM_SORT_Dir = 0 Then FM_SORT_Dir = 1 Else FM_SORT_Dir = 0
        Else
            FM_SORT_Dir = 0
        End If

        FM_SORT_Stock = False
        FM_SORT_Price = False
        FM_SORT_Distance = False
        FM_SORT_Age = True
        FM_SORT_Name = False
        FM_Color_SRT_Buttons()
        Sort_FMarket()
        Show_FMarket()
    End Sub

    ''' <summary>
    ''' Same toggle rule as the name button, applied to the stock column.
    ''' </summary>
    Private Sub FM_SRT_Stock_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles FM_SRT_Stock.Click
        Play_Click()
        If FM_SORT_Stock = True Then
            If FM_SORT_Dir = 0 Then FM_SORT_Dir = 1 Else FM_SORT_Dir = 0
        Else
            FM_SORT_Dir = 0
        End If

        FM_SORT_Stock = True
        FM_SORT_Price = False
        FM_SORT_Distance = False
        FM_SORT_Age = False
        FM_SORT_Name = False
        FM_Color_SRT_Buttons()
        Sort_FMarket()
        Show_FMarket()
    End Sub

    ''' <summary>
    ''' Same toggle rule as the name button, applied to the price column.
    ''' </summary>
    Private Sub FM_SRT_Prices_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles FM_SRT_Price.Click
        Play_Click()
        If FM_SORT_Price = True Then
            If FM_SORT_Dir = 0 Then FM_SORT_Dir = 1 Else FM_SORT_Dir = 0
        Else
            FM_SORT_Dir = 0
        End If

        FM_SORT_Stock = False
        FM_SORT_Price = True
        FM_SORT_Distance = False
        FM_SORT_Age = False
        FM_SORT_Name = False
        FM_Color_SRT_Buttons()
        Sort_FMarket()
        Show_FMarket()
    End Sub

    ''' <summary>
    ''' Same toggle rule as the name button, applied to the distance column.
    ''' </summary>
    Private Sub FM_SRT_Distance_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles FM_SRT_Distance.Click
        Play_Click()
        If FM_SORT_Distance = True Then
            If FM_SORT_Dir = 0 Then FM_SORT_Dir = 1 Else FM_SORT_Dir = 0
        Else
            FM_SORT_Dir = 0
        End If

        FM_SORT_Stock = False
        FM_SORT_Price = False
        FM_SORT_Distance = True
        FM_SORT_Age = False
        FM_SORT_Name = False
        FM_Color_SRT_Buttons()
        Sort_FMarket()
        Show_FMarket()
    End Sub

    ''' <summary>
    ''' On mouse leave the normal look is restored, except on the button of the active sort column,
    ''' which keeps its highlight colour.
    ''' </summary>
    Private Sub FM_SRT_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles FM_SRT_Distance.MouseLeave, FM_SRT_Price.MouseLeave, FM_SRT_Stock.MouseLeave, FM_SRT_Name.MouseLeave, FM_SRT_Age.MouseLeave
        Dim Button As Control = CType(sender, Control)
        If Button.Name = "FM_SRT_Name" And FM_SORT_Name = True Then GoTo Exiting
        If Button.Name = "FM_SRT_Distance" And FM_SORT_Distance = True Then GoTo Exiting
        If Button.Name = "FM_SRT_Price" And FM_SORT_Price = True Then GoTo Exiting
        If Button.Name = "FM_SRT_Stock" And FM_SORT_Stock = True Then GoTo Exiting
        If Button.Name = "FM_SRT_Age" And FM_SORT_Age = True Then GoTo Exiting
        Button_Dehighlight(sender)
Exiting:
    End Sub

    Private Sub FM_SRT_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles FM_SRT_Distance.MouseMove, FM_SRT_Price.MouseMove, FM_SRT_Stock.MouseMove, FM_SRT_Name.MouseMove, FM_SRT_Age.MouseMove
        Dim Button As Control = CType(sender, Control)

        ' Buttons already in VELRELIN_Color, or marked active by their flag, are left as they are;
        ' only the others get Button_Highlight on hover.
        If Button.BackColor = VELRELIN_Color Then GoTo Exiting
        If Button.Name = "FM_SRT_Name" And FM_SORT_Name = True Then GoTo Exiting
        If Button.Name = "FM_SRT_Distance" And FM_SORT_Distance = True Then GoTo Exiting
        If Button.Name = "FM_SRT_Price" And FM_SORT_Price = True Then GoTo Exiting
        If Button.Name = "FM_SRT_Stock" And FM_SORT_Stock = True Then GoTo Exiting
        If Button.Name = "FM_SRT_Age" And FM_SORT_Age = True Then GoTo Exiting
        Button_Highlight(sender)
Exiting:
    End Sub

    ''' <summary>
    ''' Switches to best-sell mode: old results are cleared, only FM_Sell is set, this button is
    ''' painted active, and every goods entry whose name is not #EMPTY is listed.
    ''' </summary>
    Private Sub BTN_BestSell_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BTN_BestSell.Click
        Play_Click()

        Clear_FMarket()
        Clear_FMarket_Buttons()

        FM_Buy = False
        FM_Sell = True
        FM_Outfit = False
        FM_Shipyard = False
        FM_Rares = False

        BTN_BestSell.BackColor = VELRELIN_Color
        BTN_BestSell.ForeColor = Color.Black

        LB_Data.Items.Clear()
        ' Ar_DBGoods is read from index 1 to AzGoods, with column 2 holding the name text. Because
        ' #EMPTY rows are skipped, a list index does not map directly to an Ar_DBGoods row.
        For P As Long = 1 To AzGoods
            If Ar_DBGoods(P, 2) <> "#EMPTY" Then
                LB_Data.Items.Add(Ar_DBGoods(P, 2))
            End If
        Next P
    End Sub

    ''' <summary>
    ''' Works like best sell, except that goods whose column 3 equals 15 are also left out of the
    ''' list.
    ''' </summary>
    Private Sub BTN_BestBuy_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BTN_BestBuy.Click
        Play_Click()

        Clear_FMarket()
        Clear_FMarket_Buttons()

        FM_Buy = True
        FM_Sell = False
        FM_Outfit = False
        FM_Shipyard = False
        FM_Rares = False

        BTN_BestBuy.BackColor = VELRELIN_Color
        BTN_BestBuy.ForeColor = Color.Black

        LB_Data.Items.Clear()
        For P As Long = 1 To AzGoods
            If Ar_DBGoods(P, 2) <> "#EMPTY" And Ar_DBGoods(P, 3) <> 15 Then
                LB_Data.Items.Add(Ar_DBGoods(P, 2))
            End If
        Next P
    End Sub

    ''' <summary>
    ''' Each outfit entry joins columns 2 to 8 with single spaces, with column 2 upper-cased.
    ''' Nothing is filtered, so list index i matches Ar_DBOutfitTypes row i + 1.
    ''' </summary>
    Private Sub BTN_Outfit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BTN_Outfit.Click
        Play_Click()

        Clear_FMarket()
        Clear_FMarket_Buttons()

        FM_Buy = False
        FM_Sell = False
        FM_Outfit = True
        FM_Shipyard = False
        FM_Rares = False

        BTN_Outfit.BackColor = VELRELIN_Color
        BTN_Outfit.ForeColor = Color.Black

        LB_Data.Items.Clear()
        For P As Long = 1 To AzDBOutfitTypes
            LB_Data.Items.Add(UCase(Ar_DBOutfitTypes(P, 2)) & " " & Ar_DBOutfitTypes(P, 3) & " " & Ar_DBOutfitTypes(P, 4) & " " & Ar_DBOutfitTypes(P, 5) & " " & Ar_DBOutfitTypes(P, 6) & " " & Ar_DBOutfitTypes(P, 7) & " " & Ar_DBOutfitTypes(P, 8))
        Next P
    End Sub

    ''' <summary>
    ''' Lists every ship name from column 2 without filtering, so list index i matches Ar_DBShips
    ''' row i + 1.
    ''' </summary>
    Private Sub BTN_SYard_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BTN_SYard.Click
        Play_Click()

        Clear_FMarket()
        Clear_FMarket_Buttons()

        FM_Buy = False
        FM_Sell = False
        FM_Outfit = False
        FM_Shipyard = True
        FM_Rares = False

        BTN_SYard.BackColor = VELRELIN_Color
        BTN_SYard.ForeColor = Color.Black

        LB_Data.Items.Clear()
        For P As Long = 1 To AzShips
            LB_Data.Items.Add(Ar_DBShips(P, 2))
        Next P
    End Sub

    ''' <summary>
    ''' Lists every rare name from column 2 in upper case without filtering, so list index i matches
    ''' Ar_DBRares row i + 1.
    ''' </summary>
    Private Sub BTN_Rares_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BTN_Rares.Click
        Play_Click()

        Clear_FMarket()
        Clear_FMarket_Buttons()

        FM_Buy = False
        FM_Sell = False
        FM_Outfit = False
        FM_Shipyard = False
        FM_Rares = True

        BTN_Rares.BackColor = VELRELIN_Color
        BTN_Rares.ForeColor = Color.Black

        LB_Data.Items.Clear()
        For P As Long = 1 To AzRares
            LB_Data.Items.Add(UCase(Ar_DBRares(P, 2)))
        Next P
    End Sub

    ''' <summary>
    ''' On mouse leave the normal look is restored, except on the button of the current category,
    ''' which stays painted as active.
    ''' </summary>
    Private Sub BTN_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles BTN_BestBuy.MouseLeave, BTN_BestSell.MouseLeave, BTN_SYard.MouseLeave, BTN_Outfit.MouseLeave, BTN_Rares.MouseLeave
        Dim Button As Control = CType(sender, Control)
        If Button.Name = "BTN_Rares" And FM_Rares = True Then GoTo Exiting
        If Button.Name = "BTN_BestBuy" And FM_Buy = True Then GoTo Exiting
        If Button.Name = "BTN_BestSell" And FM_Sell = True Then GoTo Exiting
        If Button.Name = "BTN_Outfit" And FM_Outfit = True Then GoTo Exiting
        If Button.Name = "BTN_SYard" And FM_Shipyard = True Then GoTo Exiting
        Button_Dehighlight(sender)
Exiting:
    End Sub

    Private Sub BTN_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles BTN_BestBuy.MouseMove, BTN_BestSell.MouseMove, BTN_SYard.MouseMove, BTN_Outfit.MouseMove, BTN_Rares.MouseMove
        Dim Button As Control = CType(sender, Control)
        If Button.BackColor = VELRELIN_Color Then GoTo Exiting
        If Button.Name = "BTN_Rares" And FM_Rares = True Then GoTo Exiting
        If Button.Name = "BTN_BestBuy" And FM_Buy = True Then GoTo Exiting
        If Button.Name = "BTN_BestSell" And FM_Sell = True Then GoTo Exiting
        If Button.Name = "BTN_Outfit" And FM_Outfit = True Then GoTo Exiting
        If Button.Name = "BTN_SYard" And FM_Shipyard = True Then GoTo Exiting
        Button_Highlight(sender)
Exiting:
    End Sub

    ''' <summary>
    ''' Does nothing, not even the click sound, while AzDBRegMarkets is 0.
    ''' </summary>
    Private Sub BTN_SelectItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BTN_SelectItem.Click
        If AzDBRegMarkets = 0 Then Exit Sub
        Play_Click()
        ' Toggles the drop-down. Closing it brings back FRM_FM when the find-market button is
        ' painted active, otherwise FRM_FC; opening it hides both frames before the list is shown.
        If LB_Data.Visible = True Then
            LB_Data.Visible = False
            If BTN_FindMarket.BackColor = VELRELIN_Color Then
                FRM_FM.Visible = True
            Else
                FRM_FC.Visible = True
            End If
        Else
            FRM_FM.Visible = False
            FRM_FC.Visible = False
            ' Setting a ListBox's Text selects the item with matching text, so the selection
            ' follows the name shown on the button.
            If LB_Data.SelectedIndex <> -1 Then LB_Data.Text = BTN_SelectItem.Text
            ' Places the list 1 pixel below the button, so a button with Top 40 and Height 25
            ' gives a list Top of 66.
            LB_Data.Top = BTN_SelectItem.Top + BTN_SelectItem.Height + 1
            LB_Data.Visible = True
        End If
        Me.Refresh()
    End Sub

    ''' <summary>
    ''' The item button loses its highlight only while it still shows the placeholder for the
    ''' visible frame: CL_SelectItem with FRM_FM, CL_SelectCategory otherwise. Once a choice is
    ''' shown, its colour is left alone.
    ''' </summary>
    Private Sub BTN_SelectItem_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles BTN_SelectItem.MouseLeave
        If FRM_FM.Visible Then
            If BTN_SelectItem.Text = CL_SelectItem Then Button_Dehighlight(sender)
        Else
            If BTN_SelectItem.Text = CL_SelectCategory Then Button_Dehighlight(sender)
        End If
    End Sub

    ''' <summary>
    ''' Highlights on hover unless the button is already painted VELRELIN_Color.
    ''' </summary>
    Private Sub BTN_SelectItem_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles BTN_SelectItem.MouseMove
        If BTN_SelectItem.BackColor <> VELRELIN_Color Then
            Button_Highlight(sender)
        End If
    End Sub
End Class
