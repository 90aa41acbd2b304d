Imports Newtonsoft.Json

Partial Module MD_VELRELIN_Subs

    ''' <summary>
    ''' Runs when the WebClient created in Request_VELRELIN_Version finishes. The version file it
    ''' wrote is read, compared with VersionNr and then deleted; if the file is absent, nothing
    ''' happens.
    ''' </summary>
    Private Sub DL_Client_DownloadFileCompleted(sender As Object, e As System.ComponentModel.AsyncCompletedEventArgs) Handles DL_Client.DownloadFileCompleted
        Dim VFile As String = "version.velrelin"
        Dim fType As Boolean
        If IO.File.Exists(AppPath & "\" & VFile) Then
            Dim Ln0 As Integer = 0
            Using reader As IO.StreamReader = New IO.StreamReader(AppPath & "\" & VFile)
                Do While Not reader.EndOfStream
                    If Ln0 = 0 Then ReleaseVersion = reader.ReadLine
                    If Ln0 = 1 Then NewUpdateDownload = reader.ReadLine
                    If Ln0 = 2 Then NewFullDownload = reader.ReadLine
                    If Ln0 < 3 Then Ln0 += 1
                Loop
                reader.Close()
            End Using
            If Not IsNothing(NewFullDownload) Then
                Dim VNr0 As String = Left(VersionNr, 5)
                Dim VNr1 As String = Left(ReleaseVersion, 5)
                If VNr0 <> VNr1 Then
                    DL_Link = NewFullDownload
                    DL_Version = ReleaseVersion
                    fType = True
                ElseIf VersionNr <> ReleaseVersion Then
                    DL_Link = NewUpdateDownload
                    DL_Version = ReleaseVersion
                    fType = True
                End If
            Else
                ' Without a full-package link, any difference in the version string selects the
                ' update link.
                If VersionNr <> ReleaseVersion Then
                    DL_Link = NewUpdateDownload
                    DL_Version = ReleaseVersion
                    fType = True
                End If
            End If
            ' The file is removed after reading so the next check starts from a fresh download.
            IO.File.Delete(AppPath & "\" & VFile)

            If fType = True Then
                ' The event bar is shown even when event reporting is off. The flag is raised just
                ' for this call and ev0 records that it must be lowered again, so a flag that was
                ' already on stays on.
                Dim ev0 As Boolean = False
                If EventReporter = False Then
                    ev0 = True
                    EventReporter = True
                End If
                Panel_EventReporter.EventBar(CheckLang("NEW VELRELIN VERSION AVAILABLE!"), 1, 0, 1000)
                If ev0 = True Then
                    EventReporter = False
                End If
            End If

        End If
    End Sub

    ''' <summary>
    ''' Does nothing while the player is offline; otherwise the result arrives later through
    ''' DL_Client_DownloadFileCompleted rather than on return.
    ''' </summary>
    Public Sub CheckForVELRELINUpdates()
        If Player.Offline = False Then
            Request_VELRELIN_Version()
        End If
    End Sub
    Public Sub Request_VELRELIN_Version()
        If Player.Offline = False Then
            Dim VFile As String = "version.velrelin"
            ' Assigning a new WebClient to DL_Client moves the Handles binding to it, so its
            ' DownloadFileCompleted event reaches the handler above.
            DL_Client = New Net.WebClient
            DL_Client.DownloadFileAsync(New Uri("https://updates.example/version.txt"), AppPath & "\" & VFile)
        End If
    End Sub

    ''' <summary>
    ''' Runs synchronously on the calling thread: the HTTP calls and the sleeps block it, and
    ''' Application.DoEvents lets the panel repaint between steps.
    ''' </summary>
    Public Sub Read_EDNRF()
        Dim SScrV As String = Panel_Cartography.Value_StartSystem.Text
        Dim EScrV As String = Panel_Cartography.Value_EndSystem.Text
        Dim EDNC As Decimal = Panel_Cartography.EDNF_Eff
        Dim JRng As Integer = CurrentShip.JumpRange
        Dim UsesN As Integer
        Dim AzFCnt As Integer
        Dim n0 As New Net.WebClient
        Dim json As String
        ' Efficiency, start system, jump range and end system come from the cartography panel and
        ' the current ship, each escaped for the query string.
        Dim FPURL As String = "https://spansh.co.uk/api/route?efficiency=" _
                            & Uri.EscapeDataString(EDNC.ToString) _
                            & "&from=" & Uri.EscapeDataString(SScrV) _
                            & "&range=" & Uri.EscapeDataString(JRng) _
                            & "&to=" & Uri.EscapeDataString(EScrV)
        ' The first and last entries of the existing plan are the endpoints, so only the entries
        ' between them are sent as via systems, named from column 2 of their Ar_DBStars row. A
        ' plan of one or two entries adds none.
        If Panel_Cartography.TMP_FlightPlan.Count > 2 Then
            For i = 1 To Panel_Cartography.TMP_FlightPlan.Count - 2
                FPURL &= "&via=" & Uri.EscapeDataString(Ar_DBStars(Panel_Cartography.TMP_FlightPlan.Item(i), 2))
            Next
        End If
        Try
            json = n0.DownloadString(FPURL)
        Catch ex As Exception
            ' Each failure exit hides the wait indicator and turns the route button red for two
            ' seconds before setting it back to white.
            MsgBox("NEUTRON HIGHWAY ROUTE PLOTTER" & vbNewLine & ex.Message, MsgBoxStyle.Information, "NHRP ERROR")
            Panel_Cartography.Wait_For_EDSM.Visible = False
            Panel_Cartography.BTN_GetRoute_WD3.ForeColor = Color.Red
            Application.DoEvents()
            Threading.Thread.Sleep(2000)
            Panel_Cartography.BTN_GetRoute_WD3.ForeColor = Color.White
            Exit Sub
        End Try

        ' The first response only carries a job identifier; the route itself is fetched from the
        ' results address built from it.
        Dim idx As String = JsonConvert.DeserializeObject(Of Object)(json)("job")

        FPURL = "https://spansh.co.uk/api/results/" & idx
        Dim AzStarRows As List(Of Integer) = Query_FindEmptyEntries()
        ' Waits 3 seconds before each request for the results, and asks again while no result
        ' has been returned, up to 20 requests.
        Dim ResTries As Integer = 0
        Do
            Threading.Thread.Sleep(3000)
            Try
                json = n0.DownloadString(FPURL)
            Catch ex As Exception
                MsgBox("NEUTRON HIGHWAY ROUTE PLOTTER" & vbNewLine & ex.Message, MsgBoxStyle.Information, "NHRP ERROR")
                Panel_Cartography.Wait_For_EDSM.Visible = False
                Panel_Cartography.BTN_GetRoute_WD3.ForeColor = Color.Red
                Application.DoEvents()
                Threading.Thread.Sleep(2000)
                Panel_Cartography.BTN_GetRoute_WD3.ForeColor = Color.White
                Exit Sub
            End Try
            ResTries += 1
        Loop While IsNothing(JsonConvert.DeserializeObject(Of Object)(json)("result")) AndAlso ResTries < 20

        ' The last response is parsed again. A null result after the 20 tries, a missing
        ' system_jumps list or an empty list all end with the red-button exit.
        Dim RSet As Object = JsonConvert.DeserializeObject(Of Object)(json)("result")
        Dim FPL As Object = Nothing
        If Not IsNothing(RSet) Then
            Try
                FPL = RSet("system_jumps")
            Catch ex As Exception
                MsgBox("NEUTRON HIGHWAY ROUTE PLOTTER" & vbNewLine & ex.Message, MsgBoxStyle.Information, "NHRP ERROR")
            End Try
        Else
            Panel_Cartography.Wait_For_EDSM.Visible = False
            Panel_Cartography.BTN_GetRoute_WD3.ForeColor = Color.Red
            Application.DoEvents()
            Threading.Thread.Sleep(2000)
            Panel_Cartography.BTN_GetRoute_WD3.ForeColor = Color.White
            Exit Sub
        End If

        If IsNothing(FPL) Then
            Panel_Cartography.Wait_For_EDSM.Visible = False
            Panel_Cartography.BTN_GetRoute_WD3.ForeColor = Color.Red
            Application.DoEvents()
            Threading.Thread.Sleep(2000)
            Panel_Cartography.BTN_GetRoute_WD3.ForeColor = Color.White
            Exit Sub
        End If

        AzFCnt = FPL.count
        If AzFCnt = 0 Then
            Panel_Cartography.Wait_For_EDSM.Visible = False
            Panel_Cartography.BTN_GetRoute_WD3.ForeColor = Color.Red
            Application.DoEvents()
            Threading.Thread.Sleep(2000)
            Panel_Cartography.BTN_GetRoute_WD3.ForeColor = Color.White
            Exit Sub
        End If
        ' The plan is rebuilt from scratch so it holds only the returned jumps, in their order.
        Panel_Cartography.TMP_FlightPlan = New List(Of Integer)

        ' Both staging tables get FPL.count + 1 rows because their counters are incremented before
        ' each write, leaving row 0 unused.
        ReDim Ar_NHRF_Mod(FPL.count, UBound(StarData))
        ReDim Ar_NHRF_Add(FPL.count, UBound(StarData))
        AzNHRF_Add = 0 : AzNHRF_Mod = 0
        For i = 0 To FPL.count - 1
            ' Names are upper-cased before lookup, and missing coordinates fall back to 0. A
            ' neutron star is stored with StarClass 19, any other system with 0.
            Dim CStar As String = UCase(FPL(i)("system"))
            Dim StarX As Decimal = TryCDec(FPL(i)("x"), 0)
            Dim StarY As Decimal = TryCDec(FPL(i)("y"), 0)
            Dim StarZ As Decimal = TryCDec(FPL(i)("z"), 0)
            Dim NStar As Boolean = FPL(i)("neutron_star")
            Dim CID As Integer = Stars_FindID(CStar, 0)
            Dim StarAdd As New StarSystem_Data
            If NStar = True Then
                UsesN = 19
            Else
                UsesN = 0
            End If
            ' Progress is the jump index divided by the last index, e.g. i = 2 of five jumps gives
            ' 2 / 4 * 100 = 50.
            Panel_Cartography.ProgressBar1.Value = (i / (FPL.count - 1)) * 100
            Application.DoEvents()
            ' A lookup result of 0 means the system is not in Ar_DBStars yet, so a row is made for
            ' it; known systems go straight into the plan.
            If CID = Nothing Then
                Dim RFlag As Boolean = False
                ' A row listed by Query_FindEmptyEntries is reused first. Only when none is left
                ' does the table grow by one past AzDBStars.
                If AzStarRows.Count > 0 Then
                    StarAdd.ID = AzStarRows.Item(0)
                    RFlag = True
                Else
                    StarAdd.ID = AzDBStars + 1
                End If
                StarAdd.Name = CStar
                StarAdd.X_coordinate = StarX
                StarAdd.Y_coordinate = StarY
                StarAdd.Z_coordinate = StarZ
                StarAdd.StarClass = UsesN
                If RFlag = False Then
                    AzDBStars += 1
                    If AzFCnt > 0 Then
                        ' AzFCnt counts the jumps still to process, including this one, so the
                        ' target upper bound covers this row and all later ones. For example,
                        ' AzDBStars 100 with 5 jumps left gives 104.
                        If UBound(Ar_DBStars) < AzDBStars + AzFCnt - 1 Then
                            ReDim Preserve Ar_DBStars(AzDBStars + AzFCnt - 1, UBound(StarData)) : ReDim Preserve Ar_SystemContent(AzDBStars + AzFCnt - 1, UBound(Ar_SystemContent, 2))
                        End If
                    Else
                        ReDim Preserve Ar_DBStars(AzDBStars + 500, UBound(StarData)) : ReDim Preserve Ar_SystemContent(AzDBStars + 500, UBound(Ar_SystemContent, 2))
                    End If
                    ' Columns 1 to 19 hold the record fields in a fixed order; fields not set
                    ' above keep the defaults of a new StarSystem_Data.
                    Ar_DBStars(AzDBStars, 1) = StarAdd.ID
                    Ar_DBStars(AzDBStars, 2) = StarAdd.Name
                    Ar_DBStars(AzDBStars, 3) = StarAdd.X_coordinate
                    Ar_DBStars(AzDBStars, 4) = StarAdd.Y_coordinate
                    Ar_DBStars(AzDBStars, 5) = StarAdd.Z_coordinate
                    Ar_DBStars(AzDBStars, 6) = StarAdd.SOK_State
                    Ar_DBStars(AzDBStars, 7) = StarAdd.Note
                    Ar_DBStars(AzDBStars, 8) = StarAdd.StarClass
                    Ar_DBStars(AzDBStars, 9) = StarAdd.Faction
                    Ar_DBStars(AzDBStars, 10) = StarAdd.FactionState
                    Ar_DBStars(AzDBStars, 11) = StarAdd.Government
                    Ar_DBStars(AzDBStars, 12) = StarAdd.Security
                    Ar_DBStars(AzDBStars, 13) = StarAdd.Economy
                    Ar_DBStars(AzDBStars, 14) = StarAdd.Allegiance
                    Ar_DBStars(AzDBStars, 15) = StarAdd.Population
                    Ar_DBStars(AzDBStars, 16) = StarAdd.LastUpdate
                    Ar_DBStars(AzDBStars, 17) = StarAdd.PowerID
                    Ar_DBStars(AzDBStars, 18) = StarAdd.AddressID
                    Ar_DBStars(AzDBStars, 19) = StarAdd.Visits
                    ' The new row is also copied into Ar_NHRF_Add, so it is counted among this
                    ' route's additions for the calls after the loop.
                    AzNHRF_Add += 1 : For j = 1 To UBound(StarData)
                        Ar_NHRF_Add(AzNHRF_Add, j) = Ar_DBStars(AzDBStars, j)
                    Next
                    Stars_AddEntry(StarAdd.ID)
                Else
                    ' A reused row is addressed by its ID and rewritten from column 2 to 18, so
                    ' its ID in column 1 and its visit count in column 19 are kept.
                    Ar_DBStars(StarAdd.ID, 2) = StarAdd.Name
                    Ar_DBStars(StarAdd.ID, 3) = StarAdd.X_coordinate
                    Ar_DBStars(StarAdd.ID, 4) = StarAdd.Y_coordinate
                    Ar_DBStars(StarAdd.ID, 5) = StarAdd.Z_coordinate
                    Ar_DBStars(StarAdd.ID, 6) = StarAdd.SOK_State
                    Ar_DBStars(StarAdd.ID, 7) = StarAdd.Note
                    Ar_DBStars(StarAdd.ID, 8) = StarAdd.StarClass
                    Ar_DBStars(StarAdd.ID, 9) = StarAdd.Faction
                    Ar_DBStars(StarAdd.ID, 10) = StarAdd.FactionState
                    Ar_DBStars(StarAdd.ID, 11) = StarAdd.Government
                    Ar_DBStars(StarAdd.ID, 12) = StarAdd.Security
                    Ar_DBStars(StarAdd.ID, 13) = StarAdd.Economy
                    Ar_DBStars(StarAdd.ID, 14) = StarAdd.Allegiance
                    Ar_DBStars(StarAdd.ID, 15) = StarAdd.Population
                    Ar_DBStars(StarAdd.ID, 16) = StarAdd.LastUpdate
                    Ar_DBStars(StarAdd.ID, 17) = StarAdd.PowerID
                    Ar_DBStars(StarAdd.ID, 18) = StarAdd.AddressID
                    AzNHRF_Mod += 1
                    For j = 1 To UBound(StarData)
                        Ar_NHRF_Mod(AzNHRF_Mod, j) = Ar_DBStars(StarAdd.ID, j)
                    Next
                    ' Removing the used entry makes the next unknown system take the following
                    ' listed row.
                    AzStarRows.RemoveAt(0)
                    Stars_ModEntry(StarAdd.ID)
                End If
                CID = StarAdd.ID
                For j = 0 To UBound(Ar_SystemContent, 2)
                    Ar_SystemContent(StarData(1), j) = 0
                Next
            End If
            Panel_Cartography.TMP_FlightPlan.Add(CID)
            ' Count - 2 is the number of waypoints between the endpoints. Up to 9 waypoints the
            ' scrollbar is hidden; from 10 its maximum is Count - 11, e.g. 15 entries give 13
            ' waypoints and a maximum of 4.
            If Panel_Cartography.TMP_FlightPlan.Count - 2 < 10 Then
                Panel_Cartography.SB_Waypoints.Maximum = 0
                Panel_Cartography.SB_Waypoints.Visible = False
            Else
                Panel_Cartography.SB_Waypoints.Maximum = Panel_Cartography.TMP_FlightPlan.Count - 11
                Panel_Cartography.SB_Waypoints.Visible = True
            End If
            Panel_Cartography.Show_FlightPlan()
            ' Keeps AzFCnt equal to the jumps not yet processed, for the resize check above.
            AzFCnt -= 1
        Next
        ' The staged additions and changes are handed on once the whole route is handled. After
        ' that, Ar_StarDistance(0, 0) is reset and both bubble calculations run.
        DB_StarSystems_NHRF_Add()
        DB_StarSystems_NHRF_Mod()
        Ar_StarDistance(0, 0) = Nothing
        L0_Calc_StarSystem_Bubble()
        L0_Calc_Region_Bubble()
    End Sub

End Module
