' Fills the keybinding list for the selected category and drives the hover, highlight and
' selection behaviour of the category buttons and the rows of key labels. Clicking a category
' button stores that button's Name in KeyCat and calls Show_KeyCat. The hover handlers compare
' against KeyCat so that the selected category stays highlighted. Key_Trade fills the parallel
' ActionString and KeyString arrays for the trade category before Show_Keys renders them. Clicking
' a KeyAct or KeyStr row opens LB_KeySelect beside that row. While that list is visible, the row
' hover colours are frozen.
Partial Public Class Panel_Options
    Inherits System.Windows.Forms.Form

    Sub Key_Trade()

        ' ReDim discards the previous category's entries; index 0 stays unused, so slots 1 to 5
        ' map to the displayed rows KeyAct1/KeyStr1 through KeyAct5/KeyStr5.
        ReDim ActionString(5)
        ReDim KeyString(5)

        ActionString(1) = CL_ShowHide + " " + CheckLang("TRADE OVERVIEW") + " " + CL_Panel
        ' The stored key and modifier pair is turned into an index into HK_keys, which supplies
        ' the text shown for the binding.
        KeyString(1) = HK_keys(Get_HKeys(HK_Trade, HK_Trade_Mod))

        ActionString(2) = CL_ShowHide + " " + CheckLang("COMMODITY") + " " + CL_Panel
        KeyString(2) = HK_keys(Get_HKeys(HK_Commodity, HK_Commodity_Mod))

        ActionString(3) = CL_ShowHide + " " + CheckLang("ROUTE FINDER") + " " + CL_Panel
        KeyString(3) = HK_keys(Get_HKeys(HK_Finder, HK_Finder_Mod))

        ActionString(4) = CL_ShowHide + " " + CheckLang("ROUTE PLANNER") + " " + CL_Panel
        KeyString(4) = HK_keys(Get_HKeys(HK_Planner, HK_Planner_Mod))

        ActionString(5) = CL_ShowHide + " " + CL_Shopping + " " + CL_Panel
        KeyString(5) = HK_keys(Get_HKeys(HK_Shopping, HK_Shopping_Mod))

        ' The arrays must be filled before Show_Keys runs, since it reads them to draw the rows.
        Button_Highlight(CAT_Trade)

        Show_Keys()

    End Sub
    Private Sub CAT_Databases_MouseLeave(sender As Object, e As System.EventArgs) Handles _
        CAT_Databases.MouseLeave,
        CAT_Navigation.MouseLeave,
        CAT_Personal.MouseLeave,
        CAT_Interface.MouseLeave,
        CAT_Trade.MouseLeave,
        CAT_Camera.MouseLeave

        Dim CC As Control
        CC = sender
        ' The selected category, whose Name is held in KeyCat, keeps its highlight when the
        ' pointer leaves it.
        If CC.Name <> KeyCat Then Button_Dehighlight(CC)

    End Sub
    Private Sub CAT_Databases_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles _
        CAT_Databases.MouseMove,
        CAT_Navigation.MouseMove,
        CAT_Personal.MouseMove,
        CAT_Interface.MouseMove,
        CAT_Trade.MouseMove,
        CAT_Camera.MouseMove

        Dim CC As Control
        CC = sender
        If CC.Name <> KeyCat Then Button_Highlight(CC)

    End Sub
    Private Sub KeyStr19_MouseLeave(sender As Object, e As System.EventArgs) Handles _
        KeyStr1.MouseLeave, KeyStr2.MouseLeave, KeyStr3.MouseLeave, KeyStr4.MouseLeave, KeyStr5.MouseLeave,
        KeyStr6.MouseLeave, KeyStr7.MouseLeave, KeyStr8.MouseLeave, KeyStr9.MouseLeave, KeyStr10.MouseLeave,
        KeyStr11.MouseLeave, KeyStr12.MouseLeave, KeyStr13.MouseLeave, KeyStr14.MouseLeave, KeyStr15.MouseLeave,
        KeyStr16.MouseLeave, KeyStr17.MouseLeave,
        KeyAct1.MouseLeave, KeyAct2.MouseLeave, KeyAct3.MouseLeave, KeyAct4.MouseLeave, KeyAct5.MouseLeave,
        KeyAct6.MouseLeave, KeyAct7.MouseLeave, KeyAct8.MouseLeave, KeyAct9.MouseLeave, KeyAct10.MouseLeave,
        KeyAct11.MouseLeave, KeyAct12.MouseLeave, KeyAct13.MouseLeave, KeyAct14.MouseLeave, KeyAct15.MouseLeave,
        KeyAct16.MouseLeave, KeyAct17.MouseLeave

        Dim CC As Control
        CC = sender

        Dim CL_Nr As Long
        ' The row number comes from the control name's trailing digits. For "KeyStr12", Right(2)
        ' gives "12", which is 12. For "KeyAct7", Right(2) gives "t7", and Val returns 0, so the
        ' next line falls back to Right(1), which is "7".
        CL_Nr = Val(Microsoft.VisualBasic.Right(CC.Name, 2))
        If CL_Nr = 0 Then CL_Nr = Val(Microsoft.VisualBasic.Right(CC.Name, 1))

        ' Find searches nested containers and returns an array; element 0 is the row's single
        ' label.
        Dim KA_Ctl As Control() = Me.Controls.Find("KeyAct" & CL_Nr, True)
        Dim KS_Ctl As Control() = Me.Controls.Find("KeyStr" & CL_Nr, True)

        ' While the key list is open, the clicked row keeps its hover colours, so only the idle
        ' colours are restored when the list is hidden.
        If LB_KeySelect.Visible = True Then
        Else
            KA_Ctl(0).ForeColor = VELRELIN_Color
            KA_Ctl(0).BackColor = Color.Black

            KS_Ctl(0).ForeColor = Color.White
            KS_Ctl(0).BackColor = VELRELIN_Color_Dark
        End If


    End Sub
    Private Sub KeyStr19_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles _
        KeyStr1.MouseMove, KeyStr2.MouseMove, KeyStr3.MouseMove, KeyStr4.MouseMove, KeyStr5.MouseMove,
        KeyStr6.MouseMove, KeyStr7.MouseMove, KeyStr8.MouseMove, KeyStr9.MouseMove, KeyStr10.MouseMove,
        KeyStr11.MouseMove, KeyStr12.MouseMove, KeyStr13.MouseMove, KeyStr14.MouseMove, KeyStr15.MouseMove,
        KeyStr16.MouseMove, KeyStr17.MouseMove,
        KeyAct1.MouseMove, KeyAct2.MouseMove, KeyAct3.MouseMove, KeyAct4.MouseMove, KeyAct5.MouseMove,
        KeyAct6.MouseMove, KeyAct7.MouseMove, KeyAct8.MouseMove, KeyAct9.MouseMove, KeyAct10.MouseMove,
        KeyAct11.MouseMove, KeyAct12.MouseMove, KeyAct13.MouseMove, KeyAct14.MouseMove, KeyAct15.MouseMove,
        KeyAct16.MouseMove, KeyAct17.MouseMove


        Dim CC As Control
        CC = sender

        Dim CL_Nr As Long
        CL_Nr = Val(Microsoft.VisualBasic.Right(CC.Name, 2))
        If CL_Nr = 0 Then CL_Nr = Val(Microsoft.VisualBasic.Right(CC.Name, 1))

        Dim KA_Ctl As Control() = Me.Controls.Find("KeyAct" & CL_Nr, True)
        Dim KS_Ctl As Control() = Me.Controls.Find("KeyStr" & CL_Nr, True)

        ' The BackColor check makes the highlight and Play_List run only once when the pointer
        ' enters a row, not on every MouseMove event while it stays there.
        If KA_Ctl(0).BackColor <> VELRELIN_Color And LB_KeySelect.Visible = False Then

            KA_Ctl(0).ForeColor = Color.Black
            KA_Ctl(0).BackColor = VELRELIN_Color

            KS_Ctl(0).ForeColor = Color.Black
            KS_Ctl(0).BackColor = VELRELIN_Color

            Play_List()

        End If

    End Sub
    Private Sub KeyStr19_Click(sender As Object, e As System.EventArgs) Handles _
        KeyStr1.Click, KeyStr2.Click, KeyStr3.Click, KeyStr4.Click, KeyStr5.Click,
        KeyStr6.Click, KeyStr7.Click, KeyStr8.Click, KeyStr9.Click, KeyStr10.Click,
        KeyStr11.Click, KeyStr12.Click, KeyStr13.Click, KeyStr14.Click, KeyStr15.Click,
        KeyStr16.Click, KeyStr17.Click,
        KeyAct1.Click, KeyAct2.Click, KeyAct3.Click, KeyAct4.Click, KeyAct5.Click,
        KeyAct6.Click, KeyAct7.Click, KeyAct8.Click, KeyAct9.Click, KeyAct10.Click,
        KeyAct11.Click, KeyAct12.Click, KeyAct13.Click, KeyAct14.Click, KeyAct15.Click,
        KeyAct16.Click, KeyAct17.Click

        Dim CC As Control
        CC = sender

        Dim CL_Nr As Long
        CL_Nr = Val(Microsoft.VisualBasic.Right(CC.Name, 2))
        If CL_Nr = 0 Then CL_Nr = Val(Microsoft.VisualBasic.Right(CC.Name, 1))

        Dim KA_Ctl As Control() = Me.Controls.Find("KeyAct" & CL_Nr, True)
        Dim KS_Ctl As Control() = Me.Controls.Find("KeyStr" & CL_Nr, True)

        ' The list is first placed just below the clicked row.
        LB_KeySelect.Top = KA_Ctl(0).Top + KA_Ctl(0).Height

        ' For a row in the lower half of FRM_Keybinds, the list instead spans upward from
        ' KeyStr1.Top to the row's top. For a row in the upper half, it runs from below the row to
        ' 5 pixels above the frame's bottom edge.
        If LB_KeySelect.Top > FRM_Keybinds.Height / 2 Then
            LB_KeySelect.Top = KeyStr1.Top
            LB_KeySelect.Height = KA_Ctl(0).Top - KeyStr1.Top
        Else
            LB_KeySelect.Height = FRM_Keybinds.Height - KA_Ctl(0).Top - KA_Ctl(0).Height - 5
        End If

        LB_KeySelect.Left = KS_Ctl(0).Left
        LB_KeySelect.Width = KS_Ctl(0).Width

        ' KeySel holds the action text of the row being rebound, for use once a key is picked from
        ' the list.
        KeySel = KA_Ctl(0).Text

        LB_KeySelect.BringToFront()
        ' Setting SelectedIndex can raise SelectedIndexChanged. Saving is True only during this
        ' reset, which marks the change as made by code rather than by the user.
        Saving = True
        LB_KeySelect.SelectedIndex = 0
        Saving = False
        LB_KeySelect.Visible = True

        ' Forces an immediate repaint so the list appears at its new position and size.
        Refresh()

    End Sub
    Private Sub CAT_Interface_Click(sender As System.Object, e As System.EventArgs) Handles CAT_Interface.Click

        ' KeyCat holds the Name of the chosen button, and the hover handlers compare against it.
        ' Show_KeyCat then rebuilds the list for that category; the other category buttons repeat
        ' this pattern.
        KeyCat = CAT_Interface.Name
        Show_KeyCat()

    End Sub
    Private Sub CAT_Camera_Click(sender As System.Object, e As System.EventArgs) Handles CAT_Camera.Click

        KeyCat = CAT_Camera.Name
        Show_KeyCat()

    End Sub
    Private Sub CAT_Databases_Click(sender As System.Object, e As System.EventArgs) Handles CAT_Databases.Click

        KeyCat = CAT_Databases.Name
        Show_KeyCat()

    End Sub
    Private Sub CAT_Navigation_Click(sender As System.Object, e As System.EventArgs) Handles CAT_Navigation.Click

        KeyCat = CAT_Navigation.Name
        Show_KeyCat()

    End Sub
    Private Sub CAT_Personal_Click(sender As System.Object, e As System.EventArgs) Handles CAT_Personal.Click

        KeyCat = CAT_Personal.Name
        Show_KeyCat()

    End Sub
    Private Sub CAT_Trade_Click(sender As System.Object, e As System.EventArgs) Handles CAT_Trade.Click

        KeyCat = CAT_Trade.Name
        Show_KeyCat()

    End Sub

End Class
