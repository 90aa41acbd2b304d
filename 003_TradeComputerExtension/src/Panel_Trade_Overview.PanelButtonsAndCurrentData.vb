' Keeps the trade overview panel's stored position, its visibility and its current-market data in
' step with the rest of the program. Releasing the mouse after a drag fixes the position and
' writes it into row 8 of Ar_DBPanel. The hide button behaves differently in preview mode and
' hands the display back to the window that asked for the preview. Show_POS_Data runs the export
' and import calculations at the same time and draws the station data only when both are finished.
Partial Public Class Panel_Trade_Overview
    Inherits System.Windows.Forms.Form

    Private Sub Panel_info_MouseUp(sender As Object, e As MouseEventArgs) Handles Panel_Info.MouseUp
        drag = False
        ' Unless FreePanelPos is set, SetPanelBounds is applied before the coordinates are stored.
        If Not FreePanelPos Then SetPanelBounds(MonitorID, False)

        Ar_DBPanel(8, 3) = Me.Left
        Ar_DBPanel(8, 4) = Me.Top
        DB_Panels_ModEntry()

        ' Keeps the open control panel's X/Y boxes equal to the stored position.
        If Panel_Cont.Visible Then
            Panel_Cont.ValueX.Text = CStr(Me.Left)
            Panel_Cont.ValueY.Text = CStr(Me.Top)
        End If
    End Sub
    Private Sub BTN_Control_Click(sender As Object, e As EventArgs) Handles BTN_Control.Click
        If Panel_Cont.Visible = False Then
            Play_Click()

            CTRPanel = Me
            ' This 8 is the same Ar_DBPanel row that holds this panel's position.
            CTRPN = 8
            CTRString = Panel_Info.Text
            Panel_Cont.Show()
        End If
    End Sub
    Private Sub BTN_Hide_Click(sender As Object, e As EventArgs) Handles BTN_Hide.Click
        If Panel_Cont.Visible Then
            ' Values are saved only when the control panel's title shows that it belongs to this
            ' panel.
            If Panel_Cont.Panel_info.Text = Panel_Info.Text & " " & CL_Control Then Panel_Cont.Save_Values()
        End If

        If ClassicUI Then
            Button_Dehighlight(Panel_Classic.BTN_Trade)
        Else
            Panel_MainUI.BTN_Trade.BackColor = Color.Black
            Panel_MainUI.BTN_Trade.Image = My.Resources.Resources.Trade_off
        End If

        If Not TS_Preview Then
            PanelOpen = False
            Me.Hide()
            ChkEliteProcess()

            ED_Activate()
        Else
            TS_Preview = False

            Me.Hide()

            ' Opacity 0 means the preview came from the commodities panel, which is shown again at
            ' its stored percentage, so a stored 85 gives 0.85.
            If Panel_Commodities.Opacity = 0 Then
                Panel_Commodities.Opacity = Ar_DBPanel(10, 5) / 100
            Else
                Button_Dehighlight(Panel_Route_Finder.BTN_Preview)
                If TRP_Preview Then
                    TRP_Preview = False
                    Panel_Route_Planner.Show()
                Else
                    Panel_Route_Finder.Show()
                End If
            End If

            Application.DoEvents()
        End If
    End Sub

    Public Sub Show_POS_Data()
        If TS_Preview Then
            If Panel_Commodities.Opacity = 0 Then
                ' While commodities is still visible, the previewed market comes from Ar_TradeReg,
                ' where Val gives 0 for non-numeric text.
                Current_MarketID = Current.MarketID
            Else
                Current_MarketID = Val(Ar_TradeReg(PreviewID, 2))
            End If
        Else
            Current_MarketID = Current.MarketID
        End If

        POS_Export_ready = False
        POS_Import_ready = False
        Dim _HND1 = New Action(AddressOf Calc_POS_Exports).BeginInvoke(Nothing, Nothing)
        Dim _HND2 = New Action(AddressOf Calc_POS_Imports).BeginInvoke(Nothing, Nothing)

        ' DoEvents keeps the form responsive while the loop waits for both flags to become True.
        Do Until POS_Export_ready = True And POS_Import_ready = True
            Application.DoEvents()
        Loop

        Show_POS_StationData(Current_MarketID)
        Show_POS_StationDetails(Current_MarketID)
    End Sub

End Class
