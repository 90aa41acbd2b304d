' Refreshes the tenth block of station rows in Ar_DBRegMarkets from the JSON-like text held in
' StationStr. For each index j in its range, it compares the text's "updated_at" value with the
' stored stamp in column 34. Only newer data, or any data when RenewData is set, is parsed. A
' changed row is copied into the scratch row Mdata(10, ·), its fields are overwritten from
' GetSystem lookups, manual string searches, a player-ship bitmask and a rares match, and then the
' row is copied back. The PP_Station_BlockReady(10) flag brackets the work, and each pass adds its
' elapsed ticks and a processed count to shared counters.
Imports System.Data.SQLite
Imports Newtonsoft.Json
Partial Module MD_Parallel
    Public Sub C32_Station_Block10()
        'CORE 10
        Dim AzInstCnt As Object
        Dim StartT, Stopt As DateTime
        Dim ThreadT As TimeSpan
        Dim iStart, iStop As Integer
        Dim NAME As String
        Dim ProhibString As String
        Dim Main_Target As Integer
        Dim Min_Target As Integer
        Dim SubStr_Country As String

        ' The flag is cleared before any work so that waiting code sees this block as busy. It is
        ' set true again only after the loop, including after an AbortUpdate exit.
        PP_Station_BlockReady(10) = False
        ' When 10 cores are in use this is the last block, so it runs to AzArr and takes the
        ' remainder of the division. For example, with BR = 100 and AzArr = 1005 it handles 901 to
        ' 1005. With more cores it stops at 1000.
        If UsedCPUCores = 10 Then
            Main_Target = AzArr
        Else
            Main_Target = BR * 10
        End If
        Min_Target = BR * (10 - 1) + 1
        For j = Min_Target To Main_Target
#If Debug_Lev = 1 Then
            Debug.Print("Core 10 executes markets for J = " & j)
#End If
            StartT = Now()
            ' StationStr is zero-based while rows start at 1. A Nothing entry skips all parsing
            ' but is still timed and counted below.
            Dim In_Char As String = StationStr(j - 1)
            If Not IsNothing(In_Char) Then

                ' This is reset for every station, so a skip on one j never carries over to the
                ' next.
                NoUpdate(10) = False
                Dim DBUpdate, DataUpdate As Integer
                Dim SubStr As String
                DBUpdate = Ar_DBRegMarkets(j, 34)
                SubStr = "updated_at"
                DataUpdate = 0
                DataUpdate = GetSystem(SubStr, DataUpdate, In_Char, "")

                ' An equal or older stamp means no change unless RenewData forces a refresh.
                ' Otherwise column 34 takes the new stamp before the row is copied, so Mdata(10,
                ' 34) already holds it.
                If DBUpdate >= DataUpdate And Not RenewData Then
                    NoUpdate(10) = True
                Else
                    Ar_DBRegMarkets(j, 34) = DataUpdate
                End If

                If Not NoUpdate(10) Then
                    ' The whole row is copied first, so any column not parsed below keeps its
                    ' stored value.
                    For c = 1 To UBound(Ar_DBRegMarkets, 2)
                        Mdata(10, c) = Ar_DBRegMarkets(j, c)
                    Next
                    ' This is only ever set true here, marking that at least one row changed.
                    DoUpdate = True
                    'Update data
                    SubStr = "government"""
                    'Standort init
                    SubStr_Country = ""

                    SubStr_Country = GetSystem(SubStr, SubStr_Country, In_Char, "")
                    Mdata(10, 28) = SubStr_Country
                    SubStr = "allegiance"
                    Dim helper As Integer = 0
                    helper = GetSystem(SubStr, helper, In_Char, "")
                    Mdata(10, 6) = helper

                    ' The type is fetched only while column 12 is still 0, so an already known
                    ' type is never overwritten.
                    If Mdata(10, 12) = 0 Then
                        SubStr = "type"
                        Dim helper2 As Integer = 0
                        helper2 = GetSystem(SubStr, helper2, In_Char, "")
                        Mdata(10, 12) = helper2
                    End If
                    SubStr = "has_blackmarket"
                    Dim helper3 As Boolean = False
                    ' Quotes are stripped and the text is converted on assignment to Boolean. The
                    ' column stores 1 or 0 rather than True or False. The same pattern repeats for
                    ' each has_ flag below.
                    helper3 = Replace(GetSystem(SubStr, helper3, In_Char, ""), """", "", 1, -1, vbBinaryCompare)
                    If helper3 = True Then Mdata(10, 18) = 1 Else Mdata(10, 18) = 0
                    SubStr = "has_refuel"
                    Dim helper4 As Boolean = False
                    helper4 = Replace(GetSystem(SubStr, helper4, In_Char, ""), """", "", 1, -1, vbBinaryCompare)
                    If helper4 = True Then Mdata(10, 13) = 1 Else Mdata(10, 13) = 0
                    SubStr = "has_rearm"
                    Dim helper5 As Boolean = False
                    helper5 = Replace(GetSystem(SubStr, helper5, In_Char, ""), """", "", 1, -1, vbBinaryCompare)
                    If helper5 = True Then Mdata(10, 15) = 1 Else Mdata(10, 15) = 0
                    SubStr = "has_repair"
                    Dim helper6 As Boolean = False
                    helper6 = Replace(GetSystem(SubStr, helper6, In_Char, ""), """", "", 1, -1, vbBinaryCompare)
                    If helper6 = True Then Mdata(10, 14) = 1 Else Mdata(10, 14) = 0
                    SubStr = "has_material_trader"
                    Dim helper7 As Boolean = False
                    helper7 = Replace(GetSystem(SubStr, helper7, In_Char, ""), """", "", 1, -1, vbBinaryCompare)
                    If helper7 = True Then Mdata(10, 36) = 1 Else Mdata(10, 36) = 0
                    SubStr = "has_technology_broker"
                    Dim helper8 As Boolean = False
                    helper8 = Replace(GetSystem(SubStr, helper8, In_Char, ""), """", "", 1, -1, vbBinaryCompare)
                    If helper8 = True Then Mdata(10, 35) = 1 Else Mdata(10, 35) = 0
                    SubStr = "has_interstellar_factors"
                    Dim helper9 As Boolean = False
                    helper9 = Replace(GetSystem(SubStr, helper9, In_Char, ""), """", "", 1, -1, vbBinaryCompare)
                    If helper9 = True Then Mdata(10, 31) = 1 Else Mdata(10, 31) = 0
                    SubStr = "has_outfitting"
                    Dim helper10 As Boolean = False
                    Dim SubStr2 As String = "selling_modules"
                    helper10 = (Replace(GetSystem(SubStr, helper10, In_Char, ""), """", "", 1, -1, vbBinaryCompare))

                    If helper10 = True Then
                        Mdata(10, 16) = 1
                        ' The +3 skips the key's closing quote, the colon and the opening bracket.
                        ' For the text "selling_modules":[1,2], iStart lands on '1', iStop is one
                        ' past ']', and NAME becomes "1,2". An empty list [] yields "" and clears
                        ' column 16.
                        iStart = InStr(In_Char, SubStr2, vbBinaryCompare) + Len(SubStr2) + 3
                        iStop = InStr(Mid(In_Char, iStart), "]", vbBinaryCompare) + iStart
                        NAME = Mid(In_Char, iStart, iStop - iStart - 1)
                        If NAME = "" Then
                            Mdata(10, 16) = 0
                            Mdata(10, 39) = ""
                        Else
                            Mdata(10, 16) = 1
                            Mdata(10, 39) = NAME
                        End If
                    Else
                        Mdata(10, 16) = 0
                        Mdata(10, 39) = ""
                    End If
                    SubStr = "has_shipyard"
                    Dim helper11 As Boolean = False
                    SubStr2 = "selling_ships"
                    Dim helper11a As Long = 0
                    helper11 = Replace(GetSystem(SubStr, helper11, In_Char, ""), """", "", 1, -1, vbBinaryCompare)
                    If helper11 = True Then
                        Mdata(10, 17) = 1
                        ' When a shipyard exists, column 21 gets the selling_ships value read as a
                        ' Long. Otherwise it is set to 0.
                        helper11a = GetSystem(SubStr2, helper11a, In_Char, "")
                        Mdata(10, 21) = helper11a
                    Else
                        Mdata(10, 17) = 0
                        Mdata(10, 21) = 0
                    End If
                    'check economy possibly additional economy text
                    Dim ProhibArray() As String
                    SubStr2 = "economies"

                    ' In this search iStop points at the character before ']', so the length iStop
                    ' - iStart ends just before the bracket. For the text "economies":[4,7], the
                    ' first entry 4 goes to column 7 and the second entry 7 goes to column 8. A
                    ' missing entry becomes "0".
                    iStart = InStr(In_Char, SubStr2, vbBinaryCompare) + Len(SubStr2) + 3
                    iStop = InStr(Mid(In_Char, iStart), "]", vbBinaryCompare) - 1 + iStart
                    NAME = Replace(Mid(In_Char, iStart, iStop - iStart), """", "", 1, -1, vbBinaryCompare)
                    Dim Econ As String
                    Dim Prim_Econ As String
                    If IsNothing(NAME) = False Then
                        ProhibArray = NAME.Split(","c)
                        If ProhibArray(0) = "" Then
                            Econ = "0"
                            Prim_Econ = "0"
                        Else
                            Econ = ProhibArray(0)
                            If ProhibArray.Length > 1 Then Prim_Econ = ProhibArray(1) Else Prim_Econ = "0"
                        End If
                    Else
                        Econ = "0"
                        Prim_Econ = "0"
                    End If


                    ' CInt requires each economy entry to be numeric text.
                    Mdata(10, 7) = CInt(Econ)
                    Mdata(10, 8) = CInt(Prim_Econ)
                    SubStr = "controllingFaction"
                    Dim helper12 As String = ""
                    Dim SubStr3 As String = "states"
                    Dim helper13 As String = ""
                    helper12 = GetSystem(SubStr, helper12, In_Char, "")
                    ' The faction states are read only when a controlling faction is present. They
                    ' are upper-cased before being stored.
                    If helper12 <> "" Then
                        Mdata(10, 26) = helper12
                        helper13 = UCase(GetSystem(SubStr3, helper13, In_Char, ""))
                        Mdata(10, 27) = helper13
                    Else
                        Mdata(10, 26) = ""
                        Mdata(10, 27) = ""
                    End If


                    'add pads
                    AzInstCnt = 0
                    ' Each player ship matching this station sets 2 to the power of its column 2
                    ' value, giving a bitmask. For example, values 1 and 3 give 2 + 8 = 10. Two
                    ' ships with the same value set the bit only once.
                    For c = 1 To AzPlayerShips
                        ' A ship matches when its column 4 equals the row's column 4 and its
                        ' column 5 equals the row's column 2.
                        If Ar_PlayerShips(c, 4) = Ar_DBRegMarkets(j, 4) And Ar_PlayerShips(c, 5) = Ar_DBRegMarkets(j, 2) Then
                            AzInstCnt = AzInstCnt Or CLng(Math.Pow(2, Ar_PlayerShips(c, 2)))
                        End If
                    Next
                    Mdata(10, 19) = AzInstCnt
                    ' Only the first rare whose column 8 equals the row's column 38 is used. If
                    ' none matches, column 20 keeps the value copied from the row.
                    For c = 1 To AzRares
                        If Ar_DBRares(c, 8) = Ar_DBRegMarkets(j, 38) Then
                            Mdata(10, 20) = Ar_DBRares(c, 1)
                            Exit For
                        End If
                    Next
                    SubStr = "prohibitedCommodities"
                    ProhibString = ""
                    iStart = InStr(In_Char, SubStr, vbBinaryCompare) + Len(SubStr) + 3
                    iStop = InStr(Mid(In_Char, iStart), "]", vbBinaryCompare) - 1 + iStart
                    ' An empty list such as [] gives iStop equal to iStart, so column 37 is set to
                    ' the empty ProhibString.
                    If iStop > iStart Then
                        NAME = Replace(Mid(In_Char, iStart, iStop - iStart), """", "", 1, -1, vbBinaryCompare)
                        Mdata(10, 37) = NAME
                    Else
                        Mdata(10, 37) = ProhibString
                    End If
                    Mdata(10, 34) = Ar_DBRegMarkets(j, 34)
                    ' Writing back the full row commits every parsed field in one pass.
                    For c = 1 To UBound(Ar_DBRegMarkets, 2)
                        Ar_DBRegMarkets(j, c) = Mdata(10, c)
                    Next
                End If
            End If
            ' An abort leaves at once, so this j's time is not added and it is not counted as
            ' processed.
            If AbortUpdate Then Exit For
            Stopt = Now()
            ThreadT = Stopt.Subtract(StartT)
            ' Interlocked keeps these additions atomic when several threads update the same
            ' counters at once.
            Threading.Interlocked.Add(ProcTicks, ThreadT.Ticks)
            Threading.Interlocked.Increment(AzProcessed)
        Next
        PP_Station_BlockReady(10) = True
    End Sub
End Module
