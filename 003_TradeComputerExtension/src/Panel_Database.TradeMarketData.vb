Partial Public Class Panel_Database
    Inherits System.Windows.Forms.Form


    Sub FRM_TradeMarket_GetMarketData()

        MarketData(2) = Value_MarketName.Text

        MarketData(3) = Stars_FindID(Value_MarketSystem.Text, 0)
        MarketData(4) = Value_MarketSystem.Text
        MarketData(5) = CDec(Value_MarketSectorID.Text)

        MarketData(6) = 0
        For fma = 1 To AzAllegiance
            If Ar_DBAllegiance(fma, 2) = Value_MarketAllegiance.Text Then
                MarketData(6) = Ar_DBAllegiance(fma, 1)
                Exit For
            End If
        Next

        MarketData(7) = 0
        ' Ar_DBEconomy is scanned from row 0, while the allegiance, type and rare tables start at
        ' row 1. No match leaves 0.
        For fme = 0 To AzEconomy - 1
            If Ar_DBEconomy(fme, 2) = Value_MarketPEco.Text Then
                MarketData(7) = Ar_DBEconomy(fme, 1)
                Exit For
            End If
        Next

        MarketData(8) = 0
        For fms = 0 To AzEconomy - 1
            If Ar_DBEconomy(fms, 2) = Value_MarketSEco.Text Then
                MarketData(8) = Ar_DBEconomy(fms, 1)
                Exit For
            End If
        Next

        ' Strips the space and CL_ls suffix, then all commas and dots, before Val. For example,
        ' "12,345" followed by " " & CL_ls gives 12345.
        MarketData(9) = Val(Replace(Replace(Replace(Value_MarketDistance.Text, " " & CL_ls, ""), ",", ""), ".", ""))

        If Selected_NewEntry = True Then
            MarketData(10) = 0
            MarketData(11) = "00:00:00"
            'MarketData(18) (Custom Modifier) is not set at the time of FRM_TradeMarket_GetMarketData for NEW ENTRIES.
            MarketData(19) = 0
            MarketData(21) = 0
        Else
            ' A loaded entry keeps fields 10, 11, 19 and 21 from its stored row rather than from
            ' the panel.
            MarketData(10) = Ar_DBRegMarkets(Market_MainID, 10)
            MarketData(11) = Ar_DBRegMarkets(Market_MainID, 11)
            'MarketData(18) (Custom Modifier) is not set at the time of FRM_TradeMarket_GetMarketData for LOADED ENTRIES.
            MarketData(19) = Ar_DBRegMarkets(Market_MainID, 19)
            MarketData(21) = Ar_DBRegMarkets(Market_MainID, 21)
        End If


        MarketData(12) = 0
        For fmt = 1 To AzType
            If Ar_DBType(fmt, 2) = Value_MarketType.Text Then
                MarketData(12) = Ar_DBType(fmt, 1)
                Exit For
            End If
        Next

        MarketData(13) = 0
        MarketData(14) = 0
        MarketData(15) = 0
        MarketData(16) = 0
        MarketData(17) = 0
        MarketData(18) = 0

        MarketData(31) = 0

        MarketData(35) = 0
        MarketData(36) = 0

        MarketData(37) = "" 'We don't have TradeCMDR Markets in our Panel_Database.
        MarketData(38) = 0 'We don't have TradeCMDR Markets in our Panel_Database.

        MarketData(39) = ""
        MarketData(40) = ""

        If HasRefuel = True Then MarketData(13) = 1
        If HasRepair = True Then MarketData(14) = 1
        If HasRearm = True Then MarketData(15) = 1
        If HasOutfit = True Then MarketData(16) = 1
        If HasShipyard = True Then MarketData(17) = 1
        If HasBMarket = True Then MarketData(18) = 1
        If HasBroker = True Then MarketData(31) = 1
        If HasTBroker = True Then
            ' With a TBroker, primary economy 6 or 4 gives 1, and any other primary economy gives
            ' 2.
            If MarketData(7) = 6 Or MarketData(7) = 4 Then
                MarketData(35) = 1
            Else
                MarketData(35) = 2
            End If
        End If

        If HasMBroker = True Then
            ' The primary economy (7) is checked first. The secondary economy (8) is used only
            ' when the primary is none of 2 to 6, and if neither matches, the value stays 0.
            If MarketData(7) = 2 Or MarketData(7) = 6 Then
                MarketData(36) = 1
            ElseIf MarketData(7) = 4 Then
                MarketData(36) = 2
            ElseIf MarketData(7) = 3 Or MarketData(7) = 5 Then
                MarketData(36) = 3
            ElseIf MarketData(8) = 2 Or MarketData(8) = 6 Then
                MarketData(36) = 1
            ElseIf MarketData(8) = 4 Then
                MarketData(36) = 2
            ElseIf MarketData(8) = 3 Or MarketData(8) = 5 Then
                MarketData(36) = 3
            End If
        End If

        If Value_MarketRare.Text = CL_None Then
            MarketData(20) = 0
        Else
            For fmc = 1 To AzRares
                ' The rare name is upper-cased before comparing with the label. If CL_None is not
                ' shown and nothing matches, MarketData(20) is left unchanged.
                If UCase(Ar_DBRares(fmc, 2)) = Value_MarketRare.Text Then
                    MarketData(20) = Ar_DBRares(fmc, 1)
                    Exit For
                End If
            Next
        End If

        MarketData(22) = FRM_Notes.Text


        'SLEF A (Special Landing Entry Flag A)
        If Market_PlanetCover.Visible = False Then
            'This is not a '@WZ'-Market
            Dim L1_Radius As Double = TryCDec(Value_MarketRadius.Text, 0D)
            Dim L1_Latitude As Double = TryCDec(Value_MarketLatitude.Text, 0D)
            Dim L1_Longitude As Double = TryCDec(Value_MarketLongitude.Text, 0D)
            ' Text that cannot be parsed becomes 0, so a bad radius, latitude or longitude still
            ' yields coordinates instead of failing.
            Dim L1_Cartesian As List(Of Double) = LatLontoXYZ(L1_Latitude, L1_Longitude, L1_Radius)

            MarketData(23) = L1_Cartesian(0) ' X
            MarketData(24) = L1_Cartesian(1) ' Y
            MarketData(25) = L1_Cartesian(2) ' Z
            MarketData(30) = Value_MarketPlanet.Text
        Else
            'This is a '@WZ'-Market!
            If Selected_NewEntry = True Then
                ' A new '@WZ' entry has no stored position, so its coordinates and planet start
                ' empty. A loaded one keeps its saved coordinates.
                MarketData(23) = 0
                MarketData(24) = 0
                MarketData(25) = 0
                MarketData(30) = ""

            Else
                MarketData(23) = Ar_DBRegMarkets(Market_MainID, 23)
                MarketData(24) = Ar_DBRegMarkets(Market_MainID, 24)
                MarketData(25) = Ar_DBRegMarkets(Market_MainID, 25)
                MarketData(30) = Value_MarketPlanet.Text
            End If
        End If

        MarketData(26) = ""
        ' Placeholder prompts and blank text are stored as an empty string, never as the prompt
        ' itself.
        If Value_MarketFaction.Text <> CL_EnterName And Value_MarketFaction.Text <> "" Then
            MarketData(26) = Value_MarketFaction.Text
        End If

        MarketData(27) = ""
        If Value_MarketState.Text <> CL_Select & " " & CL_State And Value_MarketState.Text <> "" Then
            MarketData(27) = Value_MarketState.Text
        End If

        MarketData(28) = ""
        If Value_MarketGov.Text <> CL_Select & " " & CL_Type And Value_MarketGov.Text <> "" Then
            MarketData(28) = Value_MarketGov.Text
        End If

        MarketData(29) = ""

        MarketData(32) = Val(Replace(Replace(Value_MarketVisits.Text, ",", ""), ".", ""))
        If Selected_NewEntry = True Then
            MarketData(33) = 0
        Else
            MarketData(33) = Ar_DBRegMarkets(Market_MainID, 33)
        End If
        ' Fix keeps only the whole-day part of the OLE Automation date, so 45000.75 is stored as
        ' 45000.
        MarketData(34) = Fix(Date.UtcNow.ToOADate)

    End Sub

    Sub FRM_TradeMarket_SaveMarketData()

        InsertEntry = False
        If Selected_NewEntry = True Then
            ' By default a new entry gets the ID one past the last row. The first "#EMPTY" row
            ' found is reused instead, keeping that row's own ID.
            MarketData(1) = AzDBRegMarkets + 1
            'Find empty space in our DBRegMarkets Array if available.
            For i = 1 To AzDBRegMarkets
                If Ar_DBRegMarkets(i, 2) = "#EMPTY" Then
                    MarketData(1) = Ar_DBRegMarkets(i, 1)
                    InsertEntry = True
                    Exit For
                End If
            Next
            'If the MarketData(1) = 1 and we are not inserting data into #EMPTY row, we need to increase DBRegMarkets.Array size.
            If MarketData(1) = 1 And InsertEntry = False Then
                AzDBRegMarkets += 1
                ReDim Ar_DBRegMarkets(MarketData(1), UBound(MarketData))
            ElseIf InsertEntry = False Then
                AzDBRegMarkets += 1
                ReDimEx(Ar_DBRegMarkets, CInt(MarketData(1)), UBound(Ar_DBRegMarkets, 2))
            Else
                'InsertEntry = True, do not modify size of Ar_DBRegMarkets
            End If
        Else
            MarketData(1) = Market_MainID
        End If
        FRM_TradeMarket_GetMarketData()


        ' Row MarketData(1) must already exist here, which is why the array is sized before this
        ' copy.
        For K = 1 To UBound(Ar_DBRegMarkets, 2)
            Ar_DBRegMarkets(MarketData(1), K) = MarketData(K)
        Next

        ' When the name is listed in Ar_ToReg and an unregistered entry has the same star and
        ' name, that entry is deleted and the rest of the search is skipped.
        For I As Integer = 1 To AzToReg
            If Ar_ToReg(I, 2) = MarketData(2) Then

                For J = 1 To AzDBURegMarkets
                    'Search for a Market with both the same '.StarID' & '.Name' to check if we already logged it in 'DBURegMarkets'. ("#UREG")
                    If Ar_DBURegMarkets(J, 3) = MarketData(3) And Ar_DBURegMarkets(J, 2) = MarketData(2) Then
                        MarketID_UR = Ar_DBURegMarkets(J, 1)
                        DB_URegMarkets_DelEntry()
                        Ar_DBURegMarkets(J, 2) = "" 'If this is not '.Vacant = True', the next If-check will jump to 'Exit Sub'.
                        Ar_DBURegMarkets(J, 3) = 0 'If this is not '.Vacant = True', the next If-check will jump to 'Exit Sub'.
                        Dim DisR As System.Action
                        DisR = AddressOf L1_GetURegMarkets
                        ' L1_GetURegMarkets runs on a thread-pool thread, and this sub does not
                        ' wait for it.
                        DisR.BeginInvoke(Nothing, Nothing)
                        GoTo GarbageBin
                    End If
                Next
                Exit For

            End If
        Next
GarbageBin:
        ' The system's content count and the navigation table are refreshed for both new and
        ' loaded entries.
        CountContentInSystem(MarketData(3))
        If PanelState.Navigation_Loaded = True Then Panel_Navigation.Create_Nav_StarSystemTable()

        'Check if the current location is the panel-open location and if so, reload the array to refresh 'Market.HasData' value.
        If Current.StarID = MarketData(3) Then
            Create_LocationObjects()
        End If

        If Selected_NewEntry = True Then
            'UREG
            For J = 1 To AzDBURegMarkets
                'Search for a Market with both the same '.StarID' & '.Name' to check if we already logged it in 'DBURegMarkets'. ("#UREG")
                If Ar_DBURegMarkets(J, 3) = MarketData(3) And Ar_DBURegMarkets(J, 2) = MarketData(2) Then
                    MarketID_UR = Ar_DBURegMarkets(J, 1) 'This is '.ID', used in the Get and Delete subroutine to identify the entry from database.
                    DB_URegMarkets_DelEntry()
                    Ar_DBURegMarkets(J, 2) = ""
                    Ar_DBURegMarkets(J, 3) = 0
                    Dim DisR As System.Action
                    DisR = AddressOf L1_GetURegMarkets
                    DisR.BeginInvoke(Nothing, Nothing)
                    Exit For
                End If
            Next
            ' An appended row needs a new matrix entry and a database insert. A reused "#EMPTY"
            ' row already exists, so its matrix row is reset and the database row is modified.
            If InsertEntry = False Then
                'L1 Table Update.
                L1_Add_MatrixData()
                DB_RegMarkets_AddEntry()
            Else
                L1_Reset_MatrixData(MarketData(1))
                DB_RegMarkets_ModEntry()
            End If
            ' Bubble, discount and profit tables are recalculated only after a new entry is added.
            L1_Calc_TradeStation_Bubble()
            L1_Calc_TradeStation_Discounts()
            L1_Calc_TradeStation_Profits()
        Else
            DB_RegMarkets_ModEntry()
            ' The summary view is refreshed only for loaded entries and only while it is shown.
            If Show_Summary Then
                If NewSummaryPanel Then
                    Panel_Sum2.UpdateSummaryData()
                Else
                    Panel_Summary.UpdateSummaryData()
                End If
            End If
        End If

    End Sub

End Class
