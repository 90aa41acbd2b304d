' Renders the medium position display as one bitmap the size of Panel_PositionDisplay. Each
' non-empty POSData field is drawn as text at a fixed anchor (top-left, top-right, centre,
' bottom-left, bottom-right or bottom-centre), and the finished bitmap becomes the panel's image.
' Fields that share a corner follow a precedence: a last-update time hides security, a buy price
' hides visits and a sell price hides faction state. Text widths come from SetStringSize, and
' drawing uses the shared aFont, which only the allegiance branch replaces.
Imports System.Drawing

Partial Public Class Panel_MainUI
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rebuilds the whole display from POSData, Current and the mode flags on each call; nothing
    ''' from the previous image is kept.
    ''' </summary>
    Public Sub Update_POSDisplayMedium()

        POS_GIF.Visible = False

        ' The bitmap takes the panel's current size, so the right-aligned and centred positions
        ' below follow the panel's size at the time of the call.
        Dim img As New Bitmap(Panel_PositionDisplay.Width, Panel_PositionDisplay.Height)
        Dim gr As Drawing.Graphics = Drawing.Graphics.FromImage(img)

        gr.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
        gr.DrawRectangle(Pens.Black, 0, 0, img.Width, img.Height)

        Dim brushColor As SolidBrush

        If POSData.Allegiance.Content <> "" Then
            brushColor = New SolidBrush(POSData.Allegiance.FontColor)
            ' aFont is a class-level field and is only replaced here, so when Allegiance is empty
            ' every later DrawString reuses the font left by an earlier call. Its size is FontSize
            ' scaled as a percentage by Ar_DBPanel(1, 7).
            aFont = New Drawing.Font(Trade_Computer_Extension.VELRELIN_Font_txt, (POSData.Allegiance.FontSize * Ar_DBPanel(1, 7)) / 100, Drawing.FontStyle.Regular)
            gr.DrawString(POSData.Allegiance.Content & " " & CL_Space, aFont, brushColor, 2, 0)
        End If

        ' Security shares the top-right corner with LastUpdate and is drawn only when no update
        ' time is set.
        If POSData.Security.Content <> "" And POSData.LastUpdate.Content = "" Then
            brushColor = New SolidBrush(POSData.Security.FontColor)
            Dim tSize As SizeF = SetStringSize(POSData.Security.Content & " " & CL_Security, POSData.Security.FontSize, 3)
            ' Right-aligned: x is the bitmap width minus the measured width, e.g. 300 - 120 = 180.
            gr.DrawString(POSData.Security.Content & " " & CL_Security, aFont, brushColor, img.Width - tSize.Width, 0)
        End If

        If POSData.LastUpdate.Content <> "" Then
            brushColor = New SolidBrush(POSData.LastUpdate.FontColor)
            Dim tSize As SizeF = SetStringSize(POSData.LastUpdate.Content, POSData.LastUpdate.FontSize, 3)
            gr.DrawString(POSData.LastUpdate.Content, aFont, brushColor, img.Width - tSize.Width, 0)
        End If

        If POSData.StarSystem.Content <> "" Then

            ' The star system is shown alone and centred for the Init and cStatus states, in
            ' crossover mode, or when there is no current location name.
            If POSData.ShipState = CL_Init Or POSData.ShipState = CL_cStatus Or Current.Locationname = "" Or Relay_Crossover_Mode Then

                brushColor = New SolidBrush(POSData.StarSystem.FontColor)

                ' The CL_StarSystem suffix is added only when this branch was reached through an
                ' empty location name.
                If POSData.ShipState = CL_Init Or POSData.ShipState = CL_cStatus Or Relay_Crossover_Mode Then

                    Dim tSize As SizeF = SetStringSize(POSData.StarSystem.Content, POSData.StarSystem.FontSize, 1)
                    gr.DrawString(POSData.StarSystem.Content, aFont, brushColor, img.Width / 2 - tSize.Width / 2, img.Height / 2 - tSize.Height / 2)
                Else
                    Dim tSize As SizeF = SetStringSize(POSData.StarSystem.Content & " " & CL_StarSystem, POSData.StarSystem.FontSize, 1)
                    gr.DrawString(POSData.StarSystem.Content & " " & CL_StarSystem, aFont, brushColor, img.Width / 2 - tSize.Width / 2, img.Height / 2 - tSize.Height / 2)
                End If

            ElseIf Current.MarketPresent Or Current.Planetary Or POS_Loc_Mode Then

                ' Star system and location are joined as "system: location" on a separate bitmap;
                ' fSize starts at 1 and is passed as the third SetStringSize argument for both
                ' parts.
                Dim fSize As Double = 1
                Dim aFont2 As Drawing.Font = New Drawing.Font(Trade_Computer_Extension.VELRELIN_Font_txt, (POSData.StarSystem.FontSize * Ar_DBPanel(1, 5)) / 100, Drawing.FontStyle.Regular)
                Dim tSizer As Object = gr.MeasureString(": ", aFont2)

                Dim tSize As SizeF = SetStringSize(POSData.StarSystem.Content, POSData.StarSystem.FontSize, 1)
                Dim tTotal As Double = tSizer.Width + tSize.Width

                Dim tSize2 As Object = SetStringSize(POSData.Location.Content, POSData.Location.FontSize, 1)

                tTotal += tSize2.Width

                ' Steps fSize up by 0.2 while the combined width exceeds the panel, e.g. 10 + 180
                ' + 150 = 340 against a width of 300 forces at least one pass to 1.2. The loop
                ' ends only once SetStringSize returns widths that fit.
                While tTotal > Panel_PositionDisplay.Width
                    fSize += 0.2
                    tSize = SetStringSize(POSData.StarSystem.Content, POSData.StarSystem.FontSize, fSize)
                    tSize2 = SetStringSize(POSData.Location.Content, POSData.Location.FontSize, fSize)
                    tTotal = tSizer.Width + tSize.Width + tSize2.Width
                End While

                ' Sized from the final measurements; CInt rounds, so a 290.6 total gives a
                ' 291-pixel-wide bitmap.
                Dim img2 As New Bitmap(CInt(tTotal), CInt(tSize.Height))
                Dim gr2 As Drawing.Graphics = Drawing.Graphics.FromImage(img2)

                gr2.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
                gr2.DrawRectangle(Pens.Black, 0, 0, img2.Width, img2.Height)

                brushColor = New SolidBrush(POSData.StarSystem.FontColor)
                tSize = SetStringSize(POSData.StarSystem.Content, POSData.StarSystem.FontSize, fSize)
                gr2.DrawString(POSData.StarSystem.Content, aFont, brushColor, 0, 0)
                brushColor = New SolidBrush(Color.White)
                ' The separator uses aFont2, sized by Ar_DBPanel(1, 5) rather than (1, 7), and
                ' sits right after the system text, raised two pixels.
                gr2.DrawString(": ", aFont2, brushColor, tSize.Width, -2)
                brushColor = New SolidBrush(POSData.Location.FontColor)
                tSize2 = SetStringSize(POSData.Location.Content, POSData.Location.FontSize, fSize)
                gr2.DrawString(POSData.Location.Content, aFont, brushColor, tSize.Width + tSizer.Width, 0)
                ' Centres the joined line: with a 300-wide panel and a 280-wide img2, x = 150 -
                ' 140 = 10.
                gr.DrawImage(img2, New Rectangle(CInt((Panel_PositionDisplay.Width / 2) - (img2.Width / 2)), CInt(Panel_PositionDisplay.Height / 2 - img2.Height / 2), img2.Width, img2.Height))

            Else

                ' A location name is present but there is no market, no planetary body and no
                ' POS_Loc_Mode, so the system is shown with its suffix, centred.
                brushColor = New SolidBrush(POSData.StarSystem.FontColor)
                Dim tSize As SizeF = SetStringSize(POSData.StarSystem.Content & " " & CL_StarSystem, POSData.StarSystem.FontSize, 1)
                gr.DrawString(POSData.StarSystem.Content & " " & CL_StarSystem, aFont, brushColor, img.Width / 2 - tSize.Width / 2, img.Height / 2 - tSize.Height / 2)

            End If

        End If

        If POSData.BuyPrice.Content <> "" Then
            brushColor = New SolidBrush(POSData.BuyPrice.FontColor)
            ' CInt needs Content to be numeric; Format groups thousands, so "1234567" becomes
            ' "1,234,567 CR."
            Dim tSize As SizeF = SetStringSize(CL_BuyShort & " " & Format(CInt(POSData.BuyPrice.Content), "#,##0") & " CR.", POSData.BuyPrice.FontSize, 3)
            gr.DrawString(CL_BuyShort & " " & Format(CInt(POSData.BuyPrice.Content), "#,##0") & " CR.", aFont, brushColor, 2, img.Height - tSize.Height)
        End If

        ' Visits shares the bottom-left corner and is drawn only when there is no buy price.
        If POSData.Visits.Content <> "" And POSData.BuyPrice.Content = "" Then
            brushColor = New SolidBrush(POSData.Visits.FontColor)
            Dim tSize As SizeF = SetStringSize(CL_Visits & " " & POSData.Visits.Content, POSData.Visits.FontSize, 3)
            gr.DrawString(CL_Visits & " " & POSData.Visits.Content, aFont, brushColor, 2, img.Height - tSize.Height)
        End If

        If POSData.SellPrice.Content <> "" Then
            brushColor = New SolidBrush(POSData.SellPrice.FontColor)
            Dim tSize As SizeF = SetStringSize(CL_SellShort & " " & Format(CInt(POSData.SellPrice.Content), "#,##0") & " CR.", POSData.SellPrice.FontSize, 3)
            gr.DrawString(CL_SellShort & " " & Format(CInt(POSData.SellPrice.Content), "#,##0") & " CR.", aFont, brushColor, img.Width - tSize.Width, img.Height - tSize.Height)
        End If

        ' Faction state is skipped when it is empty, CL_None or CL_Unknown, and when a sell price
        ' occupies the bottom-right corner.
        If POSData.FactionState.Content <> "" And POSData.FactionState.Content <> CL_None And POSData.SellPrice.Content = "" And POSData.FactionState.Content <> CL_Unknown Then
            brushColor = New SolidBrush(POSData.FactionState.FontColor)
            Dim tSize As SizeF = SetStringSize(POSData.FactionState.Content, POSData.FactionState.FontSize, 3)
            gr.DrawString(POSData.FactionState.Content, aFont, brushColor, img.Width - tSize.Width, img.Height - tSize.Height)
        End If

        ' Economy, location type and trade good are all centred on the bottom edge; economy is
        ' dropped when a trade good is set.
        If POSData.Economy.Content <> "" And POSData.TradeGood.Content = "" Then
            brushColor = New SolidBrush(POSData.Economy.FontColor)
            Dim tSize As SizeF = SetStringSize(POSData.Economy.Content, POSData.Economy.FontSize, 1)
            gr.DrawString(POSData.Economy.Content, aFont, brushColor, img.Width / 2 - tSize.Width / 2, img.Height - tSize.Height)
        End If

        If POSData.LocationType.Content <> "" Then
            brushColor = New SolidBrush(POSData.LocationType.FontColor)
            Dim tSize As SizeF = SetStringSize(POSData.LocationType.Content, POSData.LocationType.FontSize, 1)
            gr.DrawString(POSData.LocationType.Content, aFont, brushColor, img.Width / 2 - tSize.Width / 2, img.Height - tSize.Height)
        End If

        If POSData.TradeGood.Content <> "" Then
            brushColor = New SolidBrush(POSData.TradeGood.FontColor)
            Dim tSize As SizeF = SetStringSize(POSData.TradeGood.Content, POSData.TradeGood.FontSize, 1)
            gr.DrawString(POSData.TradeGood.Content, aFont, brushColor, img.Width / 2 - tSize.Width / 2, img.Height - tSize.Height)
        End If


        ' Assigning the finished bitmap is what makes the new drawing visible.
        Panel_PositionDisplay.Image = img

    End Sub

End Class
