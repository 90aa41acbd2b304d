' Draws the destination readout into an off-screen bitmap sized to Panel_DestinationDisplay and
' only assigns it to the panel's Image once every field is drawn. Each DESData field is drawn only
' when its Content is non-empty. Fields go into fixed slots: a top row, a centred middle line, and
' bottom-left, bottom-centre and bottom-right slots that several fields share by priority. The
' middle line is either the star system alone or "system: location", built on a separate bitmap
' and shrunk step by step until it fits the panel width. The fuel label beside PIC_Fuel is
' refreshed in the same pass.
Imports System.Drawing.Drawing2D

Partial Public Class Panel_MainUI
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reads DESData, aFont and the CL_ text constants, and measures text through SetStringSize;
    ''' the only outputs are the panel image and the fuel label and picture controls.
    ''' </summary>
    Public Sub Update_DESDisplayMedium()
        Dim PlaceBitmap As New Bitmap(Panel_DestinationDisplay.Width, Panel_DestinationDisplay.Height)
        Dim PlaceText As Graphics = Graphics.FromImage(PlaceBitmap)
        PlaceText.SmoothingMode = SmoothingMode.AntiAlias
        PlaceText.DrawRectangle(Pens.Black, 0, 0, PlaceBitmap.Width, PlaceBitmap.Height)

        ' Display regions are created lazily on first use, so the method can run before any region
        ' setup has happened.
        If IsNothing(HeaderRegion) Then Define_Display_Regions()

        'First Line
        'Allegiance, Security Level
        Dim aBrush As SolidBrush
        Dim Textsize As SizeF
        Dim TextSize2 As SizeF
        Dim TextSize3 As SizeF


        ' Allegiance sits at the top-left corner with a 2 pixel inset.
        If DESData.Allegiance.Content <> "" Then
            aBrush = New SolidBrush(DESData.Allegiance.FontColor)
            PlaceText.DrawString(DESData.Allegiance.Content, aFont, aBrush, 2.0F, 2.0F)
        End If

        If DESData.Security.Content <> "" Then
            aBrush = New SolidBrush(DESData.Security.FontColor)
            Dim Security As String = DESData.Security.Content & " " & CL_Security
            ' The measured width right-aligns the security text: x = bitmap width minus text
            ' width, so 300 wide and 80 measured starts at 220.
            Dim txtSize As SizeF = SetStringSize(Security, DESData.Security.FontSize, 3)
            PlaceText.DrawString(DESData.Security.Content & " " & CL_Security, aFont, aBrush, PlaceBitmap.Width - txtSize.Width, 2.0F)
        End If

        'Second Line
        'Destionationname, Location
        If DESData.StarSystem.Content <> "" Then
            ' The star system is drawn alone when any of these holds: init mode, no location text,
            ' relay crossover mode, or a destination StarID of 0.
            If DESData.Mode = CL_Init Or DESData.Location.Content = "" Or Relay_Crossover_Mode Or ShipDestination.Destination.StarID = 0 Then
                aBrush = New SolidBrush(POSData.StarSystem.FontColor)
                Textsize = SetStringSize(DESData.StarSystem.Content, DESData.StarSystem.FontSize, 1)
                ' Both axes are centred by subtracting half the measured size from half the bitmap
                ' size.
                PlaceText.DrawString(DESData.StarSystem.Content, aFont, aBrush, (PlaceBitmap.Width / 2) - (Textsize.Width / 2), (PlaceBitmap.Height / 2) - (Textsize.Height / 2))
            Else
                Dim FontFactor As Double = 1
                ' The separator font scales the star system font size by Ar_DBPanel(1, 5) as a
                ' percentage, e.g. 20 * 80 / 100 gives 16.
                Dim MyFont As New Font(VELRELIN_Font_txt, ((DESData.StarSystem.FontSize * Ar_DBPanel(1, 5)) / 100), FontStyle.Regular)
                ' The ": " width is measured once with MyFont and stays fixed while the loop below
                ' changes FontFactor.
                TextSize3 = PlaceText.MeasureString(": ", MyFont)

                Textsize = SetStringSize(DESData.StarSystem.Content, DESData.StarSystem.FontSize, 1)
                Dim ImgWidth As Double = TextSize3.Width + Textsize.Width
                TextSize2 = SetStringSize(DESData.Location.Content, DESData.Location.FontSize, 1)
                ImgWidth += TextSize2.Width
                ' FontFactor rises by 0.2 per pass (1, 1.2, 1.4, ...) and both texts are
                ' re-measured each time; the loop ends only once the combined measured width fits
                ' the panel.
                While ImgWidth > Panel_DestinationDisplay.Width
                    FontFactor += 0.2
                    Textsize = SetStringSize(DESData.StarSystem.Content, DESData.StarSystem.FontSize, FontFactor)
                    TextSize2 = SetStringSize(DESData.Location.Content, DESData.Location.FontSize, FontFactor)
                    ImgWidth = TextSize3.Width + Textsize.Width + TextSize2.Width
                End While
                ' The sub-image takes the final combined width and the star system's measured
                ' height, with CInt rounding both to whole pixels.
                Dim SubImage As New Bitmap(CInt(ImgWidth), CInt(Textsize.Height))
                Dim PlaceText_2 As Graphics = Graphics.FromImage(SubImage)
                PlaceText_2.SmoothingMode = SmoothingMode.AntiAlias
                PlaceText_2.DrawRectangle(Pens.Black, 0, 0, SubImage.Width, SubImage.Height)

                aBrush = New SolidBrush(DESData.StarSystem.FontColor)
                ' Re-measuring with the final FontFactor gives the x offset where the separator
                ' starts.
                Textsize = SetStringSize(DESData.StarSystem.Content, DESData.StarSystem.FontSize, FontFactor)
                PlaceText_2.DrawString(DESData.StarSystem.Content, aFont, aBrush, 0.0F, 0.0F)

                aBrush = New SolidBrush(Color.White)
                ' The separator is drawn in white at the end of the system name and raised 2
                ' pixels.
                PlaceText_2.DrawString(": ", MyFont, aBrush, Textsize.Width, -2.0F)


                aBrush = New SolidBrush(DESData.Location.FontColor)
                TextSize2 = SetStringSize(DESData.Location.Content, DESData.Location.FontSize, FontFactor)
                ' The location starts after the name plus the fixed separator width.
                PlaceText_2.DrawString(DESData.Location.Content, aFont, aBrush, Textsize.Width + TextSize3.Width, 0)


                ' The composed line is centred on the panel the same way as the single-name case.
                PlaceText.DrawImage(SubImage, New Rectangle(CInt((Panel_DestinationDisplay.Width / 2) - (SubImage.Width / 2)),
                            CInt((Panel_DestinationDisplay.Height / 2) - (SubImage.Height / 2)), SubImage.Width, SubImage.Height))
            End If
        End If

        ' The bottom-left slot is used by at most one of course, buy price or visits, in that
        ' priority, so buy price is skipped whenever a course is set.
        If DESData.BuyPrice.Content <> "" And DESData.Course.Content = "" Then
            aBrush = New SolidBrush(DESData.BuyPrice.FontColor)
            If Player.ExplorationActive Then
                ' In exploration mode the content is shown raw after the stage label rather than
                ' as credits.
                Dim Value As String = CL_Stage & " " & DESData.BuyPrice.Content
                Textsize = SetStringSize(Value, DESData.BuyPrice.FontSize, 3)
                PlaceText.DrawString(CL_Stage & " " & DESData.BuyPrice.Content, aFont, aBrush, 2.0F, PlaceBitmap.Height - Textsize.Height)
            Else
                ' CInt requires numeric content and throws InvalidCastException otherwise; "#,##0"
                ' groups digits, so "1234567" becomes "1,234,567 CR.".
                Dim Value As String = CL_BuyShort & " " & Format(CInt(DESData.BuyPrice.Content), "#,##0") & " CR."
                Textsize = SetStringSize(Value, DESData.BuyPrice.FontSize, 3)
                PlaceText.DrawString(CL_BuyShort & " " & Format(CInt(DESData.BuyPrice.Content), "#,##0") & " CR.", aFont, aBrush, 2.0F, PlaceBitmap.Height - Textsize.Height)
            End If
        End If

        'Fourth Line
        If DESData.Course.Content <> "" Then
            aBrush = New SolidBrush(DESData.Course.FontColor)
            Textsize = SetStringSize(DESData.Course.Content, DESData.Course.FontSize, 3)
            PlaceText.DrawString(DESData.Course.Content, aFont, aBrush, 2.0F, PlaceBitmap.Height - Textsize.Height)
        End If
        ' Visits fill the bottom-left slot only when both course and buy price are empty.
        If DESData.Visits.Content <> "" And DESData.Course.Content = "" And DESData.BuyPrice.Content = "" Then
            aBrush = New SolidBrush(DESData.Visits.FontColor)
            Dim VisitsText As String = CL_Visits & ": " & DESData.Visits.Content
            Dim txtSize As SizeF = SetStringSize(VisitsText, DESData.Visits.FontSize, 3)
            PlaceText.DrawString(CL_Visits & ": " & DESData.Visits.Content, aFont, aBrush, 2.0F, PlaceBitmap.Height - txtSize.Height)
        End If

        If DESData.SellPrice.Content <> "" Then
            aBrush = New SolidBrush(DESData.SellPrice.FontColor)
            If Player.ExplorationActive Then
                Textsize = SetStringSize(DESData.SellPrice.Content, DESData.SellPrice.FontSize, 3)
                ' The bottom-right slot is anchored by subtracting the measured width and height
                ' from the bitmap size.
                PlaceText.DrawString(DESData.SellPrice.Content, aFont, aBrush, PlaceBitmap.Width - Textsize.Width, PlaceBitmap.Height - Textsize.Height)
            Else
                Dim Value As String = CL_SellShort & " " & Format(CInt(DESData.SellPrice.Content), "#,##0") & " CR."
                Textsize = SetStringSize(Value, DESData.SellPrice.FontSize, 3)
                PlaceText.DrawString(CL_SellShort & " " & Format(CInt(DESData.SellPrice.Content), "#,##0") & " CR.", aFont, aBrush, PlaceBitmap.Width - Textsize.Width, PlaceBitmap.Height - Textsize.Height)
            End If
        End If
        ' Faction state uses the bottom-right slot only when there is no sell price, and is hidden
        ' when it equals CL_None.
        If DESData.FactionState.Content <> "" And DESData.FactionState.Content <> CL_None And DESData.SellPrice.Content = "" Then
            aBrush = New SolidBrush(DESData.FactionState.FontColor)
            Textsize = SetStringSize(DESData.FactionState.Content, DESData.FactionState.FontSize, 3)
            PlaceText.DrawString(DESData.FactionState.Content, aFont, aBrush, PlaceBitmap.Width - Textsize.Width, PlaceBitmap.Height - Textsize.Height)
        End If

        ' Economy, location type and trade good all share the bottom-centre position, so when
        ' several are set, each later one is drawn over the earlier ones.
        If DESData.Economy.Content <> "" Then
            aBrush = New SolidBrush(DESData.Economy.FontColor)
            Textsize = SetStringSize(DESData.Economy.Content, DESData.Economy.FontSize, 1)
            PlaceText.DrawString(DESData.Economy.Content, aFont, aBrush, (PlaceBitmap.Width / 2) - (Textsize.Width / 2), PlaceBitmap.Height - Textsize.Height)
        End If
        If DESData.LocationType.Content <> "" Then
            aBrush = New SolidBrush(DESData.LocationType.FontColor)
            Textsize = SetStringSize(DESData.LocationType.Content, DESData.LocationType.FontSize, 1)
            PlaceText.DrawString(DESData.LocationType.Content, aFont, aBrush, (PlaceBitmap.Width / 2) - (Textsize.Width / 2), PlaceBitmap.Height - Textsize.Height)
        End If


        If DESData.TradeGood.Content <> "" Then
            aBrush = New SolidBrush(DESData.TradeGood.FontColor)
            Textsize = SetStringSize(DESData.TradeGood.Content, DESData.TradeGood.FontSize, 1)
            PlaceText.DrawString(DESData.TradeGood.Content, aFont, aBrush, (PlaceBitmap.Width / 2) - (Textsize.Width / 2), PlaceBitmap.Height - Textsize.Height)
        End If

        ' Distance is centred on the top row, between allegiance and security.
        If DESData.Distance.Content <> "" Then
            aBrush = New SolidBrush(DESData.Distance.FontColor)
            Textsize = SetStringSize(DESData.Distance.Content, DESData.Distance.FontSize, 1)
            PlaceText.DrawString(DESData.Distance.Content, aFont, aBrush, (PlaceBitmap.Width / 2) - (Textsize.Width / 2), 2)
        End If

        ' The fuel readout is shown only while the player is in the ship, not in an SRV or
        ' fighter.
        If Not ShipState.PlayerInSRV And Not ShipState.PlayerInFighter Then
            ' Fuel is shown as a whole percentage of capacity, e.g. 8 of 32 gives "25%".
            TXT_Fuel.Text = Format((CurrentShip.CurrentFuelCapacity / CurrentShip.MaxFuelCapacity) * 100, "##0") & "%"
            ' The width is set before Left so the label's right edge lines up with PIC_Fuel's left
            ' edge.
            TXT_Fuel.Width = TXT_Fuel.PreferredWidth
            TXT_Fuel.Left = PIC_Fuel.Left - TXT_Fuel.Width
            TXT_Fuel.ForeColor = DESData.FuelAt.FontColor
            TXT_Fuel.Visible = True
            PIC_Fuel.Visible = True
        Else
            TXT_Fuel.Visible = False
            PIC_Fuel.Visible = False
        End If

        ' The panel receives the bitmap only after all drawing is done, so it never shows a partly
        ' drawn frame.
        Panel_DestinationDisplay.Image = PlaceBitmap
    End Sub
End Class
