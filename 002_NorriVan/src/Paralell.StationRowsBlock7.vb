' Refreshes the seventh slice of the station table from its raw station text. For each row in its
' index range, it checks the row's "updated_at" stamp and works only on rows whose stamp is newer.
' A changed row is copied into scratch row E of Mdata, and its service flags, economies, faction,
' states, ship mask, rare item and prohibited list are parsed from the text through GetSystem and
' bracket scans. The scratch row is then written back. PP_Stations_BlockReady(E) is false while
' the loop runs and true afterwards, and each row's elapsed ticks and count go into shared
' counters.
Partial Module Paralell

    Public Sub C32_Station_Block7()
        Dim E As Integer = 7

        PP_Stations_BlockReady(E) = False
        Dim f, f1 As Date, ScanX As Int32, YX As Int32, TempVar As String, ArTempVar() As String

        Dim BlockEndIndex As Integer

        ' When this is the last block, it runs to AzDBRegMarkets so that no leftover rows are
        ' lost. For example, with BR = 100 and 713 rows, block 7 covers rows 601 to 713 instead of
        ' 601 to 700.
        If UsedCPUCores = E Then
            BlockEndIndex = AzDBRegMarkets
        Else
            BlockEndIndex = BR * E
        End If
        ' Row indexes start at 1, so with BR = 100 this block starts at row 601.
        Dim BlockStartIndex As Integer = BR * (E - 1) + 1

        For XID As Integer = BlockStartIndex To BlockEndIndex
            f = Now
            ' StationStr is indexed from zero, so table row XID reads entry XID - 1.
            Dim StationStr As String = Files.StationStr(XID - 1)
            If IsNothing(StationStr) = False Then
                Files.NoUpdate(E) = False

                ' Column 34 holds the last stored stamp. A row whose new stamp is not larger is
                ' skipped. Otherwise the new stamp is saved before parsing begins.
                Dim StationLastUpdateDate As Integer = Ar_DBRegMarkets(XID, 34)

                Dim StationUpdateDate As Integer = 0
                StationUpdateDate = CInt(GetSystem("updated_at", StationUpdateDate, StationStr, , ))
                If StationLastUpdateDate >= StationUpdateDate Then
                    Files.NoUpdate(E) = True
                Else
                    Ar_DBRegMarkets(XID, 34) = StationUpdateDate
                End If

                If Files.NoUpdate(E) = False Then
                    ' Every column is copied into the scratch row first, so columns that are not
                    ' parsed below keep their values when the row is written back.
                    For X As Integer = 1 To UBound(Ar_DBRegMarkets, 2)
                        Mdata(E, X) = Ar_DBRegMarkets(XID, X)
                    Next
                    DoUpdate = True

                    TempVar = GetSystem("government" & Chr(34), "", StationStr)
                    Mdata(E, 28) = TempVar

                    Dim ITemp As Integer
                    ITemp = GetSystem("allegiance", 0, StationStr)
                    Mdata(E, 6) = ITemp

                    ' The station type is filled in only while it is still 0. A type already set
                    ' is never overwritten.
                    If Mdata(E, 12) = 0 Then
                        ITemp = GetSystem("type", 0, StationStr)
                        Mdata(E, 12) = ITemp
                    End If

                    Dim BTemp As Boolean
                    ' The quote characters are removed first so that the remaining text, such as
                    ' true or false, converts to Boolean.
                    BTemp = Replace(GetSystem("has_blackmarket", False, StationStr), Chr(34), "")
                    If BTemp = True Then
                        Mdata(E, 18) = 1
                    Else
                        Mdata(E, 18) = 0
                    End If
                    BTemp = Replace(GetSystem("has_refuel", False, StationStr), Chr(34), "")
                    If BTemp = True Then
                        Mdata(E, 13) = 1
                    Else
                        Mdata(E, 13) = 0
                    End If

                    BTemp = Replace(GetSystem("has_rearm", False, StationStr), Chr(34), "")
                    If BTemp = True Then
                        Mdata(E, 15) = 1
                    Else
                        Mdata(E, 15) = 0
                    End If
                    BTemp = Replace(GetSystem("has_repair", False, StationStr), Chr(34), "")
                    If BTemp = True Then
                        Mdata(E, 14) = 1
                    Else
                        Mdata(E, 14) = 0
                    End If

                    BTemp = Replace(GetSystem("has_material_trader", False, StationStr), Chr(34), "")
                    If BTemp = True Then
                        Mdata(E, 36) = 1
                    Else
                        Mdata(E, 36) = 0
                    End If
                    BTemp = Replace(GetSystem("has_technology_broker", False, StationStr), Chr(34), "")
                    If BTemp = True Then
                        Mdata(E, 35) = 1
                    Else
                        Mdata(E, 35) = 0
                    End If

                    BTemp = Replace(GetSystem("has_interstellar_factors", False, StationStr), Chr(34), "")
                    If BTemp = True Then
                        Mdata(E, 31) = 1
                    Else
                        Mdata(E, 31) = 0
                    End If

                    Dim QueryText As String = "selling_modules"
                    'find if has outfitting
                    BTemp = Replace(GetSystem("has_outfitting", False, StationStr), Chr(34), "")
                    If BTemp = True Then
                        Mdata(E, 16) = 1
                        ' The scan starts 3 characters past the key name, which skips the closing
                        ' quote, the colon and the opening bracket. It then takes the text up to
                        ' the next "]". For "[1,2]", InStr finds "]" at 4 and the template becomes
                        ' "1,2". An empty list "[]" gives an empty template, which resets the
                        ' outfitting flag to 0.
                        ScanX = InStr(StationStr, QueryText) + Len(QueryText) + 3
                        YX = InStr(Mid(StationStr, ScanX), "]") + ScanX
                        Dim Template As String = Mid(StationStr, ScanX, YX - ScanX - 1)
                        If Template = "" Then
                            Mdata(E, 16) = 0
                            Mdata(E, 39) = ""
                        Else
                            Mdata(E, 16) = 1
                            Mdata(E, 39) = Template
                        End If
                    Else
                        Mdata(E, 16) = 0
                        Mdata(E, 39) = ""
                    End If

                    'find if has shipyard
                    QueryText = "selling_ships"
                    BTemp = Replace(GetSystem("has_shipyard", False, StationStr), Chr(34), "")
                    If BTemp = True Then
                        Mdata(E, 17) = 1
                        ' Column 21 stores whatever value GetSystem returns for the
                        ' "selling_ships" key, and is 0 when the station has no shipyard.
                        Dim ShipyearUpdateTime As Long = GetSystem(QueryText, 0L, StationStr)
                        Mdata(E, 21) = ShipyearUpdateTime
                    Else
                        Mdata(E, 17) = 0
                        Mdata(E, 21) = 0
                    End If

                    Dim QueryIndex As String = "economies"
                    ' This uses the same bracket scan as above. Here the "- 1" is folded into YX,
                    ' so YX - ScanX is the length of the list contents.
                    ScanX = InStr(StationStr, QueryIndex) + Len(QueryIndex) + 3
                    YX = InStr(Mid(StationStr, ScanX), "]") - 1 + ScanX
                    TempVar = Replace(Mid(StationStr, ScanX, YX - ScanX), Chr(34), "")

                    Dim MacroResult1, MacroResult2 As String
                    If Not IsNothing(TempVar) Then
                        ' Only the first two list entries are used, as economies 7 and 8. A
                        ' missing second entry becomes "0". Both entries go through CInt.
                        ArTempVar = TempVar.Split(","c)
                        If ArTempVar(0) = "" Then
                            MacroResult1 = "0"
                            MacroResult2 = "0"
                        Else
                            MacroResult1 = ArTempVar(0)
                            If ArTempVar.Length > 1 Then MacroResult2 = ArTempVar(1) Else MacroResult2 = "0"
                        End If
                    Else
                        MacroResult1 = "0"
                        MacroResult2 = "0"
                    End If
                    Mdata(E, 7) = CInt(MacroResult1)
                    Mdata(E, 8) = CInt(MacroResult2)
                    TempVar = GetSystem("controllingFaction", "", StationStr)

                    ' States are read and upper-cased only when a controlling faction is present.
                    ' Otherwise both columns are cleared.
                    If TempVar <> "" Then
                        Mdata(E, 26) = TempVar
                        Dim XFII As String = "states"
                        Dim ZComparison As String = ""
                        ZComparison = UCase(GetSystem(XFII, ZComparison, StationStr))
                        Mdata(E, 27) = ZComparison
                    Else
                        Mdata(E, 26) = ""
                        Mdata(E, 27) = ""
                    End If

                    Dim XVal As Long = 0
                    ' This builds a bit mask. Each player ship whose columns 4 and 5 match this
                    ' station's columns 4 and 2 sets bit number Ar_PlayerShips(X, 2). For example,
                    ' ships with values 1 and 3 give 2 + 8 = 10.
                    For X As Integer = 1 To AzPlayerShips
                        If Ar_PlayerShips(X, 4) = Ar_DBRegMarkets(XID, 4) And Ar_PlayerShips(X, 5) = Ar_DBRegMarkets(XID, 2) Then
                            XVal = XVal Or CLng(2 ^ CDbl(Ar_PlayerShips(X, 2)))
                        End If
                    Next
                    Mdata(E, 19) = XVal
                    'lookup rare
                    For X As Integer = 1 To AzRares
                        If Ar_DBRares(X, 7) = Ar_DBRegMarkets(XID, 38) Then
                            Mdata(E, 20) = Ar_DBRares(X, 1)
                            Exit For
                        End If
                    Next

                    Dim ProhibitedCommoditiesStr As String = ""
                    Dim ProhibitedCommoditiesTemplate As String = "prohibitedCommodities"
                    ScanX = InStr(StationStr, ProhibitedCommoditiesTemplate) + Len(ProhibitedCommoditiesTemplate) + 3
                    YX = InStr(Mid(StationStr, ScanX), "]") - 1 + ScanX
                    ' The list contents are stored only when something lies between the bracket
                    ' and "]". An empty list stores an empty string.
                    If YX > ScanX Then
                        TempVar = Replace(Mid(StationStr, ScanX, YX - ScanX), Chr(34), "")
                        Mdata(E, 37) = TempVar
                    Else
                        Mdata(E, 37) = ProhibitedCommoditiesStr
                    End If

                    ' This puts the stamp that was saved when the row was accepted back into the
                    ' scratch row.
                    Mdata(E, 34) = Ar_DBRegMarkets(XID, 34)

                    ' The whole parsed scratch row replaces the table row.
                    For X As Integer = 1 To UBound(Ar_DBRegMarkets, 2)
                        Ar_DBRegMarkets(XID, X) = Mdata(E, X)
                    Next
                End If 'end of block prep
            End If 'end of station loading
            ' The abort check comes before the timing, so an aborted row adds no ticks and no
            ' count.
            If AbortUpdate = True Then Exit For

            f1 = Now
            Dim TimeDuration As TimeSpan = f1.Subtract(f)
            ' The shared counters are updated with Interlocked operations so that blocks running
            ' at the same time do not lose each other's additions.
            Threading.Interlocked.Add(ProcTicks, TimeDuration.Ticks)
            Threading.Interlocked.Increment(AzProcessed)

        Next
        ' The ready flag is set even when the loop ended through AbortUpdate.
        PP_Stations_BlockReady(E) = True

    End Sub


End Module
