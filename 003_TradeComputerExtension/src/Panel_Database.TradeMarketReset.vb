' Clears one registered trade market and updates everything that counts or shows it. The method
' builds a blank record in MarketData, keeping only the market ID from Market_MainID. It uses the
' market's old type code to lower the matching counters for its star system, and copies the blank
' record into the registry row before saving it. It then starts an asynchronous reload,
' recalculates the trade views and, if the player is at this market, drops the registration and
' writes a logbook record. The system row and the old type are read before the registry row is
' overwritten, because that overwrite sets both to blank values.
Partial Public Class Panel_Database
    Inherits Form

    Public Sub FRM_TradeMarkets_ResetEntry()
        '   DELETE TRADE STATION

        'Reset My Markets
        Dim Ccounter As Integer = Ar_DBRegMarkets(Market_MainID, 3)
        ' Column 3 of the registry row, read into Ccounter just above, picks the Ar_SystemContent
        ' row for the market's star system. It is read before the copy loop sets that column to 0.
        ' The record below keeps the ID and marks the name "#EMPTY", with a zero time "00:00:00";
        ' other slots become 0 or "".
        MarketData(1) = Market_MainID
        MarketData(2) = "#EMPTY"
        MarketData(3) = 0
        MarketData(4) = ""
        MarketData(5) = 0
        MarketData(6) = 0
        MarketData(7) = 0
        MarketData(8) = 0
        MarketData(9) = 0
        MarketData(10) = 0
        MarketData(11) = "00:00:00"
        MarketData(12) = 0
        MarketData(13) = 0
        MarketData(14) = 0
        MarketData(15) = 0
        MarketData(16) = 0
        MarketData(17) = 0
        MarketData(18) = 0
        MarketData(19) = 0
        MarketData(20) = 0
        MarketData(21) = 0
        MarketData(22) = ""
        MarketData(23) = 0
        MarketData(24) = 0
        MarketData(25) = 0
        MarketData(26) = ""
        MarketData(27) = ""
        MarketData(28) = ""
        MarketData(29) = ""
        MarketData(30) = ""
        MarketData(31) = 0
        MarketData(32) = 0
        MarketData(33) = 0
        MarketData(34) = 0
        MarketData(35) = 0
        MarketData(36) = 0
        MarketData(37) = ""
        MarketData(38) = 0
        MarketData(39) = ""
        MarketData(40) = ""

        ' Unlike the counters below, column 21 is not clamped at zero after this decrement.
        Ar_SystemContent(Ccounter, 21) -= 1


        'FIX FOR NAV STAR FILTER [v1.7.0.4]
        If Ar_DBRegMarkets(MarketData(1), 12) <> 0 Then
            ' Column 12 of the old registry row is a type code that picks which system counter to
            ' lower. Codes 1, 10 and 18 use column 1; 2, 4 and 11 use column 3; 3 uses column 2; 5
            ' to 9 and 12 use column 4; 13, 14 and 15 use columns 5, 6 and 8. Each counter is
            ' clamped at 0. For example, code 7 with column 4 at 0 gives -1, which is then reset
            ' to 0.
            If Ar_DBRegMarkets(MarketData(1), 12) = 1 Then
                Ar_SystemContent(Ccounter, 1) -= 1
                If Ar_SystemContent(Ccounter, 1) < 0 Then Ar_SystemContent(Ccounter, 1) = 0
            End If
            If Ar_DBRegMarkets(MarketData(1), 12) = 2 Then
                Ar_SystemContent(Ccounter, 3) -= 1
                If Ar_SystemContent(Ccounter, 3) < 0 Then Ar_SystemContent(Ccounter, 3) = 0
            End If
            If Ar_DBRegMarkets(MarketData(1), 12) = 3 Then
                Ar_SystemContent(Ccounter, 2) -= 1
                If Ar_SystemContent(Ccounter, 2) < 0 Then Ar_SystemContent(Ccounter, 2) = 0
            End If
            If Ar_DBRegMarkets(MarketData(1), 12) = 4 Then
                Ar_SystemContent(Ccounter, 3) -= 1
                If Ar_SystemContent(Ccounter, 3) < 0 Then Ar_SystemContent(Ccounter, 3) = 0
            End If
            If Ar_DBRegMarkets(MarketData(1), 12) = 5 Then
                Ar_SystemContent(Ccounter, 4) -= 1
                If Ar_SystemContent(Ccounter, 4) < 0 Then Ar_SystemContent(Ccounter, 4) = 0
            End If
            If Ar_DBRegMarkets(MarketData(1), 12) = 6 Then
                Ar_SystemContent(Ccounter, 4) -= 1
                If Ar_SystemContent(Ccounter, 4) < 0 Then Ar_SystemContent(Ccounter, 4) = 0
            End If
            If Ar_DBRegMarkets(MarketData(1), 12) = 7 Then
                Ar_SystemContent(Ccounter, 4) -= 1
                If Ar_SystemContent(Ccounter, 4) < 0 Then Ar_SystemContent(Ccounter, 4) = 0
            End If
            If Ar_DBRegMarkets(MarketData(1), 12) = 8 Then
                Ar_SystemContent(Ccounter, 4) -= 1
                If Ar_SystemContent(Ccounter, 4) < 0 Then Ar_SystemContent(Ccounter, 4) = 0
            End If
            If Ar_DBRegMarkets(MarketData(1), 12) = 9 Then
                Ar_SystemContent(Ccounter, 4) -= 1
                If Ar_SystemContent(Ccounter, 4) < 0 Then Ar_SystemContent(Ccounter, 4) = 0
            End If
            If Ar_DBRegMarkets(MarketData(1), 12) = 10 Then
                Ar_SystemContent(Ccounter, 1) -= 1
                If Ar_SystemContent(Ccounter, 1) < 0 Then Ar_SystemContent(Ccounter, 1) = 0
            End If
            If Ar_DBRegMarkets(MarketData(1), 12) = 11 Then
                Ar_SystemContent(Ccounter, 3) -= 1
                If Ar_SystemContent(Ccounter, 3) < 0 Then Ar_SystemContent(Ccounter, 3) = 0
            End If
            If Ar_DBRegMarkets(MarketData(1), 12) = 12 Then
                Ar_SystemContent(Ccounter, 4) -= 1
                If Ar_SystemContent(Ccounter, 4) < 0 Then Ar_SystemContent(Ccounter, 4) = 0
            End If
            If Ar_DBRegMarkets(MarketData(1), 12) = 13 Then
                Ar_SystemContent(Ccounter, 5) -= 1
                If Ar_SystemContent(Ccounter, 5) < 0 Then Ar_SystemContent(Ccounter, 5) = 0
            End If
            If Ar_DBRegMarkets(MarketData(1), 12) = 14 Then
                Ar_SystemContent(Ccounter, 6) -= 1
                If Ar_SystemContent(Ccounter, 6) < 0 Then Ar_SystemContent(Ccounter, 6) = 0
            End If
            If Ar_DBRegMarkets(MarketData(1), 12) = 15 Then
                Ar_SystemContent(Ccounter, 8) -= 1
                If Ar_SystemContent(Ccounter, 8) < 0 Then Ar_SystemContent(Ccounter, 8) = 0
            End If
            ' Code 16 lowers two counters, column 4 and column 10, and clamps both.
            If Ar_DBRegMarkets(MarketData(1), 12) = 16 Then
                Ar_SystemContent(Ccounter, 4) -= 1
                Ar_SystemContent(Ccounter, 10) -= 1
                If Ar_SystemContent(Ccounter, 10) < 0 Then Ar_SystemContent(Ccounter, 10) = 0
                If Ar_SystemContent(Ccounter, 4) < 0 Then Ar_SystemContent(Ccounter, 4) = 0
            End If
            ' Code 17 works like 16 but uses column 11 in place of column 10.
            If Ar_DBRegMarkets(MarketData(1), 12) = 17 Then
                Ar_SystemContent(Ccounter, 4) -= 1
                Ar_SystemContent(Ccounter, 11) -= 1
                If Ar_SystemContent(Ccounter, 11) < 0 Then Ar_SystemContent(Ccounter, 11) = 0
                If Ar_SystemContent(Ccounter, 4) < 0 Then Ar_SystemContent(Ccounter, 4) = 0
            End If
            If Ar_DBRegMarkets(MarketData(1), 12) = 18 Then
                Ar_SystemContent(Ccounter, 1) -= 1
                If Ar_SystemContent(Ccounter, 1) < 0 Then Ar_SystemContent(Ccounter, 1) = 0
            End If

            ' The table is rebuilt for any nonzero code, even one outside 1 to 18 that changed no
            ' counter.
            Panel_Navigation.Create_Nav_StarSystemTable()
        End If

        '---------------------------------------------------------------------

        'SCRIPT VELRELIN 1.9.3.56
        If Current.MarketName = Value_MarketName.Text And Current.StarName = Value_MarketSystem.Text Then
            ' These controls are hidden only when the current market and star match the names in
            ' the form fields.
            If ClassicUI Then
                Panel_Classic.BTN_EDMC.Visible = False
                Panel_Classic.BTN_EDMC_TopLine.Visible = False
                Panel_Classic.BTN_EDMC_BotLine.Visible = False
            Else
                Panel_MainUI.BTN_Connect.Visible = False
                Move_Trade2Center()
            End If
        End If

        'Repair Function [v1.7.1]
        For i As Integer = 2 To UBound(Ar_DBRegMarkets, 2)
            ' This overwrites the registry row, including columns 3 and 12, so it must run after
            ' the counter updates above.
            Ar_DBRegMarkets(MarketData(1), i) = MarketData(i)
        Next
        DB_RegMarkets_ModEntry()

        ' Current.MarketID is set to the reset ID and then put back. It keeps its entry value for
        ' the check further down.
        Dim SavedMarketID As Long = Current.MarketID
        Current.MarketID = CInt(MarketData(1))
        Current.MarketID = SavedMarketID

        ' BeginInvoke runs the reload on a pool thread without waiting for it. The calculations
        ' below may run before it finishes.
        Call New Action(AddressOf L1_GetURegMarkets).BeginInvoke(Nothing, Nothing)

        L1_Calc_TradeStation_Bubble() 'refresh trade bubble
        L1_Calc_TradeStation_Discounts() 'update discount calculation
        L1_Calc_TradeStation_Profits()

        '[visual refersh] - refresh map view
        If Current.StarID = Ccounter Then Create_LocationObjects()
        ' When the player's current market is the one reset, the market ID is cleared and the
        ' station is marked as not registered.
        If Current.MarketID = MarketData(1) Then
            Current.MarketID = 0
            Current.Registered = False

            'Create logfile record
            If AzLogbook = 0 Then
                ' If AzLogbook is 0, a new logbook entry is added; otherwise the existing entry is
                ' changed.
                Add_Logbook_Entry()
            Else
                Mod_Logbook_Entry()
            End If

        End If

    End Sub

End Class
