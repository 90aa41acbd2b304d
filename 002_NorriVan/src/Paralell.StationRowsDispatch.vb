' Updates the market rows in Ar_DBRegMarkets from per-station JSON text in StationStr, split
' across parallel workers. PP_Stations starts up to 32 block methods on thread-pool threads
' through delegate BeginInvoke, then waits on the UI thread until each started block sets its
' PP_Stations_BlockReady flag. Each block works on one contiguous range of rows, using its own
' Mdata row and NoUpdate entry, which are both indexed by its core number. The blocks share the
' AzProcessed and ProcTicks counters through Interlocked calls, and they all read the AbortUpdate
' flag.
Imports Newtonsoft.Json

Partial Module Paralell

    ''' <summary>
    ''' Block 1 always starts, and block N starts only when pCores is at least N, so pCores of 4
    ''' starts blocks 1 to 4.
    ''' </summary>
    Public Sub PP_Stations(pCores As Integer) 'PARALELL PROCESSING
        Dim MyI As Integer

        'dispatch threading blocks
        Call (New Action(AddressOf C32_Station_Block1)).BeginInvoke(Nothing, Nothing)
        If pCores > 1 Then Call (New Action(AddressOf C32_Station_Block2)).BeginInvoke(Nothing, Nothing)
        If pCores > 2 Then Call (New Action(AddressOf C32_Station_Block3)).BeginInvoke(Nothing, Nothing)
        If pCores > 3 Then Call (New Action(AddressOf C32_Station_Block4)).BeginInvoke(Nothing, Nothing)
        If pCores > 4 Then Call (New Action(AddressOf C32_Station_Block5)).BeginInvoke(Nothing, Nothing)
        If pCores > 5 Then Call (New Action(AddressOf C32_Station_Block6)).BeginInvoke(Nothing, Nothing)
        If pCores > 6 Then Call (New Action(AddressOf C32_Station_Block7)).BeginInvoke(Nothing, Nothing)
        If pCores > 7 Then Call (New Action(AddressOf C32_Station_Block8)).BeginInvoke(Nothing, Nothing)
        If pCores > 8 Then Call (New Action(AddressOf C32_Station_Block9)).BeginInvoke(Nothing, Nothing)
        If pCores > 9 Then Call (New Action(AddressOf C32_Station_Block10)).BeginInvoke(Nothing, Nothing)
        If pCores > 10 Then Call (New Action(AddressOf C32_Station_Block11)).BeginInvoke(Nothing, Nothing)
        If pCores > 11 Then Call (New Action(AddressOf C32_Station_Block12)).BeginInvoke(Nothing, Nothing)
        If pCores > 12 Then Call (New Action(AddressOf C32_Station_Block13)).BeginInvoke(Nothing, Nothing)
        If pCores > 13 Then Call (New Action(AddressOf C32_Station_Block14)).BeginInvoke(Nothing, Nothing)
        If pCores > 14 Then Call (New Action(AddressOf C32_Station_Block15)).BeginInvoke(Nothing, Nothing)
        If pCores > 15 Then Call (New Action(AddressOf C32_Station_Block16)).BeginInvoke(Nothing, Nothing)
        If pCores > 16 Then Call (New Action(AddressOf C32_Station_Block17)).BeginInvoke(Nothing, Nothing)
        If pCores > 17 Then Call (New Action(AddressOf C32_Station_Block18)).BeginInvoke(Nothing, Nothing)
        If pCores > 18 Then Call (New Action(AddressOf C32_Station_Block19)).BeginInvoke(Nothing, Nothing)
        If pCores > 19 Then Call (New Action(AddressOf C32_Station_Block20)).BeginInvoke(Nothing, Nothing)
        If pCores > 20 Then Call (New Action(AddressOf C32_Station_Block21)).BeginInvoke(Nothing, Nothing)
        If pCores > 21 Then Call (New Action(AddressOf C32_Station_Block22)).BeginInvoke(Nothing, Nothing)
        If pCores > 22 Then Call (New Action(AddressOf C32_Station_Block23)).BeginInvoke(Nothing, Nothing)
        If pCores > 23 Then Call (New Action(AddressOf C32_Station_Block24)).BeginInvoke(Nothing, Nothing)
        If pCores > 24 Then Call (New Action(AddressOf C32_Station_Block25)).BeginInvoke(Nothing, Nothing)
        If pCores > 25 Then Call (New Action(AddressOf C32_Station_Block26)).BeginInvoke(Nothing, Nothing)
        If pCores > 26 Then Call (New Action(AddressOf C32_Station_Block27)).BeginInvoke(Nothing, Nothing)
        If pCores > 27 Then Call (New Action(AddressOf C32_Station_Block28)).BeginInvoke(Nothing, Nothing)
        If pCores > 28 Then Call (New Action(AddressOf C32_Station_Block29)).BeginInvoke(Nothing, Nothing)
        If pCores > 29 Then Call (New Action(AddressOf C32_Station_Block30)).BeginInvoke(Nothing, Nothing)
        If pCores > 30 Then Call (New Action(AddressOf C32_Station_Block31)).BeginInvoke(Nothing, Nothing)
        If pCores > 31 Then Call (New Action(AddressOf C32_Station_Block32)).BeginInvoke(Nothing, Nothing)

        ' Waits on the flags in order 1 to pCores. DoEvents keeps the form responsive while it
        ' polls, and each flag is reset to False once it has been seen.
        For MyI = 1 To pCores
            Do Until PP_Stations_BlockReady(MyI) = True
                ' Progress is AzProcessed / AzDBRegMarkets * 100; for example, 250 of 1000 rows
                ' shows 25%. A result such as 33.3333 keeps its fraction, because CStr formats the
                ' Double as it is.
                Launch.Tray.Text = "Updating stations..." + CStr(Launch.AzProcessed / Launch.AzDBRegMarkets * 100) + "%"
                System.Windows.Forms.Application.DoEvents()
            Loop
            PP_Stations_BlockReady(MyI) = False
        Next MyI
    End Sub
    Public Sub C32_Station_Block1()
        Dim CoreNumber As Integer
        Dim StartDate As DateTime
        Dim EndDate As DateTime
        Dim ThisTimeSpan As TimeSpan
        Dim ii As Integer
        Dim StartBracket As Integer
        Dim EndBracket As Integer
        Dim Temp As String
        Dim X() As String
        Dim MyMax As Integer
        Dim MyCount As Integer


        ' CoreNumber selects this worker's Mdata row, its NoUpdate entry and its ready flag.
        CoreNumber = 1
        PP_Stations_BlockReady(CoreNumber) = False
        ' The block whose number equals UsedCPUCores runs to AzDBRegMarkets so that leftover rows
        ' are covered, while the other blocks stop at BR * CoreNumber. For example, with BR of
        ' 250, block 2 covers rows 251 to 500.
        If UsedCPUCores = CoreNumber Then
            MyMax = AzDBRegMarkets
        Else
            MyMax = BR * CoreNumber
        End If
        ' Rows start at 1, but StationStr starts at 0, so row ii reads StationStr(ii - 1).
        For ii = BR * (CoreNumber - 1) + 1 To MyMax
            StartDate = Now
            Dim StationStri As String = StationStr(ii - 1)
            ' Rows without JSON text are skipped, but they are still timed and counted in
            ' AzProcessed below.
            If Not IsNothing(StationStri) Then
                NoUpdate(CoreNumber) = False
                Dim LastUpdate As Integer = Ar_DBRegMarkets(ii, 34)
                Dim NewUpdate As Integer = 0
                NewUpdate = GetSystem("updated_at", NewUpdate, StationStri)
                ' An equal or older updated_at skips the row. A newer value is stored in column 34
                ' first, so it survives the copy and write-back.
                If LastUpdate >= NewUpdate Then
                    NoUpdate(CoreNumber) = True
                Else
                    Ar_DBRegMarkets(ii, 34) = NewUpdate 'place back updated at value to compare
                End If
                If NoUpdate(CoreNumber) = False Then
                    Dim PECP1 As String
                    Dim PECP2 As String
                    ' The whole row is copied into Mdata so that columns not set below keep their
                    ' old values when the row is written back in full.
                    For MyCount = 1 To UBound(Ar_DBRegMarkets, 2)
                        Mdata(CoreNumber, MyCount) = Ar_DBRegMarkets(ii, MyCount)
                    Next
                    DoUpdate = True
                    'consolidate data from json to mdata:
                    Mdata(CoreNumber, 28) = GetSystem("government" + Chr(34), "", StationStri)
                    Mdata(CoreNumber, 6) = CInt(GetSystem("allegiance", 0, StationStri))
                    ' The station type is filled from the JSON only while column 12 is still 0, so
                    ' a type that is already stored is kept.
                    If Mdata(CoreNumber, 12) = 0 Then Mdata(CoreNumber, 12) = CInt(GetSystem("type", 0, StationStri))
                    ' Quote characters are stripped, and If converts the text to Boolean, so
                    ' "true" and "false" work, while other text raises an InvalidCastException.
                    If Replace(GetSystem("has_blackmarket", False, StationStri), Chr(34), "") Then
                        Mdata(CoreNumber, 18) = 1
                    Else
                        Mdata(CoreNumber, 18) = 0
                    End If
                    If Replace(GetSystem("has_refuel", False, StationStri), Chr(34), "") Then
                        Mdata(CoreNumber, 13) = 1
                    Else
                        Mdata(CoreNumber, 13) = 0
                    End If
                    If Replace(GetSystem("has_rearm", False, StationStri), Chr(34), "") Then
                        Mdata(CoreNumber, 15) = 1
                    Else
                        Mdata(CoreNumber, 15) = 0
                    End If
                    If Replace(GetSystem("has_repair", False, StationStri), Chr(34), "") Then
                        Mdata(CoreNumber, 14) = 1
                    Else
                        Mdata(CoreNumber, 14) = 0
                    End If
                    If Replace(GetSystem("has_material_trader", False, StationStri), Chr(34), "") Then
                        Mdata(CoreNumber, 36) = 1
                    Else
                        Mdata(CoreNumber, 36) = 0
                    End If
                    If Replace(GetSystem("has_technology_broker", False, StationStri), Chr(34), "") Then
                        Mdata(CoreNumber, 35) = 1
                    Else
                        Mdata(CoreNumber, 35) = 0
                    End If
                    If Replace(GetSystem("has_interstellar_factors", False, StationStri), Chr(34), "") Then
                        Mdata(CoreNumber, 31) = 1
                    Else
                        Mdata(CoreNumber, 31) = 0
                    End If
                    If Replace(GetSystem("has_outfitting", False, StationStri), Chr(34), "") Then
                        Mdata(CoreNumber, 16) = 1
                        'snip out text between selling modules [...] to find modules for sale if we need it like for the broker
                        Dim aPos1 As Integer = InStr(StationStri, "selling_modules") + Len("selling_modules") + 3
                        Dim aPos2 As Integer = InStr(Mid(StationStri, aPos1), "]") + aPos1
                        Dim Temp2 As String = Mid(StationStri, aPos1, aPos2 - aPos1 - 1)
                        ' An empty module list clears the outfitting flag even when has_outfitting
                        ' was true.
                        If Temp2 = "" Then
                            Mdata(CoreNumber, 16) = 0
                            Mdata(CoreNumber, 39) = "" 'no outfitting = no items
                        Else
                            Mdata(CoreNumber, 16) = 1
                            Mdata(CoreNumber, 39) = Temp2
                        End If
                    Else
                        Mdata(CoreNumber, 16) = 0
                        Mdata(CoreNumber, 39) = ""
                    End If

                    ' The shipyard flag uses the same text-to-Boolean conversion, and the
                    ' selling_ships value is stored as a Long in column 21.
                    Dim MyShipTemp As Boolean = Replace(GetSystem("has_shipyard", False, StationStri), Chr(34), "")
                    Dim MyShips As Long = 0
                    If MyShipTemp Then
                        Mdata(CoreNumber, 17) = 1
                        MyShips = GetSystem("selling_ships", MyShips, StationStri)
                        Mdata(CoreNumber, 21) = MyShips
                    Else
                        Mdata(CoreNumber, 17) = 0
                        Mdata(CoreNumber, 21) = 0
                    End If
                    'snip out text between economies [...]
                    Dim aPosn1 As Integer = InStr(StationStri, "economies") + Len("economies") + 3
                    ' The -1 is applied here to the end position instead of to the length, which
                    ' gives the same span: the text between the bracket and the first "]".
                    Dim aPosn2 As Integer = InStr(Mid(StationStri, aPosn1), "]") - 1 + aPosn1
                    Dim TempEconomy As String = Replace(Mid(StationStri, aPosn1, aPosn2 - aPosn1), Chr(34), "")
                    If Not IsNothing(TempEconomy) Then
                        X = TempEconomy.Split(",")
                        ' An empty list splits into a single empty element, so both economies
                        ' become 0. For example, a list of 1,4 gives column 7 = 1 and column 8 =
                        ' 4, and a single entry sets column 8 to 0. CInt throws on a non-numeric
                        ' entry.
                        If X(0) = "" Then '(if it is a starmap object with no information, then default to zero)
                            PECP1 = "0"
                            PECP2 = "0"
                        Else
                            PECP1 = X(0)
                            If X.Length > 1 Then PECP2 = X(1) Else PECP2 = "0"
                        End If
                    Else
                        PECP1 = "0"
                        PECP2 = "0"
                    End If
                    Mdata(CoreNumber, 7) = CInt(PECP1)
                    Mdata(CoreNumber, 8) = CInt(PECP2)
                    Dim cstring = "controllingFaction"
                    Dim sstring = "states"
                    Dim Cresult = ""
                    Dim Sresult = ""
                    Cresult = GetSystem(cstring, Cresult, StationStri)
                    ' States are read only when a controlling faction is present, and they are
                    ' upper-cased. Without a faction, columns 26 and 27 are cleared.
                    If Cresult <> "" Then
                        Mdata(CoreNumber, 26) = Cresult
                        Sresult = UCase(GetSystem(sstring, Sresult, StationStri))
                        Mdata(CoreNumber, 27) = Sresult
                    Else
                        Mdata(CoreNumber, 26) = "" : Mdata(CoreNumber, 27) = ""
                    End If
                    'AZ SHIP PARSER:
                    Dim XVal As Long = 0 'WORKING VALUE
                    ' Or makes a repeated ship id count only once. An id of 63 or more makes 2 ^
                    ' id too large for CLng, which then throws an OverflowException.
                    For MyCount = 1 To AzPlayerShips 'all ships the player owns or are guardians (ship id isn't in az shipyards block)
                        If Ar_PlayerShips(MyCount, 4) = Ar_DBRegMarkets(ii, 4) And Ar_PlayerShips(MyCount, 5) = Ar_DBRegMarkets(ii, 2) Then
                            ' Each matching ship adds 2 to the power of its id, so ids 0 and 3
                            ' give 1 + 8 = 9.
                            XVal = XVal Or CLng(2 ^ CDbl(Ar_PlayerShips(MyCount, 2))) 'add the azid to xval flag if its at the right system id  and station id
                        End If
                    Next
                    'b parser: after loop because multiple types of ships can be present
                    Mdata(CoreNumber, 19) = XVal
                    ' The first rare whose column 7 matches row column 38 sets column 20. If no
                    ' rare matches, column 20 keeps the value copied from the row.
                    For MyCount = 1 To AzRares
                        If Ar_DBRares(MyCount, 7) = Ar_DBRegMarkets(ii, 38) Then
                            Mdata(CoreNumber, 20) = Ar_DBRares(MyCount, 1) 'az rare item id
                            Exit For
                        End If
                    Next
                    'load prohibited commodites for sale. needed for reverse lookup of rares
                    Dim otstring0 = "prohibitedCommodities"
                    Dim otresult0 = ""
                    ' The same +3 and -1 bracket arithmetic is used here. An empty list gives
                    ' EndBracket no greater than StartBracket, and column 37 becomes "".
                    StartBracket = InStr(StationStri, otstring0) + Len(otstring0) + 3
                    EndBracket = InStr(Mid(StationStri, StartBracket), "]") - 1 + StartBracket
                    If EndBracket > StartBracket Then
                        Temp = Replace(Mid(StationStri, StartBracket, EndBracket - StartBracket), Chr(34), "")
                        Mdata(CoreNumber, 37) = Temp
                    Else
                        Mdata(CoreNumber, 37) = otresult0
                    End If
                    ' Column 34 already holds the newer updated_at here, so the write-back below
                    ' keeps it.
                    Mdata(CoreNumber, 34) = Ar_DBRegMarkets(ii, 34)
                    ' Writing the whole Mdata row back makes every column change above take effect
                    ' together in Ar_DBRegMarkets.
                    For MyCount = 1 To UBound(Ar_DBRegMarkets, 2)
                        Ar_DBRegMarkets(ii, MyCount) = Mdata(CoreNumber, MyCount)
                    Next
                End If
            End If
            ' AbortUpdate is checked only after a row is finished. The rest of the range is then
            ' skipped, but the ready flag is still set, so PP_Stations stops waiting.
            If AbortUpdate = True Then Exit For
            EndDate = Now
            ThisTimeSpan = EndDate.Subtract(StartDate)
            ' Every block adds to these counters at the same time, so they are updated only
            ' through Interlocked.
            Threading.Interlocked.Add(ProcTicks, ThisTimeSpan.Ticks)
            Threading.Interlocked.Increment(AzProcessed)
        Next ii
        ' This flag ends the PP_Stations polling loop for block 1.
        PP_Stations_BlockReady(CoreNumber) = True
    End Sub
End Module
