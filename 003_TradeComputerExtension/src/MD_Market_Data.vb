' Builds trade and outfitting tables for one market from shared arrays and counters imported from
' MD_VELRELIN_Vars, and looks up market IDs by name. MDD_Commodities scans the goods columns of
' one market, collects export and import rows, then copies them into the global Ar_MDD_Export and
' Ar_MDD_Import arrays and resets their sort state. Set_MarketOutfit calls GetOutfitForMarket and
' then reads AzOutfit and Ar_DBOutfit to fill Ar_MarketOutfit. Markets_FindID is the only member
' that returns its result rather than writing globals.
Imports Trade_Computer_Extension.MD_VELRELIN_Vars

Module MD_Market_Data
    Public Sub MDD_Commodities(ID As Long)
        If AzDBRegMarkets = 0 Then Exit Sub
        Dim A As Long
        Dim B As Long
        Dim I_Ex As Long = 0
        Dim I_Im As Long = 0
        A = ID
        If A = 0 Then Exit Sub
        ' ArExp has AzGoods + 2 rows, so up to AzGoods goods plus the two extra rows added for
        ' codes 1120 or 1123 still fit. ArImp has AzGoods rows. Column 0 of both arrays is never
        ' filled.
        Dim ArExp(0 To AzGoods + 1, 0 To 5)
        Dim ArImp(0 To AzGoods - 1, 0 To 3)

        For B = 1 To AzGoods
            ' DoEvents lets the window keep processing messages during the scan.
            System.Windows.Forms.Application.DoEvents()
            ' A good is exported when the market has a nonzero buy price and non-negative stock.
            ' Column 3 is the buy price minus Ar_DBGoods(B, 4), so a price of 120 against 100
            ' stores 20.
            If ArData_Buy(B, A) <> 0 And ArData_Stock(B, A) >= 0 Then
                ArExp(I_Ex, 1) = Ar_DBGoods(B, 2)
                ArExp(I_Ex, 2) = ArData_Buy(B, A)
                ArExp(I_Ex, 3) = ArData_Buy(B, A) - Ar_DBGoods(B, 4)
                ArExp(I_Ex, 4) = ArData_Stock(B, A)
                ArExp(I_Ex, 5) = Ar_DBGoods(B, 1)
                I_Ex = I_Ex + 1
            End If
            '2-6-2019
            Dim Scrap1 As Long
            Scrap1 = ArData_Sell(B, A)
            Dim Scrap2 As Long
            Scrap2 = ArData_Sell(B, A) - Ar_DBGoods(B, 4)

            ' A good is imported only when its sell price exceeds Ar_DBGoods(B, 4). A price of 90
            ' against 100 gives -10, so that good is left out.
            If ArData_Sell(B, A) <> 0 And ArData_Sell(B, A) - Ar_DBGoods(B, 4) > 0 Then
                ArImp(I_Im, 1) = Ar_DBGoods(B, 2)
                ArImp(I_Im, 2) = ArData_Sell(B, A)
                ArImp(I_Im, 3) = ArData_Sell(B, A) - Ar_DBGoods(B, 4)
                I_Im = I_Im + 1
            End If
        Next B

        ' A nonzero column 20 is a rare-goods code. 1120 and 1123 each add two fixed Ar_DBRares
        ' rows. Any other code uses row code minus 1000, so 1045 reads row 45. Rare rows get
        ' -99999 as their difference and 0 stock.
        If Ar_DBRegMarkets(A, 20) <> 0 Then

            If Ar_DBRegMarkets(A, 20) = 1120 Then

                ArExp(I_Ex, 1) = UCase(Ar_DBRares(10, 2))
                ArExp(I_Ex, 2) = Ar_DBRares(10, 4)
                ArExp(I_Ex, 3) = -99999
                ArExp(I_Ex, 4) = 0
                ArExp(I_Ex, 5) = Ar_DBRares(10, 1)
                I_Ex = I_Ex + 1

                ArExp(I_Ex, 1) = UCase(Ar_DBRares(64, 2))
                ArExp(I_Ex, 2) = Ar_DBRares(64, 4)
                ArExp(I_Ex, 3) = -99999
                ArExp(I_Ex, 4) = 0
                ArExp(I_Ex, 5) = Ar_DBRares(64, 1)
                I_Ex = I_Ex + 1

            ElseIf Ar_DBRegMarkets(A, 20) = 1123 Then

                ArExp(I_Ex, 1) = UCase(Ar_DBRares(122, 2))
                ArExp(I_Ex, 2) = Ar_DBRares(122, 4)
                ArExp(I_Ex, 3) = -99999
                ArExp(I_Ex, 4) = 0
                ArExp(I_Ex, 5) = Ar_DBRares(122, 1)
                I_Ex = I_Ex + 1

                ArExp(I_Ex, 1) = UCase(Ar_DBRares(18, 2))
                ArExp(I_Ex, 2) = Ar_DBRares(18, 4)
                ArExp(I_Ex, 3) = -99999
                ArExp(I_Ex, 4) = 0
                ArExp(I_Ex, 5) = Ar_DBRares(18, 1)
                I_Ex = I_Ex + 1

            Else
                ArExp(I_Ex, 1) = UCase(Ar_DBRares(Ar_DBRegMarkets(A, 20) - 1000, 2))
                ArExp(I_Ex, 2) = Ar_DBRares(Ar_DBRegMarkets(A, 20) - 1000, 4)
                ArExp(I_Ex, 3) = -99999
                ArExp(I_Ex, 4) = 0
                ArExp(I_Ex, 5) = Ar_DBRares(Ar_DBRegMarkets(A, 20) - 1000, 1)
                I_Ex = I_Ex + 1

            End If
        End If

        AzMDD_Export = I_Ex
        AzMDD_Import = I_Im
        ' When there are no exports, the bounds become 0 To -1, which gives an empty array, and
        ' the copy loop does not run.
        ReDim Ar_MDD_Export(0 To AzMDD_Export - 1, 0 To 5)
        For A = 0 To AzMDD_Export - 1
            Ar_MDD_Export(A, 1) = ArExp(A, 1)
            Ar_MDD_Export(A, 2) = ArExp(A, 2)
            Ar_MDD_Export(A, 3) = ArExp(A, 3)
            Ar_MDD_Export(A, 4) = ArExp(A, 4)
            Ar_MDD_Export(A, 5) = ArExp(A, 5)
        Next A

        ReDim Ar_MDD_Import(0 To AzMDD_Import - 1, 0 To 3)
        For A = 0 To AzMDD_Import - 1
            Ar_MDD_Import(A, 1) = ArImp(A, 1)
            Ar_MDD_Import(A, 2) = ArImp(A, 2)
            Ar_MDD_Import(A, 3) = ArImp(A, 3)
        Next A

        ' Resets the sort state so each new listing starts from column 0, with exports in
        ' direction 1 and imports in direction 0.
        MDD_Ex_SortID = 0
        MDD_Ex_Sort_Dir = 1
        MDD_Im_SortID = 0
        MDD_Im_Sort_Dir = 0

    End Sub

    Public Sub Set_MarketOutfit(MarketID As Long)
        Dim A As Long
        Dim C As Long
        Dim I As Integer = 0

        GetOutfitForMarket(CInt(MarketID))

        ' AzOutfit is checked only after GetOutfitForMarket has run.
        If AzOutfit = 0 Or MarketID = 0 Then
            AzMarketOutfit = 0
            Exit Sub
        End If

        AzMarketOutfit = AzOutfit

        ReDim Ar_MarketOutfit(0 To AzOutfit, 0 To 8)

        For A = 1 To AzMarketOutfit
            For C = 1 To AzDBOutfitTypes
                If Ar_DBOutfit(A) = Ar_DBOutfitTypes(C, 1) Then
                    I = I + 1
                    For X As Integer = 1 To 8
                        Ar_MarketOutfit(I, X) = UCase(Ar_DBOutfitTypes(C, X))
                    Next X
                    Exit For
                End If
            Next C
        Next A
        AzMarketOutfit = I
    End Sub

    ''' <summary>
    ''' Non-carrier lookups match the name and star in column 4. Carrier lookups ignore the star and
    ''' require column 12 to be 20 or 0. The first match returns its column 1 ID, and the function
    ''' returns 0 when nothing matches.
    ''' </summary>
    Public Function Markets_FindID(ByRef MarketName As String, Starname As String, IsCarrier As Boolean) As Integer
        Dim FoundMarket As Integer = 0
        Select Case IsCarrier

            Case False

                For A As Long = 1 To AzDBRegMarkets
                    If Ar_DBRegMarkets(A, 2) = MarketName And Ar_DBRegMarkets(A, 4) = Starname Then
                        FoundMarket = Ar_DBRegMarkets(A, 1)
                        Exit For
                    End If
                Next A

            Case Else

                For A As Long = 1 To AzDBRegMarkets
                    If Ar_DBRegMarkets(A, 2) = MarketName And (Ar_DBRegMarkets(A, 12) = 20 Or Ar_DBRegMarkets(A, 12) = 0) Then
                        FoundMarket = Ar_DBRegMarkets(A, 1)
                        Exit For
                    End If
                Next A
        End Select

        Markets_FindID = FoundMarket
    End Function
End Module
