Public Class Panel_Journal
    ''' <summary>
    ''' One handler draws the VELRELIN_Color border on both the form and the cancel label.
    ''' </summary>
    Private Sub Panel_Paint(sender As Object, e As PaintEventArgs) Handles Me.Paint, BTN_SystemView.Paint
        ControlPaint.DrawBorder(e.Graphics, CType(sender, Control).ClientRectangle, MD_VELRELIN_Vars.VELRELIN_Color, ButtonBorderStyle.Solid)
    End Sub

    Private Sub Panel_Main_Load(sender As Object, e As EventArgs) Handles Me.Load
        LB_Events.Items.Clear()
        LB_Files.Items.Clear()

        md_Color_Panels.ChangeColor(Me)
    End Sub
    Private Sub BTN_SystemView_Click(sender As Object, e As EventArgs) Handles BTN_SystemView.Click
        ' Only sets abort; this handler leaves the window open.
        abort = True
    End Sub
End Class
