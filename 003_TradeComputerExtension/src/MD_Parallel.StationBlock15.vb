' Refreshes the fifteenth slice of the station market table from per-station JSON text, one row at
' a time. C32_Station_Block15 picks its row range from BR and UsedCPUCores. It skips a row whose
' stored updated_at is not older than the one in the text, unless RenewData is set. Otherwise it
' copies the row into scratch row 15 of Mdata, overwrites the parsed columns and copies the row
' back. Progress is shared through PP_Station_BlockReady(15), NoUpdate(15), ProcTicks and
' AzProcessed, and AbortUpdate ends the loop early.
Imports System.Math
Imports System.Data.SQLite
Imports System.Reflection
Imports System.Data.Common
Imports Newtonsoft.Json

Partial Module MD_Parallel


    Public Sub C32_Station_Block15()


        ' The ready flag stays False while rows are processed and is set True only after the loop,
        ' including when AbortUpdate ends it early.
        PP_Station_BlockReady(15) = False
        Dim start As Date
        Dim finish As Date
        Dim pos1 As Integer
        Dim pos2 As Integer
        Dim pos3 As Integer
        Dim temp3 As String
        Dim Ar() As String
        Dim SysEcoStart As Integer
        Dim SysEcoEnd As Integer


        Dim TaskAssignedVariable As Object
        Dim StartAtLine As Integer
        ' Block 15 covers rows BR*14+1 to BR*15; with BR = 100 that is rows 1401 to 1500. When 15
        ' cores are used this is the last block, so it runs to AzArr and picks up the remainder
        ' rows.
        StartAtLine = (BR * (15 - 1)) + 1
        Dim EndAtLine As Integer
        If UsedCPUCores = 15 Then
            EndAtLine = AzArr
        Else
            EndAtLine = (BR * 15)
        End If


        For ArrayPos = StartAtLine To EndAtLine

            start = Now
            Dim ZStr As String
            ' StationStr is zero-based while the table rows start at 1, hence the minus one.
            ZStr = StationStr(ArrayPos - 1)
            Dim TimeSpan As TimeSpan
            If IsNothing(ZStr) = False Then
                NoUpdate(15) = False
                Dim TempV0 As Integer
                Dim UpdateDate As Integer
                UpdateDate = CInt(Ar_DBRegMarkets(ArrayPos, 34))
                Dim _Name As String
                _Name = "updated_at"
                Dim ReturnVal As Integer = Nothing
                ReturnVal = CInt(GetSystem(_Name, ReturnVal, ZStr, ""))
                ' A stored timestamp of 600 against 500 in the text skips the row. A stored 500
                ' against 600 writes 600 into column 34 before the row is copied, so the new
                ' timestamp is kept.
                If UpdateDate >= ReturnVal And RenewData = False Then
                    NoUpdate(15) = True
                Else
                    Ar_DBRegMarkets(ArrayPos, 34) = ReturnVal
                End If
                If NoUpdate(15) = False Then
                    ' Copying the whole row first means every column not parsed below keeps its
                    ' old value when the row is written back at the end.
                    For z = 1 To UBound(Ar_DBRegMarkets, 2)
                        'reset MdataTemp array before performing update checks()
                        Mdata(15, z) = Ar_DBRegMarkets(ArrayPos, z)
                    Next
                    DoUpdate = True
                    Dim VD2Ar() As String

                    Dim temp As String
                    temp = ""

                    Dim _Name0 As String
                    _Name0 = "government" & Chr(34)
                    temp = GetSystem(_Name0, temp, ZStr, "")
                    Mdata(15, 28) = temp

                    Dim _Name1 As String
                    _Name1 = "allegiance"
                    TempV0 = 0
                    TempV0 = CInt(GetSystem(_Name1, TempV0, ZStr, ""))
                    Mdata(15, 6) = TempV0

                    ' The station type is only filled in when column 12 is still 0, so an existing
                    ' type is never overwritten.
                    If Mdata(15, 12) = 0 Then
                        Dim _Name2 As String
                        _Name2 = "type"
                        TempV0 = 0
                        TempV0 = CInt(GetSystem(_Name2, TempV0, ZStr, ""))
                        Mdata(15, 12) = TempV0
                    End If

                    Dim _Name4 As String
                    _Name4 = "has_blackmarket"
                    Dim ab As Boolean = Nothing
                    ' The quotes are stripped and the text is converted implicitly to Boolean, so
                    ' the value must read as true or false or the conversion throws. The same
                    ' pattern is used for each has_ flag below.
                    ab = Replace(GetSystem(_Name4, ab, ZStr, ""), Chr(34), "")
                    If ab = True Then
                        Mdata(15, 18) = 1
                    Else
                        Mdata(15, 18) = 0
                    End If

                    Dim _Name5 As String
                    _Name5 = "has_refuel"
                    Dim ac As Boolean = Nothing
                    ac = Replace(GetSystem(_Name5, ac, ZStr, ""), Chr(34), "")
                    If ac = True Then
                        Mdata(15, 13) = 1
                    Else
                        Mdata(15, 13) = 0
                    End If

                    Dim _Name6 As String
                    _Name6 = "has_rearm"
                    Dim ad As Boolean = Nothing
                    ad = Replace(GetSystem(_Name6, ad, ZStr, ""), Chr(34), "")
                    If ad = True Then
                        Mdata(15, 15) = 1
                    Else
                        Mdata(15, 15) = 0
                    End If

                    Dim _Name7 As String
                    _Name7 = "has_repair"
                    Dim ae As Boolean = Nothing
                    ae = Replace(GetSystem(_Name7, ae, ZStr, ""), Chr(34), "")
                    If ae = True Then
                        Mdata(15, 14) = 1
                    Else
                        Mdata(15, 14) = 0
                    End If

                    Dim _Name8 As String
                    _Name8 = "has_material_trader"
                    Dim af As Boolean = Nothing
                    af = Replace(GetSystem(_Name8, af, ZStr, ""), Chr(34), "")
                    If af = True Then
                        Mdata(15, 36) = 1
                    Else
                        Mdata(15, 36) = 0
                    End If

                    Dim _Name9 As String
                    _Name9 = "has_technology_broker"
                    Dim ag As Boolean = Nothing
                    ag = Replace(GetSystem(_Name9, ag, ZStr, ""), Chr(34), "")
                    If ag = True Then
                        Mdata(15, 35) = 1
                    Else
                        Mdata(15, 35) = 0
                    End If

                    Dim _Name10 As String
                    _Name10 = "has_interstellar_factors"
                    Dim ah As Boolean = Nothing
                    ah = Replace(GetSystem(_Name10, ah, ZStr, ""), Chr(34), "")
                    If ah = True Then
                        Mdata(15, 31) = 1
                    Else
                        Mdata(15, 31) = 0
                    End If


                    Dim _Name11 As String
                    _Name11 = "has_outfitting"
                    Dim tempQ As Boolean = Nothing
                    Dim SKeywords2 As String
                    SKeywords2 = "selling_modules"
                    Dim TempF As Boolean = Nothing
                    tempQ = Replace(GetSystem(_Name11, tempQ, ZStr, ""), Chr(34), "")
                    If tempQ = True Then
                        Mdata(15, 16) = 1
                        Dim SubStr As String
                        ' The start position skips the key plus three more characters, so the list
                        ' must begin exactly three characters after the key. The length taken is
                        ' the number of characters before the next "]". The module list is stored
                        ' as written, with its quotes.
                        SysEcoStart = InStr(ZStr, SKeywords2) + Len(SKeywords2) + 3
                        SysEcoEnd = InStr(Mid(ZStr, SysEcoStart), "]") + SysEcoStart
                        SubStr = Mid(ZStr, SysEcoStart, SysEcoEnd - SysEcoStart - 1)
                        ' An empty module list clears the outfitting flag even when has_outfitting
                        ' was true.
                        If SubStr = "" Then
                            Mdata(15, 16) = 0
                            Mdata(15, 39) = ""
                        Else
                            Mdata(15, 16) = 1
                            Mdata(15, 39) = SubStr
                        End If
                    Else
                        Mdata(15, 16) = 0
                        Mdata(15, 39) = ""
                    End If

                    Dim _Name12 As String
                    _Name12 = "has_shipyard"
                    Dim ai As Boolean = Nothing
                    Dim SKeywords As String
                    SKeywords = "selling_ships"
                    Dim RTemp As Long
                    RTemp = Nothing
                    ai = Replace(GetSystem(_Name12, ai, ZStr, ""), Chr(34), "")
                    If ai = True Then

                        Mdata(15, 17) = 1
                        ' The selling_ships value is stored only when the shipyard flag is true;
                        ' otherwise column 21 is set to 0.
                        RTemp = GetSystem(SKeywords, RTemp, ZStr, "")
                        Mdata(15, 21) = RTemp
                    Else
                        Mdata(15, 17) = 0
                        Mdata(15, 21) = 0
                    End If

                    SKeywords = "economies"
                    ' Uses the same bracket arithmetic as the module list. For bracket content
                    ' "1","2" the quotes are removed, giving 1,2, which splits into 1 for column 7
                    ' and 2 for column 8.
                    SysEcoStart = InStr(ZStr, SKeywords) + Len(SKeywords) + 3
                    SysEcoEnd = InStr(Mid(ZStr, SysEcoStart), "]") - 1 + SysEcoStart
                    Dim StrEco As String
                    StrEco = Replace(Mid(ZStr, SysEcoStart, SysEcoEnd - SysEcoStart), Chr(34), "")
                    Dim TempS1 As String
                    Dim TempS2 As String
                    If IsNothing(StrEco) = False Then
                        Dim res() As String = StrEco.Split(CChar(",")) 'this splits up a string of form (XX,YY) to right of comma and left of comma
                        ' An empty first element stores 0 in both economy columns. A single value
                        ' stores 0 as the second economy.
                        If res(0) = "" Then 'if datas corrupted (checking in case of when utility assists in resetting global economy_ids/economy_shares)
                            TempS1 = "0"
                            TempS2 = "0"
                        Else
                            TempS1 = res(0)
                            If res.Length > 1 Then TempS2 = res(1) Else TempS2 = "0"
                        End If
                    Else
                        TempS1 = "0"
                        TempS2 = "0"
                    End If
                    Mdata(15, 7) = CInt(TempS1)
                    Mdata(15, 8) = CInt(TempS2)

                    Dim _Name13 As String
                    _Name13 = "controllingFaction"
                    Dim temp5 As String
                    temp5 = ""
                    Dim temp6 As String
                    temp6 = ""
                    Dim _Name14 As String
                    _Name14 = "states"

                    temp5 = GetSystem(_Name13, temp5, ZStr, "")
                    If temp5 <> "" Then
                        Mdata(15, 26) = temp5
                        ' States are read and upper-cased only when a controlling faction is
                        ' present; otherwise both faction columns are cleared.
                        temp6 = UCase(GetSystem(_Name14, temp6, ZStr, ""))
                        Mdata(15, 27) = temp6
                    Else
                        Mdata(15, 26) = ""
                        Mdata(15, 27) = ""
                    End If

                    TaskAssignedVariable = 0
                    ' A ship counts toward this station when its column 4 equals the market's
                    ' column 4 and its column 5 equals the market's column 2.
                    For z = 1 To AzPlayerShips
                        If Ar_PlayerShips(z, 4) = Ar_DBRegMarkets(ArrayPos, 4) And Ar_PlayerShips(z, 5) = Ar_DBRegMarkets(ArrayPos, 2) Then
                            ' Each owned ship at this station sets 2 raised to its type number.
                            ' For example, ship types 0 and 3 give 1 + 8 = 9.
                            TaskAssignedVariable = TaskAssignedVariable Or CLng(2 ^ CDbl(Ar_PlayerShips(z, 2)))
                        End If
                    Next
                    Mdata(15, 19) = TaskAssignedVariable

                    ' The first rare whose column 8 matches the market's column 38 wins. If none
                    ' matches, column 20 keeps the value copied from the row.
                    For z = 1 To AzRares
                        If Ar_DBRares(z, 8) = Ar_DBRegMarkets(ArrayPos, 38) Then
                            Mdata(15, 20) = Ar_DBRares(z, 1)
                            Exit For
                        End If
                    Next

                    Dim _Name16 As String
                    _Name16 = "prohibitedCommodities"
                    Dim Illegal As String
                    Illegal = ""
                    SysEcoStart = InStr(ZStr, _Name16) + Len(_Name16) + 3
                    SysEcoEnd = InStr(Mid(ZStr, SysEcoStart), "]") - 1 + SysEcoStart
                    ' If the "]" comes right after the start position, the two positions are equal
                    ' and an empty string is stored.
                    If SysEcoEnd > SysEcoStart Then
                        Dim temp2 As String
                        temp2 = Replace(Mid(ZStr, SysEcoStart, SysEcoEnd - SysEcoStart), Chr(34), "")
                        Mdata(15, 37) = temp2
                    Else
                        Mdata(15, 37) = Illegal
                    End If

                    ' Column 34 already holds the newest timestamp from the check above, so
                    ' copying it again keeps the scratch row in step with it.
                    Mdata(15, 34) = Ar_DBRegMarkets(ArrayPos, 34)


                    ' The write-back happens only for rows that passed the timestamp check, so
                    ' skipped rows are left untouched.
                    For z = 1 To UBound(Ar_DBRegMarkets, 2)
                        'reset original data with temp data after if/then statements
                        Ar_DBRegMarkets(ArrayPos, z) = Mdata(15, z)
                    Next
                End If
            End If


            ' On abort the current row is not timed or counted.
            If AbortUpdate = True Then
                Exit For
            End If
            finish = Now
            TimeSpan = finish.Subtract(start)
            ' Interlocked makes each add atomic, so the shared totals stay correct if other
            ' threads update them at the same time. Skipped and empty rows are timed and counted
            ' too.
            Threading.Interlocked.Add(ProcTicks, TimeSpan.Ticks)
            Threading.Interlocked.Increment(AzProcessed)
        Next

        PP_Station_BlockReady(15) = True

    End Sub

End Module
