' Holds two parts of the main form that work with the small position panel. The click handler
' opens or closes a two-button menu with a "click to cancel" note. The buttons' labels depend on
' shared state: `Current`, `POS_Loc_Mode`, `ShipInSupercruise` and `UnknownStar`.
' `Update_POSDisplaySmall` draws the star system and location text from `POSData` into a bitmap.
' It shrinks that text with a growing factor until the text fits the panel, then sets the bitmap
' as the panel's image. In each drawing branch, `SetStringSize` is called on the same text just
' before `DrawString` draws it with `aFont`.
Partial Public Class Panel_MainUI
    Inherits System.Windows.Forms.Form

#Region "Panel Position Display"

    Private Sub Panel_PositionDisplay_Click(sender As Object, e As System.EventArgs) Handles Panel_PositionDisplay.Click, POS_GIF.Click

        ' When `ManualFocus` is set and not overridden, a click only calls `ED_Activate`. The menu
        ' is not touched.
        If ManualFocus And Not ManualOverride Then
            ED_Activate()
            Return
        ElseIf BTN_DB_Option1.Visible Then
            BTN_DB_Option1.Visible = False
            BTN_DB_Option2.Visible = False
            Menu_POS_TopLine.Visible = False
            Menu_POS_BotLine.Visible = False
            POS_Warning.Visible = False
            Return
        ElseIf Me.Top > ScreenSize.Y + (ScreenSize.Height / 2) Then
            POS_Warning.Top = POS_TopLine.Top - POS_Warning.Height
            ' Above the panel, the buttons sit 5 pixels above the warning. Below the panel, the
            ' warning sits directly under the bottom line and the buttons directly under the
            ' warning.
            BTN_DB_Option1.Top = POS_Warning.Top - 5 - BTN_DB_Option1.Height
        Else
            POS_Warning.Top = POS_BottomLine.Top + POS_BottomLine.Height
            BTN_DB_Option1.Top = POS_BottomLine.Top + POS_BottomLine.Height + POS_Warning.Height
        End If
        POS_Warning.Text = CheckLang("CLICK TO CANCEL")
        POS_Warning.Width = POS_Warning.PreferredWidth
        ' Centres the warning horizontally on the bottom line, using its preferred width as just
        ' measured.
        POS_Warning.Left = POS_BottomLine.Left + (POS_BottomLine.Width / 2) - (POS_Warning.Width / 2)
        POS_Warning.ForeColor = Color.White

        ' Both buttons share one row, and the two menu lines frame that row above and below.
        BTN_DB_Option2.Top = BTN_DB_Option1.Top
        Menu_POS_TopLine.Top = BTN_DB_Option1.Top - Menu_POS_TopLine.Height
        Menu_POS_BotLine.Top = BTN_DB_Option1.Top + BTN_DB_Option1.Height


        ' The lines are raised so that they draw over any overlapping controls.
        Menu_POS_TopLine.BringToFront()
        Menu_POS_BotLine.BringToFront()

        ' The checks run in order and the first match returns. With no market, no location mode
        ' and no supercruise, this menu appears only when a planetary ship is landed or a
        ' non-planetary ship is in normal flight.
        If Current.MarketID = 0 And Not POS_Loc_Mode And Not ShipInSupercruise Then
            If Not (Current.StarName = "") Then
                If (Current.Planetary And Current.ShipState = CL_Landed) Or (Not Current.Planetary And Current.ShipState = CL_NormalFlight) Then
                    BTN_DB_Option1.Text = CheckLang("NEW LOCATION")
                    BTN_DB_Option2.Text = CheckLang("SET BOOKMARK")
                    BTN_DB_Option1.BackColor = VELRELIN_Color_Dark
                    BTN_DB_Option1.ForeColor = Color.White
                    BTN_DB_Option2.BackColor = VELRELIN_Color_Dark
                    BTN_DB_Option2.ForeColor = Color.White
                    BTN_DB_Option1.Visible = True
                    BTN_DB_Option2.Visible = True
                    Menu_POS_TopLine.Visible = True
                    Menu_POS_BotLine.Visible = True
                    POS_Warning.Visible = True
                    Me.Refresh()
                    Return
                End If
            End If
        End If

        ' Docked with no known market offers a new market. Ship states not matched here or above
        ' fall through to the later checks.
        If Current.MarketID = 0 And Not POS_Loc_Mode And Current.ShipState = CL_Docked And Not ShipInSupercruise Then
            If Not (Current.StarName = "") Then
                BTN_DB_Option1.Text = CheckLang("NEW MARKET")
                BTN_DB_Option2.Text = CheckLang("SET BOOKMARK")
                BTN_DB_Option1.BackColor = VELRELIN_Color_Dark
                BTN_DB_Option1.ForeColor = Color.White
                BTN_DB_Option2.BackColor = VELRELIN_Color_Dark
                BTN_DB_Option2.ForeColor = Color.White
                BTN_DB_Option1.Visible = True
                BTN_DB_Option2.Visible = True
                Menu_POS_TopLine.Visible = True
                Menu_POS_BotLine.Visible = True
                POS_Warning.Visible = True
                Me.Refresh()
                Return
            End If
        End If

        ' A known market, whatever the location mode, offers modify or delete for that market.
        If Not Current.MarketID = 0 And Not ShipInSupercruise Then
            If Not (Current.StarName = "") Then
                BTN_DB_Option1.Text = CheckLang("MODIFY MARKET")
                BTN_DB_Option2.Text = CheckLang("DELETE MARKET")
                BTN_DB_Option1.BackColor = VELRELIN_Color_Dark
                BTN_DB_Option1.ForeColor = Color.White
                BTN_DB_Option2.BackColor = VELRELIN_Color_Dark
                BTN_DB_Option2.ForeColor = Color.White
                BTN_DB_Option1.Visible = True
                BTN_DB_Option2.Visible = True
                Menu_POS_TopLine.Visible = True
                Menu_POS_BotLine.Visible = True
                POS_Warning.Visible = True
                Me.Refresh()
                Return
            End If
        End If

        ' Location mode is reached only with market ID 0, because any nonzero market returned
        ' above.
        If POS_Loc_Mode And Not ShipInSupercruise Then
            If Not (Current.StarName = "") Then
                BTN_DB_Option1.Text = CheckLang("MODIFY LOCATION")
                BTN_DB_Option2.Text = CheckLang("DELETE LOCATION")
                BTN_DB_Option1.BackColor = VELRELIN_Color_Dark
                BTN_DB_Option1.ForeColor = Color.White
                BTN_DB_Option2.BackColor = VELRELIN_Color_Dark
                BTN_DB_Option2.ForeColor = Color.White
                BTN_DB_Option1.Visible = True
                BTN_DB_Option2.Visible = True
                Menu_POS_TopLine.Visible = True
                Menu_POS_BotLine.Visible = True
                POS_Warning.Visible = True
                Me.Refresh()
                Return
            End If
        End If

        ' A blank `StarName` makes every menu block skip. The controls have then been moved and
        ' the warning text set, but nothing is shown.
        If UnknownStar Then
            If Not (Current.StarName = "") Then
                BTN_DB_Option1.Text = CheckLang("NEW STAR SYSTEM")
                BTN_DB_Option2.Text = CheckLang("MODIFY STAR SYSTEM")
                BTN_DB_Option1.BackColor = VELRELIN_Color_Dark
                BTN_DB_Option1.ForeColor = Color.White
                BTN_DB_Option2.BackColor = VELRELIN_Color_Dark
                BTN_DB_Option2.ForeColor = Color.White
                BTN_DB_Option1.Visible = True
                BTN_DB_Option2.Visible = True
                Menu_POS_TopLine.Visible = True
                Menu_POS_BotLine.Visible = True
                POS_Warning.Visible = True
                Me.Refresh()
                Return
            End If
        End If

        ' In supercruise with no market, the click toggles the navigation panel instead of a menu.
        ' Opening it hides other panels first. Closing it calls `ChkEliteProcess` and then
        ' `ED_Activate`.
        If Current.MarketID = 0 And ShipInSupercruise Then
            If Not Panel_Navigation.Visible Then
                Icon_Highlight(CL_Navigation)
                Hide_Panel(Panel_Navigation.Name)
                Panel_Navigation.Show()
                ' Lets the newly shown panel paint before the handler returns.
                Application.DoEvents()
            Else
                Icon_DeHighlight(CL_Navigation)
                Panel_Navigation.Hide()
                ChkEliteProcess()
                ED_Activate()
            End If
            Return
        End If

    End Sub


    ''' <summary>
    ''' Redraws the position panel from `POSData` and replaces its image.
    ''' </summary>
    Public Sub Update_POSDisplaySmall()

        '   Removes the revolving bars
        POS_GIF.Visible = False

        Dim width As Double
        Dim size_x1, size_x2
        Dim size_y As SizeF
        Dim strBrush As SolidBrush


        '   Gather Current Sizes and Adjust for Changes of Font etc
        Dim Panel_Image As Bitmap = New Bitmap(Panel_PositionDisplay.Width, Panel_PositionDisplay.Height)
        ' The new bitmap matches the panel's current size, so changes in panel size or font are
        ' picked up on each call.
        Dim Panel_Canvas As Graphics = Graphics.FromImage(Panel_Image)
        '   High Quality Canvas
        Panel_Canvas.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
        '   Draw Box
        Panel_Canvas.DrawRectangle(Pens.Black, 0, 0, Panel_Image.Width, Panel_Image.Height)


        ' An empty star system name leaves only the boxed, blank bitmap. The revolving bars stay
        ' hidden either way.
        If POSData.StarSystem.Content <> "" Then

            '   Special case
            If POSData.ShipState = CL_Init Or POSData.ShipState = CL_cStatus Or
                Current.Locationname = "" Or Relay_Crossover_Mode Then
                ' For init or status ship states, or in relay crossover mode, only the star name
                ' is centred. When only the location name is empty, the name is shown with
                ' `CL_StarSystem` appended.
                strBrush = New SolidBrush(POSData.StarSystem.FontColor)
                If POSData.ShipState = CL_Init Or POSData.ShipState = CL_cStatus Or Relay_Crossover_Mode Then
                    size_y = SetStringSize(POSData.StarSystem.Content, POSData.StarSystem.FontSize, 1)
                    Panel_Canvas.DrawString(POSData.StarSystem.Content, aFont, strBrush, Panel_Image.Width / 2 - size_y.Width / 2, Panel_Image.Height / 2 - size_y.Height / 2)
                Else
                    size_y = SetStringSize(POSData.StarSystem.Content & " " & CL_StarSystem, POSData.StarSystem.FontSize, 1)
                    Panel_Canvas.DrawString(POSData.StarSystem.Content & " " & CL_StarSystem, aFont, strBrush, Panel_Image.Width / 2 - size_y.Width / 2, Panel_Image.Height / 2 - size_y.Height / 2)
                End If


            ElseIf Current.MarketPresent Or Current.Planetary Or POS_Loc_Mode Then
                '   Determine Size of Font to be used
                Dim Factor As Double = 1

                Dim bodyFont As Font

                ' The separator font is the star system font size scaled by the percentage in
                ' `Ar_DBPanel(1, 5)`. For example, size 20 at 80 gives 16 points.
                bodyFont = New Font(VELRELIN_Font_txt, (POSData.StarSystem.FontSize * Ar_DBPanel(1, 5)) / 100, FontStyle.Regular)
                size_x1 = Panel_Canvas.MeasureString(": ", bodyFont)

                size_y = SetStringSize(POSData.StarSystem.Content, POSData.StarSystem.FontSize, 1)
                width = size_x1.Width + size_y.Width

                size_x2 = SetStringSize(POSData.Location.Content, POSData.Location.FontSize, 1)
                width = width + size_x2.Width

                ' Each pass raises `Factor` by 0.2 and re-measures both names, until the name,
                ' separator and location together fit the panel width. The separator width
                ' measured before the loop is reused as it is.
                Do While width > Panel_PositionDisplay.Width

                    Factor = Factor + 0.2

                    size_y = SetStringSize(POSData.StarSystem.Content, POSData.StarSystem.FontSize, Factor)
                    size_x2 = SetStringSize(POSData.Location.Content, POSData.Location.FontSize, Factor)
                    width = size_x1.Width + size_y.Width + size_x2.Width

                Loop

                ' New Bitmaps
                Dim Image As New Bitmap(CInt(width), CInt(size_y.Height))
                ' The strip is exactly as wide as the fitted text and as tall as the star name. It
                ' is later centred on the panel canvas.
                Dim POSData_Canvass As Graphics = Graphics.FromImage(Image)
                '   High Quality Canvas
                POSData_Canvass.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
                ' Draw Box
                POSData_Canvass.DrawRectangle(Pens.Black, 0, 0, Image.Width, Image.Height)


                '   Draw
                strBrush = New SolidBrush(POSData.StarSystem.FontColor)
                ' Re-measured with the final `Factor` just before drawing, so the following text
                ' is placed after the star name's actual width.
                size_y = SetStringSize(POSData.StarSystem.Content, POSData.StarSystem.FontSize, Factor)
                POSData_Canvass.DrawString(POSData.StarSystem.Content, aFont, strBrush, 0, 0)
                strBrush = New SolidBrush(Color.White)
                ' The white separator is drawn 2 pixels higher than the names, right after the
                ' star name.
                POSData_Canvass.DrawString(": ", bodyFont, strBrush, size_y.Width, -2)
                strBrush = New SolidBrush(POSData.Location.FontColor)
                size_x2 = SetStringSize(POSData.Location.Content, POSData.Location.FontSize, Factor)
                ' The location starts at the star name width plus the separator width.
                POSData_Canvass.DrawString(POSData.Location.Content, aFont, strBrush, size_y.Width + size_x1.Width, 0)

                ' Add & Center New to Main Canvas
                Panel_Canvas.DrawImage(Image, New Rectangle(Panel_PositionDisplay.Width / 2 - Image.Width / 2,
                                                  Panel_PositionDisplay.Height / 2 - Image.Height / 2, Image.Width, Image.Height))

            Else
                ' Here there is no market, no planetary body and no location mode, so only the
                ' star name with the `CL_StarSystem` suffix is centred.
                strBrush = New SolidBrush(POSData.StarSystem.FontColor)
                size_y = SetStringSize(POSData.StarSystem.Content & " " & CL_StarSystem, POSData.StarSystem.FontSize, 1)
                Panel_Canvas.DrawString(POSData.StarSystem.Content & " " & CL_StarSystem, aFont, strBrush, Panel_Image.Width / 2 - size_y.Width / 2, Panel_Image.Height / 2 - size_y.Height / 2)
            End If

        End If
        ' Assigning the image replaces whatever the panel showed before, including the empty-name
        ' case.
        Panel_PositionDisplay.Image = Panel_Image

    End Sub

#End Region

End Class
