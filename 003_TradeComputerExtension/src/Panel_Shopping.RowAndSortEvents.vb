' Handles the mouse, wheel and scroll events for the shopping list on this form, and for the
' location picker FRM_Locations that opens over it. Each row control carries its on-screen row, 1
' to 9, as the last digit of its name. Handlers add SB_Shopping.Value or SB_SLOC.Value to that
' digit to get a 1-based list row, then read Ar_FTRShopping or Ar_FTRItemLoc at that row minus
' one. Clicking a shopping row stores it in RowID and opens the picker, and while the picker is
' visible many shopping-list handlers return early. Clicking a location row writes that location
' back into Ar_Shopping, closes the picker, then re-sorts and redraws the list. Each list's sort
' buttons share one direction value and keep one active flag, and HovID and the highlight
' positions act as shared state that keeps repeated MouseMove events from redoing work.
Partial Public Class Panel_Shopping
    Inherits System.Windows.Forms.Form

    ' create local Data

    Private Sub SHOP_Icon1_MouseMove(sender As Object, e As MouseEventArgs) Handles SHOP_Icon1.MouseMove, SHOP_Icon2.MouseMove, SHOP_Icon3.MouseMove, SHOP_Icon4.MouseMove, SHOP_Icon5.MouseMove, SHOP_Icon6.MouseMove, SHOP_Icon7.MouseMove, SHOP_Icon8.MouseMove, SHOP_Icon9.MouseMove

        ' Hovering over a row's first icon swaps in the close image. One handler serves SHOP_Icon1
        ' to SHOP_Icon9, and the cast of sender to PictureBox two lines below depends on every
        ' listed control being a PictureBox.
        Dim Picbut As Control = CType(sender, Control)
        Dim LocID As Integer
        Dim PIC As PictureBox = CType(Picbut, PictureBox)
        Dim ShowID As Long
        Dim Source As Bitmap

        ' Only the last character of the control name is read, and Val turns it into the screen
        ' row 1 to 9. A control whose name ended in 10 would therefore be read as row 0.
        ShowID = Val(Strings.Right(Picbut.Name, 1))
        ' No hover image is set while the location picker is open, so the shopping rows under it
        ' are left as they were drawn.
        If FRM_Locations.Visible = True Then Exit Sub
        LocID = SB_Shopping.Value
        ' Adding the scroll offset turns the screen row into a list row. For example, with
        ' SB_Shopping.Value at 5, SHOP_Icon3 maps to list row 8, which is Ar_FTRShopping row 7.
        ShowID = ShowID + LocID
        ' HovID holds the last list row that was given a hover image, so later MouseMove events
        ' over the same icon do not build a new Bitmap each time. The LOC_Icon handlers compute
        ' the same row number, so moving between the two icons of one row also exits here.
        If ShowID = HovID Then Exit Sub

        Source = My.Resources.close
        ' The PictureBox gets a fresh Bitmap built from the resource image. The image stays until
        ' something assigns PIC.Image again, for example a redraw of the list.
        PIC.Image = New Bitmap(Source)
        HovID = ShowID

    End Sub

    ''' <summary>
    ''' Clicking a location icon makes the row's stored star and station the ship's destination in
    ''' manual mode. It then refreshes the trade overview and auto-destination views if they are
    ''' showing, and redraws the list.
    ''' </summary>
    Private Sub LOC_Icon1_Click(sender As Object, e As EventArgs) Handles LOC_Icon1.Click, LOC_Icon2.Click, LOC_Icon3.Click, LOC_Icon4.Click, LOC_Icon5.Click, LOC_Icon6.Click, LOC_Icon7.Click, LOC_Icon8.Click, LOC_Icon9.Click
        Dim LocID As Integer
        Dim ShowID As Long

        Dim Picbut As Control = CType(sender, Control)

        ShowID = Val(Strings.Right(Picbut.Name, 1))
        LocID = SB_Shopping.Value
        ' The row mapping is the same as in the hover handlers: the name digit plus
        ' SB_Shopping.Value, minus one for the 0-based Ar_FTRShopping row. This handler has no
        ' FRM_Locations check, so it also runs while the picker is open.
        ShowID = ShowID + LocID

        Play_Click()

        ' Manual mode is switched on before the row data is checked. It stays on even when the row
        ' has no star id and no Set_Destination_Manual call follows.
        ShipDestination.Mode.Manual = True

        ' Column 7 of the row gives the star id and column 9 the station id, matching the StarID
        ' and StationID compared in LOC_Icon1_MouseMove. For example, star 120 with station 45
        ' targets that station; star 120 with station 0 falls to the next branch and sets only the
        ' star; star 0 sets nothing.
        If CInt(Ar_FTRShopping(ShowID - 1, 7)) > 0 And CInt(Ar_FTRShopping(ShowID - 1, 9)) > 0 Then
            ShipDestination.Set_Destination_Manual(CInt(Ar_FTRShopping(ShowID - 1, 7)), CInt(Ar_FTRShopping(ShowID - 1, 9)), 0, 0)
        ElseIf Ar_FTRShopping(ShowID - 1, 7) > 0 Then
            ShipDestination.Set_Destination_Manual(CInt(Ar_FTRShopping(ShowID - 1, 7)), 0, 0, 0)
        End If

        ' AndAlso reads Panel_Trade_Overview.Visible only after PanelState reports that the panel
        ' has been loaded. So the overview panel is refreshed only when it is both loaded and
        ' visible.
        If PanelState.TradeOverview_Loaded = True AndAlso Panel_Trade_Overview.Visible = True Then Panel_Trade_Overview.Update_Panel()
        ' Both visibility tests are evaluated here. Show_AutoDestination runs only when the
        ' options panel and its auto-destination frame are both visible.
        If Panel_Options.Visible = True And Panel_Options.FRM_AutoDestination.Visible = True Then Panel_Options.Show_AutoDestination()

        ' The list is redrawn last, so it reflects the destination set above.
        Show_ShoppingList()

    End Sub

    ''' <summary>
    ''' Leaving any location icon clears HovID. The next MouseMove over an icon on any row,
    ''' including this one, then sets a hover image again. The list is redrawn from its data right
    ''' after.
    ''' </summary>
    Private Sub LOC_Icon1_MouseLeave(sender As Object, e As EventArgs) Handles LOC_Icon1.MouseLeave, LOC_Icon2.MouseLeave, LOC_Icon3.MouseLeave, LOC_Icon4.MouseLeave, LOC_Icon5.MouseLeave, LOC_Icon6.MouseLeave, LOC_Icon7.MouseLeave, LOC_Icon8.MouseLeave, LOC_Icon9.MouseLeave
        HovID = 0
        Show_ShoppingList()
    End Sub

    ''' <summary>
    ''' Hovering over a location icon shows the RouteTo image, unless that row is already the ship's
    ''' current destination.
    ''' </summary>
    Private Sub LOC_Icon1_MouseMove(sender As Object, e As MouseEventArgs) Handles LOC_Icon1.MouseMove, LOC_Icon2.MouseMove, LOC_Icon3.MouseMove, LOC_Icon4.MouseMove, LOC_Icon5.MouseMove, LOC_Icon6.MouseMove, LOC_Icon7.MouseMove, LOC_Icon8.MouseMove, LOC_Icon9.MouseMove
        Dim Picbut As Control = CType(sender, Control)
        Dim LocID As Integer
        Dim PIC As PictureBox = CType(Picbut, PictureBox)
        Dim ShowID As Long
        Dim Source As Bitmap

        ShowID = Val(Strings.Right(Picbut.Name, 1))
        LocID = SB_Shopping.Value
        ShowID = ShowID + LocID
        ' This HovID guard is the same one used for the SHOP icons. A row already handled by
        ' either icon column exits here.
        If ShowID = HovID Then Exit Sub
        ' When the row's star (column 7) and station (column 9) both equal the current
        ' destination, no image is set and HovID stays unchanged, so this test runs again on every
        ' MouseMove over that icon. A row with only a star id matches a destination whose
        ' StationID is 0, as the star-only branch of LOC_Icon1_Click sets.
        If ShipDestination.Destination.StarID = CInt(Ar_FTRShopping(ShowID - 1, 7)) And ShipDestination.Destination.StationID = CInt(Ar_FTRShopping(ShowID - 1, 9)) Then Exit Sub

        Source = My.Resources.RouteTo
        ' The icon keeps the RouteTo image until HovID is cleared and the list is redrawn, which
        ' happens in LOC_Icon1_MouseLeave.
        PIC.Image = New Bitmap(Source)
        HovID = ShowID
    End Sub

    ''' <summary>
    ''' Clicking the name, type, price, location or either distance cell of a shopping row toggles
    ''' the location picker for that row. The SHOP_Count labels are not in this Handles list, so a
    ''' click on the count does not reach this handler.
    ''' </summary>
    Private Sub SHOP_Count9_Click(sender As Object, e As EventArgs) Handles SHOP_Name1.Click, _
                                                                        SHOP_Name9.Click, _
                                                                        SHOP_Name8.Click, _
                                                                        SHOP_Name7.Click, _
                                                                        SHOP_Name6.Click, _
                                                                        SHOP_Name5.Click, _
                                                                        SHOP_Name4.Click, _
                                                                        SHOP_Name3.Click, _
                                                                        SHOP_Name2.Click, _
                                                                        SHOP_Type1.Click, _
                                                                        SHOP_Type9.Click, _
                                                                        SHOP_Type8.Click, _
                                                                        SHOP_Type7.Click, _
                                                                        SHOP_Type6.Click, _
                                                                        SHOP_Type5.Click, _
                                                                        SHOP_Type4.Click, _
                                                                        SHOP_Type3.Click, _
                                                                        SHOP_Type2.Click, _
                                                                        SHOP_Price1.Click, _
                                                                        SHOP_Price9.Click, _
                                                                        SHOP_Price8.Click, _
                                                                        SHOP_Price7.Click, _
                                                                        SHOP_Price6.Click, _
                                                                        SHOP_Price5.Click, _
                                                                        SHOP_Price4.Click, _
                                                                        SHOP_Price3.Click, _
                                                                        SHOP_Price2.Click, _
                                                                        LOC_Location1.Click, _
                                                                        LOC_Location9.Click, _
                                                                        LOC_Location8.Click, _
                                                                        LOC_Location7.Click, _
                                                                        LOC_Location6.Click, _
                                                                        LOC_Location5.Click, _
                                                                        LOC_Location4.Click, _
                                                                        LOC_Location3.Click, _
                                                                        LOC_Location2.Click, _
                                                                        LOC_Price1.Click, _
                                                                        LOC_Price9.Click, _
                                                                        LOC_Price8.Click, _
                                                                        LOC_Price7.Click, _
                                                                        LOC_Price6.Click, _
                                                                        LOC_Price5.Click, _
                                                                        LOC_Price4.Click, _
                                                                        LOC_Price3.Click, _
                                                                        LOC_Price2.Click, _
                                                                        LOC_DistanceLS1.Click, _
                                                                        LOC_DistanceLS9.Click, _
                                                                        LOC_DistanceLS8.Click, _
                                                                        LOC_DistanceLS7.Click, _
                                                                        LOC_DistanceLS6.Click, _
                                                                        LOC_DistanceLS5.Click, _
                                                                        LOC_DistanceLS4.Click, _
                                                                        LOC_DistanceLS3.Click, _
                                                                        LOC_DistanceLS2.Click, _
                                                                        LOC_DistanceLY1.Click, _
                                                                        LOC_DistanceLY9.Click, _
                                                                        LOC_DistanceLY8.Click, _
                                                                        LOC_DistanceLY7.Click, _
                                                                        LOC_DistanceLY6.Click, _
                                                                        LOC_DistanceLY5.Click, _
                                                                        LOC_DistanceLY4.Click, _
                                                                        LOC_DistanceLY3.Click, _
                                                                        LOC_DistanceLY2.Click

        Dim LocID As Integer
        Dim ShowID As Long
        Dim Picbut As Control = CType(sender, Control)

        ' The row digit comes from the control name, and LocID is the current scroll offset. The
        ' same row number is rebuilt below as ShowID + LocID.
        ShowID = Val(Strings.Right(Picbut.Name, 1))
        LocID = SB_Shopping.Value

        ' The item-count box is hidden on every click, before any check, whether the picker then
        ' opens, closes or the click is ignored.
        TB_ItemCount.Visible = False

        ' if same icon is clicked again, close location window
        If RowID = ShowID + LocID Then
            FRM_Locations.Visible = False
            ' RowID returns to its default value, so the next click on any row, this one included,
            ' opens the picker instead of closing it.
            RowID = Nothing
        Else
            ' if Location frame is still visible, no further action possible
            If FRM_Locations.Visible = True Then Exit Sub

            ' RowID holds the 1-based list row of the open picker. SLOC_Icon9_Click later uses
            ' RowID - 1 to find the item in Ar_FTRShopping, so RowID has to stay set until a
            ' location is chosen or the same row is clicked again.
            RowID = ShowID + LocID
            ' Rows whose column 1 is 4 open their locations with direction 1 under a CONCENTRATION
            ' heading; all other rows use direction 0 under ITEM PRICE. Only the direction and the
            ' heading text change here, and whichever Sort_SLOC_* column flag was active before
            ' stays active.
            If Ar_FTRShopping(RowID - 1, 1) = 4 Then
                Sort_SLOCDir = 1
                Me.SRT_LocPrice.Text = CheckLang("CONCENTRATION")
            Else
                Sort_SLOCDir = 0
                Me.SRT_LocPrice.Text = CheckLang("ITEM PRICE")
            End If

            ' Show_Locations receives the 1-based list row. For example, screen row 2 with scroll
            ' offset 4 passes 6.
            Show_Locations(RowID)
        End If

        ' Both branches end with a list redraw and a form Refresh. Refresh paints the form at
        ' once, so the opened or closed picker state appears without waiting for the message loop.
        Show_ShoppingList()
        Me.Refresh()

    End Sub

    ''' <summary>
    ''' Leaving a row cell hides SHOP_Highlight only when it sits on a different row than the one
    ''' being left. When it sits on this row it stays, and FRM_Shopping_MouseMove hides it once the
    ''' pointer reaches the frame background. Unlike the click handler, this list includes the
    ''' SHOP_Count labels.
    ''' </summary>
    Private Sub SHOP_Count9_MouseLeave(sender As Object, e As EventArgs) Handles SHOP_Count1.MouseLeave, _
                                                                        SHOP_Count2.MouseLeave, _
                                                                        SHOP_Count3.MouseLeave, _
                                                                        SHOP_Count4.MouseLeave, _
                                                                        SHOP_Count5.MouseLeave, _
                                                                        SHOP_Count6.MouseLeave, _
                                                                        SHOP_Count7.MouseLeave, _
                                                                        SHOP_Count8.MouseLeave, _
                                                                        SHOP_Count9.MouseLeave, _
                                                                        SHOP_Name1.MouseLeave, _
                                                                        SHOP_Name9.MouseLeave, _
                                                                        SHOP_Name8.MouseLeave, _
                                                                        SHOP_Name7.MouseLeave, _
                                                                        SHOP_Name6.MouseLeave, _
                                                                        SHOP_Name5.MouseLeave, _
                                                                        SHOP_Name4.MouseLeave, _
                                                                        SHOP_Name3.MouseLeave, _
                                                                        SHOP_Name2.MouseLeave, _
                                                                        SHOP_Type1.MouseLeave, _
                                                                        SHOP_Type9.MouseLeave, _
                                                                        SHOP_Type8.MouseLeave, _
                                                                        SHOP_Type7.MouseLeave, _
                                                                        SHOP_Type6.MouseLeave, _
                                                                        SHOP_Type5.MouseLeave, _
                                                                        SHOP_Type4.MouseLeave, _
                                                                        SHOP_Type3.MouseLeave, _
                                                                        SHOP_Type2.MouseLeave, _
                                                                        SHOP_Price1.MouseLeave, _
                                                                        SHOP_Price9.MouseLeave, _
                                                                        SHOP_Price8.MouseLeave, _
                                                                        SHOP_Price7.MouseLeave, _
                                                                        SHOP_Price6.MouseLeave, _
                                                                        SHOP_Price5.MouseLeave, _
                                                                        SHOP_Price4.MouseLeave, _
                                                                        SHOP_Price3.MouseLeave, _
                                                                        SHOP_Price2.MouseLeave, _
                                                                        LOC_Location1.MouseLeave, _
                                                                        LOC_Location9.MouseLeave, _
                                                                        LOC_Location8.MouseLeave, _
                                                                        LOC_Location7.MouseLeave, _
                                                                        LOC_Location6.MouseLeave, _
                                                                        LOC_Location5.MouseLeave, _
                                                                        LOC_Location4.MouseLeave, _
                                                                        LOC_Location3.MouseLeave, _
                                                                        LOC_Location2.MouseLeave, _
                                                                        LOC_Price1.MouseLeave, _
                                                                        LOC_Price9.MouseLeave, _
                                                                        LOC_Price8.MouseLeave, _
                                                                        LOC_Price7.MouseLeave, _
                                                                        LOC_Price6.MouseLeave, _
                                                                        LOC_Price5.MouseLeave, _
                                                                        LOC_Price4.MouseLeave, _
                                                                        LOC_Price3.MouseLeave, _
                                                                        LOC_Price2.MouseLeave, _
                                                                        LOC_DistanceLS1.MouseLeave, _
                                                                        LOC_DistanceLS9.MouseLeave, _
                                                                        LOC_DistanceLS8.MouseLeave, _
                                                                        LOC_DistanceLS7.MouseLeave, _
                                                                        LOC_DistanceLS6.MouseLeave, _
                                                                        LOC_DistanceLS5.MouseLeave, _
                                                                        LOC_DistanceLS4.MouseLeave, _
                                                                        LOC_DistanceLS3.MouseLeave, _
                                                                        LOC_DistanceLS2.MouseLeave, _
                                                                        LOC_DistanceLY1.MouseLeave, _
                                                                        LOC_DistanceLY9.MouseLeave, _
                                                                        LOC_DistanceLY8.MouseLeave, _
                                                                        LOC_DistanceLY7.MouseLeave, _
                                                                        LOC_DistanceLY6.MouseLeave, _
                                                                        LOC_DistanceLY5.MouseLeave, _
                                                                        LOC_DistanceLY4.MouseLeave, _
                                                                        LOC_DistanceLY3.MouseLeave, _
                                                                        LOC_DistanceLY2.MouseLeave

        Dim Picbut As Control = CType(sender, Control)
        Dim ShowID As Long
        Dim Ar_conIcon As Control()
        Dim LocIcon As Control

        ' While the picker is open the highlight is left in place, on the row whose click opened
        ' it.
        If FRM_Locations.Visible = True Then Exit Sub

        ShowID = Val(Strings.Right(Picbut.Name, 1))

        ' Controls.Find with searchAllChildren True also searches nested containers for the row's
        ' icon, whose position defines where the highlight sits. Taking element 0 assumes a
        ' SHOP_Icon control with that digit exists.
        Ar_conIcon = Me.Controls.Find("SHOP_Icon" & ShowID, True)

        LocIcon = Ar_conIcon(0)

        ' The highlight is drawn 2 pixels up and left of the icon, so Top equal to the icon's Top
        ' - 2 means it is already on this row. Hiding it also resets Top to 0, so the next row
        ' MouseMove sees a change and shows it again.
        If Not SHOP_Highlight.Top = LocIcon.Top - 2 Then
            SHOP_Highlight.Visible = False
            SHOP_Highlight.Top = 0
        End If

    End Sub

    ''' <summary>
    ''' Hovering over any cell of a shopping row moves SHOP_Highlight onto that row and plays the
    ''' list sound once for each change of row.
    ''' </summary>
    Private Sub SHOP_Count9_MouseMove(sender As Object, e As MouseEventArgs) Handles SHOP_Count1.MouseMove, _
                                                                        SHOP_Count2.MouseMove, _
                                                                        SHOP_Count3.MouseMove, _
                                                                        SHOP_Count4.MouseMove, _
                                                                        SHOP_Count5.MouseMove, _
                                                                        SHOP_Count6.MouseMove, _
                                                                        SHOP_Count7.MouseMove, _
                                                                        SHOP_Count8.MouseMove, _
                                                                        SHOP_Count9.MouseMove, _
                                                                        SHOP_Name1.MouseMove, _
                                                                        SHOP_Name9.MouseMove, _
                                                                        SHOP_Name8.MouseMove, _
                                                                        SHOP_Name7.MouseMove, _
                                                                        SHOP_Name6.MouseMove, _
                                                                        SHOP_Name5.MouseMove, _
                                                                        SHOP_Name4.MouseMove, _
                                                                        SHOP_Name3.MouseMove, _
                                                                        SHOP_Name2.MouseMove, _
                                                                        SHOP_Type1.MouseMove, _
                                                                        SHOP_Type9.MouseMove, _
                                                                        SHOP_Type8.MouseMove, _
                                                                        SHOP_Type7.MouseMove, _
                                                                        SHOP_Type6.MouseMove, _
                                                                        SHOP_Type5.MouseMove, _
                                                                        SHOP_Type4.MouseMove, _
                                                                        SHOP_Type3.MouseMove, _
                                                                        SHOP_Type2.MouseMove, _
                                                                        SHOP_Price1.MouseMove, _
                                                                        SHOP_Price9.MouseMove, _
                                                                        SHOP_Price8.MouseMove, _
                                                                        SHOP_Price7.MouseMove, _
                                                                        SHOP_Price6.MouseMove, _
                                                                        SHOP_Price5.MouseMove, _
                                                                        SHOP_Price4.MouseMove, _
                                                                        SHOP_Price3.MouseMove, _
                                                                        SHOP_Price2.MouseMove, _
                                                                        LOC_Location1.MouseMove, _
                                                                        LOC_Location9.MouseMove, _
                                                                        LOC_Location8.MouseMove, _
                                                                        LOC_Location7.MouseMove, _
                                                                        LOC_Location6.MouseMove, _
                                                                        LOC_Location5.MouseMove, _
                                                                        LOC_Location4.MouseMove, _
                                                                        LOC_Location3.MouseMove, _
                                                                        LOC_Location2.MouseMove, _
                                                                        LOC_Price1.MouseMove, _
                                                                        LOC_Price9.MouseMove, _
                                                                        LOC_Price8.MouseMove, _
                                                                        LOC_Price7.MouseMove, _
                                                                        LOC_Price6.MouseMove, _
                                                                        LOC_Price5.MouseMove, _
                                                                        LOC_Price4.MouseMove, _
                                                                        LOC_Price3.MouseMove, _
                                                                        LOC_Price2.MouseMove, _
                                                                        LOC_DistanceLS1.MouseMove, _
                                                                        LOC_DistanceLS9.MouseMove, _
                                                                        LOC_DistanceLS8.MouseMove, _
                                                                        LOC_DistanceLS7.MouseMove, _
                                                                        LOC_DistanceLS6.MouseMove, _
                                                                        LOC_DistanceLS5.MouseMove, _
                                                                        LOC_DistanceLS4.MouseMove, _
                                                                        LOC_DistanceLS3.MouseMove, _
                                                                        LOC_DistanceLS2.MouseMove, _
                                                                        LOC_DistanceLY1.MouseMove, _
                                                                        LOC_DistanceLY9.MouseMove, _
                                                                        LOC_DistanceLY8.MouseMove, _
                                                                        LOC_DistanceLY7.MouseMove, _
                                                                        LOC_DistanceLY6.MouseMove, _
                                                                        LOC_DistanceLY5.MouseMove, _
                                                                        LOC_DistanceLY4.MouseMove, _
                                                                        LOC_DistanceLY3.MouseMove, _
                                                                        LOC_DistanceLY2.MouseMove

        Dim Picbut As Control = CType(sender, Control)
        Dim ShowID As Long
        Dim Ar_conIcon As Control()
        Dim LocIcon As Control

        ' There are no row highlights while the picker is open, so the highlight stays on the
        ' clicked row.
        If FRM_Locations.Visible = True Then Exit Sub
        ' When AzFTRShopping is 0, no highlight is drawn at all.
        If AzFTRShopping = 0 Then Exit Sub

        ' The highlight follows the screen row digit, not the scrolled list row, because it is
        ' placed over the icon as it appears on screen.
        ShowID = Val(Strings.Right(Picbut.Name, 1))

        Ar_conIcon = Me.Controls.Find("SHOP_Icon" & ShowID, True)

        LocIcon = Ar_conIcon(0)

        ' Comparing Top means the sound and the repositioning happen only when the pointer enters
        ' a new row. Further moves within the row, or between its cells, change nothing. For
        ' example, an icon at Top 100 puts the highlight at Top 98, and later moves over that row
        ' find Top already at 98.
        If Not SHOP_Highlight.Top = LocIcon.Top - 2 Then
            Play_List()
            SHOP_Highlight.Top = LocIcon.Top - 2
            SHOP_Highlight.Left = LocIcon.Left - 2
            SHOP_Highlight.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Moving over the frame background hides the row highlight. Row cells raise their own
    ''' MouseMove events rather than this one, so this runs only when the pointer is between or
    ''' beside the cells.
    ''' </summary>
    Private Sub FRM_Shopping_MouseMove(sender As Object, e As MouseEventArgs) Handles FRM_Shopping.MouseMove

        ' The highlight is kept while the picker is open, while the list is empty, and while
        ' TB_ItemCount is visible.
        If FRM_Locations.Visible = True Or AzFTRShopping = 0 Or TB_ItemCount.Visible = True Then Exit Sub
        If SHOP_Highlight.Visible = True Then
            SHOP_Highlight.Visible = False
            ' Top is reset to 0 so that the next row MouseMove sees a change of position and shows
            ' the highlight again, with its sound.
            SHOP_Highlight.Top = 0
        End If
    End Sub

    ''' <summary>
    ''' Dragging or clicking the scrollbar redraws the list at the new offset. Every row handler
    ''' adds SB_Shopping.Value itself, so the redraw is the only work needed here.
    ''' </summary>
    Private Sub SB_Shopping_Scroll(sender As Object, e As ScrollEventArgs) Handles SB_Shopping.Scroll

        If FRM_Locations.Visible = True Then Exit Sub

        Show_ShoppingList()


    End Sub

    ''' <summary>
    ''' Each wheel event over the shopping frame moves SB_Shopping by exactly one step in the
    ''' wheel's direction, then redraws the list.
    ''' </summary>
    Private Sub Panel_Mousewheel(sender As Object, e As MouseEventArgs) Handles FRM_Shopping.MouseWheel

        Dim Scrollvalue As Integer, Barvalue As Long

        If FRM_Locations.Visible = True Then Exit Sub
        ' There is no wheel scrolling while the scrollbar is hidden.
        If Not SB_Shopping.Visible = True Then Exit Sub

        ' Scrollvalue is the number of wheel notches, counted positive for downward scrolling:
        ' Delta -120 gives 1, and Delta 240 gives -2. It is used only in the range tests below,
        ' never as the size of the step.
        Scrollvalue = e.Delta / -120

        Barvalue = SB_Shopping.Value

        If e.Delta < 0 Then ' mouse wheel scrolled down
            ' Example: with Maximum 10, Value 8 and Delta -360, Scrollvalue is 3 and 8 + 3 exceeds
            ' 10, so the event is ignored even though one step to 9 would fit. With Delta -120,
            ' both tests pass until Value reaches Maximum.
            If Barvalue + Scrollvalue > SB_Shopping.Maximum Then Exit Sub
            If Barvalue + 1 > SB_Shopping.Maximum Then Exit Sub
            ' One step is taken for each qualifying event, however many notches the event carries.
            SB_Shopping.Value += 1
        End If

        If e.Delta > 0 Then ' mouse wheel scrolled up
            ' This mirrors the downward case. With Minimum 0, Value 1 and Delta 120, Scrollvalue
            ' is -1, 1 - 1 = 0 passes both tests, and Value drops to 0.
            If Barvalue + Scrollvalue < SB_Shopping.Minimum Then Exit Sub
            If Barvalue - 1 < SB_Shopping.Minimum Then Exit Sub
            SB_Shopping.Value -= 1
        End If


        ' Every event that passes the early exits reaches this redraw, including those where the
        ' range tests left the value unchanged.
        Show_ShoppingList()

    End Sub

    ''' <summary>
    ''' Dims every shopping sort button whose flag is off and leaves the active one alone. The
    ''' active button got its highlight from SORT_MouseMove while it was being hovered before the
    ''' click, and SORT_MouseLeave skips it, so it stays highlighted.
    ''' </summary>
    Public Sub Color_SRT_Buttons()

        ' shopping list frame
        If Sort_ShopDistance = False Then Button_Dehighlight(SRT_Distance)
        If Sort_ShopLocation = False Then Button_Dehighlight(SRT_Location)
        If Sort_ShopName = False Then Button_Dehighlight(SRT_Name)
        If Sort_ShopPrice = False Then Button_Dehighlight(SRT_Price)
        If Sort_ShopType = False Then Button_Dehighlight(SRT_Type)

    End Sub

    ''' <summary>
    ''' Sorts by name. A second click on the already active column flips SortDir between 0 and 1,
    ''' while a click that arrives from another column starts at 0. Nothing happens while the picker
    ''' is open.
    ''' </summary>
    Private Sub SRT_Name_Click(sender As Object, e As EventArgs) Handles SRT_Name.Click
        If FRM_Locations.Visible = True Then Exit Sub
        Play_Click()
        If Sort_ShopName = True Then
            If SortDir = 0 Then
                SortDir = 1
            Else
                SortDir = 0
            End If
        Else
            SortDir = 0
        End If

        ' Exactly one shopping sort flag is left true. The flags are all set before
        ' Color_SRT_Buttons, which reads them to decide which buttons to dim.
        Sort_ShopDistance = False
        Sort_ShopLocation = False
        Sort_ShopPrice = False
        Sort_ShopType = False
        Sort_ShopName = True

        Color_SRT_Buttons()

        ' Sorting runs before the redraw so the list appears in the new order. SortDir is shared
        ' by all five columns, so changing columns always resets it to 0.
        Sort_ShoppingList()

        Show_ShoppingList()
    End Sub

    ''' <summary>
    ''' Sorts by type with the same toggle: clicking type again flips SortDir, and arriving from
    ''' another column starts at 0.
    ''' </summary>
    Private Sub SRT_Type_Click(sender As Object, e As EventArgs) Handles SRT_Type.Click
        If FRM_Locations.Visible = True Then Exit Sub
        Play_Click()
        If Sort_ShopType = True Then
            If SortDir = 0 Then
                SortDir = 1
            Else
                SortDir = 0
            End If
        Else
            SortDir = 0
        End If

        Sort_ShopDistance = False
        Sort_ShopLocation = False
        Sort_ShopPrice = False
        ' Only Sort_ShopType is left true, so Color_SRT_Buttons dims the other four buttons.
        Sort_ShopType = True
        Sort_ShopName = False

        Color_SRT_Buttons()

        Sort_ShoppingList()

        Show_ShoppingList()
    End Sub

    ''' <summary>
    ''' Sorts by price, following the same toggle and then the same color, sort and redraw order as
    ''' the other shopping columns.
    ''' </summary>
    Private Sub SRT_Price_Click(sender As Object, e As EventArgs) Handles SRT_Price.Click
        If FRM_Locations.Visible = True Then Exit Sub
        Play_Click()
        If Sort_ShopPrice = True Then
            If SortDir = 0 Then
                SortDir = 1
            Else
                SortDir = 0
            End If
        Else
            SortDir = 0
        End If

        Sort_ShopDistance = False
        Sort_ShopLocation = False
        Sort_ShopPrice = True
        Sort_ShopType = False
        Sort_ShopName = False

        Color_SRT_Buttons()

        Sort_ShoppingList()

        Show_ShoppingList()
    End Sub

    ''' <summary>
    ''' Sorts by location. A repeated click reverses the direction, and a first click sorts with
    ''' SortDir 0.
    ''' </summary>
    Private Sub SRT_Location_Click(sender As Object, e As EventArgs) Handles SRT_Location.Click
        If FRM_Locations.Visible = True Then Exit Sub
        Play_Click()
        If Sort_ShopLocation = True Then
            If SortDir = 0 Then
                SortDir = 1
            Else
                SortDir = 0
            End If
        Else
            SortDir = 0
        End If

        Sort_ShopDistance = False
        Sort_ShopLocation = True
        Sort_ShopPrice = False
        Sort_ShopType = False
        Sort_ShopName = False

        Color_SRT_Buttons()

        Sort_ShoppingList()

        Show_ShoppingList()
    End Sub

    ''' <summary>
    ''' Sorts by distance. As with the other columns, it is ignored while FRM_Locations is visible,
    ''' and repeated clicks flip SortDir.
    ''' </summary>
    Private Sub SRT_Distance_Click(sender As Object, e As EventArgs) Handles SRT_Distance.Click
        If FRM_Locations.Visible = True Then Exit Sub
        Play_Click()
        If Sort_ShopDistance = True Then
            If SortDir = 0 Then
                SortDir = 1
            Else
                SortDir = 0
            End If
        Else
            SortDir = 0
        End If

        Sort_ShopDistance = True
        Sort_ShopLocation = False
        Sort_ShopPrice = False
        Sort_ShopType = False
        Sort_ShopName = False

        Color_SRT_Buttons()

        Sort_ShoppingList()

        Show_ShoppingList()
    End Sub

    ''' <summary>
    ''' Hover-off handler for the shopping sort buttons. The active sort button is never dimmed
    ''' here, which keeps it highlighted.
    ''' </summary>
    Private Sub SORT_MouseLeave(sender As Object, e As EventArgs) Handles SRT_Distance.MouseLeave, _
                                                                            SRT_Location.MouseLeave, _
                                                                            SRT_Price.MouseLeave, _
                                                                            SRT_Type.MouseLeave, _
                                                                            SRT_Name.MouseLeave

        Dim Picbut As Control = CType(sender, Control)

        If FRM_Locations.Visible = True Then Exit Sub

        ' The active button is recognised by its control Name string. Renaming one of these
        ' designer controls would stop it matching, and the button would then be dimmed on
        ' hover-off.
        If Picbut.Name = "SRT_Name" And Sort_ShopName = True Then Exit Sub
        If Picbut.Name = "SRT_Type" And Sort_ShopType = True Then Exit Sub
        If Picbut.Name = "SRT_Price" And Sort_ShopPrice = True Then Exit Sub
        If Picbut.Name = "SRT_Location" And Sort_ShopLocation = True Then Exit Sub
        If Picbut.Name = "SRT_Distance" And Sort_ShopDistance = True Then Exit Sub

        Button_Dehighlight(Picbut)

    End Sub

    ''' <summary>
    ''' Highlights an inactive sort button under the pointer. The active button is skipped, and both
    ''' hover handlers do nothing while the picker is open.
    ''' </summary>
    Private Sub SORT_MouseMove(sender As Object, e As MouseEventArgs) Handles SRT_Distance.MouseMove, _
                                                                                                        SRT_Location.MouseMove, _
                                                                                                        SRT_Price.MouseMove, _
                                                                                                        SRT_Type.MouseMove, _
                                                                                                        SRT_Name.MouseMove

        Dim Picbut As Control = CType(sender, Control)

        If FRM_Locations.Visible = True Then Exit Sub

        If Picbut.Name = "SRT_Name" And Sort_ShopName = True Then Exit Sub
        If Picbut.Name = "SRT_Type" And Sort_ShopType = True Then Exit Sub
        If Picbut.Name = "SRT_Price" And Sort_ShopPrice = True Then Exit Sub
        If Picbut.Name = "SRT_Location" And Sort_ShopLocation = True Then Exit Sub
        If Picbut.Name = "SRT_Distance" And Sort_ShopDistance = True Then Exit Sub

        Button_Highlight(Picbut)

    End Sub

    ''' <summary>
    ''' Applies the same dimming rule to the four location-list sort buttons, using the Sort_SLOC_*
    ''' flags.
    ''' </summary>
    Public Sub Color_SLOC_Buttons()

        If Sort_SLOC_Distance = False Then Button_Dehighlight(SRT_LocDistance)
        If Sort_SLOC_Location = False Then Button_Dehighlight(SRT_LocLoc)
        If Sort_SLOC_Price = False Then Button_Dehighlight(SRT_LocPrice)
        If Sort_SLOC_Date = False Then Button_Dehighlight(SRT_LocDate)

    End Sub

    ''' <summary>
    ''' Sorts the location list by price. It uses the same toggle as the shopping columns but with
    ''' Sort_SLOCDir, and has no FRM_Locations check. SHOP_Count9_Click presets Sort_SLOCDir when it
    ''' opens a row, so if price is already active, the first click after opening a category 4 row
    ''' flips that preset 1 to 0.
    ''' </summary>
    Private Sub SRT_LocPrice_Click(sender As Object, e As EventArgs) Handles SRT_LocPrice.Click
        Play_Click()
        If Sort_SLOC_Price = True Then
            If Sort_SLOCDir = 0 Then
                Sort_SLOCDir = 1
            Else
                Sort_SLOCDir = 0
            End If
        Else
            Sort_SLOCDir = 0
        End If

        Sort_SLOC_Distance = False
        Sort_SLOC_Location = False
        Sort_SLOC_Price = True
        Sort_SLOC_Date = False

        Color_SLOC_Buttons()
        ' The Sort_SLOC_* flags and Sort_SLOCDir are updated before Sort_SLOC_List, and sorting
        ' runs before Show_SLOC_List, so the buttons and the redraw both reflect the new order.
        Sort_SLOC_List()
        Show_SLOC_List()
    End Sub

    ''' <summary>
    ''' Sorts the location list by location. A repeated click flips Sort_SLOCDir, and a first click
    ''' sets it to 0.
    ''' </summary>
    Private Sub SRT_LocLoc_Click(sender As Object, e As EventArgs) Handles SRT_LocLoc.Click
        Play_Click()
        If Sort_SLOC_Location = True Then
            If Sort_SLOCDir = 0 Then
                Sort_SLOCDir = 1
            Else
                Sort_SLOCDir = 0
            End If
        Else
            Sort_SLOCDir = 0
        End If

        Sort_SLOC_Distance = False
        Sort_SLOC_Location = True
        Sort_SLOC_Price = False
        Sort_SLOC_Date = False

        Color_SLOC_Buttons()
        Sort_SLOC_List()
        Show_SLOC_List()
    End Sub

    ''' <summary>
    ''' Sorts the location list by distance, with the same toggle. Sort_SLOC_Distance is then the
    ''' only location flag left true.
    ''' </summary>
    Private Sub SRT_LocDistance_Click(sender As Object, e As EventArgs) Handles SRT_LocDistance.Click
        Play_Click()
        If Sort_SLOC_Distance = True Then
            If Sort_SLOCDir = 0 Then
                Sort_SLOCDir = 1
            Else
                Sort_SLOCDir = 0
            End If
        Else
            Sort_SLOCDir = 0
        End If

        Sort_SLOC_Distance = True
        Sort_SLOC_Location = False
        Sort_SLOC_Price = False
        Sort_SLOC_Date = False

        Color_SLOC_Buttons()
        Sort_SLOC_List()
        Show_SLOC_List()
    End Sub

    ''' <summary>
    ''' Sorts the location list by date. The flags are assigned in a different order here, but the
    ''' result is the same: only Sort_SLOC_Date is true.
    ''' </summary>
    Private Sub SRT_LocDate_Click(sender As Object, e As EventArgs) Handles SRT_LocDate.Click
        Play_Click()
        If Sort_SLOC_Date = True Then
            If Sort_SLOCDir = 0 Then
                Sort_SLOCDir = 1
            Else
                Sort_SLOCDir = 0
            End If
        Else
            Sort_SLOCDir = 0
        End If

        Sort_SLOC_Date = True
        Sort_SLOC_Distance = False
        Sort_SLOC_Location = False
        Sort_SLOC_Price = False

        Color_SLOC_Buttons()
        Sort_SLOC_List()
        Show_SLOC_List()
    End Sub

    ''' <summary>
    ''' Hover-off handler for the location sort buttons. Like SORT_MouseLeave it never dims the
    ''' active button, but it has no FRM_Locations test.
    ''' </summary>
    Private Sub SLOC_MouseLeave(sender As Object, e As EventArgs) Handles SRT_LocPrice.MouseLeave, _
                                                                            SRT_LocLoc.MouseLeave, _
                                                                            SRT_LocDistance.MouseLeave, _
                                                                            SRT_LocDate.MouseLeave

        Dim Picbut As Control = CType(sender, Control)

        ' The active button is matched by its Name string, so these literals must match the
        ' designer control names.
        If Picbut.Name = "SRT_LocPrice" And Sort_SLOC_Price = True Then Exit Sub
        If Picbut.Name = "SRT_LocLoc" And Sort_SLOC_Location = True Then Exit Sub
        If Picbut.Name = "SRT_LocDistance" And Sort_SLOC_Distance = True Then Exit Sub
        If Picbut.Name = "SRT_LocDate" And Sort_SLOC_Date = True Then Exit Sub

        Button_Dehighlight(Picbut)

    End Sub


    ''' <summary>
    ''' Highlights an inactive location sort button under the pointer, and skips the active button
    ''' in the same way as SORT_MouseMove.
    ''' </summary>
    Private Sub SLOC_MouseMove(sender As Object, e As MouseEventArgs) Handles SRT_LocPrice.MouseMove, _
                                                                                                        SRT_LocLoc.MouseMove, _
                                                                                                        SRT_LocDistance.MouseMove, _
                                                                                                        SRT_LocDate.MouseMove

        Dim Picbut As Control = CType(sender, Control)

        If Picbut.Name = "SRT_LocPrice" And Sort_SLOC_Price = True Then Exit Sub
        If Picbut.Name = "SRT_LocLoc" And Sort_SLOC_Location = True Then Exit Sub
        If Picbut.Name = "SRT_LocDistance" And Sort_SLOC_Distance = True Then Exit Sub
        If Picbut.Name = "SRT_LocDate" And Sort_SLOC_Date = True Then Exit Sub

        Button_Highlight(Picbut)

    End Sub

    ''' <summary>
    ''' Clicking any cell of a location row copies that location into the stored shopping entry of
    ''' the item whose picker is open, closes the picker, and re-sorts and redraws the shopping
    ''' list.
    ''' </summary>
    Private Sub SLOC_Icon9_Click(sender As Object, e As EventArgs) Handles SLOC_Icon9.Click, _
                                                                            SLOC_Icon8.Click, _
                                                                            SLOC_Icon7.Click, _
                                                                            SLOC_Icon6.Click, _
                                                                            SLOC_Icon5.Click, _
                                                                            SLOC_Icon4.Click, _
                                                                            SLOC_Icon3.Click, _
                                                                            SLOC_Icon2.Click, _
                                                                            SLOC_Icon1.Click, _
                                                                            SLOC_Location9.Click, _
                                                                            SLOC_Location8.Click, _
                                                                            SLOC_Location7.Click, _
                                                                            SLOC_Location6.Click, _
                                                                            SLOC_Location5.Click, _
                                                                            SLOC_Location4.Click, _
                                                                            SLOC_Location3.Click, _
                                                                            SLOC_Location2.Click, _
                                                                            SLOC_Location1.Click, _
                                                                            SLOC_Price9.Click, _
                                                                            SLOC_Price8.Click, _
                                                                            SLOC_Price7.Click, _
                                                                            SLOC_Price6.Click, _
                                                                            SLOC_Price5.Click, _
                                                                            SLOC_Price4.Click, _
                                                                            SLOC_Price3.Click, _
                                                                            SLOC_Price2.Click, _
                                                                            SLOC_Price1.Click, _
                                                                            SLOC_DistanceLS9.Click, _
                                                                            SLOC_DistanceLS8.Click, _
                                                                            SLOC_DistanceLS7.Click, _
                                                                            SLOC_DistanceLS6.Click, _
                                                                            SLOC_DistanceLS5.Click, _
                                                                            SLOC_DistanceLS4.Click, _
                                                                            SLOC_DistanceLS3.Click, _
                                                                            SLOC_DistanceLS2.Click, _
                                                                            SLOC_DistanceLS1.Click, _
                                                                            SLOC_DistanceLY9.Click, _
                                                                            SLOC_DistanceLY8.Click, _
                                                                            SLOC_DistanceLY7.Click, _
                                                                            SLOC_DistanceLY6.Click, _
                                                                            SLOC_DistanceLY5.Click, _
                                                                            SLOC_DistanceLY4.Click, _
                                                                            SLOC_DistanceLY3.Click, _
                                                                            SLOC_DistanceLY2.Click, _
                                                                            SLOC_DistanceLY1.Click


        Dim ShowID As Long
        Dim BarValue, ItemCount, ItemID As Integer
        Dim Picbut As Control = CType(sender, Control)

        ' The screen row digit plus SB_SLOC.Value, minus one, gives the 0-based Ar_FTRItemLoc row.
        ' For example, SLOC_Price2 with offset 3 reads row 4.
        ShowID = Val(Strings.Right(Picbut.Name, 1))

        BarValue = SB_SLOC.Value

        ' check if data is present
        If Ar_FTRItemLoc(ShowID + BarValue - 1, 1) = 0 Then Exit Sub

        ' The picker is hidden only after the data check above, so a click on an empty location
        ' row leaves it open.
        FRM_Locations.Visible = False

        ' identify the Shopping List ID
        For ItemCount = 1 To AzShopping
            ' Ar_FTRShopping rows are 0-based (hence RowID - 1), while Ar_Shopping rows run from 1
            ' to AzShopping. Columns 1 and 2 (category and item id) link the two. If nothing
            ' matches, ItemID keeps its default of 0.
            If Ar_FTRShopping(RowID - 1, 1) = Ar_Shopping(ItemCount, 1) And Ar_FTRShopping(RowID - 1, 2) = Ar_Shopping(ItemCount, 2) Then
                ' The loop stops at the first Ar_Shopping row that matches.
                ItemID = ItemCount
                Exit For
            End If
        Next

        ' if NewDest is a Shop overwrite Shop Data
        If Ar_Shopping(ItemID, 1) < 4 Then
            ' For categories below 4, location columns 1 to 4 go to item columns 7 to 10, and item
            ' columns 11 to 14 are emptied. Column 15 takes location column 9, column 16 is set to
            ' 0, and column 17 takes location column 11. For example, a location row holding 350
            ' in column 9 leaves item column 15 at 350.
            Ar_Shopping(ItemID, 7) = Ar_FTRItemLoc(ShowID + BarValue - 1, 1)
            Ar_Shopping(ItemID, 8) = Ar_FTRItemLoc(ShowID + BarValue - 1, 2)
            Ar_Shopping(ItemID, 9) = Ar_FTRItemLoc(ShowID + BarValue - 1, 3)
            Ar_Shopping(ItemID, 10) = Ar_FTRItemLoc(ShowID + BarValue - 1, 4)
            Ar_Shopping(ItemID, 11) = 0
            Ar_Shopping(ItemID, 12) = ""
            Ar_Shopping(ItemID, 13) = 0
            Ar_Shopping(ItemID, 14) = ""
            Ar_Shopping(ItemID, 15) = Ar_FTRItemLoc(ShowID + BarValue - 1, 9)
            Ar_Shopping(ItemID, 16) = 0
            Ar_Shopping(ItemID, 17) = Ar_FTRItemLoc(ShowID + BarValue - 1, 11)
        Else
            ' For category 4 or above, item column 4 is overwritten from location column 12, and
            ' columns 7 and 8 come from location columns 1 and 2. Columns 9 and 10 are emptied,
            ' and columns 11 to 14 follow the two conditional copies below.
            Ar_Shopping(ItemID, 4) = Ar_FTRItemLoc(ShowID + BarValue - 1, 12)
            Ar_Shopping(ItemID, 7) = Ar_FTRItemLoc(ShowID + BarValue - 1, 1)
            Ar_Shopping(ItemID, 8) = Ar_FTRItemLoc(ShowID + BarValue - 1, 2)
            Ar_Shopping(ItemID, 9) = 0
            Ar_Shopping(ItemID, 10) = ""
            ' This test reads the clicked row of the location list, so that row decides whether
            ' location columns 5 and 6 are copied. When it holds 0 there, columns 11 and 12 of the
            ' stored item are emptied.
            If Not Ar_FTRItemLoc(ShowID + BarValue - 1, 5) = 0 Then
                Ar_Shopping(ItemID, 11) = Ar_FTRItemLoc(ShowID + BarValue - 1, 5)
                Ar_Shopping(ItemID, 12) = Ar_FTRItemLoc(ShowID + BarValue - 1, 6)
            Else
                Ar_Shopping(ItemID, 11) = 0
                Ar_Shopping(ItemID, 12) = ""
            End If
            ' Same rule for location columns 7 and 8: the clicked row of Ar_FTRItemLoc decides, and
            ' a 0 there empties columns 13 and 14 of the stored item.
            If Not Ar_FTRItemLoc(ShowID + BarValue - 1, 7) = 0 Then
                Ar_Shopping(ItemID, 13) = Ar_FTRItemLoc(ShowID + BarValue - 1, 7)
                Ar_Shopping(ItemID, 14) = Ar_FTRItemLoc(ShowID + BarValue - 1, 8)
            Else
                Ar_Shopping(ItemID, 13) = 0
                Ar_Shopping(ItemID, 14) = ""
            End If

            ' Columns 15 to 17 are filled the same way as in the shop branch: location column 9,
            ' then 0, then location column 11.
            Ar_Shopping(ItemID, 15) = Ar_FTRItemLoc(ShowID + BarValue - 1, 9)
            Ar_Shopping(ItemID, 16) = 0
            Ar_Shopping(ItemID, 17) = Ar_FTRItemLoc(ShowID + BarValue - 1, 11)

        End If

        ' RowID is cleared, so the next shopping-row click opens a picker instead of matching the
        ' old row and closing it.
        RowID = Nothing

        ' The changed entry is re-sorted and redrawn, and Refresh then paints the form at once.
        Sort_ShoppingList()

        Show_ShoppingList()

        Me.Refresh()

    End Sub

    ''' <summary>
    ''' Leaving a location cell hides SLOC_Highlight when it sits on a different location row.
    ''' Unlike the shopping-row version, this handler has no FRM_Locations test.
    ''' </summary>
    Private Sub SLOC_Icon9_MouseLeave(sender As Object, e As EventArgs) Handles SLOC_Icon9.MouseLeave, _
                                                                                SLOC_Icon8.MouseLeave, _
                                                                                SLOC_Icon7.MouseLeave, _
                                                                                SLOC_Icon6.MouseLeave, _
                                                                                SLOC_Icon5.MouseLeave, _
                                                                                SLOC_Icon4.MouseLeave, _
                                                                                SLOC_Icon3.MouseLeave, _
                                                                                SLOC_Icon2.MouseLeave, _
                                                                                SLOC_Icon1.MouseLeave, _
                                                                                SLOC_Location9.MouseLeave, _
                                                                                SLOC_Location8.MouseLeave, _
                                                                                SLOC_Location7.MouseLeave, _
                                                                                SLOC_Location6.MouseLeave, _
                                                                                SLOC_Location5.MouseLeave, _
                                                                                SLOC_Location4.MouseLeave, _
                                                                                SLOC_Location3.MouseLeave, _
                                                                                SLOC_Location2.MouseLeave, _
                                                                                SLOC_Location1.MouseLeave, _
                                                                                SLOC_Price9.MouseLeave, _
                                                                                SLOC_Price8.MouseLeave, _
                                                                                SLOC_Price7.MouseLeave, _
                                                                                SLOC_Price6.MouseLeave, _
                                                                                SLOC_Price5.MouseLeave, _
                                                                                SLOC_Price4.MouseLeave, _
                                                                                SLOC_Price3.MouseLeave, _
                                                                                SLOC_Price2.MouseLeave, _
                                                                                SLOC_Price1.MouseLeave, _
                                                                                SLOC_DistanceLS9.MouseLeave, _
                                                                                SLOC_DistanceLS8.MouseLeave, _
                                                                                SLOC_DistanceLS7.MouseLeave, _
                                                                                SLOC_DistanceLS6.MouseLeave, _
                                                                                SLOC_DistanceLS5.MouseLeave, _
                                                                                SLOC_DistanceLS4.MouseLeave, _
                                                                                SLOC_DistanceLS3.MouseLeave, _
                                                                                SLOC_DistanceLS2.MouseLeave, _
                                                                                SLOC_DistanceLS1.MouseLeave, _
                                                                                SLOC_DistanceLY9.MouseLeave, _
                                                                                SLOC_DistanceLY8.MouseLeave, _
                                                                                SLOC_DistanceLY7.MouseLeave, _
                                                                                SLOC_DistanceLY6.MouseLeave, _
                                                                                SLOC_DistanceLY5.MouseLeave, _
                                                                                SLOC_DistanceLY4.MouseLeave, _
                                                                                SLOC_DistanceLY3.MouseLeave, _
                                                                                SLOC_DistanceLY2.MouseLeave, _
                                                                                SLOC_DistanceLY1.MouseLeave

        Dim Picbut As Control = CType(sender, Control)
        Dim ShowID As Long
        Dim Ar_conIcon As Control()
        Dim SLOCIcon As Control

        ShowID = Val(Strings.Right(Picbut.Name, 1))

        ' Controls.Find searches nested containers for SLOC_Icon plus the row digit. Element 0
        ' must exist for every digit used in these control names.
        Ar_conIcon = Me.Controls.Find("SLOC_Icon" & ShowID, True)

        SLOCIcon = Ar_conIcon(0)

        ' The same 2-pixel offset rule as SHOP_Highlight applies here: Top equal to the icon's Top
        ' - 2 means the highlight is on this row and stays. Hiding it resets Top to 0.
        If Not SLOC_Highlight.Top = SLOCIcon.Top - 2 Then
            SLOC_Highlight.Visible = False
            SLOC_Highlight.Top = 0
        End If

    End Sub

End Class
