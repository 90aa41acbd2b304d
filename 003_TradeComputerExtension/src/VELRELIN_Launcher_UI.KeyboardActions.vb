' Handles mouse input for the key-binding panel of the launcher form. Category buttons store their
' own name in KeyCat and call Show_KeyCat. Hovering highlights any category except the one in
' KeyCat. Each of the 19 rows pairs a KeyActN control with a KeyStrN control. The three shared row
' handlers recover N from the sender's name, look up both controls of that row, and recolour them.
' Clicking a row opens LB_SelectKeys beneath it and records the row's action text in KeySel. While
' that list is visible, hover colouring is suppressed.
Partial Public Class VELRELIN_Launcher_UI
    Inherits System.Windows.Forms.Form

#Region "Keyboard Actions"

    Private Sub CAT_Databases_MouseMove(sender As Object, e As MouseEventArgs) Handles CAT_Trade.MouseMove, CAT_Personal.MouseMove, CAT_Navigation.MouseMove, CAT_Interface.MouseMove, CAT_Databases.MouseMove, CAT_Camera.MouseMove

        ' No category highlighting happens while StandbyGif is shown.
        If StandbyGif.Visible Then
            Exit Sub
        End If

        Dim Hover_Ctrl As Control
        Hover_Ctrl = DirectCast(sender, Control)

        ' Comparing against KeyCat keeps the currently selected category from being highlighted
        ' again by the hover.
        If Hover_Ctrl.Name <> KeyCat Then
            Button_Highlight(Hover_Ctrl)
        End If

    End Sub

    Private Sub CAT_Interface_Click(sender As Object, e As EventArgs) Handles CAT_Interface.Click
        ' KeyCat holds the control's name rather than an index, because the hover handler above
        ' compares it with Hover_Ctrl.Name.
        KeyCat = CAT_Interface.Name
        Show_KeyCat()
    End Sub

    Private Sub CAT_Camera_Click(sender As Object, e As EventArgs) Handles CAT_Camera.Click
        KeyCat = CAT_Camera.Name
        Show_KeyCat()
    End Sub

    Private Sub CAT_Databases_Click(sender As Object, e As EventArgs) Handles CAT_Databases.Click
        KeyCat = CAT_Databases.Name
        Show_KeyCat()
    End Sub

    Private Sub CAT_Navigation_Click(sender As Object, e As EventArgs) Handles CAT_Navigation.Click
        KeyCat = CAT_Navigation.Name
        Show_KeyCat()
    End Sub

    Private Sub CAT_Personal_Click(sender As Object, e As EventArgs) Handles CAT_Personal.Click
        KeyCat = CAT_Personal.Name
        Show_KeyCat()
    End Sub

    Private Sub CAT_Trade_Click(sender As Object, e As EventArgs) Handles CAT_Trade.Click
        KeyCat = CAT_Trade.Name
        Show_KeyCat()
    End Sub

    ''' <summary>
    ''' Restores a row's idle colours, black behind the action text and VELRELIN_Color_Dark behind
    ''' the key text.
    ''' </summary>
    Private Sub KeyStr19_MouseLeave(sender As Object, e As EventArgs) Handles KeyAct18.MouseLeave, KeyStr18.MouseLeave, KeyStr17.MouseLeave, KeyStr16.MouseLeave, KeyStr15.MouseLeave, KeyStr14.MouseLeave, KeyStr13.MouseLeave, KeyStr12.MouseLeave, KeyStr11.MouseLeave, KeyStr10.MouseLeave, KeyStr9.MouseLeave, KeyStr8.MouseLeave, KeyStr7.MouseLeave, KeyStr6.MouseLeave, KeyStr5.MouseLeave, KeyStr4.MouseLeave, KeyStr3.MouseLeave, KeyStr2.MouseLeave, KeyStr1.MouseLeave, KeyAct19.MouseLeave, KeyAct17.MouseLeave, KeyAct16.MouseLeave, KeyAct15.MouseLeave, KeyAct14.MouseLeave, KeyAct13.MouseLeave, KeyAct12.MouseLeave, KeyAct11.MouseLeave, KeyAct10.MouseLeave, KeyAct9.MouseLeave, KeyAct8.MouseLeave, KeyAct7.MouseLeave, KeyAct6.MouseLeave, KeyAct5.MouseLeave, KeyAct4.MouseLeave, KeyAct3.MouseLeave, KeyAct2.MouseLeave, KeyAct1.MouseLeave, KeyStr19.MouseLeave
        Dim Sender_Ctrl As Control = DirectCast(sender, Control)
        ' Val reads leading digits only, so a two-digit suffix works directly: "KeyStr12" gives
        ' "12" and then 12. For "KeyAct7" the last two characters are "t7", which Val turns into
        ' 0.
        Dim ButtonNo As Long = CLng(Val(Strings.Right(Sender_Ctrl.Name, 2)))

        ' For a Long, Nothing equals 0, so the zero from a one-digit name falls back to the last
        ' character: "t7" becomes "7" and then 7.
        If ButtonNo = Nothing Then
            ButtonNo = CLng(Val(Strings.Right(Sender_Ctrl.Name, 1)))
        End If

        ' Find searches nested containers as well. Index 0 below assumes both controls of that row
        ' number exist.
        Dim ActControl() As Control = Controls.Find("KeyAct" & CStr(ButtonNo), True)
        Dim StrControl() As Control = Controls.Find("KeyStr" & CStr(ButtonNo), True)

        ' While the selection list is open, leaving a row keeps its highlight, so the row being
        ' edited stays marked.
        If LB_SelectKeys.Visible = False Then
            ActControl(0).ForeColor = VELRELIN_Color
            ActControl(0).BackColor = Color.Black

            StrControl(0).ForeColor = Color.White
            StrControl(0).BackColor = VELRELIN_Color_Dark
        End If

    End Sub

    Private Sub KeyStr19_MouseMove(sender As Object, e As MouseEventArgs) Handles KeyAct18.MouseMove, KeyStr18.MouseMove, KeyStr17.MouseMove, KeyStr16.MouseMove, KeyStr15.MouseMove, KeyStr14.MouseMove, KeyStr13.MouseMove, KeyStr12.MouseMove, KeyStr11.MouseMove, KeyStr10.MouseMove, KeyStr9.MouseMove, KeyStr8.MouseMove, KeyStr7.MouseMove, KeyStr6.MouseMove, KeyStr5.MouseMove, KeyStr4.MouseMove, KeyStr3.MouseMove, KeyStr2.MouseMove, KeyStr1.MouseMove, KeyAct19.MouseMove, KeyAct17.MouseMove, KeyAct16.MouseMove, KeyAct15.MouseMove, KeyAct14.MouseMove, KeyAct13.MouseMove, KeyAct12.MouseMove, KeyAct11.MouseMove, KeyAct10.MouseMove, KeyAct9.MouseMove, KeyAct8.MouseMove, KeyAct7.MouseMove, KeyAct6.MouseMove, KeyAct5.MouseMove, KeyAct4.MouseMove, KeyAct3.MouseMove, KeyAct2.MouseMove, KeyAct1.MouseMove, KeyStr19.MouseMove
        Dim Sender_Ctrl As Control = DirectCast(sender, Control)
        Dim ButtonNo As Long = CLng(Val(Strings.Right(Sender_Ctrl.Name, 2)))

        If ButtonNo = Nothing Then
            ButtonNo = CLng(Val(Strings.Right(Sender_Ctrl.Name, 1)))
        End If

        Dim ActControl() As Control = Controls.Find("KeyAct" & CStr(ButtonNo), True)
        Dim StrControl() As Control = Controls.Find("KeyStr" & CStr(ButtonNo), True)

        ' Checking BackColor first makes repeated MouseMove events inside an already highlighted
        ' row do nothing, so Play_List runs once per entry rather than on every mouse movement.
        If ActControl(0).BackColor <> VELRELIN_Color And LB_SelectKeys.Visible = False Then
            ActControl(0).ForeColor = Color.Black
            ActControl(0).BackColor = VELRELIN_Color

            StrControl(0).ForeColor = Color.Black
            StrControl(0).BackColor = VELRELIN_Color

            Play_List()
        End If

    End Sub

    Private Sub KeyStr19_Click(sender As Object, e As EventArgs) Handles KeyAct18.Click, KeyStr18.Click, KeyStr17.Click, KeyStr16.Click, KeyStr15.Click, KeyStr14.Click, KeyStr13.Click, KeyStr12.Click, KeyStr11.Click, KeyStr10.Click, KeyStr9.Click, KeyStr8.Click, KeyStr7.Click, KeyStr6.Click, KeyStr5.Click, KeyStr4.Click, KeyStr3.Click, KeyStr2.Click, KeyStr1.Click, KeyAct19.Click, KeyAct17.Click, KeyAct16.Click, KeyAct15.Click, KeyAct14.Click, KeyAct13.Click, KeyAct12.Click, KeyAct11.Click, KeyAct10.Click, KeyAct9.Click, KeyAct8.Click, KeyAct7.Click, KeyAct6.Click, KeyAct5.Click, KeyAct4.Click, KeyAct3.Click, KeyAct2.Click, KeyAct1.Click, KeyStr19.Click
        Dim Sender_Ctrl As Control = DirectCast(sender, Control)
        Dim ButtonNo As Long = CLng(Val(Strings.Right(Sender_Ctrl.Name, 2)))

        If ButtonNo = Nothing Then
            ButtonNo = CLng(Val(Strings.Right(Sender_Ctrl.Name, 1)))
        End If

        Dim ActControl() As Control = Controls.Find("KeyAct" & CStr(ButtonNo), True)
        Dim StrControl() As Control = Controls.Find("KeyStr" & CStr(ButtonNo), True)

        ' The list sits under the action control and matches the key control's left edge and
        ' width. Its height fills FRM_Keyboard's remaining height less 5. For example, a height of
        ' 400 with the action control at top 100 and height 20 gives 275.
        LB_SelectKeys.Top = ActControl(0).Top + ActControl(0).Height
        LB_SelectKeys.Left = StrControl(0).Left
        LB_SelectKeys.Width = StrControl(0).Width
        LB_SelectKeys.Height = FRM_Keyboard.Height - ActControl(0).Top - ActControl(0).Height - 5
        ' KeySel keeps the action text of the clicked row for use once a key is picked from the
        ' list.
        KeySel = ActControl(0).Text
        LB_SelectKeys.BringToFront()
        ' Setting SelectedIndex to 0 needs the list to hold at least one item.
        LB_SelectKeys.SelectedIndex = 0
        LB_SelectKeys.Visible = True
        ' Refresh repaints the form at once so the repositioned list appears without waiting for
        ' the next paint.
        Me.Refresh()

    End Sub

#End Region

End Class
