' Refreshes one contiguous block of station rows in Ar_DBRegMarkets from the text held in
' StationStr. Rows whose stored update stamp is not older than the stamp in the text are skipped.
' Each changed row is copied into this block's scratch row of Mdata, rewritten field by field from
' GetSystem lookups and from bracket lists sliced out of the raw text, then copied back.
' PP_Stations_BlockReady for this block is cleared on entry and set on exit, even after an abort.
' ProcTicks and AzProcessed gather timing and row counts through interlocked calls.
Partial Module Paralell

    Public Sub C32_Station_Block2()
        ' Block number 2 picks the row slice and indexes this block's entries of
        ' PP_Stations_BlockReady, NoUpdate and Mdata.
        Dim CoreNum As Integer = 2
        PP_Stations_BlockReady(CoreNum) = False
        Dim Lower As Integer, Upper As Integer
        ' When this is the last used block it runs up to AzDBRegMarkets, so rows beyond BR * 2 are
        ' covered. Otherwise it stops at BR * 2; with BR = 100 the slice is rows 101 to 200.
        If UsedCPUCores = CoreNum Then
            Upper = AzDBRegMarkets
        Else
            Upper = BR * CoreNum
        End If
        Lower = BR * (CoreNum - 1) + 1

        Dim StopWatch As Date, PauseWatch As Date, TimeTaken As TimeSpan
        Dim Mysystem As String
        Dim X As Integer, Y As Integer, Z As String
        Dim W() As String
        Dim AF As String, ST As String
        Dim CmptdateS As Integer, CmptdateD As Integer
        For K = Lower To Upper
            StopWatch = Now
            ' StationStr is indexed from 0 while market rows start at 1, hence K - 1.
            Mysystem = StationStr(K - 1)
            If Not IsNothing(Mysystem) Then
                NoUpdate(CoreNum) = False
                'test running updated timestamp
                CmptdateS = Ar_DBRegMarkets(K, 34)
                CmptdateD = GetSystem("updated_at", 0, Mysystem)
                If CmptdateS >= CmptdateD Then
                    NoUpdate(CoreNum) = True
                Else
                    Ar_DBRegMarkets(K, 34) = CmptdateD
                End If
                If NoUpdate(CoreNum) = False Then
                    ' Copying the whole row first keeps every column that is not rewritten below,
                    ' such as the rare goods entry when no rare matches.
                    For M = 1 To UBound(Ar_DBRegMarkets, 2)
                        Mdata(CoreNum, M) = Ar_DBRegMarkets(K, M)
                    Next
                    ' Raised for any refreshed row and never cleared here.
                    DoUpdate = True
                    Mdata(CoreNum, 28) = GetSystem("government""", "", Mysystem)
                    Mdata(CoreNum, 6) = CInt(GetSystem("allegiance", 0, Mysystem))
                    ' Station type is filled only when the row has none yet (0).
                    If Mdata(CoreNum, 12) = 0 Then
                        Mdata(CoreNum, 12) = CInt(GetSystem("type", 0, Mysystem))
                    End If
                    'black market
                    If CBool(Replace(GetSystem("has_blackmarket", False, Mysystem), """", "")) = True Then
                        Mdata(CoreNum, 18) = 1
                    Else
                        Mdata(CoreNum, 18) = 0
                    End If
                    'refuel
                    If CBool(Replace(GetSystem("has_refuel", False, Mysystem), """", "")) = True Then
                        Mdata(CoreNum, 13) = 1
                    Else
                        Mdata(CoreNum, 13) = 0
                    End If
                    'rearm
                    If CBool(Replace(GetSystem("has_rearm", False, Mysystem), """", "")) = True Then
                        Mdata(CoreNum, 15) = 1
                    Else
                        Mdata(CoreNum, 15) = 0
                    End If
                    'repair
                    If CBool(Replace(GetSystem("has_repair", False, Mysystem), """", "")) = True Then
                        Mdata(CoreNum, 14) = 1
                    Else
                        Mdata(CoreNum, 14) = 0
                    End If
                    'materials trader
                    If CBool(Replace(GetSystem("has_material_trader", False, Mysystem), """", "")) = True Then
                        Mdata(CoreNum, 36) = 1
                    Else
                        Mdata(CoreNum, 36) = 0
                    End If
                    'Technology Broker
                    If CBool(Replace(GetSystem("has_technology_broker", False, Mysystem), """", "")) = True Then
                        Mdata(CoreNum, 35) = 1
                    Else
                        Mdata(CoreNum, 35) = 0
                    End If
                    'interstellar factors
                    If CBool(Replace(GetSystem("has_interstellar_factors", False, Mysystem), """", "")) = True Then
                        Mdata(CoreNum, 31) = 1
                    Else
                        Mdata(CoreNum, 31) = 0
                    End If
                    'outfitting
                    AF = "selling_modules"
                    If CBool(Replace(GetSystem("has_outfitting", False, Mysystem), """", "")) = True Then
                        Mdata(CoreNum, 16) = 1
                        ' Y skips the key and then 3 more characters, which in text shaped as
                        ' "key":[ are the closing quote, colon and bracket, so Y lands on the
                        ' first list character. X is one past the closing bracket, so X - Y - 1 is
                        ' the list length. An empty list clears the outfitting flag even when
                        ' has_outfitting is true.
                        Y = InStr(Mysystem, AF, CompareMethod.Binary) + Len(AF) + 3
                        X = InStr(Mid(Mysystem, Y), "]", CompareMethod.Binary) + Y
                        Z = Mid(Mysystem, Y, X - Y - 1)
                        If Z = "" Then
                            Mdata(CoreNum, 16) = 0
                            Mdata(CoreNum, 39) = ""
                        Else
                            Mdata(CoreNum, 16) = 1
                            Mdata(CoreNum, 39) = Z
                        End If
                    Else
                        Mdata(CoreNum, 16) = 0
                        Mdata(CoreNum, 39) = ""
                    End If
                    'shipyard
                    AF = "selling_ships"
                    If CBool(Replace(GetSystem("has_shipyard", False, Mysystem), """", "")) = True Then
                        Mdata(CoreNum, 17) = 1
                        ' Unlike modules, the ships value is read through GetSystem as a number
                        ' rather than sliced as a list.
                        Mdata(CoreNum, 21) = CLng(GetSystem("selling_ships", 0L, Mysystem))
                    Else
                        Mdata(CoreNum, 17) = 0
                        Mdata(CoreNum, 21) = 0
                    End If
                    'economy
                    AF = "economies"
                    ' Same slicing as for modules, but here X is the bracket's own position, so X
                    ' - Y is the length. Quotes are removed and the first two comma-separated
                    ' entries become the two economies, with "0" for a missing one. For example,
                    ' "1","4" gives 1 and 4, and an empty list gives 0 and 0.
                    Y = InStr(Mysystem, AF, CompareMethod.Binary) + Len(AF) + 3
                    X = InStr(Mid(Mysystem, Y), "]", CompareMethod.Binary) - 1 + Y
                    Z = Replace(Mid(Mysystem, Y, X - Y), """", "", 1, -1, CompareMethod.Binary)
                    Dim Q As String
                    Dim econ1 As String
                    Dim econ2 As String
                    If Not IsNothing(Z) Then
                        W = Z.Split(CChar(","))
                        Q = W(0)
                        If Q = "" Then
                            econ1 = "0"
                            econ2 = "0"
                        Else
                            econ1 = W(0)
                            If W.Length > 1 Then econ2 = W(1) Else econ2 = "0"
                        End If
                    Else
                        econ1 = "0"
                        econ2 = "0"
                    End If
                    Mdata(CoreNum, 7) = CInt(econ1)
                    Mdata(CoreNum, 8) = CInt(econ2)
                    'Controlling Faction
                    AF = ""
                    ST = "states"
                    Z = ""
                    ' The faction's states text is stored upper-cased only when a controlling
                    ' faction is present; otherwise both fields are blanked.
                    AF = GetSystem("controllingFaction", AF, Mysystem)
                    If AF <> "" Then
                        Mdata(CoreNum, 26) = AF
                        Z = UCase(GetSystem(ST, Z, Mysystem))
                        Mdata(CoreNum, 27) = Z
                    Else
                        Mdata(CoreNum, 26) = ""
                        Mdata(CoreNum, 27) = ""
                    End If
                    'Available Ships
                    Dim XVal As Long = 0
                    For P = 1 To AzPlayerShips
                        If (Ar_PlayerShips(P, 4) = Ar_DBRegMarkets(K, 4) And Ar_PlayerShips(P, 5) = Ar_DBRegMarkets(K, 2)) Then
                            XVal = XVal Or CLng(2 ^ CDbl(Ar_PlayerShips(P, 2)))
                        End If
                    Next
                    Mdata(CoreNum, 19) = XVal
                    'rare goods
                    For H = 1 To AzRares
                        If Ar_DBRares(H, 7) = Ar_DBRegMarkets(K, 38) Then
                            Mdata(CoreNum, 20) = Ar_DBRares(H, 1)
                            Exit For
                        End If
                    Next
                    'prohibited commodities
                    Dim MM As String = "prohibitedCommodities"
                    AF = ""
                    ' Same slicing again. When X is not greater than Y the list is empty and the
                    ' field becomes an empty string.
                    Y = InStr(Mysystem, MM, CompareMethod.Binary) + Len(MM) + 3
                    X = InStr(Mid(Mysystem, Y), "]", CompareMethod.Binary) - 1 + Y
                    If (X > Y) = True Then
                        Z = Replace(Mid(Mysystem, Y, X - Y), """", "", 1, -1, CompareMethod.Binary)
                        Mdata(CoreNum, 37) = Z
                    Else
                        Mdata(CoreNum, 37) = AF
                    End If
                    ' Restates the stamp stored before the copy, so the write-back below keeps it.
                    Mdata(CoreNum, 34) = Ar_DBRegMarkets(K, 34)
                    For M = 1 To UBound(Ar_DBRegMarkets, 2)
                        Ar_DBRegMarkets(K, M) = Mdata(CoreNum, M)
                    Next
                End If
            End If
            ' Runs for every row, skipped or not, so the UI stays responsive and an abort takes
            ' effect after the current row.
            Application.DoEvents()
            ' Leaving the loop still reaches the ready flag below, so an aborted block reports
            ' ready.
            If AbortUpdate = True Then Exit For
            PauseWatch = Now
            TimeTaken = PauseWatch.Subtract(StopWatch)
            ' Elapsed time and row count go into shared counters through interlocked calls, so
            ' simultaneous updates are not lost. Skipped rows are counted too; the row that
            ' triggers an abort is not.
            Threading.Interlocked.Add(ProcTicks, TimeTaken.Ticks)
            Threading.Interlocked.Increment(AzProcessed)
        Next K
        PP_Stations_BlockReady(CoreNum) = True
    End Sub
End Module
