' Handles the market list's column sort buttons, its clickable row cells, its scrollbar and mouse
' wheel, and the borders of the market detail buttons. Each sort button makes its own flag the
' only true one among ten Sort_MD_* flags and sets the shared direction Sort_MD_Dir, then calls
' Color_SRT_MD_Buttons, Filter_Markets and Show_Markets in that order. The selection is held in
' MD_RowID, a 1-based index into Ar_FTRMarkets where 0 means no selection. Column 1 of each row is
' the key used both to follow a market across a re-sort and to open its details. Row cells carry a
' slot suffix from 1 to 11, and adding MD_Scrollbar.Value to that slot gives the row number;
' nearly every handler returns at once while BTN_TradeRange shows CL_PleaseWait.
Partial Public Class Panel_Navigation
    Inherits System.Windows.Forms.Form

#Region "Subs - Market Display - Filter Markets Field Off Sort"

    ''' <summary>
    ''' Makes station name the active sort column. Clicking it again while it is already active
    ''' flips Sort_MD_Dir between 0 and 1, while arriving from another column always starts at 0.
    ''' The nine other sort handlers below follow the same steps and differ only in which flag they
    ''' set.
    ''' </summary>
    Private Sub SRT_MD_StationName_Click(sender As Object, e As EventArgs) Handles SRT_MD_StationName.Click

        'Exit if Calculating Markets
        If BTN_TradeRange.Text = CL_PleaseWait Then Exit Sub

        ' The click sound plays only after the busy check has passed, so a click that is ignored
        ' during a calculation stays silent.
        Play_Click()

        ' Example: with station name already active and Sort_MD_Dir at 0, a click gives 1 and the
        ' next click gives 0 again; if profit was active instead, this click gives 0.
        If Sort_MD_StationName = True Then
            If Sort_MD_Dir = 0 Then
                Sort_MD_Dir = 1
            Else
                Sort_MD_Dir = 0
            End If
        Else
            Sort_MD_Dir = 0
        End If

        ' Every other flag is cleared before this one is set, so after any sort click exactly one
        ' flag is true, which the hover handlers below read to leave the active button alone.
        Sort_MD_Type = False
        Sort_MD_DistanceLS = False
        Sort_MD_Economy = False
        Sort_MD_State = False
        Sort_MD_DistanceLY = False
        Sort_MD_Profit = False
        Sort_MD_Discount = False
        Sort_MD_Age = False
        Sort_MD_Visits = False

        Sort_MD_StationName = True

        Dim Az As Int32 = 0
        ' The key in column 1 of the selected row is saved before Filter_Markets runs, because
        ' afterwards row MD_RowID - 1 may hold a different market. With MD_RowID at 0 nothing is
        ' selected, and Az stays 0 and is never used.
        If MD_RowID <> 0 Then Az = Ar_FTRMarkets(MD_RowID - 1, 1)

        ' The flags are final before the buttons are recoloured and before the list is filtered.
        Color_SRT_MD_Buttons()
        Filter_Markets()

        If MD_RowID <> 0 Then
            ' Looks for the saved market in the new order and points MD_RowID at it. Example:
            ' selected row 4 holds key 17; if key 17 now sits at index 9, MD_RowID becomes 10. If
            ' the key is not found, MD_RowID keeps its old number.
            For Z = 0 To AzFTRMarkets - 1
                If Az = Ar_FTRMarkets(Z, 1) Then
                    MD_RowID = Z + 1
                    Exit For
                End If
            Next
        End If

        ' Show_Markets runs last, so it sees both the new order and the updated MD_RowID.
        Show_Markets()

    End Sub

    ''' <summary>
    ''' Makes type the active sort column by the same steps: a repeat click flips Sort_MD_Dir, a
    ''' first click sets it to 0, and the selected market is tracked across the re-sort.
    ''' </summary>
    Private Sub SRT_MD_Type_Click(sender As Object, e As EventArgs) Handles SRT_MD_Type.Click

        'Exit if Calculating Markets
        If BTN_TradeRange.Text = CL_PleaseWait Then Exit Sub

        Play_Click()

        If Sort_MD_Type = True Then
            If Sort_MD_Dir = 0 Then
                Sort_MD_Dir = 1
            Else
                Sort_MD_Dir = 0
            End If
        Else
            Sort_MD_Dir = 0
        End If

        Sort_MD_StationName = False
        Sort_MD_DistanceLS = False
        Sort_MD_Economy = False
        Sort_MD_State = False
        Sort_MD_DistanceLY = False
        Sort_MD_Profit = False
        Sort_MD_Discount = False
        Sort_MD_Age = False
        Sort_MD_Visits = False

        Sort_MD_Type = True

        Dim Az As Int32 = 0
        ' Az holds a market key, not a row number; for example, with MD_RowID at 2 it takes the
        ' value in Ar_FTRMarkets(1, 1).
        If MD_RowID <> 0 Then Az = Ar_FTRMarkets(MD_RowID - 1, 1)

        Color_SRT_MD_Buttons()
        Filter_Markets()

        If MD_RowID <> 0 Then
            For Z = 0 To AzFTRMarkets - 1
                If Az = Ar_FTRMarkets(Z, 1) Then
                    MD_RowID = Z + 1
                    Exit For
                End If
            Next
        End If

        Show_Markets()

    End Sub

    ''' <summary>
    ''' Makes visits the active sort column, with the same direction toggle and selection tracking
    ''' as the other sort buttons.
    ''' </summary>
    Private Sub SRT_MD_Visits_Click(sender As Object, e As EventArgs) Handles SRT_MD_Visits.Click

        'Exit if Calculating Markets
        If BTN_TradeRange.Text = CL_PleaseWait Then Exit Sub

        Play_Click()

        ' Sort_MD_Dir is shared by all columns, so it keeps its value only when the same column is
        ' clicked twice in a row; any other column discards the earlier direction.
        If Sort_MD_Visits = True Then
            If Sort_MD_Dir = 0 Then
                Sort_MD_Dir = 1
            Else
                Sort_MD_Dir = 0
            End If
        Else
            Sort_MD_Dir = 0
        End If

        Sort_MD_Type = False
        Sort_MD_DistanceLS = False
        Sort_MD_Economy = False
        Sort_MD_State = False
        Sort_MD_DistanceLY = False
        Sort_MD_Profit = False
        Sort_MD_Discount = False
        Sort_MD_Age = False
        Sort_MD_StationName = False

        Sort_MD_Visits = True

        Dim Az As Int32 = 0
        If MD_RowID <> 0 Then Az = Ar_FTRMarkets(MD_RowID - 1, 1)

        Color_SRT_MD_Buttons()
        Filter_Markets()

        If MD_RowID <> 0 Then
            ' The search stops at the first match, so if two rows held the same key the earlier
            ' one would become the selection.
            For Z = 0 To AzFTRMarkets - 1
                If Az = Ar_FTRMarkets(Z, 1) Then
                    MD_RowID = Z + 1
                    Exit For
                End If
            Next
        End If

        Show_Markets()

    End Sub

    ''' <summary>
    ''' Makes age the active sort column; the steps and their order match the other sort handlers.
    ''' </summary>
    Private Sub SRT_MD_Age_Click(sender As Object, e As EventArgs) Handles SRT_MD_Age.Click

        'Exit if Calculating Markets
        If BTN_TradeRange.Text = CL_PleaseWait Then Exit Sub

        Play_Click()

        If Sort_MD_Age = True Then
            If Sort_MD_Dir = 0 Then
                Sort_MD_Dir = 1
            Else
                Sort_MD_Dir = 0
            End If
        Else
            Sort_MD_Dir = 0
        End If

        Sort_MD_Type = False
        Sort_MD_DistanceLS = False
        Sort_MD_Economy = False
        Sort_MD_State = False
        Sort_MD_DistanceLY = False
        Sort_MD_Profit = False
        Sort_MD_Discount = False
        Sort_MD_StationName = False
        Sort_MD_Visits = False

        Sort_MD_Age = True

        Dim Az As Int32 = 0
        ' This read has to stay before Filter_Markets. Placed after it, it would save whatever
        ' market now occupies the old row number, and the selection would jump to that market.
        If MD_RowID <> 0 Then Az = Ar_FTRMarkets(MD_RowID - 1, 1)

        Color_SRT_MD_Buttons()
        Filter_Markets()

        If MD_RowID <> 0 Then
            For Z = 0 To AzFTRMarkets - 1
                If Az = Ar_FTRMarkets(Z, 1) Then
                    MD_RowID = Z + 1
                    Exit For
                End If
            Next
        End If

        Show_Markets()

    End Sub

    ''' <summary>
    ''' Makes discount the active sort column, flipping Sort_MD_Dir on a repeat click and resetting
    ''' it to 0 when coming from another column.
    ''' </summary>
    Private Sub SRT_MD_Discount_Click(sender As Object, e As EventArgs) Handles SRT_MD_Discount.Click

        'Exit if Calculating Markets
        If BTN_TradeRange.Text = CL_PleaseWait Then Exit Sub

        Play_Click()

        If Sort_MD_Discount = True Then
            If Sort_MD_Dir = 0 Then
                Sort_MD_Dir = 1
            Else
                Sort_MD_Dir = 0
            End If
        Else
            Sort_MD_Dir = 0
        End If

        Sort_MD_Type = False
        Sort_MD_DistanceLS = False
        Sort_MD_Economy = False
        Sort_MD_State = False
        Sort_MD_DistanceLY = False
        Sort_MD_Profit = False
        Sort_MD_StationName = False
        Sort_MD_Age = False
        Sort_MD_Visits = False

        Sort_MD_Discount = True

        Dim Az As Int32 = 0
        If MD_RowID <> 0 Then Az = Ar_FTRMarkets(MD_RowID - 1, 1)

        Color_SRT_MD_Buttons()
        Filter_Markets()

        If MD_RowID <> 0 Then
            ' AzFTRMarkets is the row count of the current list. With it at 0 the loop body never
            ' runs, and MD_RowID keeps its old value.
            For Z = 0 To AzFTRMarkets - 1
                If Az = Ar_FTRMarkets(Z, 1) Then
                    MD_RowID = Z + 1
                    Exit For
                End If
            Next
        End If

        Show_Markets()

    End Sub

    ''' <summary>
    ''' Makes profit the active sort column; a second click on profit reverses the direction, and
    ''' the selected market is found again after filtering.
    ''' </summary>
    Private Sub SRT_MD_Profit_Click(sender As Object, e As EventArgs) Handles SRT_MD_Profit.Click

        'Exit if Calculating Markets
        If BTN_TradeRange.Text = CL_PleaseWait Then Exit Sub

        Play_Click()

        If Sort_MD_Profit = True Then
            If Sort_MD_Dir = 0 Then
                Sort_MD_Dir = 1
            Else
                Sort_MD_Dir = 0
            End If
        Else
            Sort_MD_Dir = 0
        End If

        Sort_MD_Type = False
        Sort_MD_DistanceLS = False
        Sort_MD_Economy = False
        Sort_MD_State = False
        Sort_MD_DistanceLY = False
        Sort_MD_StationName = False
        Sort_MD_Discount = False
        Sort_MD_Age = False
        Sort_MD_Visits = False

        Sort_MD_Profit = True

        ' Az is declared here so that it holds 0 when there is no selection.
        Dim Az As Int32 = 0
        If MD_RowID <> 0 Then Az = Ar_FTRMarkets(MD_RowID - 1, 1)

        Color_SRT_MD_Buttons()
        Filter_Markets()

        If MD_RowID <> 0 Then
            For Z = 0 To AzFTRMarkets - 1
                If Az = Ar_FTRMarkets(Z, 1) Then
                    MD_RowID = Z + 1
                    Exit For
                End If
            Next
        End If

        Show_Markets()

    End Sub

    ''' <summary>
    ''' Makes state the active sort column, using the same toggle, flag reset and key lookup as the
    ''' other sort buttons.
    ''' </summary>
    Private Sub SRT_MD_State_Click(sender As Object, e As EventArgs) Handles SRT_MD_State.Click

        'Exit if Calculating Markets
        If BTN_TradeRange.Text = CL_PleaseWait Then Exit Sub

        Play_Click()

        If Sort_MD_State = True Then
            If Sort_MD_Dir = 0 Then
                Sort_MD_Dir = 1
            Else
                Sort_MD_Dir = 0
            End If
        Else
            Sort_MD_Dir = 0
        End If

        Sort_MD_Type = False
        Sort_MD_DistanceLS = False
        Sort_MD_Economy = False
        Sort_MD_StationName = False
        Sort_MD_DistanceLY = False
        Sort_MD_Profit = False
        Sort_MD_Discount = False
        Sort_MD_Age = False
        Sort_MD_Visits = False

        Sort_MD_State = True

        Dim Az As Int32 = 0
        If MD_RowID <> 0 Then Az = Ar_FTRMarkets(MD_RowID - 1, 1)

        Color_SRT_MD_Buttons()
        Filter_Markets()

        If MD_RowID <> 0 Then
            For Z = 0 To AzFTRMarkets - 1
                If Az = Ar_FTRMarkets(Z, 1) Then
                    MD_RowID = Z + 1
                    Exit For
                End If
            Next
        End If

        Show_Markets()

    End Sub

    ''' <summary>
    ''' Makes the DistanceLS column the active sort, with the shared direction reset to 0 unless
    ''' this column was already active.
    ''' </summary>
    Private Sub SRT_MD_DistanceLS_Click(sender As Object, e As EventArgs) Handles SRT_MD_DistanceLS.Click

        'Exit if Calculating Markets
        If BTN_TradeRange.Text = CL_PleaseWait Then Exit Sub

        Play_Click()

        If Sort_MD_DistanceLS = True Then
            If Sort_MD_Dir = 0 Then
                Sort_MD_Dir = 1
            Else
                Sort_MD_Dir = 0
            End If
        Else
            Sort_MD_Dir = 0
        End If

        Sort_MD_Type = False
        Sort_MD_StationName = False
        Sort_MD_Economy = False
        Sort_MD_State = False
        Sort_MD_DistanceLY = False
        Sort_MD_Profit = False
        Sort_MD_Discount = False
        Sort_MD_Age = False
        Sort_MD_Visits = False

        Sort_MD_DistanceLS = True

        Dim Az As Int32 = 0
        If MD_RowID <> 0 Then Az = Ar_FTRMarkets(MD_RowID - 1, 1)

        Color_SRT_MD_Buttons()
        Filter_Markets()

        If MD_RowID <> 0 Then
            For Z = 0 To AzFTRMarkets - 1
                If Az = Ar_FTRMarkets(Z, 1) Then
                    MD_RowID = Z + 1
                    Exit For
                End If
            Next
        End If

        Show_Markets()

    End Sub

    ''' <summary>
    ''' Makes economy the active sort column; as with the others, the selection is restored by key
    ''' after Filter_Markets, not by position.
    ''' </summary>
    Private Sub SRT_MD_Economy_Click(sender As Object, e As EventArgs) Handles SRT_MD_Economy.Click

        'Exit if Calculating Markets
        If BTN_TradeRange.Text = CL_PleaseWait Then Exit Sub

        Play_Click()

        If Sort_MD_Economy = True Then
            If Sort_MD_Dir = 0 Then
                Sort_MD_Dir = 1
            Else
                Sort_MD_Dir = 0
            End If
        Else
            Sort_MD_Dir = 0
        End If

        Sort_MD_Type = False
        Sort_MD_DistanceLS = False
        Sort_MD_StationName = False
        Sort_MD_State = False
        Sort_MD_DistanceLY = False
        Sort_MD_Profit = False
        Sort_MD_Discount = False
        Sort_MD_Age = False
        Sort_MD_Visits = False

        Sort_MD_Economy = True

        Dim Az As Int32 = 0
        If MD_RowID <> 0 Then Az = Ar_FTRMarkets(MD_RowID - 1, 1)

        Color_SRT_MD_Buttons()
        Filter_Markets()

        If MD_RowID <> 0 Then
            For Z = 0 To AzFTRMarkets - 1
                If Az = Ar_FTRMarkets(Z, 1) Then
                    MD_RowID = Z + 1
                    Exit For
                End If
            Next
        End If

        Show_Markets()

    End Sub

    ''' <summary>
    ''' Makes the DistanceLY column the active sort, the last of the ten sort handlers, and it
    ''' follows the same sequence as the rest.
    ''' </summary>
    Private Sub SRT_MD_DistanceLY_Click(sender As Object, e As EventArgs) Handles SRT_MD_DistanceLY.Click

        'Exit if Calculating Markets
        If BTN_TradeRange.Text = CL_PleaseWait Then Exit Sub

        Play_Click()

        If Sort_MD_DistanceLY = True Then
            If Sort_MD_Dir = 0 Then
                Sort_MD_Dir = 1
            Else
                Sort_MD_Dir = 0
            End If
        Else
            Sort_MD_Dir = 0
        End If

        Sort_MD_Type = False
        Sort_MD_DistanceLS = False
        Sort_MD_Economy = False
        Sort_MD_State = False
        Sort_MD_StationName = False
        Sort_MD_Profit = False
        Sort_MD_Discount = False
        Sort_MD_Age = False
        Sort_MD_Visits = False

        Sort_MD_DistanceLY = True

        Dim Az As Int32 = 0
        If MD_RowID <> 0 Then Az = Ar_FTRMarkets(MD_RowID - 1, 1)

        Color_SRT_MD_Buttons()
        Filter_Markets()

        If MD_RowID <> 0 Then
            For Z = 0 To AzFTRMarkets - 1
                If Az = Ar_FTRMarkets(Z, 1) Then
                    MD_RowID = Z + 1
                    Exit For
                End If
            Next
        End If

        Show_Markets()

    End Sub

    ''' <summary>
    ''' Removes the hover highlight when the pointer leaves a sort button, except from the active
    ''' column's button. During a calculation nothing changes.
    ''' </summary>
    Private Sub SRT_MD_State_MouseLeave(sender As Object, e As EventArgs) Handles SRT_MD_StationName.MouseLeave _
        , SRT_MD_Type.MouseLeave, SRT_MD_Economy.MouseLeave _
        , SRT_MD_State.MouseLeave, SRT_MD_Profit.MouseLeave _
        , SRT_MD_Discount.MouseLeave, SRT_MD_DistanceLS.MouseLeave _
        , SRT_MD_DistanceLY.MouseLeave, SRT_MD_Visits.MouseLeave _
        , SRT_MD_Age.MouseLeave

        Dim ButtonPressed As Control = CType(sender, Control)

        'Exit if Calculating Markets
        If BTN_TradeRange.Text = CL_PleaseWait Then Exit Sub

        ' Each check compares the control's Name with a string literal, so renaming a button in
        ' the designer needs the matching line here changed too. Only the button whose flag is
        ' true exits early.
        If ButtonPressed.Name = "SRT_MD_DistanceLY" And Sort_MD_DistanceLY Then Exit Sub
        If ButtonPressed.Name = "SRT_MD_Economy" And Sort_MD_Economy Then Exit Sub
        If ButtonPressed.Name = "SRT_MD_Type" And Sort_MD_Type Then Exit Sub
        If ButtonPressed.Name = "SRT_MD_State" And Sort_MD_State Then Exit Sub
        If ButtonPressed.Name = "SRT_MD_Profit" And Sort_MD_Profit Then Exit Sub
        If ButtonPressed.Name = "SRT_MD_Discount" And Sort_MD_Discount Then Exit Sub
        If ButtonPressed.Name = "SRT_MD_DistanceLS" And Sort_MD_DistanceLS Then Exit Sub
        If ButtonPressed.Name = "SRT_MD_StationName" And Sort_MD_StationName Then Exit Sub
        If ButtonPressed.Name = "SRT_MD_Visits" And Sort_MD_Visits Then Exit Sub
        If ButtonPressed.Name = "SRT_MD_Age" And Sort_MD_Age Then Exit Sub

        ' Reached for every button except the active one; Button_Dehighlight gets the sender
        ' itself.
        Button_Dehighlight(sender)

    End Sub

    ''' <summary>
    ''' Highlights a sort button while the pointer moves over it, leaving the active column's button
    ''' alone.
    ''' </summary>
    Private Sub SRT_MD_State_MouseMove(sender As Object, e As Windows.Forms.MouseEventArgs) Handles SRT_MD_StationName.MouseMove _
        , SRT_MD_Type.MouseMove, SRT_MD_Economy.MouseMove _
        , SRT_MD_State.MouseMove, SRT_MD_Profit.MouseMove _
        , SRT_MD_Discount.MouseMove, SRT_MD_DistanceLS.MouseMove _
        , SRT_MD_DistanceLY.MouseMove, SRT_MD_Visits.MouseMove _
        , SRT_MD_Age.MouseMove

        Dim ButtonPressed As Control = CType(sender, Control)

        'Exit if Button is Currently Highlighted
        If ButtonPressed.BackColor = VELRELIN_Color Then Exit Sub

        'Exit if Calculating Markets
        If BTN_TradeRange.Text = CL_PleaseWait Then Exit Sub

        ' These checks mirror the MouseLeave ones, so the active column's button is never passed
        ' to Button_Highlight by hovering.
        If ButtonPressed.Name = "SRT_MD_DistanceLY" And Sort_MD_DistanceLY Then Exit Sub
        If ButtonPressed.Name = "SRT_MD_Economy" And Sort_MD_Economy Then Exit Sub
        If ButtonPressed.Name = "SRT_MD_Type" And Sort_MD_Type Then Exit Sub
        If ButtonPressed.Name = "SRT_MD_State" And Sort_MD_State Then Exit Sub
        If ButtonPressed.Name = "SRT_MD_Profit" And Sort_MD_Profit Then Exit Sub
        If ButtonPressed.Name = "SRT_MD_Discount" And Sort_MD_Discount Then Exit Sub
        If ButtonPressed.Name = "SRT_MD_DistanceLS" And Sort_MD_DistanceLS Then Exit Sub
        If ButtonPressed.Name = "SRT_MD_StationName" And Sort_MD_StationName Then Exit Sub
        If ButtonPressed.Name = "SRT_MD_Visits" And Sort_MD_Visits Then Exit Sub
        If ButtonPressed.Name = "SRT_MD_Age" And Sort_MD_Age Then Exit Sub

        Button_Highlight(sender)

    End Sub

    ''' <summary>
    ''' Selects the market shown in the clicked row cell and shows its details. Every cell of a row,
    ''' from name through back, shares this handler, so a click anywhere on the row has the same
    ''' effect.
    ''' </summary>
    Private Sub MD_Visits11_Click(sender As Object, e As EventArgs) Handles _
        MD_Visits1.Click, MD_Visits2.Click, MD_Visits3.Click, MD_Visits4.Click _
        , MD_Visits5.Click, MD_Visits6.Click, MD_Visits7.Click, MD_Visits8.Click _
        , MD_Visits9.Click, MD_Visits10.Click, MD_Visits11.Click, MD_State1.Click _
        , MD_State2.Click, MD_State3.Click, MD_State4.Click, MD_State5.Click _
        , MD_State6.Click, MD_State7.Click, MD_State8.Click, MD_State9.Click _
        , MD_State10.Click, MD_Profit1.Click, MD_Profit2.Click, MD_Profit3.Click _
        , MD_Profit4.Click, MD_Profit5.Click, MD_Profit6.Click, MD_Profit7.Click _
        , MD_Profit8.Click, MD_Profit9.Click, MD_Profit10.Click, MD_Discount1.Click _
        , MD_Discount2.Click, MD_Discount3.Click, MD_Discount4.Click _
        , MD_Discount5.Click, MD_Discount6.Click, MD_Discount7.Click _
        , MD_Discount8.Click, MD_Discount9.Click, MD_Discount10.Click _
        , MD_Distance1.Click, MD_Distance2.Click, MD_Distance3.Click _
        , MD_Distance4.Click, MD_Distance5.Click, MD_Distance6.Click _
        , MD_Distance7.Click, MD_Distance8.Click, MD_Distance9.Click _
        , MD_Distance10.Click, MD_Eco1.Click, MD_Eco2.Click, MD_Eco3.Click _
        , MD_Eco4.Click, MD_Eco5.Click, MD_Eco6.Click, MD_Eco7.Click, MD_Eco8.Click _
        , MD_Eco9.Click, MD_Eco10.Click, MD_DistStar1.Click, MD_DistStar2.Click _
        , MD_DistStar3.Click, MD_DistStar4.Click, MD_DistStar5.Click _
        , MD_DistStar6.Click, MD_DistStar7.Click, MD_DistStar8.Click _
        , MD_DistStar9.Click, MD_DistStar10.Click, MD_Type1.Click, MD_Type2.Click _
        , MD_Type3.Click, MD_Type4.Click, MD_Type5.Click, MD_Type6.Click _
        , MD_Type7.Click, MD_Type8.Click, MD_Type9.Click, MD_Type10.Click _
        , MD_Age1.Click, MD_Age2.Click, MD_Age3.Click, MD_Age4.Click _
        , MD_Age5.Click, MD_Age6.Click, MD_Age7.Click, MD_Age8.Click _
        , MD_Age9.Click, MD_Age10.Click, MD_Back1.Click, MD_Back2.Click _
        , MD_Back3.Click, MD_Back4.Click, MD_Back5.Click, MD_Back6.Click _
        , MD_Back7.Click, MD_Back8.Click, MD_Back9.Click, MD_Back10.Click _
        , MD_State11.Click, MD_Discount11.Click _
        , MD_Profit11.Click, MD_Distance11.Click _
        , MD_Eco11.Click, MD_DistStar11.Click, MD_Type11.Click _
        , MD_Age11.Click, MD_Back11.Click, MD_Name1.Click, MD_Name2.Click _
        , MD_Name3.Click, MD_Name4.Click, MD_Name5.Click, MD_Name6.Click _
        , MD_Name7.Click, MD_Name8.Click, MD_Name9.Click, MD_Name10.Click _
        , MD_Name11.Click

        Dim ButtonPressed As Control = CType(sender, Control)
        ' The slot comes from the end of the name: "MD_Profit11" gives "11", while "MD_Visits3"
        ' gives "s3", which Val reads as 0, so the single last character "3" is used instead.
        Dim Az As Int64 = Val(Strings.Right(ButtonPressed.Name, 2))
        If Az = 0 Then Az = Val(Strings.Right(ButtonPressed.Name, 1))

        'Exit if Calculating Markets
        If BTN_TradeRange.Text = CL_PleaseWait Then Exit Sub

        Play_Click()

        ' The row slot is added to the scroll offset, giving the 1-based row. Example: slot 3 with
        ' the scrollbar at 5 gives 8.
        MD_RowID = Az + MD_Scrollbar.Value

        If FRM_FilterMarkets.Visible = True Then FRM_FilterMarkets.Visible = False

        Show_Markets()
        ' Details are requested only when the list has rows; with AzFTRMarkets at 0 there is no
        ' row MD_RowID - 1 to read. Show_MD_Details gets the column 1 key, the same key the sort
        ' handlers track.
        If AzFTRMarkets <> 0 Then Show_MD_Details(Ar_FTRMarkets(MD_RowID - 1, 1))
        ' Keyboard focus goes to TXT_DisplayMode instead of staying on the clicked cell.
        TXT_DisplayMode.Focus()

    End Sub

    ''' <summary>
    ''' Hides the shared row highlight when the pointer leaves a row cell, unless the highlight
    ''' currently sits on that same row.
    ''' </summary>
    Private Sub MD_Visits11_MouseLeave(sender As Object, e As EventArgs) Handles _
        MD_Visits1.MouseLeave, MD_Visits2.MouseLeave, MD_Visits3.MouseLeave _
        , MD_Visits4.MouseLeave, MD_Visits5.MouseLeave, MD_Visits6.MouseLeave _
        , MD_Visits7.MouseLeave, MD_Visits8.MouseLeave, MD_Visits9.MouseLeave _
        , MD_Visits10.MouseLeave, MD_Visits11.MouseLeave, MD_State1.MouseLeave _
        , MD_State2.MouseLeave, MD_State3.MouseLeave, MD_State4.MouseLeave _
        , MD_State5.MouseLeave, MD_State6.MouseLeave, MD_State7.MouseLeave _
        , MD_State8.MouseLeave, MD_State9.MouseLeave, MD_State10.MouseLeave _
        , MD_Profit1.MouseLeave, MD_Profit2.MouseLeave, MD_Profit3.MouseLeave _
        , MD_Profit4.MouseLeave, MD_Profit5.MouseLeave, MD_Profit6.MouseLeave _
        , MD_Profit7.MouseLeave, MD_Profit8.MouseLeave, MD_Profit9.MouseLeave _
        , MD_Profit10.MouseLeave, MD_Discount1.MouseLeave, MD_Discount2.MouseLeave _
        , MD_Discount3.MouseLeave, MD_Discount4.MouseLeave, MD_Discount5.MouseLeave _
        , MD_Discount6.MouseLeave, MD_Discount7.MouseLeave, MD_Discount8.MouseLeave _
        , MD_Discount9.MouseLeave, MD_Discount10.MouseLeave, MD_Distance1.MouseLeave _
        , MD_Distance2.MouseLeave, MD_Distance3.MouseLeave, MD_Distance4.MouseLeave _
        , MD_Distance5.MouseLeave, MD_Distance6.MouseLeave, MD_Distance7.MouseLeave _
        , MD_Distance8.MouseLeave, MD_Distance9.MouseLeave, MD_Distance10.MouseLeave _
        , MD_Eco1.MouseLeave, MD_Eco2.MouseLeave, MD_Eco3.MouseLeave _
        , MD_Eco4.MouseLeave, MD_Eco5.MouseLeave, MD_Eco6.MouseLeave _
        , MD_Eco7.MouseLeave, MD_Eco8.MouseLeave, MD_Eco9.MouseLeave _
        , MD_Eco10.MouseLeave, MD_DistStar1.MouseLeave, MD_DistStar2.MouseLeave _
        , MD_DistStar3.MouseLeave, MD_DistStar4.MouseLeave, MD_DistStar5.MouseLeave _
        , MD_DistStar6.MouseLeave, MD_DistStar7.MouseLeave, MD_DistStar8.MouseLeave _
        , MD_DistStar9.MouseLeave, MD_DistStar10.MouseLeave, MD_Type1.MouseLeave _
        , MD_Type2.MouseLeave, MD_Type3.MouseLeave, MD_Type4.MouseLeave _
        , MD_Type5.MouseLeave, MD_Type6.MouseLeave, MD_Type7.MouseLeave _
        , MD_Type8.MouseLeave, MD_Type9.MouseLeave, MD_Type10.MouseLeave _
        , MD_Age1.MouseLeave, MD_Age2.MouseLeave, MD_Age3.MouseLeave _
        , MD_Age4.MouseLeave, MD_Age5.MouseLeave, MD_Age6.MouseLeave _
        , MD_Age7.MouseLeave, MD_Age8.MouseLeave, MD_Age9.MouseLeave _
        , MD_Age10.MouseLeave, MD_Back1.MouseLeave, MD_Back2.MouseLeave _
        , MD_Back3.MouseLeave, MD_Back4.MouseLeave, MD_Back5.MouseLeave _
        , MD_Back6.MouseLeave, MD_Back7.MouseLeave, MD_Back8.MouseLeave _
        , MD_Back9.MouseLeave, MD_Back10.MouseLeave _
        , MD_State11.MouseLeave, MD_Discount11.MouseLeave _
        , MD_Profit11.MouseLeave, MD_Distance11.MouseLeave, MD_Eco11.MouseLeave _
        , MD_DistStar11.MouseLeave, MD_Type11.MouseLeave, MD_Age11.MouseLeave _
        , MD_Back11.MouseLeave, MD_Name1.MouseLeave, MD_Name2.MouseLeave _
        , MD_Name3.MouseLeave, MD_Name4.MouseLeave, MD_Name5.MouseLeave _
        , MD_Name6.MouseLeave, MD_Name7.MouseLeave, MD_Name8.MouseLeave _
        , MD_Name9.MouseLeave, MD_Name10.MouseLeave, MD_Name11.MouseLeave

        Dim ButtonPressed As Control = CType(sender, Control)
        Dim Az As Int64 = Val(Strings.Right(ButtonPressed.Name, 2))
        If Az = 0 Then Az = Val(Strings.Right(ButtonPressed.Name, 1))
        ' Whichever cell fired the event, the row's position is taken from its name control
        ' MD_Name<slot>, the same control MouseMove uses to place the highlight.
        Dim ControlsF() As Control = Me.Controls.Find("MD_Name" & Az, True)

        'Exit if Row is Currently Highlighted
        If MD_Highlight.Top = ControlsF(0).Top - 3 Then Exit Sub

        MD_Highlight.Visible = False
        ' Resetting Top to 0 makes the position test in MouseMove fail for the row just left, so
        ' re-entering it draws the highlight again.
        MD_Highlight.Top = 0

    End Sub

    ''' <summary>
    ''' Moves the shared MD_Highlight box onto the row under the pointer and plays the list sound.
    ''' This happens once per row change, not on each move event.
    ''' </summary>
    Private Sub MD_Visits11_MouseMove(sender As Object, e As MouseEventArgs) Handles _
        MD_Visits1.MouseMove, MD_Visits2.MouseMove, MD_Visits3.MouseMove _
        , MD_Visits4.MouseMove, MD_Visits5.MouseMove, MD_Visits6.MouseMove _
        , MD_Visits7.MouseMove, MD_Visits8.MouseMove, MD_Visits9.MouseMove _
        , MD_Visits10.MouseMove, MD_Visits11.MouseMove, MD_State1.MouseMove _
        , MD_State2.MouseMove, MD_State3.MouseMove, MD_State4.MouseMove _
        , MD_State5.MouseMove, MD_State6.MouseMove, MD_State7.MouseMove _
        , MD_State8.MouseMove, MD_State9.MouseMove, MD_State10.MouseMove _
        , MD_Profit1.MouseMove, MD_Profit2.MouseMove, MD_Profit3.MouseMove _
        , MD_Profit4.MouseMove, MD_Profit5.MouseMove, MD_Profit6.MouseMove _
        , MD_Profit7.MouseMove, MD_Profit8.MouseMove, MD_Profit9.MouseMove _
        , MD_Profit10.MouseMove, MD_Discount1.MouseMove, MD_Discount2.MouseMove _
        , MD_Discount3.MouseMove, MD_Discount4.MouseMove, MD_Discount5.MouseMove _
        , MD_Discount6.MouseMove, MD_Discount7.MouseMove, MD_Discount8.MouseMove _
        , MD_Discount9.MouseMove, MD_Discount10.MouseMove, MD_Distance1.MouseMove _
        , MD_Distance2.MouseMove, MD_Distance3.MouseMove, MD_Distance4.MouseMove _
        , MD_Distance5.MouseMove, MD_Distance6.MouseMove, MD_Distance7.MouseMove _
        , MD_Distance8.MouseMove, MD_Distance9.MouseMove, MD_Distance10.MouseMove _
        , MD_Eco1.MouseMove, MD_Eco2.MouseMove, MD_Eco3.MouseMove, MD_Eco4.MouseMove _
        , MD_Eco5.MouseMove, MD_Eco6.MouseMove, MD_Eco7.MouseMove, MD_Eco8.MouseMove _
        , MD_Eco9.MouseMove, MD_Eco10.MouseMove, MD_DistStar1.MouseMove _
        , MD_DistStar2.MouseMove, MD_DistStar3.MouseMove, MD_DistStar4.MouseMove _
        , MD_DistStar5.MouseMove, MD_DistStar6.MouseMove, MD_DistStar7.MouseMove _
        , MD_DistStar8.MouseMove, MD_DistStar9.MouseMove, MD_DistStar10.MouseMove _
        , MD_Type1.MouseMove, MD_Type2.MouseMove, MD_Type3.MouseMove, MD_Type4.MouseMove _
        , MD_Type5.MouseMove, MD_Type6.MouseMove, MD_Type7.MouseMove, MD_Type8.MouseMove _
        , MD_Type9.MouseMove, MD_Type10.MouseMove, MD_Age1.MouseMove, MD_Age2.MouseMove _
        , MD_Age3.MouseMove, MD_Age4.MouseMove, MD_Age5.MouseMove, MD_Age6.MouseMove _
        , MD_Age7.MouseMove, MD_Age8.MouseMove, MD_Age9.MouseMove, MD_Age10.MouseMove _
        , MD_Back1.MouseMove, MD_Back2.MouseMove, MD_Back3.MouseMove, MD_Back4.MouseMove _
        , MD_Back5.MouseMove, MD_Back6.MouseMove, MD_Back7.MouseMove, MD_Back8.MouseMove _
        , MD_Back9.MouseMove, MD_Back10.MouseMove _
        , MD_State11.MouseMove, MD_Discount11.MouseMove _
        , MD_Profit11.MouseMove, MD_Distance11.MouseMove, MD_Eco11.MouseMove _
        , MD_DistStar11.MouseMove, MD_Type11.MouseMove, MD_Age11.MouseMove, _
        MD_Back11.MouseMove, MD_Name1.MouseMove, MD_Name2.MouseMove _
        , MD_Name3.MouseMove, MD_Name4.MouseMove, MD_Name5.MouseMove, MD_Name6.MouseMove _
        , MD_Name7.MouseMove, MD_Name8.MouseMove, MD_Name9.MouseMove, MD_Name10.MouseMove _
        , MD_Name11.MouseMove

        Dim ButtonPressed As Control = CType(sender, Control)
        Dim Az As Int64 = Val(Strings.Right(ButtonPressed.Name, 2))
        If Az = 0 Then Az = Val(Strings.Right(ButtonPressed.Name, 1))
        Dim ControlsF() As Control = Me.Controls.Find("MD_Name" & Az, True)

        'Exit if Row is Currently Highlighted
        If MD_Highlight.Top = ControlsF(0).Top - 3 Then Exit Sub

        ' Play_List is reached only when the highlight is on another row, so moving across the
        ' cells of one row makes no repeated sound.
        Play_List()

        ' The box sits 3 pixels above and left of the name control. Example: a name control at Top
        ' 120, Left 10 puts the highlight at 117, 7, and 117 is the value the early exit above
        ' compares against.
        MD_Highlight.Top = ControlsF(0).Top - 3
        MD_Highlight.Left = ControlsF(0).Left - 3
        MD_Highlight.Visible = True

    End Sub

    ''' <summary>
    ''' Calls Show_Markets for the new MD_Scrollbar.Value. MD_RowID is an absolute row number, so
    ''' scrolling leaves the selection unchanged.
    ''' </summary>
    Private Sub MD_ScrollBar_Scroll(sender As Object, e As ScrollEventArgs) Handles MD_Scrollbar.Scroll

        'Exit if Calculating Markets
        If BTN_TradeRange.Text = CL_PleaseWait Then Exit Sub

        Show_Markets()

    End Sub

    Private Sub FRM_Markets_MouseWheel(sender As Object, e As MouseEventArgs) Handles FRM_Markets.MouseWheel

        'Exit if Calculating Markets
        If BTN_TradeRange.Text = CL_PleaseWait Then Exit Sub

        ' The wheel does nothing while the scrollbar is disabled.
        If MD_Scrollbar.Enabled = False Then Exit Sub

        ' Example: one notch down gives Delta -120 and X = 1; one notch up gives Delta 120 and X =
        ' -1; a Delta of -360 gives X = 3.
        Dim X As Int32 = e.Delta / -120
        Dim Y As Int64 = MD_Scrollbar.Value

        ' The full step Y + X and the single step Y + 1 must both stay within Maximum, yet Value
        ' moves by just 1. Example: Value 5, Maximum 6, Delta -360 gives Y + X = 8, above 6, so
        ' the list does not move.
        If e.Delta < 0 Then
            If Y + X > MD_Scrollbar.Maximum Then Exit Sub
            If Y + 1 > MD_Scrollbar.Maximum Then Exit Sub
            MD_Scrollbar.Value += 1
        End If

        ' Mirrors the downward case against Minimum. Example: Value 1, Minimum 0, Delta 120 gives
        ' X = -1; both tests give 0, within range, so Value becomes 0.
        If e.Delta > 0 Then
            If Y + X < MD_Scrollbar.Minimum Then Exit Sub
            If Y - 1 < MD_Scrollbar.Minimum Then Exit Sub
            MD_Scrollbar.Value -= 1
        End If

        ' With a Delta of 0 neither branch runs, and Show_Markets is still called with Value
        ' unchanged.
        Show_Markets()

    End Sub

    ''' <summary>
    ''' Draws a solid border in VELRELIN_Color around the whole button, on every paint of each
    ''' details button.
    ''' </summary>
    Private Sub BTN_MDD_Exports_Paint(sender As Object, e As PaintEventArgs) Handles MDD_BTN_Imports.Paint _
        , MDD_BTN_Notes.Paint, MDD_BTN_Outfitting.Paint, MDD_BTN_Shipyard.Paint _
        , MDD_BTN_Exports.Paint

        ' ClientRectangle is read on each paint, so the border follows the button's current size.
        System.Windows.Forms.ControlPaint.DrawBorder(e.Graphics, CType(sender, Control).ClientRectangle _
            , VELRELIN_Color, ButtonBorderStyle.Solid)

    End Sub

#End Region

End Class
