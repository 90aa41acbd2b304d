' Rebuilds this form's view of the system whose ID is in MD_VELRELIN_Vars.SystemViewID, reading
' the shared star, body and market tables in MD_VELRELIN_Vars, which must already be filled from
' index 1 along with their counts. Matching stars are packed into Ar_SVStars, with AzSVStars as
' their count. Matching bodies, then markets, are collected in one scratch list and grouped into
' rows of entries whose second field lies within 30 of the row's first member. The rows are
' written to Ar_SVBodies in ascending key order, with each row's entries in sorted name order.
' AzSVBodies and ColMax then set the ranges of SB_SystemX and SB_SystemY.
Partial Public Class Panel_Cartography

    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rebuilds the star list and the body layout for MD_VELRELIN_Vars.SystemViewID. The body pass
    ''' always sets both scrollbars, whether or not any stars were found.
    ''' </summary>
    Public Sub Setup_system()
        ' Scratch rows are packed from index 0, so the AzCartoStars+1 rows hold every star even if
        ' all match; slots 1 to 3 take star columns 2, 3 and 12, and slot 4 keeps the source row
        ' number.
        Dim tmp_Ar_SVStars(MD_VELRELIN_Vars.AzCartoStars, 5)
        Dim tmp_ix As Long = 0

        For i_ix As Long = 1 To MD_VELRELIN_Vars.AzCartoStars
            If MD_VELRELIN_Vars.Ar_CartoStars(i_ix, 1) = MD_VELRELIN_Vars.SystemViewID Then
                tmp_Ar_SVStars(tmp_ix, 1) = MD_VELRELIN_Vars.Ar_CartoStars(i_ix, 2)
                tmp_Ar_SVStars(tmp_ix, 2) = MD_VELRELIN_Vars.Ar_CartoStars(i_ix, 3)
                tmp_Ar_SVStars(tmp_ix, 3) = MD_VELRELIN_Vars.Ar_CartoStars(i_ix, 12)
                tmp_Ar_SVStars(tmp_ix, 4) = i_ix
                tmp_ix += 1
            End If
        Next i_ix

        ' With no matching star, Ar_SVStars keeps its old contents and only the count is cleared,
        ' so readers must go by AzSVStars.
        If tmp_ix = 0 Then
            AzSVStars = 0

            SB_SystemX.Value = 0
            SB_SystemX.Maximum = 0
            SB_SystemX.Visible = False
            SB_SystemY.Value = 0
            SB_SystemY.Maximum = 0
            SB_SystemY.Visible = False

        Else
            AzSVStars = tmp_ix
            ' An upper bound of AzSVStars-1 gives exactly one row per match; slot 0 of each row is
            ' never written.
            ReDim Ar_SVStars(AzSVStars - 1, 4)

            For i_ix As Long = 0 To AzSVStars - 1
                Ar_SVStars(i_ix, 1) = tmp_Ar_SVStars(i_ix, 1)
                Ar_SVStars(i_ix, 2) = tmp_Ar_SVStars(i_ix, 2)
                Ar_SVStars(i_ix, 3) = tmp_Ar_SVStars(i_ix, 3)
                Ar_SVStars(i_ix, 4) = tmp_Ar_SVStars(i_ix, 4)
            Next i_ix

            ' ArrSort receives the last used index, and a single row needs no ordering.
            If AzSVStars > 1 Then MD_VELRELIN_Subs.ArrSort(2, Ar_SVStars, AzSVStars - 1)
        End If

        '/ Identify Bodies of the current system
        tmp_ix = 0
        ' The scratch array is reused with room for 1001 entries shared by bodies and markets;
        ' ReDim without Preserve discards the star rows copied above.
        ReDim tmp_Ar_SVStars(1000, 8)

        ' For bodies, slot 2 takes body column 4, the number used later for grouping into rows;
        ' slot 5 is 0 and slot 6 keeps the source row number.
        For i_ix As Long = 1 To MD_VELRELIN_Vars.AzCartoBodies
            If MD_VELRELIN_Vars.Ar_CartoBodies(i_ix, 1) = MD_VELRELIN_Vars.SystemViewID Then
                tmp_Ar_SVStars(tmp_ix, 1) = MD_VELRELIN_Vars.Ar_CartoBodies(i_ix, 3)
                tmp_Ar_SVStars(tmp_ix, 2) = MD_VELRELIN_Vars.Ar_CartoBodies(i_ix, 4)
                tmp_Ar_SVStars(tmp_ix, 3) = MD_VELRELIN_Vars.Ar_CartoBodies(i_ix, 20)
                tmp_Ar_SVStars(tmp_ix, 4) = MD_VELRELIN_Vars.Ar_CartoBodies(i_ix, 11)

                tmp_Ar_SVStars(tmp_ix, 5) = 0
                tmp_Ar_SVStars(tmp_ix, 6) = i_ix '/ Row number of bodies DB
                tmp_Ar_SVStars(tmp_ix, 7) = MD_VELRELIN_Vars.Ar_CartoBodies(i_ix, 15)
                tmp_Ar_SVStars(tmp_ix, 8) = MD_VELRELIN_Vars.Ar_CartoBodies(i_ix, 16)

                tmp_ix += 1
            End If
        Next i_ix
        ' Only the bodies found so far are ordered; markets are appended after this call and keep
        ' their table order.
        If tmp_ix > 1 Then MD_VELRELIN_Subs.ArrSort(1, tmp_Ar_SVStars, tmp_ix - 1)

        For i_ix As Long = 1 To MD_VELRELIN_Vars.AzDBRegMarkets
            If MD_VELRELIN_Vars.Ar_DBRegMarkets(i_ix, 3) = MD_VELRELIN_Vars.SystemViewID Then
                tmp_Ar_SVStars(tmp_ix, 1) = MD_VELRELIN_Vars.Ar_DBRegMarkets(i_ix, 2)
                tmp_Ar_SVStars(tmp_ix, 2) = MD_VELRELIN_Vars.Ar_DBRegMarkets(i_ix, 9)
                ' A market's picture path is AppPath\GFX\Stations\ plus its column 12 and .jpg;
                ' its grouping number comes from column 9, slot 5 holds market column 1, and slot
                ' 8 is -1.
                tmp_Ar_SVStars(tmp_ix, 3) = MD_VELRELIN_Vars.AppPath & "\GFX\Stations\" & MD_VELRELIN_Vars.Ar_DBRegMarkets(i_ix, 12) & ".jpg"
                tmp_Ar_SVStars(tmp_ix, 4) = 0

                tmp_Ar_SVStars(tmp_ix, 5) = MD_VELRELIN_Vars.Ar_DBRegMarkets(i_ix, 1)
                tmp_Ar_SVStars(tmp_ix, 6) = i_ix '/ Row number of stations DB
                tmp_Ar_SVStars(tmp_ix, 7) = False
                tmp_Ar_SVStars(tmp_ix, 8) = -1

                tmp_ix += 1
            End If
        Next i_ix

        ' These counters are not declared in this sub, so they are cleared here before grouping
        ' and keep their final values after it returns.
        RowCnt = 0
        ColCnt = 0
        ColMax = 0

        ' Bodies and markets both count, so a system with only markets still gets a layout.
        If tmp_ix = 0 Then
            AzSVBodies = 0

            SB_SystemX.Value = 0
            SB_SystemX.Maximum = 0
            SB_SystemX.Visible = False
            SB_SystemY.Value = 0
            SB_SystemY.Maximum = 0
            SB_SystemY.Visible = False

        Else
            ' Each entry opens at most one row or adds one column, so tmp_ix bounds both
            ' dimensions. Row 0 is unused, column 0 slot 0 holds a row's entry count, and column 1
            ' slot 0 holds its key.
            Dim Ar_TravelBodies(tmp_ix, tmp_ix, 8)

            '/ Sort in rows
            '/ RowEl : SSnumber or Planet SSNumber    ColEl : index in array     Rowel 0 : Nb of stars/planets in Row
            Ar_TravelBodies(RowCnt + 1, 1, 0) = 0
            ' Only row 1 is zeroed ahead of time; a later new row starts from an unwritten count,
            ' which VB treats as 0, so its first entry still lands in column 1.
            Ar_TravelBodies(RowCnt + 1, 0, 0) = 0
            Dim tmp_Number As Integer
            Dim Da_CurrentSystem As String

            For i_ix As Long = 0 To tmp_ix - 1
                tmp_Number = tmp_Ar_SVStars(i_ix, 2)
                Da_CurrentSystem = tmp_Ar_SVStars(i_ix, 1)
                Dim found As Boolean = False

                '' Loop on existing row to group by floor
                For ii_ix As Integer = 1 To RowCnt
                    ' A row's key is its first member's number and does not move. With entries
                    ' 100, 120 and 135, 100 opens row 1, 120 falls in 70 to 130 and joins it, and
                    ' 135 opens row 2; the first row in range wins.
                    If (tmp_Number >= (Ar_TravelBodies(ii_ix, 1, 0) - 30)) And (tmp_Number <= (Ar_TravelBodies(ii_ix, 1, 0) + 30)) Then 'rough sort
                        ColCnt = Ar_TravelBodies(ii_ix, 0, 0) + 1
                        ' A key of 0 is replaced by the joining entry's number, so a row keyed 0
                        ' takes the key of the next value within 30 of zero.
                        If Ar_TravelBodies(ii_ix, 1, 0) = 0 Then Ar_TravelBodies(ii_ix, 1, 0) = tmp_Number
                        Ar_TravelBodies(ii_ix, ColCnt, 1) = tmp_Ar_SVStars(i_ix, 1)
                        Ar_TravelBodies(ii_ix, ColCnt, 2) = tmp_Ar_SVStars(i_ix, 2)
                        Ar_TravelBodies(ii_ix, ColCnt, 3) = tmp_Ar_SVStars(i_ix, 3)
                        Ar_TravelBodies(ii_ix, ColCnt, 4) = tmp_Ar_SVStars(i_ix, 4)
                        Ar_TravelBodies(ii_ix, ColCnt, 5) = tmp_Ar_SVStars(i_ix, 5)
                        Ar_TravelBodies(ii_ix, ColCnt, 6) = tmp_Ar_SVStars(i_ix, 6)
                        Ar_TravelBodies(ii_ix, ColCnt, 7) = tmp_Ar_SVStars(i_ix, 7)
                        Ar_TravelBodies(ii_ix, ColCnt, 8) = tmp_Ar_SVStars(i_ix, 8)
                        Ar_TravelBodies(ii_ix, 0, 0) = ColCnt
                        ' ColMax tracks the longest row, which later sets the SB_SystemY range.
                        If ColMax < ColCnt Then ColMax = ColCnt

                        found = True
                        Exit For
                    End If
                Next ii_ix

                '' Case where Not Found, create a new row
                If Not found Then
                    RowCnt += 1
                    ColCnt = Ar_TravelBodies(RowCnt, 0, 0) + 1
                    Ar_TravelBodies(RowCnt, 1, 0) = tmp_Number
                    Ar_TravelBodies(RowCnt, ColCnt, 1) = tmp_Ar_SVStars(i_ix, 1)
                    Ar_TravelBodies(RowCnt, ColCnt, 2) = tmp_Ar_SVStars(i_ix, 2)
                    Ar_TravelBodies(RowCnt, ColCnt, 3) = tmp_Ar_SVStars(i_ix, 3)
                    Ar_TravelBodies(RowCnt, ColCnt, 4) = tmp_Ar_SVStars(i_ix, 4)
                    Ar_TravelBodies(RowCnt, ColCnt, 5) = tmp_Ar_SVStars(i_ix, 5)
                    Ar_TravelBodies(RowCnt, ColCnt, 6) = tmp_Ar_SVStars(i_ix, 6)
                    Ar_TravelBodies(RowCnt, ColCnt, 7) = tmp_Ar_SVStars(i_ix, 7)
                    Ar_TravelBodies(RowCnt, ColCnt, 8) = tmp_Ar_SVStars(i_ix, 8)

                    Ar_TravelBodies(RowCnt, 0, 0) = ColCnt
                    If ColMax < ColCnt Then ColMax = ColCnt
                End If
            Next i_ix

            '/ sort by Rowel Nb
            Dim Ar_SortRow() As Double
            ' RowCnt is at least 1 here because the first entry always opens a row.
            ReDim Ar_SortRow(0 To RowCnt - 1)
            For i_ix As Integer = 1 To RowCnt
                Ar_SortRow(i_ix - 1) = Ar_TravelBodies(i_ix, 1, 0)
            Next i_ix
            ' Each sorted key is matched back to its row by value and copied to position t_ix+1,
            ' so rows come out in ascending key order.
            Array.Sort(Ar_SortRow)

            Dim t_ix, tmp_ElID As Integer

            '' Sort Columns
            '' swap columns when required
            ReDim Ar_SVBodies(RowCnt, tmp_ix, 6)
            Dim string_list() As String
            For t_ix = 0 To RowCnt - 1

                '' Loop on rows
                For i_ix As Integer = 1 To RowCnt
                    If Ar_SortRow(t_ix) = Ar_TravelBodies(i_ix, 1, 0) Then
                        Ar_SVBodies(t_ix + 1, 0, 0) = Ar_TravelBodies(i_ix, 0, 0)
                        Ar_SVBodies(t_ix + 1, 1, 0) = Ar_TravelBodies(i_ix, 1, 0)
                        ' string_list holds the row's names (slot 1), which Array.Sort orders with
                        ' the default string comparer.
                        ReDim string_list(Ar_TravelBodies(i_ix, 0, 0) - 1)
                        For ii_ix As Object = 1 To Ar_TravelBodies(i_ix, 0, 0)
                            string_list(ii_ix - 1) = Ar_TravelBodies(i_ix, ii_ix, 1)
                        Next
                        Array.Sort(string_list)

                        '' Loop on columns
                        tmp_ElID = 0
                        ' For each sorted name j, the first unplaced entry with that name goes to
                        ' column j and is marked taken by setting its slot 4 to -1, so duplicate
                        ' names fill successive columns from different entries.
                        For j_ix As Object = 1 To Ar_TravelBodies(i_ix, 0, 0)
                            For k_ix As Object = 1 To Ar_TravelBodies(i_ix, 0, 0)
                                If (string_list(j_ix - 1 - tmp_ElID) = Ar_TravelBodies(i_ix, k_ix, 1)) And (Ar_TravelBodies(i_ix, k_ix, 4) <> -1) Then
                                    Ar_SVBodies(t_ix + 1, j_ix, 1) = Ar_TravelBodies(i_ix, k_ix, 1) '/ Planet ID Name
                                    Ar_SVBodies(t_ix + 1, j_ix, 2) = Ar_TravelBodies(i_ix, k_ix, 2)
                                    ' The mark only changes this local array. Ar_SVBodies slots 1
                                    ' to 6 receive the name, grouping number, picture, market
                                    ' column 1 (0 for bodies), source row and scratch slot 7;
                                    ' scratch slots 4 and 8 are not carried over.
                                    Ar_TravelBodies(i_ix, k_ix, 4) = -1
                                    Ar_SVBodies(t_ix + 1, j_ix, 3) = Ar_TravelBodies(i_ix, k_ix, 3)
                                    Ar_SVBodies(t_ix + 1, j_ix, 4) = Ar_TravelBodies(i_ix, k_ix, 5)
                                    Ar_SVBodies(t_ix + 1, j_ix, 5) = Ar_TravelBodies(i_ix, k_ix, 6)
                                    Ar_SVBodies(t_ix + 1, j_ix, 6) = Ar_TravelBodies(i_ix, k_ix, 7)
                                    Exit For
                                End If
                            Next k_ix
                        Next j_ix
                    End If
                Next i_ix
            Next t_ix
            '/ for lisibility
            AzSVBodies = RowCnt

            ' Up to 8 rows leave SB_SystemX hidden; beyond that its Maximum is the surplus, so 11
            ' rows give 3.
            If AzSVBodies < 9 Then
                SB_SystemX.Value = 0
                SB_SystemX.Maximum = 0
                SB_SystemX.Visible = False
            Else
                SB_SystemX.Value = 0
                SB_SystemX.Maximum = AzSVBodies - 8
                SB_SystemX.Visible = True
            End If

            ' SB_SystemY follows the longest row: 6 or fewer columns hide it, and a ColMax of 9
            ' gives a Maximum of 3.
            If ColMax < 7 Then
                SB_SystemY.Value = 0
                SB_SystemY.Maximum = 0
                SB_SystemY.Visible = False
            Else
                SB_SystemY.Value = 0
                SB_SystemY.Maximum = ColMax - 6
                SB_SystemY.Visible = True
            End If

        End If
    End Sub

End Class
