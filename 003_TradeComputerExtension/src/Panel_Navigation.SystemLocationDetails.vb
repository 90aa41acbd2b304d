' Handles the navigation panel's scrolling list of nine location rows and the detail pane that
' opens for one of them. Each row's picture, name and value controls share click, hover and leave
' handlers, which take the row number from the last character of the sender's name and add the
' scrollbar offset to reach an entry in ArLOC. Scrolling by bar or wheel redraws the list through
' Update_LocList, in mode 0 or 1 depending on SSD_BTN_InnerLocs' colour. SSD_Loc_Details fills the
' pane from Ar_DBRegMarkets or Ar_DBStore, or shows the notes view, according to the entry's kind
' in ArLOC column 6, and sets the shared LocationID and StationID fields.
Imports System.Runtime.InteropServices
Partial Public Class Panel_Navigation
    Inherits System.Windows.Forms.Form

#Disable Warning BC42105 ' Die Funktion kann keinen Wert zurückgeben, weil sie nicht alle Codepfade zu einem Rückgabewert führt.
#Disable Warning BC42105 ' Die Funktion kann keinen Wert zurückgeben, weil sie nicht alle Codepfade zu einem Rückgabewert führt.

#Disable Warning BC42105 ' Die Funktion kann keinen Wert zurückgeben, weil sie nicht alle Codepfade zu einem Rückgabewert führt.


#Disable Warning BC42105 ' Die Funktion kann keinen Wert zurückgeben, weil sie nicht alle Codepfade zu einem Rückgabewert führt.
#Disable Warning BC42105 ' Die Funktion kann keinen Wert zurückgeben, weil sie nicht alle Codepfade zu einem Rückgabewert führt.
    ''' <summary>
    ''' One click handler serves all 27 row controls, so every part of a row opens the same entry.
    ''' </summary>
    Private Sub SSD_Loc1_Click(sender As Object, e As EventArgs) Handles _
        SSD_PIC_Loc1.Click, SSD_PIC_Loc2.Click, SSD_PIC_Loc3.Click, SSD_PIC_Loc4.Click, SSD_PIC_Loc5.Click, SSD_PIC_Loc6.Click, SSD_PIC_Loc7.Click, SSD_Value_Loc1.Click, SSD_Value_Loc2.Click, SSD_Value_Loc3.Click, SSD_Value_Loc4.Click, SSD_Value_Loc5.Click, SSD_Value_Loc6.Click, SSD_Value_Loc7.Click, SSD_Value_LS1.Click, SSD_Value_LS2.Click, SSD_Value_LS3.Click, SSD_Value_LS4.Click, SSD_Value_LS5.Click, SSD_Value_LS6.Click, SSD_Value_LS7.Click _
        , SSD_PIC_Loc8.Click, SSD_PIC_Loc9.Click, SSD_Value_Loc8.Click, SSD_Value_Loc9.Click, SSD_Value_LS8.Click, SSD_Value_LS9.Click

        Dim LocCount As Long
        ' Val of the last name character gives the visible row 1 to 9; SSD_PIC_Loc3,
        ' SSD_Value_Loc3 and SSD_Value_LS3 all yield 3, which only works while rows stay
        ' single-digit.
        LocCount = Val(Strings.Right((CType(sender, Control).Name), 1))
        ' While the trade range button shows the please-wait text the list is being rebuilt, so
        ' SSD_RowID is left unchanged.
        If BTN_TradeRange.Text = CL_PleaseWait Then Exit Sub
        ' Visible row plus scrollbar offset gives the ArLOC index; clicking row 4 with the bar at
        ' 10 opens entry 14.
        SSD_RowID = LocCount + SSD_SB_Locs.Value
        ' Details open only while SSD_BTN_InnerLocs carries VELRELIN_Color.
        If SSD_BTN_InnerLocs.BackColor = VELRELIN_Color Then SSD_Loc_Details(SSD_RowID)


#Disable Warning BC42105 ' Die Funktion kann keinen Wert zurückgeben, weil sie nicht alle Codepfade zu einem Rückgabewert führt.
    End Sub

    Private Sub SSD_Loc1_MouseLeave(sender As Object, e As EventArgs) Handles _
        SSD_PIC_Loc1.MouseLeave, SSD_PIC_Loc2.MouseLeave, SSD_PIC_Loc3.MouseLeave, SSD_PIC_Loc4.MouseLeave, SSD_PIC_Loc5.MouseLeave, SSD_PIC_Loc6.MouseLeave, SSD_PIC_Loc7.MouseLeave, SSD_Value_Loc1.MouseLeave, SSD_Value_Loc2.MouseLeave, SSD_Value_Loc3.MouseLeave, SSD_Value_Loc4.MouseLeave, SSD_Value_Loc5.MouseLeave, SSD_Value_Loc6.MouseLeave, SSD_Value_Loc7.MouseLeave, SSD_Value_LS1.MouseLeave, SSD_Value_LS2.MouseLeave, SSD_Value_LS3.MouseLeave, SSD_Value_LS4.MouseLeave, SSD_Value_LS5.MouseLeave, SSD_Value_LS6.MouseLeave, SSD_Value_LS7.MouseLeave _
        , SSD_PIC_Loc8.MouseLeave, SSD_PIC_Loc9.MouseLeave, SSD_Value_Loc8.MouseLeave, SSD_Value_Loc9.MouseLeave, SSD_Value_LS8.MouseLeave, SSD_Value_LS9.MouseLeave

        Dim LocCount As Long, LocCtrl() As Control
        LocCount = Val(Strings.Right((CType(sender, Control).Name), 1))
        LocCtrl = Me.Controls.Find("SSD_Value_Loc" & LocCount, True)
        ' The highlight sits 2 pixels above the row's value label, so this compares against that
        ' offset; it is hidden only when it is not on the row being left.
        If Not SSD_HighLightRow.Top = LocCtrl(0).Top - 2 Then
            SSD_HighLightRow.Visible = False
            ' Resetting Top to 0 makes the next MouseMove see a mismatch and reposition the
            ' highlight.
            SSD_HighLightRow.Top = 0
        End If

    End Sub

    Private Sub SSD_Loc1_MouseMove(sender As Object, e As MouseEventArgs) Handles _
        SSD_PIC_Loc1.MouseMove, SSD_PIC_Loc2.MouseMove, SSD_PIC_Loc3.MouseMove, SSD_PIC_Loc4.MouseMove, SSD_PIC_Loc5.MouseMove, SSD_PIC_Loc6.MouseMove, SSD_PIC_Loc7.MouseMove, SSD_Value_Loc1.MouseMove, SSD_Value_Loc2.MouseMove, SSD_Value_Loc3.MouseMove, SSD_Value_Loc4.MouseMove, SSD_Value_Loc5.MouseMove, SSD_Value_Loc6.MouseMove, SSD_Value_Loc7.MouseMove, SSD_Value_LS1.MouseMove, SSD_Value_LS2.MouseMove, SSD_Value_LS3.MouseMove, SSD_Value_LS4.MouseMove, SSD_Value_LS5.MouseMove, SSD_Value_LS6.MouseMove, SSD_Value_LS7.MouseMove _
        , SSD_PIC_Loc8.MouseMove, SSD_PIC_Loc9.MouseMove, SSD_Value_Loc8.MouseMove, SSD_Value_Loc9.MouseMove, SSD_Value_LS8.MouseMove, SSD_Value_LS9.MouseMove
        Dim LocCount As Long
        LocCount = Val(Strings.Right((CType(sender, Control).Name), 1))
        Dim LocCtrl() As Control = Me.Controls.Find("SSD_Value_Loc" & LocCount, True)
        ' Checking the current position first means the sound plays and the frame moves once per
        ' row entered, not on every mouse move inside it.
        If Not SSD_HighLightRow.Top = LocCtrl(0).Top - 2 Then
            Call Play_List()
            ' The frame is drawn 2 pixels around the value label on each side, hence Left minus 2
            ' and Width plus 4.
            SSD_HighLightRow.Top = LocCtrl(0).Top - 2
            SSD_HighLightRow.Left = LocCtrl(0).Left - 2
            SSD_HighLightRow.Width = LocCtrl(0).Width + 4
            SSD_HighLightRow.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Any scrollbar movement redraws the nine rows from the new offset; mode 0 is used while the
    ''' inner-locations button carries VELRELIN_Color, mode 1 otherwise.
    ''' </summary>
    Private Sub SSD_Scrollbar_Scroll(sender As Object, e As ScrollEventArgs) Handles SSD_SB_Locs.Scroll

        If BTN_TradeRange.Text = CL_PleaseWait Then Exit Sub
        If SSD_BTN_InnerLocs.BackColor = VELRELIN_Color Then
            Call Update_LocList(0)
        Else
            Call Update_LocList(1)
        End If

    End Sub

    ''' <summary>
    ''' Wheel events on FRM_SSD move the list by exactly one row per event, whatever the wheel
    ''' delta.
    ''' </summary>
    Private Sub SSD_Loc1_MouseWheel(sender As Object, e As MouseEventArgs) Handles FRM_SSD.MouseWheel

        If BTN_TradeRange.Text = CL_PleaseWait Then Exit Sub
        If Not SSD_SB_Locs.Enabled Then Exit Sub
        ' Dividing by -120 turns one notch down (Delta -120) into +1 and one notch up into -1.
        Dim MouseEvent As Integer = CInt(e.Delta / -120)
        Dim CurrentVal As Long = SSD_SB_Locs.Value
        If e.Delta < 0 Then
            ' Both the full notch count and a single step must fit; with Value at Maximum-1 a
            ' Delta of -240 gives 2 and exits, although one step would fit.
            If CurrentVal + MouseEvent > SSD_SB_Locs.Maximum Then Exit Sub
            If CurrentVal + 1 > SSD_SB_Locs.Maximum Then Exit Sub
            SSD_SB_Locs.Value += 1
        End If
        If e.Delta > 0 Then
            If CurrentVal + MouseEvent < SSD_SB_Locs.Minimum Then Exit Sub
            If CurrentVal - 1 < SSD_SB_Locs.Minimum Then Exit Sub
            SSD_SB_Locs.Value -= 1
        End If
        ' This redraw also runs when Delta is 0 and the value did not change.
        If SSD_BTN_InnerLocs.BackColor = VELRELIN_Color Then
            Call Update_LocList(0)
        Else
            Call Update_LocList(1)
        End If


    End Sub

    ''' <summary>
    ''' Closing the detail pane swaps it back for the notes frame.
    ''' </summary>
    Private Sub SSD_Location_close_Click(sender As Object, e As EventArgs) Handles SSD_Location_close.Click

        Call Play_Click()
        FRM_SSD_Location.Visible = False

        FRM_SSD_Notes.Visible = True
        Me.Refresh()

    End Sub

#Disable Warning BC42105 ' Die Funktion kann keinen Wert zurückgeben, weil sie nicht alle Codepfade zu einem Rückgabewert führt.
#Disable Warning BC42105 ' Die Funktion kann keinen Wert zurückgeben, weil sie nicht alle Codepfade zu einem Rückgabewert führt.
    ''' <summary>
    ''' Fills the detail pane for ArLOC entry LocID; column 6 selects the kind, and a value other
    ''' than 1, 2 or 3 leaves the pane cleared with all service icons hidden.
    ''' </summary>
    Public Sub SSD_Loc_Details(ByVal LocID As Long)

        Dim Image As Bitmap = Nothing, i As Integer, ServicePicNo As Integer

        ' Seven slots match the seven service flags checked below, so the slot index can never run
        ' past 6.
        Dim ServicePIC() As PictureBox = {SSD_Service1, SSD_Service2, SSD_Service3, SSD_Service4, SSD_Service5, SSD_Service6, SSD_Service7}


        Call Play_Click()
        ' Every call starts from a cleared frame with no service icons or delete button, so
        ' nothing from the previously shown entry remains.
        Call Clear_Details_Frame()
        SSD_BTN_DeleteUnregistered.Visible = False
        For i = 0 To 6
            ServicePIC(i).Visible = False
        Next
        ' Kind 1 reads a market record: ArLOC column 1 is the row in Ar_DBRegMarkets, and
        ' LocationID is zeroed so only StationID refers to the record.
        If ArLOC(LocID, 6) = 1 Then
            FRM_SSD.Visible = True
            LocationID = 0
            StationID = ArLOC(LocID, 1)
            SSD_Head_Loc_Details.Text = Ar_DBRegMarkets(StationID, 2)
            SSD_TXT_LOC_Row1.Text = CL_Type
            SSD_TXT_LOC_Row2.Text = CL_Eco
            SSD_TXT_LOC_Row3.Text = CheckLang("PAD SIZE")
            SSD_TXT_LOC_Row4.Text = CheckLang("LAST VISIT")
            SSD_TXT_LOC_Row5.Text = CL_Visited
            SSD_TXT_LOC_Row6.Text = CheckLang("SERVICES")
            ' Column 12 of the market indexes Ar_DBType; its column 2 is the type name and column
            ' 3 the pad-size letter.
            SSD_LOC_Value_Row1.Text = Ar_DBType(Ar_DBRegMarkets(StationID, 12), 2)
            ' Column 7 is the first economy and column 8 an optional second; 0 means none, so two
            ' economies show as first/second, one shows alone, and a zero first shows CL_None.
            If Not Ar_DBRegMarkets(StationID, 7) = 0 Then
                If Not Ar_DBRegMarkets(StationID, 8) = 0 Then
                    SSD_LOC_Value_Row2.Text = Ar_DBEconomy(Ar_DBRegMarkets(StationID, 7), 2) & "/" & Ar_DBEconomy(Ar_DBRegMarkets(StationID, 8), 2)
                Else
                    SSD_LOC_Value_Row2.Text = Ar_DBEconomy(Ar_DBRegMarkets(StationID, 7), 2)
                End If
            Else
                SSD_LOC_Value_Row2.Text = CL_None
            End If
            ' Only the letters S, M and L set a pad size; any other letter leaves this row as it
            ' is.
            If Ar_DBType(Ar_DBRegMarkets(StationID, 12), 3) = "S" Then SSD_LOC_Value_Row3.Text = CheckLang("SMALL")
            If Ar_DBType(Ar_DBRegMarkets(StationID, 12), 3) = "M" Then SSD_LOC_Value_Row3.Text = CheckLang("MEDIUM")
            If Ar_DBType(Ar_DBRegMarkets(StationID, 12), 3) = "L" Then SSD_LOC_Value_Row3.Text = CheckLang("LARGE")
            ' Last visit defaults to the no-data text and is replaced only when column 10 is
            ' non-zero, by converting the OLE date number from GetLVisitLoc.
            SSD_LOC_Value_Row4.Text = CL_NoData

            SSD_LOC_Value_Row5.Text = Ar_DBRegMarkets(StationID, 32)
            If Not Ar_DBRegMarkets(StationID, 10) = 0 Then SSD_LOC_Value_Row4.Text = Date.FromOADate(GetLVisitLoc(Ar_DBRegMarkets(StationID, 4), Ar_DBRegMarkets(StationID, 2)))
            SSD_LOC_Value_Row4.Visible = True
            SSD_LOC_Value_Row5.Visible = True

            ' Service icons are packed left to right in the fixed order refuel, repair, rearm,
            ' outfitting, shipyard, black market, broker; ServicePicNo advances only for services
            ' present, so a station with refuel and shipyard fills slots 0 and 1 with no gap.
            If Ar_DBRegMarkets(StationID, 13) = 1 Then
                Image = My.Resources.Service_Refuel
                ServicePIC(ServicePicNo).Image = Image
                ServicePIC(ServicePicNo).BackColor = Color.Black
                ServicePIC(ServicePicNo).Visible = True
                Panel_ToolTip.SetToolTip(ServicePIC(ServicePicNo), CL_Refuel)
                ServicePicNo += 1
            End If
            If Ar_DBRegMarkets(StationID, 15) = 1 Then
                Image = My.Resources.Service_Repair
                ServicePIC(ServicePicNo).Image = Image
                ServicePIC(ServicePicNo).BackColor = Color.Black
                ServicePIC(ServicePicNo).Visible = True
                Panel_ToolTip.SetToolTip(ServicePIC(ServicePicNo), CL_Repair)
                ServicePicNo += 1
            End If
            If Ar_DBRegMarkets(StationID, 14) = 1 Then
                Image = My.Resources.Service_Rearm
                ServicePIC(ServicePicNo).Image = Image
                ServicePIC(ServicePicNo).BackColor = Color.Black
                ServicePIC(ServicePicNo).Visible = True
                Panel_ToolTip.SetToolTip(ServicePIC(ServicePicNo), CL_Rearm)
                ServicePicNo += 1
            End If
            If Ar_DBRegMarkets(StationID, 16) = 1 Then
                Image = My.Resources.Service_Outfit
                ServicePIC(ServicePicNo).Image = Image
                ' Outfitting is the only icon drawn on a silver background.
                ServicePIC(ServicePicNo).BackColor = Color.Silver
                ServicePIC(ServicePicNo).Visible = True
                Panel_ToolTip.SetToolTip(ServicePIC(ServicePicNo), CL_Outfit)
                ServicePicNo += 1
            End If
            If Ar_DBRegMarkets(StationID, 17) = 1 Then
                Image = My.Resources.Shipyard_dark
                ServicePIC(ServicePicNo).Image = Image
                ServicePIC(ServicePicNo).BackColor = Color.Black
                ServicePIC(ServicePicNo).Visible = True
                Panel_ToolTip.SetToolTip(ServicePIC(ServicePicNo), CL_Shipyard)
                ServicePicNo += 1
            End If
            If Ar_DBRegMarkets(StationID, 18) = 1 Then
                Image = My.Resources.Service_BMarket
                ServicePIC(ServicePicNo).Image = Image
                ServicePIC(ServicePicNo).BackColor = Color.Black
                ServicePIC(ServicePicNo).Visible = True
                Panel_ToolTip.SetToolTip(ServicePIC(ServicePicNo), CL_BMarket)
                ServicePicNo += 1
            End If
            If Ar_DBRegMarkets(StationID, 31) = 1 Then
                Image = My.Resources.Service_Broker
                ServicePIC(ServicePicNo).Image = Image
                ServicePIC(ServicePicNo).BackColor = Color.Black
                ServicePIC(ServicePicNo).Visible = True
                Panel_ToolTip.SetToolTip(ServicePIC(ServicePicNo), CL_Broker)
                ServicePicNo += 1
            End If

            ' Saving is set only around the assignment of the stored note, which marks this change
            ' to the notes box as a load rather than an edit.
            Saving = True
            ' A database null note is replaced by an empty string in the array itself, so later
            ' reads of column 22 get a string too.
            If IsDBNull(Ar_DBRegMarkets(StationID, 22)) Then Ar_DBRegMarkets(StationID, 22) = ""
            SSD_LOC_Notes.Text = Ar_DBRegMarkets(StationID, 22)
            Saving = False

            SSD_BTN_LNSave.Visible = False
            FRM_SSD_Location.Visible = True
            ' Column 6 indexes the allegiance image list.
            SSD_LOC_Faction.Image = GFX_AllegianceTypes(Ar_DBRegMarkets(StationID, 6))

            ' Set-destination is hidden when the player is already at this station's body (column
            ' 5) and star (column 3).
            If Current.BodyID = Ar_DBRegMarkets(StationID, 5) And Current.StarID = Ar_DBRegMarkets(StationID, 3) Then

                SSD_BTN_SetDestination.Visible = False
            Else

                SSD_BTN_SetDestination.Visible = True
            End If
            FRM_SSD_Notes.Visible = False
            SSD_BTN_SetBookmark.Visible = True
            ' Bookmarks are stored 1-based; a bookmark of type 3 whose column 5 equals the station
            ' name hides the set-bookmark button, and the first match ends the search.
            For MyCounter As Long = 1 To AzDBBookmarks
                If Ar_DBBookmarks(MyCounter, 3) = 3 And Ar_DBBookmarks(MyCounter, 5) = Ar_DBRegMarkets(StationID, 2) Then
                    SSD_BTN_SetBookmark.Visible = False
                    Exit For
                End If
            Next
            FRM_SSD_Location.Visible = True
        End If

        ' Kind 2 reads a stored location: ArLOC column 1 is the row in Ar_DBStore, StationID is
        ' zeroed, and the sixth label row is hidden because no services are listed.
        If ArLOC(LocID, 6) = 2 Then
            FRM_SSD.Visible = True
            LocationID = ArLOC(LocID, 1)
            StationID = 0
            SSD_Head_Loc_Details.Text = Ar_DBStore(LocationID, 8)
            SSD_TXT_LOC_Row1.Text = CL_Type
            SSD_TXT_LOC_Row2.Text = CheckLang("PLANET")
            SSD_TXT_LOC_Row3.Text = CL_Recorded
            SSD_TXT_LOC_Row4.Text = CheckLang("VISITED")
            SSD_TXT_LOC_Row5.Text = CL_Visits
            SSD_TXT_LOC_Row6.Visible = False
            SSD_LOC_Value_Row1.Text = ArLOC(LocID, 3)
            SSD_LOC_Value_Row2.Text = Ar_DBStore(LocationID, 14)
            ' Column 10 holds the recorded date as an OLE automation number.
            SSD_LOC_Value_Row3.Text = Date.FromOADate(Ar_DBStore(LocationID, 10))
            SSD_LOC_Value_Row4.Text = CL_NoData
            SSD_LOC_Value_Row5.Text = Ar_DBStore(LocationID, 15)
            ' Unlike the market branch, the last visit here is always looked up, with columns 6
            ' and 8 as the keys.
            SSD_LOC_Value_Row4.Text = Date.FromOADate(GetLVisitLoc(Ar_DBStore(LocationID, 6), Ar_DBStore(LocationID, 8)))
            SSD_LOC_Value_Row4.Visible = True
            SSD_LOC_Value_Row5.Visible = True
            If IsDBNull(Ar_DBStore(LocationID, 9)) Then Ar_DBStore(LocationID, 9) = ""
            SSD_LOC_Notes.Text = Ar_DBStore(LocationID, 9)
            SSD_BTN_LNSave.Visible = False
            FRM_SSD_Location.Visible = True
            ' An empty planet name in column 14 gets the generic location icon; otherwise the
            ' planetary picture is loaded from the GFX folder, with backslashes turned into the
            ' platform's path separator.
            If Ar_DBStore(LocationID, 14) = "" Then
                Image = My.Resources.Resources.Location
            Else
                Image = Bitmap.FromFile((AppPath & "\GFX\Misc\Planetary.jpg").Replace("\"c, IO.Path.DirectorySeparatorChar))
            End If

            ' The picture box gets a new Bitmap built from the loaded image rather than the loaded
            ' image itself.
            SSD_LOC_Faction.Image = New Bitmap(Image)


            ' Here the star is column 4 and the body column 5 of the stored location.
            If Current.BodyID = Ar_DBStore(LocationID, 5) And Current.StarID = Ar_DBStore(LocationID, 4) Then
                SSD_BTN_SetDestination.Visible = False
            Else
                SSD_BTN_SetDestination.Visible = True
            End If
            FRM_SSD_Notes.Visible = False
            FRM_SSD_Location.Visible = True
            SSD_BTN_SetBookmark.Visible = False
        End If

        ' Kind 3 has no record to show: both IDs are zeroed, the notes view replaces the detail
        ' pane, and the delete button for unregistered entries is offered.
        If ArLOC(LocID, 6) = 3 Then
            FRM_SSD.Visible = True
            LocationID = 0
            StationID = 0
            FRM_SSD_Location.Visible = False
            FRM_SSD_Notes.Visible = True
            SSD_BTN_SetDestination.Visible = True
            SSD_BTN_DeleteUnregistered.Visible = True
            SSD_BTN_SetBookmark.Visible = False
            Me.Refresh()
        End If


#Disable Warning BC42105 ' Die Funktion kann keinen Wert zurückgeben, weil sie nicht alle Codepfade zu einem Rückgabewert führt.
    End Sub

End Class
