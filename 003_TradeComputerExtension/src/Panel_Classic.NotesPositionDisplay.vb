' Handles the notes button and the position display strip of this form. The notes button toggles
' the notes panel, and closing it returns focus through ChkEliteProcess and ED_Activate. A click
' on the position strip toggles a two-button menu whose captions depend on the current market,
' location mode, ship state and star. A click on the note label opens the notes panel with the
' note for the current market, stored position or star selected. Update_POSDisplaySmall draws the
' strip from POSData into a bitmap and sets it as the strip's image; Current, POSData and the
' Ar_DB arrays are only read here.
Imports System.Drawing.Drawing2D

Partial Public Class Panel_Classic
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Toggles the notes panel by its current visibility. Reset_Main_Buttons runs in both branches
    ''' before the button colours are set, so only the opening branch leaves the button highlighted.
    ''' </summary>
    Private Sub BTN_Notes_Click(sender As Object, e As EventArgs) Handles BTN_Notes.Click
        Reset_Main_Buttons()
        If Panel_Notes.Visible = False Then

            Hide_Panel(Panel_Notes.Name)

            BTN_Notes.BackColor = VELRELIN_Color
            BTN_Notes.ForeColor = Color.Black

            ' The standby label is shown and brought to the front, and DoEvents lets the form
            ' repaint it before Panel_Notes.Show runs. The label is hidden again once Show
            ' returns.
            TXT_Standby.Visible = True
            TXT_Standby.BringToFront()
            Application.DoEvents()

            Panel_Notes.Show()
            TXT_Standby.Visible = False

        Else
            BTN_Notes.BackColor = Color.Black
            BTN_Notes.ForeColor = Color.White
            Panel_Notes.Hide()

            ' Closing the panel hands control back through ChkEliteProcess and then ED_Activate,
            ' the same pair the mouse-leave handler calls.
            ChkEliteProcess()
            ED_Activate()
        End If
    End Sub

    Private Sub BTN_Notes_MouseMove(sender As Object, e As MouseEventArgs) Handles BTN_Notes.MouseMove

        Button_Highlight(sender)
    End Sub

    Private Sub BTN_Notes_MouseLeave(sender As Object, e As EventArgs) Handles BTN_Notes.MouseLeave

        ' While the notes panel is open the button keeps its highlight, so leaving it does
        ' nothing. Otherwise the button is unhighlighted and focus is returned the same way as
        ' when the panel closes.
        If Panel_Notes.Visible Then Exit Sub
        Button_Dehighlight(sender)

        ChkEliteProcess()
        ED_Activate()
    End Sub

    Private Sub Panel_PositionDisplay_Click(sender As Object, e As EventArgs) Handles Panel_PositionDisplay.Click
        ' When ManualFocus is set without ManualOverride, a click only calls ED_Activate and opens
        ' no menu; POS_Note_Click uses the same guard.
        If ManualFocus And ManualOverride = False Then
            ED_Activate()
            Exit Sub
        End If

        ' Option1's visibility stands for the whole menu. A second click hides both buttons, both
        ' frame lines and the warning, so the strip acts as a toggle.
        If BTN_DB_Option1.Visible = True Then
            Menu_POS_TopLine.Visible = False
            Menu_POS_BotLine.Visible = False
            BTN_DB_Option1.Visible = False
            BTN_DB_Option2.Visible = False
            POS_Warning.Visible = False
            Exit Sub
        End If

        ' If the form's top edge lies below the vertical middle of the screen area, the menu opens
        ' above the strip: the warning sits above POS_TopLine and the buttons 5 pixels above the
        ' warning. Otherwise it opens below POS_BottomLine, warning first and then the buttons.
        ' E.g. with ScreenSize.Y = 0 and Height = 1080 the threshold is 540, so a form at Top =
        ' 700 opens upward.
        If Me.Top > ScreenSize.Y + ScreenSize.Height / 2 Then
            POS_Warning.Top = POS_TopLine.Top - POS_Warning.Height
            BTN_DB_Option1.Top = POS_Warning.Top - 5 - BTN_DB_Option1.Height
        Else
            POS_Warning.Top = POS_BottomLine.Top + POS_BottomLine.Height
            BTN_DB_Option1.Top = POS_BottomLine.Top + POS_BottomLine.Height + POS_Warning.Height
        End If

        POS_Warning.Text = CheckLang("CLICK TO CANCEL")
        POS_Warning.Width = POS_Warning.PreferredWidth
        ' Centres the warning under the bottom line, and the Double result is converted to
        ' Integer. E.g. Left 10, Width 200 and a warning width of 81 give 10 + 100 - 40.5 = 69.5,
        ' stored as 70.
        POS_Warning.Left = POS_BottomLine.Left + POS_BottomLine.Width / 2 - POS_Warning.Width / 2
        POS_Warning.ForeColor = Color.White

        BTN_DB_Option2.Top = BTN_DB_Option1.Top

        ' The two menu lines frame the button row, one directly above and one directly below
        ' Option1, and are brought in front of other controls.
        Menu_POS_TopLine.Top = BTN_DB_Option1.Top - Menu_POS_TopLine.Height
        Menu_POS_BotLine.Top = BTN_DB_Option1.Top + BTN_DB_Option1.Height
        Menu_POS_TopLine.BringToFront()
        Menu_POS_BotLine.BringToFront()


        ' The five checks below are tried in order, and the first match sets the captions and
        ' shows the menu; every one requires a non-empty star name. This one offers a new location
        ' when MarketID is 0, location mode is off and the ship is not in supercruise. It also
        ' needs Current.Planetary to be true with state CL_Landed, or false with CL_NormalFlight.
        If Current.MarketID = 0 And POS_Loc_Mode = False And ShipInSupercruise = False _
        And Current.StarName <> "" AndAlso ((CBool(Current.Planetary) = True And Current.ShipState = CL_Landed) _
        Or (CBool(Current.Planetary) = False And Current.ShipState = CL_NormalFlight)) Then

            BTN_DB_Option1.Text = CheckLang("NEW LOCATION")
            BTN_DB_Option2.Text = CheckLang("SET BOOKMARK")

            BTN_DB_Option1.BackColor = Color.Black
            BTN_DB_Option1.ForeColor = Color.White
            BTN_DB_Option2.BackColor = Color.Black
            BTN_DB_Option2.ForeColor = Color.White

            BTN_DB_Option1.Visible = True
            BTN_DB_Option2.Visible = True
            Menu_POS_TopLine.Visible = True
            Menu_POS_BotLine.Visible = True
            POS_Warning.Visible = True
            Me.Refresh()
            Exit Sub
        End If

        ' Docked with MarketID 0 offers creating a market instead.
        If Current.MarketID = 0 And POS_Loc_Mode = False And Current.ShipState = CL_Docked And ShipInSupercruise = False And Current.StarName <> "" Then

            BTN_DB_Option1.Text = CheckLang("NEW MARKET")
            BTN_DB_Option2.Text = CheckLang("SET BOOKMARK")

            BTN_DB_Option1.BackColor = Color.Black
            BTN_DB_Option1.ForeColor = Color.White
            BTN_DB_Option2.BackColor = Color.Black
            BTN_DB_Option2.ForeColor = Color.White

            BTN_DB_Option1.Visible = True
            BTN_DB_Option2.Visible = True
            Menu_POS_TopLine.Visible = True
            Menu_POS_BotLine.Visible = True
            POS_Warning.Visible = True

            Me.Refresh()
            Exit Sub
        End If

        ' Any non-zero market ID takes precedence over location mode, so the location case below
        ' is reached only with MarketID = 0.
        If Current.MarketID <> 0 And ShipInSupercruise = False And Current.StarName <> "" Then

            BTN_DB_Option1.Text = CheckLang("MODIFY MARKET")
            BTN_DB_Option2.Text = CheckLang("DELETE MARKET")

            BTN_DB_Option1.BackColor = Color.Black
            BTN_DB_Option1.ForeColor = Color.White
            BTN_DB_Option2.BackColor = Color.Black
            BTN_DB_Option2.ForeColor = Color.White

            BTN_DB_Option1.Visible = True
            BTN_DB_Option2.Visible = True
            Menu_POS_TopLine.Visible = True
            Menu_POS_BotLine.Visible = True
            POS_Warning.Visible = True
            Me.Refresh()
            Exit Sub
        End If

        If POS_Loc_Mode = True And ShipInSupercruise = False And Current.StarName <> "" Then

            BTN_DB_Option1.Text = CheckLang("MODIFY LOCATION")
            BTN_DB_Option2.Text = CheckLang("DELETE LOCATION")

            BTN_DB_Option1.BackColor = Color.Black
            BTN_DB_Option1.ForeColor = Color.White
            BTN_DB_Option2.BackColor = Color.Black
            BTN_DB_Option2.ForeColor = Color.White

            BTN_DB_Option1.Visible = True
            BTN_DB_Option2.Visible = True
            Menu_POS_TopLine.Visible = True
            Menu_POS_BotLine.Visible = True
            POS_Warning.Visible = True

            Me.Refresh()
            Exit Sub
        End If

        ' This case has no supercruise check, so it can open the menu in supercruise. If none of
        ' the five cases match, the controls have been repositioned but the menu stays hidden.
        If UnknownStar = True And Current.StarName <> "" Then

            BTN_DB_Option1.Text = CheckLang("NEW STAR SYSTEM")
            BTN_DB_Option2.Text = CheckLang("MODIFY STAR SYSTEM")

            BTN_DB_Option1.BackColor = Color.Black
            BTN_DB_Option1.ForeColor = Color.White
            BTN_DB_Option2.BackColor = Color.Black
            BTN_DB_Option2.ForeColor = Color.White

            BTN_DB_Option1.Visible = True
            BTN_DB_Option2.Visible = True
            Menu_POS_TopLine.Visible = True
            Menu_POS_BotLine.Visible = True
            POS_Warning.Visible = True

            Me.Refresh()
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Picks the note by priority: market ID first, then stored ID, then star ID. A branch opens
    ''' the panel only when its array column is non-empty, and it sets MainBTNsID to 3, 4 or 2
    ''' before calling Setup_Notes.
    ''' </summary>
    Private Sub POS_Note_Click(sender As Object, e As EventArgs) Handles POS_Note.Click
        If ManualFocus And ManualOverride = False Then
            ED_Activate()
            Exit Sub
        End If

        If Current.MarketID <> 0 Then
            'MARKET
            If Ar_DBRegMarkets(Current.MarketID, 22) <> "" Then
                Panel_Notes.Show()
                Panel_Notes.MainBTNsID = 3
                Panel_Notes.Setup_Notes()

                ' Walks the children of the tree's first root node to find a header matched by one
                ' market column, then a child matched by another. The first matching header ends
                ' the handler whether or not a child matches, and the selection is then left
                ' unchanged.
                For Each HeaderNode As TreeNode In Panel_Notes.NoteListView.Nodes(0).Nodes
                    If HeaderNode.Text = Ar_DBRegMarkets(Current.MarketID, 4) Then
                        For Each SubNode As TreeNode In HeaderNode.Nodes
                            If SubNode.Text = Ar_DBRegMarkets(Current.MarketID, 2) Then
                                Panel_Notes.NoteListView.SelectedNode = SubNode
                                Exit Sub
                            End If
                        Next
                        Exit Sub
                    End If
                Next
            End If
            Exit Sub
        ElseIf Current.StoredID <> 0 Then
            'OTHER POS
            If Ar_DBStore(Current.StoredID, 9) <> "" Then
                Panel_Notes.Show()
                Panel_Notes.MainBTNsID = 4
                Panel_Notes.Setup_Notes()

                ' Same two-level search as for markets, using stored-position columns 6 and 8.
                For Each HeaderNode As TreeNode In Panel_Notes.NoteListView.Nodes(0).Nodes
                    If HeaderNode.Text = Ar_DBStore(Current.StoredID, 6) Then
                        For Each SubNode As TreeNode In HeaderNode.Nodes
                            If SubNode.Text = Ar_DBStore(Current.StoredID, 8) Then
                                Panel_Notes.NoteListView.SelectedNode = SubNode
                                Exit Sub
                            End If
                        Next
                        Exit Sub
                    End If
                Next
            End If
            Exit Sub
        Else
            ' Stars are matched at header level only, so the matching header node itself is
            ' selected.
            If Current.StarID = 0 Then Exit Sub
            'STAR
            If Ar_DBStars(Current.StarID, 7) = "" Then
                Exit Sub
            End If

            Panel_Notes.Show()
            Panel_Notes.MainBTNsID = 2
            Panel_Notes.Setup_Notes()

            For Each HeaderNode As TreeNode In Panel_Notes.NoteListView.Nodes(0).Nodes
                If HeaderNode.Text = Ar_DBStars(Current.StarID, 2) Then
                    Panel_Notes.NoteListView.SelectedNode = HeaderNode
                    Exit Sub
                End If
            Next
        End If

    End Sub

    ''' <summary>
    ''' Draws the strip into a new bitmap the size of Panel_PositionDisplay. With no star system
    ''' content, the image is only the bitmap with its black rectangle.
    ''' </summary>
    Public Sub Update_POSDisplaySmall()
        Dim iBMP As New Bitmap(Panel_PositionDisplay.Width, Panel_PositionDisplay.Height)
        Dim iGFX As Graphics = Graphics.FromImage(iBMP)

        Dim DistanceBrush As SolidBrush

        iGFX.SmoothingMode = SmoothingMode.AntiAlias

        iGFX.DrawRectangle(Pens.Black, 0, 0, iBMP.Width, iBMP.Height)

        If POSData.StarSystem.Content <> "" Then

            ' A single centred line is drawn in the CL_Init or CL_cStatus state, in relay
            ' crossover mode, or when there is no location text. CL_StarSystem is appended to the
            ' star name only in the last case.
            If POSData.ShipState = CL_Init Or POSData.ShipState = CL_cStatus _
            Or POSData.Location.Content = "" Or Relay_Crossover_Mode = True Then 'new System
                DistanceBrush = New SolidBrush(POSData.StarSystem.FontColor)

                Dim sSize As SizeF

                If POSData.ShipState = CL_Init Or POSData.ShipState = CL_cStatus Or Relay_Crossover_Mode = True Then
                    sSize = SetStringSize(POSData.StarSystem.Content, POSData.StarSystem.FontSize, 1)
                    ' Centring subtracts half the measured size from half the bitmap size on each
                    ' axis. DrawString uses aFont right after SetStringSize, so the font is
                    ' whatever is current after that call.
                    iGFX.DrawString(POSData.StarSystem.Content, aFont, DistanceBrush, (iBMP.Width / 2) - (sSize.Width / 2), (iBMP.Height / 2) - (sSize.Height / 2))
                Else
                    sSize = SetStringSize(POSData.StarSystem.Content & " " & CL_StarSystem, POSData.StarSystem.FontSize, 1)
                    iGFX.DrawString(POSData.StarSystem.Content & " " & CL_StarSystem, aFont, DistanceBrush, (iBMP.Width / 2) - (sSize.Width / 2), (iBMP.Height / 2) - (sSize.Height / 2))
                End If
            Else
                ' With a location present, the star name plus CL_StarSystem is still drawn alone
                ' when there is no market, the position is not planetary and location mode is off.
                ' Otherwise the strip shows star, separator and location on one line.
                If Current.MarketPresent = False And Current.Planetary = False And POS_Loc_Mode = False Then
                    DistanceBrush = New SolidBrush(POSData.StarSystem.FontColor)
                    Dim sSize As SizeF = SetStringSize(POSData.StarSystem.Content & " " & CL_StarSystem, POSData.StarSystem.FontSize, 1)
                    iGFX.DrawString(POSData.StarSystem.Content & " " & CL_StarSystem, aFont, DistanceBrush, (iBMP.Width / 2) - (sSize.Width / 2), (iBMP.Height / 2) - (sSize.Height / 2))
                Else
                    Dim FromNum As Double = 1
                    ' The separator font is VELRELIN_Font_txt scaled by the percentage in
                    ' Ar_DBPanel(1, 5). It is measured once, so the separator's width stays fixed
                    ' while the names shrink.
                    Dim myFont As New Font(VELRELIN_Font_txt, CSng(POSData.StarSystem.FontSize * Ar_DBPanel(1, 5) / 100), FontStyle.Regular)

                    Dim titleString As SizeF = iGFX.MeasureString(": ", myFont)
                    Dim sSize As SizeF = SetStringSize(POSData.StarSystem.Content, POSData.StarSystem.FontSize, 1)
                    Dim slSize As SizeF = SetStringSize(POSData.Location.Content, POSData.Location.FontSize, 1)
                    Dim MyLength As Double = titleString.Width + sSize.Width + slSize.Width
                    ' Raises SetStringSize's third argument by 0.2 per pass (1.2, 1.4, ...) and
                    ' remeasures both names until separator plus names fit the strip width. If the
                    ' first measure already fits, the loop body never runs.
                    Do Until MyLength <= Panel_PositionDisplay.Width
                        FromNum += 0.2
                        sSize = SetStringSize(POSData.StarSystem.Content, POSData.StarSystem.FontSize, FromNum)
                        slSize = SetStringSize(POSData.Location.Content, POSData.Location.FontSize, FromNum)
                        MyLength = titleString.Width + sSize.Width + slSize.Width
                    Loop

                    ' Both names are measured again at aFont.Size (taken back out of the font
                    ' percent that SetStringSize applies), and the strip bitmap is sized from these
                    ' widths.
                    sSize = SetStringSize(POSData.StarSystem.Content, aFont.Size * 100 / Ar_DBPanel(1, 7), 1)
                    slSize = SetStringSize(POSData.Location.Content, aFont.Size * 100 / Ar_DBPanel(1, 7), 1)
                    MyLength = titleString.Width + sSize.Width + slSize.Width

                    ' The line is first drawn into its own bitmap, sized to the measured text with
                    ' its height taken from the star name. It is then drawn centred into the strip
                    ' bitmap; CInt rounds the fractional width.
                    Dim Text1 As New Bitmap(CInt(MyLength), CInt(sSize.Height))
                    Dim iLine1 As Graphics = Graphics.FromImage(Text1)
                    iLine1.SmoothingMode = SmoothingMode.AntiAlias
                    iLine1.DrawRectangle(Pens.Black, 0, 0, Text1.Width, Text1.Height)

                    DistanceBrush = New SolidBrush(POSData.StarSystem.FontColor)
                    iLine1.DrawString(POSData.StarSystem.Content, aFont, DistanceBrush, 0, 0)

                    DistanceBrush = New SolidBrush(Color.White)
                    ' The separator is drawn in white in its own font, 2 pixels higher, right
                    ' after the star name. The location starts after the separator's measured
                    ' width.
                    iLine1.DrawString(": ", myFont, DistanceBrush, sSize.Width, -2)

                    DistanceBrush = New SolidBrush(POSData.Location.FontColor)
                    iLine1.DrawString(POSData.Location.Content, aFont, DistanceBrush, sSize.Width + titleString.Width, 0)

                    iGFX.DrawImage(Text1, New Rectangle(Panel_PositionDisplay.Width / 2 - Text1.Width / 2, Panel_PositionDisplay.Height / 2 - Text1.Height / 2, Text1.Width, Text1.Height))
                End If
            End If
        End If

        ' Assigned on every path, including when nothing was drawn, so an empty star name replaces
        ' any earlier strip image.
        Panel_PositionDisplay.Image = iBMP
    End Sub
End Class
