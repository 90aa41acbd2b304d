' Drives the main bar's feature buttons: each click toggles its feature panel, and mouse move and
' leave events switch icon highlighting and a centred tooltip in TXT_MenuInfo. Opening mostly
' follows one order: Reset_Main_Buttons, Hide_Panel for the others, a standby label painted with
' Application.DoEvents, Show, and then hiding the label again; closing hides the panel and calls
' ChkEliteProcess and ED_Activate. Shared flags such as TS_Preview and NetLog_DataCheck gate most
' actions, and a back colour of VELRELIN_Color marks a control as already highlighted. The Routes
' button passes the clicked control through BTN_Ctrl to a background animation, which positions
' and reveals the BTN_Finder and BTN_Planner submenu on the UI thread. Two helpers shrink a font
' step by step until text fits a width.
Partial Public Class Panel_MainUI
    Inherits System.Windows.Forms.Form

#Region "Declarations & Shared Properties"

    'Naming scheme:
    'BTN_  = buttons
    'TXT_  = texts
    'Menu_ = Menu lines

#End Region
#Region "Set String Sizes and Region"
    ''' <summary>
    ''' Measures Content in VELRELIN_Font_txt, scaled by Ar_DBPanel(1, 7) percent, and lowers FSize by 1
    ''' per step until the text fits within RWidth. The final font stays in aFont for the caller.
    ''' Example: FSize 12 at 150 percent starts at 18 pt, and each step removes 1.5 pt.
    ''' </summary>
    Function SetStringRegion(ByRef Content As String, FSize As Single, RWidth As Integer, RHeight As Integer) As SizeF
        Dim stringSizeMax As SizeF
        ' A width of zero or less is replaced by 20 pixels, and that becomes the width the loop
        ' below must fit.
        If RWidth <= 0 Then RWidth = 20
        If RHeight <= 0 Then RHeight = stringSizeMax.Height
        Dim I As Integer = 0
        ' The bitmap only supplies a Graphics to measure with; its Width is the limit the text has
        ' to fit.
        Dim bmp As New Bitmap(RWidth, RHeight)
        Dim gfx As Graphics = Graphics.FromImage(bmp)
        aFont = New Font(VELRELIN_Font_txt, (FSize * Ar_DBPanel(1, 7)) / 100, FontStyle.Regular)
        Dim stringSize As SizeF = gfx.MeasureString(Content, aFont)
        ' The first measurement, trimmed by 1 pixel, is kept in stringSizeMax as the reference
        ' height for the correction after the loop.
        stringSize.Height = stringSize.Height - 1
        stringSizeMax = stringSize
        ' Each pass drops one point of unscaled size and measures again, so the loop ends on the
        ' first size whose width fits, or at the 6 pt floor below.
        While stringSize.Width > bmp.Width
            I = I + 1
            ' Once the next scaled size would fall below 6 pt, 6 pt is used and the loop stops,
            ' even if the text is still too wide. Example: FSize 8 at 100 percent tries 7 pt and
            ' then 6 pt, and at I = 3 computes 5, so it settles on 6 pt.
            If CSng(((FSize - I) * Ar_DBPanel(1, 7)) / 100) < 6 Then
                aFont = New Font(VELRELIN_Font_txt, 6, FontStyle.Regular)
                stringSize = gfx.MeasureString(Content, aFont)
                Exit While
            Else
                aFont = New Font(VELRELIN_Font_txt, ((FSize - I) * Ar_DBPanel(1, 7)) / 100, FontStyle.Regular)
                stringSize = gfx.MeasureString(Content, aFont)
            End If
        End While
        ' When shrinking has changed the height, only half of the difference is kept, so the
        ' returned height lies midway between the final and the reference heights. Example: a
        ' reference of 20 and a final height of 14 give 14 - (14 - 20) / 2 = 17.
        If stringSize.Height <> stringSizeMax.Height Then
            stringSize.Height = stringSize.Height - ((stringSize.Height - stringSizeMax.Height) / 2)
        End If
        Return stringSize
    End Function
    ''' <summary>
    ''' Works like SetStringRegion, but the limit is Panel_DestinationDisplay's width divided by
    ''' MaxSizeDiv, and there is no 6 pt floor, so the font keeps shrinking until the text fits.
    ''' Example: a display 600 pixels wide with MaxSizeDiv 3 leaves 200 pixels for the text.
    ''' </summary>
    Function SetStringSize(ByRef Content As String, FSize As Single, MaxSizeDiv As Double) As SizeF
        Dim I As Integer = 0
        Dim bmp As New Bitmap(Panel_DestinationDisplay.Width, Panel_DestinationDisplay.Height)
        Dim gfx As Graphics = Graphics.FromImage(bmp)
        ' The starting size is scaled by Ar_DBPanel(1, 7) percent, as in SetStringRegion, and
        ' aFont is left holding the last font tried.
        aFont = New Font(VELRELIN_Font_txt, (FSize * Ar_DBPanel(1, 7)) / 100, FontStyle.Regular)
        Dim stringSize As SizeF = gfx.MeasureString(Content, aFont)
        stringSize.Height = stringSize.Height - 1
        Dim stringSizeMax = stringSize
        While stringSize.Width > bmp.Width / MaxSizeDiv
            I = I + 1
            aFont = New Font(VELRELIN_Font_txt, ((FSize - I) * Ar_DBPanel(1, 7)) / 100, FontStyle.Regular)
            stringSize = gfx.MeasureString(Content, aFont)
        End While
        ' The height is pulled halfway back toward the first, 1-pixel-trimmed measurement, the
        ' same correction SetStringRegion applies.
        If stringSize.Height <> stringSizeMax.Height Then
            stringSize.Height = stringSize.Height - ((stringSize.Height - stringSizeMax.Height) / 2)
        End If
        Return stringSize
    End Function
#End Region
#Region "Button Events"
    ''' <summary>
    ''' Reset_Main_Buttons always runs first, and nothing more happens unless NetLog_DataCheck is
    ''' set. After that the click has three outcomes: opening the trade overview, closing it, or
    ''' leaving preview mode.
    ''' </summary>
    Private Sub BTN_Trade_Click(sender As System.Object, e As EventArgs) Handles BTN_Trade.Click
        Reset_Main_Buttons()
        If NetLog_DataCheck Then
            If Not TS_Preview Then
                If Not Panel_Trade_Overview.Visible Then
                    '------------------------ Click Trade -> Open
                    Hide_Panel(Panel_Trade_Overview.Name)
                    BTN_Trade.Image = My.Resources.Trade_on
                    BTN_Trade.ForeColor = Color.Black
                    ' The standby label is shown and Application.DoEvents lets it paint before
                    ' Show runs; it is hidden again once the panel is up, and the other opening
                    ' paths repeat this sequence.
                    TXT_Standby.Visible = True
                    TXT_Standby.BringToFront()
                    Application.DoEvents()
                    Panel_Trade_Overview.Show()
                    TXT_Standby.Visible = False
                Else
                    '------------------------ Trade Open -> Click -> Preview
                    BTN_Trade.BackColor = Color.Black
                    BTN_Trade.Image = My.Resources.Trade_off
                    ' PanelOpen is cleared along with hiding the panel, and like the other closing
                    ' paths this one ends with ChkEliteProcess followed by ED_Activate.
                    PanelOpen = False
                    Panel_Trade_Overview.Hide()
                    ChkEliteProcess()
                    ED_Activate()
                End If
            Else
                '------------------------ Trade "NOT Selected" -> Click on "Preview Trade"
                TS_Preview = False
                ' Preview mode is left by clearing TS_Preview first; the trade overview is then
                ' hidden and Panel_Route_Finder's preview button is set back to white on black.
                Panel_Trade_Overview.Hide()
                Panel_Route_Finder.BTN_Preview.BackColor = Color.Black
                Panel_Route_Finder.BTN_Preview.ForeColor = Color.White
                TXT_Standby.Visible = True
                TXT_Standby.BringToFront()
                Application.DoEvents()
                ' When TRP_Preview is set, it is cleared and the route planner is shown instead of
                ' the route finder.
                If TRP_Preview Then
                    TRP_Preview = False
                    Panel_Route_Planner.Show()
                Else
                    Panel_Route_Finder.Show()
                End If
                TXT_Standby.Visible = False
                ' A second DoEvents lets the hidden standby label be repainted away before the
                ' handler returns.
                Application.DoEvents()
            End If
        End If
    End Sub
    Private Sub BTN_Trade_MouseMove(sender As Object, e As MouseEventArgs) Handles BTN_Trade.MouseMove
        ' A BackColor different from VELRELIN_Color means not yet highlighted, so Play_Highlight sounds
        ' once per entry rather than on every mouse move.
        If Not TS_Preview And BTN_Trade.BackColor <> VELRELIN_Color Then
            Play_Highlight()
            '------------------------ Mouse moves over Trade button
            BTN_Trade.BackColor = VELRELIN_Color
            BTN_Trade.Image = My.Resources.Trade_on
            ' The tooltip is withheld while BTN_Locked is visible or Show_ToolTips is off.
            If Show_ToolTips And Not BTN_Locked.Visible Then
                TXT_MenuInfo.Text = CL_TradeOverview
                ' Ar_DBPanel(1, 4) is compared with the vertical midpoint of ScreenSize: values
                ' past the midpoint put the tooltip just above TopMidLine, and others put it 2
                ' pixels below BotMidLine.
                If Ar_DBPanel(1, 4) > ScreenSize.Y + ScreenSize.Height / 2 Then
                    TXT_MenuInfo.Top = TopMidLine.Top - TXT_MenuInfo.Height
                Else
                    TXT_MenuInfo.Top = BotMidLine.Top + BotMidLine.Height + 2
                End If
                ' The label is sized to its text first, so the centring below uses its real width.
                TXT_MenuInfo.Width = TXT_MenuInfo.PreferredWidth
                ' Centres the tooltip in the gap between the right edge of Panel_PositionDisplay
                ' and the left edge of Panel_DestinationDisplay. Example: a right edge of 500, a
                ' left edge of 900 and a width of 200 give 500 + (400 - 200) / 2 = 600.
                TXT_MenuInfo.Left = Panel_PositionDisplay.Left + Panel_PositionDisplay.Width + ((Panel_DestinationDisplay.Left - Panel_PositionDisplay.Left - Panel_PositionDisplay.Width - TXT_MenuInfo.Width) / 2)
                TXT_MenuInfo.Visible = True
            Else
                TXT_MenuInfo.Visible = False
            End If
        End If
    End Sub
    Private Sub BTN_Trade_MouseLeave(sender As Object, e As EventArgs) Handles BTN_Trade.MouseLeave
        ' While the trade overview is open, the button keeps its highlight; otherwise colour and
        ' image are reset, and Me.Refresh repaints before ChkEliteProcess and ED_Activate are
        ' called.
        If Not Panel_Trade_Overview.Visible Then
            '------------------------ Mouse leaves Trade button
            BTN_Trade.BackColor = Color.Black
            BTN_Trade.Image = My.Resources.Trade_off
            TXT_MenuInfo.Visible = False
            Me.Refresh()
            ChkEliteProcess()
            ED_Activate()
        End If
    End Sub
    ''' <summary>
    ''' Has no Handles clause. Opens Panel_Personal when it is hidden and no preview is active; in
    ''' every other case, preview mode included, it hides the panel.
    ''' </summary>
    Private Sub BTN_Personal_Click()
        Reset_Main_Buttons()
        If Not TS_Preview And Not Panel_Personal.Visible Then
            Hide_Panel(Panel_Personal.Name) 'hide other panels
            TXT_Standby.Visible = True
            TXT_Standby.BringToFront()
            Application.DoEvents()
            Panel_Personal.Show() 'display panel
            TXT_Standby.Visible = False
        Else
            Panel_Personal.Hide() 'Hide panel
            ChkEliteProcess()
            ED_Activate()
        End If
    End Sub
    ''' <summary>
    ''' The test against VELRELIN_Color keeps Icon_Highlight and the tooltip from running again once
    ''' ctrl already carries the highlight colour.
    ''' </summary>
    Private Sub BTN_Personal_MouseMove(ByVal ctrl As Control)
        If Not TS_Preview And ctrl.BackColor <> VELRELIN_Color Then
            Icon_Highlight(CL_Personal)
            If Show_ToolTips Then
                Display_MenuInfo(ctrl)
            Else
                TXT_MenuInfo.Visible = False
            End If
        End If
    End Sub
    ''' <summary>
    ''' The highlight stays while Panel_Personal is open; otherwise the icon is dehighlighted and
    ''' the tooltip hidden, and when Show_Clock is set, TXT_Time is shown again and Display_Clock is
    ''' called.
    ''' </summary>
    Private Sub BTN_Personal_MouseLeave()
        If Not Panel_Personal.Visible Then
            Icon_DeHighlight(CL_Personal)
            TXT_MenuInfo.Visible = False
            Me.Refresh()
            If Show_Clock Then
                TXT_Time.Visible = True
                Display_Clock()
            End If
            ChkEliteProcess()
            ED_Activate()
        End If
    End Sub
    ''' <summary>
    ''' Follows the same open-or-hide toggle as BTN_Personal_Click, applied to Panel_Notes.
    ''' </summary>
    Private Sub BTN_Notes_Click()
        Reset_Main_Buttons()
        If Not TS_Preview And Not Panel_Notes.Visible Then
            Hide_Panel(Panel_Notes.Name) 'hide other panels
            TXT_Standby.Visible = True
            TXT_Standby.BringToFront()
            Application.DoEvents()
            Panel_Notes.Show() 'display panel
            TXT_Standby.Visible = False
        Else
            Panel_Notes.Hide() 'Hide panel
            ChkEliteProcess()
            ED_Activate()
        End If
    End Sub
    Private Sub BTN_Notes_MouseMove(ByVal ctrl As Control)
        If Not TS_Preview And ctrl.BackColor <> VELRELIN_Color Then
            Icon_Highlight(CL_Notes)
            If Show_ToolTips Then
                Display_MenuInfo(ctrl)
            Else
                TXT_MenuInfo.Visible = False
            End If
        End If
    End Sub
    Private Sub BTN_Notes_MouseLeave()
        ' The Notes icon keeps its highlight while Panel_Notes is open.
        If Not Panel_Notes.Visible Then
            Icon_DeHighlight(CL_Notes)
            TXT_MenuInfo.Visible = False
            Me.Refresh()
            If Show_Clock Then
                TXT_Time.Visible = True
                Display_Clock()
            End If
            ChkEliteProcess()
            ED_Activate()
        End If
    End Sub
    ''' <summary>
    ''' Unlike the other toggles, this one does not call Reset_Main_Buttons and never closes a panel
    ''' that is already open: with NetLog_DataCheck set or no preview active, each click shows
    ''' Panel_Commodities again. The hide branch runs only during a preview without the NetLog data
    ''' check.
    ''' </summary>
    Private Sub BTN_Commodities_Click()
        If NetLog_DataCheck Or Not TS_Preview Then
            ' A MarketID of 0 makes the click do nothing at all.
            If Current.MarketID <> 0 Then
                Hide_Panel(Panel_Commodities.Name) 'hide other panels
                TXT_Standby.Visible = True
                TXT_Standby.BringToFront()
                Application.DoEvents()
                Panel_Commodities.Show() 'display panel
                TXT_Standby.Visible = False
            End If
        Else
            Panel_Commodities.Hide() 'Hide panel
            ChkEliteProcess()
            ED_Activate()
        End If
    End Sub
    Private Sub BTN_Commodities_MouseMove(ByVal ctrl As Control)
        ' Highlighting also needs NetLog_DataCheck, so without it the icon stays dark.
        If NetLog_DataCheck And Not TS_Preview And ctrl.BackColor <> VELRELIN_Color Then
            Icon_Highlight(CL_Commodities)
            If Show_ToolTips Then
                Display_MenuInfo(ctrl)
            Else
                TXT_MenuInfo.Visible = False
            End If
        End If
    End Sub
    Private Sub BTN_Commodities_MouseLeave()
        ' The highlight stays while either Panel_Cont or Panel_Commodities is visible.
        If Not Panel_Cont.Visible And Not Panel_Commodities.Visible Then
            Icon_DeHighlight(CL_Commodities)
            TXT_MenuInfo.Visible = False
            Me.Refresh()
            If Show_Clock Then
                TXT_Time.Visible = True
                Display_Clock()
            End If
            ChkEliteProcess()
            ED_Activate()
        End If
    End Sub
    ''' <summary>
    ''' If BTN_Finder is already showing, the click only resets the main buttons and calls
    ''' ChkEliteProcess and ED_Activate; otherwise it starts the submenu animation.
    ''' </summary>
    Private Sub BTN_Routes_Click(ctrl As Control)
        If NetLog_DataCheck Or Not TS_Preview Then
            If Me.BTN_Finder.Visible Then
                Reset_Main_Buttons()
                ChkEliteProcess()
                ED_Activate()
            Else
                Reset_Main_Buttons()
                TXT_MenuInfo.Visible = False
                ' BTN_Ctrl is the shared field that BTN_Routes_Animation reads for positioning and
                ' for Invoke, so it must be set before the delegate starts.
                BTN_Ctrl = ctrl
                Dim BTN_Routes_Animation_Thread As New Action(AddressOf BTN_Routes_Animation)
                ' BeginInvoke runs the animation on a thread-pool thread, and the click handler
                ' returns at once.
                BTN_Routes_Animation_Thread.BeginInvoke(Nothing, Nothing)
            End If
        End If
    End Sub
    Private Sub BTN_Routes_MouseMove(ByVal ctrl As Control)
        If NetLog_DataCheck And Not TS_Preview And ctrl.BackColor <> VELRELIN_Color Then
            Icon_Highlight(CL_Routes)
            ' The tooltip is also withheld while BTN_DB_Stations is visible.
            If Show_ToolTips And Not BTN_DB_Stations.Visible Then
                Display_MenuInfo(ctrl)
            Else
                TXT_MenuInfo.Visible = False
            End If
        End If
    End Sub
    Private Sub BTN_Routes_MouseLeave()
        ' The Routes icon stays lit while Panel_Cont, Panel_Route_Finder or Panel_Route_Planner is
        ' shown.
        If Not Panel_Cont.Visible And Not Panel_Route_Finder.Visible And Not Panel_Route_Planner.Visible Then
            Icon_DeHighlight(CL_Routes)
            TXT_MenuInfo.Visible = False
            Me.Refresh()
            If Show_Clock Then
                TXT_Time.Visible = True
                Display_Clock()
            End If
            ChkEliteProcess()
            ED_Activate()
        End If
    End Sub
    ''' <summary>
    ''' Runs off the UI thread, so every control change is wrapped in ShowMenuInvoke and marshalled
    ''' with BTN_Ctrl.Invoke. That call blocks this thread until the UI thread has run the whole
    ''' lambda, including its line animation and its pause.
    ''' </summary>
    Private Sub BTN_Routes_Animation()
        Dim ShowMenuInvoke As Action = Sub()
                                           '===================
                                           If Ar_DBPanel(1, 4) > ScreenSize.Y + ScreenSize.Height / 2 Then
                                               ' Using the same midpoint test as the Trade tooltip,
                                               ' a value in the lower half opens the menu upward,
                                               ' 3.5 button heights above TopLeftLine; otherwise
                                               ' the menu starts one button height below
                                               ' BotMidLine.
                                               BTN_Finder.Top = TopLeftLine.Top - ((3.5 * BTN_Finder.Height))
                                           Else
                                               BTN_Finder.Top = BotMidLine.Top + BotMidLine.Height + BTN_Finder.Height
                                           End If
                                           '===================
                                           BTN_Finder.Left = BTN_Ctrl.Left + (BTN_Ctrl.Width / 2) - (BTN_Finder.Width / 2)
                                           ' The line above centres the menu under the clicked
                                           ' button, and this clamps it to the left screen edge.
                                           ' Example: a button at 100 with width 60 and a menu 200
                                           ' wide gives 100 + 30 - 100 = 30.
                                           If BTN_Finder.Left < 0 Then BTN_Finder.Left = 0
                                           'Check possibility to vertical center Routes menu
                                           If BTN_Finder.Left + BTN_Finder.Width > Panel_PositionDisplay.Left And
                                               BTN_Ctrl.Left < Panel_PositionDisplay.Left Then
                                               ' A menu opened from a button to the left of
                                               ' Panel_PositionDisplay may not overlap it and is
                                               ' pushed left to leave a 3 pixel gap.
                                               BTN_Finder.Left = Panel_PositionDisplay.Left - BTN_Finder.Width - 3
                                           End If
                                           ' check if last menu button
                                           If BTN_Finder.Left + BTN_Finder.Width > ScreenSize.Width Then
                                               ' The right edge is clamped to ScreenSize.Width,
                                               ' which can push the menu back over
                                               ' Panel_PositionDisplay.
                                               BTN_Finder.Left = ScreenSize.Width - BTN_Finder.Width
                                           End If
                                           ' That is why the overlap test is repeated, this time
                                           ' placing the menu flush against the display with no
                                           ' gap.
                                           If BTN_Finder.Left + BTN_Finder.Width > Panel_PositionDisplay.Left And
                                               BTN_Ctrl.Left < Panel_PositionDisplay.Left Then
                                               BTN_Finder.Left = Panel_PositionDisplay.Left - BTN_Finder.Width
                                           End If
                                           ' For a button to the right of
                                           ' Panel_DestinationDisplay's left edge, the menu may
                                           ' not start to the left of that edge.
                                           If BTN_Finder.Left < Panel_DestinationDisplay.Left And
                                               BTN_Ctrl.Left > Panel_DestinationDisplay.Left Then
                                               BTN_Finder.Left = Panel_DestinationDisplay.Left
                                           End If
                                           ' BTN_Planner shares BTN_Finder's Left and sits half a
                                           ' button height below it.
                                           BTN_Planner.Left = BTN_Finder.Left
                                           BTN_Planner.Top = BTN_Finder.Top + BTN_Finder.Height + (BTN_Finder.Height / 2)
                                           '=== Calculate menu line positions ===
                                           Menu_Routes_TopLine.Top = BTN_Finder.Top
                                           ' The two menu lines frame the pair: the top line at
                                           ' BTN_Finder's top and the bottom line at BTN_Planner's
                                           ' bottom, both aligned to the menu's Left.
                                           Menu_Routes_BotLine.Top = BTN_Planner.Top + BTN_Planner.Height
                                           Menu_Routes_TopLine.Left = BTN_Finder.Left
                                           Menu_Routes_BotLine.Left = Menu_Routes_TopLine.Left
                                           '===
                                           Menu_Routes_TopLine.Visible = True
                                           Menu_Routes_BotLine.Visible = True
                                           '===
                                           For I As Integer = Menu_Routes_TopLine.Top To Menu_Routes_BotLine.Top Step 1
                                               ' The For bounds were fixed when the loop began, so
                                               ' the bottom line first jumps to the top line and
                                               ' then slides down one pixel per step to its final
                                               ' place, with DoEvents repainting each step.
                                               Menu_Routes_BotLine.Top = I
                                               Application.DoEvents()
                                           Next
                                           ' A submenu button whose panel is already open is shown
                                           ' pre-selected in VELRELIN_Color with black text.
                                           If Panel_Route_Finder.Visible Then
                                               BTN_Finder.BackColor = VELRELIN_Color
                                               BTN_Finder.ForeColor = Color.Black
                                           End If
                                           BTN_Finder.Visible = True
                                           Application.DoEvents()
                                           ' The 50 ms pause runs on the UI thread and makes
                                           ' BTN_Planner appear a little after BTN_Finder.
                                           Threading.Thread.Sleep(50)
                                           If Panel_Route_Planner.Visible Then
                                               BTN_Planner.BackColor = VELRELIN_Color
                                               BTN_Planner.ForeColor = Color.Black
                                           End If
                                           BTN_Planner.Visible = True
                                           '===
                                       End Sub
        BTN_Ctrl.Invoke(ShowMenuInvoke)
    End Sub
    Public Sub BTN_Finder_Click(sender As Object, e As EventArgs) Handles BTN_Finder.Click
        ' Opens the route finder only when AzDBRegMarkets exceeds 1, NetLog_DataCheck is set and
        ' the panel is not already open; any other click does nothing. Icon_Highlight(CL_Routes)
        ' runs after Reset_Main_Buttons, so the Routes icon is left highlighted.
        If (AzDBRegMarkets > 1 And NetLog_DataCheck) AndAlso Not Panel_Route_Finder.Visible Then
            Reset_Main_Buttons()
            Icon_Highlight(CL_Routes)
            Hide_Panel(Panel_Route_Finder.Name) ' hide other panels
            TXT_Standby.Visible = True
            TXT_Standby.BringToFront()
            Application.DoEvents()
            Panel_Route_Finder.Show() ' display panel
            TXT_Standby.Visible = False
        End If
    End Sub
    Private Sub BTN_Finder_MouseMove(sender As Object, e As MouseEventArgs) Handles BTN_Finder.MouseMove
        Button_Highlight(sender)
    End Sub
    Private Sub BTN_Finder_MouseLeave(sender As Object, e As EventArgs) Handles BTN_Finder.MouseLeave
        ' Leaving always restores VELRELIN_Color_Dark, even for the selected button coloured on open.
        BTN_Finder.BackColor = VELRELIN_Color_Dark
        BTN_Finder.ForeColor = Color.White
    End Sub
    Private Sub BTN_Planner_Click(sender As Object, e As EventArgs) Handles BTN_Planner.Click
        ' Uses the same conditions as BTN_Finder_Click and also needs TS_Preview to be off.
        If Not TS_Preview AndAlso (AzDBRegMarkets > 1 And NetLog_DataCheck And Not TS_Preview) AndAlso Not Panel_Route_Planner.Visible Then
            Reset_Main_Buttons()
            Icon_Highlight(CL_Routes)
            Hide_Panel(Panel_Route_Planner.Name) 'hide other panels
            TXT_Standby.Visible = True
            TXT_Standby.BringToFront()
            Application.DoEvents()
            Panel_Route_Planner.Show() 'display panel
            TXT_Standby.Visible = False
        End If
    End Sub
    Private Sub BTN_Planner_MouseMove(sender As Object, e As MouseEventArgs) Handles BTN_Planner.MouseMove
        Button_Highlight(sender)
    End Sub
    Private Sub BTN_Planner_MouseLeave(sender As Object, e As EventArgs) Handles BTN_Planner.MouseLeave
        BTN_Planner.BackColor = VELRELIN_Color_Dark
        BTN_Planner.ForeColor = Color.White
    End Sub
    ''' <summary>
    ''' Acts only while Panel_Minimap is visible. An Opacity of 0 is its hidden state, so the click
    ''' switches between fully transparent and Ar_DBPanel(16, 6) percent opacity. Example: a stored
    ''' 80 gives an Opacity of 0.8.
    ''' </summary>
    Private Sub BTN_Minimap_Click()
        Reset_Main_Buttons()
        If Panel_Minimap.Visible Then
            ' Showing needs no active preview and a minimap that is currently transparent; any
            ' other visible state, preview mode included, falls to the hide branch.
            If Not TS_Preview And Panel_Minimap.Opacity = 0 Then
                If Not Panel_Map.Visible Then
                    'Show Minimap
                    Panel_Minimap.Opacity = Ar_DBPanel(16, 6) / 100
                    MiniMapHidden = False
                    ED_Activate()
                Else
                    ' When Panel_Map is open, it is hidden first, and DoEvents lets it disappear
                    ' before the minimap's opacity is restored.
                    Panel_Map.Hide()
                    Application.DoEvents()
                    Panel_Minimap.Opacity = Ar_DBPanel(16, 6) / 100
                    ED_Activate()
                End If
                ' ProcUpdate is cleared after either show path.
                Panel_Minimap.ProcUpdate = False
            Else
                ' Hiding keeps the minimap form visible but fully transparent and sets
                ' MiniMapHidden to True.
                Panel_Minimap.Opacity = 0
                MiniMapHidden = True
                Icon_DeHighlight(CL_Minimap)
                ChkEliteProcess()
                ED_Activate()
            End If
        End If

    End Sub
    ''' <summary>
    ''' Unlike the other icons, the tooltip step sits outside the highlight guard, so it runs on
    ''' every mouse move, even when the minimap is not visible.
    ''' </summary>
    Private Sub BTN_Minimap_MouseMove(ByVal ctrl As Control)
        If Not TS_Preview And ctrl.BackColor <> VELRELIN_Color And Panel_Minimap.Visible Then
            Icon_Highlight(CL_Minimap)
        End If
        If Show_ToolTips Then
            Display_MenuInfo(ctrl)
        Else
            TXT_MenuInfo.Visible = False
        End If
    End Sub
    Private Sub BTN_Minimap_MouseLeave()
        ' The icon is dehighlighted in two cases: when the minimap form is not visible at all
        ' (handled first, ending with Exit Sub), or when it is visible but transparent and
        ' Panel_Map is closed. While the minimap shows or the map is open, the highlight stays.
        If Not Panel_Minimap.Visible Then
            Icon_DeHighlight(CL_Minimap)
            TXT_MenuInfo.Visible = False
            Me.Refresh()
            If Show_Clock Then
                TXT_Time.Visible = True
                Display_Clock()
            End If
            ChkEliteProcess()
            ED_Activate()
            Exit Sub
        End If
        If Panel_Minimap.Opacity = 0 And Not Panel_Map.Visible Then
            Icon_DeHighlight(CL_Minimap)
            TXT_MenuInfo.Visible = False
            Me.Refresh()
            If Show_Clock Then
                TXT_Time.Visible = True
                Display_Clock()
            End If
            ChkEliteProcess()
            ED_Activate()
        End If
    End Sub
    ''' <summary>
    ''' Follows the same open-or-hide toggle as BTN_Personal_Click, for Panel_Missions.
    ''' </summary>
    Private Sub BTN_Missions_Click()
        Reset_Main_Buttons()
        If Not TS_Preview And Not Panel_Missions.Visible Then
            Hide_Panel(Panel_Missions.Name) 'hide other panels
            TXT_Standby.Visible = True
            TXT_Standby.BringToFront()
            Application.DoEvents()
            Panel_Missions.Show() 'display panel
            TXT_Standby.Visible = False
        Else
            Panel_Missions.Hide() 'Hide panel
            ChkEliteProcess()
            ED_Activate()
        End If
    End Sub
    Private Sub BTN_Missions_MouseMove(ByVal ctrl As Control)
        If Not TS_Preview And ctrl.BackColor <> VELRELIN_Color Then
            Icon_Highlight(CL_Missions)
            If Show_ToolTips Then
                Display_MenuInfo(ctrl)
            Else
                TXT_MenuInfo.Visible = False
            End If
        End If
    End Sub
    Private Sub BTN_Missions_MouseLeave()
        If Not Panel_Missions.Visible Then
            Icon_DeHighlight(CL_Missions)
            TXT_MenuInfo.Visible = False
            Me.Refresh()
            If Show_Clock Then
                TXT_Time.Visible = True
                Display_Clock()
            End If
            ChkEliteProcess()
            ED_Activate()
        End If
    End Sub
    ''' <summary>
    ''' Follows the same open-or-hide toggle as BTN_Personal_Click, for Panel_Shopping.
    ''' </summary>
    Private Sub BTN_Shopping_Click()
        Reset_Main_Buttons()
        If Not TS_Preview And Not Panel_Shopping.Visible Then
            Hide_Panel(Panel_Shopping.Name) 'hide other panels
            TXT_Standby.Visible = True
            TXT_Standby.BringToFront()
            Application.DoEvents()
            Panel_Shopping.Show() 'display panel
            TXT_Standby.Visible = False
        Else
            Panel_Shopping.Hide() 'Hide panel
            ChkEliteProcess()
            ED_Activate()
        End If
    End Sub
    Private Sub BTN_Shopping_MouseMove(ByVal ctrl As Control)
        If Not TS_Preview And ctrl.BackColor <> VELRELIN_Color Then
            Icon_Highlight(CL_Shopping)
            If Show_ToolTips Then
                Display_MenuInfo(ctrl)
            Else
                TXT_MenuInfo.Visible = False
            End If
        End If
    End Sub
    Private Sub BTN_Shopping_MouseLeave()
        If Not Panel_Shopping.Visible Then
            Icon_DeHighlight(CL_Shopping)
            TXT_MenuInfo.Visible = False
            Me.Refresh()
            If Show_Clock Then
                TXT_Time.Visible = True
                Display_Clock()
            End If
            ChkEliteProcess()
            ED_Activate()
        End If
    End Sub
    ''' <summary>
    ''' Runs with no preview or data checks: it resets the main buttons, calls Call_EDMC_Data, and
    ''' then calls ChkEliteProcess and ED_Activate.
    ''' </summary>
    Private Sub BTN_Connect_Click(sender As Object, e As EventArgs) Handles BTN_Connect.Click
        Reset_Main_Buttons()
        Call_EDMC_Data()
        ChkEliteProcess()
        ED_Activate()
    End Sub
#End Region

End Class
