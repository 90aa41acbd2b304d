' Drives the route finder's results grid and its filter panel. The grid shows eight rows of labels
' numbered 1 to 8, and TR_Scrollbar.Value is the offset from a visible row to its entry in
' Ar_FTRTS_Results. Clicking a row loads that route into a new RouteFinderManager. Hovering moves
' the single Row_Highlight frame, and the mouse wheel, the scrollbar and the sort toggle all
' redraw through Show_Routes. The filter side edits numeric limits through one shared text box and
' keeps Ar_Exclude, AzExclude and Manual_Commodities in step. Most filter changes end with
' Save_VELRELIN_config.
Imports System.Data.SQLite
Imports System.Drawing.Drawing2D
Imports System.Management
Imports System.Net.Mail
Imports System.Runtime.InteropServices
Imports Newtonsoft.Json.Linq

Partial Public Class Panel_Route_Finder
    Inherits Form

    ''' <summary>
    ''' Handles a click on any label of a result row and turns that row into the current route:
    ''' start and end station, star system, traded good, and buy and sell prices for each end.
    ''' </summary>
    Private Sub TR_Select1_Click(sender As Object, e As EventArgs) Handles From_Good1.Click, Total1.Click, From_Profit1.Click, To_Profit1.Click, Distance1.Click, To_Good1.Click, From_Market1.Click, To_Market1.Click, From_Icon1.Click, To_Icon1.Click, Back1.Click, From_Planetary1.Click, To_Planetary1.Click, _
        Total8.Click, From_Profit8.Click, From_Star8.Click, To_Star8.Click, From_Good8.Click, To_Profit8.Click, Distance8.Click, To_Good8.Click, From_Market8.Click, To_Market8.Click, From_Planetary8.Click, To_Planetary8.Click, From_Icon8.Click, To_Icon8.Click, Back8.Click, _
        Total7.Click, From_Profit7.Click, From_Star7.Click, To_Star7.Click, From_Good7.Click, To_Profit7.Click, Distance7.Click, To_Good7.Click, From_Market7.Click, To_Market7.Click, From_Planetary7.Click, To_Planetary7.Click, From_Icon7.Click, To_Icon7.Click, Back7.Click, _
        Total6.Click, From_Profit6.Click, From_Star6.Click, To_Star6.Click, From_Good6.Click, To_Profit6.Click, Distance6.Click, To_Good6.Click, From_Market6.Click, To_Market6.Click, From_Planetary6.Click, To_Planetary6.Click, From_Icon6.Click, To_Icon6.Click, Back6.Click, _
        Total5.Click, From_Profit5.Click, From_Star5.Click, To_Star5.Click, From_Good5.Click, To_Profit5.Click, Distance5.Click, To_Good5.Click, From_Market5.Click, To_Market5.Click, From_Planetary5.Click, To_Planetary5.Click, From_Icon5.Click, To_Icon5.Click, Back5.Click, _
        Total4.Click, From_Profit4.Click, From_Star4.Click, To_Star4.Click, From_Good4.Click, To_Profit4.Click, Distance4.Click, To_Good4.Click, From_Market4.Click, To_Market4.Click, From_Planetary4.Click, To_Planetary4.Click, From_Icon4.Click, To_Icon4.Click, Back4.Click, _
        Total3.Click, From_Profit3.Click, From_Star3.Click, To_Star3.Click, From_Good3.Click, To_Profit3.Click, Distance3.Click, To_Good3.Click, From_Market3.Click, To_Market3.Click, From_Planetary3.Click, To_Planetary3.Click, From_Icon3.Click, To_Icon3.Click, Back3.Click, _
        Total2.Click, From_Profit2.Click, From_Star2.Click, To_Star2.Click, From_Good2.Click, To_Profit2.Click, Distance2.Click, To_Good2.Click, From_Market2.Click, To_Market2.Click, From_Planetary2.Click, To_Planetary2.Click, From_Icon2.Click, To_Icon2.Click, Back2.Click, _
        From_Star1.Click, To_Star1.Click, _
        From_LS8.Click, To_LS8.Click, From_LS7.Click, To_LS7.Click, From_LS6.Click, To_LS6.Click, From_LS5.Click, To_LS5.Click, From_LS4.Click, To_LS4.Click, From_LS3.Click, To_LS3.Click, From_LS2.Click, To_LS2.Click, From_LS1.Click, To_LS1.Click, _
        From_Stock8.Click, To_Stock8.Click, From_Stock7.Click, To_Stock7.Click, From_Stock6.Click, To_Stock6.Click, From_Stock5.Click, To_Stock5.Click, From_Stock4.Click, To_Stock4.Click, From_Stock3.Click, To_Stock3.Click, From_Stock2.Click, To_Stock2.Click, From_Stock1.Click, To_Stock1.Click
        Dim cName As Control = CType(sender, Control)
        ' The row number comes from the tail of the control name. For "Total8", Right 2 gives
        ' "l8", and Val stops at the letter and returns 0. The fallback then reads "8". All the
        ' names shown end in a single digit 1 to 8, so the fallback is the path that decides.
        Dim CNr As Long = Val(Strings.Right(cName.Name, 2))
        If CNr = 0 Then CNr = Val(Strings.Right(cName.Name, 1))
        ' Clicks are ignored while a route is running or being guided, and when there are no
        ' results. The row number is worked out first, but nothing is changed before this check.
        If RouteFinderManager.Enabled Or RouteFinderManager.Guidance Or AzFTRTS_Results = 0 Then Exit Sub
        Play_Click()
        ' Adds the visible row to the scroll offset to get the result index. Row 3 with the
        ' scrollbar at 10 selects result 13.
        TR_RowID = CNr + TR_Scrollbar.Value
        Selected_Row(TR_RowID)

        ' A new manager replaces the old one. The check above means this only happens when the old
        ' one is neither enabled nor guiding.
        RouteFinderManager = New RouteFinderManagerClass
        ' Columns 17 and 18 of the result row hold the start and end market IDs. Column 3 of
        ' Ar_DBRegMarkets for that market gives its star system.
        RouteFinderManager.StationStart.StationID = Ar_FTRTS_Results(TR_RowID, 17)
        RouteFinderManager.StationEnd.StationID = Ar_FTRTS_Results(TR_RowID, 18)
        RouteFinderManager.StationStart.StarSystemID = Ar_DBRegMarkets(RouteFinderManager.StationStart.StationID, 3)
        RouteFinderManager.StationEnd.StarSystemID = Ar_DBRegMarkets(RouteFinderManager.StationEnd.StationID, 3)
        ' Columns 9 and 10 hold good names, not IDs. GetID finds the name in column 2 of
        ' Ar_DBGoods, and column 1 of that row becomes TradeGoodID.
        RouteFinderManager.StationStart.TradeGood = Ar_FTRTS_Results(TR_RowID, 9)
        RouteFinderManager.StationEnd.TradeGood = Ar_FTRTS_Results(TR_RowID, 10)
        RouteFinderManager.StationStart.TradeGoodID = Ar_DBGoods(GetID(RouteFinderManager.StationStart.TradeGood, Ar_DBGoods, AzGoods, 2), 1)
        RouteFinderManager.StationEnd.TradeGoodID = Ar_DBGoods(GetID(RouteFinderManager.StationEnd.TradeGood, Ar_DBGoods, AzGoods, 2), 1)
        ' Each good's buy price is read at its own station.
        RouteFinderManager.StationStart.TradeGoodBuyPrice = ArData_Buy(RouteFinderManager.StationStart.TradeGoodID, RouteFinderManager.StationStart.StationID)
        RouteFinderManager.StationEnd.TradeGoodBuyPrice = ArData_Buy(RouteFinderManager.StationEnd.TradeGoodID, RouteFinderManager.StationEnd.StationID)
        ' The sell price of each good is read at the opposite station. The start good is priced
        ' where it is delivered, and the end good is priced back at the start station.
        RouteFinderManager.StationStart.TradeGoodSellPrice = ArData_Sell(RouteFinderManager.StationStart.TradeGoodID, RouteFinderManager.StationEnd.StationID)
        RouteFinderManager.StationEnd.TradeGoodSellPrice = ArData_Sell(RouteFinderManager.StationEnd.TradeGoodID, RouteFinderManager.StationStart.StationID)
    End Sub

    ''' <summary>
    ''' Moves the highlight frame onto the row under the mouse, using the same name-tail row number
    ''' as the click handler.
    ''' </summary>
    Private Sub TR_Start1_MouseMove(sender As Object, e As MouseEventArgs) Handles From_Good1.MouseMove, Total1.MouseMove, From_Profit1.MouseMove, To_Profit1.MouseMove, Distance1.MouseMove, To_Good1.MouseMove, From_Market1.MouseMove, To_Market1.MouseMove, From_Icon1.MouseMove, To_Icon1.MouseMove, Back1.MouseMove, From_Planetary1.MouseMove, To_Planetary1.MouseMove, _
        Total8.MouseMove, From_Profit8.MouseMove, From_Star8.MouseMove, To_Star8.MouseMove, From_Good8.MouseMove, To_Profit8.MouseMove, Distance8.MouseMove, To_Good8.MouseMove, From_Market8.MouseMove, To_Market8.MouseMove, From_Planetary8.MouseMove, To_Planetary8.MouseMove, From_Icon8.MouseMove, To_Icon8.MouseMove, Back8.MouseMove, _
        Total7.MouseMove, From_Profit7.MouseMove, From_Star7.MouseMove, To_Star7.MouseMove, From_Good7.MouseMove, To_Profit7.MouseMove, Distance7.MouseMove, To_Good7.MouseMove, From_Market7.MouseMove, To_Market7.MouseMove, From_Planetary7.MouseMove, To_Planetary7.MouseMove, From_Icon7.MouseMove, To_Icon7.MouseMove, Back7.MouseMove, _
        Total6.MouseMove, From_Profit6.MouseMove, From_Star6.MouseMove, To_Star6.MouseMove, From_Good6.MouseMove, To_Profit6.MouseMove, Distance6.MouseMove, To_Good6.MouseMove, From_Market6.MouseMove, To_Market6.MouseMove, From_Planetary6.MouseMove, To_Planetary6.MouseMove, From_Icon6.MouseMove, To_Icon6.MouseMove, Back6.MouseMove, _
        Total5.MouseMove, From_Profit5.MouseMove, From_Star5.MouseMove, To_Star5.MouseMove, From_Good5.MouseMove, To_Profit5.MouseMove, Distance5.MouseMove, To_Good5.MouseMove, From_Market5.MouseMove, To_Market5.MouseMove, From_Planetary5.MouseMove, To_Planetary5.MouseMove, From_Icon5.MouseMove, To_Icon5.MouseMove, Back5.MouseMove, _
        Total4.MouseMove, From_Profit4.MouseMove, From_Star4.MouseMove, To_Star4.MouseMove, From_Good4.MouseMove, To_Profit4.MouseMove, Distance4.MouseMove, To_Good4.MouseMove, From_Market4.MouseMove, To_Market4.MouseMove, From_Planetary4.MouseMove, To_Planetary4.MouseMove, From_Icon4.MouseMove, To_Icon4.MouseMove, Back4.MouseMove, _
        Total3.MouseMove, From_Profit3.MouseMove, From_Star3.MouseMove, To_Star3.MouseMove, From_Good3.MouseMove, To_Profit3.MouseMove, Distance3.MouseMove, To_Good3.MouseMove, From_Market3.MouseMove, To_Market3.MouseMove, From_Planetary3.MouseMove, To_Planetary3.MouseMove, From_Icon3.MouseMove, To_Icon3.MouseMove, Back3.MouseMove, _
        Total2.MouseMove, From_Profit2.MouseMove, From_Star2.MouseMove, To_Star2.MouseMove, From_Good2.MouseMove, To_Profit2.MouseMove, Distance2.MouseMove, To_Good2.MouseMove, From_Market2.MouseMove, To_Market2.MouseMove, From_Planetary2.MouseMove, To_Planetary2.MouseMove, From_Icon2.MouseMove, To_Icon2.MouseMove, Back2.MouseMove, _
        From_Star1.MouseMove, To_Star1.MouseMove, _
        From_LS8.MouseMove, To_LS8.MouseMove, From_LS7.MouseMove, To_LS7.MouseMove, From_LS6.MouseMove, To_LS6.MouseMove, From_LS5.MouseMove, To_LS5.MouseMove, From_LS4.MouseMove, To_LS4.MouseMove, From_LS3.MouseMove, To_LS3.MouseMove, From_LS2.MouseMove, To_LS2.MouseMove, From_LS1.MouseMove, To_LS1.MouseMove, _
        From_Stock8.MouseMove, To_Stock8.MouseMove, From_Stock7.MouseMove, To_Stock7.MouseMove, From_Stock6.MouseMove, To_Stock6.MouseMove, From_Stock5.MouseMove, To_Stock5.MouseMove, From_Stock4.MouseMove, To_Stock4.MouseMove, From_Stock3.MouseMove, To_Stock3.MouseMove, From_Stock2.MouseMove, To_Stock2.MouseMove, From_Stock1.MouseMove, To_Stock1.MouseMove
        Dim cName As Control = CType(sender, Control)
        Dim CNr As Long = Val(Strings.Right(cName.Name, 2))
        If CNr = 0 Then CNr = Val(Strings.Right(cName.Name, 1))
        ' Finds the row's Back control anywhere in the form's control tree, searching children
        ' too. The first match sets the highlight position.
        Dim BName() As Control = Me.Controls.Find("Back" & CNr, True)
        Dim Scroll As Long = TR_Scrollbar.Value
        ' No hover feedback while a route is running or being guided.
        If RouteFinderManager.Enabled Or RouteFinderManager.Guidance Then Exit Sub
        ' If the highlight already sits on this row, the method stops here. Moving across labels
        ' of the same row then plays the hover sound only once.
        If Row_Highlight.Top = BName(0).Top - 2 Then Exit Sub
        Play_List()
        ' Puts the frame 2 pixels above and left of the row's Back control. The same Top minus 2
        ' value is what the equality checks compare against.
        Row_Highlight.Top = BName(0).Top - 2
        Row_Highlight.Left = BName(0).Left - 2
        Row_Highlight.Visible = True
    End Sub

    ''' <summary>
    ''' Runs when the mouse leaves any row label. It hides the highlight only when the frame is not
    ''' on the row being left.
    ''' </summary>
    Private Sub TR_Start1_MouseLeave(sender As Object, e As EventArgs) Handles From_Good1.MouseLeave, Total1.MouseLeave, From_Profit1.MouseLeave, To_Profit1.MouseLeave, Distance1.MouseLeave, To_Good1.MouseLeave, From_Market1.MouseLeave, To_Market1.MouseLeave, From_Icon1.MouseLeave, To_Icon1.MouseLeave, Back1.MouseLeave, From_Planetary1.MouseLeave, To_Planetary1.MouseLeave, _
        Total8.MouseLeave, From_Profit8.MouseLeave, From_Star8.MouseLeave, To_Star8.MouseLeave, From_Good8.MouseLeave, To_Profit8.MouseLeave, Distance8.MouseLeave, To_Good8.MouseLeave, From_Market8.MouseLeave, To_Market8.MouseLeave, From_Planetary8.MouseLeave, To_Planetary8.MouseLeave, From_Icon8.MouseLeave, To_Icon8.MouseLeave, Back8.MouseLeave, _
        Total7.MouseLeave, From_Profit7.MouseLeave, From_Star7.MouseLeave, To_Star7.MouseLeave, From_Good7.MouseLeave, To_Profit7.MouseLeave, Distance7.MouseLeave, To_Good7.MouseLeave, From_Market7.MouseLeave, To_Market7.MouseLeave, From_Planetary7.MouseLeave, To_Planetary7.MouseLeave, From_Icon7.MouseLeave, To_Icon7.MouseLeave, Back7.MouseLeave, _
        Total6.MouseLeave, From_Profit6.MouseLeave, From_Star6.MouseLeave, To_Star6.MouseLeave, From_Good6.MouseLeave, To_Profit6.MouseLeave, Distance6.MouseLeave, To_Good6.MouseLeave, From_Market6.MouseLeave, To_Market6.MouseLeave, From_Planetary6.MouseLeave, To_Planetary6.MouseLeave, From_Icon6.MouseLeave, To_Icon6.MouseLeave, Back6.MouseLeave, _
        Total5.MouseLeave, From_Profit5.MouseLeave, From_Star5.MouseLeave, To_Star5.MouseLeave, From_Good5.MouseLeave, To_Profit5.MouseLeave, Distance5.MouseLeave, To_Good5.MouseLeave, From_Market5.MouseLeave, To_Market5.MouseLeave, From_Planetary5.MouseLeave, To_Planetary5.MouseLeave, From_Icon5.MouseLeave, To_Icon5.MouseLeave, Back5.MouseLeave, _
        Total4.MouseLeave, From_Profit4.MouseLeave, From_Star4.MouseLeave, To_Star4.MouseLeave, From_Good4.MouseLeave, To_Profit4.MouseLeave, Distance4.MouseLeave, To_Good4.MouseLeave, From_Market4.MouseLeave, To_Market4.MouseLeave, From_Planetary4.MouseLeave, To_Planetary4.MouseLeave, From_Icon4.MouseLeave, To_Icon4.MouseLeave, Back4.MouseLeave, _
        Total3.MouseLeave, From_Profit3.MouseLeave, From_Star3.MouseLeave, To_Star3.MouseLeave, From_Good3.MouseLeave, To_Profit3.MouseLeave, Distance3.MouseLeave, To_Good3.MouseLeave, From_Market3.MouseLeave, To_Market3.MouseLeave, From_Planetary3.MouseLeave, To_Planetary3.MouseLeave, From_Icon3.MouseLeave, To_Icon3.MouseLeave, Back3.MouseLeave, _
        Total2.MouseLeave, From_Profit2.MouseLeave, From_Star2.MouseLeave, To_Star2.MouseLeave, From_Good2.MouseLeave, To_Profit2.MouseLeave, Distance2.MouseLeave, To_Good2.MouseLeave, From_Market2.MouseLeave, To_Market2.MouseLeave, From_Planetary2.MouseLeave, To_Planetary2.MouseLeave, From_Icon2.MouseLeave, To_Icon2.MouseLeave, Back2.MouseLeave, _
        From_Star1.MouseLeave, To_Star1.MouseLeave, _
        From_LS8.MouseLeave, To_LS8.MouseLeave, From_LS7.MouseLeave, To_LS7.MouseLeave, From_LS6.MouseLeave, To_LS6.MouseLeave, From_LS5.MouseLeave, To_LS5.MouseLeave, From_LS4.MouseLeave, To_LS4.MouseLeave, From_LS3.MouseLeave, To_LS3.MouseLeave, From_LS2.MouseLeave, To_LS2.MouseLeave, From_LS1.MouseLeave, To_LS1.MouseLeave, _
        From_Stock8.MouseLeave, To_Stock8.MouseLeave, From_Stock7.MouseLeave, To_Stock7.MouseLeave, From_Stock6.MouseLeave, To_Stock6.MouseLeave, From_Stock5.MouseLeave, To_Stock5.MouseLeave, From_Stock4.MouseLeave, To_Stock4.MouseLeave, From_Stock3.MouseLeave, To_Stock3.MouseLeave, From_Stock2.MouseLeave, To_Stock2.MouseLeave, From_Stock1.MouseLeave, To_Stock1.MouseLeave
        Dim cName As Control = CType(sender, Control)
        Dim CNr As Long = Val(Strings.Right(cName.Name, 2))
        If CNr = 0 Then CNr = Val(Strings.Right(cName.Name, 1))
        Dim BName() As Control = Me.Controls.Find("Back" & CNr, True)
        Dim Scroll As Long = TR_Scrollbar.Value
        ' Returns early when the frame is still on this row, so the highlight stays visible.
        If Row_Highlight.Top = BName(0).Top - 2 Then Exit Sub
        Row_Highlight.Visible = False
        ' Sets Top to 0 so no row's Back.Top minus 2 can match. The next MouseMove then always
        ' repositions the frame and shows it.
        Row_Highlight.Top = 0
    End Sub

    ''' <summary>
    ''' Scrolls the results by one position per wheel event, but only when the scrollbar is both
    ''' visible and enabled.
    ''' </summary>
    Private Sub Row_Highlight_MouseWheel(sender As Object, e As MouseEventArgs) Handles FRM_Results.MouseWheel
        If Not (TR_Scrollbar.Visible And TR_Scrollbar.Enabled) Then Exit Sub
        ' Each wheel notch reports a Delta of 120, and the sign is flipped so that scrolling down
        ' gives a positive count. A Delta of -240 gives 2.
        Dim MouseClicks As Integer = e.Delta / -120
        Dim Scroll As Long = TR_Scrollbar.Value
        If e.Delta < 0 Then 'Scroll Down
            ' The value moves by only 1, but the check also tests the full notch count. With Value
            ' 9, Maximum 10 and Delta -240, 9+2 exceeds 10, so nothing moves.
            If Scroll + MouseClicks > TR_Scrollbar.Maximum OrElse Scroll + 1 > TR_Scrollbar.Maximum Then Exit Sub
            TR_Scrollbar.Value += 1
        End If
        If e.Delta > 0 Then 'Scroll Up
            ' The upward case works the same way. A Delta of +240 gives -2, and the check is
            ' against Minimum.
            If Scroll + MouseClicks < TR_Scrollbar.Minimum OrElse Scroll - 1 < TR_Scrollbar.Minimum Then Exit Sub
            TR_Scrollbar.Value -= 1
        End If
        ' Redraws the eight rows from the new offset. Setting Value in code does not raise the
        ' Scroll event handled below.
        Show_Routes()
    End Sub

    Private Sub TR_Scrollbar_Scroll(sender As Object, e As ScrollEventArgs) Handles TR_Scrollbar.Scroll
        ' Any user drag or click on the scrollbar redraws the rows from its new Value.
        Show_Routes()
    End Sub

    ''' <summary>
    ''' Opens Panel_Cont, but only if it is not already visible.
    ''' </summary>
    Private Sub BTN_Control_Click(sender As Object, e As EventArgs) Handles BTN_Control.Click
        If Panel_Cont.Visible Then Exit Sub
        Play_Click()
        ' Fills the shared CTRPanel, CTRPN and CTRString values before Show, so they are set when
        ' the panel opens.
        CTRPanel = Me
        CTRPN = 11
        CTRString = Panel_Info.Text
        Panel_Cont.Show()
    End Sub

    ''' <summary>
    ''' Flips the sort direction and recomputes the result list from the top.
    ''' </summary>
    Private Sub Sort_Dir_Click(sender As Object, e As EventArgs) Handles Sort_Dir_Icon.Click
        Play_Click()
        ' The icon's Text, either "a" or "`", is the only sort-direction state changed here.
        If Sort_Dir_Icon.Text = "a" Then
            Sort_Dir_Icon.Text = "`"
        Else
            Sort_Dir_Icon.Text = "a"
        End If
        ' Resets the row selection to 0 because the old index points into the list before
        ' re-sorting.
        TR_RowID = 0
        ' DoEvents lets the wait indicator paint before Filter_Results blocks the UI thread. The
        ' second DoEvents lets it disappear before the rows are redrawn.
        WaitForCalc.Visible = True
        Application.DoEvents()
        Filter_Results()
        WaitForCalc.Visible = False
        Application.DoEvents()
        Show_Routes()
    End Sub

    ''' <summary>
    ''' Shows or hides the filter frame. The button colours mirror the state: the accent colour with
    ''' black text when open, and black with white text when closed.
    ''' </summary>
    Public Sub BTN_Filter_Click(sender As Object, e As EventArgs) Handles BTN_Filter.Click
        Play_Click()
        FRM_Filter.BringToFront()
        FRM_Filter.Visible = Not FRM_Filter.Visible
        If FRM_Filter.Visible Then
            BTN_Filter.BackColor = VELRELIN_Color
            BTN_Filter.ForeColor = Color.Black
        Else
            BTN_Filter.BackColor = Color.Black
            BTN_Filter.ForeColor = Color.White
        End If
    End Sub

    ''' <summary>
    ''' Every key plays the click sound and is typed normally. Only Enter, character code 13,
    ''' commits the value.
    ''' </summary>
    Private Sub TB_data_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TB_Data.KeyPress
        Play_Click()
        ' The field being edited is identified by comparing TB_Data.Top with each value label's
        ' Top, which Show_Textbox copied. Each value label therefore needs a distinct Top, or one
        ' entry would update several settings.
        If Asc(e.KeyChar) = 13 Then
            TB_Data.Visible = False
            If TB_Data.Top = Value_Range.Top Then
                ' Val turns non-numeric text into 0, which the clamps below then raise to each
                ' minimum.
                Search_FinderRange = Val(TB_Data.Text)
                ' Range is clamped into Station2Station through Player.Trade_Range. With a trade
                ' range of 50 and a station distance of 20, entering 70 gives 50 and entering 10
                ' gives 20. If the trade range is below the station distance, the second clamp
                ' wins.
                If Search_FinderRange > Player.Trade_Range Then Search_FinderRange = Player.Trade_Range
                If Search_FinderRange < Station2Station Then Search_FinderRange = Station2Station
            End If
            If TB_Data.Top = Value_Distance.Top Then
                ' The station-to-station distance may not exceed the search range and may not go
                ' below 0. This keeps the relation to Search_FinderRange from the other direction
                ' too.
                Station2Station = Val(TB_Data.Text)
                If Station2Station > Search_FinderRange Then Station2Station = Search_FinderRange
                If Station2Station < 0 Then Station2Station = 0
            End If
            If TB_Data.Top = Value_StarDistance.Top Then
                Distance2Star = Val(TB_Data.Text)
                If Distance2Star < 0 Then Distance2Star = 0
            End If
            If TB_Data.Top = Value_Unit.Top Then
                ' Units have a minimum of 1, so "abc" becomes 0 and then 1. A new unit value also
                ' reruns Set_ComExclude to rebuild the commodity exclusions.
                PUnit = Val(TB_Data.Text)
                If PUnit < 1 Then PUnit = 1
                Set_ComExclude()
            End If
            If TB_Data.Top = Value_Route.Top Then
                PRoute = Val(TB_Data.Text)
                ' Route values below 1000 are raised to 1000.
                If PRoute < 1000 Then PRoute = 1000
            End If
            If TB_Data.Top = Value_Stock.Top Then
                PStock = Val(TB_Data.Text)
                If PStock < 1 Then PStock = 1
            End If
            If TB_Data.Top = Value_Age.Top Then
                PAge = Val(TB_Data.Text)
                If PAge < 0 Then PAge = 0
            End If
            ' The value is saved at once. ShowFilter then redraws the labels with the clamped
            ' value, not the typed text.
            Save_VELRELIN_config()
            ShowFilter()

            ' Marks Enter as handled so the text box does not process the character itself.
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Overlays the shared edit box on the clicked value label. It copies the label's position, 3
    ''' pixels inset, and its colours. The copied Top is what the KeyPress handler uses to know
    ''' which setting is being edited.
    ''' </summary>
    Public Sub Show_Textbox(Ctrl As Control)
        TB_Data.BringToFront()
        TB_Data.Top = Ctrl.Top
        TB_Data.Left = Ctrl.Left + 3
        TB_Data.Width = Ctrl.Width - 3
        TB_Data.BackColor = Ctrl.BackColor
        TB_Data.ForeColor = Ctrl.ForeColor
        TB_Data.Visible = True
        ' Selects the whole text and takes focus, so typing replaces the old value and Enter
        ' reaches TB_data_KeyPress.
        TB_Data.SelectAll()
        TB_Data.Focus()
    End Sub

    Private Sub Value_Range_Click(sender As Object, e As EventArgs) Handles Value_Range.Click
        Play_Click()
        ' Like the other value-label handlers, this loads the current setting into the box before
        ' showing it over the clicked label.
        TB_Data.Text = Search_FinderRange
        Show_Textbox(sender)
    End Sub

    Private Sub Value_Distance_Click(sender As Object, e As EventArgs) Handles Value_Distance.Click
        Play_Click()
        TB_Data.Text = Station2Station
        Show_Textbox(sender)
    End Sub

    Private Sub Value_Age_Click(sender As Object, e As EventArgs) Handles Value_Age.Click
        Play_Click()
        TB_Data.Text = PAge
        Show_Textbox(sender)
    End Sub

    Private Sub Value_Stock_Click(sender As Object, e As EventArgs) Handles Value_Stock.Click
        Play_Click()
        TB_Data.Text = PStock
        Show_Textbox(sender)
    End Sub

    Private Sub Value_Route_Click(sender As Object, e As EventArgs) Handles Value_Route.Click
        Play_Click()
        TB_Data.Text = PRoute
        Show_Textbox(sender)
    End Sub

    ''' <summary>
    ''' Includes every good. This has the same effect as Exclude None below. It does nothing while
    ''' automatic commodity selection is on.
    ''' </summary>
    Private Sub BTN_IncludeAll_Click(sender As Object, e As EventArgs) Handles BTN_IncludeAll.Click
        If AutoSelect_Commodities Then Exit Sub
        Play_Click()
        Manual_Commodities.Clear()
        ' Goods are indexed 1 to AzGoods. Manual_Commodities is rebuilt from column 1 of
        ' Ar_DBGoods, the same ID column used for TradeGoodID.
        For Cl = 1 To AzGoods
            Ar_Exclude(Cl) = 0
            Manual_Commodities.Add(Ar_DBGoods(Cl, 1))
        Next
        ' The ship destination filter receives the list only when its commodity filter is switched
        ' on.
        If ShipDestination.Filter.Commodities Then ShipDestination.Filter.CommodityList = Manual_Commodities
        ' AzExclude must match the number of 1 entries in Ar_Exclude, because the counter texts
        ' show AzGoods minus AzExclude.
        AzExclude = 0
        Fill_ListViews()
        Save_VELRELIN_config()
    End Sub

    ''' <summary>
    ''' Excludes every good and leaves Manual_Commodities empty. This has the same effect as Exclude
    ''' All below.
    ''' </summary>
    Private Sub BTN_IncludeNone_Click(sender As Object, e As EventArgs) Handles BTN_IncludeNone.Click
        If AutoSelect_Commodities Then Exit Sub
        Play_Click()
        Manual_Commodities.Clear()
        For Cl = 1 To AzGoods
            Ar_Exclude(Cl) = 1
        Next
        If ShipDestination.Filter.Commodities Then ShipDestination.Filter.CommodityList = Manual_Commodities
        AzExclude = AzGoods
        Fill_ListViews()
        Save_VELRELIN_config()
    End Sub

    ''' <summary>
    ''' Same effect as Include None: every flag set, the manual list empty, and the exclusion count
    ''' equal to AzGoods.
    ''' </summary>
    Private Sub BTN_ExcludeAll_Click(sender As Object, e As EventArgs) Handles BTN_ExcludeAll.Click
        If AutoSelect_Commodities Then Exit Sub
        Play_Click()
        Manual_Commodities.Clear()
        For Cl = 1 To AzGoods
            Ar_Exclude(Cl) = 1
        Next
        If ShipDestination.Filter.Commodities Then ShipDestination.Filter.CommodityList = Manual_Commodities
        AzExclude = AzGoods
        Fill_ListViews()
        Save_VELRELIN_config()
    End Sub

    ''' <summary>
    ''' Same effect as Include All: no exclusions, and every good's ID back in the manual list.
    ''' </summary>
    Private Sub BTN_ExcludeNone_Click(sender As Object, e As EventArgs) Handles BTN_ExcludeNone.Click
        If AutoSelect_Commodities Then Exit Sub
        Play_Click()
        Manual_Commodities.Clear()
        For Cl = 1 To AzGoods
            Ar_Exclude(Cl) = 0
            Manual_Commodities.Add(Ar_DBGoods(Cl, 1))
        Next
        If ShipDestination.Filter.Commodities Then ShipDestination.Filter.CommodityList = Manual_Commodities
        AzExclude = 0
        Fill_ListViews()
        Save_VELRELIN_config()
    End Sub

    ''' <summary>
    ''' Moves the selected goods from the included list to the excluded list, one at a time.
    ''' </summary>
    Private Sub BTN_MoveToExcluded_Click(sender As Object, e As EventArgs) Handles BTN_MoveToExcluded.Click
        If LV_IncludedCommodities.SelectedItems.Count <= 0 Or AutoSelect_Commodities Then Exit Sub
        Play_Click()
        ' Walks the selection backwards because removing an item shifts the indexes of later
        ' selected items. Going backwards leaves the unvisited indexes unchanged.
        For I As Integer = LV_IncludedCommodities.SelectedItems.Count - 1 To 0 Step -1
            Dim TGood As String = LV_IncludedCommodities.SelectedItems.Item(I).SubItems(0).Text
            Dim TStock As String = LV_IncludedCommodities.SelectedItems.Item(I).SubItems(1).Text
            ' ComID is the Ar_DBGoods row index that GetID finds by name. That row index is the
            ' slot flagged in Ar_Exclude.
            Dim ComID As Integer = GetID(TGood, Ar_DBGoods, AzGoods, 2)
            ' A new item is built from the name and stock texts instead of moving the original
            ' between the two list views.
            Dim list_item As New ListViewItem({TGood, TStock})
            Ar_Exclude(ComID) = 1
            ' The exclusion count is changed one step per moved good, not recounted.
            AzExclude += 1
            LV_IncludedCommodities.SelectedItems(I).Remove()
            LV_ExcludedCommodities.Items.Add(list_item)
            Manual_Commodities.Remove(ComID)
        Next
        If ShipDestination.Filter.Commodities Then ShipDestination.Filter.CommodityList = Manual_Commodities
        ' For example, 40 goods with 3 excluded shows 37 selected and 3 excluded.
        TXT_Selected.Text = AzGoods - AzExclude & " " & CL_SelComs
        TXT_Excluded.Text = AzExclude & " " & CL_ExComs
        Save_VELRELIN_config()
    End Sub

    ''' <summary>
    ''' The reverse of the move above: selected excluded goods go back to the included list, their
    ''' flags are cleared and the count drops by one each.
    ''' </summary>
    Private Sub BTN_MoveToSelected_Click(sender As Object, e As EventArgs) Handles BTN_MoveToSelected.Click
        If LV_ExcludedCommodities.SelectedItems.Count <= 0 Or AutoSelect_Commodities Then Exit Sub
        Play_Click()
        For I As Integer = LV_ExcludedCommodities.SelectedItems.Count - 1 To 0 Step -1
            Dim TGood As String = LV_ExcludedCommodities.SelectedItems.Item(I).SubItems(0).Text
            Dim TStock As String = LV_ExcludedCommodities.SelectedItems.Item(I).SubItems(1).Text
            Dim ComID As Integer = GetID(TGood, Ar_DBGoods, AzGoods, 2)
            Dim list_item As New ListViewItem({TGood, TStock})
            Ar_Exclude(ComID) = 0
            AzExclude -= 1
            LV_ExcludedCommodities.SelectedItems(I).Remove()
            LV_IncludedCommodities.Items.Add(list_item)
            Manual_Commodities.Add(ComID)
        Next
        If ShipDestination.Filter.Commodities Then ShipDestination.Filter.CommodityList = Manual_Commodities
        TXT_Selected.Text = AzGoods - AzExclude & " " & CL_SelComs
        TXT_Excluded.Text = AzExclude & " " & CL_ExComs
        Save_VELRELIN_config()
    End Sub

    ''' <summary>
    ''' Switches between automatic and manual commodity selection. The include, exclude and move
    ''' handlers above all exit early while automatic mode is on.
    ''' </summary>
    Private Sub BTN_AutoExclude_Click(sender As Object, e As EventArgs) Handles BTN_AutoExclude.Click
        Play_Click()
        AutoSelect_Commodities = Not AutoSelect_Commodities 'True = Automatic selection is on
        ' The manual list is cleared in both directions. In automatic mode it stays empty.
        Manual_Commodities.Clear()
        If AutoSelect_Commodities Then
            BTN_AutoExclude.BackColor = VELRELIN_Color
            BTN_AutoExclude.ForeColor = Color.Black
            BTN_ExcludeAll.BackColor = Color.Black
            BTN_ExcludeAll.ForeColor = Color.DimGray
            BTN_ExcludeNone.BackColor = Color.Black
            BTN_ExcludeNone.ForeColor = Color.DimGray
            BTN_IncludeAll.BackColor = Color.Black
            BTN_IncludeAll.ForeColor = Color.DimGray
            BTN_IncludeNone.BackColor = Color.Black
            BTN_IncludeNone.ForeColor = Color.DimGray
            BTN_MoveToExcluded.Image = New Bitmap(My.Resources.arrow_red_out)
            BTN_MoveToSelected.Image = New Bitmap(My.Resources.arrow_green_out)
            ' Automatic mode recomputes Ar_Exclude with Set_ComExclude, the same routine that runs
            ' after a unit change.
            Set_ComExclude()
            ' Sorting is reset to column 0 ascending on both lists, with one comparer shared by
            ' both. Non-clickable headers stop the user from re-sorting while in automatic mode.
            IC_SortColumn = 0
            EC_SortColumn = 0
            IC_SortOrder = SortOrder.Ascending
            EC_SortOrder = SortOrder.Ascending
            Dim lvisCompare As New ListViewItemComparer(IC_SortColumn, EC_SortOrder)
            LV_IncludedCommodities.ListViewItemSorter = lvisCompare
            LV_ExcludedCommodities.ListViewItemSorter = lvisCompare
            LV_IncludedCommodities.HeaderStyle = ColumnHeaderStyle.Nonclickable
            LV_ExcludedCommodities.HeaderStyle = ColumnHeaderStyle.Nonclickable
        Else
            BTN_AutoExclude.BackColor = Color.Black
            BTN_AutoExclude.ForeColor = Color.White
            BTN_ExcludeAll.BackColor = Color.Black
            BTN_ExcludeAll.ForeColor = Color.White
            BTN_ExcludeNone.BackColor = Color.Black
            BTN_ExcludeNone.ForeColor = Color.White
            BTN_IncludeAll.BackColor = Color.Black
            BTN_IncludeAll.ForeColor = Color.White
            BTN_IncludeNone.BackColor = Color.Black
            BTN_IncludeNone.ForeColor = Color.White
            BTN_MoveToExcluded.Image = New Bitmap(My.Resources.arrow_red)
            BTN_MoveToSelected.Image = New Bitmap(My.Resources.arrow_green)
            ' Returning to manual mode rebuilds the manual list from the current exclusion flags,
            ' including any that automatic mode set. Manual editing therefore starts from the
            ' automatic result.
            For Cl = 1 To AzGoods
                If Ar_Exclude(Cl) = 0 Then Manual_Commodities.Add(Ar_DBGoods(Cl, 1))
            Next
            LV_IncludedCommodities.HeaderStyle = ColumnHeaderStyle.Clickable
            LV_ExcludedCommodities.HeaderStyle = ColumnHeaderStyle.Clickable
        End If
        ' Passes the rebuilt list, or the empty one in automatic mode, to the destination filter
        ' only when its commodity filter is enabled, and then saves.
        If ShipDestination.Filter.Commodities Then ShipDestination.Filter.CommodityList = Manual_Commodities
        Save_VELRELIN_config()
    End Sub

    Private Sub Value_Unit_Click(sender As Object, e As EventArgs) Handles Value_Unit.Click
        Play_Click()
        TB_Data.Text = PUnit
        Show_Textbox(sender)
    End Sub

    Private Sub Value_StarDistance_Click(sender As Object, e As EventArgs) Handles Value_StarDistance.Click
        Play_Click()
        TB_Data.Text = Distance2Star
        Show_Textbox(sender)
    End Sub


    ''' <summary>
    ''' Toggles the anarchy jurisdiction flag from either its box or its caption, and only while the
    ''' panel is open.
    ''' </summary>
    Private Sub TF_Juris_Ana_Click(sender As Object, e As EventArgs) Handles TF_Juris_Ana.Click, TXT_Anarchy.Click
        If Not PanelOpen Then Exit Sub
        ' If all four other flags are off, the click is ignored. For example, with only anarchy
        ' on, clicking it leaves it on, so this flag is never the last one to be cleared.
        If Not All_All And Not All_Emp And Not All_Fed And Not All_Ind Then Exit Sub
        Play_Click()
        ' The box colour mirrors the flag: the accent colour when on, black when off.
        If All_Ana Then
            All_Ana = False
            TF_Juris_Ana.BackColor = Color.Black
        Else
            All_Ana = True
            TF_Juris_Ana.BackColor = VELRELIN_Color
        End If
        Save_VELRELIN_config()
    End Sub

    ''' <summary>
    ''' Toggles the alliance flag with the same guard: ignored when every other jurisdiction flag is
    ''' off.
    ''' </summary>
    Private Sub TF_Juris_All_Click(sender As Object, e As EventArgs) Handles TF_Juris_All.Click, TXT_Alliance.Click
        If Not PanelOpen Then Exit Sub
        If Not All_Ana And Not All_Emp And Not All_Fed And Not All_Ind Then Exit Sub
        Play_Click()
        If All_All Then
            All_All = False
            TF_Juris_All.BackColor = Color.Black
        Else
            All_All = True
            TF_Juris_All.BackColor = VELRELIN_Color
        End If
        Save_VELRELIN_config()
    End Sub

    ''' <summary>
    ''' Toggles the empire flag in the same way. It is refused when it is the only flag still set
    ''' among the five, and the change is saved immediately.
    ''' </summary>
    Private Sub TF_Juris_Emp_Click(sender As Object, e As EventArgs) Handles TF_Juris_Emp.Click, TXT_Empire.Click
        If Not PanelOpen Then Exit Sub
        If Not All_All And Not All_Ana And Not All_Fed And Not All_Ind Then Exit Sub
        Play_Click()
        If All_Emp Then
            All_Emp = False
            TF_Juris_Emp.BackColor = Color.Black
        Else
            All_Emp = True
            TF_Juris_Emp.BackColor = VELRELIN_Color
        End If
        Save_VELRELIN_config()
    End Sub

End Class
