' Refreshes one block of rows in the station market table from per-station JSON text, running as
' block 11 of a row range split into chunks of BR rows. Each row's text comes from
' StationStr(index - 1) and its stored values from row index of Ar_DBRegMarkets. A row is rebuilt
' only when its updated_at value is newer than the one stored in column 34, or when RenewData is
' set. A rebuilt row is copied into this thread's Mdata row, overwritten field by field there, and
' then copied back. PP_Station_BlockReady(11) is False while the block runs and True when it ends,
' and ProcTicks and AzProcessed are progress counters shared between threads.
Imports System.Data.SQLite
Imports System.Threading
Imports System.Math
Imports Newtonsoft.Json
Imports System.Windows.Forms.VisualStyles.VisualStyleElement

Partial Module MD_Parallel
    Public Sub C32_Station_Block11()
        Dim index, SystemAddress, PlanetID As Integer
        Dim InfoBuyStart, InfoBuyEnd As Integer
        Dim InfoSellStart, InfoSellEnd As Integer
        Dim InBuy, OutBuy As Boolean
        Dim TInfo1, TInfo2, TInfo3, TInfoX1, TInfoX2 As String
        Dim Name As String
        Dim d1, d2 As Date
        Dim Diff1 As TimeSpan
        ' Thread selects this block's row range and its own slots in PP_Station_BlockReady,
        ' NoUpdate and Mdata.
        Dim Thread As Integer = 11
        Dim Dummy As Object
        Dim Start As Integer
        Dim Stop1 As Integer
        Dim DBStation As String
        Dim AllegTemp As String()
        Dim Allegiance As Integer
        Dim Blackmarket As Boolean
        Dim Refuel As Boolean
        Dim Rearm As Boolean
        Dim Repair As Boolean
        Dim Material As Boolean
        Dim Technology As Boolean
        Dim Economies As String
        Dim InfEcon As Integer
        Dim OutEcon As Integer

        PP_Station_BlockReady(Thread) = False

        ' Despite their names, Stop1 is the lower bound and Start the upper bound. With BR = 250,
        ' rows run from 2501 to 2750. When this is the last used core, the block runs on to AzArr
        ' so that it takes up the remaining rows.
        If UsedCPUCores = Thread Then
            Start = AzArr
        Else
            Start = (BR * Thread)
        End If

        Stop1 = BR * (Thread - 1) + 1

        For index = Stop1 To Start

            d1 = Now

            ' StationStr is zero-based, while rows of Ar_DBRegMarkets start at 1.
            DBStation = StationStr(index - 1)

            If Not IsNothing(DBStation) Then

                NoUpdate(Thread) = False

                ' Column 34 holds the last updated_at value seen. If the stored value is equal or
                ' newer and RenewData is off, the row is left untouched. Otherwise the new value
                ' is stored right away.
                SystemAddress = Ar_DBRegMarkets(index, 34)
                Name = "updated_at"
                Allegiance = 0
                Allegiance = GetSystem(Name, Allegiance, DBStation, "")
                If SystemAddress >= Allegiance And Not RenewData Then
                    NoUpdate(Thread) = True
                Else
                    Ar_DBRegMarkets(index, 34) = Allegiance
                End If
                If Not NoUpdate(Thread) Then

                    ' The whole row is copied first, so columns this routine does not set keep
                    ' their current values when the row is written back.
                    For i = 1 To UBound(Ar_DBRegMarkets, 2)
                        Mdata(Thread, i) = Ar_DBRegMarkets(index, i)
                    Next

                    ' DoUpdate is only ever set here, never cleared, so it stays True once any row
                    ' in this block changes.
                    DoUpdate = True

                    Name = "government" & Chr(34)
                    TInfo1 = ""
                    TInfo1 = GetSystem(Name, TInfo1, DBStation, "")
                    Mdata(Thread, 28) = TInfo1

                    Name = "allegiance"
                    Allegiance = 0
                    Allegiance = GetSystem(Name, Allegiance, DBStation, "")
                    Mdata(Thread, 6) = Allegiance

                    ' The station type is fetched only while column 12 is still 0, so a type that
                    ' is already known is kept.
                    If Mdata(Thread, 12) = 0 Then
                        'Station Type
                        Name = "type"
                        Dim [Type] As Integer
                        [Type] = 0
                        [Type] = GetSystem(Name, [Type], DBStation, "")
                        Mdata(Thread, 12) = [Type]
                    End If

                    Name = "has_blackmarket"
                    Blackmarket = False
                    ' Quotes are stripped and the text is converted implicitly to Boolean. Text
                    ' other than a boolean literal, such as an empty string, raises
                    ' InvalidCastException. Column 18 stores the result as 1 or 0, as do columns
                    ' 13, 15, 14, 36, 35 and 31 below.
                    Blackmarket = Replace(GetSystem(Name, Blackmarket, DBStation, ""), Chr(34), "")
                    If Blackmarket Then
                        Mdata(Thread, 18) = 1
                    Else
                        Mdata(Thread, 18) = 0
                    End If

                    Name = "has_refuel"
                    Refuel = False
                    Refuel = Replace(GetSystem(Name, Refuel, DBStation, ""), Chr(34), "")
                    If Refuel Then
                        Mdata(Thread, 13) = 1
                    Else
                        Mdata(Thread, 13) = 0
                    End If

                    Name = "has_rearm"
                    Rearm = False
                    Rearm = Replace(GetSystem(Name, Rearm, DBStation, ""), Chr(34), "")
                    If Rearm Then
                        Mdata(Thread, 15) = 1
                    Else
                        Mdata(Thread, 15) = 0
                    End If

                    Name = "has_repair"
                    Repair = False
                    Repair = Replace(GetSystem(Name, Repair, DBStation, ""), Chr(34), "")
                    If Repair Then
                        Mdata(Thread, 14) = 1
                    Else
                        Mdata(Thread, 14) = 0
                    End If

                    Name = "has_material_trader"
                    Material = False
                    Material = Replace(GetSystem(Name, Material, DBStation, ""), Chr(34), "")
                    If Material Then
                        Mdata(Thread, 36) = 1
                    Else
                        Mdata(Thread, 36) = 0
                    End If

                    Name = "has_technology_broker"
                    Technology = False
                    Technology = Replace(GetSystem(Name, Technology, DBStation, ""), Chr(34), "")
                    If Technology Then
                        Mdata(Thread, 35) = 1
                    Else
                        Mdata(Thread, 35) = 0
                    End If

                    Name = "has_interstellar_factors"
                    ' The Technology variable is reused here. Interstellar factors go to column
                    ' 31.
                    Technology = False
                    Technology = Replace(GetSystem(Name, Technology, DBStation, ""), Chr(34), "")
                    If Technology Then
                        Mdata(Thread, 31) = 1
                    Else
                        Mdata(Thread, 31) = 0
                    End If


                    Dim Outfitting As Boolean
                    Dim OutfitSelling As Boolean
                    Name = "has_outfitting"
                    Outfitting = False
                    Dim OutfitName As String
                    Outfitting = Replace(GetSystem(Name, Outfitting, DBStation, ""), Chr(34), "")
                    OutfitName = "selling_modules"
                    If Outfitting Then
                        Mdata(Thread, 16) = 1
                        ' The +3 skips the closing quote, colon and opening bracket after the key.
                        ' For "selling_modules":[5,7] with the key starting at position 2,
                        ' InfoBuyStart = 2 + 15 + 3 = 20, ']' is the 4th character of the
                        ' remaining text, InfoBuyEnd = 24, and the length taken is 24 - 20 - 1 =
                        ' 3, which gives "5,7".
                        InfoBuyStart = InStr(DBStation, OutfitName) + Len(OutfitName) + 3
                        InfoBuyEnd = InStr(Mid(DBStation, InfoBuyStart), "]") + InfoBuyStart
                        TInfo1 = Mid(DBStation, InfoBuyStart, InfoBuyEnd - InfoBuyStart - 1)
                        ' An empty list "[]" gives a length of 0. The outfitting flag is then
                        ' cleared even though has_outfitting was true. Column 39 keeps the list
                        ' text with its quotes.
                        If TInfo1 = "" Then
                            Mdata(Thread, 16) = 0
                            Mdata(Thread, 39) = ""
                        Else
                            Mdata(Thread, 16) = 1
                            Mdata(Thread, 39) = TInfo1
                        End If
                    Else
                        Mdata(Thread, 16) = 0
                        Mdata(Thread, 39) = ""

                    End If

                    Name = "has_shipyard"
                    OutfitSelling = False
                    OutfitName = "selling_ships"
                    Dim IDEx As Long = 0
                    OutfitSelling = Replace(GetSystem(Name, OutfitSelling, DBStation, ""), Chr(34), "")
                    If OutfitSelling Then
                        Mdata(Thread, 17) = 1
                        IDEx = GetSystem(OutfitName, IDEx, DBStation, "")
                        Mdata(Thread, 21) = IDEx
                    Else
                        Mdata(Thread, 17) = 0
                        Mdata(Thread, 21) = 0

                    End If

                    Dim Economy As String

                    Economy = "economies"
                    ' This extraction subtracts 1 at InfoBuyEnd rather than in the length, so
                    ' InfoBuyEnd is the position of ']'. The same substring results.
                    InfoBuyStart = InStr(DBStation, Economy) + Len(Economy) + 3
                    InfoBuyEnd = InStr(Mid(DBStation, InfoBuyStart), "]") - 1 + InfoBuyStart
                    Economies = Replace(Mid(DBStation, InfoBuyStart, InfoBuyEnd - InfoBuyStart), Chr(34), "")
                    If Not IsNothing(Economies) Then
                        AllegTemp = Economies.Split(",")
                        ' For "economies":["3","5"], the stripped text "3,5" gives 3 and 5. An
                        ' empty list splits into one empty element, so both columns get "0". A
                        ' single economy sets the second one to "0".
                        If AllegTemp(0) = "" Then
                            TInfoX1 = "0"
                            TInfoX2 = "0"
                        Else
                            TInfoX1 = AllegTemp(0)
                            If AllegTemp.Length > 1 Then
                                TInfoX2 = AllegTemp(1)
                            Else
                                TInfoX2 = "0"
                            End If
                        End If
                    Else
                        TInfoX1 = "0"
                        TInfoX2 = "0"
                    End If


                    ' CInt raises an exception if an economy entry is not numeric.
                    Mdata(Thread, 7) = CInt(TInfoX1)
                    Mdata(Thread, 8) = CInt(TInfoX2)

                    Name = "controllingFaction"
                    TInfoX1 = ""
                    Economy = "states"
                    TInfoX2 = ""
                    TInfoX1 = GetSystem(Name, TInfoX1, DBStation, "")
                    ' The states value is read and uppercased only when a controlling faction is
                    ' present. Otherwise both columns 26 and 27 are cleared.
                    If TInfoX1 <> "" Then
                        Mdata(Thread, 26) = TInfoX1
                        TInfoX2 = UCase(GetSystem(Economy, TInfoX2, DBStation, ""))
                        Mdata(Thread, 27) = TInfoX2
                    Else
                        Mdata(Thread, 26) = ""
                        Mdata(Thread, 27) = ""

                    End If
                    Dummy = 0
                    ' Each matching player ship sets 2 to the power of its column 2 value. Ships
                    ' with values 0 and 3 give 1 + 8 = 9.
                    For k = 1 To AzPlayerShips
                        ' A ship matches when its columns 4 and 5 equal the market's columns 4 and
                        ' 2. The exponent must stay between 0 and 62, or CLng overflows.
                        If Ar_PlayerShips(k, 4) = Ar_DBRegMarkets(index, 4) And
                            Ar_PlayerShips(k, 5) = Ar_DBRegMarkets(index, 2) Then
                            Dummy = Dummy Or CLng(2 ^ CDbl(Ar_PlayerShips(k, 2)))
                        End If

                    Next
                    Mdata(Thread, 19) = Dummy
                    ' The first rare whose column 8 equals the market's column 38 sets column 20.
                    ' If none matches, column 20 keeps its copied value.
                    For j = 1 To AzRares
                        If Ar_DBRares(j, 8) = Ar_DBRegMarkets(index, 38) Then
                            Mdata(Thread, 20) = Ar_DBRares(j, 1)
                            Exit For
                        End If
                    Next

                    Dim TInfo4 As String
                    TInfo4 = "prohibitedCommodities"
                    TInfo2 = ""
                    InfoBuyStart = InStr(DBStation, TInfo4) + Len(TInfo4) + 3
                    InfoBuyEnd = InStr(Mid(DBStation, InfoBuyStart), "]") - 1 + InfoBuyStart
                    ' InfoBuyEnd > InfoBuyStart only when the list holds at least one character.
                    ' An empty list stores "" in column 37.
                    If InfoBuyEnd > InfoBuyStart Then
                        TInfo1 = Replace(Mid(DBStation, InfoBuyStart, InfoBuyEnd - InfoBuyStart), Chr(34), "")
                        Mdata(Thread, 37) = TInfo1
                    Else
                        Mdata(Thread, 37) = TInfo2
                    End If
                    ' The table already holds the new updated_at value at this point, so column 34
                    ' is written back unchanged.
                    Mdata(Thread, 34) = Ar_DBRegMarkets(index, 34)

                    ' Copying back publishes all of the row's changes to the shared table in one
                    ' pass at the end.
                    For i = 1 To UBound(Ar_DBRegMarkets, 2)
                        Ar_DBRegMarkets(index, i) = Mdata(Thread, i)
                    Next

                End If
            End If


            ' The abort flag is checked after every row, including rows that were skipped. Exiting
            ' here skips timing for the current row but still reaches the ready flag.
            If AbortUpdate Then Exit For

            d2 = Now

            Diff1 = d2.Subtract(d1)

            ' Interlocked keeps concurrent additions from other threads from being lost. Every
            ' index in the range is counted, whether it was rebuilt, skipped or empty.
            Threading.Interlocked.Add(ProcTicks, Diff1.Ticks)
            Threading.Interlocked.Increment(AzProcessed)

        Next


        ' The ready flag is set True both after a full pass and after an abort.
        PP_Station_BlockReady(Thread) = True
        Exit Sub


    End Sub
End Module
