' Renders the medium-size position display by painting a new bitmap the size of
' Panel_PositionDisplay and assigning it to that control's Image. Fields of POSData are laid out
' in three rows: allegiance at top left and security or last-update time at top right, the star
' system (alone or joined with the location) centered in the middle, and prices, visits, faction
' state, economy, location type and trade good along the bottom. Each element is drawn only when
' its Content is non-empty. Several pairs share one slot, and one of each pair is skipped when its
' partner has content. Font sizes are percentages taken from Ar_DBPanel, and placement uses sizes
' returned by SetStringSize.
Partial Public Class Panel_Classic
    Inherits System.Windows.Forms.Form

#Region "Medium Display"

    ''' <summary>
    ''' Builds the whole image again on every call. Each element is anchored to an edge or to the
    ''' center using a measured size, so a right-aligned item starts at the canvas width minus its
    ''' measured width.
    ''' </summary>
    Public Sub Update_POSDisplayMedium()
        ' Init Display Bitmap
        Dim OImg As New Bitmap(Panel_PositionDisplay.Width, Panel_PositionDisplay.Height)

        ' Init Graphics Visual for bitmap surface
        Dim graph As Graphics = Graphics.FromImage(OImg)
        ' Anti-aliasing is set before any drawing, so it applies to every shape and string drawn
        ' on this canvas.
        graph.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias

        ' Init Outline for bitmap surface
        graph.DrawRectangle(Pens.Black, 0, 0, OImg.Width, OImg.Height)

        ' One brush variable is reassigned for each element, so each element is painted in its own
        ' FontColor.
        Dim MSCB_BRush As SolidBrush

        Dim CRLabel As String
        ' These are declared As Object, so their .Width reads below are late-bound and resolve at
        ' run time against the SizeF values they hold.
        Dim Str_Wid, Loc_Wid As Object
        ' Holds the size of the element measured most recently; every placement calculation reads
        ' it right after it is set.
        Dim SS_Label As SizeF
        Dim cText As String

        ' Accumulates the combined pixel width of the star system, the separator and the location
        ' for the fitting loop.
        Dim L_br As Double
        ' This separator font is scaled by Ar_DBPanel(1, 5), not by the (1, 7) factor used for
        ' aFont.
        Dim NFont As Font

        '###########################################
        ' Row 1
        '###########################################

        ' Placeholder
        ' Allegiance Display
        If POSData.Allegiance.Content <> "" Then
            ' Init Brush
            MSCB_BRush = New SolidBrush(POSData.Allegiance.FontColor)

            ' VELRELIN System Font
            aFont = New Font(VELRELIN_Font_txt, (POSData.Allegiance.FontSize * Ar_DBPanel(1, 7)) / 100, FontStyle.Regular)

            ' aFont is a class-level field assigned just above as FontSize scaled by the
            ' percentage in Ar_DBPanel(1, 7), so 12 at 150 gives 18. Every later DrawString in
            ' this method uses aFont, so when Allegiance is empty, those strings use whatever font
            ' aFont already held.
            graph.DrawString(POSData.Allegiance.Content + " " + CL_Space, aFont, MSCB_BRush, 2, 0)
        End If


        ' Placeholder
        ' Security Display
        If POSData.Security.Content <> "" And POSData.LastUpdate.Content = "" Then
            ' Init Brush
            MSCB_BRush = New SolidBrush(POSData.Security.FontColor)

            ' Security is shown only while LastUpdate is empty, because both use the same
            ' right-aligned slot in row 1.
            cText = POSData.Security.Content + " " + CL_Security
            SS_Label = SetStringSize(cText, POSData.Security.FontSize, 1.2)
            ' x = canvas width minus the measured width, so on a 400-pixel canvas a 90-pixel label
            ' starts at 310 and ends flush with the right edge.
            graph.DrawString(POSData.Security.Content + " " + CL_Security, aFont, MSCB_BRush, (OImg.Width - SS_Label.Width), 0)
        End If

        ' Last Update Display
        If POSData.LastUpdate.Content <> "" Then
            ' Init Brush (LU)
            MSCB_BRush = New SolidBrush(POSData.LastUpdate.FontColor)

            ' LastUpdate has priority over Security and occupies the same top-right slot.
            SS_Label = SetStringSize(POSData.LastUpdate.Content, POSData.LastUpdate.FontSize, 1.2)
            graph.DrawString(POSData.LastUpdate.Content, aFont, MSCB_BRush, (OImg.Width - SS_Label.Width), 0)
        End If

        '###########################################
        ' Row 2
        '###########################################

        ' Star System
        If POSData.StarSystem.Content <> "" Then
            ' A single centered label is used when the state is CL_Init or CL_cStatus, when
            ' crossover mode is on, or when there is no location to pair with the system.
            If (POSData.ShipState = CL_Init) Or (POSData.ShipState = CL_cStatus) Or (POSData.Location.Content = "") Or Relay_Crossover_Mode = True Then

                ' Init Brush
                MSCB_BRush = New SolidBrush(POSData.StarSystem.FontColor)

                ' Init, status and crossover states show the bare system name. The other path is
                ' reached only when Location is empty, and it adds the CL_StarSystem suffix.
                If (POSData.ShipState = CL_Init) Or (POSData.ShipState = CL_cStatus) Or Relay_Crossover_Mode = True Then
                    SS_Label = SetStringSize(POSData.StarSystem.Content, POSData.StarSystem.FontSize, 1)
                    ' Centering subtracts half the measured size from half the canvas on each
                    ' axis: a 200x30 label on a 400x120 canvas lands at (100, 45).
                    graph.DrawString(POSData.StarSystem.Content, aFont, MSCB_BRush, (OImg.Width / 2) - (SS_Label.Width / 2), (OImg.Height / 2) - (SS_Label.Height / 2))
                Else
                    cText = POSData.StarSystem.Content + " " + CL_StarSystem
                    SS_Label = SetStringSize(cText, POSData.StarSystem.FontSize, 1)
                    graph.DrawString(POSData.StarSystem.Content + " " + CL_StarSystem, aFont, MSCB_BRush, (OImg.Width / 2) - (SS_Label.Width / 2), (OImg.Height / 2) - (SS_Label.Height / 2))
                End If
            ElseIf Current.MarketPresent Or Current.Planetary Or POS_Loc_Mode = True Or POSData.Location.Content <> "" Then
                '###########################################
                ' Locational Display Algorithm
                ' Size factors permit scaling of each
                ' element to the screen.
                '###########################################

                ' Refine and Adjust Algoritm.
                ' The System Name is anchored to the
                ' Left Edge of the Display Canvas,
                ' while the Locational Name is anchored
                ' to the Right Edge.
                ' Scale downwards and readjust until both
                ' elements fit, leaving the request 
                ' unsignificant portion.

                ' Startup Scaling Factor, 1 = 100%
                Dim Scaf As Double = 1

                ' Locational Element Font
                NFont = New Font(VELRELIN_Font_txt, (POSData.StarSystem.FontSize * Ar_DBPanel(1, 5)) / 100, FontStyle.Regular)


                ' Measure Sizes
                Str_Wid = graph.MeasureString(": ", NFont)

                ' Measures the system name at factor 1. Adding the separator width gives the left
                ' part of the combined width.
                SS_Label = SetStringSize(POSData.StarSystem.Content, POSData.StarSystem.FontSize, 1)

                L_br = Str_Wid.Width + SS_Label.Width

                ' Loc_Wid receives a SizeF from SetStringSize, which its .Width read then uses
                ' through late binding.
                Loc_Wid = SetStringSize(POSData.Location.Content, POSData.Location.FontSize, 1)

                ' Elements Together.
                L_br = L_br + Loc_Wid.Width

                ' Set Scaling Limit
                Do Until L_br <= Panel_PositionDisplay.Width
                    ' Raises the factor by 0.2 on each pass and measures both names again. The
                    ' loop exits once the separator plus both names fit within the panel width.
                    Scaf += 0.2
                    SS_Label = SetStringSize(POSData.StarSystem.Content, POSData.StarSystem.FontSize, Scaf)
                    Loc_Wid = SetStringSize(POSData.Location.Content, POSData.Location.FontSize, Scaf)
                    L_br = Str_Wid.Width + SS_Label.Width + Loc_Wid.Width
                Loop

                ' Create Bitmap
                SS_Label = SetStringSize(POSData.StarSystem.Content, aFont.Size * 100 / Ar_DBPanel(1, 7), 1)
                ' Like the line above, this divides aFont.Size by the same percentage to get back
                ' the unscaled size (an 18-point aFont at 150 gives 12). The strip is then sized
                ' from these measurements at factor 1.
                Loc_Wid = SetStringSize(POSData.Location.Content, aFont.Size * 100 / Ar_DBPanel(1, 7), 1)
                ' The strip bitmap is exactly the total text width wide and the star system's
                ' measured height tall.
                L_br = Str_Wid.Width + SS_Label.Width + Loc_Wid.Width

                ' Init Display Bitmap
                Dim TbImg As New Bitmap(CInt(L_br), CInt(SS_Label.Height))

                ' Init Graphics Visual for bitmap surface
                Dim SysL_graph As Graphics = Graphics.FromImage(TbImg)
                ' The strip has its own Graphics, so anti-aliasing must be enabled again here.
                SysL_graph.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias

                ' Init Outline for bitmap surface
                SysL_graph.DrawRectangle(Pens.Black, 0, 0, TbImg.Width, TbImg.Height)

                ' Init Brush

                ' Star System
                MSCB_BRush = New SolidBrush(POSData.StarSystem.FontColor)
                ' Layout inside the strip: the system name starts at x 0, the separator starts at
                ' the system's width, and the location follows the separator.
                SysL_graph.DrawString(POSData.StarSystem.Content, aFont, MSCB_BRush, 0, 0)

                ' Separator
                MSCB_BRush = New SolidBrush(Color.White)
                ' The separator is drawn 2 pixels higher, at y -2, because its font size differs
                ' from the names around it.
                SysL_graph.DrawString(": ", NFont, MSCB_BRush, SS_Label.Width, -2)

                ' Location
                MSCB_BRush = New SolidBrush(POSData.Location.FontColor)
                ' The location's x is the system width plus the separator width, the same sum used
                ' to size the strip.
                SysL_graph.DrawString(POSData.Location.Content, aFont, MSCB_BRush, SS_Label.Width + Str_Wid.Width, 0)

                ' Display Image
                graph.DrawImage(TbImg, New Rectangle(CInt(Panel_PositionDisplay.Width / 2 - TbImg.Width / 2),
                                    CInt(Panel_PositionDisplay.Height / 2 - TbImg.Height / 2),
                                    TbImg.Width, TbImg.Height))

            Else

                ' Legacy Locational Display
                ' The Star System is positioned at
                ' the center of the display canvas

                MSCB_BRush = New SolidBrush(POSData.StarSystem.FontColor)

                cText = POSData.StarSystem.Content + " " + CL_StarSystem
                SS_Label = SetStringSize(cText, POSData.StarSystem.FontSize, 1)
                graph.DrawString(POSData.StarSystem.Content + " " + CL_StarSystem, aFont, MSCB_BRush, (OImg.Width / 2) - (SS_Label.Width / 2), (OImg.Height / 2) - (SS_Label.Height / 2))

            End If
        End If

        '###########################################
        ' Row 3
        '###########################################

        ' Commodity Buy Price
        ' Buy Price
        If POSData.BuyPrice.Content <> "" Then
            ' The price Content must parse as an Int32. CInt throws on non-numeric text and rounds
            ' fractions, and "#,##0" adds group separators, so "12345" becomes "12,345".
            MSCB_BRush = New SolidBrush(POSData.BuyPrice.FontColor)

            CRLabel = CL_BuyShort + " " + Format(CInt(POSData.BuyPrice.Content), "#,##0") + " CR."
            SS_Label = SetStringSize(CRLabel, POSData.BuyPrice.FontSize, 1.2)

            ' Left-aligned at x 2 and bottom-aligned at y = canvas height minus the label height.
            graph.DrawString(CL_BuyShort + " " + Format(CInt(POSData.BuyPrice.Content), "#,##0") + " CR.", aFont, MSCB_BRush, 2, (OImg.Height - SS_Label.Height))
        End If


        ' Placeholder Visits
        If POSData.Visits.Content <> "" And POSData.BuyPrice.Content = "" Then
            ' Visits appear in the bottom-left slot only when there is no buy price.
            MSCB_BRush = New SolidBrush(POSData.Visits.FontColor)

            cText = CL_Visits + " " + POSData.Visits.Content
            SS_Label = SetStringSize(cText, POSData.Visits.FontSize, 1.2)

            graph.DrawString(CL_Visits + ": " + POSData.Visits.Content, aFont, MSCB_BRush, 2, (OImg.Height - SS_Label.Height))

        End If

        ' Commodity Sell/Market Price Buy
        ' Sell Price / Market Price
        If POSData.SellPrice.Content <> "" Then
            ' The sell price sits in the bottom-right corner and follows the same parsing rules as
            ' the buy price.
            MSCB_BRush = New SolidBrush(POSData.SellPrice.FontColor)

            CRLabel = CL_SellShort + " " + Format(CInt(POSData.SellPrice.Content), "#,##0") + " CR."
            SS_Label = SetStringSize(CRLabel, POSData.SellPrice.FontSize, 1.2)
            graph.DrawString(CL_SellShort + " " + Format(CInt(POSData.SellPrice.Content), "#,##0") + " CR.", aFont, MSCB_BRush, OImg.Width - SS_Label.Width, OImg.Height - SS_Label.Height)
        End If

        ' Station Power/State
        If POSData.FactionState.Content <> "" And Not POSData.FactionState.Content = CL_None And POSData.SellPrice.Content = "" And POSData.FactionState.Content <> CL_Unknown Then
            ' Faction state uses the bottom-right slot only when there is no sell price and the
            ' state is not CL_None or CL_Unknown.
            MSCB_BRush = New SolidBrush(POSData.FactionState.FontColor)

            SS_Label = SetStringSize(POSData.FactionState.Content, POSData.FactionState.FontSize, 1.2)
            graph.DrawString(POSData.FactionState.Content, aFont, MSCB_BRush, OImg.Width - SS_Label.Width, OImg.Height - SS_Label.Height)
        End If

        ' Placeholder Economy
        If POSData.Economy.Content <> "" And POSData.TradeGood.Content = "" Then
            ' Economy is centered at the bottom only when no trade good is set, because the trade
            ' good takes the same spot.
            MSCB_BRush = New SolidBrush(POSData.Economy.FontColor)

            SS_Label = SetStringSize(POSData.Economy.Content, POSData.Economy.FontSize, 1.2)

            graph.DrawString(POSData.Economy.Content, aFont, MSCB_BRush, (OImg.Width / 2) - (SS_Label.Width / 2), OImg.Height - SS_Label.Height)
        End If

        ' Placeholder Location Type
        If POSData.LocationType.Content <> "" Then
            ' Location type is drawn in the same bottom-center slot without any check against
            ' Economy. Because it is drawn after Economy, it paints over it.
            MSCB_BRush = New SolidBrush(POSData.LocationType.FontColor)

            SS_Label = SetStringSize(POSData.LocationType.Content, POSData.LocationType.FontSize, 1.2)
            graph.DrawString(POSData.LocationType.Content, aFont, MSCB_BRush, (OImg.Width / 2) - (SS_Label.Width / 2), OImg.Height - SS_Label.Height)
        End If


        ' Placeholder Trade Good
        If POSData.TradeGood.Content <> "" Then
            ' The trade good is drawn last in the bottom-center slot, so it lies on top of the
            ' location type.
            MSCB_BRush = New SolidBrush(POSData.TradeGood.FontColor)
            SS_Label = SetStringSize(POSData.TradeGood.Content, POSData.TradeGood.FontSize, 1.2)
            graph.DrawString(POSData.TradeGood.Content, aFont, MSCB_BRush, (OImg.Width / 2) - (SS_Label.Width / 2), OImg.Height - SS_Label.Height)
        End If

        ' The finished bitmap replaces the panel's image, and this is the only point where the
        ' rendering becomes visible.
        Panel_PositionDisplay.Image = OImg

    End Sub

#End Region

End Class
