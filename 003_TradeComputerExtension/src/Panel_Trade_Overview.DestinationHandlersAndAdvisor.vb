' Handles the destination-station side of the trade overview form and builds the trade advisor
' list. Five tab buttons switch between the exports, imports, outfitting, shipyard and notes
' frames, and they do nothing while no destination station is set. The export and import frames
' each show ten commodity rows whose labels share one hover highlight bar, and clicking a row
' loads that commodity into the FM market view through Calc_FMarket, Sort_FMarket and
' Show_FMarket. Notes are edited in place, stored in column 22 of Ar_DBRegMarkets and passed on to
' AddData_MarketData and DB_RegMarkets_ModEntry. Trade_Advisor picks a start and end market, then
' runs Calc_Trade_Advisor, Sort_Trade_Advisor and Show_Trade_Advisor in that order, passing data
' through Table_Advisor, Ar_TA and AzTA.
Partial Public Class Panel_Trade_Overview
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Hover handler for the four import sort headers. A header is left alone when its back colour
    ''' already equals VELRELIN_Color or when its matching DES_SRT_Import_ flag is set, so only
    ''' inactive headers get Button_Highlight; the empty branches exist just to skip those cases.
    ''' </summary>
    Private Sub DES_Imports_SRT_MouseMove(sender As Object, e As MouseEventArgs) Handles DES_Imports_SRT_Name.MouseMove, DES_Imports_SRT_Price.MouseMove, DES_Imports_SRT_Stock.MouseMove, DES_Imports_SRT_Balance.MouseMove
        Dim DES_Buttons As Control = sender
        If DES_Buttons.BackColor = VELRELIN_Color Then
        ElseIf DES_Buttons.Name = "DES_Imports_SRT_Name" And DES_SRT_Import_Name Then
        ElseIf DES_Buttons.Name = "DES_Imports_SRT_Balance" And DES_SRT_Import_Balance Then
        ElseIf DES_Buttons.Name = "DES_Imports_SRT_Price" And DES_SRT_Import_Price Then
        ElseIf DES_Buttons.Name = "DES_Imports_SRT_Stock" And DES_SRT_Import_Stock Then
        Else
            Button_Highlight(sender)
        End If
    End Sub

    ''' <summary>
    ''' Wheel scrolling for the exports frame, active only while DES_SB_Export is enabled; whatever
    ''' the Delta size, Value moves by at most one per event.
    ''' </summary>
    Private Sub FRM_DES_Exports_MouseWheel(sender As Object, e As MouseEventArgs) Handles FRM_DES_Exports.MouseWheel
        Dim X As Integer
        If DES_SB_Export.Enabled Then
            ' X counts notches with wheel-down as positive: Delta -120 gives 1 and Delta +120
            ' gives -1. The Integer assignment rounds the division result.
            X = e.Delta / -120
            Dim Y As Long
            Y = DES_SB_Export.Value
            If e.Delta < 0 Then
                ' Both the notch count and a single step are checked against Maximum; with Delta
                ' -240 (X = 2) and Value one below Maximum, the first test exits and the value
                ' stays where it is.
                If Y + X > DES_SB_Export.Maximum Then
                    Exit Sub
                ElseIf Y + 1 > DES_SB_Export.Maximum Then
                    Exit Sub
                Else
                    DES_SB_Export.Value += 1
                End If
            End If
            If e.Delta > 0 Then
                If Y + X < DES_SB_Export.Minimum Then
                    Exit Sub
                ElseIf Y - 1 < DES_SB_Export.Minimum Then
                    Exit Sub
                Else
                    DES_SB_Export.Value -= 1
                End If
            End If
            ' Setting Value in code does not raise the Scroll event, so the list is redrawn here;
            ' the exits above skip this redraw because the value did not change.
            Show_DES_Exports()
        End If
    End Sub
    ''' <summary>
    ''' User drags and arrow clicks on the bar arrive here and redraw the list for the new Value.
    ''' </summary>
    Private Sub DES_SB_Export_Scroll(sender As Object, e As ScrollEventArgs) Handles DES_SB_Export.Scroll
        Show_DES_Exports()
    End Sub
    ''' <summary>
    ''' Same one-step wheel scrolling as the exports frame, applied to DES_SB_Import and
    ''' Show_DES_Imports.
    ''' </summary>
    Private Sub FRM_DES_Imports_MouseWheel(sender As Object, e As MouseEventArgs) Handles FRM_DES_Imports.MouseWheel
        Dim X As Integer
        If DES_SB_Import.Enabled Then
            X = e.Delta / -120
            Dim Y As Long
            Y = DES_SB_Import.Value
            If e.Delta < 0 Then
                If Y + X > DES_SB_Import.Maximum Then
                    Exit Sub
                ElseIf Y + 1 > DES_SB_Import.Maximum Then
                    Exit Sub
                Else
                    DES_SB_Import.Value += 1
                End If
            End If
            If e.Delta > 0 Then
                If Y + X < DES_SB_Import.Minimum Then
                    Exit Sub
                ElseIf Y - 1 < DES_SB_Import.Minimum Then
                    Exit Sub
                Else
                    DES_SB_Import.Value -= 1
                End If
            End If
            Show_DES_Imports()
        End If
    End Sub
    Private Sub DES_SB_Import_Scroll(sender As Object, e As ScrollEventArgs) Handles DES_SB_Import.Scroll
        Show_DES_Imports()
    End Sub
    ''' <summary>
    ''' A StationID of 0 means no destination is set, and the click is ignored. Otherwise every
    ''' destination frame is hidden, the other four tab buttons lose their highlight and only this
    ''' frame is shown; the clicked button keeps the highlight it got on hover because the
    ''' MouseLeave handler below skips a button whose frame is visible.
    ''' </summary>
    Private Sub BTN_DES_Exports_Click(sender As Object, e As EventArgs) Handles BTN_DES_Exports.Click
        If ShipDestination.Destination.StationID = 0 Then
        Else
            Play_Click()
            Hide_DES_Frames()
            Button_Dehighlight(BTN_DES_Imports)
            Button_Dehighlight(BTN_DES_Outfitting)
            Button_Dehighlight(BTN_DES_Shipyard)
            Button_Dehighlight(BTN_DES_Notes)
            FRM_DES_Exports.Visible = True
            Refresh()
        End If
    End Sub
    ''' <summary>
    ''' Same tab switch as the exports button, for the imports frame.
    ''' </summary>
    Private Sub BTN_DES_Imports_Click(sender As Object, e As EventArgs) Handles BTN_DES_Imports.Click
        If ShipDestination.Destination.StationID = 0 Then
        Else
            Play_Click()
            Hide_DES_Frames()
            Button_Dehighlight(BTN_DES_Exports)
            Button_Dehighlight(BTN_DES_Outfitting)
            Button_Dehighlight(BTN_DES_Shipyard)
            Button_Dehighlight(BTN_DES_Notes)
            FRM_DES_Imports.Visible = True
            Refresh()
        End If
    End Sub
    ''' <summary>
    ''' Same tab switch, for the outfitting frame.
    ''' </summary>
    Private Sub BTN_DES_Outfitting_Click(sender As Object, e As EventArgs) Handles BTN_DES_Outfitting.Click
        If ShipDestination.Destination.StationID = 0 Then
        Else
            Play_Click()
            Hide_DES_Frames()
            Button_Dehighlight(BTN_DES_Imports)
            Button_Dehighlight(BTN_DES_Exports)
            Button_Dehighlight(BTN_DES_Shipyard)
            Button_Dehighlight(BTN_DES_Notes)
            FRM_DES_Outfitting.Visible = True
            Refresh()
        End If
    End Sub
    ''' <summary>
    ''' Same tab switch, for the shipyard frame.
    ''' </summary>
    Private Sub BTN_DES_Shipyard_Click_1(sender As Object, e As EventArgs) Handles BTN_DES_Shipyard.Click
        If ShipDestination.Destination.StationID = 0 Then
        Else
            Play_Click()
            Hide_DES_Frames()
            Button_Dehighlight(BTN_DES_Imports)
            Button_Dehighlight(BTN_DES_Outfitting)
            Button_Dehighlight(BTN_DES_Exports)
            Button_Dehighlight(BTN_DES_Notes)
            FRM_DES_Shipyard.Visible = True
            Refresh()
        End If
    End Sub
    Private Sub BTN_DES_Notes_Click(sender As Object, e As EventArgs) Handles BTN_DES_Notes.Click
        If ShipDestination.Destination.StationID = 0 Then
        Else
            Play_Click()
            Hide_DES_Frames()
            Button_Dehighlight(BTN_DES_Imports)
            Button_Dehighlight(BTN_DES_Outfitting)
            Button_Dehighlight(BTN_DES_Shipyard)
            Button_Dehighlight(BTN_DES_Exports)
            FRM_DES_Notes.Visible = True
            ' Focus goes to the note box so typing can start at once; its KeyPress handler saves
            ' on a line-feed character.
            DES_Note.Focus()
            Refresh()
        End If
    End Sub
    ''' <summary>
    ''' Hover highlight for the five tab buttons, suppressed without a destination and when the
    ''' button already shows VELRELIN_Color.
    ''' </summary>
    Private Sub DETAILS_BUTTONS_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs) Handles BTN_DES_Notes.MouseMove, BTN_DES_Shipyard.MouseMove, BTN_DES_Outfitting.MouseMove, BTN_DES_Imports.MouseMove, BTN_DES_Exports.MouseMove
        If ShipDestination.Destination.StationID = 0 Then
        Else
            Dim DES_Buttons As Control
            DES_Buttons = CType(sender, Control)
            If DES_Buttons.BackColor = VELRELIN_Color Then
            Else
                Button_Highlight(sender)
            End If
        End If
    End Sub
    ''' <summary>
    ''' On leaving a tab button, the highlight is kept when that button's frame is the visible one,
    ''' so the active tab stays marked; any other tab button is dehighlighted.
    ''' </summary>
    Private Sub DETAILS_BUTTONS_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles BTN_DES_Notes.MouseLeave, BTN_DES_Shipyard.MouseLeave, BTN_DES_Outfitting.MouseLeave, BTN_DES_Imports.MouseLeave, BTN_DES_Exports.MouseLeave
        If ShipDestination.Destination.StationID = 0 Then
        Else
            Dim DES_Buttons As Control
            DES_Buttons = CType(sender, Control)
            If DES_Buttons.Name = "BTN_DES_Shipyard" And FRM_DES_Shipyard.Visible Then
            ElseIf DES_Buttons.Name = "BTN_DES_Outfitting" And FRM_DES_Outfitting.Visible Then
            ElseIf DES_Buttons.Name = "BTN_DES_Notes" And FRM_DES_Notes.Visible Then
            ElseIf DES_Buttons.Name = "BTN_DES_Imports" And FRM_DES_Imports.Visible Then
            ElseIf DES_Buttons.Name = "BTN_DES_Exports" And FRM_DES_Exports.Visible Then
            Else
                Button_Dehighlight(sender)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Saves the note for Destination_MarketID. The button text doubles as a busy flag: a save
    ''' starts only when it reads CL_SC, and it reads CL_PleaseWait until the end, so a second call
    ''' during DoEvents does nothing. The check is on the text only, so a save also runs when the
    ''' button is hidden and the note is unchanged.
    ''' </summary>
    Sub Save_DESNotes()
        If BTN_DES_SaveNotes.Text = CL_SC Then
            Play_Click()
            BTN_DES_SaveNotes.Text = CL_PleaseWait
            ' DoEvents lets the button repaint with the wait text before the store steps run;
            ' other queued events it dispatches cannot start a second save because of the text
            ' guard.
            Application.DoEvents()
            ' Column 22 of Ar_DBRegMarkets holds the note text for a market, and the note is
            ' stored under Destination_MarketID, the market whose note Show_DES_Notes loaded.
            Ar_DBRegMarkets(Destination_MarketID, 22) = DES_Note.Text
            ' The array cell is updated before AddData_MarketData and DB_RegMarkets_ModEntry are
            ' called for the same market.
            AddData_MarketData(Destination_MarketID)
            DB_RegMarkets_ModEntry()
            ' Hiding the button marks the note as matching the stored text again; the text is
            ' restored so the next save passes the guard.
            BTN_DES_SaveNotes.Visible = False
            BTN_DES_SaveNotes.Text = CL_SC
        End If
    End Sub
    Private Sub BTN_DES_SaveNotes_Click(sender As Object, e As EventArgs) Handles BTN_DES_SaveNotes.Click
        Save_DESNotes()
    End Sub
    ''' <summary>
    ''' Plays a click sound on every text change. The save button appears only while the notes frame
    ''' is visible and the text differs from column 22, so text set while the frame is hidden does
    ''' not show it; the button is not hidden again if the text goes back to the stored value.
    ''' </summary>
    Private Sub DES_Note_TextChanged(sender As Object, e As EventArgs) Handles DES_Note.TextChanged
        Play_Click()
        If FRM_DES_Notes.Visible Then
            If DES_Note.Text <> Ar_DBRegMarkets(Destination_MarketID, 22) Then
                BTN_DES_SaveNotes.Visible = True
            End If
        End If
    End Sub
    Private Sub DES_Notes_KeyPress(sender As Object, e As KeyPressEventArgs) Handles DES_Note.KeyPress
        ' Character code 10 is a line feed; it saves the note, Handled keeps the character out of
        ' the text, and focus moves to Panel_Info so the box stops taking input.
        If Asc(e.KeyChar) = 10 Then
            Save_DESNotes()
            e.Handled = True
            Panel_Info.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Click on any of the forty export row labels (Name, Price, Stock and Balance for rows 1 to
    ''' 10). The row number is read from the end of the label name, and that row's Name label
    ''' supplies the commodity.
    ''' </summary>
    Private Sub DES_Export_Commodity_Click(sender As Object, e As EventArgs) Handles DES_Export_Stock1.Click, DES_Export_Stock2.Click, DES_Export_Stock3.Click, DES_Export_Stock4.Click, DES_Export_Stock5.Click, DES_Export_Stock6.Click, DES_Export_Stock7.Click, DES_Export_Stock8.Click, DES_Export_Stock9.Click, DES_Export_Stock10.Click, DES_Export_Price1.Click, DES_Export_Price2.Click, DES_Export_Price3.Click, DES_Export_Price4.Click, DES_Export_Price5.Click, DES_Export_Price6.Click, DES_Export_Price7.Click, DES_Export_Price8.Click, DES_Export_Price9.Click, DES_Export_Price10.Click, DES_Export_Name1.Click, DES_Export_Name2.Click, DES_Export_Name3.Click, DES_Export_Name4.Click, DES_Export_Name5.Click, DES_Export_Name6.Click, DES_Export_Name7.Click, DES_Export_Name8.Click, DES_Export_Name9.Click, DES_Export_Name10.Click, DES_Export_Balance1.Click, DES_Export_Balance2.Click, DES_Export_Balance3.Click, DES_Export_Balance4.Click, DES_Export_Balance5.Click, DES_Export_Balance6.Click, DES_Export_Balance7.Click, DES_Export_Balance8.Click, DES_Export_Balance9.Click, DES_Export_Balance10.Click
        Dim Way As Control
        Way = CType(sender, Control)
        ' Row number parsing: "DES_Export_Name10" ends in "10", giving 10; "DES_Export_Name7" ends
        ' in "e7", which Val reads as 0, so the last character "7" is used instead.
        Dim L As Long = Val(Microsoft.VisualBasic.Right(Way.Name, 2))
        If L = 0 Then
            L = Val(Microsoft.VisualBasic.Right(Way.Name, 1))
        End If
        ' Searching child controls too finds the Name label inside its frame; C(0) relies on a
        ' label existing for rows 1 to 10.
        Dim C As Control() = Me.Controls.Find("DES_Export_Name" & L, True)
        ' A row whose Name label is gold is not acted on.
        If C(0).ForeColor = Color.Gold Then
        Else
            ' Export rows open the FM view in sell mode; exactly one of the five mode flags is
            ' set.
            FM_Buy = False
            FM_Sell = True
            FM_Outfit = False
            FM_Shipyard = False
            FM_Rares = False
            ' Clearing comes before Calc_FMarket, which works from the commodity text;
            ' Sort_FMarket, FM_Color_SRT_Buttons and Show_FMarket then run on that result in this
            ' order.
            Clear_FMarket()
            Clear_FMarket_Buttons()
            Button_Highlight(BTN_SelectItem)
            BTN_FM_Shopping.Visible = True
            BTN_SelectItem.Text = C(0).Text
            BTN_BestSell.BackColor = VELRELIN_Color
            BTN_BestSell.ForeColor = Color.Black
            Calc_FMarket(C(0).Text)
            Sort_FMarket()
            FM_Color_SRT_Buttons()
            Show_FMarket()
        End If
    End Sub
    ''' <summary>
    ''' The highlight bar stays when it sits on this row, so moving between labels of the same row
    ''' leaves it in place; otherwise it is hidden and Top is reset to 0.
    ''' </summary>
    Private Sub DES_Export_Commodity_MouseLeave(sender As Object, e As EventArgs) Handles DES_Export_Stock1.MouseLeave, DES_Export_Stock2.MouseLeave, DES_Export_Stock3.MouseLeave, DES_Export_Stock4.MouseLeave, DES_Export_Stock5.MouseLeave, DES_Export_Stock6.MouseLeave, DES_Export_Stock7.MouseLeave, DES_Export_Stock8.MouseLeave, DES_Export_Stock9.MouseLeave, DES_Export_Stock10.MouseLeave, DES_Export_Price1.MouseLeave, DES_Export_Price2.MouseLeave, DES_Export_Price3.MouseLeave, DES_Export_Price4.MouseLeave, DES_Export_Price5.MouseLeave, DES_Export_Price6.MouseLeave, DES_Export_Price7.MouseLeave, DES_Export_Price8.MouseLeave, DES_Export_Price9.MouseLeave, DES_Export_Price10.MouseLeave, DES_Export_Name1.MouseLeave, DES_Export_Name2.MouseLeave, DES_Export_Name3.MouseLeave, DES_Export_Name4.MouseLeave, DES_Export_Name5.MouseLeave, DES_Export_Name6.MouseLeave, DES_Export_Name7.MouseLeave, DES_Export_Name8.MouseLeave, DES_Export_Name9.MouseLeave, DES_Export_Name10.MouseLeave, DES_Export_Balance1.MouseLeave, DES_Export_Balance2.MouseLeave, DES_Export_Balance3.MouseLeave, DES_Export_Balance4.MouseLeave, DES_Export_Balance5.MouseLeave, DES_Export_Balance6.MouseLeave, DES_Export_Balance7.MouseLeave, DES_Export_Balance8.MouseLeave, DES_Export_Balance9.MouseLeave, DES_Export_Balance10.MouseLeave
        Dim Way As Control
        Way = CType(sender, Control)
        Dim L As Long = Val(Microsoft.VisualBasic.Right(Way.Name, 2))
        If L = 0 Then
            L = Val(Microsoft.VisualBasic.Right(Way.Name, 1))
        End If
        Dim C As Control() = Me.Controls.Find("DES_Export_Name" & L, True)
        ' Row match: the bar is placed 3 pixels above and left of the row's Name label, so a Top
        ' equal to the label Top minus 3 means this row holds the highlight.
        If DES_Exports_Highlight.Top = C(0).Top - 3 Then
        Else
            DES_Exports_Highlight.Visible = False
            DES_Exports_Highlight.Top = 0
        End If
    End Sub
    ''' <summary>
    ''' Moves the shared export highlight bar to the hovered row. Play_List and the move happen only
    ''' when the bar is on a different row, so repeated MouseMove events over one row play the sound
    ''' once.
    ''' </summary>
    Private Sub DES_Export_Commodity_MouseMove(sender As Object, e As MouseEventArgs) Handles DES_Export_Stock1.MouseMove, DES_Export_Stock2.MouseMove, DES_Export_Stock3.MouseMove, DES_Export_Stock4.MouseMove, DES_Export_Stock5.MouseMove, DES_Export_Stock6.MouseMove, DES_Export_Stock7.MouseMove, DES_Export_Stock8.MouseMove, DES_Export_Stock9.MouseMove, DES_Export_Stock10.MouseMove, DES_Export_Price1.MouseMove, DES_Export_Price2.MouseMove, DES_Export_Price3.MouseMove, DES_Export_Price4.MouseMove, DES_Export_Price5.MouseMove, DES_Export_Price6.MouseMove, DES_Export_Price7.MouseMove, DES_Export_Price8.MouseMove, DES_Export_Price9.MouseMove, DES_Export_Price10.MouseMove, DES_Export_Name1.MouseMove, DES_Export_Name2.MouseMove, DES_Export_Name3.MouseMove, DES_Export_Name4.MouseMove, DES_Export_Name5.MouseMove, DES_Export_Name6.MouseMove, DES_Export_Name7.MouseMove, DES_Export_Name8.MouseMove, DES_Export_Name9.MouseMove, DES_Export_Name10.MouseMove, DES_Export_Balance1.MouseMove, DES_Export_Balance2.MouseMove, DES_Export_Balance3.MouseMove, DES_Export_Balance4.MouseMove, DES_Export_Balance5.MouseMove, DES_Export_Balance6.MouseMove, DES_Export_Balance7.MouseMove, DES_Export_Balance8.MouseMove, DES_Export_Balance9.MouseMove, DES_Export_Balance10.MouseMove
        Dim Way As Control
        Way = CType(sender, Control)
        Dim L As Long = Val(Microsoft.VisualBasic.Right(Way.Name, 2))
        If L = 0 Then
            L = Val(Microsoft.VisualBasic.Right(Way.Name, 1))
        End If
        Dim C As Control() = Me.Controls.Find("DES_Export_Name" & L, True)
        If DES_Exports_Highlight.Top = C(0).Top - 3 Then
        Else
            Play_List()
            DES_Exports_Highlight.Top = C(0).Top - 3
            DES_Exports_Highlight.Left = C(0).Left - 3
            DES_Exports_Highlight.Visible = True
        End If
    End Sub
    ''' <summary>
    ''' Import rows work like export rows but open the FM view in buy mode and mark BTN_BestBuy
    ''' instead of BTN_BestSell.
    ''' </summary>
    Private Sub DES_Import_Commodity_Click(sender As Object, e As EventArgs) Handles DES_Import_Name1.Click, DES_Import_Name2.Click, DES_Import_Name3.Click, DES_Import_Name4.Click, DES_Import_Name5.Click, DES_Import_Name6.Click, DES_Import_Name7.Click, DES_Import_Name8.Click, DES_Import_Name9.Click, DES_Import_Name10.Click, DES_Import_Price1.Click, DES_Import_Price2.Click, DES_Import_Price3.Click, DES_Import_Price4.Click, DES_Import_Price5.Click, DES_Import_Price6.Click, DES_Import_Price7.Click, DES_Import_Price8.Click, DES_Import_Price9.Click, DES_Import_Price10.Click, DES_Import_Stock1.Click, DES_Import_Stock2.Click, DES_Import_Stock3.Click, DES_Import_Stock4.Click, DES_Import_Stock5.Click, DES_Import_Stock6.Click, DES_Import_Stock7.Click, DES_Import_Stock8.Click, DES_Import_Stock9.Click, DES_Import_Stock10.Click, DES_Import_Balance1.Click, DES_Import_Balance2.Click, DES_Import_Balance3.Click, DES_Import_Balance4.Click, DES_Import_Balance5.Click, DES_Import_Balance6.Click, DES_Import_Balance7.Click, DES_Import_Balance8.Click, DES_Import_Balance9.Click, DES_Import_Balance10.Click
        Dim Way As Control
        Way = CType(sender, Control)
        Dim L As Long = Val(Microsoft.VisualBasic.Right(Way.Name, 2))
        If L = 0 Then
            L = Val(Microsoft.VisualBasic.Right(Way.Name, 1))
        End If
        Dim C As Control() = Me.Controls.Find("DES_Import_Name" & L, True)
        If C(0).ForeColor = Color.Gold Then
        Else
            FM_Buy = True
            FM_Sell = False
            FM_Outfit = False
            FM_Shipyard = False
            FM_Rares = False
            Clear_FMarket()
            Clear_FMarket_Buttons()
            Button_Highlight(BTN_SelectItem)
            BTN_FM_Shopping.Visible = True
            BTN_SelectItem.Text = C(0).Text
            BTN_BestBuy.BackColor = VELRELIN_Color
            BTN_BestBuy.ForeColor = Color.Black
            Calc_FMarket(C(0).Text)
            Sort_FMarket()
            FM_Color_SRT_Buttons()
            Show_FMarket()
        End If
    End Sub
    ''' <summary>
    ''' Hover highlight for import rows, with the same row-match rule as for export rows.
    ''' </summary>
    Private Sub DES_Import_Commodity_MouseMove(sender As Object, e As MouseEventArgs) Handles DES_Import_Name1.MouseMove, DES_Import_Name2.MouseMove, DES_Import_Name3.MouseMove, DES_Import_Name4.MouseMove, DES_Import_Name5.MouseMove, DES_Import_Name6.MouseMove, DES_Import_Name7.MouseMove, DES_Import_Name8.MouseMove, DES_Import_Name9.MouseMove, DES_Import_Name10.MouseMove, DES_Import_Price1.MouseMove, DES_Import_Price2.MouseMove, DES_Import_Price3.MouseMove, DES_Import_Price4.MouseMove, DES_Import_Price5.MouseMove, DES_Import_Price6.MouseMove, DES_Import_Price7.MouseMove, DES_Import_Price8.MouseMove, DES_Import_Price9.MouseMove, DES_Import_Price10.MouseMove, DES_Import_Stock1.MouseMove, DES_Import_Stock2.MouseMove, DES_Import_Stock3.MouseMove, DES_Import_Stock4.MouseMove, DES_Import_Stock5.MouseMove, DES_Import_Stock6.MouseMove, DES_Import_Stock7.MouseMove, DES_Import_Stock8.MouseMove, DES_Import_Stock9.MouseMove, DES_Import_Stock10.MouseMove, DES_Import_Balance1.MouseMove, DES_Import_Balance2.MouseMove, DES_Import_Balance3.MouseMove, DES_Import_Balance4.MouseMove, DES_Import_Balance5.MouseMove, DES_Import_Balance6.MouseMove, DES_Import_Balance7.MouseMove, DES_Import_Balance8.MouseMove, DES_Import_Balance9.MouseMove, DES_Import_Balance10.MouseMove
        Dim Way As Control
        Way = CType(sender, Control)
        Dim L As Long = Val(Microsoft.VisualBasic.Right(Way.Name, 2))
        If L = 0 Then
            L = Val(Microsoft.VisualBasic.Right(Way.Name, 1))
        End If
        Dim C As Control() = Me.Controls.Find("DES_Import_Name" & L, True)
        If DES_Imports_Highlight.Top = C(0).Top - 3 Then
        Else
            Play_List()
            DES_Imports_Highlight.Top = C(0).Top - 3
            DES_Imports_Highlight.Left = C(0).Left - 3
            DES_Imports_Highlight.Visible = True
        End If
    End Sub
    ''' <summary>
    ''' Same leave rule as for export rows, applied to DES_Imports_Highlight.
    ''' </summary>
    Private Sub DES_Import_Commodity_MouseLeave(sender As Object, e As EventArgs) Handles DES_Import_Name1.MouseLeave, DES_Import_Name2.MouseLeave, DES_Import_Name3.MouseLeave, DES_Import_Name4.MouseLeave, DES_Import_Name5.MouseLeave, DES_Import_Name6.MouseLeave, DES_Import_Name7.MouseLeave, DES_Import_Name8.MouseLeave, DES_Import_Name9.MouseLeave, DES_Import_Name10.MouseLeave, DES_Import_Price1.MouseLeave, DES_Import_Price2.MouseLeave, DES_Import_Price3.MouseLeave, DES_Import_Price4.MouseLeave, DES_Import_Price5.MouseLeave, DES_Import_Price6.MouseLeave, DES_Import_Price7.MouseLeave, DES_Import_Price8.MouseLeave, DES_Import_Price9.MouseLeave, DES_Import_Price10.MouseLeave, DES_Import_Stock1.MouseLeave, DES_Import_Stock2.MouseLeave, DES_Import_Stock3.MouseLeave, DES_Import_Stock4.MouseLeave, DES_Import_Stock5.MouseLeave, DES_Import_Stock6.MouseLeave, DES_Import_Stock7.MouseLeave, DES_Import_Stock8.MouseLeave, DES_Import_Stock9.MouseLeave, DES_Import_Stock10.MouseLeave, DES_Import_Balance1.MouseLeave, DES_Import_Balance2.MouseLeave, DES_Import_Balance3.MouseLeave, DES_Import_Balance4.MouseLeave, DES_Import_Balance5.MouseLeave, DES_Import_Balance6.MouseLeave, DES_Import_Balance7.MouseLeave, DES_Import_Balance8.MouseLeave, DES_Import_Balance9.MouseLeave, DES_Import_Balance10.MouseLeave
        Dim Way As Control
        Way = CType(sender, Control)
        Dim L As Long = Val(Microsoft.VisualBasic.Right(Way.Name, 2))
        If L = 0 Then
            L = Val(Microsoft.VisualBasic.Right(Way.Name, 1))
        End If
        Dim C As Control() = Me.Controls.Find("DES_Import_Name" & L, True)
        If DES_Imports_Highlight.Top = C(0).Top - 3 Then
        Else
            DES_Imports_Highlight.Visible = False
            DES_Imports_Highlight.Top = 0
        End If
    End Sub
    ''' <summary>
    ''' Moving over the frame background, outside any row label, hides the bar; setting Top to 0
    ''' makes the next row MouseMove see a mismatch and show it again.
    ''' </summary>
    Private Sub FRM_DES_Imports_MouseMove(sender As Object, e As EventArgs) Handles FRM_DES_Imports.MouseMove
        If DES_Imports_Highlight.Visible Then
            DES_Imports_Highlight.Visible = False
            DES_Imports_Highlight.Top = 0
        End If
    End Sub
    ''' <summary>
    ''' Same background rule for the exports frame.
    ''' </summary>
    Private Sub FRM_DES_Exports_MouseMove(sender As Object, e As EventArgs) Handles FRM_DES_Exports.MouseMove
        If DES_Exports_Highlight.Visible Then
            DES_Exports_Highlight.Visible = False
            DES_Exports_Highlight.Top = 0
        End If
    End Sub

    ''' <summary>
    ''' Chooses the start (TA_POS_MarketID) and end (TA_DES_MarketID) markets, then runs
    ''' calculation, sort-button colouring, sorting and display. With AzDBRegMarkets at 0 the list
    ''' is emptied by setting AzTA to 0 before display.
    ''' </summary>
    Public Sub Trade_Advisor()
        If AzDBRegMarkets = 0 Then
            AzTA = 0
            Show_Trade_Advisor()
            Exit Sub
        End If
        ' In preview mode the pair comes from the trade route register; otherwise it is the
        ' current market and the ship destination station.
        If TS_Preview Then
            If Panel_Commodities.Opacity = 0 Then   'When the Preview ends and the CMDTY Table transitions to Opacity = 0
                TA_POS_MarketID = Current.MarketID
                TA_DES_MarketID = TMP_MarketID
            Else
                ' With a ready route, the leg runs from the previewed entry to the next one; from
                ' the last entry it wraps to index 1, so with UBound 4 and PreviewID 4 the end
                ' market is Ar_TradeReg(1, 2).
                If RouteReady Then
                    TA_POS_MarketID = Ar_TradeReg(PreviewID, 2)
                    If PreviewID + 1 > UBound(Ar_TradeReg) Then
                        TA_DES_MarketID = Ar_TradeReg(1, 2)
                    Else
                        TA_DES_MarketID = Ar_TradeReg(PreviewID + 1, 2)
                    End If
                Else
                    ' Without a ready route only the start comes from the register and the end is
                    ' TMP_MarketID.
                    TA_POS_MarketID = Ar_TradeReg(PreviewID, 2)
                    TA_DES_MarketID = TMP_MarketID
                End If
            End If
        Else
            TA_POS_MarketID = Current.MarketID
            TA_DES_MarketID = ShipDestination.Destination.StationID
        End If
        ' TA_Way reverses the direction by swapping start and end.
        If TA_Way Then
            Dim TMP As Integer = TA_POS_MarketID
            TA_POS_MarketID = TA_DES_MarketID
            TA_DES_MarketID = TMP
        End If
        ' Calc rebuilds Table_Advisor and resets the sort flags to profit, so TA_Color_SRT_Buttons
        ' and Sort_Trade_Advisor then work from that state.
        Calc_Trade_Advisor()
        TA_Color_SRT_Buttons()
        Sort_Trade_Advisor()
        Show_Trade_Advisor()
    End Sub
    ''' <summary>
    ''' Builds Table_Advisor from goods that can be bought at the start market and sold at a profit
    ''' at the end market; with either market ID 0 the table is set to Nothing, and
    ''' Sort_Trade_Advisor then leaves Ar_TA and AzTA as they were.
    ''' </summary>
    Public Sub Calc_Trade_Advisor()
        Dim TA As Integer
        If TA_POS_MarketID <> 0 And TA_DES_MarketID <> 0 Then
            'Only show goods that are being bought at the CP and being sold at the SDP, include only non-zero prices
            Dim Ar_TA
            ' This local array is separate from the Ar_TA filled in Sort_Trade_Advisor. AzGoods
            ' rows are enough because each good adds at most one row; TA counts the rows used.
            ReDim Ar_TA(AzGoods - 1, 4)
            For G = 1 To AzGoods
                ' A good is kept when it has a buy price and stock at the start, a sell price at
                ' the end, a positive margin and at least ShipDestination.Filter.Stock units.
                ' Example: buy 100 and sell 250 gives profit 150 and is kept; sell 90 gives -10
                ' and is skipped.
                If ArData_Buy(G, TA_POS_MarketID) <> 0 And ArData_Stock(G, TA_POS_MarketID) <> 0 And ArData_Sell(G, TA_DES_MarketID) <> 0 And ArData_Sell(G, TA_DES_MarketID) - ArData_Buy(G, TA_POS_MarketID) > 0 And ArData_Stock(G, TA_POS_MarketID) >= ShipDestination.Filter.Stock Then
                    ' Column 1 holds the Ar_DBGoods column 1 value, which is later used as a row
                    ' index into Ar_DBGoods and stored as GoodID.
                    Ar_TA(TA, 1) = Ar_DBGoods(G, 1)
                    Ar_TA(TA, 2) = ArData_Buy(G, TA_POS_MarketID)
                    Ar_TA(TA, 3) = ArData_Sell(G, TA_DES_MarketID) - ArData_Buy(G, TA_POS_MarketID)
                    Ar_TA(TA, 4) = ArData_Stock(G, TA_POS_MarketID)
                    TA += 1
                End If
            Next
            ' Column order matters: Sort_Trade_Advisor reads rows by position 0 to 5 (name, stock,
            ' price, profit, category, ID).
            Table_Advisor = New System.Data.DataTable
            With Table_Advisor
                .Columns.Add("GoodName")
                .Columns.Add("GoodStock", GetType(System.Int32))
                .Columns.Add("GoodPrice", GetType(System.Int32))
                .Columns.Add("GoodProfit", GetType(System.Int32))
                .Columns.Add("GoodCat", GetType(System.Int32))
                .Columns.Add("GoodID", GetType(System.Int32))
                For I = 0 To TA - 1
                    'Transfer the Array into a DataTable for better sorting options
                    Dim G As Integer = Ar_TA(I, 1)
                    Dim X As String = Ar_DBGoods(G, 2)
                    Dim Cat As Integer = Ar_DBGoods(G, 3)
                    .Rows.Add(X, Ar_TA(I, 4), Ar_TA(I, 2), Ar_TA(I, 3), Cat, Ar_TA(I, 1))
                Next
            End With
            'Now Goods are being sorted in DESCENDING mode because usually the user is looking for the goods with the highest ammounts 
            'which sometimes overrule the expectations due to the profit / DistanceLy relation.
            TA_SORT_Profit = True
            ' In Sort_Trade_Advisor a Dir of 0 with the profit flag gives "GoodProfit DESC", so
            ' the list opens with the largest profit first.
            TA_SORT_Dir = 0                                                                                     'Start with ASCENDING Dir
            TA_SORT_Name = False
            TA_SORT_Price = False
            TA_SORT_Stock = False
        Else
            Table_Advisor = Nothing
        End If
    End Sub
    ''' <summary>
    ''' Sorts Table_Advisor by the active flag and copies the result into Ar_TA for display. The
    ''' flags are tested in order Name, Profit, Price, Stock and each overwrites Criteria, so if
    ''' several were set Stock wins; with none set the sort string is empty and rows stay in table
    ''' order. For Name, Price and Stock a Dir of 0 is ascending, but for Profit it is descending.
    ''' </summary>
    Public Sub Sort_Trade_Advisor()
        If IsNothing(Table_Advisor) Then
        Else
            Dim X As DataView = Table_Advisor.DefaultView
            Dim Criteria As String = ""
            If TA_SORT_Name Then
                If TA_SORT_Dir = 0 Then
                    Criteria = "GoodName ASC"
                Else
                    Criteria = "GoodName DESC"
                End If
            End If
            If TA_SORT_Profit Then
                If TA_SORT_Dir = 0 Then
                    Criteria = "GoodProfit DESC"
                Else
                    Criteria = "GoodProfit ASC"
                End If
            End If
            If TA_SORT_Price Then
                If TA_SORT_Dir = 0 Then
                    Criteria = "GoodPrice ASC"
                Else
                    Criteria = "GoodPrice DESC"
                End If
            End If
            If TA_SORT_Stock Then
                If TA_SORT_Dir = 0 Then
                    Criteria = "GoodStock ASC"
                Else
                    Criteria = "GoodStock DESC"
                End If
            End If
            X.Sort = Criteria
            ' ToTable returns a copy in the view's sorted order, so the loop below reads rows
            ' already sorted.
            Dim y As DataTable = X.ToTable
            AzTA = y.Rows.Count
            ' Ar_TA layout: 0 ID, 1 category, 2 name, 3 stock, 4 price, 5 profit. With no rows
            ' AzTA is 0 and the upper bound is -1, giving an empty array.
            ReDim Ar_TA(AzTA - 1, 5)
            Dim Zliste As Integer = 0
            For Each row As DataRow In y.Rows
                Ar_TA(Zliste, 0) = CInt(row(5).ToString)
                Ar_TA(Zliste, 1) = CInt(row(4).ToString)
                Ar_TA(Zliste, 2) = row(0).ToString
                Ar_TA(Zliste, 3) = CInt(row(1).ToString)
                Ar_TA(Zliste, 4) = CInt(row(2).ToString)
                Ar_TA(Zliste, 5) = CInt(row(3).ToString)
                Zliste += 1
            Next
            ' The bar's maximum leaves room for ten rows: 25 rows give Maximum 15, and ten or
            ' fewer give 0. Value is reset so a new list starts at the top.
            If AzTA > 10 Then TA_ScrollBar.Maximum = AzTA - 10 Else TA_ScrollBar.Maximum = 0
            TA_ScrollBar.Value = 0
        End If
    End Sub
End Class
