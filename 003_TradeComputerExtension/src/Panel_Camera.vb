''' <summary>
''' Draws a border in the shared VELRELIN colour and, on each show or hide, picks an owner by UI
''' mode and runs the process checks. When VELRELIN_start is False, showing runs Start_setting and
''' plays the open sound, while hiding plays the close sound. Start_setting restores the saved size
''' and position, then places Panel_Camera_Control directly above the panel.
''' </summary>
Public Class Panel_Camera
    Private Sub Panel_Paint(sender As Object, e As PaintEventArgs) Handles Me.Paint
        ControlPaint.DrawBorder(e.Graphics, Me.ClientRectangle, MD_VELRELIN_Vars.VELRELIN_Color, ButtonBorderStyle.Solid)
    End Sub

    Private Sub Me_VisibleChanged(sender As Object, e As EventArgs) Handles Me.VisibleChanged
        If MD_VELRELIN_Vars.ClassicUI Then Owner = Panel_Classic Else Owner = Panel_MainUI
        MD_VELRELIN_Subs.ChkEliteProcess()
        MD_VELRELIN_Subs.ED_Activate()
        ' Setup and open/close sounds run only while VELRELIN_start is False.
        If MD_VELRELIN_Vars.VELRELIN_start = False Then
            If Me.Visible Then
                Start_setting()
                MD_SoundFX.Open_Click()
            Else
                MD_SoundFX.Close_Click()
            End If
        End If
    End Sub

    Public Sub Start_setting()
        MD_VELRELIN_Vars.PanelState.Camera_Loaded = True
        md_Color_Panels.ChangeColor(Me)
        SetPanelBounds(MD_VELRELIN_Vars.MonitorID, False)
        Me.Top = My.Settings.CamTop
        ' The clamp keeps Panel_Camera_Control's Top, set to Me.Top - 20 below, at zero or more.
        If Me.Top < 20 Then Me.Top = 20

        Me.Left = My.Settings.CamLeft
        Me.Height = My.Settings.CamHeight
        Me.Width = My.Settings.CamWidth

        Panel_Camera_Control.Top = Me.Top - 20
        Panel_Camera_Control.Left = Me.Left
        If Not Panel_Camera_Control.Width = Me.Width Then
            ' Centres the panel on the control: a control at Left 100 and width 300 with a panel
            ' width of 200 gives Left 150.
            Me.Left = Panel_Camera_Control.Left + (Panel_Camera_Control.Width - Me.Width) / 2
        Else
            Me.Left = Panel_Camera_Control.Left
        End If
        Panel_Camera_Control.Show()
        MD_VELRELIN_Subs.ChkEliteProcess()
        MD_VELRELIN_Subs.ED_Activate()
    End Sub

End Class
