Imports System.IO
Imports System.Data.SQLite
Imports System.Windows.Forms.DataVisualization.Charting
Imports System.Xml.Linq
Imports System.Media
Imports System.Runtime.InteropServices
Partial Module MD_Player_Data
    ''' <summary>
    ''' Loads the current pilot's profile from Player.Folder\player.data into Player, CurrentShip,
    ''' the crew, hangar and faction arrays, NAV_Filter and the summary filters. Every field has its
    ''' own Try, so a missing or invalid value only affects that field. Any repair sets
    ''' Data_Changed, and the file is saved once at the end.
    ''' </summary>
    Public Sub Read_Player_Data()
        ' m_xmlTEXT is declared As Object, so the loaded XDocument and every section taken from it
        ' are late bound. Root, Element, Attribute and value() are resolved at run time, and a
        ' call on Nothing throws inside whichever Try surrounds it.
        Dim m_xmlTEXT As Object
        ' Data_Changed starts False on every call and is only checked on the XML-reading path. The
        ' no-file path saves unconditionally, and the failure paths decide on their own whether to
        ' save.
        Dim Data_Changed As Boolean = False
        ' FoundName is reused for three separate jobs, each resetting it first: a login match in
        ' the personal database, then "a line was escaped" while repairing the raw text, then
        ' "name already kept" while filtering tracked factions.
        Dim FoundName As Boolean = False
        ' check if playername and on personaldatabase
        IMP_Personal() 'import in case a personal database was changed externally
        ' Counter is the same variable as the lower-case counter in the For loops below, because
        ' VB names are case-insensitive. Each loop assigns it afresh, so no value carries from one
        ' loop to the next.
        Dim Counter As Integer
        ' SearchName first holds the cleaned login used as the folder name under CMDR. It is later
        ' reused to hold each tracked faction name while duplicates are filtered out.
        Dim SearchName As String
        ' Login matching and the file move only happen while the launcher login form is shown.
        ' Otherwise Player.ID and Player.Folder are used as they stand.
        If VELRELIN_Launcher_UI.Visible = True Then
            ' Only the folder name uses the cleaned form. The personal database lookup below still
            ' compares the raw Player.LoginName against column 2.
            SearchName = CleanPlayerName(Player.LoginName)
            ' A profile file left in the application folder is moved into CMDR\<clean login
            ' name>\, replacing any profile already there. Nothing moves when the clean name is
            ' empty.
            If File.Exists(AppPath & "\player.data") And Not SearchName = "" Then
                'move it to the folder of the clean name
                If Not Directory.Exists(AppPath & "\CMDR\") Then
                    Directory.CreateDirectory(AppPath & "\CMDR\")
                End If
                ' The pilot folder must exist before File.Copy, which throws when the target
                ' directory is missing. CreateDirectory also creates any missing parent folders.
                If Not Directory.Exists(AppPath & "\CMDR\" & SearchName & "\") Then
                    Directory.CreateDirectory(AppPath & "\CMDR\" & SearchName & "\")
                End If
                ' Copy comes before delete, so if the copy fails the original file is still in
                ' place.
                File.Copy(AppPath & "\player.data", AppPath & "\CMDR\" & SearchName & "\player.data", True)
                ' This block has no Try of its own. If the delete throws after a successful copy,
                ' both files remain and the exception leaves this method.
                File.Delete(AppPath & "\player.data")
            End If
            'check if player is allready in personal.db
            For counter = 1 To AzPersonal
                Player.VELRELINTime += Ar_DBPersonal(counter, 12)
                ' The loop does not stop at the first match. If several rows carry the same login,
                ' the column 1 value of the last matching row becomes Player.ID.
                If Ar_DBPersonal(counter, 2) = Player.LoginName Then
                    FoundName = True
                    Player.ID = Ar_DBPersonal(counter, 1)
                End If
                If Not Ar_DBPersonal(counter, 21) = 0 Then
                    Player.Donated = True
                End If
            Next
            ' An unknown login adds a row and reloads the database so that Ar_DBPersonal contains
            ' it. The new pilot's ID is then taken as the last row index, AzPersonal.
            If FoundName = False Then
                AzPersonal += 1
                ' A new pilot starts with the login as its name. When no profile file exists yet,
                ' the seeding below replaces it with the upper-cased name read back from the
                ' database row.
                Player.Name = Player.LoginName
                ' This runs only when no row matched the login, so a known login never adds
                ' another row to the personal database.
                DB_Personal_AddEntry()
                ' The reload makes the added row visible in Ar_DBPersonal. The seeding below reads
                ' that row by Player.ID when the pilot has no profile file yet.
                IMP_Personal()
                Player.ID = AzPersonal
            End If
        End If
        ' With no profile file for this pilot, values are seeded from the personal database row
        ' Player.ID. A new file is saved and the method returns without reading any XML.
        If File.Exists(Player.Folder & "\player.data") = False Then
            ' With an empty personal database nothing is seeded, but the file is still saved from
            ' the current in-memory values.
            If Not AzPersonal <= 0 Then
                ' Player.ID is used directly as the row index, so it must equal the pilot's row
                ' position in Ar_DBPersonal. Column 9 is not read here.
                Player.Name = UCase(Ar_DBPersonal(Player.ID, 2))
                Player.PicPath = Ar_DBPersonal(Player.ID, 3)
                ' On this path ShipTypeID comes from column 4, but MinPad is not derived from
                ' Ar_DBShips as it is when the file is read. MinPad therefore keeps whatever value
                ' it already had.
                CurrentShip.ShipTypeID = Ar_DBPersonal(Player.ID, 4)
                Player.BalanceTotal = Ar_DBPersonal(Player.ID, 5)
                Player.CombatRankLevel = Ar_DBPersonal(Player.ID, 6)
                Player.TradeRankLevel = Ar_DBPersonal(Player.ID, 7)
                Player.ExploreRankLevel = Ar_DBPersonal(Player.ID, 8)
                Player.EmpireRankLevel = Ar_DBPersonal(Player.ID, 10)
                Player.FederationRankLevel = Ar_DBPersonal(Player.ID, 11)
                Player.VELRELINTime = Ar_DBPersonal(Player.ID, 12)
                ' Only the balance parts in columns 13 to 20 are seeded. Bounty, Exploration,
                ' Trade, Combat, Smuggling and Powerplay balances are not seeded and keep their
                ' in-memory values.
                Player.BalanceModule = Ar_DBPersonal(Player.ID, 13)
                Player.BalanceShipyard = Ar_DBPersonal(Player.ID, 14)
                Player.BalanceFine = Ar_DBPersonal(Player.ID, 15)
                Player.BalanceRefuel = Ar_DBPersonal(Player.ID, 16)
                Player.BalanceRestock = Ar_DBPersonal(Player.ID, 17)
                Player.BalanceRepair = Ar_DBPersonal(Player.ID, 18)
                Player.BalanceLoan = Ar_DBPersonal(Player.ID, 19)
                Player.BalanceMission = Ar_DBPersonal(Player.ID, 20)
                ' Column 21 is reduced to a flag. 0 gives False, and any other value, for example
                ' 5, gives True.
                If Ar_DBPersonal(Player.ID, 21) = 0 Then
                    Player.Donated = False
                Else
                    Player.Donated = True
                End If
                ' Notes 1 to 5 are taken in order from columns 22 to 26.
                Player.Note1 = Ar_DBPersonal(Player.ID, 22)
                Player.Note2 = Ar_DBPersonal(Player.ID, 23)
                Player.Note3 = Ar_DBPersonal(Player.ID, 24)
                Player.Note4 = Ar_DBPersonal(Player.ID, 25)
                Player.Note5 = Ar_DBPersonal(Player.ID, 26)
                ' Fresh profiles get the default note tab names, the same ones that replace empty
                ' or "UNNAMEDn" names when a file is read.
                Player.Note1Name = "BLOCK1"
                Player.Note2Name = "BLOCK2"
                Player.Note3Name = "BLOCK3"
                Player.Note4Name = "BLOCK4"
                Player.Note5Name = "BLOCK5"
            End If
            ' Save_Player_Data runs here even when the database was empty and nothing was seeded.
            ' Exit Sub then skips all XML parsing for this call.
            Save_Player_Data()
            Exit Sub
        End If
        If File.Exists(Player.Folder & "\player.data") = True Then
            ' FileShare.ReadWrite lets the file be read while another handle has it open for
            ' writing.
            Dim file2 As New IO.StreamReader(New FileStream(Player.Folder & "\player.data", FileMode.Open, FileAccess.Read, FileShare.ReadWrite))
            ' Holds at most 100001 lines, indices 0 to 100000.
            Dim arrText(100000) As String
            ' After the loop Az is the number of lines read, so arrText indices 0 to Az - 1 are
            ' filled and the rest stay Nothing.
            Dim Az As Integer
            If File.Exists(Player.Folder & "\player.data") = True Then
                Az = 0
                Do While file2.Peek <> -1
                    ' ReadLine drops the line endings. A file with more than 100001 lines runs
                    ' past the array bound here, and that exception is not inside any Try in this
                    ' method.
                    arrText(Az) = file2.ReadLine()
                    Az = Az + 1
                Loop
            End If
            file2.Close()
            ' FoundName is cleared so that the login result from the personal database cannot
            ' trigger the text rewrite on its own.
            FoundName = False
            For Count = 0 To Az - 1
                ' A bare ampersand is not legal XML. Any line holding " & " has every "&" in it
                ' rewritten as "&amp;" before the document is parsed.
                If arrText(Count).Contains(" & ") = True Then
                    arrText(Count) = Replace(arrText(Count), "&", "&amp;")
                    FoundName = True
                End If
            Next
            ' The file is rewritten only when a line was escaped, so that XDocument.Load below
            ' reads the repaired text. FoundName is reused here as a "line changed" flag.
            If FoundName = True Then
                ' StreamWriter on a path truncates the file and writes every held line back, each
                ' ending with the platform newline, using UTF-8 encoding.
                Using SW As New StreamWriter(Player.Folder & "\player.data")
                    For Count = 0 To Az - 1
                        SW.WriteLine(arrText(Count))
                    Next
                End Using
            End If
            Try
                ' A document that is not well-formed makes XDocument.Load throw. Control then goes
                ' straight to the outer Catch, and no field below is read.
                m_xmlTEXT = XDocument.Load(Player.Folder & "\player.data")
                ' A missing section leaves its variable as Nothing. Each attribute read from it
                ' then fails inside its own Try and falls back like a missing attribute.
                Dim xmlPlayer = m_xmlTEXT.Root.Element("Player")
                ' Sections are looked up by exact element name directly under the root. XML names
                ' are case-sensitive, so a "ranks" element would not be found and xmlRanks would
                ' be Nothing.
                Dim xmlRanks = m_xmlTEXT.Root.Element("Ranks")
                Dim xmlBalance = m_xmlTEXT.Root.Element("Balance")
                Dim xmlNotes = m_xmlTEXT.Root.Element("Notes")
                Dim xmlShip = m_xmlTEXT.Root.Element("Ship")
                Dim xmlCrew = m_xmlTEXT.Root.Element("Crew")
                Dim xmlFactions = m_xmlTEXT.Root.Element("Factions")
                Dim xmlHangar = m_xmlTEXT.Root.Element("Hangar")
                Dim xmlNavFilter_SSys = m_xmlTEXT.Root.Element("NavFilter_StarSystems")
                Dim xmlNavFilter_Rgns = m_xmlTEXT.Root.Element("NavFilter_Region")
                Dim xmlNavFilter_Mkts = m_xmlTEXT.Root.Element("NavFilter_TradeMarkets")
                Dim xmlNavFilter_Locs = m_xmlTEXT.Root.Element("NavFilter_Locations")
                Dim xmlSummaryFilter = m_xmlTEXT.Root.Element("SummaryFilter")
                Try
                    ' Names are held in upper case in memory, both here and when seeded from the
                    ' database.
                    Player.Name = UCase(xmlPlayer.Attribute("Name").value())
                Catch
                    ' A missing Name attribute empties Player.Name instead of keeping the value
                    ' already in memory, and an empty name is what the resave writes.
                    Player.Name = ""
                    Data_Changed = True
                End Try

                Try
                    ' An empty path is accepted as it is and leaves Player.Pic unchanged. Only a
                    ' non-empty path is tested with File.Exists.
                    Player.PicPath = xmlPlayer.Attribute("PicturePath").value()
                    If Not Player.PicPath = "" Then
                        If Not File.Exists(Player.PicPath) Then
                            ' A path to a file that no longer exists is cleared and Player.Pic is
                            ' set False. The cleared path is what the resave writes back.
                            Player.Pic = False
                            Player.PicPath = ""
                            Data_Changed = True
                        Else
                            Player.Pic = True
                        End If
                    End If
                Catch
                    ' A missing PicturePath clears the path but leaves Player.Pic as it was before
                    ' the call.
                    Player.PicPath = ""
                    Data_Changed = True
                End Try

                Try
                    ' On the XML path, this stored value replaces anything the login loop added to
                    ' Player.VELRELINTime.
                    Player.VELRELINTime = xmlPlayer.Attribute("VELRELIN").value()
                Catch
                    Player.VELRELINTime = 0
                    Data_Changed = True
                End Try
                Try
                    ' A missing or unreadable time stamp falls back to a fixed early date rather
                    ' than the start time.
                    LastTimeStampProcessed = CDate(xmlPlayer.Attribute("LastJournalTimeStamp").value())
                Catch ex As Exception
                    LastTimeStampProcessed = CDate("2000-01-01T00:00:00")
                    Data_Changed = True
                End Try
                Try
                    ' CDate parses the stored text using the current culture's date rules. Text it
                    ' cannot parse throws and takes the VELRELINStartTime fallback.
                    Player.LastSessionPlayed = CDate(xmlPlayer.Attribute("LastSession").value())
                    If IsNothing(Player.LastSessionPlayed) = True Then
                        Player.LastSessionPlayed = VELRELINStartTime
                    End If
                Catch
                    ' A missing or unreadable last session falls back to VELRELINStartTime.
                    Player.LastSessionPlayed = VELRELINStartTime
                    Data_Changed = True
                End Try
                Try
                    ' TryCDec supplies 0 for text it cannot convert. A missing attribute still
                    ' fails and is handled by the Catch.
                    Player.LastEDDBUpdate = TryCDec(xmlPlayer.Attribute("LastRelayUpdate").value(), 0)
                Catch
                    Player.LastEDDBUpdate = 0
                    Data_Changed = True
                End Try
                Try
                    ' The attribute text is converted on assignment, and non-numeric text throws.
                    ' The Catch then keeps the Trade_Range already in memory and flags a resave,
                    ' so the old value is written back.
                    Player.Trade_Range = xmlPlayer.Attribute("Trade_Range").value()
                    ' Ranges below 25 are raised to 25, without flagging a resave.
                    If Player.Trade_Range < 25 Then Player.Trade_Range = 25
                Catch
                    Data_Changed = True
                End Try
                ' Like Trade_Range, Region_StarID and the Relay settings below have no fallback in
                ' their Catch. A missing attribute keeps the in-memory value, and the resave
                ' writes that value into the file.
                Try
                    Player.Region_StarID = xmlPlayer.Attribute("Region_Star").value()
                Catch
                    Data_Changed = True
                End Try
                Try
                    Player.Region_Range = xmlPlayer.Attribute("Region_Range").value()
                Catch
                    Data_Changed = True
                End Try
                Try
                    ' The stored text must convert to Boolean, such as "True" or "False". Any
                    ' other text throws, and the current flag is kept while a resave is flagged.
                    Player.ExplorationActive = xmlPlayer.Attribute("Exploration_Active").value()
                Catch
                    Data_Changed = True
                End Try
                Try
                    ' ExplorationActive is read just before this, so a stored True can be turned
                    ' off here when the name is empty. Reversing the order of the two reads would
                    ' lose that override.
                    Player.ExplorationName = xmlPlayer.Attribute("Exploration_Name").value()
                    ' An empty exploration name forces exploration off.
                    If Player.ExplorationName = "" Then Player.ExplorationActive = False
                Catch
                    ' A missing Exploration_Name switches exploration off, even when
                    ' Exploration_Active was stored as True.
                    Player.ExplorationActive = False
                    Player.ExplorationName = ""
                    Data_Changed = True
                End Try
                Try
                    Player.Relay_Service = xmlPlayer.Attribute("Relay_Service").Value()
                Catch
                    Data_Changed = True
                End Try
                Try
                    Player.Relay_UpdateManagement = xmlPlayer.Attribute("Relay_AutoUpdate").Value()
                Catch
                    Data_Changed = True
                End Try
                Try
                    Player.Relay_Update_Sphere = xmlPlayer.Attribute("Relay_Online").Value()
                Catch
                    Data_Changed = True
                End Try
                Try
                    Player.InformationSphere_Radius = xmlPlayer.Attribute("InformationSphere_Radius").Value()
                    ' The radius is never below 25. Raising it does not by itself trigger a
                    ' resave.
                    If Player.InformationSphere_Radius < 25 Then Player.InformationSphere_Radius = 25
                    ' Trade_Range is read above, before this block, so it can be checked against
                    ' the sphere radius here. A range larger than the radius becomes half the
                    ' radius, e.g. radius 80 and range 120 give 40.
                    If Player.Trade_Range > Player.InformationSphere_Radius Then
                        Player.Trade_Range = Player.InformationSphere_Radius / 2
                        Data_Changed = True
                    End If
                    ' Relay_TempRadius follows the loaded radius, and also follows the Catch
                    ' default of 100.
                    Relay_TempRadius = Player.InformationSphere_Radius
                Catch
                    ' The Catch sets the radius to 100 but does not compare Trade_Range against
                    ' it, so a range above 100 stays as it was read.
                    Player.InformationSphere_Radius = 100
                    Relay_TempRadius = Player.InformationSphere_Radius
                    Data_Changed = True
                End Try
                Try
                    Player.Relay_ManualRadius = xmlPlayer.Attribute("Relay_ManualRadius").Value()
                Catch
                    Data_Changed = True
                End Try
                Try
                    Player.Relay_SSCenterID = xmlPlayer.Attribute("Relay_CenterID").Value()
                Catch
                    Data_Changed = True
                End Try
                Try
                    ' For example, 35 is kept, while 0, 100 and 150 all become 50.
                    Player.Relay_TradeEfficiencyThreshold = xmlPlayer.Attribute("Relay_EfficiencyThreshold").Value()
                    ' The threshold must lie strictly between 0 and 100. Anything else, such as 0
                    ' or 100, becomes 50 and is resaved.
                    If Player.Relay_TradeEfficiencyThreshold >= 100 Or Player.Relay_TradeEfficiencyThreshold <= 0 Then
                        Player.Relay_TradeEfficiencyThreshold = 50
                        Data_Changed = True
                    End If
                Catch
                    Player.Relay_TradeEfficiencyThreshold = 50
                    Data_Changed = True
                End Try
                Try
                    Player.Relay_Activated = xmlPlayer.Attribute("Relay_Activated").Value()
                Catch
                    Data_Changed = True
                End Try
                Try
                    Player.Relay_AddAttractions = xmlPlayer.Attribute("Relay_Locations").Value()
                    ' A stored value of 2 is read as 1. This alone does not trigger a resave.
                    If Player.Relay_AddAttractions = 2 Then Player.Relay_AddAttractions = 1
                Catch
                    Data_Changed = True
                End Try
                Try
                    Player.Relay_UnknownStations = xmlPlayer.Attribute("Relay_UnknownStations").Value()
                Catch
                    Data_Changed = True
                End Try
                Try
                    Player.Relay_MiningSites = xmlPlayer.Attribute("Relay_MiningSites").Value()
                Catch
                    Data_Changed = True
                End Try
                Try
                    Player.DestinationToFile = xmlPlayer.Attribute("DestinationToFile").Value()
                Catch
                    Data_Changed = True
                End Try
                Try
                    ' A missing rank name becomes empty. The numeric level and value reads keep
                    ' their previous values when they fail.
                    Player.CombatRank = xmlRanks.Attribute("CombatRank").value()
                Catch
                    Player.CombatRank = ""
                    Data_Changed = True
                End Try
                Try
                    ' CLng throws on non-numeric text, so a bad rank level keeps the previous
                    ' value. The same applies to the other CLng reads below.
                    Player.CombatRankLevel = CLng(xmlRanks.Attribute("CombatRankLevel").value())
                Catch
                    Data_Changed = True
                End Try
                Try
                    Player.CombatRankValue = CLng(xmlRanks.Attribute("CombatRankValue").value())
                Catch
                    Data_Changed = True
                End Try
                Try
                    Player.TradeRank = xmlRanks.Attribute("TradeRank").value()
                Catch
                    Player.TradeRank = ""
                    Data_Changed = True
                End Try
                Try
                    Player.TradeRankLevel = CLng(xmlRanks.Attribute("TradeRankLevel").value())
                Catch
                    Data_Changed = True
                End Try
                Try
                    Player.TradeRankValue = CLng(xmlRanks.Attribute("TradeRankValue").value())
                Catch
                    Data_Changed = True
                End Try
                Try
                    Player.ExploreRank = xmlRanks.Attribute("ExplorationRank").value()
                Catch
                    Player.ExploreRank = ""
                    Data_Changed = True
                End Try
                Try
                    Player.ExploreRankLevel = CLng(xmlRanks.Attribute("ExplorationRankLevel").value())
                Catch
                    Data_Changed = True
                End Try
                Try
                    Player.ExploreRankValue = CLng(xmlRanks.Attribute("ExplorationRankValue").value())
                Catch
                    Data_Changed = True
                End Try
                Try
                    Player.EmpireRank = xmlRanks.Attribute("EmpireRank").value()
                Catch
                    Player.EmpireRank = ""
                    Data_Changed = True
                End Try
                Try
                    Player.EmpireRankLevel = CLng(xmlRanks.Attribute("EmpireRankLevel").value())
                Catch
                    Data_Changed = True
                End Try
                Try
                    Player.EmpireRankValue = CLng(xmlRanks.Attribute("EmpireRankValue").value())
                Catch
                    Data_Changed = True
                End Try
                Try
                    Player.EmpireReputation = xmlRanks.Attribute("EmpireReputation").value()
                Catch
                    Player.EmpireReputation = ""
                    Data_Changed = True
                End Try
                Try
                    Player.EmpireRepValue = CLng(xmlRanks.Attribute("EmpireReputationValue").value())
                Catch
                    Data_Changed = True
                End Try
                Try
                    Player.FederationRank = xmlRanks.Attribute("FederationRank").value()
                Catch
                    Data_Changed = True
                End Try
                Try
                    Player.FederationRankLevel = CLng(xmlRanks.Attribute("FederationRankLevel").value())
                Catch
                    Data_Changed = True
                End Try
                Try
                    Player.FederationRankValue = CLng(xmlRanks.Attribute("FederationRankValue").value())
                Catch
                    Data_Changed = True
                End Try
                Try
                    Player.FederationReputation = xmlRanks.Attribute("FederationReputation").value()
                Catch
                    Player.FederationReputation = ""
                    Data_Changed = True
                End Try
                Try
                    Player.FederationRepValue = CLng(xmlRanks.Attribute("FederationReputationValue").value())
                Catch
                    Data_Changed = True
                End Try
                Try
                    Player.AllianceReputation = xmlRanks.Attribute("AllianceReputation").value()
                Catch
                    Data_Changed = True
                End Try
                Try
                    Player.AllianceRepValue = CLng(xmlRanks.Attribute("AllianceReputationValue").value())
                Catch
                    Data_Changed = True
                End Try
                Try
                    ' Balance attributes from Total to Loan keep the in-memory amount when
                    ' missing. Each is converted to the field's own type, so a non-numeric amount
                    ' throws and the old amount is kept.
                    Player.BalanceTotal = xmlBalance.Attribute("Total").value()
                Catch
                    Data_Changed = True
                End Try
                Try
                    Player.BalanceBounty = xmlBalance.Attribute("Bounty").value()
                Catch
                    Data_Changed = True
                End Try
                Try
                    Player.BalanceMission = xmlBalance.Attribute("Mission").value()
                Catch
                    Data_Changed = True
                End Try
                Try
                    Player.BalanceExplore = xmlBalance.Attribute("Exploration").value()
                Catch
                    Data_Changed = True
                End Try
                Try
                    Player.BalanceTrade = xmlBalance.Attribute("Trade").value()
                Catch
                    Data_Changed = True
                End Try
                Try
                    Player.BalanceCombat = xmlBalance.Attribute("Combat").value()
                Catch
                    Data_Changed = True
                End Try
                Try
                    Player.BalanceSmuggling = xmlBalance.Attribute("Smuggling").value()
                Catch
                    Data_Changed = True
                End Try
                Try
                    Player.BalancePowerplay = xmlBalance.Attribute("Powerplay").value()
                Catch
                    Data_Changed = True
                End Try
                Try
                    Player.BalanceShipyard = xmlBalance.Attribute("Shipyard").value()
                Catch
                    Data_Changed = True
                End Try
                Try
                    Player.BalanceModule = xmlBalance.Attribute("Module").value()
                Catch
                    Data_Changed = True
                End Try
                Try
                    Player.BalanceRestock = xmlBalance.Attribute("Restock").value()
                Catch
                    Data_Changed = True
                End Try
                Try
                    Player.BalanceRepair = xmlBalance.Attribute("Repair").value()
                Catch
                    Data_Changed = True
                End Try
                Try
                    Player.BalanceRefuel = xmlBalance.Attribute("Refuel").value()
                Catch
                    Data_Changed = True
                End Try
                Try
                    Player.BalanceFine = xmlBalance.Attribute("Fine").value()
                Catch
                    Data_Changed = True
                End Try
                Try
                    Player.BalanceLoan = xmlBalance.Attribute("Loan").value()
                Catch
                    Data_Changed = True
                End Try
                Try
                    ' Crews, Donation, Travel, Gear and ExplorationData fall back to 0 instead of
                    ' keeping the old value. A file without these attributes therefore has them
                    ' written as 0 on the resave.
                    Player.CrewPayment = xmlBalance.Attribute("Crews").value()
                Catch
                    Player.CrewPayment = 0
                    Data_Changed = True
                End Try
                Try
                    Player.BalanceDonation = xmlBalance.Attribute("Donation").value()
                Catch
                    Player.BalanceDonation = 0
                    Data_Changed = True
                End Try
                Try
                    Player.BalanceTravel = xmlBalance.Attribute("Travel").value()
                Catch
                    Player.BalanceTravel = 0
                    Data_Changed = True
                End Try
                Try
                    Player.BalanceGear = xmlBalance.Attribute("Gear").value()
                Catch
                    Player.BalanceGear = 0
                    Data_Changed = True
                End Try
                Try
                    Player.ExplorationData = xmlBalance.Attribute("ExplorationData").value()
                Catch
                    Player.ExplorationData = 0
                    Data_Changed = True
                End Try
                Try
                    Player.Note1Name = xmlNotes.Attribute("Tab1Name").value()
                    ' Empty names and the older "UNNAMED1" form are replaced by BLOCK1 and
                    ' resaved, while a missing attribute leaves the name empty. The same holds for
                    ' tabs 2 to 5.
                    If Player.Note1Name = "" Or Player.Note1Name = "UNNAMED1" Then
                        ' For example, a stored "UNNAMED1" or "" is read as BLOCK1. Any other tab
                        ' 1 name, even "UNNAMED2", is kept as stored.
                        Player.Note1Name = "BLOCK1"
                        Data_Changed = True
                    End If
                Catch
                    Player.Note1Name = ""
                    Data_Changed = True
                End Try
                Try
                    Player.Note2Name = xmlNotes.Attribute("Tab2Name").value()
                    If Player.Note2Name = "" Or Player.Note2Name = "UNNAMED2" Then
                        Player.Note2Name = "BLOCK2"
                        Data_Changed = True
                    End If
                Catch
                    Player.Note2Name = ""
                    Data_Changed = True
                End Try
                Try
                    Player.Note3Name = xmlNotes.Attribute("Tab3Name").value()
                    If Player.Note3Name = "" Or Player.Note3Name = "UNNAMED3" Then
                        Player.Note3Name = "BLOCK3"
                        Data_Changed = True
                    End If
                Catch
                    Player.Note3Name = ""
                    Data_Changed = True
                End Try
                Try
                    Player.Note4Name = xmlNotes.Attribute("Tab4Name").value()
                    If Player.Note4Name = "" Or Player.Note4Name = "UNNAMED4" Then
                        Player.Note4Name = "BLOCK4"
                        Data_Changed = True
                    End If
                Catch
                    Player.Note4Name = ""
                    Data_Changed = True
                End Try
                Try
                    Player.Note5Name = xmlNotes.Attribute("Tab5Name").value()
                    If Player.Note5Name = "" Or Player.Note5Name = "UNNAMED5" Then
                        Player.Note5Name = "BLOCK5"
                        Data_Changed = True
                    End If
                Catch
                    Player.Note5Name = ""
                    Data_Changed = True
                End Try
                Try
                    ' ShipType and ShipName fall back to empty strings. ShipID, ShipTypeID and the
                    ' numeric ship values keep their previous values when missing.
                    CurrentShip.ShipType = xmlShip.Attribute("ShipType").value()
                Catch
                    CurrentShip.ShipType = ""
                    Data_Changed = True
                End Try
                Try
                    CurrentShip.ShipID = xmlShip.Attribute("ShipID").value()
                Catch
                    Data_Changed = True
                End Try
                Try
                    CurrentShip.ShipName = xmlShip.Attribute("ShipName").value()
                Catch
                    CurrentShip.ShipName = ""
                    Data_Changed = True
                End Try

                Try
                    ' ShipTypeID is stored before the Ar_DBShips lookups. If a lookup then throws,
                    ' the new ID stays in place while MinPad keeps its old value.
                    CurrentShip.ShipTypeID = xmlShip.Attribute("ShipTypeID").value()
                    ' Column 3 of Ar_DBShips gives the pad size code. Only S, M and L set MinPad;
                    ' any other code leaves it unchanged. An ID outside Ar_DBShips throws and is
                    ' handled like a missing attribute.
                    If Ar_DBShips(CurrentShip.ShipTypeID, 3) = "S" Then CurrentShip.MinPad = CheckLang("SMALL")
                    If Ar_DBShips(CurrentShip.ShipTypeID, 3) = "M" Then CurrentShip.MinPad = CheckLang("MEDIUM")
                    ' A pad code other than S, M or L, including an empty one, leaves MinPad as it
                    ' was before this call.
                    If Ar_DBShips(CurrentShip.ShipTypeID, 3) = "L" Then CurrentShip.MinPad = CheckLang("LARGE")
                Catch
                    Data_Changed = True
                End Try
                Try
                    ' For example, a stored "abc" becomes 0 through TryCDec without flagging a
                    ' resave. A missing JumpLimit attribute throws instead and keeps the old
                    ' range.
                    CurrentShip.JumpRange = TryCDec(xmlShip.Attribute("JumpLimit").value(), 0)
                Catch
                    Data_Changed = True
                End Try
                Try
                    CurrentShip.JumpMaxRange = TryCDec(xmlShip.Attribute("Unladen").value(), 0)
                Catch
                    Data_Changed = True
                End Try
                Try
                    CurrentShip.JumpMinRange = TryCDec(xmlShip.Attribute("Laden").value(), 0)
                Catch
                    Data_Changed = True
                End Try
                Try
                    CurrentShip.CargoSize = xmlShip.Attribute("MaxCargo").value()
                Catch
                    Data_Changed = True
                End Try
                Try
                    ' CInt rounds fractional text, so "32.6" gives 33. Non-numeric text throws and
                    ' keeps the previous capacity.
                    CurrentShip.MaxFuelCapacity = CInt(xmlShip.Attribute("FuelCapacity").value())
                Catch
                    Data_Changed = True
                End Try
                Try
                    CurrentShip.CurrentFuelCapacity = TryCDec(xmlShip.Attribute("CurrentFuelCapacity").value(), 0)
                    ' A current fuel of 0 is taken as unknown and refilled to the maximum, e.g.
                    ' max 32 gives 32. If the maximum is also 0, both become 10. MaxFuelCapacity
                    ' must be read before this block for the refill to work.
                    If CurrentShip.CurrentFuelCapacity = 0 Then
                        If CurrentShip.MaxFuelCapacity = 0 Then
                            ' For example, a current fuel of 0 with a maximum of 0 gives a 10-unit
                            ' tank that is full.
                            CurrentShip.MaxFuelCapacity = 10
                            CurrentShip.CurrentFuelCapacity = 10
                        Else
                            CurrentShip.CurrentFuelCapacity = CurrentShip.MaxFuelCapacity
                        End If
                    End If
                Catch
                    ' When the attribute is missing, the tank is set to the maximum, which may
                    ' itself be 0 here.
                    CurrentShip.CurrentFuelCapacity = CurrentShip.MaxFuelCapacity
                    Data_Changed = True
                End Try
                Try
                    ' AzCrew is taken directly from the Hired count. Name, Faction, Rank and
                    ' Active must then exist for every index from 1 to that count.
                    AzCrew = xmlCrew.Attribute("Hired").value()
                Catch
                    ' With AzCrew at 0 the crew block below is skipped, so Ar_Crew is not resized
                    ' and keeps its previous contents.
                    AzCrew = 0
                    Data_Changed = True
                End Try
                Try
                    ' Ar_Crew is 1-based, one row per hired member, matching the attributes Name1
                    ' to NameN. A missing or invalid Name, Faction, Rank or Active ends the loop,
                    ' and the outer Catch sets AzCrew to 0, so no crew are used.
                    If AzCrew > 0 Then
                        ' ReDim without Preserve discards the previous crew table. Row 0 and
                        ' column 0 exist but are left unused.
                        ReDim Ar_Crew(AzCrew, 7)
                        For counter = 1 To AzCrew
                            ' Each member's attributes carry its index as a suffix. For example,
                            ' member 2 reads Name2, Faction2, Rank2 and Active2.
                            Ar_Crew(counter, 1) = CStr(xmlCrew.Attribute("Name" & counter).value())
                            Ar_Crew(counter, 2) = CStr(xmlCrew.Attribute("Faction" & counter).value())
                            ' CLng and CBool throw on text they cannot convert. That ends the crew
                            ' loop in the same way as a missing attribute.
                            Ar_Crew(counter, 3) = CLng(xmlCrew.Attribute("Rank" & counter).value())
                            Ar_Crew(counter, 4) = CBool(xmlCrew.Attribute("Active" & counter).value())
                            ' CrewID and CrewWage are read as a pair. If either fails, both become
                            ' 0 and only that member is affected.
                            Try
                                ' For example, a member with CrewID "7" but no CrewWage ends with
                                ' ID 0. The Catch clears both columns even though the ID was
                                ' already read.
                                Ar_Crew(counter, 5) = CInt(xmlCrew.Attribute("CrewID" & counter).value())
                                Ar_Crew(counter, 6) = CDec(xmlCrew.Attribute("CrewWage" & counter).value())
                            Catch
                                Ar_Crew(counter, 5) = 0
                                Ar_Crew(counter, 6) = 0
                                Data_Changed = True
                            End Try
                            Try
                                ' A missing allegiance becomes empty for that member only.
                                Ar_Crew(counter, 7) = CStr(xmlCrew.Attribute("Allegiance" & counter).value())
                            Catch
                                Ar_Crew(counter, 7) = ""
                                Data_Changed = True
                            End Try
                        Next
                    End If
                Catch
                    ' A failure partway through leaves the earlier rows filled in Ar_Crew, but
                    ' AzCrew is set to 0.
                    AzCrew = 0
                    Data_Changed = True
                End Try
                ' AzShips_Stored is local and only decides how many hangar entries are read. The
                ' packed count goes to AzPlayerShips.
                Dim AzShips_Stored As Integer = 0
                Try
                    AzShips_Stored = xmlHangar.Attribute("ShipCount").value()
                Catch
                    ' On failure AzShips_Stored stays 0, so the hangar block below is skipped and
                    ' no ships are loaded.
                    AzPlayerShips = 0
                    Data_Changed = True
                End Try
                Try
                    ' A missing CarrierID keeps the value Stats.CarrierID already holds, and the
                    ' resave writes that value.
                    Stats.CarrierID = xmlHangar.Attribute("CarrierID").value()
                Catch
                    Data_Changed = True
                End Try
                Try
                    Dim StoredShipsCounter As Integer = 0
                    ' When ShipCount is read as 0, this block is skipped and both Ar_PlayerShips
                    ' and AzPlayerShips keep what they held before the call. After a failed
                    ' ShipCount read, only AzPlayerShips is reset.
                    If AzShips_Stored > 0 Then
                        ' Hangar loading takes two passes. The first copies every stored entry
                        ' into ArTemp and counts those with a non-zero ShipID; the second packs
                        ' only those into Ar_PlayerShips. For example, ShipCount 4 with one ShipID
                        ' of 0 gives AzPlayerShips 3 and a resave.
                        Dim ArTemp(AzShips_Stored, 8)
                        For counter = 1 To AzShips_Stored
                            ' A missing or non-numeric ShipID, ShipTypeID, ShipName, ShipLocStar
                            ' or ShipLocStation ends the loading, and the outer Catch sets
                            ' AzPlayerShips to 0.
                            ArTemp(counter, 1) = CInt(xmlHangar.Attribute("ShipID" & counter).value())
                            If Not ArTemp(counter, 1) = 0 Then StoredShipsCounter = StoredShipsCounter + 1
                            ' Hangar attributes use the entry index as a suffix. For example,
                            ' entry 3 reads ShipID3, ShipTypeID3, ShipName3, ShipLocStar3 and
                            ' ShipLocStation3.
                            ArTemp(counter, 2) = CInt(xmlHangar.Attribute("ShipTypeID" & counter).value())
                            ArTemp(counter, 3) = CStr(xmlHangar.Attribute("ShipName" & counter).value())
                            ArTemp(counter, 4) = CStr(xmlHangar.Attribute("ShipLocStar" & counter).value())
                            ArTemp(counter, 5) = CStr(xmlHangar.Attribute("ShipLocStation" & counter).value())
                            ' ShipValue, Mileage and PlayTime are optional per ship. A missing one
                            ' becomes 0 without flagging a resave.
                            Try
                                ' CDec throws on non-numeric text, and this inner Catch turns that
                                ' into 0 for this ship only.
                                ArTemp(counter, 6) = CDec(xmlHangar.Attribute("ShipValue" & counter).value())
                            Catch
                                ArTemp(counter, 6) = 0
                            End Try
                            Try
                                ArTemp(counter, 7) = TryCDec(xmlHangar.Attribute("Mileage" & counter).value(), 0)
                            Catch
                                ArTemp(counter, 7) = 0
                            End Try
                            Try
                                ' For example, 1500000 becomes 0, while 999999 is kept.
                                ArTemp(counter, 8) = CInt(xmlHangar.Attribute("PlayTime" & counter).value())
                                ' Play time above 1,000,000 is discarded as 0.
                                If ArTemp(counter, 8) > 1000000 Then ArTemp(counter, 8) = 0
                            Catch
                                ArTemp(counter, 8) = 0
                            End Try
                        Next
                        ' Sized from the first-pass count, so indices 1 to StoredShipsCounter are
                        ' filled with no gaps. With no valid ships only index 0 exists.
                        ReDim Ar_PlayerShips(StoredShipsCounter, 8)
                        ' The counter is reset so it can serve as the write position in the second
                        ' pass. It ends at the same count the first pass produced.
                        StoredShipsCounter = 0
                        For counter = 1 To AzShips_Stored
                            If Not ArTemp(counter, 1) = 0 Then
                                StoredShipsCounter = StoredShipsCounter + 1
                                Ar_PlayerShips(StoredShipsCounter, 1) = ArTemp(counter, 1)
                                Ar_PlayerShips(StoredShipsCounter, 2) = ArTemp(counter, 2)
                                Ar_PlayerShips(StoredShipsCounter, 3) = ArTemp(counter, 3)
                                Ar_PlayerShips(StoredShipsCounter, 4) = ArTemp(counter, 4)
                                Ar_PlayerShips(StoredShipsCounter, 5) = ArTemp(counter, 5)
                                Ar_PlayerShips(StoredShipsCounter, 6) = ArTemp(counter, 6)
                                Ar_PlayerShips(StoredShipsCounter, 7) = ArTemp(counter, 7)
                                Ar_PlayerShips(StoredShipsCounter, 8) = ArTemp(counter, 8)
                            End If
                        Next
                        AzPlayerShips = StoredShipsCounter
                        ' Dropped entries mark the profile as changed, so the compacted hangar is
                        ' written back.
                        If Not StoredShipsCounter = AzShips_Stored Then Data_Changed = True
                    End If
                Catch
                    ' The first pass runs before the ReDim of Ar_PlayerShips. A failure there
                    ' leaves the old array as it was while AzPlayerShips becomes 0.
                    AzPlayerShips = 0
                    Data_Changed = True
                End Try
                Try
                    ' The Tracked count is the highest FactionName index that is read. Non-numeric
                    ' text throws and resets the count to 0.
                    AzTrackFaction = xmlFactions.Attribute("Tracked").value()
                Catch
                    ' A missing Tracked count sets AzTrackFaction to 0 and leaves Ar_TrackFaction
                    ' untouched.
                    AzTrackFaction = 0
                    Data_Changed = True
                End Try
                Try
                    ' Faction names are written to Ar_TrackFaction from index 1. Empty names and
                    ' repeats of an earlier name are skipped, and AzTrackFaction becomes the
                    ' number kept. For example, Tracked 3 with names A, A and "" leaves
                    ' AzTrackFaction at 1.
                    If AzTrackFaction > 0 Then
                        ' TrFaCounter is both the number of names kept so far and the last slot
                        ' written in Ar_TrackFaction.
                        Dim TrFaCounter As Integer = 0
                        ' FactionList mirrors the kept names so that each new name can be compared
                        ' against all of them using VB's = string comparison.
                        Dim FactionList As New List(Of String)
                        For counter = 1 To AzTrackFaction
                            FoundName = False
                            ' If the FactionName attribute for any index up to Tracked is missing,
                            ' this throws. The Catch then sets AzTrackFaction to 0, dropping every
                            ' faction loaded so far.
                            SearchName = xmlFactions.Attribute("FactionName" & counter).value()
                            For counter2 = 0 To FactionList.Count - 1
                                If SearchName = FactionList.Item(counter2) Then
                                    FoundName = True
                                End If
                            Next
                            If FoundName = False AndAlso Not SearchName = "" Then
                                TrFaCounter += 1
                                ' Ar_TrackFaction is not resized here, so it must already have
                                ' room for index TrFaCounter. A write past its bound throws and
                                ' leads to the same Catch.
                                Ar_TrackFaction(TrFaCounter) = SearchName
                                FactionList.Add(SearchName)
                            End If
                        Next
                        ' Lowering the count here does not set Data_Changed, so the file keeps its
                        ' stored list unless another repair triggers a save.
                        If Not AzTrackFaction = TrFaCounter Then
                            AzTrackFaction = TrFaCounter
                        End If
                    End If
                Catch
                    AzTrackFaction = 0
                    Data_Changed = True
                End Try
                Try
                    NAV_Filter.SSF_StarNameValue = xmlNavFilter_SSys.Attribute("SSF_Name").value()
                    ' A non-empty value switches the filter on. An empty value leaves the Active
                    ' flag as it was, and only a missing attribute resets both value and flag. The
                    ' same rule holds for each text filter below.
                    If Not NAV_Filter.SSF_StarNameValue = "" Then NAV_Filter.SSF_StarNameActive = True
                Catch
                    NAV_Filter.SSF_StarNameValue = ""
                    NAV_Filter.SSF_StarNameActive = False
                    Data_Changed = True
                End Try
                Try
                    NAV_Filter.SSF_SystemStateValue = xmlNavFilter_SSys.Attribute("SSF_State").value()
                    If Not NAV_Filter.SSF_SystemStateValue = "" Then NAV_Filter.SSF_SystemStateActive = True
                Catch
                    NAV_Filter.SSF_SystemStateValue = ""
                    NAV_Filter.SSF_SystemStateActive = False
                    Data_Changed = True
                End Try
                Try
                    NAV_Filter.SSF_StarClassValue = xmlNavFilter_SSys.Attribute("SSF_Class").value()
                    If Not NAV_Filter.SSF_StarClassValue = "" Then NAV_Filter.SSF_StarClassActive = True
                Catch
                    NAV_Filter.SSF_StarClassValue = ""
                    NAV_Filter.SSF_StarClassActive = False
                    Data_Changed = True
                End Try
                Try
                    NAV_Filter.SSF_FactionValue = xmlNavFilter_SSys.Attribute("SSF_Faction").value()
                    If Not NAV_Filter.SSF_FactionValue = "" Then NAV_Filter.SSF_FactionActive = True
                Catch
                    NAV_Filter.SSF_FactionValue = ""
                    NAV_Filter.SSF_FactionActive = False
                    Data_Changed = True
                End Try
                Try
                    NAV_Filter.SSF_FactionStateValue = xmlNavFilter_SSys.Attribute("SSF_FactionState").value()
                    If Not NAV_Filter.SSF_FactionStateValue = "" Then NAV_Filter.SSF_FactionStateActive = True
                Catch
                    NAV_Filter.SSF_FactionStateValue = ""
                    NAV_Filter.SSF_FactionStateActive = False
                    Data_Changed = True
                End Try
                Try
                    NAV_Filter.SSF_EconomyValue = xmlNavFilter_SSys.Attribute("SSF_Economy").value()
                    If Not NAV_Filter.SSF_EconomyValue = "" Then NAV_Filter.SSF_EconomyActive = True
                Catch
                    NAV_Filter.SSF_EconomyValue = ""
                    NAV_Filter.SSF_EconomyActive = False
                    Data_Changed = True
                End Try
                Try
                    NAV_Filter.SSF_GovernmentValue = xmlNavFilter_SSys.Attribute("SSF_Government").value()
                    If Not NAV_Filter.SSF_GovernmentValue = "" Then NAV_Filter.SSF_GovernmentActive = True
                Catch
                    NAV_Filter.SSF_GovernmentValue = ""
                    NAV_Filter.SSF_GovernmentActive = False
                    Data_Changed = True
                End Try
                Try
                    NAV_Filter.SSF_SecurityValue = xmlNavFilter_SSys.Attribute("SSF_Security").value()
                    If Not NAV_Filter.SSF_SecurityValue = "" Then NAV_Filter.SSF_SecurityActive = True
                Catch
                    NAV_Filter.SSF_SecurityValue = ""
                    NAV_Filter.SSF_SecurityActive = False
                    Data_Changed = True
                End Try
                Try
                    NAV_Filter.SSF_AllegianceValue = xmlNavFilter_SSys.Attribute("SSF_Allegiance").value()
                    If Not NAV_Filter.SSF_AllegianceValue = "" Then NAV_Filter.SSF_AllegianceActive = True
                Catch
                    NAV_Filter.SSF_AllegianceValue = ""
                    NAV_Filter.SSF_AllegianceActive = False
                    Data_Changed = True
                End Try
                Try
                    NAV_Filter.SSF_InnerSystemLocsValue = xmlNavFilter_SSys.Attribute("SSF_InnerSystemLocs").value()
                    If Not NAV_Filter.SSF_InnerSystemLocsValue = "" Then NAV_Filter.SSF_InnerSystemLocsActive = True
                Catch
                    NAV_Filter.SSF_InnerSystemLocsValue = ""
                    NAV_Filter.SSF_InnerSystemLocsActive = False
                    Data_Changed = True
                End Try
                Try
                    NAV_Filter.SSF_StarNoteValue = xmlNavFilter_SSys.Attribute("SSF_Notes").value()
                    If Not NAV_Filter.SSF_StarNoteValue = "" Then NAV_Filter.SSF_StarNoteActive = True
                Catch
                    NAV_Filter.SSF_StarNoteValue = ""
                    NAV_Filter.SSF_StarNoteActive = False
                    Data_Changed = True
                End Try
                Try
                    NAV_Filter.SSF_ServicesValue = xmlNavFilter_SSys.Attribute("SSF_Services").value()
                    If Not NAV_Filter.SSF_ServicesValue = "" Then NAV_Filter.SSF_ServicesActive = True
                Catch
                    NAV_Filter.SSF_ServicesValue = ""
                    NAV_Filter.SSF_ServicesActive = False
                    Data_Changed = True
                End Try
                Try
                    ' A missing jump range value defaults to 1.
                    NAV_Filter.SSF_JumpRangeOnlyValue = xmlNavFilter_SSys.Attribute("SSF_JumpRange").value()
                Catch
                    NAV_Filter.SSF_JumpRangeOnlyValue = 1
                    Data_Changed = True
                End Try
                Try
                    ' JumpRangeOnly and the Has flags are stored apart from the text values and
                    ' must convert to Boolean. Other text throws and turns the flag off.
                    NAV_Filter.SSF_JumpRangeOnlyActive = xmlNavFilter_SSys.Attribute("SSF_JumpRangeOnly").value()
                Catch
                    NAV_Filter.SSF_JumpRangeOnlyActive = False
                    Data_Changed = True
                End Try
                Try
                    NAV_Filter.SSF_HasExploredActive = xmlNavFilter_SSys.Attribute("SSF_HasExplored").value()
                Catch
                    NAV_Filter.SSF_HasExploredActive = False
                    Data_Changed = True
                End Try
                Try
                    NAV_Filter.SSF_HasLandablesActive = xmlNavFilter_SSys.Attribute("SSF_HasLandables").value()
                Catch
                    NAV_Filter.SSF_HasLandablesActive = False
                    Data_Changed = True
                End Try
                Try
                    NAV_Filter.SSF_HasNotesActive = xmlNavFilter_SSys.Attribute("SSF_HasNotes").value()
                Catch
                    NAV_Filter.SSF_HasNotesActive = False
                    Data_Changed = True
                End Try
                Try
                    NAV_Filter.SSF_HasRegisteredActive = xmlNavFilter_SSys.Attribute("SSF_HasRegistered").value()
                Catch
                    NAV_Filter.SSF_HasRegisteredActive = False
                    Data_Changed = True
                End Try
                Try
                    NAV_Filter.SSF_HasUnregisteredActive = xmlNavFilter_SSys.Attribute("SSF_HasUnregistered").value()
                Catch
                    NAV_Filter.SSF_HasUnregisteredActive = False
                    Data_Changed = True
                End Try
                Try
                    ' The region filters follow the same rules as the star system filters.
                    ' Non-empty text switches a filter on, and a missing attribute clears both its
                    ' value and its flag.
                    NAV_Filter.RGF_StarNameValue = xmlNavFilter_Rgns.Attribute("RGF_Name").value()
                    If Not NAV_Filter.RGF_StarNameValue = "" Then NAV_Filter.RGF_StarNameActive = True
                Catch
                    NAV_Filter.RGF_StarNameValue = ""
                    NAV_Filter.RGF_StarNameActive = False
                    Data_Changed = True
                End Try
                Try
                    NAV_Filter.RGF_SystemStateValue = xmlNavFilter_Rgns.Attribute("RGF_State").value()
                    If Not NAV_Filter.RGF_SystemStateValue = "" Then NAV_Filter.RGF_SystemStateActive = True
                Catch
                    NAV_Filter.RGF_SystemStateValue = ""
                    NAV_Filter.RGF_SystemStateActive = False
                    Data_Changed = True
                End Try
                Try
                    NAV_Filter.RGF_StarClassValue = xmlNavFilter_Rgns.Attribute("RGF_Class").value()
                    If Not NAV_Filter.RGF_StarClassValue = "" Then NAV_Filter.RGF_StarClassActive = True
                Catch
                    NAV_Filter.RGF_StarClassValue = ""
                    NAV_Filter.RGF_StarClassActive = False
                    Data_Changed = True
                End Try
                Try
                    NAV_Filter.RGF_FactionValue = xmlNavFilter_Rgns.Attribute("RGF_Faction").value()
                    If Not NAV_Filter.RGF_FactionValue = "" Then NAV_Filter.RGF_FactionActive = True
                Catch
                    NAV_Filter.RGF_FactionValue = ""
                    NAV_Filter.RGF_FactionActive = False
                    Data_Changed = True
                End Try
                Try
                    NAV_Filter.RGF_FactionStateValue = xmlNavFilter_Rgns.Attribute("RGF_FactionState").value()
                    If Not NAV_Filter.RGF_FactionStateValue = "" Then NAV_Filter.RGF_FactionStateActive = True
                Catch
                    NAV_Filter.RGF_FactionStateValue = ""
                    NAV_Filter.RGF_FactionStateActive = False
                    Data_Changed = True
                End Try
                Try
                    NAV_Filter.RGF_EconomyValue = xmlNavFilter_Rgns.Attribute("RGF_Economy").value()
                    If Not NAV_Filter.RGF_EconomyValue = "" Then NAV_Filter.RGF_EconomyActive = True
                Catch
                    NAV_Filter.RGF_EconomyValue = ""
                    NAV_Filter.RGF_EconomyActive = False
                    Data_Changed = True
                End Try
                Try
                    NAV_Filter.RGF_GovernmentValue = xmlNavFilter_Rgns.Attribute("RGF_Government").value()
                    If Not NAV_Filter.RGF_GovernmentValue = "" Then NAV_Filter.RGF_GovernmentActive = True
                Catch
                    NAV_Filter.RGF_GovernmentValue = ""
                    NAV_Filter.RGF_GovernmentActive = False
                    Data_Changed = True
                End Try
                Try
                    NAV_Filter.RGF_SecurityValue = xmlNavFilter_Rgns.Attribute("RGF_Security").value()
                    If Not NAV_Filter.RGF_SecurityValue = "" Then NAV_Filter.RGF_SecurityActive = True
                Catch
                    NAV_Filter.RGF_SecurityValue = ""
                    NAV_Filter.RGF_SecurityActive = False
                    Data_Changed = True
                End Try
                Try
                    NAV_Filter.RGF_AllegianceValue = xmlNavFilter_Rgns.Attribute("RGF_Allegiance").value()
                    If Not NAV_Filter.RGF_AllegianceValue = "" Then NAV_Filter.RGF_AllegianceActive = True
                Catch
                    NAV_Filter.RGF_AllegianceValue = ""
                    NAV_Filter.RGF_AllegianceActive = False
                    Data_Changed = True
                End Try
                Try
                    NAV_Filter.RGF_InnerSystemLocsValue = xmlNavFilter_Rgns.Attribute("RGF_InnerSystemLocs").value()
                    If Not NAV_Filter.RGF_InnerSystemLocsValue = "" Then NAV_Filter.RGF_InnerSystemLocsActive = True
                Catch
                    NAV_Filter.RGF_InnerSystemLocsValue = ""
                    NAV_Filter.RGF_InnerSystemLocsActive = False
                    Data_Changed = True
                End Try
                Try
                    NAV_Filter.RGF_StarNoteValue = xmlNavFilter_Rgns.Attribute("RGF_Notes").value()
                    If Not NAV_Filter.RGF_StarNoteValue = "" Then NAV_Filter.RGF_StarNoteActive = True
                Catch
                    NAV_Filter.RGF_StarNoteValue = ""
                    NAV_Filter.RGF_StarNoteActive = False
                    Data_Changed = True
                End Try
                Try
                    NAV_Filter.RGF_ServicesValue = xmlNavFilter_Rgns.Attribute("RGF_Services").value()
                    If Not NAV_Filter.RGF_ServicesValue = "" Then NAV_Filter.RGF_ServicesActive = True
                Catch
                    NAV_Filter.RGF_ServicesValue = ""
                    NAV_Filter.RGF_ServicesActive = False
                    Data_Changed = True
                End Try
                Try
                    NAV_Filter.RGF_JumpRangeOnlyValue = xmlNavFilter_Rgns.Attribute("RGF_JumpRange").value()
                Catch
                    NAV_Filter.RGF_JumpRangeOnlyValue = 1
                    Data_Changed = True
                End Try
                Try
                    NAV_Filter.RGF_JumpRangeOnlyActive = xmlNavFilter_Rgns.Attribute("RGF_JumpRangeOnly").value()
                Catch
                    NAV_Filter.RGF_JumpRangeOnlyActive = False
                    Data_Changed = True
                End Try
                Try
                    NAV_Filter.RGF_HasExploredActive = xmlNavFilter_Rgns.Attribute("RGF_HasExplored").value()
                Catch
                    NAV_Filter.RGF_HasExploredActive = False
                    Data_Changed = True
                End Try
                Try
                    NAV_Filter.RGF_HasLandablesActive = xmlNavFilter_Rgns.Attribute("RGF_HasLandables").value()
                Catch
                    NAV_Filter.RGF_HasLandablesActive = False
                    Data_Changed = True
                End Try
                Try
                    NAV_Filter.RGF_HasNotesActive = xmlNavFilter_Rgns.Attribute("RGF_HasNotes").value()
                Catch
                    NAV_Filter.RGF_HasNotesActive = False
                    Data_Changed = True
                End Try
                Try
                    NAV_Filter.RGF_HasRegisteredActive = xmlNavFilter_Rgns.Attribute("RGF_HasRegistered").value()
                Catch
                    NAV_Filter.RGF_HasRegisteredActive = False
                    Data_Changed = True
                End Try
                Try
                    NAV_Filter.RGF_HasUnregisteredActive = xmlNavFilter_Rgns.Attribute("RGF_HasUnregistered").value()
                Catch
                    NAV_Filter.RGF_HasUnregisteredActive = False
                    Data_Changed = True
                End Try
                Try
                    ' The trade market text filters follow the same rule. The station type and the
                    ' numeric filters are handled in their own ways below.
                    NAV_Filter.TMF_MarketNameValue = xmlNavFilter_Mkts.Attribute("TMF_Name").value()
                    If Not NAV_Filter.TMF_MarketNameValue = "" Then NAV_Filter.TMF_MarketNameActive = True
                Catch
                    NAV_Filter.TMF_MarketNameValue = ""
                    NAV_Filter.TMF_MarketNameActive = False
                    Data_Changed = True
                End Try
                Try
                    NAV_Filter.TMF_StarNameValue = xmlNavFilter_Mkts.Attribute("TMF_SystemName").value()
                    If Not NAV_Filter.TMF_StarNameValue = "" Then NAV_Filter.TMF_StarNameActive = True
                Catch
                    NAV_Filter.TMF_StarNameValue = ""
                    NAV_Filter.TMF_StarNameActive = False
                    Data_Changed = True
                End Try
                Try
                    NAV_Filter.TMF_StationTypeValue = xmlNavFilter_Mkts.Attribute("TMF_Type").value()
                    ' A station type of "0" counts as no filter and is cleared before the active
                    ' check.
                    If NAV_Filter.TMF_StationTypeValue = "0" Then NAV_Filter.TMF_StationTypeValue = ""
                    If Not NAV_Filter.TMF_StationTypeValue = "" Then NAV_Filter.TMF_StationTypeActive = True
                Catch
                    NAV_Filter.TMF_StationTypeValue = ""
                    NAV_Filter.TMF_StationTypeActive = False
                    Data_Changed = True
                End Try
                Try
                    NAV_Filter.TMF_FactionValue = xmlNavFilter_Mkts.Attribute("TMF_Faction").value()
                    If Not NAV_Filter.TMF_FactionValue = "" Then NAV_Filter.TMF_FactionActive = True
                Catch
                    NAV_Filter.TMF_FactionValue = ""
                    NAV_Filter.TMF_FactionActive = False
                    Data_Changed = True
                End Try
                Try
                    NAV_Filter.TMF_FactionStateValue = xmlNavFilter_Mkts.Attribute("TMF_FactionState").value()
                    If Not NAV_Filter.TMF_FactionStateValue = "" Then NAV_Filter.TMF_FactionStateActive = True
                Catch
                    NAV_Filter.TMF_FactionStateValue = ""
                    NAV_Filter.TMF_FactionStateActive = False
                    Data_Changed = True
                End Try
                Try
                    NAV_Filter.TMF_ServicesValue = xmlNavFilter_Mkts.Attribute("TMF_Services").value()
                    If Not NAV_Filter.TMF_ServicesValue = "" Then NAV_Filter.TMF_ServicesActive = True
                Catch
                    NAV_Filter.TMF_ServicesValue = ""
                    NAV_Filter.TMF_ServicesActive = False
                    Data_Changed = True
                End Try
                Try
                    NAV_Filter.TMF_EconomyValue = xmlNavFilter_Mkts.Attribute("TMF_Economy").value()
                    If Not NAV_Filter.TMF_EconomyValue = "" Then NAV_Filter.TMF_EconomyActive = True
                Catch
                    NAV_Filter.TMF_EconomyValue = ""
                    NAV_Filter.TMF_EconomyActive = False
                    Data_Changed = True
                End Try
                Try
                    NAV_Filter.TMF_DistanceLSValue = xmlNavFilter_Mkts.Attribute("TMF_DistanceLS").value()
                    ' For the numeric filters, 0 means off.
                    If Not NAV_Filter.TMF_DistanceLSValue = 0 Then NAV_Filter.TMF_DistanceLSActive = True
                Catch
                    NAV_Filter.TMF_DistanceLSValue = 0
                    NAV_Filter.TMF_DistanceLSActive = False
                    Data_Changed = True
                End Try
                Try
                    NAV_Filter.TMF_LUpdateValue = xmlNavFilter_Mkts.Attribute("TMF_LastUpdate").value()
                    If Not NAV_Filter.TMF_LUpdateValue = 0 Then NAV_Filter.TMF_LUpdateActive = True
                Catch
                    NAV_Filter.TMF_LUpdateValue = 0
                    NAV_Filter.TMF_LUpdateActive = False
                    Data_Changed = True
                End Try
                Try
                    NAV_Filter.TMF_AllegianceValue = xmlNavFilter_Mkts.Attribute("TMF_Allegiance").value()
                    If Not NAV_Filter.TMF_AllegianceValue = "" Then NAV_Filter.TMF_AllegianceActive = True
                Catch
                    NAV_Filter.TMF_AllegianceValue = ""
                    NAV_Filter.TMF_AllegianceActive = False
                    Data_Changed = True
                End Try
                Try
                    NAV_Filter.TMF_MarketNoteValue = xmlNavFilter_Mkts.Attribute("TMF_Notes").value()
                    If Not NAV_Filter.TMF_MarketNoteValue = "" Then NAV_Filter.TMF_MarketNoteActive = True
                Catch
                    NAV_Filter.TMF_MarketNoteValue = ""
                    NAV_Filter.TMF_MarketNoteActive = False
                    Data_Changed = True
                End Try
                Try
                    ' In each filter section, a missing JumpRange value falls back to 1, while a
                    ' missing JumpRangeOnly flag falls back to False.
                    NAV_Filter.TMF_JumpRangeOnlyValue = xmlNavFilter_Mkts.Attribute("TMF_JumpRange").value()
                Catch
                    NAV_Filter.TMF_JumpRangeOnlyValue = 1
                    Data_Changed = True
                End Try
                Try
                    NAV_Filter.TMF_JumpRangeOnlyActive = xmlNavFilter_Mkts.Attribute("TMF_JumpRangeOnly").value()
                Catch
                    NAV_Filter.TMF_JumpRangeOnlyActive = False
                    Data_Changed = True
                End Try
                Try
                    NAV_Filter.TMF_HasHangarActive = xmlNavFilter_Mkts.Attribute("TMF_HasHangar").value()
                Catch
                    NAV_Filter.TMF_HasHangarActive = False
                    Data_Changed = True
                End Try
                Try
                    NAV_Filter.TMF_HasRareActive = xmlNavFilter_Mkts.Attribute("TMF_HasRare").value()
                Catch
                    NAV_Filter.TMF_HasRareActive = False
                    Data_Changed = True
                End Try
                Try
                    NAV_Filter.TMF_HasNotesActive = xmlNavFilter_Mkts.Attribute("TMF_HasNotes").value()
                Catch
                    NAV_Filter.TMF_HasNotesActive = False
                    Data_Changed = True
                End Try
                Try
                    NAV_Filter.TMF_VisitedOnlyActive = xmlNavFilter_Mkts.Attribute("TMF_VisitedOnly").value()
                Catch
                    NAV_Filter.TMF_VisitedOnlyActive = False
                    Data_Changed = True
                End Try
                Try
                    ' The location filters use the same text rule as the other filter sections.
                    NAV_Filter.SLF_LocNameValue = xmlNavFilter_Locs.Attribute("SLF_Name").value()
                    If Not NAV_Filter.SLF_LocNameValue = "" Then NAV_Filter.SLF_LocNameActive = True
                Catch
                    NAV_Filter.SLF_LocNameValue = ""
                    NAV_Filter.SLF_LocNameActive = False
                    Data_Changed = True
                End Try
                Try
                    NAV_Filter.SLF_StarNameValue = xmlNavFilter_Locs.Attribute("SLF_SystemName").value()
                    If Not NAV_Filter.SLF_StarNameValue = "" Then NAV_Filter.SLF_StarNameActive = True
                Catch
                    NAV_Filter.SLF_StarNameValue = ""
                    NAV_Filter.SLF_StarNameActive = False
                    Data_Changed = True
                End Try
                Try
                    NAV_Filter.SLF_PlanetNameValue = xmlNavFilter_Locs.Attribute("SLF_PlanetName").value()
                    If Not NAV_Filter.SLF_PlanetNameValue = "" Then NAV_Filter.SLF_PlanetNameActive = True
                Catch
                    NAV_Filter.SLF_PlanetNameValue = ""
                    NAV_Filter.SLF_PlanetNameActive = False
                    Data_Changed = True
                End Try
                Try
                    ' A type of 0 means no location type filter.
                    NAV_Filter.SLF_TypeValue = CInt(xmlNavFilter_Locs.Attribute("SLF_Type").value())
                    If Not NAV_Filter.SLF_TypeValue = 0 Then NAV_Filter.SLF_TypeActive = True
                Catch
                    NAV_Filter.SLF_TypeValue = 0
                    NAV_Filter.SLF_TypeActive = False
                    Data_Changed = True
                End Try
                Try
                    NAV_Filter.SLF_SecurityValue = xmlNavFilter_Locs.Attribute("SLF_Security").value()
                    If Not NAV_Filter.SLF_SecurityValue = "" Then NAV_Filter.SLF_SecurityActive = True
                Catch
                    NAV_Filter.SLF_SecurityValue = ""
                    NAV_Filter.SLF_SecurityActive = False
                    Data_Changed = True
                End Try
                Try
                    NAV_Filter.SLF_NoteValue = xmlNavFilter_Locs.Attribute("SLF_Notes").value()
                    If Not NAV_Filter.SLF_NoteValue = "" Then NAV_Filter.SLF_NoteActive = True
                Catch
                    NAV_Filter.SLF_NoteValue = ""
                    NAV_Filter.SLF_NoteActive = False
                    Data_Changed = True
                End Try
                Try
                    NAV_Filter.SLF_JumpRangeOnlyValue = xmlNavFilter_Locs.Attribute("SLF_JumpRange").value()
                Catch
                    NAV_Filter.SLF_JumpRangeOnlyValue = 1
                    Data_Changed = True
                End Try
                Try
                    NAV_Filter.SLF_JumpRangeOnlyActive = xmlNavFilter_Locs.Attribute("SLF_JumpRangeOnly").value()
                Catch
                    NAV_Filter.SLF_JumpRangeOnlyActive = False
                    Data_Changed = True
                End Try
                Try
                    NAV_Filter.SLF_HasNotesActive = xmlNavFilter_Locs.Attribute("SLF_HasNotes").value()
                Catch
                    NAV_Filter.SLF_HasNotesActive = False
                    Data_Changed = True
                End Try
                Try
                    NAV_Filter.SLF_SpaceOnlyActive = xmlNavFilter_Locs.Attribute("SLF_SpaceOnly").value()
                Catch
                    NAV_Filter.SLF_SpaceOnlyActive = False
                    Data_Changed = True
                End Try
                Try
                    NAV_Filter.SLF_PlanetOnlyActive = xmlNavFilter_Locs.Attribute("SLF_PlanetOnly").value()
                Catch
                    NAV_Filter.SLF_PlanetOnlyActive = False
                    Data_Changed = True
                End Try
                Try
                    ' Missing summary filters default to off.
                    SummaryFilter_Markets = xmlSummaryFilter.Attribute("Markets").value()
                Catch
                    ' With no SummaryFilter section at all, each of the three reads fails on
                    ' Nothing and all three summary flags are turned off.
                    SummaryFilter_Markets = False
                    Data_Changed = True
                End Try
                Try
                    SummaryFilter_Bodies = xmlSummaryFilter.Attribute("Bodies").value()
                Catch
                    SummaryFilter_Bodies = False
                    Data_Changed = True
                End Try
                Try
                    SummaryFilter_Locs = xmlSummaryFilter.Attribute("Locations").value()
                Catch
                    SummaryFilter_Locs = False
                    Data_Changed = True
                End Try
                ' A file that needed no repair is not rewritten.
                If Data_Changed = True Then
                    ' This save runs inside the outer Try. If it throws, the outer Catch handles
                    ' it like a load error, including the " 1," check.
                    Save_Player_Data()
                End If
            Catch ex As Exception
                ' Only errors whose message contains " 1," are treated as a profile that cannot be
                ' parsed. The file is then overwritten by Save_Player_Data with whatever values
                ' are in memory, and loading stops.
                If ex.Message.Contains(" 1,") Then
                    Try
                        ' When the failure came from XDocument.Load, no field has been read yet.
                        ' The save therefore writes the values held before this call.
                        Save_Player_Data()
                        Exit Sub
                    Catch ex2 As Exception
                        ' The message reports the original load error ex, not the save error ex2.
                        MsgBox("Reading Player.data failed! Exception: " & ex.Message, vbCritical, "ERROR MESSAGE")
                        Exit Sub
                    End Try
                End If
                ' Any other failure is only reported. The file is left as it is and no save
                ' follows, so fields read before the error keep their new values and later ones
                ' keep their old values.
                MsgBox("Reading Player.data failed! Exception: " & ex.Message, vbCritical, "ERROR MESSAGE")
                Exit Sub
            End Try
        End If
    End Sub

End Module
