' Draws solid borders: the form's client area gets VELRELIN_Color on each form Paint, and the
' shared handler casts sender so Value_BestSellPic and Value_BestBuyPic each get a
' VELRELIN_Color_Dark border.
Partial Public Class Panel_SummaryInfo
    Inherits System.Windows.Forms.Form

    Private Sub FRM_Summary_Paint(sender As Object, e As PaintEventArgs) Handles Me.Paint
        ControlPaint.DrawBorder(e.Graphics, Me.ClientRectangle, VELRELIN_Color, ButtonBorderStyle.Solid)
    End Sub

    Private Sub CatPic_Paint(sender As Object, e As PaintEventArgs) Handles Value_BestSellPic.Paint, Value_BestBuyPic.Paint
        ControlPaint.DrawBorder(e.Graphics, CType(sender, Control).ClientRectangle, VELRELIN_Color_Dark, ButtonBorderStyle.Solid)
    End Sub

End Class
