' Refreshes the seventeenth slice of the relay station market table from each station's JSON text.
' It is one of several block routines, and each owns its own row range. The routine clears its
' ready flag and walks its rows. It skips a row when the stored update time is not older than the
' JSON's updated_at, unless RenewData is set. Otherwise it copies the row into this block's Mdata
' scratch row, rewrites the facility, economy, faction, ship, rare and prohibition columns, and
' copies the row back. Time and count totals are shared with the other blocks through interlocked
' adds, and the ready flag is raised at the end, even after an abort.
Imports System.Data.SQLite
Imports System.Data.Common
Imports Newtonsoft.Json.Linq
Imports System.Windows.Forms.DataVisualization.Charting

Partial Module MD_Parallel
    ''' <summary>
    ''' Block rows run from BR*16+1 to BR*17; for example, with BR = 100 that is rows 1601 to 1700.
    ''' </summary>
    Public Sub C32_Relay_Station_Block17()
        ' Cleared first so that anything polling the ready flag sees this block as busy until the
        ' last line sets it again.
        PP_Station_BlockReady(17) = False
        Dim StartTime As System.DateTime
        Dim EndTime As DateTime
        Dim dx As TimeSpan

        Dim BlockNo As Integer = 17
        Dim BlockEnd As Integer
        ' When this is the last block in use, it runs to the table's total count, so rows past an
        ' even multiple of BR are not left out.
        If UsedCPUCores = BlockNo Then
            BlockEnd = EXT_NorriVan.AzArr
        Else
            BlockEnd = BR * BlockNo
        End If
        Dim Block17Start As Integer = BR * (BlockNo - 1) + 1
        Dim a As Object


        For j As Integer = Block17Start To BlockEnd
            StartTime = Now
            ' Station texts are zero-based while table rows start at 1, hence j - 1. Rows with no
            ' text are skipped but are still timed and counted below.
            Dim StationStr As String = MD_VELRELIN_Vars.StationStr(j - 1)

            If Not IsNothing(StationStr) Then
                ' NoUpdate is indexed by block, so parallel blocks do not overwrite each other's
                ' skip decision.
                NoUpdate(BlockNo) = False

                'Checking for lastmarket update
                Dim UpdLastMarket As Integer = CInt(Ar_RelayRegMarkets(j, 34))
                Dim LastSystemUpdate As Integer = 0
                LastSystemUpdate = CInt(GetSystem("updated_at", LastSystemUpdate, StationStr, ""))
                'Ignore Update, if last stored update is not older than the system update
                If UpdLastMarket >= LastSystemUpdate And Not RenewData Then
                    NoUpdate(BlockNo) = True
                Else
                    Ar_RelayRegMarkets(j, 34) = LastSystemUpdate
                End If


                If Not NoUpdate(BlockNo) Then
                    ' Work goes through this block's own Mdata row, so any column not rewritten
                    ' below keeps its stored value when the row is copied back.
                    For x = 1 To UBound(Ar_RelayRegMarkets, 2)
                        Mdata(BlockNo, x) = Ar_RelayRegMarkets(j, x)
                    Next x

                    'JSON READ
                    DoUpdate = True

                    'Government
                    Dim MemberName As String = "government""" 'Must be protected, cause of potential trading with a good called government
                    Dim Str1 As String = ""
                    Str1 = GetSystem(MemberName, Str1, StationStr, "")
                    Mdata(BlockNo, 28) = Str1

                    'Allegiance
                    MemberName = "allegiance"
                    Dim iAllegiance As Integer = 0
                    iAllegiance = CInt(GetSystem(MemberName, iAllegiance, StationStr, ""))
                    Mdata(BlockNo, 6) = iAllegiance


                    'Station Type
                    If Mdata(BlockNo, 12) = 0 Then
                        'get from fallback json field type
                        MemberName = "type"
                        Dim iType As Integer = 0
                        iType = CInt(GetSystem(MemberName, iType, StationStr, ""))
                        Mdata(BlockNo, 12) = iType
                    End If

                    'Facilities
                    'Blackmarket
                    MemberName = "has_blackmarket"
                    Dim has_blackmarket As Boolean = False
                    ' Quotes are stripped so the text converts with CBool; each facility flag is
                    ' stored as 1 or 0 in its own column.
                    has_blackmarket = CBool(Replace(GetSystem(MemberName, has_blackmarket, StationStr, ""), """", ""))
                    If has_blackmarket Then
                        Mdata(BlockNo, 18) = 1
                    Else
                        Mdata(BlockNo, 18) = 0
                    End If
                    'Fuel
                    MemberName = "has_refuel"
                    Dim has_refuel As Boolean = False
                    has_refuel = CBool(Replace(GetSystem(MemberName, has_refuel, StationStr, ""), """", ""))
                    If has_refuel Then
                        Mdata(BlockNo, 13) = 1
                    Else
                        Mdata(BlockNo, 13) = 0
                    End If
                    'Rearm
                    MemberName = "has_rearm"
                    Dim has_rearm As Boolean = False
                    has_rearm = CBool(Replace(GetSystem(MemberName, has_rearm, StationStr, ""), """", ""))
                    If has_rearm Then
                        Mdata(BlockNo, 15) = 1
                    Else
                        Mdata(BlockNo, 15) = 0
                    End If
                    'Repair
                    MemberName = "has_repair"
                    Dim has_repair As Boolean = False
                    has_repair = CBool(Replace(GetSystem(MemberName, has_repair, StationStr, ""), """", ""))
                    If has_repair Then
                        Mdata(BlockNo, 14) = 1
                    Else
                        Mdata(BlockNo, 14) = 0
                    End If
                    'Material Trader
                    MemberName = "has_material_trader"
                    Dim has_material_trader As Boolean = False
                    has_material_trader = CBool(Replace(GetSystem(MemberName, has_material_trader, StationStr, ""), """", ""))
                    If has_material_trader Then
                        Mdata(BlockNo, 36) = 1
                    Else
                        Mdata(BlockNo, 36) = 0
                    End If
                    'Technology Broker
                    MemberName = "has_technology_broker"
                    Dim has_technology_broker As Boolean = False
                    has_technology_broker = CBool(Replace(GetSystem(MemberName, has_technology_broker, StationStr, ""), """", ""))
                    If has_technology_broker Then
                        Mdata(BlockNo, 35) = 1
                    Else
                        Mdata(BlockNo, 35) = 0
                    End If
                    'Factions
                    MemberName = "has_interstellar_factors"
                    Dim has_interstellar_factors As Boolean = False
                    has_interstellar_factors = CBool(Replace(GetSystem(MemberName, has_interstellar_factors, StationStr, ""), """", ""))
                    If has_interstellar_factors Then
                        Mdata(BlockNo, 31) = 1
                    Else
                        Mdata(BlockNo, 31) = 0
                    End If

                    'outfitting
                    MemberName = "has_outfitting"
                    Dim has_outfitting As Boolean = False
                    Dim MemberName2 As String = "selling_modules"
                    has_outfitting = CBool(Replace(GetSystem(MemberName, has_outfitting, StationStr, ""), """", ""))
                    If has_outfitting Then
                        Mdata(BlockNo, 16) = 1
                        ' Skips the key name plus three characters to reach the list contents,
                        ' then takes everything up to the next closing bracket. Example: with
                        ' contents 1,2] the bracket is found at offset 4, which gives a length of
                        ' 3 and the text 1,2.
                        Dim MP1 As Integer = InStr(StationStr, MemberName2) + Len(MemberName2) + 3
                        Dim MP2 As Integer = InStr(Mid(StationStr, MP1), "]") + MP1
                        Dim CrpStr As String = Mid(StationStr, MP1, MP2 - MP1 - 1)
                        ' An empty module list clears the outfitting flag even though
                        ' has_outfitting was true.
                        If CrpStr = "" Then
                            Mdata(BlockNo, 16) = 0
                            Mdata(BlockNo, 39) = ""
                        Else
                            Mdata(BlockNo, 16) = 1
                            Mdata(BlockNo, 39) = CrpStr
                        End If
                    Else
                        Mdata(BlockNo, 16) = 0
                        Mdata(BlockNo, 39) = ""
                    End If


                    'Shipyard
                    MemberName = "has_shipyard"
                    Dim has_shipyard As Boolean = False
                    Dim MemberName3 As String = "selling_ships"
                    Dim lSellingShips As Long = 0
                    has_shipyard = CBool(Replace(GetSystem(MemberName, has_shipyard, StationStr, ""), """", ""))
                    If has_shipyard Then
                        Mdata(BlockNo, 17) = 1
                        ' The ship list value is read only when the shipyard flag is set;
                        ' otherwise column 21 is zeroed.
                        lSellingShips = CLng(GetSystem(MemberName3, lSellingShips, StationStr, ""))
                        Mdata(BlockNo, 21) = lSellingShips

                    Else
                        Mdata(BlockNo, 17) = 0
                        Mdata(BlockNo, 21) = 0
                    End If

                    'Economies
                    Dim MemberName4 As String = "economies"
                    ' Uses the same bracket scan as the modules, with quotes removed. For example,
                    ' "4","1" becomes 4,1, which gives economy 4 in column 7 and 1 in column 8.
                    Dim JsonStr As Integer = InStr(StationStr, MemberName4) + Len(MemberName4) + 3
                    Dim NextCrLfPos As Integer = InStr((Mid(StationStr, JsonStr)), "]") - 1 + JsonStr
                    Dim StationStr2 As String = Replace(Mid(StationStr, JsonStr, NextCrLfPos - JsonStr), """", "")

                    Dim econ1 As String
                    Dim econ2 As String

                    If Not IsNothing(StationStr2) Then
                        Dim econ() As String = StationStr2.Split(CChar(","))
                        ' An empty list yields 0 for both economies, and a single entry yields 0
                        ' for the second.
                        If econ(0) = "" Then
                            econ1 = "0"
                            econ2 = "0"
                        Else
                            econ1 = econ(0)
                            If UBound(econ) >= 1 Then
                                econ2 = econ(1)
                            Else
                                econ2 = "0"
                            End If
                        End If
                    Else
                        econ1 = "0"
                        econ2 = "0"
                    End If

                    Mdata(BlockNo, 7) = CInt(econ1)
                    Mdata(BlockNo, 8) = CInt(econ2)


                    'controllingFaction
                    MemberName = "controllingFaction"
                    Dim Str3 As String = ""
                    Dim MemberName5 As String = "states"
                    Dim StrState As String = ""
                    Str3 = GetSystem(MemberName, Str3, StationStr, "")
                    ' States are read only when a controlling faction is present and are stored
                    ' upper-cased; otherwise both columns are blanked.
                    If Str3 <> "" Then
                        Mdata(BlockNo, 26) = Str3
                        StrState = UCase(GetSystem(MemberName5, StrState, StationStr, ""))
                        Mdata(BlockNo, 27) = StrState
                    Else
                        Mdata(BlockNo, 26) = ""
                        Mdata(BlockNo, 27) = ""
                    End If

                    'MSQP - Ship Location
                    a = 0
                    For PS = 1 To AzPlayerShips
                        If Ar_PlayerShips(PS, 4) = Ar_RelayRegMarkets(j, 4) _
                    And Ar_PlayerShips(PS, 5) = Ar_RelayRegMarkets(j, 2) _
                    Then a = a Or CLng(2 ^ Ar_PlayerShips(PS, 2))
                    Next PS
                    Mdata(BlockNo, 19) = a


                    'RareItems
                    For r = 1 To AzRares
                        ' Only the first rare whose column 8 equals row column 38 is stored; with
                        ' no match, column 20 keeps its copied value.
                        If Ar_DBRares(r, 8) = Ar_RelayRegMarkets(j, 38) Then
                            Mdata(BlockNo, 20) = Ar_DBRares(r, 1)
                            Exit For
                        End If
                    Next r

                    MemberName = "prohibitedCommodities"
                    Dim tmpStr22 As String = ""
                    Dim StatProhibStart As Integer = InStr(StationStr, MemberName) + Len(MemberName) + 3
                    Dim StatProhibEnd As Integer = InStr((Mid(StationStr, StatProhibStart)), "]") - 1 + StatProhibStart

                    ' When the closing bracket follows at once, InStr returns 1 and the end equals
                    ' the start, so the column gets an empty string.
                    If StatProhibEnd > StatProhibStart Then
                        tmpStr22 = Replace(Mid(StationStr, StatProhibStart, StatProhibEnd - StatProhibStart), """", "")
                        Mdata(BlockNo, 37) = tmpStr22
                    Else
                        Mdata(BlockNo, 37) = tmpStr22
                    End If
                    ' Carries the timestamp written before the copy into the write-back.
                    Mdata(BlockNo, 34) = Ar_RelayRegMarkets(j, 34)


                    ' Copies every scratch column back into this station's row of the shared
                    ' table.
                    For x = 1 To UBound(Ar_RelayRegMarkets, 2)
                        Ar_RelayRegMarkets(j, x) = Mdata(BlockNo, x)
                    Next x

                End If
            End If

            ' Abort is checked after each station, so the current row finishes first, and the
            ' ready flag below is still set.
            If AbortUpdate Then Exit For
            EndTime = Now
            dx = EndTime.Subtract(StartTime)
            ' Interlocked updates are used because every block adds to these same totals
            ' concurrently.
            Threading.Interlocked.Add(ProcTicks, dx.Ticks)
            Threading.Interlocked.Increment(AzProcessed)
        Next j
        MD_VELRELIN_Vars.PP_Station_BlockReady(17) = True
    End Sub

End Module
