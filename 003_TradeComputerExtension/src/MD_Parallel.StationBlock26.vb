' Refreshes the 26th slice of the in-memory station table from per-station text records, one of
' several blocks run in parallel. For each row in the slice, the stored update stamp is compared
' with the record's "updated_at". When the record is newer, or RenewData forces it, the row is
' copied into this block's own Mdata row, its fields are re-parsed from the record, and the row is
' written back. Timing and row counts go into totals shared across blocks, and
' PP_Station_BlockReady(26) stays False until the whole slice is finished or aborted.
Imports System.Data.SQLite

Partial Module MD_Parallel
#Region "Parallel Data Processing"

    Public Sub C32_Station_Block26()
        Dim TaskIndex As Integer = 26
        PP_Station_BlockReady(TaskIndex) = False

        Dim LoopStartTime, LoopEndTime As Date
        Dim BlockStart As Integer
        Dim BlockEnd As Integer
        ' The block whose index equals UsedCPUCores runs to AzArr, so rows left over by the
        ' integer block size BR are not dropped. With BR = 100 this block covers rows 2501..2600,
        ' or 2501..AzArr if it is the last block.
        If UsedCPUCores = TaskIndex Then
            BlockEnd = AzArr
        Else
            BlockEnd = BR * TaskIndex
        End If
        BlockStart = BR * (TaskIndex - 1) + 1
        For SArr = BlockStart To BlockEnd
            LoopStartTime = Now()

            ' StationStr is zero-based while table rows start at 1. A Nothing entry skips parsing
            ' but is still timed and counted.
            Dim URL As String = StationStr(SArr - 1)
            If Not IsNothing(URL) Then
                NoUpdate(TaskIndex) = False
                Dim OldUpdateAt As Integer = CInt(Ar_DBRegMarkets(SArr, 34))
                Dim JVTerm As String = "updated_at"
                Dim UpdateAt As Integer = 0
                UpdateAt = GetSystem(JVTerm, UpdateAt, URL, "")
                ' The Else belongs to the single-line If, so the newer stamp is stored in column
                ' 34 before the row is copied, and that copy carries it along.
                If OldUpdateAt >= UpdateAt And RenewData = False Then NoUpdate(TaskIndex) = True Else Ar_DBRegMarkets(SArr, 34) = UpdateAt
                If Not NoUpdate(TaskIndex) Then
                    ' Each block works only in its own Mdata row, so fields can be rewritten
                    ' without touching rows owned by other blocks; the result is copied back at
                    ' the end.
                    For c = 1 To UBound(Ar_DBRegMarkets, 2)
                        Mdata(TaskIndex, c) = Ar_DBRegMarkets(SArr, c)
                    Next
                    Dim Text As String

                    ' Set for every refreshed row and never cleared in this routine.
                    DoUpdate = True

                    JVTerm = "government"""
                    Text = ""
                    Text = GetSystem(JVTerm, Text, URL, "")
                    Mdata(TaskIndex, 28) = Text

                    JVTerm = "allegiance"
                    Dim FactionAllegiance As Integer = 0
                    FactionAllegiance = GetSystem(JVTerm, FactionAllegiance, URL, "")
                    Mdata(TaskIndex, 6) = FactionAllegiance

                    ' The station type is fetched only while the stored type is still 0, so a
                    ' known type is kept.
                    If Mdata(TaskIndex, 12) = 0 Then
                        JVTerm = "type"
                        Dim StationType As Integer = 0
                        StationType = GetSystem(JVTerm, StationType, URL, "")
                        Mdata(TaskIndex, 12) = StationType
                    End If

                    Dim BMin As Boolean = False
                    JVTerm = "has_blackmarket"
                    ' Quotes are stripped and the remaining text is converted implicitly to
                    ' Boolean, so text other than a Boolean literal raises an exception; the flag
                    ' is stored as 1 or 0.
                    BMin = Replace(GetSystem(JVTerm, BMin, URL, ""), """", "")
                    If BMin Then Mdata(TaskIndex, 18) = 1 Else Mdata(TaskIndex, 18) = 0

                    Dim RFlag As Boolean = False
                    JVTerm = "has_refuel"
                    RFlag = Replace(GetSystem(JVTerm, RFlag, URL, ""), """", "")
                    If RFlag Then Mdata(TaskIndex, 13) = 1 Else Mdata(TaskIndex, 13) = 0

                    Dim RRFlag As Boolean = False
                    JVTerm = "has_rearm"
                    RRFlag = Replace(GetSystem(JVTerm, RRFlag, URL, ""), """", "")
                    If RRFlag Then Mdata(TaskIndex, 15) = 1 Else Mdata(TaskIndex, 15) = 0

                    Dim RepFlag As Boolean = False
                    JVTerm = "has_repair"
                    RepFlag = Replace(GetSystem(JVTerm, RepFlag, URL, ""), """", "")
                    If RepFlag Then Mdata(TaskIndex, 14) = 1 Else Mdata(TaskIndex, 14) = 0

                    Dim MTFlag As Boolean = False
                    JVTerm = "has_material_trader"
                    MTFlag = Replace(GetSystem(JVTerm, MTFlag, URL, ""), """", "")
                    If MTFlag Then Mdata(TaskIndex, 36) = 1 Else Mdata(TaskIndex, 36) = 0

                    Dim TBFlag As Boolean = False
                    JVTerm = "has_technology_broker"
                    TBFlag = Replace(GetSystem(JVTerm, TBFlag, URL, ""), """", "")
                    If TBFlag Then Mdata(TaskIndex, 35) = 1 Else Mdata(TaskIndex, 35) = 0

                    Dim IFFlag As Boolean = False
                    JVTerm = "has_interstellar_factors"
                    IFFlag = Replace(GetSystem(JVTerm, IFFlag, URL, ""), """", "")
                    If IFFlag Then Mdata(TaskIndex, 31) = 1 Else Mdata(TaskIndex, 31) = 0

                    Dim OTFlag As Boolean = False
                    Dim ModSearchTerm As String = "selling_modules"
                    JVTerm = "has_outfitting"
                    OTFlag = Replace(GetSystem(JVTerm, OTFlag, URL, ""), """", "")
                    If OTFlag Then
                        Mdata(TaskIndex, 16) = 1
                        Dim SearchPos1, SearchPos2 As Integer
                        ' The start skips the key plus the three characters after it, such as the
                        ' quote, colon and "[" in "selling_modules":[.
                        SearchPos1 = InStr(URL, ModSearchTerm) + Len(ModSearchTerm) + 3
                        ' SearchPos2 lands one past the "]". If the list starts at 50 and "]" is
                        ' 10th in the remainder, "]" is at 59, SearchPos2 = 60, and the length
                        ' 60-50-1 = 9 covers 50..58. An empty "[]" yields "" and clears the
                        ' outfitting flag.
                        SearchPos2 = InStr(Mid(URL, SearchPos1), "]") + SearchPos1
                        Dim OutfitList As String = Mid(URL, SearchPos1, SearchPos2 - SearchPos1 - 1)
                        If OutfitList = "" Then
                            Mdata(TaskIndex, 16) = 0
                            Mdata(TaskIndex, 39) = ""
                        Else
                            Mdata(TaskIndex, 16) = 1
                            Mdata(TaskIndex, 39) = OutfitList
                        End If
                    Else
                        Mdata(TaskIndex, 16) = 0
                        Mdata(TaskIndex, 39) = ""
                    End If

                    Dim SYFlag As Boolean = False
                    Dim ShipSearchTerm As String = "selling_ships"
                    Dim ShipList As Long = 0
                    JVTerm = "has_shipyard"
                    SYFlag = Replace(GetSystem(JVTerm, SYFlag, URL, ""), """", "")
                    If SYFlag Then
                        Mdata(TaskIndex, 17) = 1
                        ' The "selling_ships" value is read as a Long and stored in column 21 only
                        ' when a shipyard exists; otherwise it is 0.
                        ShipList = GetSystem(ShipSearchTerm, ShipList, URL, "")
                        Mdata(TaskIndex, 21) = ShipList
                    Else
                        Mdata(TaskIndex, 17) = 0
                        Mdata(TaskIndex, 21) = 0
                    End If

                    Dim ECSearchTerm As String = "economies"
                    Dim SearchPos3, SearchPos4 As Integer
                    SearchPos3 = InStr(URL, ECSearchTerm) + Len(ECSearchTerm) + 3
                    ' Unlike SearchPos2, SearchPos4 is the absolute position of "]" itself, so the
                    ' length SearchPos4 - SearchPos3 already leaves the bracket out.
                    SearchPos4 = InStr(Mid(URL, SearchPos3), "]") - 1 + SearchPos3
                    Dim EconList As String
                    EconList = Replace(Mid(URL, SearchPos3, SearchPos4 - SearchPos3), """", "")
                    Dim EconA, EconB As String
                    If Not IsNothing(EconList) Then
                        Dim FO() As String
                        ' The first two entries become columns 7 and 8, with "0" when an entry is
                        ' missing. CInt throws if an entry is not numeric.
                        FO = EconList.Split(",")
                        If FO(0) = "" Then
                            EconA = "0"
                            EconB = "0"
                        Else
                            EconA = FO(0)
                            If FO.Length > 1 Then EconB = FO(1) Else EconB = "0"
                        End If
                        Mdata(TaskIndex, 7) = CInt(EconA)
                        Mdata(TaskIndex, 8) = CInt(EconB)
                    Else
                        EconA = "0"
                        EconB = "0"
                        Mdata(TaskIndex, 7) = CInt(EconA)
                        Mdata(TaskIndex, 8) = CInt(EconB)
                    End If

                    JVTerm = "controllingFaction"
                    Dim CFaction As String = ""
                    Dim StateSearchTerm As String = "states"
                    Dim State As String = ""
                    CFaction = GetSystem(JVTerm, CFaction, URL, "")
                    If CFaction <> "" Then
                        Mdata(TaskIndex, 26) = CFaction
                        ' States are upper-cased and read only when a controlling faction is
                        ' present; otherwise both columns are emptied.
                        State = UCase(GetSystem(StateSearchTerm, State, URL, ""))
                        Mdata(TaskIndex, 27) = State
                    Else
                        Mdata(TaskIndex, 26) = ""
                        Mdata(TaskIndex, 27) = ""
                    End If

                    Dim PlayerShip As Object = 0

                    ' A bitmask of the player ships matching this row on columns 4 and 2, with one
                    ' bit per value in Ar_PlayerShips(i, 2). For example, ships with values 3 and
                    ' 5 give 8 + 32 = 40.
                    For i = 1 To AzPlayerShips
                        If (Ar_PlayerShips(i, 4) = Ar_DBRegMarkets(SArr, 4) And Ar_PlayerShips(i, 5) = Ar_DBRegMarkets(SArr, 2)) Then PlayerShip = PlayerShip Or CLng(2 ^ Ar_PlayerShips(i, 2))
                    Next
                    Mdata(TaskIndex, 19) = PlayerShip

                    Dim DBList As Long
                    ' The first rare whose column 8 equals this row's column 38 wins. If none
                    ' match, column 20 keeps the value copied from the row.
                    For DBList = 1 To AzRares
                        If Ar_DBRares(DBList, 8) = Ar_DBRegMarkets(SArr, 38) Then
                            Mdata(TaskIndex, 20) = Ar_DBRares(DBList, 1)
                            Exit For
                        End If
                    Next DBList

                    Dim NoMSearchTerm As String = "prohibitedCommodities"
                    Dim NoMList As String = ""
                    Dim SearchPos5, SearchPos6 As Integer
                    SearchPos5 = InStr(URL, NoMSearchTerm) + Len(NoMSearchTerm) + 3
                    SearchPos6 = InStr(Mid(URL, SearchPos5), "]") - 1 + SearchPos5
                    ' When "]" follows the start directly, the positions are equal and an empty
                    ' string is stored; EconList is reused to hold the prohibited list.
                    If SearchPos6 > SearchPos5 Then
                        EconList = Replace(Mid(URL, SearchPos5, SearchPos6 - SearchPos5), """", "")
                        Mdata(TaskIndex, 37) = EconList
                    Else
                        Mdata(TaskIndex, 37) = NoMList
                    End If

                    Mdata(TaskIndex, 34) = Ar_DBRegMarkets(SArr, 34)
                    For u = 1 To UBound(Ar_DBRegMarkets, 2)
                        Ar_DBRegMarkets(SArr, u) = Mdata(TaskIndex, u)
                    Next
                End If
            End If
            ' Abort is checked after each row, before timing, so the aborted row is not added to
            ' the totals. The ready flag is still set below.
            If AbortUpdate Then Exit For
            LoopEndTime = Now()
            Dim ProcTime As TimeSpan = LoopEndTime.Subtract(LoopStartTime)
            ' Interlocked is used because every block adds to the same ProcTicks and AzProcessed
            ' totals.
            Threading.Interlocked.Add(ProcTicks, ProcTime.Ticks)
            Threading.Interlocked.Increment(AzProcessed)
        Next SArr
        PP_Station_BlockReady(TaskIndex) = True
    End Sub


#End Region
End Module
