' Handles the cargo buy and sell, market and materials journal events, reading the current entry
' through JEntry and Timestamp. Buying and selling cargo adjust Player.BalanceTotal and either the
' trade or the smuggling balance, along with the matching session total, and can show a reporter
' bar. The market event reads the market file again while Commodities_Updated is false. The
' materials event rebuilds Ar_CargoMats by matching the Raw, Manufactured and Encoded lists
' against the Ar_Materials catalogue.
Partial Module MD_Journal

#Region "[CARGO - BUY/SELL]"

    ''' <summary>
    ''' The market file is read only for a new event, only while neither VELRELIN_start nor
    ''' ProcessJournals is set, and only while Commodities_Updated is false; otherwise the event
    ''' does nothing.
    ''' </summary>
    Public Sub Event_Market()
        If CheckNewEvent(Timestamp, False) Then
            If Not VELRELIN_start And Not ProcessJournals Then
                If Not Commodities_Updated Then
                    Scan_Elite.Market_ReadFile()
                    Panel_EventReporter.EventBar(CheckLang("COMMODITIES") & " " & CheckLang("UPDATED"), 3, 0, 1000)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    '''     Handles commodities added to cargo.
    ''' </summary>
    Public Sub Event_MarketBuy()
        If Not CheckNewEvent(Timestamp, False) Then Exit Sub
        If VELRELIN_start Then Exit Sub

        'Logging
        Dim CT As Decimal = JEntry("TotalCost") 'Total cost

        ' The cost is subtracted from three totals at once, so a buy costing 1500 lowers
        ' BalanceTotal, BalanceTrade and Session_Trade by 1500 each.
        Player.BalanceTotal -= CT
        Player.BalanceTrade -= CT
        Session_Trade -= CT

        If EveRep.Cargo Then
            Panel_EventReporter.EventBar(CheckLang("CARGO LOADED"), 3, 2, 1000)
        End If
    End Sub

    ''' <summary>
    '''     Handles commodities sold from cargo.
    ''' </summary>
    Public Sub Event_MarketSell()
        If Not CheckNewEvent(Timestamp, False) Then Exit Sub
        If VELRELIN_start Then Exit Sub

        If EveRep.Cargo Then
            Panel_EventReporter.EventBar(CheckLang("CARGO UNLOADED"), 3, 2, 1000)
        End If

        'Logging
        Dim Sale As Decimal = JEntry("TotalSale") 'Total sale
        Dim Stolen As Boolean = JEntry("StolenGoods") 'Check if goods are stolen
        Dim Illegal As Boolean = JEntry("IllegalGoods") 'Check if the goods are illegal (IllegalGoods only appears in recent versions of Elite)

        ' Or does not short-circuit, so all three flags are evaluated, and any one of them makes
        ' the sale smuggling. For example, stolen goods sold for 2000 at a normal market add 2000
        ' to BalanceTotal, BalanceSmuggling and Session_Smuggling, and nothing to the trade
        ' totals.
        If CBool(JEntry("BlackMarket")) Or Illegal Or Stolen Then
            Player.BalanceTotal += Sale
            Player.BalanceSmuggling += Sale
            Session_Smuggling += Sale
        Else
            Player.BalanceTotal += Sale
            Player.BalanceTrade += Sale
            Session_Trade += Sale
        End If
    End Sub

#End Region

#Region "[MATERIALS]"

    Public Sub Event_Materials()
        ' Unlike the cargo handlers, this skips CheckNewEvent. It only moves
        ' LastTimeStampProcessed forward and always rebuilds the list.
        If Timestamp >= LastTimeStampProcessed Then LastTimeStampProcessed = Timestamp

        'Materials
        Dim JM_Raw As Object = JEntry("Raw")
        Dim JM_Man As Object = JEntry("Manufactured")
        Dim JM_Enc As Object = JEntry("Encoded")

        Dim zCount As Integer = 0
        ' Scratch table filled from row 1 and columns 1 to 5; zCount is the last filled row.
        Dim zArray(1000, 5)

        Dim zName As String, zNameL As Object, zAmt As Integer

        If Not IsNothing(JM_Raw) Then
            For i As Integer = 0 To JM_Raw.count - 1
                ' Names are compared upper-cased against catalogue column 3, and the Exit For
                ' keeps only the first match. Entries with no match in 1 to AzMaterials are
                ' dropped.
                zName = UCase(JM_Raw(i)("Name"))
                zNameL = UCase(JM_Raw(i)("Name_Localised"))
                zAmt = JM_Raw(i)("Count")
                For j = 1 To AzMaterials
                    If zName = UCase(Ar_Materials(j, 3)) Then
                        zCount += 1
                        zArray(zCount, 1) = Ar_Materials(j, 1)

                        ' The localised name is used when it is present; otherwise the catalogue's
                        ' column 2 is used, upper-cased.
                        If zNameL <> "" Then
                            zArray(zCount, 2) = zNameL
                        Else
                            zArray(zCount, 2) = UCase(Ar_Materials(j, 2))
                        End If

                        zArray(zCount, 3) = zAmt
                        zArray(zCount, 4) = UCase(Ar_Materials(j, 4))
                        zArray(zCount, 5) = UCase(Ar_Materials(j, 5))
                        Exit For
                    End If
                Next
            Next
        End If

        ' Rows are appended after the raw ones, so the order is raw, then manufactured, then
        ' encoded.
        If Not IsNothing(JM_Man) Then
            For i As Integer = 0 To JM_Man.count - 1
                zName = UCase(JM_Man(i)("Name"))
                zNameL = UCase(JM_Man(i)("Name_Localised"))
                zAmt = JM_Man(i)("Count")
                For j = 1 To AzMaterials
                    If zName = UCase(Ar_Materials(j, 3)) Then
                        zCount += 1
                        zArray(zCount, 1) = Ar_Materials(j, 1)
                        If zNameL <> "" Then
                            zArray(zCount, 2) = zNameL
                        Else
                            zArray(zCount, 2) = UCase(Ar_Materials(j, 2))
                        End If

                        zArray(zCount, 3) = zAmt
                        zArray(zCount, 4) = UCase(Ar_Materials(j, 4))
                        zArray(zCount, 5) = UCase(Ar_Materials(j, 5))
                        Exit For
                    End If
                Next
            Next
        End If

        If Not IsNothing(JM_Enc) Then
            For i As Integer = 0 To JM_Enc.count - 1
                zName = UCase(JM_Enc(i)("Name"))
                zNameL = UCase(JM_Enc(i)("Name_Localised"))
                zAmt = JM_Enc(i)("Count")
                For j = 1 To AzMaterials
                    If zName = UCase(Ar_Materials(j, 3)) Then
                        zCount += 1
                        zArray(zCount, 1) = Ar_Materials(j, 1)
                        If zNameL <> "" Then
                            zArray(zCount, 2) = zNameL
                        Else
                            zArray(zCount, 2) = UCase(Ar_Materials(j, 2))
                        End If

                        zArray(zCount, 3) = zAmt
                        zArray(zCount, 4) = UCase(Ar_Materials(j, 4))
                        zArray(zCount, 5) = UCase(Ar_Materials(j, 5))
                        Exit For
                    End If
                Next
            Next
        End If

        ' When nothing matches, Ar_CargoMats and AzCargoMats keep their previous contents.
        If zCount = 0 Then GoTo SkipAddMats 'Player has no known materials in their cargo

        ' ReDim without Preserve clears the old list. Rows are zero-based, so three matches in
        ' zArray rows 1 to 3 land in rows 0 to 2, and column 0 stays empty.
        ReDim Ar_CargoMats(zCount - 1, 5)

        AzCargoMats = zCount

        For i = 1 To zCount
            For x = 1 To 5
                Ar_CargoMats(i - 1, x) = zArray(i, x)
            Next
        Next

SkipAddMats:
    End Sub

#End Region

End Module
