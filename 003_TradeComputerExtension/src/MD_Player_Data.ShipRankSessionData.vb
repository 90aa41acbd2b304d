' Manages the player's saved ship and session data: it resolves the current ship's type and
' landing pad from the ship table, rank names from the rank tables, and saves player data after
' each lookup. Session balance figures go to and from a small XML file in the player folder. Ship
' records are kept one JSON object per line, with duplicates removed on load. Update_ShipData_Json
' reloads that file, merges the current ship into it and writes it back. The visited-systems list
' is written as an import file into each game subfolder that has a star cache, and another routine
' deletes those files.
Imports System.IO
Imports System.Xml
Imports System.Text
Imports System.Globalization

Partial Module MD_Player_Data

    ''' <summary>
    ''' Re-serializes an XML string with indentation, each attribute on its own line and no XML
    ''' declaration; malformed input makes XElement.Parse throw to the caller.
    ''' </summary>
    Private Function PrettyXml(ByVal xml As String) As String
        Dim stringBuilder = New StringBuilder()

        Dim element = XElement.Parse(xml)

        Dim settings = New XmlWriterSettings()
        settings.OmitXmlDeclaration = True
        settings.Indent = True
        settings.NewLineOnAttributes = True

        Using xmlWriter = System.Xml.XmlWriter.Create(stringBuilder, settings)
            element.Save(xmlWriter)
        End Using

        Return stringBuilder.ToString()

    End Function

    ''' <summary>
    ''' Scans rows 1 to AzShips for the first row whose column 1 equals the current ShipTypeID.
    ''' Column 5 gives the ship type, and column 3 holds S, M or L for the pad size.
    ''' </summary>
    Public Sub Update_Player_Ship()
        Dim show As Long

        For show = 1 To AzShips
            If Ar_DBShips(show, 1) = CurrentShip.ShipTypeID Then
                CurrentShip.ShipType = Ar_DBShips(show, 5)
                ' Any letter other than S, M or L leaves MinPad at its previous value, and so does
                ' the case where no row matches.
                If Ar_DBShips(show, 3) = "S" Then CurrentShip.MinPad = CheckLang("SMALL")
                If Ar_DBShips(show, 3) = "M" Then CurrentShip.MinPad = CheckLang("MEDIUM")
                If Ar_DBShips(show, 3) = "L" Then CurrentShip.MinPad = CheckLang("LARGE")
                Exit For
            End If
        Next

        ' Player data is only saved once a player name is known, so the lookup can run before the
        ' player is loaded without writing an empty record.
        If Player.Name <> "" Then Save_Player_Data()

    End Sub

    ''' <summary>
    ''' Each rank level is matched against column 1 of the rank tables, and the name is taken from
    ''' the matching row. A level with no matching row keeps the rank name it had.
    ''' </summary>
    Public Sub Update_Player_Ranks()
        Dim show As Long

        For show = 1 To 15
            ' Combat, trade and exploration ranks are looked up only in rows 1 to 9. The two
            ' faction ranks use all 15 rows of Ar_DBFactionRank.
            If show < 10 Then
                If Ar_DBRanks(show, 1) = Player.CombatRankLevel Then Player.CombatRank = Ar_DBRanks(show, 2)
                If Ar_DBRanks(show, 1) = Player.TradeRankLevel Then Player.TradeRank = Ar_DBRanks(show, 3)
                If Ar_DBRanks(show, 1) = Player.ExploreRankLevel Then Player.ExploreRank = Ar_DBRanks(show, 4)
            End If

            If Ar_DBFactionRank(show, 1) = Player.EmpireRankLevel Then Player.EmpireRank = Ar_DBFactionRank(show, 3)
            If Ar_DBFactionRank(show, 1) = Player.FederationRankLevel Then Player.FederationRank = Ar_DBFactionRank(show, 4)
        Next

        If Player.Name <> "" Then Save_Player_Data()

    End Sub

    ''' <summary>
    ''' The routine exits when export is switched off, or when the local folder is missing while
    ''' Saving is already set. Saving stays True for the whole export and is reset at the end even
    ''' after an error, because the empty Catch takes all exceptions.
    ''' </summary>
    Public Sub Export_Visited_StarSystems()
        If CBool(ExportStars2ED) = False Or (Directory.Exists(AppLocalPath) = False And Saving = True) Then Exit Sub

        Saving = True
        Dim fn As String = ""
        Dim exist_found As Boolean = False
        ' Ar_Visited_DB is sized to AzDBStars.
        Dim Ar_Visited_DB(AzDBStars) As Integer

        Try
            Dim sourcePath As String = AppLocalPath
            Dim fileList() As String = Directory.GetDirectories(sourcePath)
            Dim pattern As String = "VisitedStarsCache.dat"

            For Each folder In fileList
                Dim files() As String = Directory.GetFiles(folder, pattern)
                Dim foundFile As String

                ' The first folder that has the cache file gets ImportStars.txt written from
                ' Query_VisitedList. fn and exist_found remember that file, so every later folder
                ' gets a copy of it rather than a second query.
                For Each foundFile In files
                    If exist_found = True Then
' This label jumps back to itself until the first import file exists, so the copy waits for it.
Sicher:                 If File.Exists(fn) = False Then GoTo Sicher
                        File.Copy(fn, folder & "\\ImportStars.txt", True)
                    Else

                        Using writerObject As New StreamWriter(folder & "\ImportStars.txt")
                            Dim stars As List(Of String) = Query_VisitedList()

                            For star_nr As Integer = 0 To stars.Count - 1
                                ' Empty entries from the query are skipped, so the import file
                                ' never has blank lines.
                                If stars(star_nr) <> "" Then
                                    writerObject.WriteLine(stars(star_nr))
                                End If
                            Next
                        End Using

                        fn = folder & "\ImportStars.txt"
                        exist_found = True
                    End If
                Next
            Next

        Catch ex As Exception

        End Try
        Saving = False
    End Sub

    ''' <summary>
    ''' Deletes ImportStars.txt from each direct subfolder of the local folder, which undoes what
    ''' Export_Visited_StarSystems wrote. It does nothing if export is off or the folder is missing.
    ''' </summary>
    Public Sub Delete_Visited_StarSystems()
        If ExportStars2ED = False Or Directory.Exists(AppLocalPath) = False Then Exit Sub

        Dim fileList() As String = Directory.GetDirectories(AppLocalPath)
        Dim pattern As String = "ImportStars.txt"

        For Each fld As String In fileList
            Dim files() As String = Directory.GetFiles(fld, pattern)

            For Each importFile As String In files
                File.Delete(importFile)
            Next
        Next

    End Sub

    ''' <summary>
    ''' With AddStats True, each balance figure from Session.data is added to the running session
    ''' totals. With False, the totals are replaced. A missing file leaves every total unchanged.
    ''' </summary>
    Public Sub Load_LastSessionStats(ByVal AddStats As Boolean)

        If File.Exists(Player.Folder & "\Session.data") = True Then
            Try
                Dim xmlDoc As XDocument = XDocument.Load(Player.Folder & "\Session.data")
                Dim xmlBalance As XElement = xmlDoc.Root.Element("Balance")

                ' updating statistic data with last session figures
                If AddStats = True Then
                    ' CDec on an XAttribute reads the value in XML number format, which matches
                    ' the invariant-culture text written by Save_LastSessionStats. A missing
                    ' attribute makes the conversion throw, and the outer Catch then shows the
                    ' error with the totals already updated left as they are.
                    Session_Bounty = Session_Bounty + CDec(xmlBalance.Attribute("Bounty"))
                    Session_Mission = Session_Mission + CDec(xmlBalance.Attribute("Mission"))
                    Session_Exploration = Session_Exploration + CDec(xmlBalance.Attribute("Exploration"))
                    Session_Trade = Session_Trade + CDec(xmlBalance.Attribute("Trade"))
                    Session_Combat = Session_Combat + CDec(xmlBalance.Attribute("Combat"))
                    Session_Smuggling = Session_Smuggling + CDec(xmlBalance.Attribute("Smuggling"))
                    Session_Powerplay = Session_Powerplay + CDec(xmlBalance.Attribute("Powerplay"))
                    Session_Shipyard = Session_Shipyard + CDec(xmlBalance.Attribute("Shipyard"))
                    Session_Module = Session_Module + CDec(xmlBalance.Attribute("Module"))
                    Session_Restock = Session_Restock + CDec(xmlBalance.Attribute("Restock"))
                    Session_Repair = Session_Repair + CDec(xmlBalance.Attribute("Repair"))
                    Session_Refuel = Session_Refuel + CDec(xmlBalance.Attribute("Refuel"))
                    Session_Fine = Session_Fine + CDec(xmlBalance.Attribute("Fine"))
                    Session_Loan = Session_Loan + CDec(xmlBalance.Attribute("Loan"))
                    Session_Crew = Session_Crew + CDec(xmlBalance.Attribute("Crews"))
                    ' Donation, Gear and Travel have their own Try, so files without them still
                    ' load. If one of these three fails, the ones before it are already applied
                    ' and the rest are skipped silently.
                    Try
                        Session_Donation = Session_Donation + CDec(xmlBalance.Attribute("Donation"))
                        Session_Gear = Session_Gear + CDec(xmlBalance.Attribute("Gear"))
                        Session_Travel = Session_Travel + CDec(xmlBalance.Attribute("Travel"))
                    Catch ex As Exception
                    End Try
                Else
                    ' restoring data from last session
                    Session_Bounty = CDec(xmlBalance.Attribute("Bounty"))
                    Session_Mission = CDec(xmlBalance.Attribute("Mission"))
                    Session_Exploration = CDec(xmlBalance.Attribute("Exploration"))
                    Session_Trade = CDec(xmlBalance.Attribute("Trade"))
                    Session_Combat = CDec(xmlBalance.Attribute("Combat"))
                    Session_Smuggling = CDec(xmlBalance.Attribute("Smuggling"))
                    Session_Powerplay = CDec(xmlBalance.Attribute("Powerplay"))
                    Session_Shipyard = CDec(xmlBalance.Attribute("Shipyard"))
                    Session_Module = CDec(xmlBalance.Attribute("Module"))
                    Session_Restock = CDec(xmlBalance.Attribute("Restock"))
                    Session_Repair = CDec(xmlBalance.Attribute("Repair"))
                    Session_Refuel = CDec(xmlBalance.Attribute("Refuel"))
                    Session_Fine = CDec(xmlBalance.Attribute("Fine"))
                    Session_Loan = CDec(xmlBalance.Attribute("Loan"))
                    Session_Crew = CDec(xmlBalance.Attribute("Crews"))
                    ' Same tolerance as in the adding branch: a file without these three
                    ' attributes restores everything else.
                    Try
                        Session_Donation = CDec(xmlBalance.Attribute("Donation"))
                        Session_Gear = CDec(xmlBalance.Attribute("Gear"))
                        Session_Travel = CDec(xmlBalance.Attribute("Travel"))
                    Catch ex As Exception
                    End Try
                End If
            Catch ex As Exception
                MsgBox("Loading Session.data failed! Exception: " & ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "ERROR MESSAGE")
            End Try

        End If

    End Sub

    ''' <summary>
    ''' Overwrites Session.data with one Balance element whose attributes hold every session total,
    ''' in the names Load_LastSessionStats reads. Session_Crew is stored as Crews.
    ''' </summary>
    Public Sub Save_LastSessionStats()

        Try
            Using writer As StreamWriter = New StreamWriter(Player.Folder & "\Session.data")
                writer.WriteLine("<Session>")
                writer.WriteLine("   <Balance")
                ' Invariant culture always writes a dot as decimal separator, so a value such as
                ' 1234.5 reads back the same under any regional setting.
                writer.WriteLine("     Bounty=" & Chr(34) & Convert.ToString(Session_Bounty, CultureInfo.InvariantCulture) & Chr(34))
                writer.WriteLine("     Mission=" & Chr(34) & Convert.ToString(Session_Mission, CultureInfo.InvariantCulture) & Chr(34))
                writer.WriteLine("     Exploration=" & Chr(34) & Convert.ToString(Session_Exploration, CultureInfo.InvariantCulture) & Chr(34))
                writer.WriteLine("     Trade=" & Chr(34) & Convert.ToString(Session_Trade, CultureInfo.InvariantCulture) & Chr(34))
                writer.WriteLine("     Combat=" & Chr(34) & Convert.ToString(Session_Combat, CultureInfo.InvariantCulture) & Chr(34))
                writer.WriteLine("     Smuggling=" & Chr(34) & Convert.ToString(Session_Smuggling, CultureInfo.InvariantCulture) & Chr(34))
                writer.WriteLine("     Powerplay=" & Chr(34) & Convert.ToString(Session_Powerplay, CultureInfo.InvariantCulture) & Chr(34))
                writer.WriteLine("     Shipyard=" & Chr(34) & Convert.ToString(Session_Shipyard, CultureInfo.InvariantCulture) & Chr(34))
                writer.WriteLine("     Module=" & Chr(34) & Convert.ToString(Session_Module, CultureInfo.InvariantCulture) & Chr(34))
                writer.WriteLine("     Restock=" & Chr(34) & Convert.ToString(Session_Restock, CultureInfo.InvariantCulture) & Chr(34))
                writer.WriteLine("     Refuel=" & Chr(34) & Convert.ToString(Session_Refuel, CultureInfo.InvariantCulture) & Chr(34))
                writer.WriteLine("     Repair=" & Chr(34) & Convert.ToString(Session_Repair, CultureInfo.InvariantCulture) & Chr(34))
                writer.WriteLine("     Fine=" & Chr(34) & Convert.ToString(Session_Fine, CultureInfo.InvariantCulture) & Chr(34))
                writer.WriteLine("     Loan=" & Chr(34) & Convert.ToString(Session_Loan, CultureInfo.InvariantCulture) & Chr(34))
                writer.WriteLine("     Crews=" & Chr(34) & Convert.ToString(Session_Crew, CultureInfo.InvariantCulture) & Chr(34))
                writer.WriteLine("     Donation=" & Chr(34) & Convert.ToString(Session_Donation, CultureInfo.InvariantCulture) & Chr(34))
                writer.WriteLine("     Gear=" & Chr(34) & Convert.ToString(Session_Gear, CultureInfo.InvariantCulture) & Chr(34))
                writer.WriteLine("     Travel=" & Chr(34) & Convert.ToString(Session_Travel, CultureInfo.InvariantCulture) & Chr(34))
                writer.WriteLine("   >")
                writer.WriteLine("   </Balance>")
                writer.WriteLine("</Session>")
            End Using
        Catch exo As Exception
            MsgBox("Creating Session.data failed! Exception: " & exo.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "ERROR MESSAGE")
        End Try

    End Sub

    ''' <summary>
    ''' Reads ShipData.json line by line into Ar_ShipData, starting at index 1. Index 0 is never
    ''' filled. The first line for each ShipID is kept and later duplicates are dropped. Ships whose
    ''' name contains FIGHTER are skipped, so they never reach the saved file.
    ''' </summary>
    Public Sub Load_ShipData()
        Dim Datei As String = Player.Folder & "\ShipData.json"
        Dim show As Integer
        Dim azship As Integer = 0
        Dim ar_index As New List(Of Long)
        Dim found As Boolean

        ' The array starts with 10000 slots and is cut down to the number of ships read, even when
        ' reading stops on an exception.
        ReDim Ar_ShipData(10000)
        Try
            If File.Exists(Datei) = True Then
                ' FileShare.ReadWrite lets the file be read while another handle still has it open
                ' for writing.
                Dim ShipDataReader = New StreamReader(New FileStream(Datei, FileMode.Open, FileAccess.Read, FileShare.ReadWrite))

                While ShipDataReader.Peek <> -1
                    Dim s As String = ShipDataReader.ReadLine()
                    Dim JSON_object As Object
                    Dim ch_shipid As Long
                    If s <> "" Then
                        ' Each non-empty line must be a complete JSON object. A line that fails to
                        ' parse or lacks ShipID ends the read, and the ships read so far are kept.
                        JSON_object = Newtonsoft.Json.JsonConvert.DeserializeObject(Of Object)(s)
                        ch_shipid = Convert.ToInt64(JSON_object("ShipID"))

                        Dim ch_ship As String = UCase(CStr(JSON_object("Ship")))

                        found = False
                        For show = 0 To ar_index.Count - 1
                            If ch_shipid = ar_index(show) Then
                                found = True
                                Exit For
                            End If
                        Next

                        If found = False And Not ch_ship.Contains("FIGHTER") Then
                            ar_index.Add(ch_shipid)
                            azship = azship + 1
                            Ar_ShipData(azship) = s
                        End If
                    End If
                End While
            End If
        Catch ex As Exception

        End Try

        ReDim Preserve Ar_ShipData(azship)
    End Sub

    ''' <summary>
    ''' Merges CurrentShip.ShipJsonData into the stored ship list. It adds ShipTypeID and MinJump
    ''' fields when the data lacks them, then rewrites the file. Nothing happens when the current
    ''' ship has no JSON.
    ''' </summary>
    Public Sub Update_ShipData_Json()
        Dim NotFound As Integer = 0

        ' Any comma in the jump range is replaced by a dot so that the inserted value is a valid
        ' JSON number, for example 12,5 becomes "MinJump":12.5.
        Dim minjump As String = """MinJump" & Chr(34) & ":" & Replace(CurrentShip.JumpMinRange.ToString, ",", ".") & ", "

        Dim shiptypeid As String = """ShipTypeID" & Chr(34) & ":" & CurrentShip.ShipTypeID & ", "

        If CurrentShip.ShipJsonData <> "" Then

            ' The file is reloaded first, so the merge works on the deduplicated list on disk and
            ' not on an older array.
            Load_ShipData()
            ' check, if the data for that ship has already been available before
            For zj = 1 To UBound(Ar_ShipData)
                If IsNothing(Ar_ShipData(zj)) = True Then Exit For

                Dim JSONCheck As Object = Newtonsoft.Json.JsonConvert.DeserializeObject(Of Object)(Ar_ShipData(zj))

                Dim shipID As Long = Convert.ToInt64(JSONCheck("ShipID"))

                If shipID = CurrentShip.ShipID Then
                    NotFound = -1
                    Ar_ShipData(zj) = CurrentShip.ShipJsonData
                    ' The fields are inserted just before the quote of "Rebuy". For {"Rebuy":5},
                    ' InStr returns 3 and pos is 1, giving {"ShipTypeID":7, "MinJump":12.5,
                    ' "Rebuy":5}. Without Rebuy, pos is -2 and nothing is inserted.
                    Dim pos As Integer = InStr(CurrentShip.ShipJsonData, "Rebuy") - 2
                    ' This check runs on the current JSON just assigned, not on the stored line.
                    If Not Ar_ShipData(zj).ToString.Contains("MinJump") Then
                        If pos > 0 Then
                            Ar_ShipData(zj) = CurrentShip.ShipJsonData.ToString.Insert(pos, shiptypeid & minjump)
                        End If
                    Else

                        ' The old MinJump comes from the stored line. It is turned into the same
                        ' text form as the new value so that a plain text replace can swap one for
                        ' the other.
                        Dim minjump_old As Decimal = CDec(JSONCheck("MinJump"))
                        Dim minjump_db As String = """MinJump" & Chr(34) & ":" & Replace(minjump_old.ToString, ",", ".") & ", "
                        If minjump_db <> minjump Then
                            Ar_ShipData(zj) = Replace(Ar_ShipData(zj), minjump_db, minjump)
                        End If
                    End If
                    CurrentShip.ShipJsonData = Ar_ShipData(zj)
                    Exit For
                End If
            Next

            ' NotFound is 0 or -1, so Not gives -1 (True) or 0 (False). The append therefore runs
            ' only when no stored entry matched the ShipID.
            If Not NotFound Then
                ReDim Preserve Ar_ShipData(UBound(Ar_ShipData) + 1)
                Dim NewUBound As Integer = UBound(Ar_ShipData)
                Ar_ShipData(NewUBound) = CurrentShip.ShipJsonData
                Dim pos As Integer = InStr(CurrentShip.ShipJsonData, "Rebuy") - 2
                If pos > 0 Then
                    Ar_ShipData(NewUBound) = CurrentShip.ShipJsonData.ToString.Insert(pos, shiptypeid & minjump)
                End If
                CurrentShip.ShipJsonData = Ar_ShipData(NewUBound)
            End If

            Save_ShipData()
        End If

    End Sub

    ''' <summary>
    ''' Overwrites ShipData.json with entries 1 to UBound, one per line, which is the format
    ''' Load_ShipData reads back. Index 0 is not written.
    ''' </summary>
    Public Sub Save_ShipData()
        Dim Datei As String = Player.Folder & "\ShipData.json"

        Using ShipDataWriter As StreamWriter = New StreamWriter(Datei, False)
            For z = 1 To UBound(Ar_ShipData)
                ShipDataWriter.WriteLine(Ar_ShipData(z))
            Next
        End Using
    End Sub

End Module
