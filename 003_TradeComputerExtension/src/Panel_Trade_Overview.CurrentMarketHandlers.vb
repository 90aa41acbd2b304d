' Drives the station overview window: its tab buttons switch between the exports, imports,
' outfitting, shipyard and notes frames, hover handlers keep highlights in step with the visible
' frame, and wheel or scrollbar input pages the export and import lists. Clicking a commodity row
' hands its name to the market-finder routines in buy or sell mode. Notes are edited in place and
' written back to the registered-markets array and its storage. Show_DES_Data picks a destination
' market, waits for two background calculations and then draws that market. Most tab and hover
' handlers do nothing while Current.MarketID is 0.
Imports Newtonsoft
Imports System.Windows.Forms.DataVisualization.Charting
Partial Public Class Panel_Trade_Overview
    Inherits System.Windows.Forms.Form

#Region "Window Moving"
    ' Mouse

    Private Sub POS_Imports_SRT_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles POS_Imports_SRT_Name.MouseMove, POS_Imports_SRT_Price.MouseMove, POS_Imports_SRT_Stock.MouseMove, POS_Imports_SRT_Balance.MouseMove
        ' A button already shown in VELRELIN_Color is left as it is.
        If CType(sender, Control).BackColor = VELRELIN_Color Then Exit Sub

        ' A sort header whose matching POS_SRT_Import flag is set is the active sort column, so
        ' hovering over it must not restyle it.
        Dim ButtonName As String = CType(sender, Control).Name
        If ButtonName = "POS_Imports_SRT_Name" And POS_SRT_Import_Name = True Then Exit Sub
        If ButtonName = "POS_Imports_SRT_Balance" And POS_SRT_Import_Balance = True Then Exit Sub
        If ButtonName = "POS_Imports_SRT_Price" And POS_SRT_Import_Price = True Then Exit Sub
        If ButtonName = "POS_Imports_SRT_Stock" And POS_SRT_Import_Stock = True Then Exit Sub

        Button_Highlight(CType(sender, Control))
    End Sub

    Private Sub FRM_POS_Exports_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles FRM_POS_Exports.MouseWheel
        If POS_SB_Export.Enabled = False Then Exit Sub

        ' A single notch down gives Delta -120 and scrollAmount 1, and a notch up gives -1. A fast
        ' wheel reporting -240 gives 2, so the limit check then needs two free steps even though
        ' the bar only moves one.
        Dim scrollAmount As Integer = CInt(e.Delta / -120)
        Dim LastPos As Long = POS_SB_Export.Value

        If e.Delta < 0 Then

            ' Both tests must pass before stepping down. At Value = Maximum - 1, one notch
            ' (scrollAmount 1) moves to Maximum, but a -240 delta (scrollAmount 2) exits without
            ' moving.
            If (LastPos + scrollAmount > POS_SB_Export.Maximum) OrElse (LastPos + 1 > POS_SB_Export.Maximum) Then Exit Sub
            POS_SB_Export.Value += 1
        End If
        If e.Delta > 0 Then
            If LastPos + scrollAmount < POS_SB_Export.Minimum OrElse LastPos - 1 < POS_SB_Export.Minimum Then Exit Sub
            POS_SB_Export.Value -= 1
        End If
        ' Reached only when the bar moved or Delta was 0; hitting a limit exits above without
        ' redrawing.
        Show_POS_Exports()


    End Sub

    ''' <summary>
    ''' Dragging or clicking the bar changes Value directly, so the list is simply redrawn from the
    ''' new position.
    ''' </summary>
    Private Sub POS_SB_Export_Scroll(ByVal sender As Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles POS_SB_Export.Scroll
        Show_POS_Exports()
    End Sub

    ''' <summary>
    ''' Same stepping and limit rules as the exports wheel handler, applied to the import list and
    ''' its own scrollbar.
    ''' </summary>
    Private Sub FRM_POS_Imports_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles FRM_POS_Imports.MouseWheel
        If POS_SB_Import.Enabled = False Then Exit Sub

        Dim scrollAmount As Integer = CInt(e.Delta / -120)
        Dim LastPos As Long = POS_SB_Import.Value

        If e.Delta < 0 Then

            If (LastPos + scrollAmount > POS_SB_Import.Maximum) OrElse (LastPos + 1 > POS_SB_Import.Maximum) Then Exit Sub
            POS_SB_Import.Value += 1
        End If
        If e.Delta > 0 Then
            If LastPos + scrollAmount < POS_SB_Import.Minimum OrElse LastPos - 1 < POS_SB_Import.Minimum Then Exit Sub
            POS_SB_Import.Value -= 1
        End If
        Show_POS_Imports()


    End Sub

    Private Sub POS_SB_Import_Scroll(ByVal sender As Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles POS_SB_Import.Scroll
        Show_POS_Imports()
    End Sub

    Private Sub BTN_POS_Exports_Click(sender As System.Object, e As System.EventArgs) Handles BTN_POS_Exports.Click
        ' With no market loaded there is nothing to show, so tab switching is ignored.
        If Current.MarketID = 0 Then Exit Sub

        Play_Click()

        ' All frames are hidden and the other four tab buttons are reset. The clicked button is
        ' left alone, so the highlight from hovering stays on and marks the active tab.
        Hide_POS_Frames()
        Button_Dehighlight(BTN_POS_Imports)
        Button_Dehighlight(BTN_POS_Outfitting)
        Button_Dehighlight(BTN_POS_Shipyard)
        Button_Dehighlight(BTN_POS_Notes)

        FRM_POS_Exports.Visible = True
        Me.Refresh()
    End Sub

    Private Sub BTN_POS_Imports_Click(sender As System.Object, e As System.EventArgs) Handles BTN_POS_Imports.Click
        If Current.MarketID = 0 Then Exit Sub

        Play_Click()

        Hide_POS_Frames()
        Button_Dehighlight(BTN_POS_Exports)
        Button_Dehighlight(BTN_POS_Outfitting)
        Button_Dehighlight(BTN_POS_Shipyard)
        Button_Dehighlight(BTN_POS_Notes)

        FRM_POS_Imports.Visible = True
        Me.Refresh()
    End Sub

    Private Sub BTN_POS_Outfitting_Click(sender As System.Object, e As System.EventArgs) Handles BTN_POS_Outfitting.Click
        If Current.MarketID = 0 Then Exit Sub

        Play_Click()

        Hide_POS_Frames()
        Button_Dehighlight(BTN_POS_Imports)
        Button_Dehighlight(BTN_POS_Exports)
        Button_Dehighlight(BTN_POS_Shipyard)
        Button_Dehighlight(BTN_POS_Notes)

        FRM_POS_Outfitting.Visible = True
        Me.Refresh()
    End Sub

    Private Sub BTN_POS_Shipyard_Click_1(sender As System.Object, e As System.EventArgs) Handles BTN_POS_Shipyard.Click
        If Current.MarketID = 0 Then Exit Sub

        Play_Click()

        Hide_POS_Frames()
        Button_Dehighlight(BTN_POS_Imports)
        Button_Dehighlight(BTN_POS_Outfitting)
        Button_Dehighlight(BTN_POS_Exports)
        Button_Dehighlight(BTN_POS_Notes)

        FRM_POS_Shipyard.Visible = True
        Me.Refresh()
    End Sub
    Private Sub BTN_POS_Notes_Click(sender As System.Object, e As System.EventArgs) Handles BTN_POS_Notes.Click
        If Current.MarketID = 0 Then Exit Sub

        Play_Click()

        Hide_POS_Frames()
        Button_Dehighlight(BTN_POS_Imports)
        Button_Dehighlight(BTN_POS_Outfitting)
        Button_Dehighlight(BTN_POS_Shipyard)
        Button_Dehighlight(BTN_POS_Exports)

        FRM_POS_Notes.Visible = True
        ' Focus goes into the note box so typing starts at once; its KeyPress handler saves on a
        ' line feed.
        POS_Note.Focus()
        Me.Refresh()
    End Sub

    ''' <summary>
    ''' Hover highlighting is skipped while no market is loaded and for a button already drawn in
    ''' VELRELIN_Color.
    ''' </summary>
    Private Sub BTN_POS_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles BTN_POS_Shipyard.MouseMove, BTN_POS_Outfitting.MouseMove, BTN_POS_Exports.MouseMove, BTN_POS_Notes.MouseMove, BTN_POS_Imports.MouseMove
        If Current.MarketID = 0 Then Exit Sub

        If CType(sender, Control).BackColor = VELRELIN_Color Then Exit Sub
        Button_Highlight(CType(sender, Control))
    End Sub

    Private Sub BTN_POS_MouseLeave(sender As Object, e As System.EventArgs) Handles BTN_POS_Shipyard.MouseLeave, BTN_POS_Outfitting.MouseLeave, BTN_POS_Exports.MouseLeave, BTN_POS_Notes.MouseLeave, BTN_POS_Imports.MouseLeave
        If Current.MarketID = 0 Then Exit Sub

        Dim ButtonName As String = CType(sender, Control).Name
        ' A tab button keeps its highlight while its own frame is the visible one, which is how
        ' the active tab stays marked after the pointer leaves.
        If ButtonName = "BTN_POS_Shipyard" And FRM_POS_Shipyard.Visible = True Then Exit Sub
        If ButtonName = "BTN_POS_Outfitting" And FRM_POS_Outfitting.Visible = True Then Exit Sub
        If ButtonName = "BTN_POS_Notes" And FRM_POS_Notes.Visible = True Then Exit Sub
        If ButtonName = "BTN_POS_Imports" And FRM_POS_Imports.Visible = True Then Exit Sub
        If ButtonName = "BTN_POS_Exports" And FRM_POS_Exports.Visible = True Then Exit Sub

        Button_Dehighlight(CType(sender, Control))
    End Sub

    Public Sub Save_POSNotes()

        ' The button text doubles as a busy flag. While it reads CL_PleaseWait, a second call from
        ' a click or a line feed falls through and does nothing.
        If BTN_POS_SaveNotes.Text = CL_SC Then
            Play_Click()
            BTN_POS_SaveNotes.Text = CL_PleaseWait
            ' DoEvents lets the "please wait" text paint before the saves run. It is also why the
            ' text guard above is needed, since queued input can re-enter here.
            System.Windows.Forms.Application.DoEvents()
            ' Column 22 of the market row holds the station note. The array is updated before the
            ' two save calls run, under Current_MarketID, the market whose note Show_POS_Notes
            ' loaded.
            Ar_DBRegMarkets(Current_MarketID, 22) = POS_Note.Text
            AddData_MarketData(Current_MarketID)
            DB_RegMarkets_ModEntry()
            ' After saving, the button is hidden and its text restored, so the next edit can show
            ' it and save again.
            BTN_POS_SaveNotes.Visible = False
            BTN_POS_SaveNotes.Text = CL_SC
        End If

    End Sub
    Private Sub BTN_POS_SaveNotes_Click(sender As System.Object, e As System.EventArgs) Handles BTN_POS_SaveNotes.Click
        Save_POSNotes()
    End Sub

    Private Sub POS_Note_TextChanged(sender As System.Object, e As System.EventArgs) Handles POS_Note.TextChanged
        Play_Click()
        If FRM_POS_Notes.Visible = True Then
            ' The button appears only while the notes frame is visible and the text differs from
            ' the stored column 22. Once shown, it is not hidden here even if the text is typed
            ' back to the stored value; only Save_POSNotes hides it.
            If POS_Note.Text <> Ar_DBRegMarkets(Current_MarketID, 22) Then
                BTN_POS_SaveNotes.Visible = True
            End If
        End If
    End Sub

    Private Sub POS_Notes_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles POS_Note.KeyPress
        Asc(e.KeyChar)
        ' Character code 10 is a line feed. It saves the note instead of being typed into the box.
        If Asc(e.KeyChar) = 10 Then
            Save_POSNotes()
            ' Handled = True keeps the line feed out of the note text. Moving focus to Panel_Info
            ' ends editing.
            e.Handled = True
            Panel_Info.Focus()
        End If
    End Sub

    Private Sub POS_Export_Commodity_Click(sender As System.Object, e As System.EventArgs) Handles POS_Export_Balance1.Click, POS_Export_Balance10.Click, POS_Export_Balance2.Click, POS_Export_Balance3.Click, POS_Export_Balance4.Click, POS_Export_Balance5.Click, POS_Export_Balance6.Click, POS_Export_Balance7.Click, POS_Export_Balance8.Click, POS_Export_Balance9.Click, POS_Export_Name1.Click, POS_Export_Name10.Click, POS_Export_Name2.Click, POS_Export_Name3.Click, POS_Export_Name4.Click, POS_Export_Name5.Click, POS_Export_Name6.Click, POS_Export_Name7.Click, POS_Export_Name8.Click, POS_Export_Name9.Click, POS_Export_Price1.Click, POS_Export_Price10.Click, POS_Export_Price2.Click, POS_Export_Price3.Click, POS_Export_Price4.Click, POS_Export_Price5.Click, POS_Export_Price6.Click, POS_Export_Price7.Click, POS_Export_Price8.Click, POS_Export_Price9.Click, POS_Export_Stock1.Click, POS_Export_Stock10.Click, POS_Export_Stock2.Click, POS_Export_Stock3.Click, POS_Export_Stock4.Click, POS_Export_Stock5.Click, POS_Export_Stock6.Click, POS_Export_Stock7.Click, POS_Export_Stock8.Click, POS_Export_Stock9.Click
        Dim Xc As Control = CType(sender, Control)

        ' The row number comes from the control name. For "POS_Export_Price10", the last two
        ' characters "10" give 10. For "POS_Export_Price7", the last two are "e7", Val returns 0,
        ' and the single-character fallback gives 7.
        Dim ListPos As Long = Val(Strings.Right(Xc.Name, 2))
        If ListPos = 0 Then
            ListPos = Val(Strings.Right(Xc.Name, 1))
        End If

        ' Every column of a row maps to that row's name label, whose text is the commodity name.
        ' Index 0 assumes Controls.Find, searching child containers too, found that label.
        Dim Ctrl As Control() = Controls.Find("POS_Export_Name" + CStr(ListPos), True)
        ' Rows drawn in gold are excluded from opening the market finder.
        If Ctrl(0).ForeColor = Color.Gold Then Exit Sub

        ' Exactly one mode flag is set; a station export opens the finder in sell mode.
        FM_Buy = False
        FM_Sell = True
        FM_Outfit = False
        FM_Shipyard = False
        FM_Rares = False

        Clear_FMarket()
        Clear_FMarket_Buttons()
        Button_Highlight(BTN_SelectItem)
        BTN_FM_Shopping.Visible = True
        BTN_SelectItem.Text = Ctrl(0).Text

        ' The best-sell sort button is drawn as selected to match the sell mode set above.
        BTN_BestSell.BackColor = VELRELIN_Color
        BTN_BestSell.ForeColor = Color.Black

        ' Order matters: results are calculated for the commodity name, then sorted, then the sort
        ' buttons are coloured, and only then shown.
        Calc_FMarket(Ctrl(0).Text)
        Sort_FMarket()
        FM_Color_SRT_Buttons()
        Show_FMarket()
    End Sub

    Private Sub POS_Export_Commodity_MouseLeave(sender As Object, e As System.EventArgs) Handles POS_Export_Balance1.MouseLeave, POS_Export_Balance10.MouseLeave, POS_Export_Balance2.MouseLeave, POS_Export_Balance3.MouseLeave, POS_Export_Balance4.MouseLeave, POS_Export_Balance5.MouseLeave, POS_Export_Balance6.MouseLeave, POS_Export_Balance7.MouseLeave, POS_Export_Balance8.MouseLeave, POS_Export_Balance9.MouseLeave, POS_Export_Name1.MouseLeave, POS_Export_Name10.MouseLeave, POS_Export_Name2.MouseLeave, POS_Export_Name3.MouseLeave, POS_Export_Name4.MouseLeave, POS_Export_Name5.MouseLeave, POS_Export_Name6.MouseLeave, POS_Export_Name7.MouseLeave, POS_Export_Name8.MouseLeave, POS_Export_Name9.MouseLeave, POS_Export_Price1.MouseLeave, POS_Export_Price10.MouseLeave, POS_Export_Price2.MouseLeave, POS_Export_Price3.MouseLeave, POS_Export_Price4.MouseLeave, POS_Export_Price5.MouseLeave, POS_Export_Price6.MouseLeave, POS_Export_Price7.MouseLeave, POS_Export_Price8.MouseLeave, POS_Export_Price9.MouseLeave, POS_Export_Stock1.MouseLeave, POS_Export_Stock10.MouseLeave, POS_Export_Stock2.MouseLeave, POS_Export_Stock3.MouseLeave, POS_Export_Stock4.MouseLeave, POS_Export_Stock5.MouseLeave, POS_Export_Stock6.MouseLeave, POS_Export_Stock7.MouseLeave, POS_Export_Stock8.MouseLeave, POS_Export_Stock9.MouseLeave
        Dim Xc As Control = CType(sender, Control)

        Dim ListPos As Long = Val(Strings.Right(Xc.Name, 2))
        If ListPos = 0 Then
            ListPos = Val(Strings.Right(Xc.Name, 1))
        End If

        Dim Ctrl As Control() = Controls.Find("POS_Export_Name" + CStr(ListPos), True)
        ' The highlight is dropped only when it sits on a different row. Leaving a cell of the
        ' highlighted row keeps it, so moving between cells of one row does not flicker.
        If POS_Exports_Highlight.Top <> Ctrl(0).Top - 3 Then
            POS_Exports_Highlight.Visible = False
            POS_Exports_Highlight.Top = 0
        End If
    End Sub

    Private Sub POS_Export_Commodity_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles POS_Export_Balance1.MouseMove, POS_Export_Balance10.MouseMove, POS_Export_Balance2.MouseMove, POS_Export_Balance3.MouseMove, POS_Export_Balance4.MouseMove, POS_Export_Balance5.MouseMove, POS_Export_Balance6.MouseMove, POS_Export_Balance7.MouseMove, POS_Export_Balance8.MouseMove, POS_Export_Balance9.MouseMove, POS_Export_Name1.MouseMove, POS_Export_Name10.MouseMove, POS_Export_Name2.MouseMove, POS_Export_Name3.MouseMove, POS_Export_Name4.MouseMove, POS_Export_Name5.MouseMove, POS_Export_Name6.MouseMove, POS_Export_Name7.MouseMove, POS_Export_Name8.MouseMove, POS_Export_Name9.MouseMove, POS_Export_Price1.MouseMove, POS_Export_Price10.MouseMove, POS_Export_Price2.MouseMove, POS_Export_Price3.MouseMove, POS_Export_Price4.MouseMove, POS_Export_Price5.MouseMove, POS_Export_Price6.MouseMove, POS_Export_Price7.MouseMove, POS_Export_Price8.MouseMove, POS_Export_Price9.MouseMove, POS_Export_Stock1.MouseMove, POS_Export_Stock10.MouseMove, POS_Export_Stock2.MouseMove, POS_Export_Stock3.MouseMove, POS_Export_Stock4.MouseMove, POS_Export_Stock5.MouseMove, POS_Export_Stock6.MouseMove, POS_Export_Stock7.MouseMove, POS_Export_Stock8.MouseMove, POS_Export_Stock9.MouseMove
        Dim Xc As Control = CType(sender, Control)

        Dim ListPos As Long = Val(Strings.Right(Xc.Name, 2))
        If ListPos = 0 Then
            ListPos = Val(Strings.Right(Xc.Name, 1))
        End If

        Dim Ctrl As Control() = Controls.Find("POS_Export_Name" + CStr(ListPos), True)

        ' Comparing Top means the sound and repositioning happen once per row entered, not on
        ' every mouse move within it. The bar sits 3 pixels up and left of the row's name label.
        If POS_Exports_Highlight.Top <> Ctrl(0).Top - 3 Then
            Play_List()
            POS_Exports_Highlight.Top = Ctrl(0).Top - 3
            POS_Exports_Highlight.Left = Ctrl(0).Left - 3
            POS_Exports_Highlight.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Mirror of the export row click, but a station import opens the finder in buy mode.
    ''' </summary>
    Private Sub POS_Import_Commodity_Click(sender As System.Object, e As System.EventArgs) Handles POS_Import_Balance1.Click, POS_Import_Balance10.Click, POS_Import_Balance2.Click, POS_Import_Balance3.Click, POS_Import_Balance4.Click, POS_Import_Balance5.Click, POS_Import_Balance6.Click, POS_Import_Balance7.Click, POS_Import_Balance8.Click, POS_Import_Balance9.Click, POS_Import_Name1.Click, POS_Import_Name10.Click, POS_Import_Name2.Click, POS_Import_Name3.Click, POS_Import_Name4.Click, POS_Import_Name5.Click, POS_Import_Name6.Click, POS_Import_Name7.Click, POS_Import_Name8.Click, POS_Import_Name9.Click, POS_Import_Price1.Click, POS_Import_Price10.Click, POS_Import_Price2.Click, POS_Import_Price3.Click, POS_Import_Price4.Click, POS_Import_Price5.Click, POS_Import_Price6.Click, POS_Import_Price7.Click, POS_Import_Price8.Click, POS_Import_Price9.Click, POS_Import_Stock1.Click, POS_Import_Stock10.Click, POS_Import_Stock2.Click, POS_Import_Stock3.Click, POS_Import_Stock4.Click, POS_Import_Stock5.Click, POS_Import_Stock6.Click, POS_Import_Stock7.Click, POS_Import_Stock8.Click, POS_Import_Stock9.Click
        Dim Xc As Control = CType(sender, Control)

        Dim ListPos As Long = Val(Strings.Right(Xc.Name, 2))
        If ListPos = 0 Then
            ListPos = Val(Strings.Right(Xc.Name, 1))
        End If

        Dim Ctrl As Control() = Controls.Find("POS_Import_Name" + CStr(ListPos), True)
        If Ctrl(0).ForeColor = Color.Gold Then Exit Sub

        FM_Buy = True
        FM_Sell = False
        FM_Outfit = False
        FM_Shipyard = False
        FM_Rares = False

        Clear_FMarket()
        Clear_FMarket_Buttons()
        Button_Highlight(BTN_SelectItem)
        BTN_FM_Shopping.Visible = True
        BTN_SelectItem.Text = Ctrl(0).Text

        ' The best-buy sort button is drawn as selected to match buy mode.
        BTN_BestBuy.BackColor = VELRELIN_Color
        BTN_BestBuy.ForeColor = Color.Black

        Calc_FMarket(Ctrl(0).Text)
        Sort_FMarket()
        FM_Color_SRT_Buttons()
        Show_FMarket()
    End Sub

    Private Sub POS_Import_Commodity_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles POS_Import_Balance1.MouseMove, POS_Import_Balance10.MouseMove, POS_Import_Balance2.MouseMove, POS_Import_Balance3.MouseMove, POS_Import_Balance4.MouseMove, POS_Import_Balance5.MouseMove, POS_Import_Balance6.MouseMove, POS_Import_Balance7.MouseMove, POS_Import_Balance8.MouseMove, POS_Import_Balance9.MouseMove, POS_Import_Name1.MouseMove, POS_Import_Name10.MouseMove, POS_Import_Name2.MouseMove, POS_Import_Name3.MouseMove, POS_Import_Name4.MouseMove, POS_Import_Name5.MouseMove, POS_Import_Name6.MouseMove, POS_Import_Name7.MouseMove, POS_Import_Name8.MouseMove, POS_Import_Name9.MouseMove, POS_Import_Price1.MouseMove, POS_Import_Price10.MouseMove, POS_Import_Price2.MouseMove, POS_Import_Price3.MouseMove, POS_Import_Price4.MouseMove, POS_Import_Price5.MouseMove, POS_Import_Price6.MouseMove, POS_Import_Price7.MouseMove, POS_Import_Price8.MouseMove, POS_Import_Price9.MouseMove, POS_Import_Stock1.MouseMove, POS_Import_Stock10.MouseMove, POS_Import_Stock2.MouseMove, POS_Import_Stock3.MouseMove, POS_Import_Stock4.MouseMove, POS_Import_Stock5.MouseMove, POS_Import_Stock6.MouseMove, POS_Import_Stock7.MouseMove, POS_Import_Stock8.MouseMove, POS_Import_Stock9.MouseMove
        Dim Xc As Control = CType(sender, Control)

        Dim ListPos As Long = Val(Strings.Right(Xc.Name, 2))
        If ListPos = 0 Then
            ListPos = Val(Strings.Right(Xc.Name, 1))
        End If

        Dim Ctrl As Control() = Controls.Find("POS_Import_Name" + CStr(ListPos), True)

        If POS_Imports_Highlight.Top <> Ctrl(0).Top - 3 Then
            Play_List()
            POS_Imports_Highlight.Top = Ctrl(0).Top - 3
            POS_Imports_Highlight.Left = Ctrl(0).Left - 3
            POS_Imports_Highlight.Visible = True
        End If
    End Sub

    Private Sub POS_Import_Commodity_MouseLeave(sender As Object, e As System.EventArgs) Handles POS_Import_Balance1.MouseLeave, POS_Import_Balance10.MouseLeave, POS_Import_Balance2.MouseLeave, POS_Import_Balance3.MouseLeave, POS_Import_Balance4.MouseLeave, POS_Import_Balance5.MouseLeave, POS_Import_Balance6.MouseLeave, POS_Import_Balance7.MouseLeave, POS_Import_Balance8.MouseLeave, POS_Import_Balance9.MouseLeave, POS_Import_Name1.MouseLeave, POS_Import_Name10.MouseLeave, POS_Import_Name2.MouseLeave, POS_Import_Name3.MouseLeave, POS_Import_Name4.MouseLeave, POS_Import_Name5.MouseLeave, POS_Import_Name6.MouseLeave, POS_Import_Name7.MouseLeave, POS_Import_Name8.MouseLeave, POS_Import_Name9.MouseLeave, POS_Import_Price1.MouseLeave, POS_Import_Price10.MouseLeave, POS_Import_Price2.MouseLeave, POS_Import_Price3.MouseLeave, POS_Import_Price4.MouseLeave, POS_Import_Price5.MouseLeave, POS_Import_Price6.MouseLeave, POS_Import_Price7.MouseLeave, POS_Import_Price8.MouseLeave, POS_Import_Price9.MouseLeave, POS_Import_Stock1.MouseLeave, POS_Import_Stock10.MouseLeave, POS_Import_Stock2.MouseLeave, POS_Import_Stock3.MouseLeave, POS_Import_Stock4.MouseLeave, POS_Import_Stock5.MouseLeave, POS_Import_Stock6.MouseLeave, POS_Import_Stock7.MouseLeave, POS_Import_Stock8.MouseLeave, POS_Import_Stock9.MouseLeave
        Dim Xc As Control = CType(sender, Control)
        Dim ListPos As Long = Val(Strings.Right(Xc.Name, 2))
        If ListPos = 0 Then
            ListPos = Val(Strings.Right(Xc.Name, 1))
        End If

        Dim Ctrl As Control() = Controls.Find("POS_Import_Name" + CStr(ListPos), True)

        ' Resetting Top to 0 makes the next row hovered always differ from the stored Top, so it
        ' re-shows the bar and plays the list sound.
        If POS_Imports_Highlight.Top <> Ctrl(0).Top - 3 Then
            POS_Imports_Highlight.Visible = False
            POS_Imports_Highlight.Top = 0
        End If
    End Sub
    ''' <summary>
    ''' Moving over the frame background means the pointer is between or outside rows, so any row
    ''' highlight is cleared.
    ''' </summary>
    Private Sub FRM_POS_Imports_MouseMove(sender As Object, e As System.EventArgs) Handles FRM_POS_Imports.MouseMove

        If POS_Imports_Highlight.Visible = True Then
            POS_Imports_Highlight.Visible = False
            POS_Imports_Highlight.Top = 0
        End If
    End Sub

    Private Sub FRM_POS_Exports_MouseMove(sender As Object, e As System.EventArgs) Handles FRM_POS_Exports.MouseMove

        If POS_Exports_Highlight.Visible = True Then
            POS_Exports_Highlight.Visible = False
            POS_Exports_Highlight.Top = 0
        End If
    End Sub


#End Region
#Region "Imports"

    ''' <summary>
    ''' Destination_MarketID is set first, so the two background calculations and the final display
    ''' calls all see the same market.
    ''' </summary>
    Public Sub Show_DES_Data()
        If TS_Preview Then
            If Panel_Commodities.Opacity = 0 Then
                Destination_MarketID = TMP_MarketID
            Else
                If RouteReady Then
                    ' PreviewID + 1 is the next route entry, and column 2 holds its market ID as
                    ' text. With AzTradeReg = 4 and PreviewID = 4, a ready route wraps to row 1.
                    If PreviewID + 1 > AzTradeReg Then
                        Destination_MarketID = CLng(Val(Ar_TradeReg(1, 2)))
                    Else
                        Destination_MarketID = CLng(Val(Ar_TradeReg(PreviewID + 1, 2)))
                    End If
                Else
                    ' Without a ready route there is no wrap: past the last entry, the preview
                    ' falls back to TMP_MarketID.
                    If PreviewID + 1 > AzTradeReg Then
                        Destination_MarketID = TMP_MarketID
                    Else
                        Destination_MarketID = CLng(Val(Ar_TradeReg(PreviewID + 1, 2)))
                    End If
                End If
            End If
        Else
            ' Outside preview mode the destination is the ship's current destination station.
            Destination_MarketID = CInt(ShipDestination.Destination.StationID)
        End If

        ' Both flags are cleared before the work starts, so True values left from an earlier run
        ' cannot end the wait below at once.
        DES_Export_ready = False
        DES_Import_ready = False

        ' BeginInvoke runs each calculation asynchronously on a thread-pool thread, so exports and
        ' imports are computed at the same time.
        Dim DoExports As New System.Action(AddressOf Calc_DES_Exports)
        DoExports.BeginInvoke(Nothing, Nothing)

        Dim DoImports As New System.Action(AddressOf Calc_DES_Imports)
        DoImports.BeginInvoke(Nothing, Nothing)

        ' This loop ends only once both flags read True, and nothing in this method sets them.
        ' DoEvents keeps the window responsive meanwhile, so other handlers can run during the
        ' wait.
        Do Until DES_Export_ready = True And DES_Import_ready = True
            System.Windows.Forms.Application.DoEvents()
        Loop

        ' Runs only after both calculations report ready, so the station data and details are
        ' drawn from their finished results.
        Show_DES_StationData(Destination_MarketID)
        Show_DES_StationDetails(Destination_MarketID)

    End Sub
#End Region

#Region "Firecracker"
#End Region

End Class
