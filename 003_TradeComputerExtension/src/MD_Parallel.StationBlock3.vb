' Refreshes the third block of station rows in the shared market table from per-station text
' records, as one of several blocks that split the rows between processor cores. For each row it
' compares the stored update time with the record's updated_at value. When the record is newer, or
' RenewData is set, it copies the row into this block's own Mdata staging row, overwrites the
' service flags, economies, faction, owned-ship mask, local rare and prohibited goods, then writes
' the whole staging row back. PP_Station_BlockReady(3) stays False while the block runs and is set
' True at the end, also after an abort.
Imports Microsoft.VisualBasic.DateAndTime
Imports Microsoft.VisualBasic.ApplicationServices
Imports System.Data.SQLite
Imports System.Net.Mail
Imports Newtonsoft
Imports Newtonsoft.Json.Linq
Partial Module MD_Parallel
    Public Sub C32_Station_Block3()
        Dim t0 As Date
        Dim t1 As Date
        Dim diff As TimeSpan
        Dim B As Integer = 3
        Dim de As Integer
        PP_Station_BlockReady(B) = False
        ' The last block runs to AzArr so that rows left over from the division reach it; any
        ' other block ends at BR * 3. With BR = 100 and more than three cores, rows 201 to 300 are
        ' handled.
        If UsedCPUCores = B Then de = AzArr Else de = BR * B
        For i = BR * (B - 1) + 1 To de
            t0 = Now
            ' StationStr is zero-based while table rows start at 1, so row i reads entry i - 1. An
            ' empty entry leaves the row untouched but still counts toward the timing totals.
            Dim data As String = StationStr(i - 1)
            If Not IsNothing(data) Then
                NoUpdate(B) = False
                Dim updatedAt As Integer = Ar_DBRegMarkets(i, 34)
                Dim updstr As String = "updated_at"
                Dim llupdatedAt As Integer = 0
                llupdatedAt = GetSystem(updstr, llupdatedAt, data, "")
                ' With a stored value of 500 and a parsed value of 500, the row is skipped unless
                ' RenewData forces a refresh. A parsed 600 stores 600 in column 34 and the row is
                ' refreshed.
                If updatedAt >= llupdatedAt And RenewData = False Then
                    NoUpdate(B) = True
                Else
                    Ar_DBRegMarkets(i, 34) = llupdatedAt
                End If
                If NoUpdate(B) = False Then
                    ' Copying the whole row first means columns not parsed below keep their
                    ' current values when the staging row is written back.
                    For iCol = 1 To UBound(Ar_DBRegMarkets, 2)
                        Mdata(B, iCol) = Ar_DBRegMarkets(i, iCol)
                    Next
                    DoUpdate = True
                    ' Renew Factiondata
                    Dim slFaction As String = "government" & "" & chr(34)
                    Dim ElFaction As String = ""
                    ElFaction = GetSystem(slFaction, ElFaction, data, "")
                    Mdata(B, 28) = ElFaction
                    Dim salleg As String = "allegiance"
                    Dim llallegiance As Integer = 0
                    llallegiance = GetSystem(salleg, llallegiance, data, "")
                    Mdata(B, 6) = llallegiance
                    ' The station type is only filled in while column 12 is still 0, so an
                    ' existing type is never overwritten.
                    If Mdata(B, 12) = 0 Then
                        Dim sltype As String = "type"
                        Dim lltype As Integer = 0
                        lltype = GetSystem(sltype, lltype, data, "")
                        Mdata(B, 12) = lltype
                    End If
                    ' Has Blackmarket
                    Dim slhasBlackmarket As String = "has_blackmarket"
                    Dim lIsBlackmarket As Boolean = False
                    ' Each service flag follows the same pattern: quotes are stripped from the
                    ' looked-up text, the text is converted to Boolean, and the column gets 1 or
                    ' 0.
                    lIsBlackmarket = Replace(GetSystem(slhasBlackmarket, lIsBlackmarket, data, ""), chr(34), "")
                    If lIsBlackmarket = True Then Mdata(B, 18) = 1 Else Mdata(B, 18) = 0
                    ' Has Refuel
                    Dim slhasRefuel As String = "has_refuel"
                    Dim lIsRefuel As Boolean = False
                    lIsRefuel = Replace(GetSystem(slhasRefuel, lIsRefuel, data, ""), chr(34), "")
                    If lIsRefuel = True Then Mdata(B, 13) = 1 Else Mdata(B, 13) = 0
                    ' Has Rearm
                    Dim slhasRearm As String = "has_rearm"
                    Dim lIsRearm As Boolean = False
                    lIsRearm = Replace(GetSystem(slhasRearm, lIsRearm, data, ""), chr(34), "")
                    If lIsRearm = True Then Mdata(B, 15) = 1 Else Mdata(B, 15) = 0
                    ' Has Repair
                    Dim slhasRepair As String = "has_repair"
                    Dim lIsRepair As Boolean = False
                    lIsRepair = Replace(GetSystem(slhasRepair, lIsRepair, data, ""), chr(34), "")
                    If lIsRepair = True Then Mdata(B, 14) = 1 Else Mdata(B, 14) = 0
                    ' Has MaterialTrader
                    Dim slhasMaterialTrader As String = "has_material_trader"
                    Dim lIsMaterialTrader As Boolean = False
                    lIsMaterialTrader = Replace(GetSystem(slhasMaterialTrader, lIsMaterialTrader, data, ""), chr(34), "")
                    If lIsMaterialTrader = True Then Mdata(B, 36) = 1 Else Mdata(B, 36) = 0
                    ' Has TechnologyBroker
                    Dim slhasTechnologyBroker As String = "has_technology_broker"
                    Dim lIsTechnologyBroker As Boolean = False
                    lIsTechnologyBroker = Replace(GetSystem(slhasTechnologyBroker, lIsTechnologyBroker, data, ""), chr(34), "")
                    If lIsTechnologyBroker = True Then Mdata(B, 35) = 1 Else Mdata(B, 35) = 0
                    ' Has Interstellar Factors
                    Dim slhasIntstlaFact As String = "has_interstellar_factors"
                    Dim lhasIntstlaFact As Boolean = False
                    lhasIntstlaFact = Replace(GetSystem(slhasIntstlaFact, lhasIntstlaFact, data, ""), chr(34), "")
                    If lhasIntstlaFact = True Then Mdata(B, 31) = 1 Else Mdata(B, 31) = 0
                    ' Has Outfitting
                    Dim slhasOutfitting As String = "has_outfitting"
                    Dim lIshasOutfitting As Boolean = False
                    Dim sloutfitting As String = "selling_modules"
                    lIshasOutfitting = Replace(GetSystem(slhasOutfitting, lIshasOutfitting, data, ""), chr(34), "")
                    If lIshasOutfitting = True Then
                        Mdata(B, 16) = 1
                        ' The start skips the key plus three characters, which in compact text
                        ' such as "selling_modules":[ are the closing quote, the colon and the
                        ' opening bracket.
                        Dim lnStart As Integer = InStr(data, sloutfitting) + Len(sloutfitting) + 3
                        ' lnEnd is one past the closing bracket, so the Mid length lnEnd - lnStart
                        ' - 1 covers only the text before it. If the bracket is the first
                        ' character, InStr gives 1 and the length is 0.
                        Dim lnEnd As Integer = InStr(Mid(data, lnStart), "]") + lnStart
                        Dim sOutfitting As String = Mid(data, lnStart, lnEnd - lnStart - 1)
                        ' A station that reports outfitting but lists no modules still gets 0 in
                        ' column 16.
                        If sOutfitting = "" Then
                            Mdata(B, 16) = 0
                            Mdata(B, 39) = ""
                        Else
                            Mdata(B, 16) = 1
                            Mdata(B, 39) = sOutfitting
                        End If
                    Else
                        Mdata(B, 16) = 0
                        Mdata(B, 39) = ""
                    End If
                    ' Has Shipyard
                    Dim slhasShipyard As String = "has_shipyard"
                    Dim LIshasShipyard As Boolean = False
                    Dim slsellingships As String = "selling_ships"
                    Dim lLsellingships As Long = 0
                    LIshasShipyard = Replace(GetSystem(slhasShipyard, LIshasShipyard, data, ""), chr(34), "")
                    If LIshasShipyard = True Then
                        Mdata(B, 17) = 1
                        lLsellingships = GetSystem(slsellingships, lLsellingships, data, "")
                        Mdata(B, 21) = lLsellingships
                    Else
                        Mdata(B, 17) = 0
                        Mdata(B, 21) = 0
                    End If
                    ' Renew Marketeconomies
                    Dim slMarketeconomies As String = "economies"
                    ' This uses the same offset of three as for modules, but here lnEnd2 lands on
                    ' the bracket itself, so the slice length lnEnd2 - lnStart2 again excludes it.
                    Dim lnStart2 As Integer = InStr(data, slMarketeconomies) + Len(slMarketeconomies) + 3
                    Dim lnEnd2 As Integer = InStr(Mid(data, lnStart2), "]") - 1 + lnStart2
                    Dim sMarketeconomies As String = Replace(Mid(data, lnStart2, lnEnd2 - lnStart2), chr(34), "")
                    Dim lmecon() As String
                    Dim Marketeconomy1 As String
                    Dim Marketeconomy2 As String
                    If Not IsNothing(sMarketeconomies) Then
                        lmecon = sMarketeconomies.Split(",")
                        ' Only the first two list entries are kept. For the text 1,4, column 7
                        ' gets 1 and column 8 gets 4; an empty list splits into a single empty
                        ' entry and gives 0 for both.
                        If lmecon(0) = "" Then
                            Marketeconomy1 = "0"
                            Marketeconomy2 = "0"
                        Else
                            Marketeconomy1 = lmecon(0)
                            If lmecon.Length > 1 Then Marketeconomy2 = lmecon(1) Else Marketeconomy2 = "0"
                        End If
                    Else
                        Marketeconomy1 = "0"
                        Marketeconomy2 = "0"
                    End If
                    ' CInt needs each kept entry to be numeric text.
                    Mdata(B, 7) = CInt(Marketeconomy1)
                    Mdata(B, 8) = CInt(Marketeconomy2)
                    ' Controllfaction
                    Dim slcontrollingFaction, sFaction, slState, sneuState As String
                    slcontrollingFaction = "controllingFaction"
                    sFaction = ""
                    slState = "states"
                    sneuState = ""
                    sFaction = GetSystem(slcontrollingFaction, sFaction, data, "")
                    ' States are read, in upper case, only when a controlling faction is found;
                    ' otherwise both columns are cleared.
                    If sFaction <> "" Then
                        Mdata(B, 26) = sFaction
                        sneuState = UCase(GetSystem(slState, sneuState, data, ""))
                        Mdata(B, 27) = sneuState
                    Else
                        Mdata(B, 26) = ""
                        Mdata(B, 27) = ""
                    End If
                    ' Renew PlayerOwnedShips
                    Dim llPOwnedShips As Object = 0
                    For iPx = 1 To AzPlayerShips
                        If (Ar_PlayerShips(iPx, 4) = Ar_DBRegMarkets(i, 4)) And (Ar_PlayerShips(iPx, 5) = Ar_DBRegMarkets(i, 2)) Then
                            llPOwnedShips = llPOwnedShips Or CLng(2 ^ Ar_PlayerShips(iPx, 2))
                        End If
                    Next
                    Mdata(B, 19) = llPOwnedShips
                    ' Renew Market LocalRares
                    For iRai = 1 To AzRares
                        ' The first rare whose column 8 matches the row's column 38 wins. With no
                        ' match, column 20 keeps the value copied from the row.
                        If Ar_DBRares(iRai, 8) = Ar_DBRegMarkets(i, 38) Then

                            Mdata(B, 20) = Ar_DBRares(iRai, 1)
                            Exit For
                        End If
                    Next iRai
                    ' Renew Commodities
                    Dim slprohibitedCommodities As String = "prohibitedCommodities"
                    Dim sprohibitedCommodities = ""
                    lnStart2 = InStr(data, slprohibitedCommodities) + Len(slprohibitedCommodities) + 3
                    lnEnd2 = InStr(Mid(data, lnStart2), "]") - 1 + lnStart2
                    ' The list text is stored only when at least one character lies before the
                    ' closing bracket; otherwise an empty string is stored. The economies variable
                    ' is reused to hold it.
                    If lnEnd2 > lnStart2 Then
                        sMarketeconomies = Replace(Mid(data, lnStart2, lnEnd2 - lnStart2), chr(34), "")
                        Mdata(B, 37) = sMarketeconomies
                    Else
                        Mdata(B, 37) = sprohibitedCommodities
                    End If
                    ' end renew Comodities

                    Mdata(B, 34) = Ar_DBRegMarkets(i, 34)
                    ' Writing every column back makes the staging row the new content of the table
                    ' row.
                    For j = 1 To UBound(Ar_DBRegMarkets, 2)
                        Ar_DBRegMarkets(i, j) = Mdata(B, j)
                    Next
                End If
            End If
            ' Pending window messages are processed after each row so that AbortUpdate can change.
            ' An abort leaves the current row's time and count unrecorded.
            Application.DoEvents()
            If AbortUpdate Then GoTo endSub
            t1 = Now
            diff = t1.Subtract(t0)
            ' Interlocked keeps the shared tick and row totals consistent while other blocks add
            ' to them at the same time.
            Threading.Interlocked.Add(ProcTicks, diff.Ticks)
            Threading.Interlocked.Increment(AzProcessed)
        Next i
endSub:
        ' This is reached both after the last row and through the abort jump, so anything waiting
        ' on the ready flag sees the block as finished in either case.
        PP_Station_BlockReady(B) = True
    End Sub
End Module
