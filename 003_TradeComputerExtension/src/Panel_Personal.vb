Partial Class Panel_Personal
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' This runs on every repaint of Personal_Border, so the border is drawn again each time
    ''' Windows invalidates the control. The colour is read at paint time, so a change to
    ''' MD_VELRELIN_Vars.VELRELIN_Color appears on the next repaint.
    ''' </summary>
    Private Sub Panel_Paint(sender As Object, e As PaintEventArgs) Handles Personal_Border.Paint
        ControlPaint.DrawBorder(e.Graphics, CType(sender, Control).ClientRectangle, MD_VELRELIN_Vars.VELRELIN_Color, ButtonBorderStyle.Solid)
    End Sub
End Class
