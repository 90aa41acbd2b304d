Partial Public Class Panel_Cartography
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' One handler serves the panel backgrounds and every data button listed in Handles, so a
    ''' control added to that list gets the same solid border in VELRELIN_Color. The sender is read
    ''' only for its client bounds, so every listed control is painted identically.
    ''' </summary>
    Private Sub Panel_Paint(ByVal sender As Object, ByVal e As PaintEventArgs) _
        Handles Carto_BG.Paint, PictureCartography.Paint,
        BTN_SignalData.Paint, BTN_RingData.Paint, BTN_CompositionData.Paint, BTN_AtmosphereData.Paint,
        INFOB_BTN_SignalData.Paint, INFOB_BTN_PlanetRings2.Paint, INFOB_BTN_PlanetComposition2.Paint, INFOB_BTN_PlanetAtmosphere2.Paint

        ControlPaint.DrawBorder(e.Graphics, DirectCast(sender, Control).ClientRectangle, VELRELIN_Color, ButtonBorderStyle.Solid)

    End Sub

End Class
