' Handlers for game journal events about ship purchase, registration, sale, swap and transfer,
' plus game shutdown and jump start. They share state in MD_VELRELIN_Vars. Every handler except
' Event_Shutdown first passes Timestamp to CheckNewEvent and acts only on True, then reads fields
' from JEntry. Ship type strings are uppercased and matched against column 6 of Ar_DBShips to get
' the type ID (column 1) and display name (column 2). Credit changes update BalanceTotal,
' BalanceShipyard and Session_Shipyard together, and when the EDMC service is active and
' VELRELIN_start is False, the WaitForAPI timer is enabled.
Imports System.Media
Imports System
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq

Partial Module MD_Journal

    Sub Event_ShipyardBuy()

        If CheckNewEvent(Timestamp, False) Then

            Dim sShipType As String = UCase(JEntry("ShipType"))
            Dim iStoreShipID As Long = Convert.ToInt64(JEntry("StoreShipID"))
            Dim iSellShipID As Long = Convert.ToInt64(JEntry("SellShipID"))
            Dim nShipPrice As Decimal = JEntry("ShipPrice")
            Dim nSellPrice As Decimal = JEntry("SellPrice")

            ' A SellPrice of zero means no trade-in. On a registered market, column 21 of that
            ' market's row is a bitmask of ship types. The bit comes from CurrentShip.ShipTypeID
            ' before the loop below replaces it, so it is the type of the ship being left.
            If nSellPrice = 0 AndAlso MD_VELRELIN_Vars.Current.Registered Then
                ' The bit is added only if not already set, so a repeated event cannot double-add.
                ' Example: mask 5 with type 2 gives 5 And 4 = 4, so nothing changes; with type 1
                ' it gives 5 And 2 = 0, so 2 is added and the mask becomes 7.
                If (Val(MD_VELRELIN_Vars.Ar_DBRegMarkets(MD_VELRELIN_Vars.Current.MarketID, 21)) And 2 ^ MD_VELRELIN_Vars.CurrentShip.ShipTypeID) = 0 Then MD_VELRELIN_Vars.Ar_DBRegMarkets(MD_VELRELIN_Vars.Current.MarketID, 21) += 2 ^ MD_VELRELIN_Vars.CurrentShip.ShipTypeID
                ' The market row is written first, then the registered-markets entry is updated.
                MD_SQLite_Database_Access.AddData_MarketData(MD_VELRELIN_Vars.Current.MarketID)
                MD_SQLite_Database_Access.DB_RegMarkets_ModEntry()
            End If

            ' Closes out time for the previous ship: minutes since ShipTime are added to column 8
            ' of its Ar_PlayerShips row. ShipTime then restarts, so the new ship counts from now.
            If MD_VELRELIN_Vars.VELRELIN_start = False Then
                For i = 1 To MD_VELRELIN_Vars.AzPlayerShips
                    If MD_VELRELIN_Vars.CurrentShip.ShipID = MD_VELRELIN_Vars.Ar_PlayerShips(i, 1) Then
                        MD_VELRELIN_Vars.Ar_PlayerShips(i, 8) += DateDiff(DateInterval.Minute, MD_VELRELIN_Vars.ShipTime, System.DateTime.UtcNow)
                        Exit For
                    End If
                Next i
                MD_VELRELIN_Vars.ShipTime = System.DateTime.UtcNow
            End If

            ' Only the first row whose column 6 matches is used. If no row matches, CurrentShip
            ' keeps its old type and no report or API wait happens.
            For i = 1 To MD_VELRELIN_Vars.AzShips
                If MD_VELRELIN_Vars.Ar_DBShips(i, 6) = sShipType Then
                    MD_VELRELIN_Vars.CurrentShip.ShipTypeID = MD_VELRELIN_Vars.Ar_DBShips(i, 1)
                    MD_VELRELIN_Vars.CurrentShip.ShipType = MD_VELRELIN_Vars.Ar_DBShips(i, 2)
                    If MD_VELRELIN_Vars.EveRep.BuyItems Then Panel_EventReporter.EventBar(CheckLang("NEW SHIP BOUGHT"), 3, 0, 1000)
                    If MD_VELRELIN_Vars.EveRep.BuyItems Then Panel_EventReporter.EventBar(CheckLang("TYPE") & ": " & MD_VELRELIN_Vars.CurrentShip.ShipType, 3, 0, 1000)
                    If MD_VELRELIN_Vars.EveRep.BuyItems Then Panel_EventReporter.EventBar(CheckLang("WAITING FOR API TO UPDATE..."), 3, 0, 1000)
                    If MD_VELRELIN_Vars.EDMC.ServiceActivated And Not MD_VELRELIN_Vars.VELRELIN_start Then
                        If WaitForAPI.Enabled = False Then
                            WaitForAPI.Enabled = True
                        End If
                    End If
                    Exit For
                End If
            Next i

            ' A positive SellPrice means the old ship was traded in. CurrentShip.ShipID has not
            ' been changed here, so it still names that old ship.
            If nSellPrice > 0 Then MD_VELRELIN_Subs.RemovePlayerShip(MD_VELRELIN_Vars.CurrentShip.ShipID)
            ' The net cost is applied once to all three totals. Example: ShipPrice 1,000,000 and
            ' SellPrice 250,000 lower BalanceTotal by 750,000 and raise both shipyard totals by
            ' 750,000.
            MD_VELRELIN_Vars.Player.BalanceTotal -= (nShipPrice - nSellPrice)
            MD_VELRELIN_Vars.Player.BalanceShipyard += (nShipPrice - nSellPrice)
            MD_VELRELIN_Vars.Session_Shipyard += (nShipPrice - nSellPrice)

        End If

    End Sub

    Sub Event_ShipyardNew()

        ' Skipped while ProcessJournals is set. Otherwise the journal ShipID becomes the current
        ' ship, then the hangar is imported before it is read back.
        If CheckNewEvent(Timestamp, False) AndAlso Not MD_VELRELIN_Vars.ProcessJournals Then

            Dim iStoreShipID As Long = Convert.ToInt64(JEntry("ShipID"))
            MD_VELRELIN_Vars.CurrentShip.ShipID = iStoreShipID
            EXT_EDMC.EDMC_Import_Hangar()
            EXT_EDMC.Get_EDMC_Hangar()

        End If

    End Sub

    Sub Event_ShipyardSell()

        ' Unlike the other handlers here, this one passes True to CheckNewEvent.
        If CheckNewEvent(Timestamp, True) Then

            Dim sShipType As String = UCase(JEntry("ShipType"))
            Dim iSellShipID As Integer = JEntry("SellShipID")
            Dim nSellPrice As Decimal = JEntry("ShipPrice")
            Dim sStarSystemName As String = UCase(JEntry("System"))

            If MD_VELRELIN_Vars.EveRep.SellItems Then Panel_EventReporter.EventBar(CheckLang("OLD SHIP SOLD"), 3, 0, 1000)

            Dim iStarID As Long
            ' An empty System field falls back to the current star ID.
            If sStarSystemName = "" Then
                iStarID = MD_VELRELIN_Vars.Current.StarID
            Else
                iStarID = Stars_FindID(sStarSystemName, 0)
            End If
            ' -1 stays when the type is not in Ar_DBShips, and the market loop's condition then
            ' skips every row.
            Dim iSellTypeID As Long = -1
            For i = 1 To MD_VELRELIN_Vars.AzShips
                If MD_VELRELIN_Vars.Ar_DBShips(i, 6) = sShipType Then iSellTypeID = MD_VELRELIN_Vars.Ar_DBShips(i, 1) : Exit For
            Next i
            For i = 1 To MD_VELRELIN_Vars.AzDBRegMarkets
                ' A mask smaller than 2^type cannot contain that bit, so this comparison filters
                ' rows cheaply before the bit test.
                If iStarID = MD_VELRELIN_Vars.Ar_DBRegMarkets(i, 3) And iSellTypeID >= 0 And MD_VELRELIN_Vars.Ar_DBRegMarkets(i, 21) >= 2 ^ iSellTypeID Then
                    If Val(MD_VELRELIN_Vars.Ar_DBRegMarkets(i, 21)) And 2 ^ iSellTypeID Then
                        ' Clears the sold type's bit and saves it. Exit For limits this to the
                        ' first market in that star system that had the bit.
                        MD_VELRELIN_Vars.Ar_DBRegMarkets(i, 21) -= 2 ^ iSellTypeID
                        MD_SQLite_Database_Access.AddData_MarketData(i)
                        MD_SQLite_Database_Access.DB_RegMarkets_ModEntry()
                        Exit For
                    End If
                End If
            Next i

            For i = 1 To MD_VELRELIN_Vars.AzShips
                If MD_VELRELIN_Vars.Ar_DBShips(i, 6) = sShipType Then
                    If MD_VELRELIN_Vars.EveRep.SellItems Then Panel_EventReporter.EventBar(CheckLang("TYPE") & ": " & MD_VELRELIN_Vars.Ar_DBShips(i, 2), 3, 0, 1000)
                    If MD_VELRELIN_Vars.EDMC.ServiceActivated And Not MD_VELRELIN_Vars.VELRELIN_start Then
                        If MD_VELRELIN_Vars.EveRep.SellItems Then Panel_EventReporter.EventBar(CheckLang("WAITING FOR API TO UPDATE..."), 3, 0, 1000)
                        If WaitForAPI.Enabled = False Then WaitForAPI.Enabled = True
                    End If
                    Exit For
                End If
            Next i

            ' A sale reverses the purchase bookkeeping: the price is added to the balance and
            ' taken off both shipyard totals.
            MD_VELRELIN_Vars.Player.BalanceTotal += nSellPrice
            MD_VELRELIN_Vars.Player.BalanceShipyard -= nSellPrice
            MD_VELRELIN_Vars.Session_Shipyard -= nSellPrice
            ' Removal uses the journal's SellShipID, not the current ship.
            MD_VELRELIN_Subs.RemovePlayerShip(iSellShipID)
        End If

    End Sub

    Sub Event_ShipyardSwap()

        If CheckNewEvent(Timestamp, False) Then

            Dim sShipType As String = UCase(JEntry("ShipType"))
            Dim sStoreOldShip As String = UCase(JEntry("StoreOldShip"))
            Dim iShipID As Long = Convert.ToInt64(JEntry("ShipID"))
            Dim iStoreShipID As Long = Convert.ToInt64(JEntry("StoreShipID"))

            ' Same time accounting as in Event_ShipyardBuy: the outgoing ship gets its minutes
            ' before CurrentShip changes below.
            If MD_VELRELIN_Vars.VELRELIN_start = False Then
                For i = 1 To MD_VELRELIN_Vars.AzPlayerShips
                    If MD_VELRELIN_Vars.CurrentShip.ShipID = MD_VELRELIN_Vars.Ar_PlayerShips(i, 1) Then
                        MD_VELRELIN_Vars.Ar_PlayerShips(i, 8) += DateDiff(DateInterval.Minute, MD_VELRELIN_Vars.ShipTime, System.DateTime.UtcNow)
                        Exit For
                    End If
                Next i
                MD_VELRELIN_Vars.ShipTime = System.DateTime.UtcNow
            End If

            For i = 1 To MD_VELRELIN_Vars.AzShips
                If MD_VELRELIN_Vars.Ar_DBShips(i, 6) = sShipType Then
                    MD_VELRELIN_Vars.CurrentShip.ShipType = MD_VELRELIN_Vars.Ar_DBShips(i, 2)
                    MD_VELRELIN_Vars.CurrentShip.ShipTypeID = MD_VELRELIN_Vars.Ar_DBShips(i, 1)
                    ' Unlike a purchase, a swap also sets CurrentShip.ShipID to the journal
                    ' ShipID, so later time accounting goes to the new ship.
                    MD_VELRELIN_Vars.CurrentShip.ShipID = iShipID
                    If MD_VELRELIN_Vars.EveRep.Flight Then Panel_EventReporter.EventBar(CheckLang("NEW SHIP DETECTED"), 3, 0, 1000)
                    If MD_VELRELIN_Vars.EveRep.Flight Then Panel_EventReporter.EventBar(CheckLang("TYPE") & ": " & MD_VELRELIN_Vars.CurrentShip.ShipType, 3, 0, 1000)
                    If MD_VELRELIN_Vars.EDMC.ServiceActivated And Not MD_VELRELIN_Vars.VELRELIN_start Then
                        If MD_VELRELIN_Vars.EveRep.Flight Then Panel_EventReporter.EventBar(CheckLang("WAITING FOR API TO UPDATE..."), 3, 0, 1000)
                        If WaitForAPI.Enabled = False Then
                            WaitForAPI.Enabled = True
                        End If
                    End If
                    Exit For
                End If
            Next i

        End If

    End Sub

    Sub Event_ShipyardTransfer()

        If CheckNewEvent(Timestamp, False) Then

            ' Transfer fees count as shipyard spending in the same way as a net purchase cost.
            Dim nTransferPrice As Decimal = JEntry("TransferPrice")
            MD_VELRELIN_Vars.Player.BalanceTotal -= nTransferPrice
            MD_VELRELIN_Vars.Player.BalanceShipyard += nTransferPrice
            MD_VELRELIN_Vars.Session_Shipyard += nTransferPrice
            If MD_VELRELIN_Vars.EveRep.Flight Then Panel_EventReporter.EventBar(CheckLang("SHIP TRANSFER DETECTED"), 3, 0, 1000)

        End If

    End Sub

    Sub Event_Shutdown()

        ' ask to close VELRELIN too
        If MD_VELRELIN_Vars.VELRELIN_start = False Then
            Dim iReply, i As Object
            iReply = MsgBox(CheckLang("Do you want close VELRELIN too?"), MsgBoxStyle.YesNo, CheckLang("Reminder"))
            ' 6 is the Yes result of a YesNo MsgBox; any other answer leaves the application
            ' running.
            If iReply = 6 Then
                ' Journal polling and the network log stop and AppExit is set before anything is
                ' saved. The shop list is saved only when it has entries.
                MD_VELRELIN_Vars.JournalCheckDelay.Stop()
                NetLog_Stop()
                MD_VELRELIN_Vars.AppExit = True
                If MD_VELRELIN_Vars.AzShopping > 0 Then Call Panel_Shopping.Save_ShopList(MD_VELRELIN_Vars.AppPath & "\Shop\autosave.tsl")
                Call Config_File.Save_VELRELIN_config()
                ' VELRELIN and ship times are added before Save_Player_Data so they are included in
                ' what is saved.
                MD_VELRELIN_Vars.Player.VELRELINTime += DateDiff(DateInterval.Minute, MD_VELRELIN_Vars.VELRELINStartTime, System.DateTime.UtcNow)
                ' Copies LastEDSessionStarted into the player data before Save_Player_Data below
                ' writes it.
                MD_VELRELIN_Vars.Player.LastSessionPlayed = MD_VELRELIN_Vars.LastEDSessionStarted
                'update ship time
                For i = 1 To MD_VELRELIN_Vars.AzPlayerShips
                    If MD_VELRELIN_Vars.CurrentShip.ShipID = MD_VELRELIN_Vars.Ar_PlayerShips(i, 1) Then
                        ' Adds the current ship's open minutes, the same step used when a ship
                        ' changes, so the last stretch is not lost.
                        MD_VELRELIN_Vars.Ar_PlayerShips(i, 8) += DateDiff(DateInterval.Minute, MD_VELRELIN_Vars.ShipTime, System.DateTime.UtcNow)
                        Exit For
                    End If
                Next i
                ' History gains a row when it is empty or when the balance differs from the last
                ' row's column 2. This avoids saving a duplicate of an unchanged balance.
                If MD_VELRELIN_Vars.AzHistory = 0 Then
                    Call MD_VELRELIN_Subs.Save_History()
                Else
                    If MD_VELRELIN_Vars.Player.BalanceTotal <> CDec(MD_VELRELIN_Vars.Ar_History(MD_VELRELIN_Vars.AzHistory, 2)) Then Call MD_VELRELIN_Subs.Save_History()
                End If
                ' Visited systems are exported and ship status tracking stops before player data
                ' is saved.
                Call MD_Player_Data.Export_Visited_StarSystems()
                Call MD_StatusTracker.ShipStatus_Stop()
                Call MD_Player_Data.Save_Player_Data()
                MD_VELRELIN_Vars.JournalCheckDelay.Stop()
                ' Hotkeys are unregistered on whichever UI is in use before the process ends with
                ' exit code -1.
                If MD_VELRELIN_Vars.ClassicUI Then Panel_Classic.Unregister_HotKeys() Else Panel_MainUI.Unregister_HotKeys()
                System.Environment.[Exit](-1)
            End If
        End If

    End Sub

    Sub Event_SRVDestroyed()

        ' Only registers the event through CheckNewEvent; its result is ignored.
        CheckNewEvent(Timestamp, False)

    End Sub

    Sub Event_SystemsShutdown()

        ' Only registers the event through CheckNewEvent; its result is ignored.
        CheckNewEvent(Timestamp, False)

    End Sub

    Sub Event_StartJump()

        If CheckNewEvent(Timestamp, False) Then

            Dim sJumpType As String = UCase(JEntry("JumpType"))
            Dim sStarClass As String = UCase(JEntry("StarClass"))

            ' FSD_Hyperspace is True only for the HYPERSPACE jump type; any other JumpType sets it
            ' to False.
            If sJumpType = "HYPERSPACE" Then
                MD_VELRELIN_Vars.ShipState.FSD_Hyperspace = True
            Else
                MD_VELRELIN_Vars.ShipState.FSD_Hyperspace = False
            End If
        End If

    End Sub

End Module
