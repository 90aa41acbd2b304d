' Handles the cartography panel's module list and its system map view. The scroll bar and the
' mouse wheel move SB_Modules one step at a time and then redraw through Show_Modules. Five filter
' buttons act as an exclusive group: each click highlights that button, dehighlights the other
' four and reruns Filter_Modules. Clicking the map thumbnail builds an upper-cased image path from
' CameraObject. If that file exists, the map is shown enlarged in FullPanelPic over Carto_BG, and
' clicking the picture hides it again.
Partial Public Class Panel_Cartography
    Inherits System.Windows.Forms.Form

    'Scroll the Module Installation images
    Private Sub SB_Modules_Scroll(sender As Object, e As ScrollEventArgs) Handles SB_Modules.Scroll
        Show_Modules()
    End Sub

    Private Sub Panel_ShipSummary_Mousewheel(ByVal sender As Object, ByVal e As MouseEventArgs) Handles Panel_ShipSummary.MouseWheel
        'Equipment scrolling
        If Not SB_Modules.Enabled Then Exit Sub
        ' Dividing by -120 turns a wheel notch into a signed step: Delta -120 gives 1 and Delta
        ' 120 gives -1. The step is used only for the range check, because the value itself always
        ' moves by exactly one. With Delta -240, Value 9 and Maximum 10, the check 9 + 2 <= 10
        ' fails, so nothing moves.
        Dim Increment As Integer = e.Delta / -120

        If e.Delta < 0 Then
            'Down
            If SB_Modules.Value + Increment <= SB_Modules.Maximum Then
                'Speed up
                If SB_Modules.Value + 1 <= SB_Modules.Maximum Then
                    SB_Modules.Value += 1
                Else : Exit Sub
                End If
            Else : Exit Sub
            End If
        End If
        If e.Delta > 0 Then
            'UP
            If SB_Modules.Value + Increment >= SB_Modules.Minimum Then
                'Speed up
                If SB_Modules.Value - 1 >= SB_Modules.Minimum Then
                    SB_Modules.Value -= 1
                Else : Exit Sub
                End If
            Else : Exit Sub
            End If
        End If

        ' Every out-of-range case exits before this point, so the redraw runs only after the value
        ' has changed or when Delta is zero.
        Show_Modules()
    End Sub


    Private Sub BTN_CoreInternal_Click(sender As Object, e As EventArgs) Handles BTN_CoreInternal.Click
        Play_Click()
        Button_Dehighlight(BTN_AllModules)
        Button_Dehighlight(BTN_OptionalInternal)
        Button_Dehighlight(BTN_Hardpoints)
        Button_Dehighlight(BTN_UtilityMounts)

        BTN_CoreInternal.BackColor = VELRELIN_Color
        BTN_CoreInternal.ForeColor = Color.Black
        Filter_Modules()
    End Sub

    Private Sub BTN_OptionalInternal_Click(sender As Object, e As EventArgs) Handles BTN_OptionalInternal.Click
        Play_Click()
        Button_Dehighlight(BTN_AllModules)
        Button_Dehighlight(BTN_CoreInternal)
        Button_Dehighlight(BTN_Hardpoints)
        Button_Dehighlight(BTN_UtilityMounts)

        BTN_OptionalInternal.BackColor = VELRELIN_Color
        BTN_OptionalInternal.ForeColor = Color.Black
        Filter_Modules()
    End Sub

    Private Sub BTN_Hardpoints_Click(sender As Object, e As EventArgs) Handles BTN_Hardpoints.Click
        Play_Click()
        Button_Dehighlight(BTN_AllModules)
        Button_Dehighlight(BTN_OptionalInternal)
        Button_Dehighlight(BTN_CoreInternal)
        Button_Dehighlight(BTN_UtilityMounts)

        BTN_Hardpoints.BackColor = VELRELIN_Color
        BTN_Hardpoints.ForeColor = Color.Black
        Filter_Modules()
    End Sub

    Private Sub BTN_UtilityMounts_Click(sender As Object, e As EventArgs) Handles BTN_UtilityMounts.Click
        Play_Click()
        Button_Dehighlight(BTN_AllModules)
        Button_Dehighlight(BTN_OptionalInternal)
        Button_Dehighlight(BTN_Hardpoints)
        Button_Dehighlight(BTN_CoreInternal)

        BTN_UtilityMounts.BackColor = VELRELIN_Color
        BTN_UtilityMounts.ForeColor = Color.Black
        Filter_Modules()
    End Sub

    Private Sub BTN_AllModules_Click(sender As Object, e As EventArgs) Handles BTN_AllModules.Click
        Play_Click()
        Button_Dehighlight(BTN_CoreInternal)
        Button_Dehighlight(BTN_OptionalInternal)
        Button_Dehighlight(BTN_Hardpoints)
        Button_Dehighlight(BTN_UtilityMounts)

        BTN_AllModules.BackColor = VELRELIN_Color
        BTN_AllModules.ForeColor = Color.Black
        Filter_Modules()
    End Sub

    Private Sub PIC_SystemMap_Click(sender As Object, e As EventArgs) Handles PIC_SystemMap.Click
        'Full Image View of 2D System Map
        If TXT_NoImage.Visible = True Then Exit Sub
        'Make sure we can get real path
        If ExplorationView.SelectedNode.Level = 2 Then
            CameraObject = ExplorationView.SelectedNode.Text
        End If

        ' For example, CameraObject "Sol" gives CartoPicsPath & "SOL\SOL_SystemMap.png".
        Dim MapPath As String = CartoPicsPath & UCase(CameraObject) & "\" & UCase(CameraObject) & "_SystemMap.png"

        If IO.File.Exists(MapPath) Then
            Open_Click()
            ' Taking Carto_BG's location and size makes the enlarged map cover exactly the panel's
            ' background area.
            FullPanelPic.Location = Carto_BG.Location
            FullPanelPic.Size = Carto_BG.Size
            ' Backslashes are replaced with the platform's directory separator before the image is
            ' loaded. The loaded image is then drawn into a new Bitmap for display.
            Dim x As Bitmap = Image.FromFile((MapPath).Replace("\"c, IO.Path.DirectorySeparatorChar))
            FullPanelPic.Image = New Bitmap(x)
            FullPanelPic.BringToFront()
            FullPanelPic.Visible = True
        End If
    End Sub

    Private Sub FullPanelPic_Click(sender As Object, e As EventArgs) Handles FullPanelPic.Click
        FullPanelPic.Visible = False
        ' Refresh repaints the form at once, so the controls that were covered by the hidden
        ' picture show again.
        Me.Refresh()
    End Sub

    Private Class NativeMethods
        ''' <summary>
        ''' Declares the ANSI SendMessageA from user32 for sending a window message to a handle,
        ''' with wParam marshalled as a Boolean.
        ''' </summary>
        Public Declare Ansi Function SendMessageA Lib "user32.dll" (ByVal hWnd As IntPtr, ByVal wMsg As Integer, ByVal wParam As Boolean, ByVal lParam As Integer) As Integer
    End Class
End Class
