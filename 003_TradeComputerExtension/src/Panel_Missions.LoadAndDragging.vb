' Shows a movable panel listing up to eight missions. On load it chooses its owner window from
' ClassicUI, applies panel setup and colours, marks itself loaded and fills its labels with
' localized text. Each time it becomes visible while VELRELIN_start is False, it attaches tooltips
' to the row controls, ensures a sort key is chosen, then sorts and shows the missions. Dragging
' uses the shared drag, MouseX and MouseY fields: MouseDown on Panel_Info stores the cursor offset
' and MouseMove reapplies it.
Partial Public Class Panel_Missions
    Inherits System.Windows.Forms.Form

    'Private Declarations

    Private Sub Panel_Paint(sender As Object, e As PaintEventArgs) Handles Mission_Panel.Paint
        ' Draws a solid border in VELRELIN_Color around the sender's client area on every repaint.
        ControlPaint.DrawBorder(e.Graphics, CType(sender, Control).ClientRectangle, MD_VELRELIN_Vars.VELRELIN_Color, ButtonBorderStyle.Solid) 'CUSTOM BORDER
    End Sub

    Private Sub Panel_Main_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The owner follows the active main window, so this panel minimizes with it and stays
        ' above it.
        If ClassicUI = True Then
            Me.Owner = Panel_Classic
        Else
            Me.Owner = Panel_MainUI
        End If

        Setup_Panel(Me, 25, False, 0)
        ChangeColor(Me)
        PanelState.Missions_Loaded = True

        CHK_Zoom = False
        CHK_Opa = False
        CHK_Font = False

        CL_MissionName = CheckLang("MISSION NAME")
        CL_Influence = CheckLang("INFLUENCE")
        CL_Reputation = CheckLang("REPUTATION")
        CL_Reward = CheckLang("REWARD")

        Dim TimeLeftText As String = CheckLang("TIME") & " " & CheckLang("LEFT")
        Panel_Info.Text = CL_Missions
        BTN_Control.Text = CL_Control
        SRT_Distance.Text = CheckLang("DISTANCE")
        SRT_System.Text = CheckLang("SYSTEM")
        SRT_Time.Text = CheckLang("TIME") & " " & CL_Left
        SRT_Type.Text = CL_Type
        SRT_Reward.Text = CL_Reward

        Panel_ToolTip.AutomaticDelay = 100
        Panel_ToolTip.AutoPopDelay = 5000

    End Sub

    Private Sub Me_VisibleChanged(sender As Object, e As EventArgs) Handles Me.VisibleChanged
        ' Runs only when the form becomes visible and VELRELIN_start is False; hiding the form does
        ' nothing here.
        If Me.Visible = True And VELRELIN_start = False Then
            If Show_ToolTips Then
                Panel_ToolTip.SetToolTip(Panel_Info, CheckLang("CLICK AND HOLD TO MOVE PANEL"))

                Panel_ToolTip.SetToolTip(BTN_Hide, CL_Hide)

                ' Each of the eight rows has five controls named with the row number as suffix;
                ' Find searches nested controls, and each name must exist or indexing with (0)
                ' throws.
                For mInt As Integer = 1 To 8
                    Dim Miss() As Control = Me.Controls.Find("MissInf" & mInt, True)
                    Dim Miss2() As Control = Me.Controls.Find("MissRep" & mInt, True)
                    Dim Miss3() As Control = Me.Controls.Find("MissDelete" & mInt, True)
                    Dim Miss4() As Control = Me.Controls.Find("MissDES" & mInt, True)
                    Dim Miss5() As Control = Me.Controls.Find("MissInfo" & mInt, True)

                    Panel_ToolTip.SetToolTip(Miss(0), CL_Influence)
                    Panel_ToolTip.SetToolTip(Miss2(0), CL_Reputation)
                    Panel_ToolTip.SetToolTip(Miss3(0), CL_Delete)
                    Panel_ToolTip.SetToolTip(Miss4(0), CL_Destination)
                    Panel_ToolTip.SetToolTip(Miss5(0), CL_Info)
                Next mInt

            End If

            ' Lets queued window messages, such as repaints, run before the sorting and display
            ' work.
            Application.DoEvents()

            ' With no sort flag set, time becomes the default, so a sort key exists before
            ' Sort_Missions runs.
            If Sort_Distance = False And Sort_Reward = False And Sort_System = False And Sort_Time = False And Sort_Type = False Then
                Sort_Time = True
            End If

            Display_SortBTN()
            Sort_Missions()
            Show_Missions()

        End If
    End Sub

    Private Sub Panel_info_MouseDown(sender As Object, e As MouseEventArgs) Handles Panel_Info.MouseDown
        drag = True
        ' With the cursor at X 500 and Left 420, MouseX is 80; moving to 600 sets Left to 520,
        ' keeping the grab point under the cursor.
        MouseX = Windows.Forms.Cursor.Position.X - Me.Left
        MouseY = Windows.Forms.Cursor.Position.Y - Me.Top
    End Sub

    Private Sub Panel_info_MouseMove(sender As Object, e As MouseEventArgs) Handles Panel_Info.MouseMove
        If drag Then
            Me.Top = Windows.Forms.Cursor.Position.Y - MouseY
            Me.Left = Windows.Forms.Cursor.Position.X - MouseX
        End If
    End Sub

End Class
