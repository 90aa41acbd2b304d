' Drives hover highlighting for the route planner's grid of station value labels, wheel and
' scrollbar paging of that grid, and the station-pool calculation that feeds the station selection
' frame. On hover, Values_MouseMove repaints every visible row to its per-column palette, then
' lights the hovered cell and its column header. Values_MouseLeave restores just that one cell and
' header. The scroll, wheel and hover handlers all share the ListUpdate flag: each returns at once
' if it is already set, and each sets it on entry and clears it on every normal exit.
' Calc_Stations prepares the pool, starts the chosen worker, and pumps messages until
' ProcessStations turns False, then sorts the pool and preselects a station.
Partial Public Class Panel_Route_Planner
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' One handler serves every hoverable value cell in rows 1 to 5. It tells columns apart by a
    ''' substring of the sender's Name, so renamed controls must keep their column token, such as
    ''' "CBuy" or "DataAge", or they lose their highlight branch.
    ''' </summary>
    Private Sub Values_MouseMove(sender As Object, e As MouseEventArgs) Handles Value_StationEco1.MouseMove, Value_StationAllegiance1.MouseMove, Value_CBDiscount1.MouseMove, Value_CBPrice1.MouseMove, Value_CSProfit1.MouseMove, Value_SystemSecurity1.MouseMove, Value_TravelTime1.MouseMove, Value_DataAge1.MouseMove, Value_CBuy1.MouseMove, Value_CSPrice1.MouseMove, Value_CSell1.MouseMove, Value_StationDistance1.MouseMove, Value_JumpDistance1.MouseMove, Value_StarName1.MouseMove, Value_StationName1.MouseMove, Value_Order1.MouseMove, Value_StationEco2.MouseMove, Value_StationAllegiance2.MouseMove, Value_CBDiscount2.MouseMove, Value_CBPrice2.MouseMove, Value_CSProfit2.MouseMove, Value_SystemSecurity2.MouseMove, Value_TravelTime2.MouseMove, Value_DataAge2.MouseMove, Value_CBuy2.MouseMove, Value_CSPrice2.MouseMove, Value_CSell2.MouseMove, Value_StationDistance2.MouseMove, Value_JumpDistance2.MouseMove, Value_StationName2.MouseMove, Value_StarName2.MouseMove, Value_Order2.MouseMove, Value_StationEco3.MouseMove, Value_StationAllegiance3.MouseMove, Value_CBDiscount3.MouseMove, Value_CBPrice3.MouseMove, Value_CSProfit3.MouseMove, Value_SystemSecurity3.MouseMove, Value_TravelTime3.MouseMove, Value_DataAge3.MouseMove, Value_CBuy3.MouseMove, Value_CSPrice3.MouseMove, Value_CSell3.MouseMove, Value_StationDistance3.MouseMove, Value_JumpDistance3.MouseMove, Value_StationName3.MouseMove, Value_StarName3.MouseMove, Value_Order3.MouseMove, Value_StationEco5.MouseMove, Value_StationAllegiance5.MouseMove, Value_CBDiscount5.MouseMove, Value_CBPrice5.MouseMove, Value_CSProfit5.MouseMove, Value_SystemSecurity5.MouseMove, Value_TravelTime5.MouseMove, Value_DataAge5.MouseMove, Value_CBuy5.MouseMove, Value_CSPrice5.MouseMove, Value_CSell5.MouseMove, Value_StationDistance5.MouseMove, Value_JumpDistance5.MouseMove, Value_StationName5.MouseMove, Value_StarName5.MouseMove, Value_Order5.MouseMove, Value_StationEco4.MouseMove, Value_StationAllegiance4.MouseMove, Value_CBDiscount4.MouseMove, Value_CBPrice4.MouseMove, Value_CSProfit4.MouseMove, Value_SystemSecurity4.MouseMove, Value_TravelTime4.MouseMove, Value_DataAge4.MouseMove, Value_CBuy4.MouseMove, Value_CSPrice4.MouseMove, Value_CSell4.MouseMove, Value_StationDistance4.MouseMove, Value_JumpDistance4.MouseMove, Value_StationName4.MouseMove, Value_StarName4.MouseMove, Value_Order4.MouseMove, Value_ProfitTotal1.MouseMove, Value_DistEnd1.MouseMove, Value_ProfitTotal2.MouseMove, Value_DistEnd2.MouseMove, Value_ProfitTotal3.MouseMove, Value_DistEnd3.MouseMove, Value_ProfitTotal5.MouseMove, Value_DistEnd5.MouseMove, Value_ProfitTotal4.MouseMove, Value_DistEnd4.MouseMove, Value_StationFaction1.MouseMove, Value_StationFaction2.MouseMove, Value_StationFaction3.MouseMove, Value_StationFaction5.MouseMove, Value_StationFaction4.MouseMove
        ' The cast to Label on the next line assumes every wired control is a Label; any other
        ' sender type fails there.
        Dim lb_Sender As Control = sender
        ' A FixedSingle border marks a cell that currently acts as a button. Hover is then passed
        ' to the matching button handler and none of the grid highlighting below runs.
        If CType(lb_Sender, Label).BorderStyle = BorderStyle.FixedSingle Then
            If lb_Sender.Name.Contains("Value_StationName") Then BTN_EnterStationName_MouseMove(sender, e)
            If lb_Sender.Name.Contains("Value_StarName") Then BTN_EnterStarName_MouseMove(sender, e)
            ' Jump distance, station distance and allegiance cells all share the one
            ' station-select button behaviour.
            If lb_Sender.Name.Contains("Value_JumpDistance") Or lb_Sender.Name.Contains("Value_StationDistance") Or lb_Sender.Name.Contains("Value_StationAllegiance") Then BTN_StationSelect_MouseMove(sender, e)
            ' Leaving here skips the ListUpdate guard entirely, so button-style cells never take
            ' or release the flag.
            Exit Sub
        End If
        ' Three cases are skipped. A cell already in VELRELIN_Color is already lit, so further
        ' mouse moves over it do not trigger a full repaint. A black cell belongs to a row the
        ' repaint treats as empty. An open TB_Name entry box freezes the grid's colors.
        If (lb_Sender.BackColor = MD_VELRELIN_Vars.VELRELIN_Color) Or lb_Sender.BackColor = Color.Black Or TB_Name.Visible Then Exit Sub
        ' Re-entrancy guard shared with the leave, scroll and wheel handlers; hovering does
        ' nothing while another of them is running.
        If ListUpdate Then Exit Sub
        ListUpdate = True

        ' The highlight sound plays once per newly lit cell, because already-lit cells were
        ' filtered out above.
        Play_Highlight()
        ' Every column header directly inside Panel_Values goes back to black with the theme
        ' foreground, which clears the previously lit header. Divider controls, named with "Div",
        ' keep their own colors.
        For Each lb_Control As Control In Panel_Values.Controls
            If Not lb_Control.Name.Contains("Div") Then
                lb_Control.BackColor = Color.Black
                lb_Control.ForeColor = MD_VELRELIN_Vars.VELRELIN_Color
            End If
        Next

        ' SPanel must be filled before the first hover, since For Each over Nothing throws.
        ' Every row is repainted to its column colors before the new cell is lit, which clears the
        ' previous highlight wherever it was. Rows whose panel is black are left as they are.
        For Each lb_Panel As Panel In SPanel
            ' Only row panels that are not black are repainted; a black panel keeps its cells'
            ' colors untouched.
            If Not lb_Panel.BackColor = Color.Black Then
                For Each lb_Control As Control In lb_Panel.Controls
                    If Not lb_Control.Name.Contains("Div") Then
                        ' Order cells get a gold background when their text equals CL_StartStation
                        ' or CL_EndStation, and gray otherwise. This is the same rule
                        ' Values_MouseLeave applies to a single cell.
                        If lb_Control.Name.Contains("Order") Then
                            If lb_Control.Text = CL_StartStation Or lb_Control.Text = CL_EndStation Then
                                lb_Control.BackColor = Color.Gold
                                lb_Control.ForeColor = Color.Black
                            Else
                                lb_Control.BackColor = Color.Gray
                                lb_Control.ForeColor = Color.Black
                            End If
                        End If
                        ' The per-column colors below form the resting palette. Values_MouseLeave
                        ' repeats each of them for a single cell, so a palette change must be made
                        ' in both handlers to stay consistent.
                        If lb_Control.Name.Contains("StarName") Then
                            lb_Control.BackColor = VELRELIN_Color_Dark
                            lb_Control.ForeColor = Color.Cyan
                        End If
                        If lb_Control.Name.Contains("SystemSecurity") Then
                            lb_Control.BackColor = VELRELIN_Color_Dark
                            lb_Control.ForeColor = Color.Red
                            ' Security text defaults to red. It turns yellow when the text
                            ' contains CL_Med and lime when it contains CL_High. The High test
                            ' runs last, so text containing both ends up lime.
                            If lb_Control.Text.Contains(CL_Med) Then lb_Control.ForeColor = Color.Yellow
                            If lb_Control.Text.Contains(CL_High) Then lb_Control.ForeColor = Color.Lime
                        End If
                        If lb_Control.Name.Contains("StationName") Then
                            lb_Control.BackColor = VELRELIN_Color_Dark
                            lb_Control.ForeColor = Color.Wheat
                        End If
                        If lb_Control.Name.Contains("JumpDistance") Then
                            lb_Control.BackColor = VELRELIN_Color_Dark
                            lb_Control.ForeColor = Color.PowderBlue
                        End If
                        If lb_Control.Name.Contains("DistanceEnd") Then
                            lb_Control.BackColor = VELRELIN_Color_Dark
                            lb_Control.ForeColor = Color.LightSteelBlue
                        End If
                        If lb_Control.Name.Contains("StationDistance") Then
                            lb_Control.BackColor = VELRELIN_Color_Dark
                            lb_Control.ForeColor = Color.SkyBlue
                        End If
                        If lb_Control.Name.Contains("TravelTime") Then
                            lb_Control.BackColor = VELRELIN_Color_Dark
                            lb_Control.ForeColor = Color.CornflowerBlue
                        End If
                        If lb_Control.Name.Contains("StationAllegiance") Then
                            lb_Control.BackColor = VELRELIN_Color_Dark
                            lb_Control.ForeColor = Color.Pink
                        End If
                        If lb_Control.Name.Contains("StationFaction") Then
                            lb_Control.BackColor = VELRELIN_Color_Dark
                            lb_Control.ForeColor = Color.PaleVioletRed
                        End If
                        If lb_Control.Name.Contains("StationEco") Then
                            lb_Control.BackColor = VELRELIN_Color_Dark
                            lb_Control.ForeColor = Color.Moccasin
                        End If
                        ' The DataAge foreground depends on the cell's number, not on its column
                        ' alone.
                        If lb_Control.Name.Contains("DataAge") Then
                            lb_Control.BackColor = MD_VELRELIN_Vars.VELRELIN_Color_Dark
                            ' CL_Days is removed and Val reads the leading number, which CInt then
                            ' rounds. Worked values: "0" gives 0, which is LimeGreen; "1" is
                            ' LightGreen; "3" is Yellow; "6.6" rounds to 7 and is Red; "12" is
                            ' Red. Text with no leading digits gives 0 and the LimeGreen color.
                            Dim lb_Time As Integer = CInt(Val(Replace(lb_Control.Text, CL_Days, "")))
                            If lb_Time = 0 Then
                                lb_Control.ForeColor = Color.LimeGreen
                            ElseIf lb_Time = 1 Then
                                lb_Control.ForeColor = Color.LightGreen
                            ElseIf lb_Time < 7 Then
                                lb_Control.ForeColor = Color.Yellow
                            Else
                                lb_Control.ForeColor = Color.Red
                            End If
                        End If
                        ' CBuy and CSell share gold, while their price, discount and profit
                        ' neighbours share white.
                        If lb_Control.Name.Contains("CBuy") Then
                            lb_Control.BackColor = VELRELIN_Color_Dark
                            lb_Control.ForeColor = Color.Gold
                        End If
                        If lb_Control.Name.Contains("CBPrice") Then
                            lb_Control.BackColor = VELRELIN_Color_Dark
                            lb_Control.ForeColor = Color.White
                        End If
                        If lb_Control.Name.Contains("CBDiscount") Then
                            lb_Control.BackColor = VELRELIN_Color_Dark
                            lb_Control.ForeColor = Color.White
                        End If
                        If lb_Control.Name.Contains("CSell") Then
                            lb_Control.BackColor = VELRELIN_Color_Dark
                            lb_Control.ForeColor = Color.Gold
                        End If
                        If lb_Control.Name.Contains("CSPrice") Then
                            lb_Control.BackColor = VELRELIN_Color_Dark
                            lb_Control.ForeColor = Color.White
                        End If
                        If lb_Control.Name.Contains("CSProfit") Then
                            lb_Control.BackColor = VELRELIN_Color_Dark
                            lb_Control.ForeColor = Color.White
                        End If
                        ' ProfitTotal is the only total column given lime.
                        If lb_Control.Name.Contains("ProfitTotal") Then
                            lb_Control.BackColor = VELRELIN_Color_Dark
                            lb_Control.ForeColor = Color.Lime
                        End If
                    End If
                Next
            End If
        Next

        ' The hovered cell is lit only after the full repaint, so the repaint cannot overwrite it.
        lb_Sender.BackColor = MD_VELRELIN_Vars.VELRELIN_Color
        lb_Sender.ForeColor = Color.Black
        ' These are names of direct children. Panel_Values must be a direct child of the form, and
        ' each Label_ header must be a direct child of Panel_Values, because Find is called with
        ' searchAllChildren False.
        Dim lb_SLabel1 As String = "Panel_Values"
        Dim lb_SLabel2 As String = "Label_Order"
        Dim lb_SLabel3 As String = "Label_StarName"
        Dim lb_SLabel4 As String = "Label_StationName"
        Dim lb_SLabel5 As String = "Label_JumpDistance"
        Dim lb_SLabel6 As String = "Label_StationDistance"
        Dim lb_SLabel7 As String = "Label_StationAllegiance"
        Dim lb_SLabel8 As String = "Label_StationEco"
        Dim lb_SLabel9 As String = "Label_CSell"
        Dim lb_SLabel10 As String = "Label_CSPrice"
        Dim lb_SLabel11 As String = "Label_CSProfit"
        Dim lb_SLabel12 As String = "Label_CBuy"
        Dim lb_SLabel13 As String = "Label_CBPrice"
        Dim lb_SLabel14 As String = "Label_CBDiscount"
        Dim lb_SLabel15 As String = "Label_DataAge"
        Dim lb_SLabel16 As String = "Label_TravelTime"
        Dim lb_SLabel17 As String = "Label_SystemSecurity"
        Dim lb_SLabel18 As String = "Label_DistEnd"
        Dim lb_SLabel19 As String = "Label_ProfitTotal"
        Dim lb_SLabel20 As String = "Label_StationFaction"

        ' Indexing element 0 of a Find result assumes the control exists. An empty result array
        ' throws instead of skipping the header.
        Dim lb_Select() As Control = Me.Controls.Find(lb_SLabel1, False)
        ' Exactly one branch below matches each wired cell, because none of the column tokens is a
        ' substring of another cell's name. That branch lights the column header in the same
        ' colors as the cell.
        If lb_Sender.Name.Contains("Order") Then
            Dim lb_Label() As Control = lb_Select(0).Controls.Find(lb_SLabel2, False)
            lb_Label(0).BackColor = MD_VELRELIN_Vars.VELRELIN_Color
            lb_Label(0).ForeColor = Color.Black
        End If
        If lb_Sender.Name.Contains("StarName") Then
            Dim lb_Label() As Control = lb_Select(0).Controls.Find(lb_SLabel3, False)
            lb_Label(0).BackColor = MD_VELRELIN_Vars.VELRELIN_Color
            lb_Label(0).ForeColor = Color.Black
        End If
        If lb_Sender.Name.Contains("StationName") Then
            Dim lb_Label() As Control = lb_Select(0).Controls.Find(lb_SLabel4, False)
            lb_Label(0).BackColor = MD_VELRELIN_Vars.VELRELIN_Color
            lb_Label(0).ForeColor = Color.Black
        End If
        If lb_Sender.Name.Contains("JumpDistance") Then
            Dim lb_Label() As Control = lb_Select(0).Controls.Find(lb_SLabel5, False)
            lb_Label(0).BackColor = MD_VELRELIN_Vars.VELRELIN_Color
            lb_Label(0).ForeColor = Color.Black
        End If
        If lb_Sender.Name.Contains("StationDistance") Then
            Dim lb_Label() As Control = lb_Select(0).Controls.Find(lb_SLabel6, False)
            lb_Label(0).BackColor = MD_VELRELIN_Vars.VELRELIN_Color
            lb_Label(0).ForeColor = Color.Black
        End If
        If lb_Sender.Name.Contains("StationAllegiance") Then
            Dim lb_Label() As Control = lb_Select(0).Controls.Find(lb_SLabel7, False)
            lb_Label(0).BackColor = MD_VELRELIN_Vars.VELRELIN_Color
            lb_Label(0).ForeColor = Color.Black
        End If
        If lb_Sender.Name.Contains("StationEco") Then
            Dim lb_Label() As Control = lb_Select(0).Controls.Find(lb_SLabel8, False)
            lb_Label(0).BackColor = MD_VELRELIN_Vars.VELRELIN_Color
            lb_Label(0).ForeColor = Color.Black
        End If
        If lb_Sender.Name.Contains("CSell") Then
            Dim lb_Label() As Control = lb_Select(0).Controls.Find(lb_SLabel9, False)
            lb_Label(0).BackColor = MD_VELRELIN_Vars.VELRELIN_Color
            lb_Label(0).ForeColor = Color.Black
        End If
        If lb_Sender.Name.Contains("CSPrice") Then
            Dim lb_Label() As Control = lb_Select(0).Controls.Find(lb_SLabel10, False)
            lb_Label(0).BackColor = MD_VELRELIN_Vars.VELRELIN_Color
            lb_Label(0).ForeColor = Color.Black
        End If
        If lb_Sender.Name.Contains("CSProfit") Then
            Dim lb_Label() As Control = lb_Select(0).Controls.Find(lb_SLabel11, False)
            lb_Label(0).BackColor = MD_VELRELIN_Vars.VELRELIN_Color
            lb_Label(0).ForeColor = Color.Black
        End If
        If lb_Sender.Name.Contains("CBuy") Then
            Dim lb_Label() As Control = lb_Select(0).Controls.Find(lb_SLabel12, False)
            lb_Label(0).BackColor = MD_VELRELIN_Vars.VELRELIN_Color
            lb_Label(0).ForeColor = Color.Black
        End If
        If lb_Sender.Name.Contains("CBPrice") Then
            Dim lb_Label() As Control = lb_Select(0).Controls.Find(lb_SLabel13, False)
            lb_Label(0).BackColor = MD_VELRELIN_Vars.VELRELIN_Color
            lb_Label(0).ForeColor = Color.Black
        End If
        If lb_Sender.Name.Contains("CBDiscount") Then
            Dim lb_Label() As Control = lb_Select(0).Controls.Find(lb_SLabel14, False)
            lb_Label(0).BackColor = MD_VELRELIN_Vars.VELRELIN_Color
            lb_Label(0).ForeColor = Color.Black
        End If
        If lb_Sender.Name.Contains("DataAge") Then
            Dim lb_Label() As Control = lb_Select(0).Controls.Find(lb_SLabel15, False)
            lb_Label(0).BackColor = MD_VELRELIN_Vars.VELRELIN_Color
            lb_Label(0).ForeColor = Color.Black
        End If
        If lb_Sender.Name.Contains("TravelTime") Then
            Dim lb_Label() As Control = lb_Select(0).Controls.Find(lb_SLabel16, False)
            lb_Label(0).BackColor = MD_VELRELIN_Vars.VELRELIN_Color
            lb_Label(0).ForeColor = Color.Black
        End If
        If lb_Sender.Name.Contains("SystemSecurity") Then
            Dim lb_Label() As Control = lb_Select(0).Controls.Find(lb_SLabel17, False)
            lb_Label(0).BackColor = MD_VELRELIN_Vars.VELRELIN_Color
            lb_Label(0).ForeColor = Color.Black
        End If
        If lb_Sender.Name.Contains("DistEnd") Then
            Dim lb_Label() As Control = lb_Select(0).Controls.Find(lb_SLabel18, False)
            lb_Label(0).BackColor = MD_VELRELIN_Vars.VELRELIN_Color
            lb_Label(0).ForeColor = Color.Black
        End If
        If lb_Sender.Name.Contains("ProfitTotal") Then
            Dim lb_Label() As Control = lb_Select(0).Controls.Find(lb_SLabel19, False)
            lb_Label(0).BackColor = MD_VELRELIN_Vars.VELRELIN_Color
            lb_Label(0).ForeColor = Color.Black
        End If
        If lb_Sender.Name.Contains("StationFaction") Then
            Dim lb_Label() As Control = lb_Select(0).Controls.Find(lb_SLabel20, False)
            lb_Label(0).BackColor = MD_VELRELIN_Vars.VELRELIN_Color
            lb_Label(0).ForeColor = Color.Black
        End If

        ' Reached only when no exception occurred above; an exception part way through would leave
        ' ListUpdate set and block later hover, scroll and wheel handling.
        ListUpdate = False
    End Sub

    ''' <summary>
    ''' Undoes a hover for one cell: it resets that column's header and returns the cell to its
    ''' resting palette. Unlike the hover handler, it does not repaint other rows. Its handler list
    ''' also takes row 6 cells.
    ''' </summary>
    Private Sub Values_MouseLeave(sender As Object, e As EventArgs) Handles Value_StationEco1.MouseLeave, Value_StationAllegiance1.MouseLeave, Value_CBDiscount1.MouseLeave, Value_CBPrice1.MouseLeave, Value_CSProfit1.MouseLeave, Value_SystemSecurity1.MouseLeave, Value_TravelTime1.MouseLeave, Value_DataAge1.MouseLeave, Value_CBuy1.MouseLeave, Value_CSPrice1.MouseLeave, Value_CSell1.MouseLeave, Value_StationDistance1.MouseLeave, Value_JumpDistance1.MouseLeave, Value_StarName1.MouseLeave, Value_StationName1.MouseLeave, Value_Order1.MouseLeave, Value_StationEco2.MouseLeave, Value_StationAllegiance2.MouseLeave, Value_CBDiscount2.MouseLeave, Value_CBPrice2.MouseLeave, Value_CSProfit2.MouseLeave, Value_SystemSecurity2.MouseLeave, Value_TravelTime2.MouseLeave, Value_DataAge2.MouseLeave, Value_CBuy2.MouseLeave, Value_CSPrice2.MouseLeave, Value_CSell2.MouseLeave, Value_StationDistance2.MouseLeave, Value_JumpDistance2.MouseLeave, Value_StationName2.MouseLeave, Value_StarName2.MouseLeave, Value_Order2.MouseLeave, Value_StationEco3.MouseLeave, Value_StationAllegiance3.MouseLeave, Value_CBDiscount3.MouseLeave, Value_CBPrice3.MouseLeave, Value_CSProfit3.MouseLeave, Value_SystemSecurity3.MouseLeave, Value_TravelTime3.MouseLeave, Value_DataAge3.MouseLeave, Value_CBuy3.MouseLeave, Value_CSPrice3.MouseLeave, Value_CSell3.MouseLeave, Value_StationDistance3.MouseLeave, Value_JumpDistance3.MouseLeave, Value_StationName3.MouseLeave, Value_StarName3.MouseLeave, Value_Order3.MouseLeave, Value_StationEco6.MouseLeave, Value_StationAllegiance6.MouseLeave, Value_CBDiscount6.MouseLeave, Value_CBPrice6.MouseLeave, Value_CSProfit6.MouseLeave, Value_SystemSecurity6.MouseLeave, Value_TravelTime6.MouseLeave, Value_DataAge6.MouseLeave, Value_CBuy6.MouseLeave, Value_CSPrice6.MouseLeave, Value_CSell6.MouseLeave, Value_StationDistance6.MouseLeave, Value_JumpDistance6.MouseLeave, Value_StationName6.MouseLeave, Value_StarName6.MouseLeave, Value_Order6.MouseLeave, Value_StationEco5.MouseLeave, Value_StationAllegiance5.MouseLeave, Value_CBDiscount5.MouseLeave, Value_CBPrice5.MouseLeave, Value_CSProfit5.MouseLeave, Value_SystemSecurity5.MouseLeave, Value_TravelTime5.MouseLeave, Value_DataAge5.MouseLeave, Value_CBuy5.MouseLeave, Value_CSPrice5.MouseLeave, Value_CSell5.MouseLeave, Value_StationDistance5.MouseLeave, Value_JumpDistance5.MouseLeave, Value_StationName5.MouseLeave, Value_StarName5.MouseLeave, Value_Order5.MouseLeave, Value_StationEco4.MouseLeave, Value_StationAllegiance4.MouseLeave, Value_CBDiscount4.MouseLeave, Value_CBPrice4.MouseLeave, Value_CSProfit4.MouseLeave, Value_SystemSecurity4.MouseLeave, Value_TravelTime4.MouseLeave, Value_DataAge4.MouseLeave, Value_CBuy4.MouseLeave, Value_CSPrice4.MouseLeave, Value_CSell4.MouseLeave, Value_StationDistance4.MouseLeave, Value_JumpDistance4.MouseLeave, Value_StationName4.MouseLeave, Value_StarName4.MouseLeave, Value_Order4.MouseLeave, Value_ProfitTotal1.MouseLeave, Value_DistEnd1.MouseLeave, Value_ProfitTotal2.MouseLeave, Value_DistEnd2.MouseLeave, Value_ProfitTotal3.MouseLeave, Value_DistEnd3.MouseLeave, Value_ProfitTotal6.MouseLeave, Value_DistEnd6.MouseLeave, Value_ProfitTotal5.MouseLeave, Value_DistEnd5.MouseLeave, Value_ProfitTotal4.MouseLeave, Value_DistEnd4.MouseLeave, Value_StationFaction1.MouseLeave, Value_StationFaction2.MouseLeave, Value_StationFaction3.MouseLeave, Value_StationFaction6.MouseLeave, Value_StationFaction5.MouseLeave, Value_StationFaction4.MouseLeave
        ' As in the hover handler, the sender is assumed to be a Label.
        Dim lb_Sender As Control = sender
        ' Button-style cells hand the leave event to the same button handlers that received their
        ' hover.
        If CType(lb_Sender, Label).BorderStyle = BorderStyle.FixedSingle Then
            If lb_Sender.Name.Contains("Value_StationName") Then BTN_EnterStationName_MouseLeave(sender, e)
            If lb_Sender.Name.Contains("Value_StarName") Then BTN_EnterStarName_MouseLeave(sender, e)
            If lb_Sender.Name.Contains("Value_JumpDistance") Or lb_Sender.Name.Contains("Value_StationDistance") Or lb_Sender.Name.Contains("Value_StationAllegiance") Then BTN_StationSelect_MouseLeave(sender, e)
            Exit Sub
        End If
        ' The only skip tests here are a black cell and an open TB_Name. The cell is restored
        ' whether or not it was actually lit.
        If lb_Sender.BackColor = Color.Black Or TB_Name.Visible Then Exit Sub
        ' Shares the ListUpdate guard; a leave that arrives while another handler holds the flag
        ' leaves the cell lit until the next hover repaints the grid.
        If ListUpdate Then Exit Sub
        ListUpdate = True
        ' Dark background is the resting state for every column except Order, whose branch below
        ' overrides it with gold or gray.
        lb_Sender.BackColor = MD_VELRELIN_Vars.VELRELIN_Color_Dark
        Dim lb_SLabel1 As String = "Panel_Values"
        Dim lb_SLabel2 As String = "Label_Order"
        Dim lb_SLabel3 As String = "Label_StarName"
        Dim lb_SLabel4 As String = "Label_StationName"
        Dim lb_SLabel5 As String = "Label_JumpDistance"
        Dim lb_SLabel6 As String = "Label_StationDistance"
        Dim lb_SLabel7 As String = "Label_StationAllegiance"
        Dim lb_SLabel8 As String = "Label_StationEco"
        Dim lb_SLabel9 As String = "Label_CSell"
        Dim lb_SLabel10 As String = "Label_CSPrice"
        Dim lb_SLabel11 As String = "Label_CSProfit"
        Dim lb_SLabel12 As String = "Label_CBuy"
        Dim lb_SLabel13 As String = "Label_CBPrice"
        Dim lb_SLabel14 As String = "Label_CBDiscount"
        Dim lb_SLabel15 As String = "Label_DataAge"
        Dim lb_SLabel16 As String = "Label_TravelTime"
        Dim lb_SLabel17 As String = "Label_SystemSecurity"
        Dim lb_SLabel18 As String = "Label_DistEnd"
        Dim lb_SLabel19 As String = "Label_ProfitTotal"
        Dim lb_SLabel20 As String = "Label_StationFaction"

        ' Same direct-child lookup and index-0 precondition as in the hover handler.
        Dim lb_Select() As Control = Me.Controls.Find(lb_SLabel1, False)
        ' Each branch turns its header back to black with the theme foreground, then restores the
        ' cell's column foreground from the same palette used in the hover repaint.
        If lb_Sender.Name.Contains("Order") Then
            Dim lb_Label() As Control = lb_Select(0).Controls.Find(lb_SLabel2, False)
            lb_Label(0).BackColor = Color.Black
            lb_Label(0).ForeColor = MD_VELRELIN_Vars.VELRELIN_Color
            ' This repeats the start/end station test from the repaint loop, so the cell returns
            ' to gold for CL_StartStation or CL_EndStation and to gray for all others.
            If lb_Sender.Text = CL_StartStation Or lb_Sender.Text = CL_EndStation Then
                lb_Sender.BackColor = Color.Gold
                lb_Sender.ForeColor = Color.Black
            Else
                lb_Sender.BackColor = Color.Gray
                lb_Sender.ForeColor = Color.Black
            End If
        End If
        ' Star name foreground is restored here, and the row background was already reset above.
        If lb_Sender.Name.Contains("StarName") Then
            Dim lb_Label() As Control = lb_Select(0).Controls.Find(lb_SLabel3, False)
            lb_Label(0).BackColor = Color.Black
            lb_Label(0).ForeColor = MD_VELRELIN_Vars.VELRELIN_Color
            lb_Sender.ForeColor = Color.Cyan
        End If
        If lb_Sender.Name.Contains("StationName") Then
            Dim lb_Label() As Control = lb_Select(0).Controls.Find(lb_SLabel4, False)
            lb_Label(0).BackColor = Color.Black
            lb_Label(0).ForeColor = MD_VELRELIN_Vars.VELRELIN_Color
            lb_Sender.ForeColor = Color.Wheat
        End If
        If lb_Sender.Name.Contains("JumpDistance") Then
            Dim lb_Label() As Control = lb_Select(0).Controls.Find(lb_SLabel5, False)
            lb_Label(0).BackColor = Color.Black
            lb_Label(0).ForeColor = MD_VELRELIN_Vars.VELRELIN_Color
            lb_Sender.ForeColor = Color.PowderBlue
        End If
        If lb_Sender.Name.Contains("StationDistance") Then
            Dim lb_Label() As Control = lb_Select(0).Controls.Find(lb_SLabel6, False)
            lb_Label(0).BackColor = Color.Black
            lb_Label(0).ForeColor = MD_VELRELIN_Vars.VELRELIN_Color
            lb_Sender.ForeColor = Color.SkyBlue
        End If
        If lb_Sender.Name.Contains("StationAllegiance") Then
            Dim lb_Label() As Control = lb_Select(0).Controls.Find(lb_SLabel7, False)
            lb_Label(0).BackColor = Color.Black
            lb_Label(0).ForeColor = MD_VELRELIN_Vars.VELRELIN_Color
            lb_Sender.ForeColor = Color.Pink
        End If
        If lb_Sender.Name.Contains("StationEco") Then
            Dim lb_Label() As Control = lb_Select(0).Controls.Find(lb_SLabel8, False)
            lb_Label(0).BackColor = Color.Black
            lb_Label(0).ForeColor = MD_VELRELIN_Vars.VELRELIN_Color
            lb_Sender.ForeColor = Color.Moccasin
        End If
        If lb_Sender.Name.Contains("CSell") Then
            Dim lb_Label() As Control = lb_Select(0).Controls.Find(lb_SLabel9, False)
            lb_Label(0).BackColor = Color.Black
            lb_Label(0).ForeColor = MD_VELRELIN_Vars.VELRELIN_Color
            lb_Sender.ForeColor = Color.Gold
        End If
        If lb_Sender.Name.Contains("CSPrice") Then
            Dim lb_Label() As Control = lb_Select(0).Controls.Find(lb_SLabel10, False)
            lb_Label(0).BackColor = Color.Black
            lb_Label(0).ForeColor = MD_VELRELIN_Vars.VELRELIN_Color
            lb_Sender.ForeColor = Color.White
        End If
        If lb_Sender.Name.Contains("CSProfit") Then
            Dim lb_Label() As Control = lb_Select(0).Controls.Find(lb_SLabel11, False)
            lb_Label(0).BackColor = Color.Black
            lb_Label(0).ForeColor = MD_VELRELIN_Vars.VELRELIN_Color
            lb_Sender.ForeColor = Color.White
        End If
        If lb_Sender.Name.Contains("CBuy") Then
            Dim lb_Label() As Control = lb_Select(0).Controls.Find(lb_SLabel12, False)
            lb_Label(0).BackColor = Color.Black
            lb_Label(0).ForeColor = MD_VELRELIN_Vars.VELRELIN_Color
            lb_Sender.ForeColor = Color.Gold
        End If
        If lb_Sender.Name.Contains("CBPrice") Then
            Dim lb_Label() As Control = lb_Select(0).Controls.Find(lb_SLabel13, False)
            lb_Label(0).BackColor = Color.Black
            lb_Label(0).ForeColor = MD_VELRELIN_Vars.VELRELIN_Color
            lb_Sender.ForeColor = Color.White
        End If
        If lb_Sender.Name.Contains("CBDiscount") Then
            Dim lb_Label() As Control = lb_Select(0).Controls.Find(lb_SLabel14, False)
            lb_Label(0).BackColor = Color.Black
            lb_Label(0).ForeColor = MD_VELRELIN_Vars.VELRELIN_Color
            lb_Sender.ForeColor = Color.White
        End If
        ' The age color is recomputed from the cell text rather than remembered, using the 0 / 1 /
        ' under 7 / otherwise thresholds of the repaint loop.
        If lb_Sender.Name.Contains("DataAge") Then
            Dim lb_Label() As Control = lb_Select(0).Controls.Find(lb_SLabel15, False)
            lb_Label(0).BackColor = Color.Black
            lb_Label(0).ForeColor = MD_VELRELIN_Vars.VELRELIN_Color
            ' Same parse as the hover repaint: CL_Days is removed, Val reads the leading number,
            ' and CInt rounds it, so "2" becomes 2 and shows yellow.
            Dim lb_Time As Integer = CInt(Val(Replace(lb_Sender.Text, CL_Days, "")))
            If lb_Time = 0 Then
                lb_Sender.ForeColor = Color.LimeGreen
            ElseIf lb_Time = 1 Then
                lb_Sender.ForeColor = Color.LightGreen
            ElseIf lb_Time < 7 Then
                lb_Sender.ForeColor = Color.Yellow
            Else
                lb_Sender.ForeColor = Color.Red
            End If
        End If
        If lb_Sender.Name.Contains("TravelTime") Then
            Dim lb_Label() As Control = lb_Select(0).Controls.Find(lb_SLabel16, False)
            lb_Label(0).BackColor = Color.Black
            lb_Label(0).ForeColor = MD_VELRELIN_Vars.VELRELIN_Color
            lb_Sender.ForeColor = Color.CornflowerBlue
        End If
        ' Red is the default, then the Med and High tests run in that order, so CL_High wins when
        ' the text contains both.
        If lb_Sender.Name.Contains("SystemSecurity") Then
            Dim lb_Label() As Control = lb_Select(0).Controls.Find(lb_SLabel17, False)
            lb_Label(0).BackColor = Color.Black
            lb_Label(0).ForeColor = MD_VELRELIN_Vars.VELRELIN_Color
            lb_Sender.ForeColor = Color.Red
            If lb_Sender.Text.Contains(CL_Med) Then lb_Sender.ForeColor = Color.Yellow
            If lb_Sender.Text.Contains(CL_High) Then lb_Sender.ForeColor = Color.Lime
        End If
        If lb_Sender.Name.Contains("DistEnd") Then
            Dim lb_Label() As Control = lb_Select(0).Controls.Find(lb_SLabel18, False)
            lb_Label(0).BackColor = Color.Black
            lb_Label(0).ForeColor = MD_VELRELIN_Vars.VELRELIN_Color
            lb_Sender.ForeColor = Color.LightSteelBlue
        End If
        If lb_Sender.Name.Contains("ProfitTotal") Then
            Dim lb_Label() As Control = lb_Select(0).Controls.Find(lb_SLabel19, False)
            lb_Label(0).BackColor = Color.Black
            lb_Label(0).ForeColor = MD_VELRELIN_Vars.VELRELIN_Color
            lb_Sender.ForeColor = Color.Lime
        End If
        If lb_Sender.Name.Contains("StationFaction") Then
            Dim lb_Label() As Control = lb_Select(0).Controls.Find(lb_SLabel20, False)
            lb_Label(0).BackColor = Color.Black
            lb_Label(0).ForeColor = MD_VELRELIN_Vars.VELRELIN_Color
            lb_Sender.ForeColor = Color.PaleVioletRed
        End If
        ' The flag is released only on this path; every earlier exit returns before it was set.
        ListUpdate = False
    End Sub

    ''' <summary>
    ''' The scrollbar has already moved by the time this fires, so the handler only re-renders the
    ''' grid for the new position.
    ''' </summary>
    Private Sub TR_Scrollbar_Scroll(sender As Object, e As ScrollEventArgs) Handles TR_Scrollbar.Scroll
        ' Skipping while the flag is set keeps a scroll from redrawing during a hover repaint or a
        ' wheel step.
        If ListUpdate Then Exit Sub
        ListUpdate = True
        ' Show_Register redraws the rows that belong to TR_Scrollbar's current value.
        Show_Register()
        ListUpdate = False
    End Sub

    ''' <summary>
    ''' Wheel events over the grid, its panels, dividers, row buttons and the scrollbar itself all
    ''' come here, so the list scrolls wherever the pointer rests.
    ''' </summary>
    Private Sub TR_Scrollbar_MouseWheel(sender As Object, e As MouseEventArgs) Handles Options_Border.MouseWheel, Panel_Values.MouseWheel, TR_Scrollbar.MouseWheel, Station_Panel1.MouseWheel, Value_StationEco1.MouseWheel, Value_StationAllegiance1.MouseWheel, Value_CBDiscount1.MouseWheel, Value_CBPrice1.MouseWheel, Value_CSProfit1.MouseWheel, Value_StationType1.MouseWheel, Value_SystemSecurity1.MouseWheel, Value_TravelTime1.MouseWheel, Value_DataAge1.MouseWheel, Value_CBuy1.MouseWheel, Value_CSPrice1.MouseWheel, Value_CSell1.MouseWheel, Value_StationDistance1.MouseWheel, Value_JumpDistance1.MouseWheel, Value_StarName1.MouseWheel, Value_StationName1.MouseWheel, Value_Order1.MouseWheel, Station_Panel2.MouseWheel, Value_StationEco2.MouseWheel, Value_StationAllegiance2.MouseWheel, Value_CBDiscount2.MouseWheel, Value_CBPrice2.MouseWheel, Value_CSProfit2.MouseWheel, Value_SystemSecurity2.MouseWheel, Value_TravelTime2.MouseWheel, Value_DataAge2.MouseWheel, Value_CBuy2.MouseWheel, Value_CSPrice2.MouseWheel, Value_CSell2.MouseWheel, Value_StationDistance2.MouseWheel, Value_JumpDistance2.MouseWheel, Value_StationName2.MouseWheel, Value_StarName2.MouseWheel, Value_Order2.MouseWheel, Value_StationType2.MouseWheel, Station_Panel3.MouseWheel, Value_StationEco3.MouseWheel, Value_StationAllegiance3.MouseWheel, Value_CBDiscount3.MouseWheel, Value_CBPrice3.MouseWheel, Value_CSProfit3.MouseWheel, Value_StationType3.MouseWheel, Value_SystemSecurity3.MouseWheel, Value_TravelTime3.MouseWheel, Value_DataAge3.MouseWheel, Value_CBuy3.MouseWheel, Value_CSPrice3.MouseWheel, Value_CSell3.MouseWheel, Value_StationDistance3.MouseWheel, Value_JumpDistance3.MouseWheel, Value_StationName3.MouseWheel, Value_StarName3.MouseWheel, Value_Order3.MouseWheel, Value_StationEco6.MouseWheel, Value_StationAllegiance6.MouseWheel, Value_CBDiscount6.MouseWheel, Value_CBPrice6.MouseWheel, Value_CSProfit6.MouseWheel, Value_StationType6.MouseWheel, Value_SystemSecurity6.MouseWheel, Value_TravelTime6.MouseWheel, Value_DataAge6.MouseWheel, Value_CBuy6.MouseWheel, Value_CSPrice6.MouseWheel, Value_CSell6.MouseWheel, Value_StationDistance6.MouseWheel, Value_JumpDistance6.MouseWheel, Value_StationName6.MouseWheel, Value_StarName6.MouseWheel, Value_Order6.MouseWheel, Station_Panel5.MouseWheel, Value_StationEco5.MouseWheel, Value_StationAllegiance5.MouseWheel, Value_CBDiscount5.MouseWheel, Value_CBPrice5.MouseWheel, Value_CSProfit5.MouseWheel, Value_StationType5.MouseWheel, Value_SystemSecurity5.MouseWheel, Value_TravelTime5.MouseWheel, Value_DataAge5.MouseWheel, Value_CBuy5.MouseWheel, Value_CSPrice5.MouseWheel, Value_CSell5.MouseWheel, Value_StationDistance5.MouseWheel, Value_JumpDistance5.MouseWheel, Value_StationName5.MouseWheel, Value_StarName5.MouseWheel, Value_Order5.MouseWheel, Station_Panel4.MouseWheel, Value_StationEco4.MouseWheel, Value_StationAllegiance4.MouseWheel, Value_CBDiscount4.MouseWheel, Value_CBPrice4.MouseWheel, Value_CSProfit4.MouseWheel, Value_StationType4.MouseWheel, Value_SystemSecurity4.MouseWheel, Value_TravelTime4.MouseWheel, Value_DataAge4.MouseWheel, Value_CBuy4.MouseWheel, Value_CSPrice4.MouseWheel, Value_CSell4.MouseWheel, Value_StationDistance4.MouseWheel, Value_JumpDistance4.MouseWheel, Value_StationName4.MouseWheel, Value_StarName4.MouseWheel, Value_Order4.MouseWheel, Back_Stations.MouseWheel, Value_ProfitTotal1.MouseWheel, Value_DistEnd1.MouseWheel, Value_ProfitTotal2.MouseWheel, Value_DistEnd2.MouseWheel, Value_ProfitTotal3.MouseWheel, Value_DistEnd3.MouseWheel, Value_ProfitTotal6.MouseWheel, Value_DistEnd6.MouseWheel, Value_ProfitTotal5.MouseWheel, Value_DistEnd5.MouseWheel, Value_ProfitTotal4.MouseWheel, Value_DistEnd4.MouseWheel, VDiv12.MouseWheel, VDiv11.MouseWheel, HDiv16.MouseWheel, HDiv15.MouseWheel, HDiv14.MouseWheel, HDiv11.MouseWheel, HDiv13.MouseWheel, HDiv12.MouseWheel, VDiv22.MouseWheel, VDiv21.MouseWheel, HDiv26.MouseWheel, HDiv25.MouseWheel, HDiv24.MouseWheel, HDiv21.MouseWheel, HDiv23.MouseWheel, HDiv22.MouseWheel, VDiv32.MouseWheel, VDiv31.MouseWheel, HDiv36.MouseWheel, HDiv35.MouseWheel, HDiv34.MouseWheel, HDiv31.MouseWheel, HDiv33.MouseWheel, HDiv32.MouseWheel, VDiv62.MouseWheel, VDiv61.MouseWheel, HDiv66.MouseWheel, HDiv65.MouseWheel, HDiv64.MouseWheel, HDiv61.MouseWheel, HDiv63.MouseWheel, HDiv62.MouseWheel, VDiv52.MouseWheel, VDiv51.MouseWheel, HDiv56.MouseWheel, HDiv55.MouseWheel, HDiv54.MouseWheel, HDiv51.MouseWheel, HDiv53.MouseWheel, HDiv52.MouseWheel, VDiv42.MouseWheel, VDiv41.MouseWheel, HDiv46.MouseWheel, HDiv45.MouseWheel, HDiv44.MouseWheel, HDiv41.MouseWheel, HDiv43.MouseWheel, HDiv42.MouseWheel, Value_StationFaction1.MouseWheel, Value_StationFaction2.MouseWheel, Value_StationFaction3.MouseWheel, Value_StationFaction6.MouseWheel, Value_StationFaction5.MouseWheel, Value_StationFaction4.MouseWheel, BTN_SControl1.MouseWheel, BTN_SControl2.MouseWheel, BTN_SControl3.MouseWheel, BTN_SControl6.MouseWheel, BTN_SControl5.MouseWheel, BTN_SControl4.MouseWheel
        If ListUpdate Then Exit Sub
        ' A hidden or disabled scrollbar means there is nothing to page through. The flag has not
        ' been taken yet, so an early return needs no cleanup.
        If TR_Scrollbar.Visible = False Or TR_Scrollbar.Enabled = False Then Exit Sub
        ListUpdate = True

        ' A standard notch has a Delta of ±120, so a wheel-down notch (-120) gives M_Speed 1 and a
        ' wheel-up notch (+120) gives -1. A -360 event gives 3. The Double quotient is rounded on
        ' assignment to Integer.
        Dim M_Speed As Integer = e.Delta / (-120)
        Dim M_value As Long = TR_Scrollbar.Value
        ' A negative Delta means wheel down, which moves to a higher scrollbar value.
        If e.Delta < 0 Then
            ' M_Speed is used only to test the limit, and the value then moves by exactly one.
            ' With Value 9, Maximum 10 and Delta -240, M_Speed is 2 and 11 exceeds 10, so the
            ' event is dropped without moving.
            If (M_value + M_Speed) > TR_Scrollbar.Maximum Then
                ListUpdate = False
                Exit Sub
            End If
            ' This second test stops a single-step move past Maximum when M_Speed is zero or less.
            ' The flag is cleared before every return.
            If (M_value + 1) > TR_Scrollbar.Maximum Then
                ListUpdate = False
                Exit Sub
            End If
            ' The value changes in code rather than through the user, and ListUpdate is still
            ' held, so TR_Scrollbar_Scroll cannot redraw in between; the redraw happens once
            ' below.
            TR_Scrollbar.Value += 1
        End If
        ' A positive Delta means wheel up, which moves toward Minimum; there M_Speed is negative.
        If e.Delta > 0 Then
            ' Mirrors the downward test. With Value 1, Minimum 0 and Delta +240, M_Speed is -2 and
            ' -1 falls below 0, so the event is dropped.
            If (M_value + M_Speed) < TR_Scrollbar.Minimum Then
                ListUpdate = False
                Exit Sub
            End If
            If (M_value - 1) < TR_Scrollbar.Minimum Then
                ListUpdate = False
                Exit Sub
            End If
            ' The value only ever moves by one per event in either direction.
            TR_Scrollbar.Value -= 1
        End If

        ' Redraws once after the one-step change and only then releases the flag. A Delta of zero
        ' matches neither branch and just redraws the same position.
        Show_Register()
        ListUpdate = False
    End Sub

    ''' <summary>
    ''' The order of steps below matters. The efficiency array must exist before the pool is built.
    ''' ProcessStations must be True before a worker starts, so the wait loop can detect its
    ''' completion. Sorting happens only after the wait, and the preselection search runs on the
    ''' pool as it stands after sorting.
    ''' </summary>
    Public Sub Calc_Stations(isOrigin As Boolean)
        '-----------------------------------------------------------------------------------
        ' Build analysis array for all subscribed stations
        ' 1. isOrigin = True:  Pre-selection for Origin Station (Outside Jump Range)
        ' 2. isOrigin = False: Pre-selection for Interjectional Station (Inside Jump Range)
        '-----------------------------------------------------------------------------------
        WaitForStationCalc.Visible = True
        ' Only the station wait and its progress bar are shown; the buy and sell goods waits are
        ' hidden so at most one wait indicator is visible.
        PB_Stations.Visible = True
        WaitForBuyGoodsCalc.Visible = False
        WaitForSellGoodsCalc.Visible = False

        ' Check if assigned station effiency array exists and has a row for every registered market
        If IsNothing(Ar_StEff) OrElse UBound(Ar_StEff, 1) < AzDBRegMarkets Then L1_Calc_Station_Effiency()

        ' Reset Interjectional Station
        Dim lb_StIndex As Integer = 0

        ' The selection frame is shown and brought forward before the work starts, so the progress
        ' is visible over the rest of the form.
        FRM_TS_Select.Visible = True
        FRM_TS_Select.BringToFront()
        ' This flag is what the message loop below waits on, and the started work is expected to
        ' clear it when done.
        ProcessStations = True

        ' Read and create TS panel array (Initialise new pool)
        Ar_StationPool = Calc_StationPool(False, 0)

        ' Reset Trading Panel (update routes)
        Show_TStations()

        ' isOrigin chooses Origin_DoWork. Otherwise the AZMode and ABMode flags are tested
        ' independently, so both workers run in turn if both are set.
        If isOrigin Then
            Origin_DoWork()
        Else
            If AZMode Then Interjectional_DoWork()
            If ABMode Then Sequential_DoWork()
        End If

        ' DoEvents keeps the form painting and answering input while the work runs. The method
        ' returns only after something sets ProcessStations to False, and handlers guarded by
        ' other flags can run in the meantime.
        Do While ProcessStations
            System.Windows.Forms.Application.DoEvents()
        Loop

        ' Sorting waits until the work is done, so it sees the completed pool.
        Sort_Stations()
        WaitForStationCalc.Visible = False
        PB_Stations.Visible = False
        ' SetCurrent takes priority: when it is True the target is Current.MarketID, otherwise
        ' ShipDestination.Destination.StationID. If neither flag is set, TS_SelectID keeps its
        ' earlier value.
        If SetCurrent Or SetDestination Then
            For lb_Index As Integer = 0 To Ar_StationPool.Count - 1
                Dim lb_SetID As Integer
                ' The target ID is recomputed each pass, but it cannot change during the loop.
                If SetCurrent = True Then lb_SetID = Current.MarketID Else lb_SetID = ShipDestination.Destination.StationID
                ' The pool holds station IDs, and the first match is taken. For a pool of 17, 42
                ' and 99 with target 42, index 1 matches and TS_SelectID becomes 2, because
                ' TS_SelectID counts from 1. When no entry matches, TS_SelectID is left unchanged.
                If Ar_StationPool(lb_Index) = lb_SetID Then
                    TS_SelectID = lb_Index + 1
                    Exit For
                End If
            Next
        End If

        ' The selection frame is redrawn with the sorted pool and whatever TS_SelectID now holds.
        Show_StationSelection()
    End Sub
End Class
