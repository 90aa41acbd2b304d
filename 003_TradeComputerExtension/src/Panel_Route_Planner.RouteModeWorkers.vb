Imports Trade_Computer_Extension.MD_Connection
Imports Trade_Computer_Extension.MD_VELRELIN_Functions
Imports Trade_Computer_Extension.MD_VELRELIN_Vars
Imports System.ComponentModel

Partial Public Class Panel_Route_Planner
    Inherits System.Windows.Forms.Form

#Region "Variables"

#End Region

#Region "Origin Functions"

    Private Sub Origin_DoWork()
        'Set the DataTable
        If Not IsNothing(sTable) Then
            ' Clear removes the rows but keeps the columns, so the 13 values added per row must
            ' keep matching that layout.
            sTable.Clear()
        Else
            sTable = New DataTable
        End If

        ' Origin_DoWork has no Station2Station test. Distance is measured from Current.StarID and
        ' only shown in the table.
        For i = 0 To Ar_StationPool.Count - 1
            ' Column 9 goes through CInt before the Distance2Star test. CInt rounds half to even,
            ' so 10.5 becomes 10 and passes a limit of 10.
            Dim Sid As Integer = Ar_StationPool.Item(i)
            'Get Distances
            Dim Distance As Double = GetStarDistance(Current.StarID, Ar_DBRegMarkets(Sid, 3))
            'Skip calculating a station if it is too far away from the root star system
            If CInt(Ar_DBRegMarkets(Sid, 9)) <= Distance2Star Then
                'Calculate all required stats only when we want to trade with that station
                Dim Allegiance As Integer = Ar_DBRegMarkets(Sid, 6)
                ' And binds tighter than Or, so each flag pairs only with its own allegiance code.
                ' Code 0 always passes, whatever the flags.
                If All_Ana And Allegiance = 1 Or All_Emp And Allegiance = 2 Or _
                   All_All And Allegiance = 3 Or All_Ind And Allegiance = 4 Or _
                   All_Fed And Allegiance = 5 Or Allegiance = 0 Then
                    ' Security is read from the star row given by market column 3. An empty value
                    ' counts as anarchy.
                    Dim Security As String = Ar_DBStars(Ar_DBRegMarkets(Sid, 3), 12)
                    'Skip calculating a station which has not the greater or equal "station security"
                    If SECURITY_Anarchy And (Security = "ANARCHY" Or Security = "") Or _
                       SECURITY_Low And Security = "LOW" Or _
                       SECURITY_Medium And Security = "MEDIUM" Or _
                       SECURITY_High And Security = "HIGH" Then
                        ' Model 20 is never listed, whatever the other filters say.
                        Dim ModelID As Integer = Ar_DBRegMarkets(Sid, 12)
                        'Skip if Ship models_ID is equal to 20 (FleetCarrier) to avoid calculating routes out of the needed jumprange
                        If ModelID <> 20 Then
                            'Skip if we are searching for "planetary" stations and the station is no planetary / skip if we are searching for only off-planet stations and it is a planetary base
                            If FPlanetary And ModelID > 12 And ModelID < 15 Or _
                                   FSpace And (ModelID < 13 Or ModelID > 14) Then
                                ' Each pad flag admits only its own letter. Any other value in
                                ' Ar_DBType column 3 never passes.
                                Dim PadType As String = Ar_DBType(ModelID, 3)
                                'Skip calculating a station which has not the greater or equal "pad size"
                                If PAD_sml And PadType = "S" Or PAD_med And PadType = "M" Or PAD_lrg And PadType = "L" Then
                                    'Get prices if they are not allready known
                                    If IsNothing(ArData_Buy(0, Sid)) Then GetCommodityPrices(Sid)
                                    'Origin stations
                                    'Get the merchandise
                                    If MD_VELRELIN_Functions.CheckGoods(Sid) = True Then
                                        'Calculate all values if one commodity matches
                                        'Check the supply of the current station
                                        'Skip calculating a station which has not the greater or equal "stock"
                                        If ArData_Stock(Ar_StEff(Sid, 4), Sid) >= PStock Then
                                            'Calculate Dates
                                            Dim Date_Time As Date, CurrentDay As Integer, Updated As Integer
                                            Date_Time = Date.UtcNow
                                            ' Shifts the current UTC date forward 1286 years
                                            ' before counting days. Column 10 of Ar_DBRegMarkets
                                            ' must be on the same shifted day scale, or every age
                                            ' test below is off by that span.
                                            Date_Time = Date_Time.AddYears(1286)
                                            ' OLE Automation day number with the time of day cut
                                            ' off by Fix. With PAge = 3 a station is kept only if
                                            ' Updated >= CurrentDay - 3, and its age column gets
                                            ' CurrentDay - Updated.
                                            CurrentDay = CInt(Fix(Date_Time.ToOADate))
                                            Updated = Ar_DBRegMarkets(Sid, 10)
                                            'Skip calculating a station which has not the greater or equal range of "time"
                                            If Updated >= CurrentDay - PAge Then
                                                'Add to temporary table
                                                sTable.Rows.Add(Sid, Ar_DBRegMarkets(Sid, 2), Ar_DBRegMarkets(Sid, 4), Ar_DBType(ModelID, 2), Ar_DBAllegiance(Allegiance, 2), Ar_DBStars(Ar_DBRegMarkets(Sid, 3), 12), Ar_DBEconomy(Ar_DBRegMarkets(Sid, 7), 2) & " / " & Ar_DBEconomy(Ar_DBRegMarkets(Sid, 8), 2), Distance, 0, Ar_StEff(Sid, 2), Ar_StEff(Sid, 3), CurrentDay - Updated, Ar_DBRegMarkets(Sid, 9))
                                            End If
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
            End If
        Next
        'Send a feedback
        ProcessStations = False
    End Sub

#End Region

#Region "Sequential Functions"

    'Update progressbar: Sequential
    Private Sub Sequential_Update(ByVal sender As Object, ByVal e As ProgressChangedEventArgs)
        ' Set the progressbar
        If e.ProgressPercentage = 0 Then
            'Don't update the progressbar if no data is available
            Exit Sub
        Else
            'Set the progressbar
            PB_Stations.Visible = True
            ' ProgressPercentage is taken as a position in Ar_RoutePool, not as a percentage. With
            ' 11 routes, position 5 gives 5 / 10 * 100 = 50.
            PB_Stations.Value = Math.Round(e.ProgressPercentage / (Ar_RoutePool.Count - 1) * 100)
            ' Lets the bar repaint while the caller keeps the UI thread busy.
            Application.DoEvents()
            ' The bar hides itself once it reaches the last position.
            If PB_Stations.Value = 100 Then PB_Stations.Visible = False
        End If
    End Sub

    Private Sub Sequential_DoWork()
        'Set the DataTable
        If Not IsNothing(sTable) Then
            sTable.Clear()
        Else
            sTable = New DataTable
        End If

        ' The start point is the register row at TR_SelectID - 1. The prices further down come
        ' from row AzTradeReg - 1, which need not be the same row.
        Dim currCSid As Integer = Ar_TradeReg(TR_SelectID - 1, 2)
        For i = 0 To Ar_StationPool.Count - 1
            Dim Sid As Integer = Ar_StationPool.Item(i)
            'Get Distances
            Dim Distance As Double = GetStarDistance(Ar_DBRegMarkets(currCSid, 3), Ar_DBRegMarkets(Sid, 3))
            'Skip calculating a station if it is too far away from the last destination OR if the Sid is identically with the current station
            If Distance <= Station2Station And Sid <> currCSid Then
                'Skip calculating a station if it is too far away from the root star system
                If CInt(Ar_DBRegMarkets(Sid, 9)) <= Distance2Star Then
                    Dim Allegiance As Integer = Ar_DBRegMarkets(Sid, 6)
                    ' The same allegiance rule as in Origin_DoWork: only the flag paired with a
                    ' code admits it, and code 0 always passes.
                    If All_Ana And Allegiance = 1 Or All_Emp And Allegiance = 2 Or _
                       All_All And Allegiance = 3 Or All_Ind And Allegiance = 4 Or _
                       All_Fed And Allegiance = 5 Or Allegiance = 0 Then
                        Dim Security As String = Ar_DBStars(Ar_DBRegMarkets(Sid, 3), 12)
                        'Skip calculating a station which has not the greater or equal "station security"
                        If SECURITY_Anarchy And (Security = "ANARCHY" Or Security = "") Or _
                           SECURITY_Low And Security = "LOW" Or _
                           SECURITY_Medium And Security = "MEDIUM" Or _
                           SECURITY_High And Security = "HIGH" Then
                            ' Model IDs 13 and 14 count as planetary. If FPlanetary and FSpace are
                            ' both off, nothing passes; if both are on, every model passes except
                            ' 20.
                            Dim ModelID As Integer = Ar_DBRegMarkets(Sid, 12)
                            'Skip if Ship models_ID is equal to 20 (FleetCarrier) to avoid calculating routes out of the needed jumprange
                            If ModelID <> 20 Then
                                'Skip if we are searching for "planetary" stations and the station is no planetary / skip if we are searching for only off-planet stations and it is a planetary base
                                If FPlanetary And ModelID > 12 And ModelID < 15 Or _
                                       FSpace And (ModelID < 13 Or ModelID > 14) Then
                                    Dim PadType As String = Ar_DBType(ModelID, 3)
                                    'Skip calculating a station which has not the greater or equal "pad size"
                                    If PAD_sml And PadType = "S" Or PAD_med And PadType = "M" Or PAD_lrg And PadType = "L" Then
                                        'Get prices if they are not allready known
                                        If IsNothing(ArData_Buy(0, Sid)) Then GetCommodityPrices(Sid)
                                        'Defined route
                                        'Get the merchandise
                                        If MD_VELRELIN_Functions.CheckGoods(Sid) = True Then
                                            'Calculate all values if one commodity matches
                                            'Calculate Dates
                                            Dim Date_Time As Date, CurrentDay As Integer, Updated As Integer
                                            ' This is the same shifted day count as in
                                            ' Origin_DoWork. It must agree with the scale of
                                            ' column 10.
                                            Date_Time = Date.UtcNow
                                            Date_Time = Date_Time.AddYears(1286)
                                            CurrentDay = CInt(Fix(Date_Time.ToOADate))
                                            Updated = Ar_DBRegMarkets(Sid, 10)
                                            'Skip calculating a station which has not the greater or equal range of "time"
                                            If Updated >= CurrentDay - PAge Then
                                                'Get the price at the last destination
                                                Dim Price_Buy_Last As Integer = Ar_TradeReg(AzTradeReg - 1, 7)
                                                ' Column 7 of the last register row is used as the
                                                ' commodity index into both price arrays, not as a
                                                ' price.
                                                Dim Price_Sell_Last As Integer = Convert.ToInt32(ArData_Buy(Price_Buy_Last, Ar_TradeReg(AzTradeReg - 1, 2)))
                                                ' Convert.ToInt32 turns Nothing into 0, so a missing
                                                ' price counts as 0.
                                                Dim Price_Buy_New As Integer = Convert.ToInt32(ArData_Sell(Price_Buy_Last, Sid))
                                                ' A candidate is listed only when this value is 0
                                                ' for the same commodity.
                                                Dim Price_Sell_New As Integer = Convert.ToInt32(ArData_Buy(Price_Buy_Last, Sid))
                                                ' Unit = ArData_Sell at the candidate minus
                                                ' ArData_Buy at the last stop. For example, 1500 -
                                                ' 1200 = 300, which is kept when PUnit <= 300.
                                                Dim Unit As Integer = Price_Buy_New - Price_Sell_Last
                                                'Check if there is any Profit for us
                                                If Unit >= PUnit And Price_Sell_New = 0 Then
                                                    'Add to temporary table
                                                    sTable.Rows.Add(Sid, Ar_DBRegMarkets(Sid, 2), Ar_DBRegMarkets(Sid, 4), Ar_DBType(ModelID, 2), Ar_DBAllegiance(Allegiance, 2), Ar_DBStars(Ar_DBRegMarkets(Sid, 3), 12), Ar_DBEconomy(Ar_DBRegMarkets(Sid, 7), 2) & " / " & Ar_DBEconomy(Ar_DBRegMarkets(Sid, 8), 2), Distance, 0, Ar_StEff(Sid, 2), Unit, CurrentDay - Updated, Ar_DBRegMarkets(Sid, 9))
                                                End If
                                            End If
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
            End If
        Next
        'Send a feedback
        ProcessStations = False
    End Sub

#End Region

#Region "Interjectional Functions"

    'Update progressbar: Interjectional
    Private Sub Interjectional_Update(ByVal sender As Object, ByVal e As ProgressChangedEventArgs)
        ' Set the progressbar
        If e.ProgressPercentage = 0 Then
            'Don't update the progressbar if no data is available
            Exit Sub
        Else
            'Set the progressbar
            PB_Stations.Visible = True
            PB_Stations.Value = Math.Round(e.ProgressPercentage / (Ar_RoutePool.Count - 1) * 100)
            Application.DoEvents()
            If PB_Stations.Value = 100 Then PB_Stations.Visible = False
        End If
    End Sub

    Private Sub Interjectional_DoWork()
        'Set the DataTable
        If Not IsNothing(sTable) Then
            sTable.Clear()
        Else
            sTable = New DataTable
        End If

        'Store the lastCMDty
        Dim currCSid As Integer, lastCTRid As Integer
        ' Finds the first register row from 1 on whose station column is 0. The row before it is
        ' the last filled stop. If no such row exists, both values stay 0 and row 0 is used.
        For i As Integer = 1 To AzTradeReg
            If Ar_TradeReg(i, 2) = 0 Then
                currCSid = Ar_TradeReg(i - 1, 2)
                lastCTRid = i - 1
                Exit For
            End If
        Next
        ' Unlike Sequential_DoWork, this loop does not test Distance against Station2Station and
        ' does not skip the current station. Distance is only shown in the table.
        For i = 0 To Ar_StationPool.Count - 1
            Dim Sid As Integer = Ar_StationPool.Item(i)
            'Get Distances
            Dim Distance As Double = GetStarDistance(Ar_DBRegMarkets(currCSid, 3), Ar_DBRegMarkets(Sid, 3))
            'Skip calculating a station if it is too far away from the root star system
            If CInt(Ar_DBRegMarkets(Sid, 9)) <= Distance2Star Then
                Dim Allegiance As Integer = Ar_DBRegMarkets(Sid, 6)
                If All_Ana And Allegiance = 1 Or All_Emp And Allegiance = 2 Or _
                   All_All And Allegiance = 3 Or All_Ind And Allegiance = 4 Or _
                   All_Fed And Allegiance = 5 Or Allegiance = 0 Then
                    Dim Security As String = Ar_DBStars(Ar_DBRegMarkets(Sid, 3), 12)
                    'Skip calculating a station which has not the greater or equal "station security"
                    If SECURITY_Anarchy And (Security = "ANARCHY" Or Security = "") Or _
                       SECURITY_Low And Security = "LOW" Or _
                       SECURITY_Medium And Security = "MEDIUM" Or _
                       SECURITY_High And Security = "HIGH" Then
                        Dim ModelID As Integer = Ar_DBRegMarkets(Sid, 12)
                        'Skip if Ship models_ID is equal to 20 (FleetCarrier) to avoid calculating routes out of the needed jumprange
                        If ModelID <> 20 Then
                            'Skip if we are searching for "planetary" stations and the station is no planetary / skip if we are searching for only off-planet stations and it is a planetary base
                            If FPlanetary And ModelID > 12 And ModelID < 15 Or _
                                   FSpace And (ModelID < 13 Or ModelID > 14) Then
                                Dim PadType As String = Ar_DBType(ModelID, 3)
                                'Skip calculating a station which has not the greater or equal "pad size"
                                If PAD_sml And PadType = "S" Or PAD_med And PadType = "M" Or PAD_lrg And PadType = "L" Then
                                    'Get prices if they are not allready known
                                    If IsNothing(ArData_Buy(0, Sid)) Then GetCommodityPrices(Sid)
                                    'Get the merchandise
                                    If MD_VELRELIN_Functions.CheckGoods(Sid) = True Then
                                        'Calculate all values if one commodity matches
                                        'Calculate Dates
                                        Dim Date_Time As Date, CurrentDay As Integer, Updated As Integer
                                        Date_Time = Date.UtcNow
                                        Date_Time = Date_Time.AddYears(1286)
                                        CurrentDay = CInt(Fix(Date_Time.ToOADate))
                                        Updated = Ar_DBRegMarkets(Sid, 10)
                                        'Skip calculating a station which has not the greater or equal range of "time"
                                        If Updated >= CurrentDay - PAge Then
                                            'Get the price at the last destination
                                            Dim Price_Buy_Last As Integer = Ar_TradeReg(lastCTRid, 7)
                                            ' Prices come from the last filled register row found
                                            ' above, not from row AzTradeReg - 1.
                                            Dim Price_Sell_Last As Integer = Convert.ToInt32(ArData_Buy(Price_Buy_Last, Ar_TradeReg(lastCTRid, 2)))
                                            Dim Price_Buy_New As Integer = Convert.ToInt32(ArData_Sell(Price_Buy_Last, Sid))
                                            Dim Price_Sell_New As Integer = Convert.ToInt32(ArData_Buy(Price_Buy_Last, Sid))
                                            ' This is the same profit rule as in
                                            ' Sequential_DoWork. A station is kept only if Unit >=
                                            ' PUnit and its ArData_Buy value for that commodity is
                                            ' 0.
                                            Dim Unit As Integer = Price_Buy_New - Price_Sell_Last
                                            'Check if there is any Profit for us
                                            If Unit >= PUnit And Price_Sell_New = 0 Then
                                                'Add to temporary table
                                                sTable.Rows.Add(Sid, Ar_DBRegMarkets(Sid, 2), Ar_DBRegMarkets(Sid, 4), Ar_DBType(ModelID, 2), Ar_DBAllegiance(Allegiance, 2), Ar_DBStars(Ar_DBRegMarkets(Sid, 3), 12), Ar_DBEconomy(Ar_DBRegMarkets(Sid, 7), 2) & " / " & Ar_DBEconomy(Ar_DBRegMarkets(Sid, 8), 2), Distance, 0, Ar_StEff(Sid, 2), Unit, CurrentDay - Updated, Ar_DBRegMarkets(Sid, 9))
                                            End If
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
            End If
        Next
        'Send a feedback
        ProcessStations = False
    End Sub

#End Region

End Class
