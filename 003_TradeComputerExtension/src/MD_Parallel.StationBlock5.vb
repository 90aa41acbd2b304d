' Refreshes station details for the fifth slice of the regional market table, one row per station.
' Each row is rebuilt from that station's text in StationStr, but only when its updated_at value
' is newer than the stored one or EXT_NorriVan.RenewData is set. A changed row is copied into this
' block's own row of EXT_NorriVan.Mdata, patched field by field through GetSystem and substring
' slicing, then written back whole. The block's ready flag is cleared on entry and set on exit,
' and time and row counts go into shared totals through Interlocked.
Option Explicit On

Imports System.Timers
Imports System.Math
Imports System.Data.SQLite
Imports Newtonsoft.Json


Partial Module MD_Parallel

    Public Sub C32_Station_Block5()

        Dim BlockNum As Integer = 5
        ' The flag stays False for the whole loop and becomes True only after it, also when
        ' AbortUpdate ends the loop early.
        PP_Station_BlockReady(BlockNum) = False

        Dim PerfEndTime, PerfStartTime As Date
        Dim tSpan As TimeSpan

        Dim strLen, strEnd As Integer
        Dim workStr As String

        Dim shortStr As String
        Dim strParts() As String

        Dim intArrayFillMax As Integer
        Dim intArrayFill As Integer

        Dim n As Integer

        ' Each block takes BR rows; the block whose number equals UsedCPUCores runs to AzArr to
        ' pick up the remainder. Example: BR = 100 gives rows 401 to 500 here, or 401 to AzArr
        ' when five cores are used.
        If UsedCPUCores <> BlockNum Then
            intArrayFillMax = EXT_NorriVan.BR * BlockNum
        Else
            intArrayFillMax = EXT_NorriVan.AzArr
        End If

        For intArrayFill = ((EXT_NorriVan.BR * (BlockNum - 1)) + 1) To intArrayFillMax

            '############################################################################################
            PerfStartTime = Now()

            '############################################################################################

            Dim stationID As String

            ' StationStr is zero-based while market rows start at 1, hence the minus one.
            stationID = StationStr(intArrayFill - 1)

            ' Rows with no station text skip the update but are still timed and counted below.
            If Not IsNothing(stationID) Then
                EXT_NorriVan.NoUpdate(BlockNum) = False

                ' Column 34 holds the updated_at value from the last refresh of this row.
                Dim id As Integer = Ar_DBRegMarkets(intArrayFill, 34)
                Dim upd As Integer = 0
                Dim tt As String = "updated_at"
                upd = GetSystem(tt, upd, stationID, "")
                ' An equal or older stamp marks the row as unchanged unless a renew is forced;
                ' otherwise the new stamp is stored so the next pass compares against it.
                If id >= upd And EXT_NorriVan.RenewData = False Then
                    'Check to see if data has changed
                    EXT_NorriVan.NoUpdate(BlockNum) = True
                Else
                    Ar_DBRegMarkets(intArrayFill, 34) = upd
                End If
                If EXT_NorriVan.NoUpdate(BlockNum) = False Then
                    ' The whole row is copied first, so columns this routine does not touch
                    ' survive the write-back at the end.
                    For ArPos As Integer = 1 To UBound(Ar_DBRegMarkets, 2)
                        EXT_NorriVan.Mdata(BlockNum, ArPos) = Ar_DBRegMarkets(intArrayFill, ArPos)
                    Next

                    EXT_NorriVan.DoUpdate = True

                    'Government
                    Dim stxt As String
                    'Extract non array values
                    Dim tg As String = "government"""
                    stxt = ""
                    stxt = GetSystem(tg, stxt, stationID, "")
                    EXT_NorriVan.Mdata(BlockNum, 28) = stxt

                    Dim tst As String = "allegiance"
                    Dim iWert As Integer = 0
                    iWert = GetSystem(tst, iWert, stationID, "")
                    EXT_NorriVan.Mdata(BlockNum, 6) = iWert

                    ' The station type is fetched only while column 12 is still zero; a value
                    ' already set is kept.
                    If EXT_NorriVan.Mdata(BlockNum, 12) = 0 Then
                        Dim tType As String = "type"
                        Dim stType As Integer = 0
                        stType = GetSystem(tType, stType, stationID, "")
                        EXT_NorriVan.Mdata(BlockNum, 12) = stType
                    End If


                    'has_blackmarket
                    Dim uT As String = "has_blackmarket"
                    Dim bm As Boolean = False
                    ' Quotes are stripped from the GetSystem result and the text is converted to
                    ' Boolean on assignment; each service flag is stored as 1 or 0 in its column.
                    bm = Replace(GetSystem(uT, bm, stationID, ""), Chr(34), "")
                    If bm = True Then
                        EXT_NorriVan.Mdata(BlockNum, 18) = 1
                    Else
                        EXT_NorriVan.Mdata(BlockNum, 18) = 0
                    End If

                    'has_refuel
                    Dim uT1 As String = "has_refuel"
                    Dim rf As Boolean = False
                    rf = Replace(GetSystem(uT1, rf, stationID, ""), Chr(34), "")
                    If rf = True Then
                        EXT_NorriVan.Mdata(BlockNum, 13) = 1
                    Else
                        EXT_NorriVan.Mdata(BlockNum, 13) = 0
                    End If

                    'has_rearm
                    Dim uT2 As String = "has_rearm"
                    Dim ra As Boolean = False
                    ra = Replace(GetSystem(uT2, ra, stationID, ""), Chr(34), "")
                    If ra = True Then
                        EXT_NorriVan.Mdata(BlockNum, 15) = 1
                    Else
                        EXT_NorriVan.Mdata(BlockNum, 15) = 0
                    End If

                    'has_repair
                    Dim uT3 As String = "has_repair"
                    Dim rp As Boolean = False
                    rp = Replace(GetSystem(uT3, rp, stationID, ""), Chr(34), "")
                    If rp = True Then
                        EXT_NorriVan.Mdata(BlockNum, 14) = 1
                    Else
                        EXT_NorriVan.Mdata(BlockNum, 14) = 0
                    End If

                    'has_material_trader
                    Dim uT4 As String = "has_material_trader"
                    Dim mt As Boolean = False
                    mt = Replace(GetSystem(uT4, mt, stationID, ""), Chr(34), "")
                    If mt = True Then
                        EXT_NorriVan.Mdata(BlockNum, 36) = 1
                    Else
                        EXT_NorriVan.Mdata(BlockNum, 36) = 0
                    End If

                    'has_technology_broker
                    Dim uT5 As String = "has_technology_broker"
                    Dim tb As Boolean = False
                    tb = Replace(GetSystem(uT5, tb, stationID, ""), Chr(34), "")
                    If tb = True Then
                        EXT_NorriVan.Mdata(BlockNum, 35) = 1
                    Else
                        EXT_NorriVan.Mdata(BlockNum, 35) = 0
                    End If

                    'has_interstellar_factors
                    Dim uT6 As String = "has_interstellar_factors"
                    Dim intF As Boolean = False
                    intF = Replace(GetSystem(uT6, intF, stationID, ""), Chr(34), "")
                    If intF = True Then
                        EXT_NorriVan.Mdata(BlockNum, 31) = 1
                    Else
                        EXT_NorriVan.Mdata(BlockNum, 31) = 0
                    End If

                    'has_outfitting
                    Dim uT7 As String = "has_outfitting"
                    Dim outF As Boolean = False
                    Dim uT8 As String = "selling_modules"
                    outF = Replace(GetSystem(uT7, outF, stationID, ""), Chr(34), "")
                    If outF = True Then
                        EXT_NorriVan.Mdata(BlockNum, 16) = 1

                        ' The start skips the key plus three characters, and the length stops one
                        ' character before the next closing bracket. Example: if ']' is the fourth
                        ' character from strLen, strEnd is strLen + 4 and three characters are
                        ' taken.
                        strLen = InStr(stationID, uT8, CompareMethod.Binary) + Len(uT8) + 3
                        strEnd = InStr(Mid(stationID, strLen), "]", CompareMethod.Binary) + strLen

                        shortStr = Mid(stationID, strLen, strEnd - strLen - 1)
                        ' An empty module list clears the outfitting flag even though
                        ' has_outfitting was true.
                        If shortStr = "" Then
                            EXT_NorriVan.Mdata(BlockNum, 16) = 0
                            EXT_NorriVan.Mdata(BlockNum, 39) = ""
                        Else
                            EXT_NorriVan.Mdata(BlockNum, 16) = 1
                            EXT_NorriVan.Mdata(BlockNum, 39) = shortStr
                        End If
                    Else
                        EXT_NorriVan.Mdata(BlockNum, 16) = 0
                        EXT_NorriVan.Mdata(BlockNum, 39) = ""
                    End If

                    'has_shipyard
                    Dim uT9 As String = "has_shipyard"
                    Dim sY As Boolean = False
                    Dim uT10 As String = "selling_ships"
                    Dim sYm As Long = 0
                    sY = Replace(GetSystem(uT9, sY, stationID, ""), Chr(34), "")
                    If sY = True Then
                        EXT_NorriVan.Mdata(BlockNum, 17) = 1
                        ' selling_ships is read as a number into column 21 only when a shipyard
                        ' exists; otherwise column 21 is zero.
                        sYm = GetSystem(uT10, sYm, stationID, "")

                        EXT_NorriVan.Mdata(BlockNum, 21) = sYm
                    Else
                        EXT_NorriVan.Mdata(BlockNum, 17) = 0
                        EXT_NorriVan.Mdata(BlockNum, 21) = 0
                    End If


                    'Economy
                    Dim tEco As String = "economies"
                    ' The -1 here and the plain strEnd - strLen length below also end the slice
                    ' just before the closing bracket.
                    strLen = InStr(stationID, tEco, CompareMethod.Binary) + Len(tEco) + 3
                    strEnd = InStr(Mid(stationID, strLen), "]", CompareMethod.Binary) - 1 + strLen

                    workStr = Replace(Mid(stationID, strLen, strEnd - strLen), Chr(34), "")
                    If IsNothing(workStr) = False Then

                        ' Only the first two entries are used, and a missing entry becomes "0".
                        ' Example: "3,5" gives 3 and 5, "4" gives 4 and 0, and an empty list gives
                        ' 0 and 0.
                        strParts = workStr.Split(","c)

                        If strParts(0) = "" Then
                            workStr = "0"
                            shortStr = "0"
                        Else
                            workStr = strParts(0)
                            If strParts.Length > 1 Then shortStr = strParts(1) Else shortStr = "0"

                        End If
                    Else
                        workStr = "0"
                        shortStr = "0"
                    End If

                    ' CInt requires both entries to be numeric text.
                    EXT_NorriVan.Mdata(BlockNum, 7) = CInt(workStr)
                    EXT_NorriVan.Mdata(BlockNum, 8) = CInt(shortStr)

                    'Factionstates
                    Dim uT11 As String = "controllingFaction"
                    Dim FS As String = ""
                    Dim FS2 As String = ""

                    Dim uT12 As String = "states"

                    ' Faction states are read and upper-cased only when a controlling faction is
                    ' present; otherwise both columns are cleared.
                    FS = GetSystem(uT11, FS, stationID, "")
                    If FS = "" Then
                        EXT_NorriVan.Mdata(BlockNum, 26) = ""
                        EXT_NorriVan.Mdata(BlockNum, 27) = ""
                    Else
                        EXT_NorriVan.Mdata(BlockNum, 26) = FS
                        FS2 = UCase(GetSystem(uT12, FS2, stationID, ""))
                        EXT_NorriVan.Mdata(BlockNum, 27) = FS2
                    End If

                    Dim BS As Object = 0
                    ' Each docked player ship on this station sets 2 raised to its ship type. For
                    ' example, ships of types 0 and 3 give 1 + 8 = 9.
                    For n = 1 To AzPlayerShips

                        ' A player ship counts when its columns 4 and 5 match this market row's
                        ' columns 4 and 2.
                        If Ar_PlayerShips(n, 4) = Ar_DBRegMarkets(intArrayFill, 4) And
                            Ar_PlayerShips(n, 5) = Ar_DBRegMarkets(intArrayFill, 2) Then
                            BS = BS Or CLng(2 ^ CDbl(Ar_PlayerShips(n, 2)))
                        End If
                    Next
                    EXT_NorriVan.Mdata(BlockNum, 19) = BS

                    ' The first rare whose column 8 equals market column 38 supplies column 20;
                    ' with no match, column 20 keeps the value copied from the row.
                    For r As Long = 1 To AzRares
                        If Ar_DBRares(r, 8) = Ar_DBRegMarkets(intArrayFill, 38) Then
                            EXT_NorriVan.Mdata(BlockNum, 20) = Ar_DBRares(r, 1)
                            Exit For
                        End If
                    Next

                    'prohibitedCommodities
                    Dim uT13 As String = "prohibitedCommodities"
                    Dim ProCo As String = ""
                    strLen = InStr(stationID, uT13, CompareMethod.Binary) + Len(uT13) + 3
                    strEnd = InStr(Mid(stationID, strLen), "]", CompareMethod.Binary) - 1 + strLen
                    ' An empty list leaves strEnd equal to strLen, so an empty string is stored.
                    If strEnd > strLen Then
                        workStr = Replace(Mid(stationID, strLen, strEnd - strLen), Chr(34), "")

                        EXT_NorriVan.Mdata(BlockNum, 37) = workStr
                    Else
                        EXT_NorriVan.Mdata(BlockNum, 37) = ProCo
                    End If

                    ' The new stamp is copied again so the write-back below keeps it.
                    EXT_NorriVan.Mdata(BlockNum, 34) = Ar_DBRegMarkets(intArrayFill, 34)
                    ' The rebuilt scratch row replaces the market row column by column, which
                    ' makes the refresh visible to the rest of the program.
                    For p As Integer = 1 To UBound(Ar_DBRegMarkets, 2)
                        Ar_DBRegMarkets(intArrayFill, p) = EXT_NorriVan.Mdata(BlockNum, p)
                    Next
                End If
            End If
            ' The abort flag is checked after each row; leaving here skips the timing and count
            ' for that row.
            If AbortUpdate = True Then
                Exit For
            End If
            'Calculate procesing time
            PerfEndTime = Now()
            tSpan = PerfEndTime.Subtract(PerfStartTime)
            ' Ticks and the processed count are shared totals, so they are added atomically rather
            ' than with plain assignment.
            Threading.Interlocked.Add(EXT_NorriVan.ProcTicks, tSpan.Ticks)
            Threading.Interlocked.Increment(AzProcessed)

        Next  'ArrayFill

        PP_Station_BlockReady(BlockNum) = True
    End Sub

End Module
