' Renders the destination panel in a small or a medium layout by painting text onto a new bitmap
' the size of Panel_DestinationDisplay and then assigning it as the panel's Image, so each call
' replaces the whole previous picture. Both layouts read the same DESData fields and draw with the
' shared aFont; the medium layout also reassigns aFont when an allegiance is present. The centre
' shows either the star system alone or a "system: location" line built on its own bitmap and
' centred as one piece. Both methods refresh the fuel percentage label beside PIC_Fuel before the
' image is assigned.
Imports System.Drawing.Drawing2D
Partial Public Class Panel_Classic
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Only the centre line and the fuel label are drawn here; no corner fields appear in this
    ''' layout.
    ''' </summary>
    Public Sub Update_DESDisplaySmall()
        'DestinationDisplay small size (use when access with KW)
        Dim aBitmap As New Bitmap(Panel_DestinationDisplay.Width, Panel_DestinationDisplay.Height)
        Dim aGraphics As Graphics = Graphics.FromImage(aBitmap)
        aGraphics.SmoothingMode = SmoothingMode.AntiAlias
        aGraphics.DrawRectangle(Pens.Black, 0, 0, aBitmap.Width, aBitmap.Height)

        ' With an empty star system the centre is skipped entirely, leaving only the black border
        ' and the fuel label.
        If DESData.StarSystem.Content <> "" Then
            Dim aSizeF As SizeF
            Dim aBrush As SolidBrush
            ' The outer test adds "no location" to the inner test's conditions. So when only
            ' Location is empty (mode neither init nor status, no relay crossover, StarID not 0),
            ' the inner Else runs and shows the system name followed by CL_StarSystem.
            If DESData.Mode = CL_Init Or DESData.Mode = CL_cStatus Or DESData.Location.Content = "" Or Relay_Crossover_Mode = True Or ShipDestination.Destination.StarID = 0 Then
                'Small Display only if mode init or status or no stationdata available or relay_crossover_mode or player exit SC
                aBrush = New SolidBrush(POSData.StarSystem.FontColor)
                If DESData.Mode = CL_Init Or DESData.Mode = CL_cStatus Or Relay_Crossover_Mode = True Or ShipDestination.Destination.StarID = 0 Then
                    'If mode is Init (potential exit SC) show only Starsystem
                    aSizeF = SetStringSize(DESData.StarSystem.Content, DESData.StarSystem.FontSize, 1)
                    aGraphics.DrawString(DESData.StarSystem.Content, aFont, aBrush, CSng((aBitmap.Width / 2) - (aSizeF.Width / 2)), CSng((aBitmap.Height / 2) - (aSizeF.Height / 2)))
                Else
                    aSizeF = SetStringSize(DESData.StarSystem.Content + " " + CL_StarSystem, DESData.StarSystem.FontSize, 1)
                    aGraphics.DrawString(DESData.StarSystem.Content + " " + CL_StarSystem, aFont, aBrush, CSng((aBitmap.Width / 2) - (aSizeF.Width / 2)), CSng((aBitmap.Height / 2) - (aSizeF.Height / 2)))
                End If
            Else
                ' aI is the amount taken off both font sizes. It is incremented before first use,
                ' so the first reduced measurement is at size minus 1.2, then minus 1.4, and so
                ' on.
                Dim aI As Double
                Dim collen As Double

                aI = 1
                'get length of location 
                Dim aFont_small As Font = New Font(VELRELIN_Font_txt, CSng(DESData.StarSystem.FontSize * Ar_DBPanel(1, 5) / 100), FontStyle.Regular)
                Dim bFont As Font = aFont_small
                'get length of elements and add additional elements to show in one line
                Dim High As Object = aGraphics.MeasureString(": ", aFont_small) 'measure separator point
                Dim aSize1 As SizeF = SetStringSize(DESData.StarSystem.Content, DESData.StarSystem.FontSize, 2)
                collen = High.Width + aSize1.Width
                Dim aSize2 As Object = SetStringSize(DESData.Location.Content, DESData.Location.FontSize, 2)
                collen = collen + aSize2.Width
                ' Worked case: panel width 300 and a combined width of 340 leads to re-measuring
                ' both strings at size minus 1.2, then minus 1.4, until the sum fits. High, the
                ' separator width, is measured once and never shrinks.
                While collen > Panel_DestinationDisplay.Width
                    aI += 0.2

                    aSize1 = SetStringSize(DESData.StarSystem.Content, DESData.StarSystem.FontSize - aI, 2)
                    aSize2 = SetStringSize(DESData.Location.Content, DESData.Location.FontSize - aI, 2)

                    collen = High.Width + aSize1.Width + aSize2.Width
                End While

                ' aFont.Size * 100 / Ar_DBPanel(1, 7) undoes the percentage scaling used when
                ' aFont is built, e.g. 12 * 100 / 120 = 10. The sizes found in the loop are
                ' overwritten here, and the final line is sized from aFont's current size.
                aSize1 = SetStringSize(DESData.StarSystem.Content, aFont.Size * 100 / Ar_DBPanel(1, 7), 1)
                aSize2 = SetStringSize(DESData.Location.Content, aFont.Size * 100 / Ar_DBPanel(1, 7), 1)
                collen = High.Width + aSize1.Width + aSize2.Width
                ' The line bitmap is exactly as wide as system, separator and location together
                ' and as tall as the system text, so it can be centred as a single unit.
                Dim DESline As New Bitmap(CInt(collen), CInt(aSize1.Height))
                Dim aDESline As Graphics = Graphics.FromImage(DESline)
                aDESline.SmoothingMode = SmoothingMode.AntiAlias
                aDESline.DrawRectangle(Pens.Black, 0, 0, DESline.Width, DESline.Height)
                aBrush = New SolidBrush(DESData.StarSystem.FontColor)
                aDESline.DrawString(DESData.StarSystem.Content, aFont, aBrush, 0, 0)
                aBrush = New SolidBrush(Color.White)
                ' The white separator uses the smaller bFont at x = system width and is raised 2
                ' pixels so it sits level with the larger text.
                aDESline.DrawString(": ", bFont, aBrush, CSng(aSize1.Width), CSng(-2)) 'draw separator 
                aBrush = New SolidBrush(DESData.Location.FontColor)
                aDESline.DrawString(DESData.Location.Content, aFont, aBrush, CSng(aSize1.Width + High.Width), 0)

                ' The line is centred on the panel, e.g. a 250x20 line on a 400x60 panel lands at
                ' (75, 20).
                aGraphics.DrawImage(DESline, New Rectangle(CInt((Panel_DestinationDisplay.Width / 2) - (DESline.Width / 2)), CInt((Panel_DestinationDisplay.Height / 2) - (DESline.Height / 2)), DESline.Width, DESline.Height))
            End If
        End If
        ' The fuel label is shown only when the player is in the ship itself; in an SRV or a
        ' fighter both the label and its icon are hidden.
        If ShipState.PlayerInSRV = False And ShipState.PlayerInFighter = False Then
            ' Fuel is current over maximum as a whole percent, e.g. 16 of 32 gives "50%".
            TXT_Fuel.Text = Format((CurrentShip.CurrentFuelCapacity / CurrentShip.MaxFuelCapacity) * 100, "##0") + "%"
            TXT_Fuel.Width = TXT_Fuel.PreferredWidth
            ' The label is resized to its text and then placed so its right edge touches
            ' PIC_Fuel's left edge, whatever the digit count.
            TXT_Fuel.Left = PIC_Fuel.Left - TXT_Fuel.Width
            TXT_Fuel.ForeColor = DESData.FuelAt.FontColor
            TXT_Fuel.Visible = True
            PIC_Fuel.Visible = True
        Else
            TXT_Fuel.Visible = False
            PIC_Fuel.Visible = False
        End If
        ' The bitmap is assigned only after all drawing, so the panel never shows a partly drawn
        ' frame.
        Panel_DestinationDisplay.Image = aBitmap
    End Sub
    ''' <summary>
    ''' Medium layout: allegiance at top left, distance at top centre, security at top right, the
    ''' centre line as in the small layout, and one chosen field in each bottom corner and at bottom
    ''' centre.
    ''' </summary>
    Public Sub Update_DESDisplayMedium()
        Dim aBitmap As New Bitmap(Panel_DestinationDisplay.Width, Panel_DestinationDisplay.Height)
        Dim aGraphics As Graphics = Graphics.FromImage(aBitmap)
        aGraphics.SmoothingMode = SmoothingMode.AntiAlias
        aGraphics.DrawRectangle(Pens.Black, 0, 0, aBitmap.Width, aBitmap.Height)

        'left Corners of display
        Dim aSizeF As SizeF

        If DESData.Allegiance.Content <> "" Then
            Dim aBrush As New SolidBrush(DESData.Allegiance.FontColor)
            ' aFont is rebuilt from the allegiance size times the Ar_DBPanel(1, 7) percentage,
            ' e.g. 10 * 120 / 100 = 12. Later draws in this method reuse it. When Allegiance is
            ' empty, aFont keeps the value it had before the call.
            aFont = New Font(VELRELIN_Font_txt, CSng(DESData.Allegiance.FontSize * Ar_DBPanel(1, 7) / 100), FontStyle.Regular)
            aGraphics.DrawString(DESData.Allegiance.Content, aFont, aBrush, 2, 2)
        End If
        If DESData.Security.Content <> "" Then
            Dim aBrush As New SolidBrush(DESData.Security.FontColor)
            'no ar_dbPanel for Security, so no adjustment will be done in setstringSize
            aSizeF = SetStringSize(DESData.Security.Content + " " + CL_Security, DESData.Security.FontSize, 1.2)
            ' Right-aligned by subtracting the measured width of the exact string drawn, e.g. 400
            ' - 90 places it at x = 310.
            aGraphics.DrawString(DESData.Security.Content + " " + CL_Security, aFont, aBrush, CSng(aBitmap.Width - aSizeF.Width), 2)
        End If

        'center of display
        If DESData.StarSystem.Content <> "" Then

            ' Same selection rules as Update_DESDisplaySmall: the system name alone in init or
            ' status mode, in relay crossover mode or with StarID 0, and the system with
            ' CL_StarSystem when only Location is empty.
            If DESData.Mode = CL_Init Or DESData.Mode = CL_cStatus Or DESData.Location.Content = "" Or Relay_Crossover_Mode = True Or ShipDestination.Destination.StarID = 0 Then
                'Small Display only if mode init or status or no stationdata available or relay_crossover_mode or starsystem != setdestination
                Dim aBrush As New SolidBrush(DESData.StarSystem.FontColor)
                If DESData.Mode = CL_Init Or DESData.Mode = CL_cStatus Or Relay_Crossover_Mode = True Or ShipDestination.Destination.StarID = 0 Then
                    'If mode is Init (potential exit SC) show only Starsystem
                    aSizeF = SetStringSize(DESData.StarSystem.Content, DESData.StarSystem.FontSize, 1)
                    aGraphics.DrawString(DESData.StarSystem.Content, aFont, aBrush, CSng((aBitmap.Width / 2) - (aSizeF.Width / 2)), CSng((aBitmap.Height / 2) - (aSizeF.Height / 2)))
                Else
                    aSizeF = SetStringSize(DESData.StarSystem.Content + " " + CL_StarSystem, DESData.StarSystem.FontSize, 1)
                    aGraphics.DrawString(DESData.StarSystem.Content + " " + CL_StarSystem, aFont, aBrush, CSng((aBitmap.Width / 2) - (aSizeF.Width / 2)), CSng((aBitmap.Height / 2) - (aSizeF.Height / 2)))
                End If
            Else
                Dim aI As Double
                Dim High As SizeF
                Dim aSize1 As SizeF
                Dim aSize2 As SizeF
                Dim collen As Double

                aI = 1
                'get length of location 
                Dim aFont_small As Font = New Font(VELRELIN_Font_txt, CSng(DESData.StarSystem.FontSize * Ar_DBPanel(1, 5) / 100), FontStyle.Regular)
                Dim bFont As Font = aFont_small
                'get length of elements and add additional elements to show in one line
                High = aGraphics.MeasureString(": ", aFont_small) 'measure separator point
                aSize1 = SetStringSize(DESData.StarSystem.Content, DESData.StarSystem.FontSize, 2)
                collen = High.Width + aSize1.Width
                aSize2 = SetStringSize(DESData.Location.Content, DESData.Location.FontSize, 2)
                collen = collen + aSize2.Width
                ' Same shrink loop as the small layout; CSng converts the reduced Double size for
                ' SetStringSize.
                While collen > Panel_DestinationDisplay.Width
                    aI += 0.2

                    aSize1 = SetStringSize(DESData.StarSystem.Content, CSng(DESData.StarSystem.FontSize - aI), 2)
                    aSize2 = SetStringSize(DESData.Location.Content, CSng(DESData.Location.FontSize - aI), 2)

                    collen = High.Width + aSize1.Width + aSize2.Width
                End While

                ' As in the small layout, the final measurement converts aFont's scaled size back
                ' to an unscaled size before building the line bitmap.
                aSize1 = SetStringSize(DESData.StarSystem.Content, aFont.Size * 100 / Ar_DBPanel(1, 7), 1)
                aSize2 = SetStringSize(DESData.Location.Content, aFont.Size * 100 / Ar_DBPanel(1, 7), 1)
                collen = High.Width + aSize1.Width + aSize2.Width
                Dim DESline As New Bitmap(CInt(collen), CInt(aSize1.Height))
                Dim aDESline As Graphics = Graphics.FromImage(DESline)
                aDESline.SmoothingMode = SmoothingMode.AntiAlias
                aDESline.DrawRectangle(Pens.Black, 0, 0, DESline.Width, DESline.Height)
                Dim aBrush As New SolidBrush(DESData.StarSystem.FontColor)
                aDESline.DrawString(DESData.StarSystem.Content, aFont, aBrush, 0, 0)
                aBrush = New SolidBrush(Color.White)
                aDESline.DrawString(": ", bFont, aBrush, aSize1.Width, -2) 'draw separator 
                aBrush = New SolidBrush(DESData.Location.FontColor)
                aDESline.DrawString(DESData.Location.Content, aFont, aBrush, aSize1.Width + High.Width, 0)

                aGraphics.DrawImage(DESline, New Rectangle(CInt((Panel_DestinationDisplay.Width / 2) - (DESline.Width / 2)), CInt((Panel_DestinationDisplay.Height / 2) - (DESline.Height / 2)), DESline.Width, DESline.Height))
            End If
        End If

        'Lower corners of display
        'left
        If DESData.BuyPrice.Content <> "" And DESData.Course.Content = "" Then
            ' Buy price takes the bottom-left corner only when no course is set. In exploration
            ' mode the content is drawn as-is, otherwise it is formatted as credits.
            If Player.ExplorationActive = True Then
                Dim aBrush As New SolidBrush(DESData.BuyPrice.FontColor)
                aSizeF = SetStringSize(DESData.BuyPrice.Content, DESData.BuyPrice.FontSize, 1.2)
                aGraphics.DrawString(DESData.BuyPrice.Content, aFont, aBrush, 2, aBitmap.Height - aSizeF.Height)
            Else
                Dim aBrush As New SolidBrush(DESData.BuyPrice.FontColor)
                ' Non-exploration content must parse as an integer, since CInt raises
                ' InvalidCastException otherwise. "12345" becomes "12,345 CR." with the group
                ' separator of the current culture.
                aSizeF = SetStringSize(Format(CInt(DESData.BuyPrice.Content), "#,##0") + " CR.", DESData.BuyPrice.FontSize, 1.2)
                aGraphics.DrawString(Format(CInt(DESData.BuyPrice.Content), "#,##0") + " CR.", aFont, aBrush, 2, aBitmap.Height - aSizeF.Height)
            End If
        End If
        ' Course shares the bottom-left slot. Buy price and visits are suppressed whenever a
        ' course exists, so only one text is drawn there.
        If DESData.Course.Content <> "" Then
            Dim aBrush As New SolidBrush(DESData.Course.FontColor)
            aSizeF = SetStringSize(DESData.Course.Content, DESData.Course.FontSize, 1.2)
            aGraphics.DrawString(DESData.Course.Content, aFont, aBrush, 2, aBitmap.Height - aSizeF.Height)
        End If
        ' Visits appears only as the fallback when both course and buy price are empty.
        If DESData.Visits.Content <> "" And DESData.Course.Content = "" And DESData.BuyPrice.Content = "" Then
            Dim aBrush As New SolidBrush(DESData.Visits.FontColor)
            aSizeF = SetStringSize(DESData.Visits.Content, DESData.Visits.FontSize, 1.2)
            ' The size is measured without the CL_Visits prefix, but only its height is used for
            ' the y position, so the longer drawn string does not shift it.
            aGraphics.DrawString(CL_Visits + ": " + DESData.Visits.Content, aFont, aBrush, 2, aBitmap.Height - aSizeF.Height)
        End If
        ' right 
        If DESData.SellPrice.Content <> "" Then
            ' Same exploration rule as the buy price: raw content in exploration mode, credits
            ' formatting otherwise, right-aligned in the bottom-right corner.
            If Player.ExplorationActive = True Then
                Dim aBrush As New SolidBrush(DESData.SellPrice.FontColor)
                aSizeF = SetStringSize(DESData.SellPrice.Content, DESData.SellPrice.FontSize, 1.2)
                aGraphics.DrawString(DESData.SellPrice.Content, aFont, aBrush, CSng(aBitmap.Width - aSizeF.Width), CSng(aBitmap.Height - aSizeF.Height))
            Else
                Dim aBrush As New SolidBrush(DESData.SellPrice.FontColor)
                aSizeF = SetStringSize(Format(CInt(DESData.SellPrice.Content), "#,##0") + " CR.", DESData.SellPrice.FontSize, 1.2)
                aGraphics.DrawString(Format(CInt(DESData.SellPrice.Content), "#,##0") + " CR.", aFont, aBrush, CSng(aBitmap.Width - aSizeF.Width), CSng(aBitmap.Height - aSizeF.Height))
            End If
        End If
        ' Faction state uses the bottom-right corner only when no sell price is shown and the
        ' state is not CL_None.
        If DESData.FactionState.Content <> "" And DESData.FactionState.Content <> CL_None And DESData.SellPrice.Content = "" Then
            Dim aBrush As New SolidBrush(DESData.FactionState.FontColor)
            aSizeF = SetStringSize(DESData.FactionState.Content, DESData.FactionState.FontSize, 1.2)
            aGraphics.DrawString(DESData.FactionState.Content, aFont, aBrush, CSng(aBitmap.Width - aSizeF.Width), CSng(aBitmap.Height - aSizeF.Height))
        End If

        'center bottom of display
        If DESData.Economy.Content <> "" Then
            ' Economy, LocationType and TradeGood all use the same bottom-centre position. Each
            ' non-empty one is drawn there in that order, so later ones paint over earlier ones.
            Dim aBrush As New SolidBrush(DESData.Economy.FontColor)
            aSizeF = SetStringSize(DESData.Economy.Content, DESData.Economy.FontSize, 1.2)
            aGraphics.DrawString(DESData.Economy.Content, aFont, aBrush, CSng(aBitmap.Width / 2 - aSizeF.Width / 2), CSng(aBitmap.Height - aSizeF.Height))
        End If

        ' Same slot as Economy, drawn on top of it when both are set.
        If DESData.LocationType.Content <> "" Then
            Dim aBrush As New SolidBrush(DESData.LocationType.FontColor)
            aSizeF = SetStringSize(DESData.LocationType.Content, DESData.LocationType.FontSize, 1.2)
            aGraphics.DrawString(DESData.LocationType.Content, aFont, aBrush, CSng(aBitmap.Width / 2 - aSizeF.Width / 2), CSng(aBitmap.Height - aSizeF.Height))
        End If

        ' Drawn last of the three bottom-centre fields, so it appears over economy and location
        ' type when they are also set.
        If DESData.TradeGood.Content <> "" Then
            Dim aBrush As New SolidBrush(DESData.TradeGood.FontColor)
            aSizeF = SetStringSize(DESData.TradeGood.Content, DESData.TradeGood.FontSize, 1.2)
            aGraphics.DrawString(DESData.TradeGood.Content, aFont, aBrush, CSng(aBitmap.Width / 2 - aSizeF.Width / 2), CSng(aBitmap.Height - aSizeF.Height))
        End If

        ' Distance goes at top centre, 2 pixels down, between allegiance and security.
        If DESData.Distance.Content <> "" Then
            Dim aBrush As New SolidBrush(DESData.Distance.FontColor)
            aSizeF = SetStringSize(DESData.Distance.Content, DESData.Distance.FontSize, 1.2)
            aGraphics.DrawString(DESData.Distance.Content, aFont, aBrush, CSng(aBitmap.Width / 2 - aSizeF.Width / 2), 2)
        End If

        ' Same fuel label handling as in the small layout: hidden in an SRV or fighter, otherwise
        ' a percentage right-aligned against PIC_Fuel.
        If ShipState.PlayerInSRV = False And ShipState.PlayerInFighter = False Then
            TXT_Fuel.Text = Format((CurrentShip.CurrentFuelCapacity / CurrentShip.MaxFuelCapacity) * 100, "##0") + "%"
            TXT_Fuel.Width = TXT_Fuel.PreferredWidth
            TXT_Fuel.Left = PIC_Fuel.Left - TXT_Fuel.Width
            TXT_Fuel.ForeColor = DESData.FuelAt.FontColor
            TXT_Fuel.Visible = True
            PIC_Fuel.Visible = True
        Else
            TXT_Fuel.Visible = False
            PIC_Fuel.Visible = False
        End If

        ' Assigned last, after the corners, centre and fuel label are finished.
        Panel_DestinationDisplay.Image = aBitmap
    End Sub


End Class
