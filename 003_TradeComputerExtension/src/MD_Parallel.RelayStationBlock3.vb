' Refreshes the station records in the third block of the shared relay table Ar_RelayRegMarkets
' from their JSON text in StationStr. Each record whose stored timestamp in column 34 is older
' than the JSON's "updated_at" (or any record when RenewData is set) is first copied into the
' scratch row Mdata(CoreSet, ·). Its service flags, economies, faction, ship bitmask, rare item
' and prohibited list are then overwritten there, and the whole row is written back.
' PP_Station_BlockReady(3) is False while the loop runs and True once it ends, including after an
' abort. ProcTicks and AzProcessed are updated with Interlocked so concurrent additions from other
' code are not lost.
Imports System.Data.SQLite
Imports System.Threading
Imports Newtonsoft.Json.Linq
Partial Module MD_Parallel
    Public Sub C32_Relay_Station_Block3()
        Dim CoreSet As Integer = 3
        PP_Station_BlockReady(CoreSet) = False
        Dim RelayTo As Integer
        ' The block that is last in use runs to AzArr so leftover records are covered; otherwise
        ' it ends at BR*CoreSet. Example: BR=1000 gives records 2001 to 3000 for block 3.
        If UsedCPUCores = CoreSet Then
            RelayTo = AzArr
        Else
            'CoreSet < CPUCores
            RelayTo = BR * CoreSet
        End If
        For RelayFrom = ((BR * (CoreSet - 1)) + 1) To RelayTo
            Dim procStart = Now     'get the process Time
            ' StationStr is indexed from zero while the relay table rows start at 1, hence
            ' RelayFrom - 1.
            Dim stationJson As String = StationStr(RelayFrom - 1)
            If Not IsNothing(stationJson) Then
                NoUpdate(CoreSet) = False
                Dim lastTimestamp As Integer = Ar_RelayRegMarkets(RelayFrom, 34)
                Dim updatedAt As Integer = 0
                updatedAt = GetSystem("updated_at", updatedAt, stationJson, "")
                ' RenewData forces a rebuild even when the stored timestamp is equal or newer.
                If lastTimestamp >= updatedAt And Not RenewData Then
                    NoUpdate(CoreSet) = True
                Else
                    ' The new timestamp is stored in the table before processing; it is copied
                    ' into Mdata further down so the final write-back keeps it.
                    Ar_RelayRegMarkets(RelayFrom, 34) = updatedAt
                End If
                If Not NoUpdate(CoreSet) Then
                    ' Copying the whole row first keeps the columns this loop never sets, such as
                    ' the ones used for matching ships and rares.
                    For ii = 1 To UBound(Ar_RelayRegMarkets, 2)
                        Mdata(CoreSet, ii) = Ar_RelayRegMarkets(RelayFrom, ii)
                    Next
                    DoUpdate = True
                    Mdata(CoreSet, 28) = GetSystem("government" & Chr(34), "", stationJson, "") ' Um ein zufälliges "government" im key für buggy Station JSON zu vermeiden
                    Mdata(CoreSet, 6) = CInt(GetSystem("allegiance", 0, stationJson, ""))
                    If Mdata(CoreSet, 12) = 0 Then
                        Mdata(CoreSet, 12) = CInt(GetSystem("type", 0, stationJson, "")) 'int_Type hier aktualisieren, damit nach und nach auch vom EDCD-Server falsche Typen zuweisungen geheilt werden können
                    End If
                    ' Quotes are stripped so a quoted value still compares against True; every
                    ' service flag below is stored as 1 or 0.
                    If Replace(GetSystem("has_blackmarket", False, stationJson, ""), Chr(34), "") = True Then
                        Mdata(CoreSet, 18) = 1
                    Else
                        Mdata(CoreSet, 18) = 0
                    End If
                    If Replace(GetSystem("has_refuel", False, stationJson, ""), Chr(34), "") = True Then
                        Mdata(CoreSet, 13) = 1
                    Else
                        Mdata(CoreSet, 13) = 0
                    End If
                    If Replace(GetSystem("has_rearm", False, stationJson, ""), Chr(34), "") = True Then
                        Mdata(CoreSet, 15) = 1
                    Else
                        Mdata(CoreSet, 15) = 0
                    End If
                    If Replace(GetSystem("has_repair", False, stationJson, ""), Chr(34), "") = True Then
                        Mdata(CoreSet, 14) = 1
                    Else
                        Mdata(CoreSet, 14) = 0
                    End If
                    If Replace(GetSystem("has_material_trader", False, stationJson, ""), Chr(34), "") = True Then
                        Mdata(CoreSet, 36) = 1
                    Else
                        Mdata(CoreSet, 36) = 0
                    End If
                    If Replace(GetSystem("has_technology_broker", False, stationJson, ""), Chr(34), "") = True Then
                        Mdata(CoreSet, 35) = 1
                    Else
                        Mdata(CoreSet, 35) = 0
                    End If
                    If Replace(GetSystem("has_interstellar_factors", False, stationJson, ""), Chr(34), "") = True Then
                        Mdata(CoreSet, 31) = 1
                    Else
                        Mdata(CoreSet, 31) = 0
                    End If

                    Dim startP As Integer
                    Dim endP As Integer
                    Dim Modules As String
                    Const selling_modules = "selling_modules"
                    Dim economyPrimary As String
                    Dim economySecondary As String
                    Dim TBAString As String
                    If Replace(GetSystem("has_outfitting", False, stationJson, ""), Chr(34), "") = True Then
                        Mdata(CoreSet, 16) = 1
                        ' The start skips the key name plus the three characters after it, which
                        ' in compact JSON are the closing quote, colon and opening bracket.
                        startP = InStr(stationJson, selling_modules) + Len(selling_modules) + 3
                        ' endP lands one past the "]", so the length endP - startP - 1 excludes
                        ' it. Example: "]" as the 5th character from startP gives endP = startP +
                        ' 5 and a 4-character module list.
                        endP = InStr(Mid(stationJson, startP), "]") + startP
                        Modules = Mid(stationJson, startP, endP - startP - 1)
                        ' An empty module list clears the outfitting flag even though the JSON
                        ' claims outfitting.
                        If Modules = "" Then ' Als vorbeugende Maßnahme zum späteren bearbeiten diese Handlung anstelle im Parser gleich hier machen. für Ausmusterung von Bug stations
                            Mdata(CoreSet, 16) = 0
                            Mdata(CoreSet, 39) = ""
                        Else
                            Mdata(CoreSet, 16) = 1
                            Mdata(CoreSet, 39) = Modules
                        End If
                    Else
                        Mdata(CoreSet, 16) = 0
                        Mdata(CoreSet, 39) = ""
                    End If

                    If Replace(GetSystem("has_shipyard", False, stationJson, ""), Chr(34), "") = True Then
                        Mdata(CoreSet, 17) = 1
                        Mdata(CoreSet, 21) = CLng(GetSystem("selling_ships", 0L, stationJson, ""))
                    Else
                        Mdata(CoreSet, 17) = 0
                        Mdata(CoreSet, 21) = 0
                    End If
                    Const economiesB = "economies"
                    startP = InStr(stationJson, economiesB) + Len(economiesB) + 3
                    ' Unlike the modules case, endP sits on the "]" itself, so the length is endP
                    ' - startP.
                    endP = InStr(Mid(stationJson, startP), "]") - 1 + startP
                    TBAString = Replace(Mid(stationJson, startP, endP - startP), Chr(34), "")

                    If Not IsNothing(TBAString) Then 'Sometimes Economys seem to be empty
                        ' Only the first two comma-separated values are used, as primary and
                        ' secondary economy; a missing second value becomes "0".
                        Dim subStr() As String = TBAString.Split(","c) ' trennt in max 2 Texte
                        If subStr(0) = "" Then
                            economyPrimary = "0"
                            economySecondary = "0"
                        Else
                            economyPrimary = subStr(0)
                            If subStr.Length > 1 Then
                                economySecondary = subStr(1)
                            Else
                                economySecondary = "0"
                            End If
                        End If
                    Else
                        economyPrimary = "0"
                        economySecondary = "0"
                    End If
                    ' CInt needs numeric text here; "0" is the fallback for an empty list.
                    Mdata(CoreSet, 7) = CInt(economyPrimary)
                    Mdata(CoreSet, 8) = CInt(economySecondary)
                    Const controllingFaction = "controllingFaction"
                    Const states = "states"
                    Dim stringTmp As String = ""
                    Dim stringTmp2 As String = ""
                    stringTmp = GetSystem(controllingFaction, stringTmp, stationJson, "")
                    If stringTmp <> "" Then
                        Mdata(CoreSet, 26) = stringTmp
                        ' The states text is stored upper-cased; without a controlling faction
                        ' both columns are cleared.
                        stringTmp2 = UCase(GetSystem(states, stringTmp2, stationJson, ""))
                        Mdata(CoreSet, 27) = stringTmp2
                    Else
                        Mdata(CoreSet, 26) = ""
                        Mdata(CoreSet, 27) = ""
                    End If

                    ' Builds a bitmask of player ships at this station: each ship whose columns 4
                    ' and 5 match the station's columns 4 and 2 sets bit 2^(ship column 2).
                    ' Example: ships with values 1 and 3 give 2 + 8 = 10.
                    Dim ShipIDs As Object = 0
                    For ii As Integer = 1 To AzPlayerShips
                        If Ar_PlayerShips(ii, 4) = Ar_RelayRegMarkets(RelayFrom, 4) And
                            Ar_PlayerShips(ii, 5) = Ar_RelayRegMarkets(RelayFrom, 2) Then
                            ShipIDs = ShipIDs Or CLng(2 ^ CDbl(Ar_PlayerShips(ii, 2)))
                        End If
                    Next ii
                    Mdata(CoreSet, 19) = ShipIDs
                    ' Takes the first rare whose column 8 matches the station's column 38; with no
                    ' match, column 20 keeps the value copied from the table.
                    For ri As Long = 1 To AzRares
                        If Ar_DBRares(ri, 8) = Ar_RelayRegMarkets(RelayFrom, 38) Then
                            Mdata(CoreSet, 20) = Ar_DBRares(ri, 1)
                            Exit For
                        End If
                    Next ri
                    Const prohibitedCommodities = "prohibitedCommodities"
                    Dim prohibitedString As String = ""
                    startP = InStr(stationJson, prohibitedCommodities) + Len(prohibitedCommodities) + 3
                    endP = InStr(Mid(stationJson, startP), "]") - 1 + startP
                    ' An empty list "[]" leaves endP equal to startP, so an empty string is
                    ' stored.
                    If endP > startP Then
                        TBAString = Replace(Mid(stationJson, startP, endP - startP), Chr(34), "")
                        Mdata(CoreSet, 37) = TBAString
                    Else
                        Mdata(CoreSet, 37) = prohibitedString
                    End If

                    Mdata(CoreSet, 34) = Ar_RelayRegMarkets(RelayFrom, 34)
                    ' Writes the finished scratch row back into the shared table row for this
                    ' record.
                    For ii As Integer = 1 To UBound(Ar_RelayRegMarkets, 2)
                        Ar_RelayRegMarkets(RelayFrom, ii) = Mdata(CoreSet, ii) ' Updating Relay DB with the Data of the own Thread richten
                    Next ii
                End If
            End If
            ' DoEvents lets pending UI messages run between records, which is when AbortUpdate can
            ' change; aborting skips the timing of the current record.
            Application.DoEvents()
            If AbortUpdate Then Exit For
            Dim procEnd = Now
            Dim procSpan = procEnd.Subtract(procStart)
            ' Elapsed ticks per record are accumulated, skipped records included, so ProcTicks /
            ' AzProcessed gives an average time per record.
            Threading.Interlocked.Add(ProcTicks, procSpan.Ticks)
            Threading.Interlocked.Increment(AzProcessed)
        Next RelayFrom
        ' Reached after both normal completion and an abort, so waiting code always sees this
        ' block as finished.
        PP_Station_BlockReady(CoreSet) = True
    End Sub

End Module
