' Refreshes the fourth slice of the relay market table from raw station text, one row at a time.
' The block's row range comes from BR and T, and the last core in use takes every remaining row up
' to AzArr. A row is skipped unless its source's updated_at is newer than the stored one or
' RenewData is set. Otherwise the row is copied into this block's Mdata bucket, rebuilt field by
' field from GetSystem lookups and bracketed lists, and copied back. PP_Station_BlockReady(4) is
' cleared on entry and set on exit, and the shared progress counters are updated with Interlocked
' calls.
Imports System.Data.SQLite

Partial Module MD_Parallel

    Public Sub C32_Relay_Station_Block4()

        Dim ToSys As String
        Dim Now1 As Date
        Dim Now2 As Date
        Dim Ts As TimeSpan
        Dim T As Integer = 4
        ' The block is marked not ready until the loop ends, and it is set back to True at the
        ' end, also after an abort.
        PP_Station_BlockReady(T) = False
        Dim ToLY As Integer
        ' Example: with BR = 250 and AzArr = 1003, this block covers 751 to 1003 when four cores
        ' are in use, and 751 to 1000 when more are in use.
        If UsedCPUCores = T Then ToLY = AzArr Else ToLY = BR * T
        Dim FromLY As Integer = BR * (T - 1) + 1
        Dim value As String


        For X2 = FromLY To ToLY
            Now1 = Now()                                      'Proc Monitoring
            ' StationStr is read zero-based while the market rows are one-based, hence X2 - 1.
            ToSys = StationStr(X2 - 1)
            If IsNothing(ToSys) = False Then
                NoUpdate(T) = False
                'First check if there is any change - if no just read the old data
                Dim LastUpdate As Integer = Ar_RelayRegMarkets(X2, 34)
                Dim ChUpdate As String = "updated_at"
                Dim defUpdate As Integer = 0
                defUpdate = GetSystem(ChUpdate, defUpdate, ToSys, "")
                ' Column 34 holds the last seen updated_at. Source data that is equal or older
                ' skips the row unless RenewData forces a rebuild. A newer value is stored first,
                ' so it is carried through the bucket copy below.
                If LastUpdate >= defUpdate And RenewData = False Then
                    NoUpdate(T) = True
                Else                                        'Need to change
                    Ar_RelayRegMarkets(X2, 34) = defUpdate
                End If

                If NoUpdate(T) = False Then
                    '34 members, 38 is the pointer to Rares
                    'Update Bucket:
                    For X3 = 1 To UBound(Ar_RelayRegMarkets, 2)
                        ' Mdata row T is this block's scratch bucket. Seeding it from the whole
                        ' row keeps every column that the steps below do not rewrite.
                        Mdata(T, X3) = Ar_RelayRegMarkets(X2, X3)
                    Next
                    ' This is raised whenever a row is rebuilt, and nothing here clears it.
                    DoUpdate = True

                    '28       'Station field data:
                    Dim ChNewsHeadline As String = "government" & Chr(34)
                    Dim defNewsHeadline As String = ""
                    defNewsHeadline = GetSystem(ChNewsHeadline, defNewsHeadline, ToSys, "")
                    Mdata(T, 28) = defNewsHeadline

                    Dim Chlong As String = "allegiance"
                    Dim deflong As Integer = 0
                    deflong = GetSystem(Chlong, deflong, ToSys, "")
                    Mdata(T, 6) = deflong           '6    'System field data

                    'Fleetcarriers don't have a type, so we set it again to 0, if it is not set
                    If Mdata(T, 12) = 0 Then
                        Dim ChNewsHeadline3 As String = "type"
                        Dim defNewsHeadline3 As Integer = 0
                        defNewsHeadline3 = GetSystem(ChNewsHeadline3, defNewsHeadline3, ToSys, "")
                        Mdata(T, 12) = defNewsHeadline3
                    End If

                    Chlong = "has_blackmarket"
                    Dim defbool As Boolean = False
                    ' The quote-stripped text is converted implicitly to Boolean, so it must read
                    ' True or False. The same pattern is used for each has_ flag below, mapped to
                    ' 1 or 0.
                    defbool = Replace(GetSystem(Chlong, defbool, ToSys, ""), Chr(34), "")
                    If defbool = True Then Mdata(T, 18) = 1 Else Mdata(T, 18) = 0

                    Chlong = "has_refuel"
                    defbool = False
                    defbool = Replace(GetSystem(Chlong, defbool, ToSys, ""), Chr(34), "")
                    If defbool = True Then Mdata(T, 13) = 1 Else Mdata(T, 13) = 0

                    Chlong = "has_rearm"
                    defbool = False
                    defbool = Replace(GetSystem(Chlong, defbool, ToSys, ""), Chr(34), "")
                    If defbool = True Then Mdata(T, 15) = 1 Else Mdata(T, 15) = 0

                    Chlong = "has_repair"
                    defbool = False
                    defbool = Replace(GetSystem(Chlong, defbool, ToSys, ""), Chr(34), "")
                    If defbool = True Then Mdata(T, 14) = 1 Else Mdata(T, 14) = 0

                    Chlong = "has_material_trader"
                    defbool = False
                    defbool = Replace(GetSystem(Chlong, defbool, ToSys, ""), Chr(34), "")
                    If defbool = True Then Mdata(T, 36) = 1 Else Mdata(T, 36) = 0

                    Chlong = "has_technology_broker"
                    defbool = False
                    defbool = Replace(GetSystem(Chlong, defbool, ToSys, ""), Chr(34), "")
                    If defbool = True Then Mdata(T, 35) = 1 Else Mdata(T, 35) = 0

                    Chlong = "has_interstellar_factors"
                    defbool = False
                    defbool = Replace(GetSystem(Chlong, defbool, ToSys, ""), Chr(34), "")
                    If defbool = True Then Mdata(T, 31) = 1 Else Mdata(T, 31) = 0

                    'has_outfitting is only part of the dataset if there is an actual outfitting, separate the list:
                    Chlong = "has_outfitting"
                    defbool = False
                    Dim Chlong2 As String = "selling_modules"
                    defbool = Replace(GetSystem(Chlong, defbool, ToSys, ""), Chr(34), "")
                    If defbool = True Then
                        Mdata(T, 16) = 1
                        ' s points three characters past the key name, at the start of the list
                        ' text. e is one past the first following ']', so value2 is everything
                        ' before it. Example: with '12,34]' at s, InStr gives 6, e = s + 6, and
                        ' value2 is '12,34'. With ']' at s, value2 is empty and column 16 is reset
                        ' to 0.
                        Dim s As Integer = InStr(ToSys, Chlong2) + Len(Chlong2) + 3
                        Dim e As Integer = InStr(Mid(ToSys, s), "]") + s
                        Dim value2 As String = Mid(ToSys, s, e - s - 1)
                        If value2 = "" Then
                            Mdata(T, 16) = 0
                            Mdata(T, 39) = ""
                        Else
                            Mdata(T, 16) = 1
                            Mdata(T, 39) = value2
                        End If
                    Else
                        Mdata(T, 16) = 0
                        Mdata(T, 39) = ""
                    End If

                    'Get has_shipyard twice, because the registry only shows it, if the shipyard exists and the list of ships itself, if there are any
                    Chlong = "has_shipyard"
                    defbool = False
                    Dim Chlong3 As String = "selling_ships"
                    Dim deflong3 As Long = 0

                    defbool = Replace(GetSystem(Chlong, defbool, ToSys, ""), Chr(34), "")
                    If defbool = True Then
                        Mdata(T, 17) = 1
                        ' The ship value is only read when has_shipyard is true; otherwise both
                        ' columns are zeroed.
                        deflong3 = GetSystem(Chlong3, deflong3, ToSys, "")
                        Mdata(T, 21) = deflong3
                    Else
                        Mdata(T, 17) = 0
                        Mdata(T, 21) = 0
                    End If


                    ' Get the state of the bits here for later use:
                    Dim case2 As String = "economies"
                    ' This uses the same bracket extraction as for modules, but e2 already
                    ' excludes the ']'. Example: "3","7"] becomes 3,7, which puts 3 in column 7
                    ' and 7 in column 8. A single entry leaves column 8 at 0, and an empty list
                    ' gives 0 for both.
                    Dim s2 As Integer = InStr(ToSys, case2) + Len(case2) + 3
                    Dim e2 As Integer = InStr(Mid(ToSys, s2), "]") - 1 + s2
                    Dim value4 As String = Replace(Mid(ToSys, s2, e2 - s2), Chr(34), "")

                    Dim s3 As String
                    Dim e3 As String
                    If IsNothing(value4) = False Then
                        Dim arr3 = value4.Split(","c)
                        If arr3(0) = "" Then
                            s3 = "0"
                            e3 = "0"
                        Else
                            s3 = arr3(0)
                            If arr3.Length > 1 Then e3 = arr3(1) Else e3 = "0"
                        End If
                    Else
                        s3 = "0"
                        e3 = "0"
                    End If
                    ' CInt throws if an entry is not numeric text.
                    Mdata(T, 7) = CInt(s3)
                    Mdata(T, 8) = CInt(e3)

                    'Controlling System data
                    Dim ChFact As String             '     'Factions System field data
                    Dim faction As String = ""
                    Dim case3 As String
                    Dim status As String = ""
                    ChFact = "controllingFaction"
                    case3 = "states"
                    faction = GetSystem(ChFact, faction, ToSys, "")
                    ' States are only read, and uppercased, when a controlling faction exists;
                    ' otherwise both columns are cleared.
                    If faction <> "" Then
                        Mdata(T, 26) = faction
                        status = UCase(GetSystem(case3, status, ToSys, ""))
                        Mdata(T, 27) = status

                    Else
                        Mdata(T, 26) = ""
                        Mdata(T, 27) = ""
                    End If


                    'Markets SubData:
                    '19
                    Dim d3 As Object = 0
                    ' This builds a bitmask of player ships whose columns 4 and 5 match this row's
                    ' columns 4 and 2, setting bit Ar_PlayerShips(X, 2) for each match. Example:
                    ' matches with values 1 and 3 give 2 + 8 = 10.
                    For X = 1 To AzPlayerShips
                        If Ar_PlayerShips(X, 4) = Ar_RelayRegMarkets(X2, 4) And Ar_PlayerShips(X, 5) = Ar_RelayRegMarkets(X2, 2) Then
                            d3 = d3 Or CLng(2 ^ Ar_PlayerShips(X, 2))
                        End If
                    Next
                    Mdata(T, 19) = d3

                    '20 Rares
                    For i0 = 1 To AzRares
                        ' The first rare whose column 8 equals the row's column 38 wins. With no
                        ' match, column 20 keeps the value copied from the row.
                        If Ar_DBRares(i0, 8) = Ar_RelayRegMarkets(X2, 38) Then
                            Mdata(T, 20) = Ar_DBRares(i0, 1)
                            Exit For
                        End If
                    Next

                    Dim chcomm As String = "prohibitedCommodities"
                    Dim case1 As String = ""
                    Dim s1 As Integer = InStr(ToSys, chcomm) + Len(chcomm) + 3
                    Dim e1 As Integer = InStr(Mid(ToSys, s1), "]") - 1 + s1
                    ' e1 > s1 holds only when the list has at least one character, so an empty
                    ' list stores an empty string.
                    If e1 > s1 Then
                        value = Replace(Mid(ToSys, s1, e1 - s1), Chr(34), "")
                        Mdata(T, 37) = value
                    Else
                        Mdata(T, 37) = case1
                    End If

                    '34 Last update to transfer storage field for last processing:
                    Mdata(T, 34) = Ar_RelayRegMarkets(X2, 34)
                    ' The rebuilt bucket is written back over the row, including the new
                    ' updated_at in column 34.
                    For x = 1 To UBound(Ar_RelayRegMarkets, 2)
                        Ar_RelayRegMarkets(X2, x) = Mdata(T, x)
                    Next

                End If
            End If
            ' An abort leaves the loop before this row's timing and count are recorded.
            If AbortUpdate Then Exit For
            Now2 = Now()
            Ts = Now2.Subtract(Now1)
            ' Interlocked keeps the shared tick and row totals consistent when several blocks add
            ' to them at once. Rows with no station text are counted too.
            Threading.Interlocked.Add(ProcTicks, Ts.Ticks)
            Threading.Interlocked.Increment(AzProcessed)

        Next
        PP_Station_BlockReady(T) = True

    End Sub

End Module
