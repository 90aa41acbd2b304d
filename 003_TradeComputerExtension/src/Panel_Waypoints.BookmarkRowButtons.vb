' Handles the six visible bookmark rows of the waypoints form: deleting a bookmark, setting one as
' the destination, scrolling the list, showing a summary popup when the mouse is over a row, and
' switching which bookmark type is listed. Each row's controls end in a digit from 1 to 6, and
' that digit plus the scrollbar value picks the row of Ar_Bookmarks. Column 3 of that array holds
' a type code of 1, 2 or 3, which decides how columns 4 and 5 are resolved into IDs. Changes to
' the list run IMP_Bookmarks (after a delete), then Filter_Bookmarks, then Show_Bookmarks.
Partial Public Class Panel_Waypoints
    Inherits System.Windows.Forms.Form

    Private Sub BTN_Delete_Click(sender As Object, e As System.EventArgs) Handles BTN_Delete1.Click, BTN_Delete2.Click, BTN_Delete3.Click, BTN_Delete4.Click, BTN_Delete5.Click, BTN_Delete6.Click
        Call Play_Click()

        Dim Index As Long
        Dim Num As Integer

        ' The row number is the last character of the button name, so only rows 1 to 9 can be told
        ' apart. For example, with the scrollbar at 4, BTN_Delete2 gives Num 6 and BMSelID 5.
        Index = Val(Strings.Right(CType(sender, Control).Name, 1))
        Num = SB_Bookmarks.Value + Index
        BMSelID = Num - 1

        BookmarkData(1) = Ar_Bookmarks(BMSelID, 1)

        ' If the bookmark being deleted is the current destination (a type 2 location or a type 3
        ' market with the same ID), the destination is switched to the trade destination in manual
        ' mode before the entry is removed.
        If (Ar_Bookmarks(BMSelID, 3) = 2 And ShipDestination.Destination.LocationID = Query_Get_LocationID(Ar_Bookmarks(BMSelID, 4), Ar_Bookmarks(BMSelID, 5))) _
           Or (Ar_Bookmarks(BMSelID, 3) = 3 And ShipDestination.Destination.StationID = Query_Get_MarketID(Ar_Bookmarks(BMSelID, 4), Ar_Bookmarks(BMSelID, 5))) Then
            ShipDestination.Mode.Manual = True
            ShipDestination.Set_Destination_Trade()
            DES_Data_Update()
        End If
        ' After the delete, the array is reloaded, filtered and redrawn in that order, because the
        ' list shown depends on the filtered result.
        DB_Bookmarks_DelEntry()

        IMP_Bookmarks()
        Filter_Bookmarks()
        Show_Bookmarks()

        ' An open navigation panel redraws the details of its selected row, because those details
        ' can show whether an entry is bookmarked. Each ID is 1-based, hence the -1.
        If Panel_Navigation.Visible = True Then

            If Nav_StarSystems = True And AzFTRStarSystems <> 0 And SS_RowID > 0 Then
                Panel_Navigation.Show_SS_Details(Ar_FTRStarSystems(SS_RowID - 1, 1))
            End If

            If Nav_Markets = True And AzFTRMarkets <> 0 And MD_MarketID <> 0 Then
                Panel_Navigation.Show_MD_Details(Ar_FTRMarkets(MD_RowID - 1, 1))
            End If

            If Nav_Locations = True And SL_RowID <> 0 Then
                Panel_Navigation.Show_SL_Details(Ar_FTRLocations(SL_RowID - 1, 1))
            End If

            If Nav_Region = True And RG_RowID <> 0 Then
                Panel_Navigation.Show_SS_Details(Ar_FTRRegion(RG_RowID - 1, 1))
            End If
        End If

    End Sub

    Private Sub BTN_Destination_Click(sender As Object, e As System.EventArgs) Handles BTN_Destination1.Click, BTN_Destination2.Click, BTN_Destination3.Click, BTN_Destination4.Click, BTN_Destination5.Click, BTN_Destination6.Click
        Call Play_Click()

        Dim Index As Long
        Dim Num As Integer
        Dim x As Long

        Index = Val(Strings.Right(CType(sender, Control).Name, 1))
        Num = SB_Bookmarks.Value + Index
        BMSelID = Num - 1
        x = BMSelID

        ' Manual mode is set even if none of the branches below changes the destination.
        ShipDestination.Mode.Manual = True

        ' Each type puts its ID in a different argument of Set_Destination_Manual. Type 1 passes
        ' only the star ID, type 3 the market ID second, and type 2 the location ID third. A
        ' bookmark that matches the current star or location name is skipped.
        If Ar_Bookmarks(x, 3) = 1 AndAlso Ar_Bookmarks(x, 4) <> Current.StarName Then
            ShipDestination.Set_Destination_Manual(Stars_FindID(Ar_Bookmarks(x, 4), 0), 0, 0, 0)
        End If
        If Ar_Bookmarks(x, 3) = 2 AndAlso Ar_Bookmarks(x, 5) <> Current.Locationname Then
            ShipDestination.Set_Destination_Manual(Stars_FindID(Ar_Bookmarks(x, 4), 0), 0, Query_Get_LocationID(Ar_Bookmarks(x, 4), Ar_Bookmarks(x, 5)), 0)
        End If
        If Ar_Bookmarks(x, 3) = 3 AndAlso Ar_Bookmarks(x, 5) <> Current.Locationname Then
            ShipDestination.Set_Destination_Manual(Stars_FindID(Ar_Bookmarks(x, 4), 0), Query_Get_MarketID(Ar_Bookmarks(x, 4), Ar_Bookmarks(x, 5)), 0, 0)
        End If

        Me.Refresh()

    End Sub

    Private Sub SB_Bookmarks_Scroll(sender As Object, e As System.Windows.Forms.ScrollEventArgs) Handles SB_Bookmarks.Scroll
        Show_Bookmarks()
    End Sub

    Private Sub BM_Mousewheel(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles FRM_Bookmarks.MouseWheel
        If SB_Bookmarks.Visible = True Then
            Dim Temp As Integer
            Dim Scroll As Long
            ' Temp is the number of wheel notches with the sign flipped, so one notch down (Delta
            ' -120) gives 1. Whatever Temp is, the scrollbar moves by only one step per event.
            Temp = e.Delta / 120 * -1
            Scroll = SB_Bookmarks.Value
            If e.Delta < 0 Then
                ' A move past Maximum or Minimum exits without redrawing. A Delta of 0 matches
                ' neither branch but still redraws.
                If Scroll + Temp <= SB_Bookmarks.Maximum _
                        AndAlso Scroll + 1 <= SB_Bookmarks.Maximum Then
                    SB_Bookmarks.Value += 1
                Else
                    Exit Sub
                End If
            End If
            If e.Delta > 0 Then
                If Scroll + Temp >= SB_Bookmarks.Minimum _
                        AndAlso Scroll - 1 >= SB_Bookmarks.Minimum Then
                    SB_Bookmarks.Value -= 1
                Else
                    Exit Sub
                End If
            End If
            Show_Bookmarks()
        End If
    End Sub

    Private Sub Highlight_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles _
            System1.MouseMove, System2.MouseMove, System3.MouseMove, System4.MouseMove, System5.MouseMove, System6.MouseMove, _
            MDistance1.MouseMove, MDistance2.MouseMove, MDistance3.MouseMove, MDistance4.MouseMove, MDistance5.MouseMove, MDistance6.MouseMove, _
            Mark1.MouseMove, Mark2.MouseMove, Mark3.MouseMove, Mark4.MouseMove, Mark5.MouseMove, Mark6.MouseMove, _
            Back1.MouseMove, Back2.MouseMove, Back3.MouseMove, Back4.MouseMove, Back5.MouseMove, Back6.MouseMove

        Dim Num As Long
        Dim Ctrl() As Control
        Dim R As Integer

        Num = Val(Strings.Right(CType(sender, Control).Name, 1))

        ' LastRow stops the highlight from being redrawn on every mouse move within the same row.
        ' FRM_Bookmarks_MouseMove resets it to 0.
        If LastRow = Num Then Exit Sub

        LastRow = Num

        Ctrl = Me.Controls.Find("Back" & Num, True)

        ' The highlight frame sits 2 pixels above and to the left of the row's Back control, and
        ' the list sound plays only when it actually moves.
        If Bookmark_Highlight.Top <> Ctrl(0).Top - 2 Then
            Call Play_List()
            Bookmark_Highlight.Top = Ctrl(0).Top - 2
            Bookmark_Highlight.Left = Ctrl(0).Left - 2
            Bookmark_Highlight.Visible = True
            Me.Refresh()
        End If

        ' The summary popup is set up only while FadeIn is False. The first row hovered sets it
        ' True, so this block does not run again on later row changes in this method.
        If FadeIn = False Then
            FadeIn = True

            R = SB_Bookmarks.Value

            Panel_SummaryInfo.Top = Me.Top + FRM_Bookmarks.Top
            ' The popup is placed 5 pixels to the right of this form, or to its left when the test
            ' fails, then moved up if its bottom would go past the screen height.
            If Me.Left - Panel_SummaryInfo.Width < ScreenSize.X Then
                Panel_SummaryInfo.Left = Me.Left + Me.Width + 5
            Else
                Panel_SummaryInfo.Left = Me.Left - Panel_SummaryInfo.Width - 5
            End If

            ' Num + R - 1 is the same array index that the row buttons compute. The type code in
            ' column 3 picks which summary is filled in.
            If Ar_Bookmarks(Num + R - 1, 3) = 1 Then Panel_SummaryInfo.Show_SystemSummary(Stars_FindID(Ar_Bookmarks(Num + R - 1, 4), 0), False)
            If Ar_Bookmarks(Num + R - 1, 3) = 2 Then Panel_SummaryInfo.Show_Location(Query_Get_LocationID(Ar_Bookmarks(Num + R - 1, 4), Ar_Bookmarks(Num + R - 1, 5)))
            If Ar_Bookmarks(Num + R - 1, 3) = 3 Then Panel_SummaryInfo.Show_Market(Query_Get_MarketID(Ar_Bookmarks(Num + R - 1, 4), Ar_Bookmarks(Num + R - 1, 5)), True)

            If Panel_SummaryInfo.Top + Panel_SummaryInfo.Height > ScreenSize.Height Then
                Panel_SummaryInfo.Top = ScreenSize.Height - Panel_SummaryInfo.Height - 5
            End If
            Panel_SummaryInfo.Show()
            Call Play_Highlight()
            ' DoEvents lets the popup paint once before the frame for the matching type is made
            ' visible.
            Application.DoEvents()

            If Ar_Bookmarks(Num + R - 1, 3) = 1 Then Panel_SummaryInfo.FRM_StarSummary.Visible = True
            If Ar_Bookmarks(Num + R - 1, 3) = 2 Then Panel_SummaryInfo.FRM_Locations.Visible = True
            If Ar_Bookmarks(Num + R - 1, 3) = 3 Then Panel_SummaryInfo.FRM_Markets.Visible = True

            Me.Refresh()

        End If

    End Sub

    Private Sub FRM_Bookmarks_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles FRM_Bookmarks.MouseMove
        ' This runs when the mouse is over the frame itself rather than a row control, so leaving
        ' all rows hides the highlight and the popup once.
        If LastRow = 0 Then Exit Sub
        LastRow = 0
        Bookmark_Highlight.Visible = False
        Panel_SummaryInfo.Hide()
        Call ChkEliteProcess()
        Call ED_Activate()
    End Sub

    Private Sub BTN_StarSystems_Click(sender As Object, e As System.EventArgs) Handles BTN_StarSystems.Click
        Call Play_Click()
        ' BMType uses 0 to 2 here, not the 1 to 3 codes in column 3 of Ar_Bookmarks.
        BMType = 0
        SetType()
        Filter_Bookmarks()
        Show_Bookmarks()
    End Sub

    Private Sub BTN_TradeMarkets_Click(sender As Object, e As System.EventArgs) Handles BTN_TradeMarkets.Click
        Call Play_Click()
        BMType = 1
        SetType()
        Filter_Bookmarks()
        Show_Bookmarks()
    End Sub

    Private Sub BTN_Locations_Click(sender As Object, e As System.EventArgs) Handles BTN_Locations.Click
        Call Play_Click()
        BMType = 2
        SetType()
        Filter_Bookmarks()
        Show_Bookmarks()
    End Sub

    ''' <summary>
    ''' All three type buttons are dehighlighted first, so only the button that matches BMType keeps
    ''' the highlight colour.
    ''' </summary>
    Sub SetType()
        Button_Dehighlight(BTN_StarSystems)
        Button_Dehighlight(BTN_TradeMarkets)
        Button_Dehighlight(BTN_Locations)
        If BMType = 0 Then
            BTN_StarSystems.BackColor = VELRELIN_Color
            BTN_StarSystems.ForeColor = Color.Black
        End If
        If BMType = 1 Then
            BTN_TradeMarkets.BackColor = VELRELIN_Color
            BTN_TradeMarkets.ForeColor = Color.Black
        End If
        If BMType = 2 Then
            BTN_Locations.BackColor = VELRELIN_Color
            BTN_Locations.ForeColor = Color.Black
        End If
        Me.Refresh()
    End Sub
End Class
