' Refreshes one slice of the registered-market table, the eighteenth block, from each station's
' raw text in StationStr, so that several such blocks can split the work. Each station whose
' remote "updated_at" is newer than the stored one, or every station when RenewData is set, is
' copied into this block's own scratch row Mdata(18, ·). That row is then filled from GetSystem
' lookups and from direct slicing of the text, and written back into Ar_DBRegMarkets.
' PP_Station_BlockReady(18) is False while the block runs and True when it ends. The shared
' counters ProcTicks and AzProcessed are advanced through Interlocked.
Partial Module MD_Parallel

    Public Sub C32_Station_Block18()
        Dim c As Integer = 18            ' Loop Number
        Dim xxx As Object
        Dim dtFrom, dftTo As DateTime
        Dim iP1, iP2 As Integer
        Dim CMDRsn As String
        Dim xMin, xMax As Integer
        ' Clearing the ready flag first lets a waiting caller see this block as busy until the
        ' final line sets it again.
        PP_Station_BlockReady(c) = False
        ' The last block takes every remaining row up to AzArr, so rows left over after dividing
        ' by the block size are not dropped. For example, with BR = 10 the range is 171 to 180, or
        ' 171 to AzArr when this is the last core.
        If UsedCPUCores = c Then
            xMax = AzArr
        Else
            xMax = BR * c
        End If
        xMin = BR * (c - 1) + 1
        For i = xMin To xMax
            dtFrom = Now
            Dim Market As String = StationStr(i - 1)
            ' Empty station slots are skipped but still counted and timed below.
            If Not IsNothing(Market) Then
                NoUpdate(c) = False
                Dim CDMRLU As Integer = Ar_DBRegMarkets(i, 34) ' Last Update Local Database
                Dim sysLU As Integer = 0
                Dim sysStr As String = "updated_at"
                sysLU = GetSystem(sysStr, sysLU, Market, "")
                ' A station is skipped when the stored timestamp is at least the remote one,
                ' unless RenewData forces a refresh. For example, stored 500 against remote 480 is
                ' skipped. Otherwise the new timestamp is stored at once, so the row copy below
                ' already carries it.
                If CDMRLU >= sysLU And Not RenewData Then
                    NoUpdate(c) = True
                Else
                    Ar_DBRegMarkets(i, 34) = sysLU
                End If
                If Not NoUpdate(c) Then
                    Dim CMDRallegiance As Integer
                    ' The row is copied into this block's own slot of Mdata. Fields that are not
                    ' overwritten below, such as the rare commodity when no rare matches, keep
                    ' their stored values when the row is written back.
                    For j = 1 To UBound(Ar_DBRegMarkets, 2)
                        Mdata(c, j) = Ar_DBRegMarkets(i, j)
                    Next
                    DoUpdate = True
                    Dim CMDRPS As String = "government"""
                    Dim CMDRGov As String = ""
                    CMDRGov = GetSystem(CMDRPS, CMDRGov, Market, "")
                    Mdata(c, 28) = CMDRGov

                    CMDRPS = "allegiance"
                    CMDRallegiance = 0
                    CMDRallegiance = GetSystem(CMDRPS, CMDRallegiance, Market, "")
                    Mdata(c, 6) = CMDRallegiance                                       ' New Allegiance
                    ' Type
                    If Mdata(c, 12) = 0 Then
                        ' The type is fetched only while column 12 is still 0, so a stored type is
                        ' never replaced.
                        CMDRPS = "type"
                        Dim Typ As Integer = 0
                        Typ = GetSystem(CMDRPS, Typ, Market, "")
                        Mdata(c, 12) = Typ
                    End If
                    ' Black Market
                    CMDRPS = "has_blackmarket"
                    Dim CMDRHasBlackmarket As Boolean = False
                    ' Quotes are stripped before CBool, which raises an exception if the remaining
                    ' text is not a Boolean literal. The same pattern repeats for each facility
                    ' flag below.
                    CMDRHasBlackmarket = CBool(Replace(GetSystem(CMDRPS, CMDRHasBlackmarket, Market, ""), """", ""))
                    If CMDRHasBlackmarket Then
                        Mdata(c, 18) = 1
                    Else
                        Mdata(c, 18) = 0
                    End If
                    ' Has Refuel
                    CMDRPS = "has_refuel"
                    Dim CMDRHasRefuel As Boolean = False
                    CMDRHasRefuel = CBool(Replace(GetSystem(CMDRPS, CMDRHasRefuel, Market, ""), """", ""))
                    If CMDRHasRefuel Then
                        Mdata(c, 13) = 1
                    Else
                        Mdata(c, 13) = 0
                    End If
                    'Has Rearm
                    CMDRPS = "has_rearm"
                    Dim CMDRHasReArm As Boolean = False
                    CMDRHasReArm = CBool(Replace(GetSystem(CMDRPS, CMDRHasReArm, Market, ""), """", ""))
                    If CMDRHasReArm Then
                        Mdata(c, 15) = 1
                    Else
                        Mdata(c, 15) = 0
                    End If
                    'Has Repair
                    CMDRPS = "has_repair"
                    Dim CMDRHasRepair As Boolean = False
                    CMDRHasRepair = CBool(Replace(GetSystem(CMDRPS, CMDRHasRepair, Market, ""), """", ""))
                    If CMDRHasRepair Then
                        Mdata(c, 14) = 1
                    Else
                        Mdata(c, 14) = 0
                    End If
                    'Has Material Trader
                    CMDRPS = "has_material_trader"
                    Dim CMDRHasMaterialTrader As Boolean = False
                    CMDRHasMaterialTrader = CBool(Replace(GetSystem(CMDRPS, CMDRHasMaterialTrader, Market, ""), """", ""))
                    If CMDRHasMaterialTrader Then
                        Mdata(c, 36) = 1
                    Else
                        Mdata(c, 36) = 0
                    End If
                    'Has Technology Broker
                    CMDRPS = "has_technology_broker"
                    Dim CMDRHasTechBroker As Boolean = False
                    CMDRHasTechBroker = CBool(Replace(GetSystem(CMDRPS, CMDRHasTechBroker, Market, ""), """", ""))
                    If CMDRHasTechBroker Then
                        Mdata(c, 35) = 1
                    Else
                        Mdata(c, 35) = 0
                    End If
                    'Has Interstellar Factors
                    CMDRPS = "has_interstellar_factors"
                    Dim CMDRHasIntFac As Boolean = False
                    CMDRHasIntFac = CBool(Replace(GetSystem(CMDRPS, CMDRHasIntFac, Market, ""), """", ""))
                    If CMDRHasIntFac Then
                        Mdata(c, 31) = 1
                    Else
                        Mdata(c, 31) = 0
                    End If
                    'Has Module Passengers and Modules
                    CMDRPS = "has_outfitting"
                    Dim CMDRHasMPM As Boolean = False
                    Dim CMDRPS_MPM As String = "selling_modules"
                    CMDRHasMPM = CBool(Replace(GetSystem(CMDRPS, CMDRHasMPM, Market, ""), """", ""))
                    If CMDRHasMPM Then
                        Mdata(c, 16) = 1
                        ' The slice starts three characters past the key name. It runs up to the
                        ' character before the next "]": if "]" is the 5th character from iP1, iP2
                        ' = iP1 + 5 and the length is 4.
                        iP1 = InStr(Market, CMDRPS_MPM) + Len(CMDRPS_MPM) + 3
                        iP2 = InStr(Mid(Market, iP1), "]") + iP1

                        CMDRsn = Mid(Market, iP1, iP2 - iP1 - 1)

                        ' An empty module list clears the outfitting flag, even when
                        ' has_outfitting was true.
                        If CMDRsn = "" Then
                            Mdata(c, 16) = 0
                            Mdata(c, 39) = ""
                        Else
                            Mdata(c, 16) = 1
                            Mdata(c, 39) = CMDRsn
                        End If
                    Else
                        Mdata(c, 16) = 0
                        Mdata(c, 39) = ""
                    End If
                    'has Ship Passengers and Ships
                    CMDRPS = "has_shipyard"
                    Dim CMDRHasShipyard As Boolean = False
                    Dim CMDRPS_Shipyard As String = "selling_ships"
                    Dim ShipyardRef As Long = 0
                    CMDRHasShipyard = CBool(Replace(GetSystem(CMDRPS, CMDRHasShipyard, Market, ""), """", ""))
                    If CMDRHasShipyard Then
                        Mdata(c, 17) = 1
                        ' The shipyard value is read only when a shipyard is reported; otherwise
                        ' column 21 is zeroed.
                        ShipyardRef = GetSystem(CMDRPS_Shipyard, ShipyardRef, Market, "")
                        Mdata(c, 21) = ShipyardRef
                    Else
                        Mdata(c, 17) = 0
                        Mdata(c, 21) = 0
                    End If
                    Dim CMDRPS0 As String = "economies"
                    ' This uses the same slicing as the module list, with the -1 moved into iP2,
                    ' so the length is the same. Quotes are removed, leaving a comma-separated
                    ' list of economy numbers.
                    iP1 = InStr(Market, CMDRPS0) + Len(CMDRPS0) + 3
                    iP2 = InStr(Mid(Market, iP1), "]") - 1 + iP1
                    CMDRsn = Replace(Mid(Market, iP1, iP2 - iP1), """", "")
                    Dim CMDRPrim_CMDRSec As String()
                    Dim CMDRPrimary As String
                    Dim CMDRSecondary As String
                    If Not IsNothing(CMDRsn) Then
                        CMDRPrim_CMDRSec = CMDRsn.Split(",")
                        ' An empty list gives "0" for both economies, and a single entry leaves
                        ' the secondary as "0". Only the first two entries are used. For example,
                        ' "3,7,9" stores 3 and 7.
                        If CMDRPrim_CMDRSec(0) = "" Then
                            CMDRPrimary = "0"
                            CMDRSecondary = "0"
                        Else
                            CMDRPrimary = CMDRPrim_CMDRSec(0)
                            If CMDRPrim_CMDRSec.Length > 1 Then
                                CMDRSecondary = CMDRPrim_CMDRSec(1)
                            Else
                                CMDRSecondary = "0"
                            End If
                        End If
                    Else
                        CMDRPrimary = "0"
                        CMDRSecondary = "0"
                    End If
                    ' CInt requires each entry to be numeric text; anything else raises an
                    ' exception here.
                    Mdata(c, 7) = CInt(CMDRPrimary)
                    Mdata(c, 8) = CInt(CMDRSecondary)

                    ' Controlling CMDRfaction
                    CMDRPS = "controllingFaction"
                    Dim CMDRFac As String = ""
                    Dim CMDRPS2 As String = "states"
                    Dim CMDRStates As String = ""
                    CMDRFac = GetSystem(CMDRPS, CMDRFac, Market, "")
                    ' States are stored in upper case, and only when a controlling faction is
                    ' present. Otherwise both columns are blanked.
                    If CMDRFac <> "" Then
                        Mdata(c, 26) = CMDRFac
                        CMDRStates = UCase(GetSystem(CMDRPS2, CMDRStates, Market, ""))
                        Mdata(c, 27) = CMDRStates
                    Else
                        Mdata(c, 26) = ""
                        Mdata(c, 27) = ""
                    End If
                    'Welcher Spieler hat eine Niederlassung in diesem Sternensystem 
                    xxx = 0
                    For ps = 1 To AzPlayerShips
                        If Ar_PlayerShips(ps, 4) = Ar_DBRegMarkets(i, 4) And Ar_PlayerShips(ps, 5) = Ar_DBRegMarkets(i, 2) Then
                            ' Builds a bit mask from the docked player ships: each matching ship
                            ' sets bit 2 raised to its value in column 2. For example, ships with
                            ' values 1 and 3 give 2 + 8 = 10.
                            xxx = xxx Or CLng(2 ^ CDbl(Ar_PlayerShips(ps, 2)))
                        End If
                    Next
                    Mdata(c, 19) = xxx

                    'Ressourcenidentifikationsalgorithmus
                    For r = 1 To AzRares
                        ' The first rare whose column 8 equals this market's column 38 wins. If
                        ' none matches, the copied column 20 stays unchanged.
                        If Ar_DBRares(r, 8) = Ar_DBRegMarkets(i, 38) Then
                            Mdata(c, 20) = Ar_DBRares(r, 1)
                            Exit For
                        End If
                    Next

                    ' Prohibited Commodities
                    Dim CMDRPS3 As String = "prohibitedCommodities"
                    Dim CMDRProhib As String = ""
                    iP1 = InStr(Market, CMDRPS3) + Len(CMDRPS3) + 3
                    iP2 = InStr(Mid(Market, iP1), "]") - 1 + iP1
                    ' iP2 > iP1 only when at least one character lies before the closing "]". An
                    ' empty list therefore stores an empty string.
                    If iP2 > iP1 Then
                        CMDRsn = Replace(Mid(Market, iP1, iP2 - iP1), """", "")
                        Mdata(c, 37) = CMDRsn
                    Else
                        Mdata(c, 37) = CMDRProhib
                    End If

                    ' The whole scratch row, including the refreshed timestamp, replaces the table
                    ' row. Other blocks use their own Mdata rows.
                    Mdata(c, 34) = Ar_DBRegMarkets(i, 34)
                    For ii = 1 To UBound(Ar_DBRegMarkets, 2)
                        Ar_DBRegMarkets(i, ii) = Mdata(c, ii)
                    Next
                End If
            End If
            ' On abort the loop stops after the current station, before that station's time and
            ' count are added.
            If AbortUpdate Then : Exit For : End If
            dftTo = Now
            Dim TimeDiffTemp As TimeSpan = dftTo.Subtract(dtFrom)
            ' Interlocked is used because ProcTicks and AzProcessed are shared totals that other
            ' blocks also update.
            Threading.Interlocked.Add(ProcTicks, TimeDiffTemp.Ticks)
            Threading.Interlocked.Increment(AzProcessed)
        Next i
        ' The block is marked ready whether it finished its range or stopped on AbortUpdate.
        PP_Station_BlockReady(c) = True
    End Sub

End Module
