' Finds follow-up stations for a route and drives the station list. Get_FollowUpData takes the
' pool that Calc_StationPool builds around a starting station and filters it by distance,
' allegiance, security, station type, pad size, goods and data age. It then keeps only stations
' with enough profit margin, and returns how many passed and the best margin. Sort_Stations
' reorders sTable and rebuilds Ar_StationPool from it. Show_StationSelection reads that pool to
' size the scrollbar, then refreshes the import and export panels.
Imports System.Math
Imports System.Data.SQLite
Partial Public Class Panel_Route_Planner
    Inherits System.Windows.Forms.Form

    Public Function Get_FollowUpData(SID As Integer, GID As Integer) As List(Of Integer)

        Dim SelectRID As Integer = SID

        ' Slot 0 counts qualifying stations and slot 1 holds the highest margin, so an empty pool
        ' returns {0, 0}.
        Dim FollowUp As New List(Of Integer) From {0, 0} ' Anzahl

        Dim TmpStationPool = Calc_StationPool(True, SelectRID)
        For i As Integer = 0 To TmpStationPool.Count - 1
            Dim o = TmpStationPool(i)
            GetStarDistance(Ar_DBRegMarkets(SelectRID, 3), Ar_DBRegMarkets(o, 3))
            If CInt(Ar_DBRegMarkets(o, 9)) > Distance2Star Then Continue For

            Dim [type] As Integer = Ar_DBRegMarkets(o, 6)
            ' Each allegiance flag admits only its own type code, 1 to 5; any other code is always
            ' skipped.
            If Not ((All_Ana And [type] = 1) Or (All_Emp And [type] = 2) Or (All_All And [type] = 3) Or (All_Ind And [type] = 4) Or (All_Fed And [type] = 5)) Then
                Continue For
            End If

            Dim s_security As String = Ar_DBStars(Ar_DBRegMarkets(o, 3), 12)
            ' An empty security string counts as anarchy. Each flag pairs with its own test,
            ' because And binds tighter than Or.
            If Not (Security_Anarchy And (s_security = "ANARCHY" Or s_security = "") Or Security_Low And s_security = "LOW" Or Security_Medium And s_security = "MEDIUM" Or Security_High And s_security = "HIGH") Then
                Continue For
            End If

            Dim st As Integer = Ar_DBRegMarkets(o, 12)
            ' Type 20 is always rejected. Types 13 and 14 pass only with FPlanetary, and every
            ' other type only with FSpace.
            If st = 20 OrElse Not ((FPlanetary And st > 12 And st < 15) Or (FSpace And (st < 13 Or st > 14))) Then
                Continue For
            End If

            Dim ptype As String = Ar_DBType(st, 3)
            If Not (Pad_sml And ptype = "S" Or Pad_med And ptype = "M" Or Pad_lrg And ptype = "L") Then
                Continue For
            End If
            If Not CheckGoods(o) Then Continue For

            Dim Tmp As Integer
            Dim Tmp2 As Date
            Tmp2 = DateTime.UtcNow
            Tmp2 = Tmp2.AddYears(1286)
            Tmp = CInt(Fix(Tmp2.ToOADate))
            ' Stations whose column-10 value is more than PAge below the shifted date number are
            ' dropped.
            If CInt(Ar_DBRegMarkets(o, 10)) < Tmp - PAge Then Continue For


            Dim Buy1 As Integer = ArData_Buy(GID, SelectRID)
            Dim Sell2 As Integer = ArData_Sell(GID, o)
            Dim Buy2 As Integer = ArData_Buy(GID, o)


            ' For example, Sell2 1500 minus Buy1 1000 gives 500, which is kept only if PUnit is
            ' 500 or less.
            Dim MProfit As Integer = Sell2 - Buy1
            If MProfit < PUnit Then Continue For
            ' A candidate with any nonzero buy price for the good is excluded.
            If Buy2 <> 0 Then Continue For

            FollowUp(0) += 1
            If MProfit > FollowUp(1) Then FollowUp(1) = MProfit
        Next

        Return FollowUp

    End Function

    Sub Show_StationSelection()


        TS_Highlight.Visible = False

        TS_Highlight.Top = 0


        Show_SortRow()
        Show_TStations()


        ' Ten rows are visible, so 25 stations give a Maximum of 15.
        If Ar_StationPool.Count > 10 Then
            TS_Scrollbar.Maximum = Ar_StationPool.Count - 10
        Else
            TS_Scrollbar.Maximum = 0
        End If


        ' The value is one below the selection, clamped to Maximum.
        If TS_SelectID > 0 Then
            If TS_Scrollbar.Maximum < TS_SelectID Then
                TS_Scrollbar.Value = TS_Scrollbar.Maximum
            Else
                TS_Scrollbar.Value = TS_SelectID - 1
            End If
            Calc_Commodities()
        Else
            AzStation_IMP = 0
            AzStation_EXP = 0
        End If

        If AzTradeReg < 2 Then AzStation_IMP = 0

        Show_Import()
        Show_Export()

    End Sub

    Sub Sort_Stations()
        Dim Cmd As String = ""


        If SS_SortID = 1 Then Cmd = "SystemName"
        If SS_SortID = 2 Then Cmd = "StationName"
        If SS_SortID = 3 Then Cmd = "StationType"
        If SS_SortID = 4 Then Cmd = "Allegiance"

        If SS_SortID = 5 Then Cmd = "Security"

        If SS_SortID = 6 Then Cmd = "Economy"
        If SS_SortID = 7 Then Cmd = "SDistance"
        If SS_SortID = 8 Then Cmd = "EDistance"

        If SS_SortID = 9 Then Cmd = "Profit"
        If SS_SortID = 10 Then Cmd = "Discount"
        If SS_SortID = 11 Then Cmd = "DataAge"


        If SS_SortID = 12 Then Cmd = "StationDistance"


        ' Codes above 8 reverse the meaning of SS_SortDir compared with the lower codes.
        If SS_SortID > 8 Then
            If SS_SortDir = 1 Then
                Cmd += " desc"
            Else
                Cmd += " asc"
            End If
        Else
            If SS_SortDir = 1 Then
                Cmd += " asc"
            Else
                Cmd += " desc"
            End If
        End If

        ' Code 0 clears the sort, so rows keep table order.
        If SS_SortID = 0 Then Cmd = ""

        dv_stand = sTable.DefaultView
        dv_stand.Sort = Cmd
        Dim sortedDT = dv_stand.ToTable

        Dim zz = sortedDT.Rows.Count

        Ar_StationPool.Clear()
        ' Only the first column of each sorted row is kept.
        For Each dr As DataRow In sortedDT.Rows
            Ar_StationPool.Add(dr(0))
        Next

    End Sub

End Class
