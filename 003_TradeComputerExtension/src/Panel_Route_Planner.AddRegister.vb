' Adds the station picked in the route planner to the trade register Ar_TradeReg, a 1-based table
' whose rows are route stops and whose columns 1 to 11 hold the row number, station pool entry,
' star, hop distance, import pair, export pair, a value from column 9 of Ar_DBRegMarkets, a value
' difference and a column that is reset here. Add_Register reads the shared selection indexes
' TS_SelectID, IM_SelectID and EX_SelectID, then zeroes them, resets the list scrollbars and hides
' the selection frame. AzTradeReg counts stored rows and points at the next free row. ABMode and
' the default mode append at that row, while AZMode keeps a start row and an end row and fills a
' gap row held just before the end. SetLoop and RouteReady are shared flags raised here when the
' route closes on its start or its end.
Imports System.Data.SQLite
Imports System.Diagnostics.CodeAnalysis
Imports System.Windows.Forms.DataVisualization.Charting
Imports Newtonsoft.Json.Linq
Imports Trade_Computer_Extension.MD_VELRELIN_Functions
Imports Trade_Computer_Extension.MD_VELRELIN_Subs
Imports Trade_Computer_Extension.MD_VELRELIN_Vars

Partial Public Class Panel_Route_Planner
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' TS_SelectID is 1-based and is read as TS_SelectID - 1, so a station must be selected before
    ''' this runs. IM_SelectID must also be set for every row except an unlooped first one.
    ''' </summary>
    Private Sub Add_Register()

        Dim Add As Integer
        Add = AzTradeReg


        ' The bound AzTradeReg + 1 leaves room for the empty row written after the new one. For
        ' example, AzTradeReg = 1 gives rows 0 to 2.
        If AzTradeReg = 1 Then
            ReDim Ar_TradeReg(AzTradeReg + 1, 11)
        Else
            ReDimEx(Ar_TradeReg, AzTradeReg + 1, 11)
        End If

        ' The ABMode branch performs the same steps as the default branch at the end of the
        ' method.
        If ABMode = True Then
            Ar_TradeReg(AzTradeReg, 1) = AzTradeReg
            Ar_TradeReg(AzTradeReg, 2) = Ar_StationPool(TS_SelectID - 1)
            Ar_TradeReg(AzTradeReg, 3) = Ar_DBRegMarkets(Ar_StationPool(TS_SelectID - 1), 3)

            ' The route counts as a loop when a later stop is the first row's station and the
            ' selected export matches the first row's export. This method only ever sets SetLoop
            ' to True.
            If AzTradeReg > 2 Then
                If Ar_TradeReg(1, 2) = Ar_TradeReg(AzTradeReg, 2) And EX_SelectID > 0 Then
                    If Ar_Station_EXP(EX_SelectID - 1, 1) = Ar_TradeReg(1, 7) Then SetLoop = True
                End If
            End If

            ' The hop distance is measured from the current star for the first row, and from the
            ' previous row's star otherwise.
            If AzTradeReg = 1 Then
                Ar_TradeReg(AzTradeReg, 4) = GetStarDistance(Ar_DBRegMarkets(Ar_StationPool(TS_SelectID - 1), 3),
                                                             Current.StarID)
            Else
                Ar_TradeReg(AzTradeReg, 4) = GetStarDistance(Ar_DBRegMarkets(Ar_StationPool(TS_SelectID - 1), 3),
                                                             Ar_TradeReg(AzTradeReg - 1, 3))
            End If


            ' An unlooped first row has no import, so columns 5 and 6 stay 0.
            If AzTradeReg = 1 And SetLoop = False Then
                Ar_TradeReg(AzTradeReg, 5) = 0
                Ar_TradeReg(AzTradeReg, 6) = 0
            Else
                Ar_TradeReg(AzTradeReg, 5) = Ar_Station_IMP(IM_SelectID - 1, 1)
                Ar_TradeReg(AzTradeReg, 6) = Ar_Station_IMP(IM_SelectID - 1, 2)
            End If

            If EX_SelectID = 0 And SetLoop = False Then
                Ar_TradeReg(AzTradeReg, 7) = 0
                Ar_TradeReg(AzTradeReg, 8) = 0
            Else
                Ar_TradeReg(AzTradeReg, 7) = Ar_Station_EXP(EX_SelectID - 1, 1)
                Ar_TradeReg(AzTradeReg, 8) = Ar_Station_EXP(EX_SelectID - 1, 2)
            End If

            Ar_TradeReg(AzTradeReg, 9) = Ar_DBRegMarkets(Ar_StationPool(TS_SelectID - 1), 9)


            If AzTradeReg = 1 Then
                Ar_TradeReg(AzTradeReg, 10) = 0
            Else
                Dim POSS As Double
                ' POSS is the distance from the first row's star to the newly picked star. It
                ' decides whether the loop's closing hop back to the start is short enough.
                POSS = GetStarDistance(Ar_DBRegMarkets(Ar_TradeReg(1, 2), 3), Ar_DBRegMarkets(Ar_StationPool(TS_SelectID - 1), 3))
                ' Column 10 is the selected import value minus the previous row's export value.
                ' For example, 150 against 120 gives 30.
                Ar_TradeReg(AzTradeReg, 10) = Ar_Station_IMP(IM_SelectID - 1, 2) - Ar_TradeReg(AzTradeReg - 1, 8)
                ' The loop is closed onto row 1 only when this row's export is row 1's import and
                ' the hop is within Station2Station. Otherwise, row 1's distance (for a loop) and
                ' its difference are cleared.
                If Ar_TradeReg(1, 5) = Ar_TradeReg(AzTradeReg, 7) And SetLoop = True And POSS <= Station2Station Then
                    Ar_TradeReg(1, 10) = Ar_TradeReg(1, 6) - Ar_Station_EXP(EX_SelectID - 1, 2)
                    Ar_TradeReg(1, 4) = POSS
                Else
                    If SetLoop = True Then
                        Ar_TradeReg(1, 4) = 0
                    End If

                    Ar_TradeReg(1, 10) = 0
                End If
            End If

            ' The row after the new one gets column 1 = 0, marking it as the empty next slot.
            AzTradeReg = AzTradeReg + 1
            Ar_TradeReg(AzTradeReg, 1) = 0

        ElseIf AZMode = True Then
            ' On the second pick, row 2 is left as the empty gap and the new station becomes the
            ' end row 3.
            If AzTradeReg = 2 Then
                AzTradeReg = AzTradeReg + 1
                Ar_TradeReg(AzTradeReg, 1) = 0
                Add = AzTradeReg
            Else
                If AzTradeReg > 2 Then
                    ' The route is complete when the selected export is the end row's import and
                    ' the new station lies within Station2Station of the end star. In that case,
                    ' the gap row AzTradeReg - 1 is filled instead of growing the table.
                    If Ar_Station_EXP(EX_SelectID - 1, 1) = Ar_TradeReg(AzTradeReg, 5) And
                       GetStarDistance(Ar_DBRegMarkets(Ar_StationPool(TS_SelectID - 1), 3), Ar_TradeReg(AzTradeReg, 3)) <
                       Station2Station Then
                        Add = AzTradeReg - 1
                        RouteReady = True
                    Else
                        ' Otherwise, the end row moves down one place, its old position becomes
                        ' the new gap (column 2 = 0), and the new stop goes two rows above the new
                        ' end.
                        AzTradeReg = AzTradeReg + 1
                        Add = AzTradeReg
                        Ar_TradeReg(Add, 1) = AzTradeReg

                        ' copy existing line down, to open a free row for a new one
                        For j = 2 To 11
                            Ar_TradeReg(Add, j) = Ar_TradeReg(Add - 1, j)
                        Next

                        ' clear JPs
                        Ar_TradeReg(Add - 1, 2) = 0
                        ' For example, AzTradeReg 3 becomes 4: row 3 is copied to row 4, row 3 is
                        ' cleared, and the new station is written to row 2.
                        Add = Add - 2

                    End If
                End If
            End If

            Ar_TradeReg(Add, 1) = Add
            Ar_TradeReg(Add, 2) = Ar_StationPool(TS_SelectID - 1)
            Ar_TradeReg(Add, 3) = Ar_DBRegMarkets(Ar_StationPool(TS_SelectID - 1), 3)

            ' This is the same loop test as the appending modes, but it checks row Add.
            If AzTradeReg > 2 Then
                If Ar_TradeReg(1, 2) = Ar_TradeReg(Add, 2) And EX_SelectID > 0 Then
                    If Ar_Station_EXP(EX_SelectID - 1, 1) = Ar_TradeReg(1, 7) Then SetLoop = True
                End If
            End If

            If AzTradeReg = 1 Then
                Ar_TradeReg(Add, 4) = GetStarDistance(Ar_DBRegMarkets(Ar_StationPool(TS_SelectID - 1), 3),
                                                      Current.StarID)
            ElseIf AZMode = True Then
                Ar_TradeReg(Add, 4) = GetStarDistance(Ar_DBRegMarkets(Ar_StationPool(TS_SelectID - 1), 3),
                                                      Ar_TradeReg(Add - 1, 3))
            Else
                Ar_TradeReg(Add, 4) = GetStarDistance(Ar_DBRegMarkets(Ar_StationPool(TS_SelectID - 1), 3),
                                                      Ar_TradeReg(AzTradeReg - 1, 3))
            End If

            If AzTradeReg = 1 And SetLoop = False Then
                Ar_TradeReg(Add, 5) = 0
                Ar_TradeReg(Add, 6) = 0
            Else
                Ar_TradeReg(Add, 5) = Ar_Station_IMP(IM_SelectID - 1, 1)
                Ar_TradeReg(Add, 6) = Ar_Station_IMP(IM_SelectID - 1, 2)
            End If

            If EX_SelectID = 0 And SetLoop = False Then
                Ar_TradeReg(Add, 7) = 0
                Ar_TradeReg(Add, 8) = 0
            Else
                Ar_TradeReg(Add, 7) = Ar_Station_EXP(EX_SelectID - 1, 1)
                Ar_TradeReg(Add, 8) = Ar_Station_EXP(EX_SelectID - 1, 2)
            End If

            Ar_TradeReg(Add, 9) = Ar_DBRegMarkets(Ar_StationPool(TS_SelectID - 1), 9)

            ' Once the route is ready, both hops around the filled gap are settled. The gap gets
            ' its value difference, and the end row gets its distance and difference from the
            ' filled gap and the selected export.
            If RouteReady = True Then
                Ar_TradeReg(Add, 10) = Ar_Station_IMP(IM_SelectID - 1, 2) - Ar_TradeReg(Add - 1, 8)

                Ar_TradeReg(AzTradeReg, 4) = GetStarDistance(Ar_TradeReg(AzTradeReg - 1, 3), Ar_TradeReg(AzTradeReg, 3))
                Ar_TradeReg(AzTradeReg, 10) = Ar_TradeReg(AzTradeReg, 6) - Ar_Station_EXP(EX_SelectID - 1, 2)
            ElseIf AzTradeReg < 4 Then
                Ar_TradeReg(Add, 10) = 0
            Else
                Ar_TradeReg(Add, 10) = Ar_Station_IMP(IM_SelectID - 1, 2) - Ar_TradeReg(Add - 1, 8)
            End If

            ' After the first AZMode pick, row 2 becomes the empty gap in front of any later end
            ' row.
            If AzTradeReg = 1 Then
                AzTradeReg = AzTradeReg + 1
                Ar_TradeReg(AzTradeReg, 1) = 0
            End If

        Else
            ' The default mode appends at AzTradeReg, the same way as ABMode.
            Ar_TradeReg(AzTradeReg, 1) = AzTradeReg
            Ar_TradeReg(AzTradeReg, 2) = Ar_StationPool(TS_SelectID - 1)
            Ar_TradeReg(AzTradeReg, 3) = Ar_DBRegMarkets(Ar_StationPool(TS_SelectID - 1), 3)

            If AzTradeReg > 2 Then
                If Ar_TradeReg(1, 2) = Ar_TradeReg(AzTradeReg, 2) And EX_SelectID > 0 Then
                    If Ar_Station_EXP(EX_SelectID - 1, 1) = Ar_TradeReg(1, 7) Then SetLoop = True
                End If
            End If

            If AzTradeReg = 1 Then
                Ar_TradeReg(AzTradeReg, 4) = GetStarDistance(Ar_DBRegMarkets(Ar_StationPool(TS_SelectID - 1), 3),
                                                             Current.StarID)
            Else
                Ar_TradeReg(AzTradeReg, 4) = GetStarDistance(Ar_DBRegMarkets(Ar_StationPool(TS_SelectID - 1), 3),
                                                             Ar_TradeReg(AzTradeReg - 1, 3))
            End If


            If AzTradeReg = 1 And SetLoop = False Then
                Ar_TradeReg(AzTradeReg, 5) = 0
                Ar_TradeReg(AzTradeReg, 6) = 0
            Else
                Ar_TradeReg(AzTradeReg, 5) = Ar_Station_IMP(IM_SelectID - 1, 1)
                Ar_TradeReg(AzTradeReg, 6) = Ar_Station_IMP(IM_SelectID - 1, 2)
            End If

            If EX_SelectID = 0 And SetLoop = False Then
                Ar_TradeReg(AzTradeReg, 7) = 0
                Ar_TradeReg(AzTradeReg, 8) = 0
            Else
                Ar_TradeReg(AzTradeReg, 7) = Ar_Station_EXP(EX_SelectID - 1, 1)
                Ar_TradeReg(AzTradeReg, 8) = Ar_Station_EXP(EX_SelectID - 1, 2)
            End If

            Ar_TradeReg(AzTradeReg, 9) = Ar_DBRegMarkets(Ar_StationPool(TS_SelectID - 1), 9)


            If AzTradeReg = 1 Then
                Ar_TradeReg(AzTradeReg, 10) = 0
            Else
                Dim POSS As Double
                POSS = GetStarDistance(Ar_DBRegMarkets(Ar_TradeReg(1, 2), 3), Ar_DBRegMarkets(Ar_StationPool(TS_SelectID - 1), 3))
                Ar_TradeReg(AzTradeReg, 10) = Ar_Station_IMP(IM_SelectID - 1, 2) - Ar_TradeReg(AzTradeReg - 1, 8)
                If Ar_TradeReg(1, 5) = Ar_TradeReg(AzTradeReg, 7) And SetLoop = True And POSS <= Station2Station Then
                    Ar_TradeReg(1, 10) = Ar_TradeReg(1, 6) - Ar_Station_EXP(EX_SelectID - 1, 2)
                    Ar_TradeReg(1, 4) = POSS
                Else
                    If SetLoop = True Then
                        Ar_TradeReg(1, 4) = 0
                    End If

                    Ar_TradeReg(1, 10) = 0
                End If
            End If

            AzTradeReg = AzTradeReg + 1
            Ar_TradeReg(AzTradeReg, 1) = 0
        End If

        ' The sort column and direction are reset after every addition.
        TP_SortID = 8
        TP_Sort_Dir = 1

        ' Selection indexes go back to 0, which the checks above treat as nothing selected.
        TS_SelectID = 0
        IM_SelectID = 0
        EX_SelectID = 0

        TS_Scrollbar.Value = 0
        TS_Scrollbar.Maximum = 0
        SI_Scrollbar.Value = 0
        SI_Scrollbar.Maximum = 0
        SE_Scrollbar.Value = 0
        SE_Scrollbar.Maximum = 0


        ' Column 11 is cleared for every row up to AzTradeReg, including the empty trailing row.
        For FR As Integer = 1 To AzTradeReg
            Ar_TradeReg(FR, 11) = 0
        Next

        ' Six rows fit without scrolling. With AzTradeReg = 9, the maximum is 3 and the view jumps
        ' to the last rows.
        If AzTradeReg > 6 Then
            TR_Scrollbar.Maximum = AzTradeReg - 6
            TR_Scrollbar.Value = TR_Scrollbar.Maximum
            TR_Scrollbar.Visible = True
        Else
            TR_Scrollbar.Maximum = 0
            TR_Scrollbar.Value = 0
            TR_Scrollbar.Visible = False
        End If

        FRM_TS_Select.Visible = False
    End Sub


End Class
