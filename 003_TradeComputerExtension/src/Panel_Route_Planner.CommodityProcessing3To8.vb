' Builds the commodity tables for one station. Each Proc_CommoditiesN handles slice N, meaning
' goods N, N+8, N+16 and so on up to AzGoods. Goods the station sells with enough stock go into
' ArExport, and goods it buys go into ArImport. Both tables are indexed first by slice, and each
' slice's row count is stored at (slice, 0, 0). Each method sets Proc_busy(slice) to True on
' return, whether it finished or logged an exception, so a caller can poll that flag.
' Origin_Update turns progress reports into the station progress bar.
Imports System.ComponentModel
Imports System.Data.SQLite
Imports System.EventArgs
Imports System.Windows.Forms.DataVisualization.Charting
Imports System.Windows.Forms.VisualStyles.VisualStyleElement.TextBox

Partial Public Class Panel_Route_Planner
    Inherits Form


#Region "Update functions"

    ''' <summary>
    ''' Fills slice 3 of ArExport and ArImport for the chosen station and then flags the slice in
    ''' Proc_busy.
    ''' </summary>
    Public Sub Proc_Commodities3()

        ' The slice number picks the first good and is the first index into ArExport, ArImport and
        ' Proc_busy.
        Dim I As Integer = 3 ' - Array I
        Dim nS As Long

        Dim xC As Long
        Dim xS As Long
        Dim xG As Long

        ' This is the minimum stock a good needs to be listed as an export. A good with less stock
        ' is left out of ArExport but can still appear in ArImport.
        nS = MD_VELRELIN_Vars.PStock   ' Angeforderter freier Stock

        ' Unless AutoComplete is on, the station is the one at position TS_SelectID - 1 in
        ' Ar_StationPool. With AutoComplete on, AC_LID is used directly.
        If Not AutoComplete = True Then
            xS = MD_VELRELIN_Vars.Ar_StationPool(MD_VELRELIN_Vars.TS_SelectID - 1)
        Else
            xS = AC_LID
        End If

        ' xC and xG are the next free rows in ArExport and ArImport. Rows start at 0, and the
        ' count later written to row 0, column 0 does not clash with the data, which use columns 1
        ' to 6.
        xG = 0
        xC = 0
        Try

            ' Stepping by 8 interleaves the goods across slices. With I = 3 and AzGoods = 20, X
            ' takes 3, 11 and 19.
            For X = 1 + (I - 1) To MD_VELRELIN_Vars.AzGoods Step 8

                ' Pending window messages are processed between goods so the form stays
                ' responsive. Other event handlers may therefore run while these tables are only
                ' partly filled.
                Application.DoEvents()

                ' An export row needs a nonzero buy price at this station, at least nS in stock,
                ' and the good not excluded. VB's And evaluates all three tests every time, so
                ' each array must accept indexes X and xS.
                If MD_VELRELIN_Vars.ArData_Buy(X, xS) <> 0 And MD_VELRELIN_Vars.ArData_Stock(X, xS) >= nS And MD_VELRELIN_Vars.Ar_Exclude(X) = 0 Then

                    ArExport(I, xC, 1) = MD_VELRELIN_Vars.Ar_DBGoods(X, 1)

                    ArExport(I, xC, 2) = MD_VELRELIN_Vars.ArData_Buy(X, xS)
                    ' Column 3 is the price minus column 4 of the good's Ar_DBGoods entry. For
                    ' example, a price of 1200 against a stored 1000 gives 200, and a lower price
                    ' gives a negative value.
                    ArExport(I, xC, 3) = MD_VELRELIN_Vars.ArData_Buy(X, xS) - MD_VELRELIN_Vars.Ar_DBGoods(X, 4)
                    ArExport(I, xC, 4) = MD_VELRELIN_Vars.ArData_Stock(X, xS)

                    ' Only the first two entries of the returned list are used, in columns 5 and
                    ' 6. A shorter list throws, which ends this slice through the Catch.
                    Dim Ar_FollowUp As List(Of Integer) = Get_FollowUpData(xS, X)

                    ArExport(I, xC, 5) = Ar_FollowUp(0)
                    ArExport(I, xC, 6) = Ar_FollowUp(1)

                    xC += 1

                End If

                ' An import row needs only a nonzero sell price and the good not excluded. There
                ' is no stock minimum and no follow-up lookup.
                If MD_VELRELIN_Vars.ArData_Sell(X, xS) <> 0 And MD_VELRELIN_Vars.Ar_Exclude(X) = 0 Then

                    ArImport(I, xG, 1) = MD_VELRELIN_Vars.Ar_DBGoods(X, 1)

                    ArImport(I, xG, 2) = MD_VELRELIN_Vars.ArData_Sell(X, xS)
                    ' This is the same difference as export column 3, taken from the sell price
                    ' instead.
                    ArImport(I, xG, 3) = MD_VELRELIN_Vars.ArData_Sell(X, xS) - MD_VELRELIN_Vars.Ar_DBGoods(X, 4)
                    ArImport(I, xG, 4) = MD_VELRELIN_Vars.ArData_Stock(X, xS)

                    xG += 1

                End If

            Next

            ' The row counts are written only after the whole loop succeeds, so readers should
            ' take the number of valid rows from here.
            ArExport(I, 0, 0) = xC
            ArImport(I, 0, 0) = xG


        Catch ex As Exception

            ' Any error is logged, and this call then leaves the slice's counts unwritten.
            MD_DebugLog.Debug_Errorlog(ex.ToString, "")

        End Try

        ' This runs after the Try block, so the flag becomes True whether the slice completed or
        ' failed.
        Proc_busy(I) = True

    End Sub

    ''' <summary>
    ''' Works the same way as Proc_Commodities3, but for slice 4. With AzGoods = 20 it reads goods
    ''' 4, 12 and 20.
    ''' </summary>
    Public Sub Proc_Commodities4()

        Dim I As Integer = 4 ' - Array I
        Dim nS As Long

        Dim xC As Long
        Dim xS As Long
        Dim xG As Long

        nS = MD_VELRELIN_Vars.PStock   ' Angeforderter freier Stock

        If Not AutoComplete = True Then
            xS = MD_VELRELIN_Vars.Ar_StationPool(MD_VELRELIN_Vars.TS_SelectID - 1)
        Else
            xS = AC_LID
        End If

        xG = 0
        xC = 0
        Try

            ' Since X starts at I, the last good can belong to this slice, as 20 does in the
            ' example above.
            For X = 1 + (I - 1) To MD_VELRELIN_Vars.AzGoods Step 8

                Application.DoEvents()

                If MD_VELRELIN_Vars.ArData_Buy(X, xS) <> 0 And MD_VELRELIN_Vars.ArData_Stock(X, xS) >= nS And MD_VELRELIN_Vars.Ar_Exclude(X) = 0 Then

                    ArExport(I, xC, 1) = MD_VELRELIN_Vars.Ar_DBGoods(X, 1)

                    ArExport(I, xC, 2) = MD_VELRELIN_Vars.ArData_Buy(X, xS)
                    ArExport(I, xC, 3) = MD_VELRELIN_Vars.ArData_Buy(X, xS) - MD_VELRELIN_Vars.Ar_DBGoods(X, 4)
                    ArExport(I, xC, 4) = MD_VELRELIN_Vars.ArData_Stock(X, xS)

                    Dim Ar_FollowUp As List(Of Integer) = Get_FollowUpData(xS, X)

                    ArExport(I, xC, 5) = Ar_FollowUp(0)
                    ArExport(I, xC, 6) = Ar_FollowUp(1)

                    xC += 1

                End If

                If MD_VELRELIN_Vars.ArData_Sell(X, xS) <> 0 And MD_VELRELIN_Vars.Ar_Exclude(X) = 0 Then

                    ArImport(I, xG, 1) = MD_VELRELIN_Vars.Ar_DBGoods(X, 1)

                    ArImport(I, xG, 2) = MD_VELRELIN_Vars.ArData_Sell(X, xS)
                    ArImport(I, xG, 3) = MD_VELRELIN_Vars.ArData_Sell(X, xS) - MD_VELRELIN_Vars.Ar_DBGoods(X, 4)
                    ArImport(I, xG, 4) = MD_VELRELIN_Vars.ArData_Stock(X, xS)

                    xG += 1

                End If

            Next

            ArExport(I, 0, 0) = xC
            ArImport(I, 0, 0) = xG


        Catch ex As Exception

            MD_DebugLog.Debug_Errorlog(ex.ToString, "")

        End Try

        Proc_busy(I) = True

    End Sub

    ''' <summary>
    ''' Slice 5 of the same scan. With AzGoods = 20 it reads goods 5 and 13.
    ''' </summary>
    Public Sub Proc_Commodities5()

        Dim I As Integer = 5 ' - Array I
        Dim nS As Long

        Dim xC As Long
        Dim xS As Long
        Dim xG As Long

        nS = MD_VELRELIN_Vars.PStock   ' Angeforderter freier Stock

        If Not AutoComplete = True Then
            xS = MD_VELRELIN_Vars.Ar_StationPool(MD_VELRELIN_Vars.TS_SelectID - 1)
        Else
            xS = AC_LID
        End If

        xG = 0
        xC = 0
        Try

            ' If AzGoods is below 5, the loop does not run and both counts are stored as 0.
            For X = 1 + (I - 1) To MD_VELRELIN_Vars.AzGoods Step 8

                Application.DoEvents()

                If MD_VELRELIN_Vars.ArData_Buy(X, xS) <> 0 And MD_VELRELIN_Vars.ArData_Stock(X, xS) >= nS And MD_VELRELIN_Vars.Ar_Exclude(X) = 0 Then

                    ArExport(I, xC, 1) = MD_VELRELIN_Vars.Ar_DBGoods(X, 1)

                    ArExport(I, xC, 2) = MD_VELRELIN_Vars.ArData_Buy(X, xS)
                    ArExport(I, xC, 3) = MD_VELRELIN_Vars.ArData_Buy(X, xS) - MD_VELRELIN_Vars.Ar_DBGoods(X, 4)
                    ArExport(I, xC, 4) = MD_VELRELIN_Vars.ArData_Stock(X, xS)

                    Dim Ar_FollowUp As List(Of Integer) = Get_FollowUpData(xS, X)

                    ArExport(I, xC, 5) = Ar_FollowUp(0)
                    ArExport(I, xC, 6) = Ar_FollowUp(1)

                    xC += 1

                End If

                If MD_VELRELIN_Vars.ArData_Sell(X, xS) <> 0 And MD_VELRELIN_Vars.Ar_Exclude(X) = 0 Then

                    ArImport(I, xG, 1) = MD_VELRELIN_Vars.Ar_DBGoods(X, 1)

                    ArImport(I, xG, 2) = MD_VELRELIN_Vars.ArData_Sell(X, xS)
                    ArImport(I, xG, 3) = MD_VELRELIN_Vars.ArData_Sell(X, xS) - MD_VELRELIN_Vars.Ar_DBGoods(X, 4)
                    ArImport(I, xG, 4) = MD_VELRELIN_Vars.ArData_Stock(X, xS)

                    xG += 1

                End If

            Next

            ArExport(I, 0, 0) = xC
            ArImport(I, 0, 0) = xG


        Catch ex As Exception

            MD_DebugLog.Debug_Errorlog(ex.ToString, "")

        End Try

        Proc_busy(I) = True

    End Sub

    ''' <summary>
    ''' Slice 6 of the same scan. With AzGoods = 20 it reads goods 6 and 14.
    ''' </summary>
    Public Sub Proc_Commodities6()

        Dim I As Integer = 6 ' - Array I
        Dim nS As Long

        Dim xC As Long
        Dim xS As Long
        Dim xG As Long

        nS = MD_VELRELIN_Vars.PStock   ' Angeforderter freier Stock

        If Not AutoComplete = True Then
            xS = MD_VELRELIN_Vars.Ar_StationPool(MD_VELRELIN_Vars.TS_SelectID - 1)
        Else
            xS = AC_LID
        End If

        xG = 0
        xC = 0
        Try

            For X = 1 + (I - 1) To MD_VELRELIN_Vars.AzGoods Step 8

                Application.DoEvents()

                If MD_VELRELIN_Vars.ArData_Buy(X, xS) <> 0 And MD_VELRELIN_Vars.ArData_Stock(X, xS) >= nS And MD_VELRELIN_Vars.Ar_Exclude(X) = 0 Then

                    ArExport(I, xC, 1) = MD_VELRELIN_Vars.Ar_DBGoods(X, 1)

                    ArExport(I, xC, 2) = MD_VELRELIN_Vars.ArData_Buy(X, xS)
                    ArExport(I, xC, 3) = MD_VELRELIN_Vars.ArData_Buy(X, xS) - MD_VELRELIN_Vars.Ar_DBGoods(X, 4)
                    ArExport(I, xC, 4) = MD_VELRELIN_Vars.ArData_Stock(X, xS)

                    ' The follow-up lookup runs once per exported good, so this is the costliest
                    ' step in the loop.
                    Dim Ar_FollowUp As List(Of Integer) = Get_FollowUpData(xS, X)

                    ArExport(I, xC, 5) = Ar_FollowUp(0)
                    ArExport(I, xC, 6) = Ar_FollowUp(1)

                    xC += 1

                End If

                If MD_VELRELIN_Vars.ArData_Sell(X, xS) <> 0 And MD_VELRELIN_Vars.Ar_Exclude(X) = 0 Then

                    ArImport(I, xG, 1) = MD_VELRELIN_Vars.Ar_DBGoods(X, 1)

                    ArImport(I, xG, 2) = MD_VELRELIN_Vars.ArData_Sell(X, xS)
                    ArImport(I, xG, 3) = MD_VELRELIN_Vars.ArData_Sell(X, xS) - MD_VELRELIN_Vars.Ar_DBGoods(X, 4)
                    ArImport(I, xG, 4) = MD_VELRELIN_Vars.ArData_Stock(X, xS)

                    xG += 1

                End If

            Next

            ArExport(I, 0, 0) = xC
            ArImport(I, 0, 0) = xG


        Catch ex As Exception

            MD_DebugLog.Debug_Errorlog(ex.ToString, "")

        End Try

        Proc_busy(I) = True

    End Sub

    ''' <summary>
    ''' Slice 7 of the same scan. With AzGoods = 20 it reads goods 7 and 15.
    ''' </summary>
    Public Sub Proc_Commodities7()

        Dim I As Integer = 7 ' - Array I
        Dim nS As Long

        Dim xC As Long
        Dim xS As Long
        Dim xG As Long

        nS = MD_VELRELIN_Vars.PStock   ' Angeforderter freier Stock

        If Not AutoComplete = True Then
            xS = MD_VELRELIN_Vars.Ar_StationPool(MD_VELRELIN_Vars.TS_SelectID - 1)
        Else
            xS = AC_LID
        End If

        xG = 0
        xC = 0
        Try

            For X = 1 + (I - 1) To MD_VELRELIN_Vars.AzGoods Step 8

                Application.DoEvents()

                If MD_VELRELIN_Vars.ArData_Buy(X, xS) <> 0 And MD_VELRELIN_Vars.ArData_Stock(X, xS) >= nS And MD_VELRELIN_Vars.Ar_Exclude(X) = 0 Then

                    ArExport(I, xC, 1) = MD_VELRELIN_Vars.Ar_DBGoods(X, 1)

                    ArExport(I, xC, 2) = MD_VELRELIN_Vars.ArData_Buy(X, xS)
                    ArExport(I, xC, 3) = MD_VELRELIN_Vars.ArData_Buy(X, xS) - MD_VELRELIN_Vars.Ar_DBGoods(X, 4)
                    ArExport(I, xC, 4) = MD_VELRELIN_Vars.ArData_Stock(X, xS)

                    Dim Ar_FollowUp As List(Of Integer) = Get_FollowUpData(xS, X)

                    ArExport(I, xC, 5) = Ar_FollowUp(0)
                    ArExport(I, xC, 6) = Ar_FollowUp(1)

                    xC += 1

                End If

                ' This test is independent of the export test, so one good can produce both an
                ' export row and an import row.
                If MD_VELRELIN_Vars.ArData_Sell(X, xS) <> 0 And MD_VELRELIN_Vars.Ar_Exclude(X) = 0 Then

                    ArImport(I, xG, 1) = MD_VELRELIN_Vars.Ar_DBGoods(X, 1)

                    ArImport(I, xG, 2) = MD_VELRELIN_Vars.ArData_Sell(X, xS)
                    ArImport(I, xG, 3) = MD_VELRELIN_Vars.ArData_Sell(X, xS) - MD_VELRELIN_Vars.Ar_DBGoods(X, 4)
                    ArImport(I, xG, 4) = MD_VELRELIN_Vars.ArData_Stock(X, xS)

                    xG += 1

                End If

            Next

            ArExport(I, 0, 0) = xC
            ArImport(I, 0, 0) = xG


        Catch ex As Exception

            MD_DebugLog.Debug_Errorlog(ex.ToString, "")

        End Try

        Proc_busy(I) = True

    End Sub

    ''' <summary>
    ''' Slice 8 of the same scan. With AzGoods = 20 it reads goods 8 and 16, and the eight slices
    ''' together cover goods 1 to 20 once each.
    ''' </summary>
    Public Sub Proc_Commodities8()

        Dim I As Integer = 8  ' - Array I
        Dim nS As Long

        Dim xC As Long
        Dim xS As Long
        Dim xG As Long

        nS = MD_VELRELIN_Vars.PStock ' Angeforderter freier Stock

        If Not AutoComplete = True Then
            xS = MD_VELRELIN_Vars.Ar_StationPool(MD_VELRELIN_Vars.TS_SelectID - 1)
        Else
            xS = AC_LID
        End If

        xG = 0
        xC = 0
        Try

            For X = 1 + (I - 1) To MD_VELRELIN_Vars.AzGoods Step 8

                Application.DoEvents()

                If MD_VELRELIN_Vars.ArData_Buy(X, xS) <> 0 And MD_VELRELIN_Vars.ArData_Stock(X, xS) >= nS And MD_VELRELIN_Vars.Ar_Exclude(X) = 0 Then


                    ArExport(I, xC, 1) = MD_VELRELIN_Vars.Ar_DBGoods(X, 1)

                    ArExport(I, xC, 2) = MD_VELRELIN_Vars.ArData_Buy(X, xS)
                    ArExport(I, xC, 3) = MD_VELRELIN_Vars.ArData_Buy(X, xS) - MD_VELRELIN_Vars.Ar_DBGoods(X, 4)
                    ArExport(I, xC, 4) = MD_VELRELIN_Vars.ArData_Stock(X, xS)

                    Dim Ar_FollowUp As List(Of Integer) = Get_FollowUpData(xS, X)

                    ArExport(I, xC, 5) = Ar_FollowUp(0)
                    ArExport(I, xC, 6) = Ar_FollowUp(1)

                    xC += 1

                End If

                If MD_VELRELIN_Vars.ArData_Sell(X, xS) <> 0 And MD_VELRELIN_Vars.Ar_Exclude(X) = 0 Then

                    ArImport(I, xG, 1) = MD_VELRELIN_Vars.Ar_DBGoods(X, 1)

                    ArImport(I, xG, 2) = MD_VELRELIN_Vars.ArData_Sell(X, xS)
                    ArImport(I, xG, 3) = MD_VELRELIN_Vars.ArData_Sell(X, xS) - MD_VELRELIN_Vars.Ar_DBGoods(X, 4)
                    ArImport(I, xG, 4) = MD_VELRELIN_Vars.ArData_Stock(X, xS)

                    xG += 1

                End If

            Next

            ArExport(I, 0, 0) = xC
            ArImport(I, 0, 0) = xG

        Catch ex As Exception

            MD_DebugLog.Debug_Errorlog(ex.ToString, "")

        End Try

        ' Like the other slices, the flag is set even when the Catch ran.
        Proc_busy(I) = True

    End Sub

#End Region

    ''' <summary>
    ''' Handles progress reports by treating ProgressPercentage as the position reached in
    ''' Ar_RoutePool, not as a percentage, and scaling it to 0 to 100 for PB_Stations.
    ''' </summary>
    Private Sub Origin_Update(ByVal sender As Object, ByVal e As ProgressChangedEventArgs)

        ' A report of 0 is ignored, so the bar first appears at the second route.
        If Not e.ProgressPercentage = 0 Then
            PB_Stations.Visible = True
            ' For example, with 5 routes a report of 2 gives 2 / 4 * 100 = 50, and a report of 4
            ' gives 100.
            PB_Stations.Value = CInt((e.ProgressPercentage / (Ar_RoutePool.Count - 1)) * 100)

            ' This lets the bar repaint immediately, before any further work is done.
            Application.DoEvents()

            ' The bar is hidden once the last position, Count - 1, has been reported.
            If PB_Stations.Value = 100 Then PB_Stations.Visible = False

        End If

    End Sub

End Class
