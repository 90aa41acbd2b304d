' Refreshes station rows in the shared market array for the fifteenth slice of rows, one of
' several slices worked on in parallel. Each row's raw text from StationStr is compared by its
' updated_at value with the timestamp stored in column 34, and only newer rows are parsed. Parsed
' values are built in this block's own row of Mdata, then copied back into Ar_DBRegMarkets, so
' blocks never share a scratch row. PP_Stations_BlockReady(15) is cleared on entry and set on exit
' so callers can wait for the slice, and progress goes into shared counters.
Imports System.Math
Imports Newtonsoft.Json
Imports System.Data.SQLite
Imports System.Xml.XPath
Imports System.Collections.Concurrent

Partial Module Paralell

    Public Sub C32_Station_Block15()

        Dim Block As Integer = 15
        PP_Stations_BlockReady(Block) = False

        Dim StartTime As Date
        Dim StopTime As Date

        Dim SB, SE As Integer
        Dim SL, SubStr As String
        Dim SelectedCommodities As String
        Dim SelectedShips() As String
        Dim Sys1Inf, Sys2Inf As String
        Dim SubStr2, sys, state As String

        Dim Diff As TimeSpan

        Dim LastStation As Integer

        Dim BlockEnd As Integer
        Dim BlockStart As Integer

        ' The last block in use takes all remaining rows up to AzDBRegMarkets; other blocks end at
        ' BR times their number, so BR = 100 gives rows 1401 to 1500 here.
        If UsedCPUCores = Block Then
            BlockEnd = AzDBRegMarkets
        Else
            BlockEnd = BR * Block
        End If
        BlockStart = BR * (Block - 1) + 1

        For x = BlockStart To BlockEnd

            StartTime = Now()

            ' StationStr is zero-based while market rows start at 1, hence x - 1. Rows with no
            ' text are skipped but still timed and counted below.
            SL = StationStr(x - 1)

            If Not IsNothing(SL) Then
                NoUpdate(Block) = False
                LastStation = Ar_DBRegMarkets(x, 34)
                Dim UpdatedAt As Integer = 0
                UpdatedAt = GetSystem("updated_at", UpdatedAt, SL)
                ' An equal or older updated_at means the row is unchanged; otherwise the new
                ' timestamp is stored first, so the same data is not parsed twice.
                If LastStation >= UpdatedAt Then
                    NoUpdate(Block) = True
                Else
                    Ar_DBRegMarkets(x, 34) = UpdatedAt
                End If

                If NoUpdate(Block) = False Then

                    ' Copying the whole row first keeps every column the parsing below leaves
                    ' alone, such as the rare-goods column when no rare matches.
                    For C = 1 To UBound(Ar_DBRegMarkets, 2)
                        Mdata(Block, C) = Ar_DBRegMarkets(x, C)
                    Next
                    ' DoUpdate is shared by all blocks and is only ever set here, never cleared.
                    DoUpdate = True
                    Mdata(Block, 28) = GetSystem("government""", "", SL)
                    Mdata(Block, 6) = CInt(GetSystem("allegiance", 0, SL))
                    If Mdata(Block, 12) = 0 Then Mdata(Block, 12) = CInt(GetSystem("type", 0, SL))
                    ' Each flag has its quotes removed before CBool and is stored as 1 or 0.
                    If CBool(Replace(GetSystem("has_blackmarket", False, SL), Chr(34), "")) = True Then Mdata(Block, 18) = 1 Else Mdata(Block, 18) = 0
                    If CBool(Replace(GetSystem("has_refuel", False, SL), Chr(34), "")) = True Then Mdata(Block, 13) = 1 Else Mdata(Block, 13) = 0
                    If CBool(Replace(GetSystem("has_rearm", False, SL), Chr(34), "")) = True Then Mdata(Block, 15) = 1 Else Mdata(Block, 15) = 0
                    If CBool(Replace(GetSystem("has_repair", False, SL), Chr(34), "")) = True Then Mdata(Block, 14) = 1 Else Mdata(Block, 14) = 0
                    If CBool(Replace(GetSystem("has_material_trader", False, SL), Chr(34), "")) = True Then Mdata(Block, 36) = 1 Else Mdata(Block, 36) = 0
                    If CBool(Replace(GetSystem("has_technology_broker", False, SL), Chr(34), "")) = True Then Mdata(Block, 35) = 1 Else Mdata(Block, 35) = 0
                    If CBool(Replace(GetSystem("has_interstellar_factors", False, SL), Chr(34), "")) = True Then Mdata(Block, 31) = 1 Else Mdata(Block, 31) = 0

                    SubStr = "selling_modules"
                    If CBool(Replace(GetSystem("has_outfitting", False, SL), Chr(34), "")) = True Then
                        Mdata(Block, 16) = 1
                        ' SB skips the key plus three characters to reach the list's first
                        ' character. SE lands one past the closing bracket, so length SE - SB - 1
                        ' reads only the contents: a bracket four characters after SB gives SE =
                        ' SB + 5 and four characters read.
                        SB = InStr(SL, SubStr) + Len(SubStr) + 3
                        SE = InStr(Mid(SL, SB), "]") + SB
                        SelectedCommodities = Mid(SL, SB, SE - SB - 1)
                        If SelectedCommodities = "" Then
                            Mdata(Block, 16) = 0
                            Mdata(Block, 39) = ""
                        Else
                            Mdata(Block, 16) = 1
                            Mdata(Block, 39) = SelectedCommodities
                        End If
                    Else
                        Mdata(Block, 16) = 0
                        Mdata(Block, 39) = ""
                    End If

                    SubStr = "selling_ships"

                    If CBool(Replace(GetSystem("has_shipyard", False, SL), Chr(34), "")) = True Then
                        Mdata(Block, 17) = 1
                        Mdata(Block, 21) = CLng(GetSystem(SubStr, 0L, SL))
                    Else
                        Mdata(Block, 17) = 0
                        Mdata(Block, 21) = 0
                    End If
                    SubStr = "economies"
                    SB = InStr(SL, SubStr) + Len(SubStr) + 3
                    ' Here SE is the bracket itself, so length SE - SB takes the same span. The
                    ' first two comma-separated entries become columns 7 and 8, with "0" for a
                    ' missing one; entries must be numeric for CInt.
                    SE = InStr(Mid(SL, SB), "]") - 1 + SB
                    SelectedCommodities = Replace(Mid(SL, SB, SE - SB), Chr(34), "")
                    If Not IsNothing(SelectedCommodities) Then
                        SelectedShips = SelectedCommodities.Split(",")
                        If SelectedShips(0) = "" Then Sys1Inf = "0" : Sys2Inf = "0" Else Sys1Inf = SelectedShips(0) : Sys2Inf = If(SelectedShips.Length > 1, SelectedShips(1), "0")
                    Else
                        Sys1Inf = "0" : Sys2Inf = "0"
                    End If
                    Mdata(Block, 7) = CInt(Sys1Inf)
                    Mdata(Block, 8) = CInt(Sys2Inf)

                    SubStr = "controllingFaction"
                    sys = ""
                    SubStr2 = "states"
                    state = ""
                    sys = GetSystem(SubStr, sys, SL) 'controlling power
                    If Not sys = "" Then
                        Mdata(Block, 26) = sys
                        ' The state is stored upper-cased; both columns are cleared when there is
                        ' no controlling faction.
                        state = UCase(GetSystem(SubStr2, state, SL)) 'controlling power state
                        Mdata(Block, 27) = state
                    Else
                        Mdata(Block, 26) = "" : Mdata(Block, 27) = ""
                    End If

                    Dim XVal As Long = 0

                    ' Each player ship matching the row on its columns 4 and 5 against the row's
                    ' columns 4 and 2 sets bit 2 ^ its column 2, so ship values 1 and 3 give 2 + 8
                    ' = 10.
                    For k = 1 To AzPlayerShips
                        If Ar_PlayerShips(k, 4) = Ar_DBRegMarkets(x, 4) And Ar_PlayerShips(k, 5) = Ar_DBRegMarkets(x, 2) Then
                            XVal = XVal Or CLng(2 ^ Ar_PlayerShips(k, 2))
                        End If
                    Next
                    Mdata(Block, 19) = XVal
                    ' Only the first rare whose column 7 equals the row's column 38 is used.
                    For RaresIndex = 1 To AzRares
                        If Ar_DBRares(RaresIndex, 7) = Ar_DBRegMarkets(x, 38) Then
                            Mdata(Block, 20) = Ar_DBRares(RaresIndex, 1)
                            Exit For
                        End If
                    Next

                    SubStr = "prohibitedCommodities"
                    SelectedCommodities = ""
                    SB = InStr(SL, SubStr) + Len(SubStr) + 3
                    SE = InStr(Mid(SL, SB), "]") - 1 + SB
                    ' SE not greater than SB means an empty list, stored as an empty string.
                    If SE > SB Then
                        SelectedCommodities = Replace(Mid(SL, SB, SE - SB), Chr(34), "")
                        Mdata(Block, 37) = SelectedCommodities
                    Else
                        Mdata(Block, 37) = SelectedCommodities
                    End If

                    Mdata(Block, 34) = Ar_DBRegMarkets(x, 34)

                    For C = 1 To UBound(Ar_DBRegMarkets, 2)
                        Ar_DBRegMarkets(x, C) = Mdata(Block, C)
                    Next

                End If
            End If
            ' Abort is checked only after the current row is finished, and the aborted row is
            ' neither timed nor counted.
            If AbortUpdate = True Then Exit For

            StopTime = Now()
            Diff = StopTime.Subtract(StartTime)

            ' Interlocked calls are needed because every block adds to these same totals at the
            ' same time.
            Threading.Interlocked.Add(ProcTicks, Diff.Ticks)
            Threading.Interlocked.Increment(AzProcessed)

        Next
        ' Set even after an abort, so anything waiting on this block is released.
        PP_Stations_BlockReady(Block) = True
    End Sub
End Module
