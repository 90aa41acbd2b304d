' Draws the expanded system map for the selected star system onto Panel_SystemMap_Expanded, or
' shows a status screen and fetches more data first when there is too little. In the fetch path,
' Read_EDSM_Data runs on a background delegate while the UI thread polls the shared RetCode, then
' the tables are rebuilt and the method calls itself; failures fall back to the schematic map via
' Setup_system and Show_System. In the drawing path three passes over StarTable and BodyTable
' place pictures top to bottom, join group members with silver bracket labels, then lay out each
' centre's orbiting bodies and moons to the right. The passes are tied together by control names
' and Tags: later passes find earlier controls with Controls.Find by name (column 1, "BCY" plus an
' ID) and compare Tags with the column 2 IDs. Drawing writes back into the tables (column 10
' marks, emptied column 6 lists, clamped sizes), and SO/YO act as a shared layout cursor
' throughout.
Imports System.Threading
Imports System.Data.SQLite
Imports System.Data.SqlClient

Partial Public Class Panel_Cartography
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs entirely on the UI thread and calls Application.DoEvents throughout so the panel
    ''' repaints while it works; pending UI events, including clicks on pictures already drawn, can
    ''' therefore run in the middle of a draw. Because the method can call itself after the tables
    ''' are rebuilt, every run starts by clearing the panel.
    ''' </summary>
    Public Sub Show_StarSystemData()
        Dim k As Integer = 0
        Dim n As Integer = 0
        Dim DistanceSort As New List(Of Decimal)
        Dim BodyCount As Integer = 0
        Dim NoBodyAddInfo As Boolean = False
        Dim p As Integer
        Dim SystemViewID As Integer
        ' ViewDatabase picks which of the two stored IDs selects the Ar_DBStars row whose column 2
        ' becomes the map title.
        If ViewDatabase Then
            SystemViewID = MD_VELRELIN_Vars.SystemViewID
        Else
            SystemViewID = EX_SystemViewID
        End If
        ' This sub shows all body data
        Dim BC_id As Integer = 0 ' Barycenter counter
        Dim ac_id As Integer = 0
        Dim X_Rad As Integer = 0 ' Permanent loop counter 
        Dim All_Bodies As Integer = 0
        Dim BoxSize As Integer = 150
        Dim YR1 As Integer
        Dim YR2 As Integer
        Dim YR1_Vert As Boolean
        Dim YR2_Vert As Boolean
        Dim Xloop As Integer = 0
        Dim TopVar As Integer
        Dim CheckOK As Boolean
        Dim BodyNames As List(Of String)
        Dim FoundFirst As Boolean = False
        Dim FirstTopRing As Integer = 0
        Dim SecTopRing As Integer = 0
        Dim FirstBottomRing As Integer = 0
        Dim SecBottomRing As Integer = 0
        Dim BC_obj As Integer = 0
        Dim SecBC As Integer = 0
        Dim FirstVert As Boolean
        Dim SecVert As Boolean
        Dim X_Ext As Integer = 0
        Dim i As Integer
        Dim CI As Integer
        Dim BI As Integer
        Dim Ringfile As Bitmap
        Dim AC_cnt As Integer
        ' SO and YO are the running horizontal and vertical drawing cursors, starting 50 px in
        ' from the panel's left and top edges.
        Dim SO As Integer = 50
        Dim YO As Integer = 50
        ' Each unit of BC_cnt pushes the map 20 px right, leaving one lane per nesting level for
        ' the bracket bars placed at SO - 20 * (BC_cnt + 1 - ac_cnt); with BC_cnt = 2, SO becomes
        ' 90 and an outermost bracket (ac_cnt = 0) sits at x = 30, one level deeper at x = 50.
        SO += BC_cnt * 20
        ' Controls.Clear detaches the previous map's controls from the panel but does not dispose
        ' them; the forced collection that follows gives the unreferenced ones from the last draw
        ' a chance to be reclaimed before new bitmaps are created.
        Panel_SystemMap_Expanded.Controls.Clear()
        GC.Collect()
        ' Add System label to Systemmap
        Dim SysLabel As New Label With {.Name = "SystemLabel",
                                        .Font = New Font(MD_VELRELIN_Vars.VELRELIN_Font_txt, 12 * (MD_VELRELIN_Vars.Ar_DBPanel(5, 5) / 100), FontStyle.Bold),
                                        .ForeColor = MD_VELRELIN_Vars.VELRELIN_Color,
                                        .BackColor = Color.Black,
                                        .AutoSize = True,
                                        .Top = 3,
                                        .Left = 3,
                                        .Text = Ar_DBStars(SystemViewID, 2)}
        ' Fonts throughout are scaled by Ar_DBPanel(5, 5) / 100, so a value of 150 turns the 12 pt
        ' title into 18 pt and the 8 pt hint into 12 pt.
        Panel_SystemMap_Expanded.Controls.Add(SysLabel)
        ' Add Click label to Systemmap
        Dim ClickLabel As New Label With {.Name = "ClickLabel",
                                          .Font = New Font(MD_VELRELIN_Vars.VELRELIN_Font_txt, 8 * (MD_VELRELIN_Vars.Ar_DBPanel(5, 5) / 100), FontStyle.Bold),
                                          .ForeColor = Color.Gray,
                                          .BackColor = Color.Black,
                                          .Top = SysLabel.Top + SysLabel.Height + 6,
                                          .Text = "[" + CheckLang("CLICK OBJECT FOR MORE DETAILS") + "]",
                                          .AutoSize = True}
        ' The hint label is sized and positioned now but only added to the panel where drawing
        ' starts, so it never appears on the status screens.
        ClickLabel.Width = ClickLabel.PreferredWidth
        ClickLabel.Left = 3
        Dim SLWidth As Integer = 0
        ' The rule under the title spans whichever of the title and the hint is wider, so it still
        ' covers the hint when the system name is short.
        If (SysLabel.Width > ClickLabel.Width) Then SLWidth = SysLabel.Width Else SLWidth = ClickLabel.Width
        Dim SysLine As New Label With {.Name = "SystemLine",
                                      .ForeColor = Color.Black,
                                      .BackColor = MD_VELRELIN_Vars.VELRELIN_Color,
                                      .Top = SysLabel.Top + SysLabel.Height + 2,
                                      .Left = 3,
                                      .Height = 1,
                                      .Width = SLWidth}
        Panel_SystemMap_Expanded.Controls.Add(SysLine)
        Panel_SystemMap_Expanded.Visible = True
        ' These status labels and both rule lines start black on a black background, so they stay
        ' invisible until a fade loop raises their colours.
        Dim ConnectLabel As New Label With {.Name = "ConnectLabel",
                                            .Font = New Font(MD_VELRELIN_Vars.VELRELIN_Font_txt, 16 * (MD_VELRELIN_Vars.Ar_DBPanel(5, 5) / 100), FontStyle.Bold),
                                            .ForeColor = Color.Black,
                                            .BackColor = Color.Black,
                                            .AutoSize = True}
        Dim InfoLabel As New Label With {.Name = "InfoLabel",
                                         .Font = New Font(MD_VELRELIN_Vars.VELRELIN_Font_txt, 16 * (MD_VELRELIN_Vars.Ar_DBPanel(5, 5) / 100), FontStyle.Bold),
                                         .ForeColor = Color.Black,
                                         .BackColor = Color.Black,
                                         .AutoSize = True}
        Dim Line1 As New Label With {.Name = "Line1",
                                         .ForeColor = Color.Black,
                                         .BackColor = Color.Black}
        Dim Line2 As New Label With {.Name = "Line2",
                                         .ForeColor = Color.Black,
                                         .BackColor = Color.Black}
        ' The download branch is taken only when data is short and no abort is pending; a pending
        ' abort takes the second branch instead, and only when neither applies does the method
        ' fall through to drawing.
        If NotEnoughData And EDSM_Abort = False Then
            InfoLabel.Text = CL_NotEnoughData
            InfoLabel.Width = InfoLabel.PreferredWidth
            InfoLabel.Top = (Panel_SystemMap_Expanded.Height / 2) - (InfoLabel.Height / 2)
            InfoLabel.Left = (Panel_SystemMap_Expanded.Width / 2) - (InfoLabel.Width / 2)
            Panel_SystemMap_Expanded.Controls.Add(InfoLabel)
            Line1.Width = InfoLabel.Width
            Line1.Height = 3
            Line1.Top = InfoLabel.Top - Line1.Height - 2
            Line1.Left = InfoLabel.Left
            Panel_SystemMap_Expanded.Controls.Add(Line1)
            Line2.Width = InfoLabel.Width
            Line2.Height = 1
            Line2.Top = InfoLabel.Top + InfoLabel.Height + Line2.Height + 2
            Line2.Left = InfoLabel.Left
            Panel_SystemMap_Expanded.Controls.Add(Line2)
            ' Fades the message and both rules in from black over 30 steps of 30 ms, roughly 0.9
            ' s; each channel is scaled by n / 30, so the 128 red of Gray reaches 64 at n = 15 and
            ' 128 at n = 30.
            For n = 1 To 30
                InfoLabel.ForeColor = Color.FromArgb(Color.Gray.R / 30 * n, Color.Gray.G / 30 * n, Color.Gray.B / 30 * n)
                Line1.BackColor = Color.FromArgb(VELRELIN_Color.R / 30 * n, VELRELIN_Color.G / 30 * n, VELRELIN_Color.B / 30 * n)
                Line2.BackColor = Line1.BackColor
                Application.DoEvents()
                Thread.Sleep(30)
            Next
            ConnectLabel.Text = CL_ConnectEDSM + " - " + CL_Connecting
            ConnectLabel.Width = ConnectLabel.PreferredWidth
            ConnectLabel.Top = Line2.Top + 5
            ConnectLabel.Left = Line2.Left + (Line2.Width / 2) - (ConnectLabel.Width / 2)
            Panel_SystemMap_Expanded.Controls.Add(ConnectLabel)
            For n = 1 To 30
                ConnectLabel.ForeColor = Color.FromArgb(Color.White.R / 30 * n, Color.White.G / 30 * n, Color.White.B / 30 * n)
                Application.DoEvents()
                Thread.Sleep(30)
            Next
            ' Points the Blinking component at ConnectLabel with white as its colour and shows the
            ' WaitForCalc indicator before the download begins.
            Saving = True
            CtrlBlink = ConnectLabel
            BlinkColor = Color.White
            Blinking.Start()
            WaitForCalc.Visible = True
            Application.DoEvents()
            ' BeginInvoke runs Read_EDSM_Data asynchronously on a thread-pool thread, so this
            ' method keeps control of the UI thread; from here on it follows the download's
            ' progress only through RetCode.
            Dim GetEDSM_Data As New System.Action(AddressOf Read_EDSM_Data)
            GetEDSM_Data.BeginInvoke(Nothing, Nothing)
            ' Busy-waits, pumping messages, until RetCode reaches 3 or drops below 0; the values 1
            ' and 2 only change the status text. Nothing in this loop writes RetCode, so it ends
            ' only when the background read or another handler sets it. Each later path resets
            ' RetCode to 0 because a leftover 3 or negative value would skip this wait on the next
            ' fetch.
            Do While (RetCode > -1 And RetCode <> 3) ' Wait for code on Retcode :)
                If RetCode = 1 Then ConnectLabel.Text = CL_ConnectEDSM + " - " + CL_Connected
                If RetCode = 2 Then ConnectLabel.Text = CL_ConnectEDSM + " - " + CL_Processing
                ConnectLabel.Width = ConnectLabel.PreferredWidth
                ConnectLabel.Left = Line2.Left + (Line2.Width / 2) - (ConnectLabel.Width / 2)
                Application.DoEvents()
            Loop
            If RetCode = 3 Then ' As the Do-loop is only exited when Complete or the Thread has returned an error then 3 means complete
                ' Setting Blinkcounter to 254 and waiting for 255 holds execution until a step of
                ' the Blinking component has run during DoEvents; nothing in this method
                ' increments the counter, so the wait relies entirely on that component.
                Blinkcounter = 254
                Do While Blinkcounter < 255
                    Application.DoEvents()
                Loop
                Blinking.Stop()
                ConnectLabel.Text = CL_ConnectEDSM + " - " + CL_Complete
                ConnectLabel.Width = ConnectLabel.PreferredWidth
                ConnectLabel.Left = Line2.Left + (Line2.Width / 2) - (ConnectLabel.Width / 2)
                RetCode = 0
                ' Rebuilds the tables from the loaded data and redraws by recursion; the nested
                ' call clears the panel again and goes straight to drawing unless NotEnoughData is
                ' still set. WaitForCalc is hidden only after the nested draw returns.
                Create_Systemdata(SystemViewID)
                Sort_SystemData()
                Create_StarSystemData()
                Show_StarSystemData()
                WaitForCalc.Visible = False
                Exit Sub
            Else
                Blinkcounter = 254
                Do While Blinkcounter < 255
                    Application.DoEvents()
                Loop
                Blinking.Stop()
                ConnectLabel.Text = CL_ConnectEDSM + " - " + CL_Failed
                ConnectLabel.Width = ConnectLabel.PreferredWidth
                ConnectLabel.Left = Line2.Left + (Line2.Width / 2) - (ConnectLabel.Width / 2)
                Saving = True
                BlinkColor = Color.DarkRed
                Blinking.Start()
                Blinkcounter = 254
                Do While Blinkcounter < 255
                    Application.DoEvents()
                Loop
                ' Only -1 and -2 get a specific message; any other negative code keeps the Failed
                ' text.
                If RetCode = -1 Then ConnectLabel.Text = CL_ConnectEDSM + " - " + CL_ServerDown
                If RetCode = -2 Then ConnectLabel.Text = CL_ConnectEDSM + " - " + CL_DataIncomplete
                ConnectLabel.Width = ConnectLabel.PreferredWidth
                ConnectLabel.Left = Line2.Left + (Line2.Width / 2) - (ConnectLabel.Width / 2)
                Blinkcounter = 254
                Do While Blinkcounter < 255
                    Application.DoEvents()
                Loop
                Blinking.Stop()
                WaitForCalc.Visible = False
                ' Partial data still goes through the same rebuild-and-redraw path as a complete
                ' download, with RetCode cleared first so the nested call does not act on the old
                ' code.
                If RetCode = -2 Then ' Print what we can and save a backup
                    RetCode = 0
                    Create_Systemdata(SystemViewID)
                    Sort_SystemData()
                    Create_StarSystemData()
                    Show_StarSystemData()
                    Exit Sub
                ElseIf RetCode < 0 Then ' no EDSM data obtained, no backup saved as we have no changes that need to be taken care of
                    RetCode = 0
                    Saving = True
                    Blinking.Start()
                    ' The blink is restarted with dark red still set; the text is swapped once
                    ' Blinkcounter has fallen to 135 or below, and BlinkChange is raised before
                    ' waiting for it to climb back to 255.
                    Do While Blinkcounter > 135
                        Application.DoEvents()
                    Loop
                    BlinkChange = True
                    ConnectLabel.Text = CheckLang("SHOWING SCHEMATIC SYSTEM MAP")
                    ConnectLabel.Width = ConnectLabel.PreferredWidth
                    ConnectLabel.Left = Line2.Left + (Line2.Width / 2) - (ConnectLabel.Width / 2)
                    Do While Blinkcounter < 255
                        Application.DoEvents()
                    Loop
                    Blinking.Stop()
                    Application.DoEvents()
                    ' After a 2 s pause the expanded panel is hidden and the schematic map is set
                    ' up, shown and repainted in its place.
                    Thread.Sleep(2000)
                    WaitForCalc.Visible = False
                    Panel_SystemMap_Expanded.Visible = False
                    Setup_system()
                    Show_System()
                    Me.Refresh()
                    Exit Sub
                End If
            End If
        ElseIf EDSM_Abort Then
            ' The abort flag is cleared first so that a later call takes the download branch again
            ' if data is still short; no download is attempted on this path.
            EDSM_Abort = False
            RetCode = 0
            CtrlBlink = ConnectLabel
            BlinkColor = Color.Red
            InfoLabel.Text = CL_NotEnoughData
            InfoLabel.Width = InfoLabel.PreferredWidth
            InfoLabel.Top = (Panel_SystemMap_Expanded.Height / 2) - (InfoLabel.Height / 2)
            InfoLabel.Left = (Panel_SystemMap_Expanded.Width / 2) - (InfoLabel.Width / 2)
            Panel_SystemMap_Expanded.Controls.Add(InfoLabel)
            Line1.Width = InfoLabel.Width
            Line1.Height = 3
            Line1.Top = InfoLabel.Top - Line1.Height - 2
            Line1.Left = InfoLabel.Left
            Panel_SystemMap_Expanded.Controls.Add(Line1)
            Line2.Width = InfoLabel.Width
            Line2.Height = 1
            Line2.Top = InfoLabel.Top + InfoLabel.Height + Line2.Height + 2
            Line2.Left = InfoLabel.Left
            Panel_SystemMap_Expanded.Controls.Add(Line2)
            For n = 1 To 30
                InfoLabel.ForeColor = Color.FromArgb(Color.Gray.R / 30 * n, Color.Gray.G / 30 * n, Color.Gray.B / 30 * n)
                Line1.BackColor = Color.FromArgb(VELRELIN_Color.R / 30 * n, VELRELIN_Color.G / 30 * n, VELRELIN_Color.B / 30 * n)
                Line2.BackColor = Line1.BackColor
                Application.DoEvents()
                Thread.Sleep(30)
            Next
            ' Unlike the download branch, the connection line fades in dark red and reads Failed
            ' straight away, then changes to the data-incomplete text before the schematic
            ' message.
            ConnectLabel.Text = CL_ConnectEDSM + " - " + CL_Failed
            ConnectLabel.Width = ConnectLabel.PreferredWidth
            ConnectLabel.Top = Line2.Top + 5
            ConnectLabel.Left = Line2.Left + (Line2.Width / 2) - (ConnectLabel.Width / 2)
            Panel_SystemMap_Expanded.Controls.Add(ConnectLabel)
            For n = 1 To 30
                ConnectLabel.ForeColor = Color.FromArgb(Color.DarkRed.R / 30 * n, Color.DarkRed.G / 30 * n, Color.DarkRed.B / 30 * n)
                Application.DoEvents()
                Thread.Sleep(30)
            Next
            ' BlinkDir is set only on this path, before the blink starts.
            BlinkDir = True
            Blinking.Start()
            Blinkcounter = 254
            Do While Blinkcounter < 255
                Application.DoEvents()
            Loop
            ConnectLabel.Text = CL_ConnectEDSM + " - " + CL_DataIncomplete
            ConnectLabel.Width = ConnectLabel.PreferredWidth
            ConnectLabel.Left = Line2.Left + (Line2.Width / 2) - (ConnectLabel.Width / 2)
            Do While Blinkcounter > 135
                Application.DoEvents()
            Loop
            BlinkChange = True
            ConnectLabel.Text = CheckLang("SHOWING SCHEMATIC SYSTEM MAP")
            ConnectLabel.Width = ConnectLabel.PreferredWidth
            ConnectLabel.Left = Line2.Left + (Line2.Width / 2) - (ConnectLabel.Width / 2)
            Do While Blinkcounter < 255
                Application.DoEvents()
            Loop
            Blinking.Stop()
            Application.DoEvents()
            Thread.Sleep(2000)
            WaitForCalc.Visible = False
            Panel_SystemMap_Expanded.Visible = False
            Setup_system()
            Show_System()
            Me.Refresh()
            Exit Sub
        End If
        ' Reaching this point means the data was judged sufficient; the hint joins the title and
        ' the map is drawn in three passes over StarTable: pictures stacked top to bottom, bracket
        ' connectors between group members, then each centre's line and orbiting bodies.
        Panel_SystemMap_Expanded.Controls.Add(ClickLabel)
        Application.DoEvents()
        ' Prepare barycenters
        For Each Bary As DataRow In StarTable.Rows
            ' Each row with a nonzero column 0 gets a picture named by column 1 and tagged with
            ' column 2, the ID the later passes compare against; column 3 gives its size and
            ' column 12 picks its image from StarType.
            If Bary(0) <> 0 Then ' Count barycenters
                X_Rad += 1
                Dim BaryPic As New PictureBox With {.Name = Bary(1),
                                                    .SizeMode = PictureBoxSizeMode.Zoom,
                                                    .Image = New Bitmap(StarType(Bary(12)))}
                Dim BaryRad As Decimal
                BaryRad = Bary(3)
                Dim CheckX_rad As Integer = Val(Bary(5))
                Dim CheckTop As Integer = Val(Bary(2))
                ' The first such row goes at the top with no search for an inserted parent. Every
                ' picture is centred horizontally on XRAdd + SO, and YO then advances by column 9
                ' plus a 20 px gap, so with YO = 50 and column 9 = 60 the next entry starts at y =
                ' 130.
                If X_Rad = 1 Then
                    BaryPic.Width = Convert.ToInt32(Math.Round(BaryRad, 0))
                    BaryPic.Height = BaryPic.Width
                    BaryPic.BackColor = Color.Transparent
                    BaryPic.Top = YO
                    BaryPic.Left = XRAdd - BaryRad / 2 + SO
                    BaryPic.Tag = Bary(2)
                    BaryPic.BringToFront()
                    Panel_SystemMap_Expanded.Controls.Add(BaryPic)
                    AddHandler BaryPic.Click, AddressOf Map_Click
                    YO += Bary(9) + 20
                Else ' Check if the parent is an added parent (from the Distances sub), starts with checking if this object is a barycenter.
                    ' Before a later row is placed, looks for a not yet placed row with column 0
                    ' of 0, a nonzero column 8 and column 10 still false, whose ID equals this
                    ' row's column 5 and whose smallest listed member ID is below this row's ID;
                    ' the first match is drawn just above this row.
                    For Each CheckBary As DataRow In StarTable.Rows
                        If CheckBary(0) = 0 And Not CheckBary(10) And CheckBary(8) <> 0 Then ' The use of "Check" precedes new values to not confuse them with those of the current Bary object (YO, Top may also be destroyed this way)
                            Dim CheckParent As Integer = CheckBary(2)
                            Dim CheckList() As String = CheckBary(6).ToString.Split(",")
                            ' The sort is numeric, so for {"9", "10"} element 0 is "9", the
                            ' numerically smallest ID.
                            Array.Sort(CheckList, Function(a, b) Val(a).CompareTo(Val(b)))
                            If CheckList.Length > 0 AndAlso CheckTop > CInt(CheckList(0)) AndAlso CheckX_rad = CheckParent Then ' First value looks for the closest barycenter below the current barycenter as to obtain the width of the barycenter bracket in all cases
                                CheckBary(10) = True 'Mark the found Bary as added, so this script won't work with it later.
                                ac_id += 1 'add counter for extended barycenter connectors (need 2 loops if added barycenters needs to be connected)
                                ' The inserted icon uses the close resource image at 20 px, gets
                                ' no Click handler, and takes column 9 plus 20 px of vertical
                                ' space like any other entry; Exit For limits insertion to one per
                                ' placed row.
                                Dim AddedParent As New PictureBox With {.Name = CheckBary(1),
                                                                        .SizeMode = PictureBoxSizeMode.Zoom,
                                                                        .Image = My.Resources.close,
                                                                        .Width = 20}
                                AddedParent.Height = AddedParent.Width
                                AddedParent.Top = YO
                                AddedParent.Left = XRAdd - 20 \ 2 + SO
                                AddedParent.Tag = CheckBary(2)
                                AddedParent.BringToFront()
                                Panel_SystemMap_Expanded.Controls.Add(AddedParent)
                                YO += CheckBary(9) + 20
                                Exit For
                            End If
                        End If
                    Next
                    ' Placement matches the first row's, but happens after any inserted icon so
                    ' this row lands below it.
                    BaryPic.Width = Convert.ToInt32(Math.Round(BaryRad, 0))
                    BaryPic.Height = BaryPic.Width
                    BaryPic.BackColor = Color.Transparent
                    BaryPic.Top = YO
                    BaryPic.Left = XRAdd - BaryRad / 2 + SO
                    BaryPic.Tag = Bary(2)
                    BaryPic.BringToFront()
                    Panel_SystemMap_Expanded.Controls.Add(BaryPic)
                    AddHandler BaryPic.Click, AddressOf Map_Click
                    YO += Bary(9) + 20
                End If
                Application.DoEvents()
            End If
        Next
        ' Fix barycenterconnectors
        If StarTable.Rows.Count > 1 Then
            For Each BCLine As DataRow In StarTable.Rows
                If BCLine(5).ToString = "" And BCLine(6).ToString <> "" Then
                    Dim Bar() As String = BCLine(6).ToString.Split(",")
                    Dim AddParent() As String = {}
                    Dim AddParentList As New List(Of String)
                    Dim BaryX() As String = Bar
                    Dim GoodBY As Integer = 0
                    ' ac_cnt tracks how many lists have been pushed below the root and moves the
                    ' bracket bar 20 px right per level of depth.
                    ac_cnt = 0
                    AddParentList.Add(BCLine(6).ToString)
                    Do While Bar.Length > 0
                        Dim BaryRollback As Boolean = True
                        ' Searches the current group for the first member whose row has its own
                        ' member list; on a hit that list is pushed, its owner's ID is kept in
                        ' GoodBY and AddParent becomes the next group to descend into. AddParent
                        ' is left empty when the member examined last has no list.
                        For n = 0 To BaryX.Length - 1
                            For Each BY As DataRow In StarTable.Rows
                                If BaryX(n) = BY(2).ToString Then
                                    If BY(6).ToString <> "" Then
                                        ac_cnt += 1
                                        AddParentList.Add(BY(6).ToString)
                                        GoodBY = BY(2)
                                        BaryRollback = False
                                    End If
                                    AddParent = BY(6).ToString.Split(",")
                                    If AddParent(0) <> "" Then
                                        Exit For
                                    Else
                                        AddParent = {}
                                        Exit For
                                    End If
                                End If
                            Next
                            If BaryRollback = False Then
                                Exit For
                            End If
                        Next
                        ' No deeper group remains, so the bracket for BaryX is drawn here.
                        ' CheckSub stays true only when every member's row has a nonzero column 0,
                        ' that is, every member is a picture from the first pass.
                        If AddParent.Length = 0 Then
                            Dim CheckSub As Boolean = True
                            Dim BodyList As New List(Of String)
                            For n = 0 To BaryX.Length - 1
                                For m = 0 To StarTable.Rows.Count - 1
                                    If BaryX(n) = StarTable.Rows(m)(2).ToString Then
                                        BodyList.Add(StarTable.Rows(m)(1).ToString)
                                        If StarTable.Rows(m)(0) = 0 Then
                                            CheckSub = False
                                        End If
                                    End If
                                Next
                            Next
                            YR1_Vert = False
                            YR2_Vert = False
                            BC_obj = 0
                            If CheckSub Then
                                ' Finds each member's picture by name and takes the vertical
                                ' centres of the first and second members found as YR1 and YR2;
                                ' with more than two members, later ones overwrite YR2. The _Vert
                                ' flags mark ends that reach a picture rather than another
                                ' bracket.
                                For x = 0 To BodyList.Count - 1
                                    Dim FindBars() As Control
                                    FindBars = Panel_SystemMap_Expanded.Controls.Find(BodyList(x), True)
                                    For n = 0 To BaryX.Length - 1
                                        If FindBars(0).Tag = BaryX(n) Then
                                            If BC_obj = 0 Then
                                                YR1 = FindBars(0).Top + (FindBars(0).Height / 2)
                                                YR1_Vert = True
                                            Else
                                                YR2 = FindBars(0).Top + (FindBars(0).Height / 2)
                                                YR2_Vert = True
                                            End If
                                            BC_obj += 1
                                            Exit For
                                        End If
                                    Next
                                Next
                                ' Orders the ends so YR1 is the upper one, swapping the flags
                                ' along with them, which keeps the bar height YR2 - YR1
                                ' non-negative: centres 300 and 180 become YR1 = 180, YR2 = 300
                                ' and a 120 px bar.
                                If YR1 > YR2 Then
                                    SecBC = YR1
                                    Dim hold As Boolean = YR1_Vert
                                    YR1 = YR2
                                    YR2 = SecBC
                                    YR1_Vert = YR2_Vert
                                    YR2_Vert = hold
                                End If
                                p += 1

                                ' The bar is named BCY plus the owning group's ID so an enclosing
                                ' group's bracket can find it later with Controls.Find.
                                Dim BarYConn As New Label With {.Name = "BCY" & GoodBY,
                                                                .BackColor = Color.Silver,
                                                                .Top = YR1,
                                                                .Left = SO - 20 * (BC_cnt + 1 - ac_cnt),
                                                                .Width = 2,
                                                                .Height = YR2 - YR1}
                                YR1 = YR1 + BarYConn.Height / 2
                                Panel_SystemMap_Expanded.Controls.Add(BarYConn)
                                BarYConn.BringToFront()
                                Application.DoEvents()
                                Dim BarXConn As Label
                                ' Adds the top and bottom arms at the ends of the bar. An arm
                                ' reaching a picture is widened to XRAdd + 20 * X_Ext / 2,
                                ' otherwise it is a 20 px stub; X_Ext grows by 2 per bracket, so
                                ' the first bracket's arms are XRAdd wide and the second's XRAdd +
                                ' 20, and both arms of one bracket share the name BCX plus X_Ext.
                                For n = 1 To 2
                                    BarXConn = New Label With {.Name = "BCX" & X_Ext,
                                                               .BackColor = Color.Silver}
                                    If n = 1 Then
                                        BarXConn.Top = BarYConn.Top
                                    Else
                                        BarXConn.Top = BarYConn.Top + BarYConn.Height
                                    End If
                                    BarXConn.Height = 2
                                    BarXConn.Left = BarYConn.Left
                                    BarXConn.SendToBack()
                                    If n = 1 Then
                                        If YR1_Vert Then
                                            BarXConn.Width = (XRAdd + 20 * X_Ext / 2)
                                        Else
                                            BarXConn.Width = 20
                                        End If
                                    Else
                                        If YR2_Vert Then
                                            BarXConn.Width = (XRAdd + 20 * X_Ext / 2)
                                        Else
                                            BarXConn.Width = 20
                                        End If
                                    End If
                                    Panel_SystemMap_Expanded.Controls.Add(BarXConn)
                                Next
                                X_Ext += 2
                            Else
                                ' Members include group rows, so CheckSub is recomputed to be true
                                ' only when every member is a group row with column 0 of 0.
                                CheckSub = True
                                For n = 0 To BaryX.Length - 1
                                    For m = 0 To StarTable.Rows.Count - 1
                                        If BaryX(n) = StarTable.Rows(m)(2).ToString Then
                                            BodyList.Add(StarTable.Rows(m)(1).ToString)
                                            If StarTable.Rows(m)(0) <> 0 Then
                                                CheckSub = False
                                            End If
                                        End If
                                    Next
                                Next
                                If CheckSub Then
                                    BC_obj = 0
                                    Dim FindBars() As Control
                                    ' With only group members, both ends sit at the midpoints of
                                    ' those members' own BCY bars drawn earlier in the walk, and
                                    ' both flags are false, so both arms become 20 px stubs.
                                    For n = 0 To BaryX.Length - 1
                                        FindBars = {}
                                        For m = 0 To StarTable.Rows.Count - 1
                                            If BaryX(n) = StarTable.Rows(m)(2).ToString Then
                                                FindBars = Panel_SystemMap_Expanded.Controls.Find("BCY" & StarTable.Rows(m)(2), True)
                                                Exit For
                                            End If
                                        Next
                                        If BC_obj = 0 Then
                                            YR1 = FindBars(0).Top + (FindBars(0).Height / 2)
                                            YR1_Vert = False
                                        Else
                                            YR2 = FindBars(0).Top + (FindBars(0).Height / 2)
                                            YR2_Vert = False
                                        End If
                                        BC_obj += 1
                                    Next
                                    If YR1 > YR2 Then
                                        SecBC = YR1
                                        Dim hold As Boolean = YR1_Vert
                                        YR1 = YR2
                                        YR2 = SecBC
                                        YR1_Vert = YR2_Vert
                                        YR2_Vert = hold
                                    End If


                                    ' The bar is named after the row whose column 6 equals the
                                    ' list on top of the stack, the group just drawn, so the next
                                    ' level up finds it as BCY plus that ID.
                                    Dim BC_Owner As String = ""
                                    For Each OwnerRow As DataRow In StarTable.Rows
                                        If OwnerRow(6).ToString = AddParentList(AddParentList.Count - 1) Then
                                            BC_Owner = OwnerRow(2).ToString
                                            Exit For
                                        End If
                                    Next
                                    Dim BarYConn As New Label With {.Name = "BCY" & BC_Owner,
                                                                   .BackColor = Color.Silver,
                                                                   .Top = YR1,
                                                                   .Left = SO - 20 * (BC_cnt + 1 - ac_cnt),
                                                                   .Width = 2,
                                                                   .Height = YR2 - YR1}
                                    YR1 = YR1 + BarYConn.Height / 2
                                    Panel_SystemMap_Expanded.Controls.Add(BarYConn)
                                    BarYConn.BringToFront()
                                    Application.DoEvents()
                                    Dim BarXConn As Label
                                    For n = 1 To 2
                                        BarXConn = New Label With {.Name = "BCX" & X_Ext,
                                                                  .BackColor = Color.Silver}
                                        If n = 1 Then
                                            BarXConn.Top = BarYConn.Top
                                        Else
                                            BarXConn.Top = BarYConn.Top + BarYConn.Height
                                        End If
                                        BarXConn.Height = 2
                                        BarXConn.Left = BarYConn.Left
                                        BarXConn.SendToBack()
                                        ' Here the upper arm uses plain XRAdd while the lower one
                                        ' uses the widened formula; since both flags are false in
                                        ' this branch, both arms end up 20 px.
                                        If n = 1 Then
                                            If YR1_Vert Then
                                                BarXConn.Width = XRAdd
                                            Else
                                                BarXConn.Width = 20
                                            End If
                                        Else
                                            If YR2_Vert Then
                                                BarXConn.Width = (XRAdd + 20 * X_Ext / 2)
                                            Else
                                                BarXConn.Width = 20
                                            End If
                                        End If
                                        Panel_SystemMap_Expanded.Controls.Add(BarXConn)
                                    Next
                                    X_Ext += 2
                                Else
                                    ' Mixed group: each member contributes either its picture,
                                    ' when its row has a nonzero column 0 and the end is flagged
                                    ' as reaching a picture, or its earlier BCY bar; TC_GoodChild
                                    ' picks up the ID of the row owning the list on top of the
                                    ' stack, which names this bracket's bar.
                                    BC_obj = 0
                                    Dim TC_Goodbar As String = ""
                                    Dim TC_GoodChild As String = ""
                                    Dim FindBars() As Control
                                    For n = 0 To BaryX.Length - 1
                                        CheckOK = False

                                        For m = 0 To StarTable.Rows.Count - 1
                                            If BaryX(n) = StarTable.Rows(m)(2).ToString Then
                                                If StarTable.Rows(m)(0) <> 0 Then
                                                    CheckOK = True
                                                    TC_Goodbar = StarTable.Rows(m)(1)
                                                    Exit For
                                                End If
                                            End If
                                            If StarTable.Rows(m)(6).ToString = AddParentList(AddParentList.Count - 1) Then
                                                TC_GoodChild = StarTable.Rows(m)(2).ToString
                                            End If
                                        Next
                                        Dim AtoB() As Control = {}
                                        If CheckOK Then
                                            AtoB = Panel_SystemMap_Expanded.Controls.Find(TC_Goodbar, True)
                                        Else
                                            AtoB = Panel_SystemMap_Expanded.Controls.Find("BCY" & BaryX(n), True)
                                        End If
                                        If BC_obj = 0 Then
                                            YR1 = AtoB(0).Top + (AtoB(0).Height / 2)
                                            YR1_Vert = CheckOK
                                        Else
                                            YR2 = AtoB(0).Top + (AtoB(0).Height / 2)
                                            YR2_Vert = CheckOK
                                        End If

                                        BC_obj += 1
                                    Next

                                    If YR1 > YR2 Then
                                        SecBC = YR1
                                        Dim hold As Boolean = YR1_Vert
                                        YR1 = YR2
                                        YR2 = SecBC
                                        YR1_Vert = YR2_Vert
                                        YR2_Vert = hold
                                    End If
                                    Dim BarYConn As New Label With {.Name = "BCY" & TC_GoodChild,
                                                               .BackColor = Color.Silver,
                                                               .Top = YR1,
                                                               .Left = SO - 20 * (BC_cnt + 1 - ac_cnt),
                                                               .Width = 2,
                                                               .Height = YR2 - YR1}
                                    YR1 = YR1 + BarYConn.Height / 2
                                    Panel_SystemMap_Expanded.Controls.Add(BarYConn)
                                    BarYConn.BringToFront()
                                    Application.DoEvents()
                                    Dim BarXConn As Label
                                    For n = 1 To 2
                                        BarXConn = New Label With {.Name = "BCX" & X_Ext,
                                                                  .BackColor = Color.Silver}
                                        If n = 1 Then
                                            BarXConn.Top = BarYConn.Top
                                        Else
                                            BarXConn.Top = BarYConn.Top + BarYConn.Height
                                        End If
                                        BarXConn.Height = 2
                                        BarXConn.Left = BarYConn.Left
                                        BarXConn.SendToBack()
                                        ' As in the all-group case, a top arm reaching a picture
                                        ' is XRAdd wide while a bottom one is XRAdd + 20 * X_Ext /
                                        ' 2.
                                        If n = 1 Then
                                            If YR1_Vert Then
                                                BarXConn.Width = XRAdd
                                            Else
                                                BarXConn.Width = 20
                                            End If
                                        Else
                                            If YR2_Vert Then
                                                BarXConn.Width = (XRAdd + 20 * X_Ext / 2)
                                            Else
                                                BarXConn.Width = 20
                                            End If
                                        End If
                                        Panel_SystemMap_Expanded.Controls.Add(BarXConn)
                                    Next
                                    X_Ext += 2

                                End If
                            End If
                            ' Pops the finished group: column 6 is blanked on the first row
                            ' carrying that list, so the search above no longer descends into it,
                            ' and the walk resumes one level up. This consumes StarTable column 6
                            ' in place, so drawing again from the same table without rebuilding it
                            ' would find fewer groups.
                            For Each rollback As DataRow In StarTable.Rows
                                If rollback(6).ToString = AddParentList(AddParentList.Count - 1) Then
                                    rollback(6) = ""
                                    Exit For
                                End If
                            Next
                            AddParentList.RemoveAt(AddParentList.Count - 1)
                            ac_cnt -= 1
                            ' When the root's own list has been popped the stack is empty and Bar
                            ' is cleared, which ends the Do loop for this root.
                            If AddParentList.Count = 0 Then
                                Bar = {}
                            Else
                                BaryX = AddParentList(AddParentList.Count - 1).Split(",")
                            End If
                        Else
                            BaryX = AddParent
                        End If
                        Application.DoEvents()
                    Loop
                End If
                Application.DoEvents()
            Next
        End If
        ' Body pass: for every StarTable row, column 7 lists the IDs of bodies drawn in a line to
        ' the right of that centre and column 8 is its span. A horizontal line is drawn first, and
        ' YO and SO are moved to the line's height and end as the start of that body row.
        For Each BodyLine As DataRow In StarTable.Rows
            Dim Bodies() As String = BodyLine(7).ToString.Split(",")
            Dim CentreID As Integer = BodyLine(2)
            Dim CentreWidth As Integer = BodyLine(8)
            ' A group row starts its line at the centre of its own picture. With the picture at
            ' left 100, width 20 and XRAdd 40, SO becomes 150, the line starts at x = 110 and is
            ' column 8 plus 60 px long.
            If BodyLine(0) = 0 Then
                For Each Bary As DataRow In StarTable.Rows
                    If Bary(7).ToString <> "" Then ' Draw H_Lines to bodies for every BC
                        Dim PB As PictureBox = Panel_SystemMap_Expanded.Controls.Find(Bary(1), True)(0)
                        If Bary(0) = 0 AndAlso PB.Tag = CentreID Then
                            YO = PB.Top + (PB.Height / 2)
                            SO = PB.Left + (PB.Width / 2) + XRAdd
                            Dim H_Line As New Label With {.Name = Bary(1) & "Line" & CentreID,
                                                                 .BackColor = Color.Silver,
                                                                 .Top = YO - 1,
                                                                 .Left = SO - XRAdd,
                                                                 .Height = 2,
                                                                 .Width = CentreWidth + XRAdd + 20}
                            Panel_SystemMap_Expanded.Controls.Add(H_Line)
                            Application.DoEvents()
                            Exit For
                        End If
                    End If
                Next
            Else
                ' A picture row draws from its own picture's right edge, and only when column 8 is
                ' wider than the picture; the scan over other rows only checks that some row with
                ' a non-empty column 7 has a nonzero column 0.
                For Each Bary As DataRow In StarTable.Rows
                    If Bary(7).ToString <> "" Then ' Draw H_Lines to bodies for every BC
                        Dim PB As PictureBox = Panel_SystemMap_Expanded.Controls.Find(BodyLine(1), True)(0)
                        If Bary(0) <> 0 AndAlso (PB.Tag = CentreID And CentreWidth - PB.Width > 0) Then
                            YO = PB.Top + (PB.Height / 2)
                            SO = PB.Left + PB.Width
                            Dim H_Line As New Label With {.Name = BodyLine(1) & "BodyXLine" & CentreID,
                                                          .BackColor = Color.Silver,
                                                          .Top = YO - 1,
                                                          .Left = SO,
                                                          .Height = 2,
                                                          .Width = CentreWidth - PB.Width + 20}
                            Panel_SystemMap_Expanded.Controls.Add(H_Line)
                            Application.DoEvents()
                            Exit For
                        End If
                    End If
                Next
            End If
            ' Leaves a 20 px gap after the line; each body is then placed at 20 + SO, and SO
            ' advances by the body's width plus 20, or a fixed 60 for belts.
            SO += 20
            For N = 0 To Bodies.Length - 1 ' First display all the planets from the list in BodyTable.
                For Each Body As DataRow In BodyTable.Rows
                    ' Bodies are drawn in the order column 7 lists them, not in BodyTable order;
                    ' rows whose column 4 contains CLUSTER are never drawn here.
                    If Bodies(N) = Body(2).ToString And Body(4).ToString.Contains("CLUSTER") = False Then
                        Dim Pic As New PictureBox
                        ' Belts use a fixed 40 x 91 icon vertically centred on YO and numbered by
                        ' their own BI counter, so their names cannot collide with Body names.
                        If Body(4) = "BELT" Then
                            BI += 1
                            Pic.Name = "BELT" & BI
                            Pic.SizeMode = PictureBoxSizeMode.Zoom
                            Pic.Image = My.Resources.Icon_AsteroidBelt
                            Pic.BackColor = Color.Transparent
                            Pic.Width = 40
                            Pic.Height = 91
                            Pic.Top = YO - (Pic.Height / 2)
                            Pic.Left = 20 + SO
                            Pic.Tag = Body(2)
                            Panel_SystemMap_Expanded.Controls.Add(Pic)
                            AddHandler Pic.Click, AddressOf Map_Click
                            Panel_SystemMap_Expanded.Controls.Find("BELT" & BI, True)(0).BringToFront()
                            SO = SO + 60
                        Else
                            ' CI numbers every planet and moon picture across the whole map,
                            ' giving unique Body, LAND and RING names; a negative column 0 selects
                            ' the star image set, otherwise the planet set, both keyed by column
                            ' 4.
                            CI += 1
                            Pic.Name = "Body" & CI
                            Pic.SizeMode = PictureBoxSizeMode.Zoom
                            If Body(0) < 0 Then
                                Pic.Image = New Bitmap(StarType(Body(4)))
                            Else
                                Pic.Image = New Bitmap(PlanetType(Body(4)))
                            End If
                            ' Enforces a 30 px minimum and writes it back into BodyTable column 3,
                            ' so the clamped size persists for later readers of the table.
                            If Body(3) < 30 Then Body(3) = 30
                            Pic.Width = Body(3)
                            Pic.Height = Body(3)
                            Pic.BackColor = Color.Transparent
                            Pic.Top = YO - (Pic.Height / 2)
                            Pic.Left = 20 + SO
                            Pic.Tag = Body(2)
                            Panel_SystemMap_Expanded.Controls.Add(Pic)
                            AddHandler Pic.Click, AddressOf Map_Click
                            Dim PicPic As Control() = Panel_SystemMap_Expanded.Controls.Find("Body" & CI, True)
                            Dim FoundLand As Boolean = False
                            PicPic(0).BringToFront()
                            Dim PP As New PictureBox
                            ' A landable body gets an overlay of the same size and Tag nested
                            ' inside its picture, so a click on the overlay reaches Map_Click with
                            ' the same Tag as the body itself.
                            If Body(10) Then
                                PP.Name = "LAND" & CI
                                PP.Image = New Bitmap(My.Resources.Icon_Landable)
                                PP.BackColor = Color.Transparent
                                PP.Visible = True
                                PP.SizeMode = PictureBoxSizeMode.Zoom
                                PP.Size = Pic.Size
                                PP.Tag = Pic.Tag
                                Pic.Controls.Add(PP)
                                AddHandler PP.Click, AddressOf Map_Click
                                FoundLand = True
                            End If
                            ' The ring image is loaded from the application's GFX folder with
                            ' separators adapted to the platform, and is nested inside the
                            ' landable overlay when there is one so it stays the top-most layer.
                            If Body(12) <> "" Then ' Ring
                                Ringfile = Image.FromFile((AppPath + "\GFX\Planets\RING.png").Replace("\"c, IO.Path.DirectorySeparatorChar))
                                Dim PR As New PictureBox With {.Name = "RING" & CI,
                                                       .Image = New Bitmap(Ringfile),
                                                       .BackColor = Color.Transparent,
                                                       .Visible = True,
                                                       .SizeMode = PictureBoxSizeMode.Zoom,
                                                       .Size = Pic.Size,
                                                       .Tag = Pic.Tag}
                                If FoundLand Then
                                    PP.Controls.Add(PR)
                                Else
                                    Pic.Controls.Add(PR)
                                End If
                                AddHandler PR.Click, AddressOf Map_Click
                            End If
                            ' Start adding the moons for this planet: 
                            YR1 = YO + Math.Round(Pic.Height / 2, 0)
                            ' Moons are the BodyTable rows whose column 7 equals this body's ID,
                            ' stacked downwards from the body's bottom edge YR1 with 20 px gaps
                            ' and centred under it. With YO = 200 and a 40 px body, YR1 starts at
                            ' 220; a 30 px moon goes at top 240 and YR1 becomes 270.
                            For Each M As DataRow In BodyTable.Rows
                                If M(7) = Body(2) Then
                                    CI += 1
                                    ' Moons get the same 30 px minimum written back into the
                                    ' table, and always take their image from PlanetType whatever
                                    ' their column 0 holds.
                                    If M(3) < 30 Then M(3) = 30
                                    Dim Moon As New PictureBox With {.Name = "Body" & CI,
                                                                    .Image = New Bitmap(PlanetType(M(4))),
                                                                    .SizeMode = PictureBoxSizeMode.Zoom,
                                                                    .Width = M(3),
                                                                    .Height = M(3),
                                                                    .Top = 20 + YR1}
                                    Moon.Left = (20 + SO) + (Pic.Width / 2) - (Moon.Width / 2)
                                    Moon.Tag = M(2)
                                    Moon.BringToFront()
                                    Panel_SystemMap_Expanded.Controls.Add(Moon)
                                    AddHandler Moon.Click, AddressOf Map_Click
                                    Dim ML As New PictureBox
                                    Dim FoundLandM As Boolean = False
                                    If M(10) Then
                                        ML.Name = "LAND" & CI
                                        ML.Image = New Bitmap(My.Resources.Icon_Landable)
                                        ML.BackColor = Color.Transparent
                                        ML.Visible = True
                                        ML.SizeMode = PictureBoxSizeMode.Zoom
                                        ML.Size = Moon.Size
                                        ML.Tag = Moon.Tag
                                        Moon.Controls.Add(ML)
                                        AddHandler ML.Click, AddressOf Map_Click
                                        FoundLandM = True
                                    End If
                                    If M(12) <> "" Then ' Ring
                                        Ringfile = Image.FromFile((AppPath + "\GFX\Planets\RING.png").Replace("\"c, IO.Path.DirectorySeparatorChar))
                                        Dim MR As New PictureBox With {.Name = "RING" & CI,
                                                        .Image = New Bitmap(Ringfile),
                                                        .BackColor = Color.Transparent,
                                                        .Visible = True,
                                                        .SizeMode = PictureBoxSizeMode.Zoom,
                                                        .Size = Moon.Size,
                                                        .Tag = Moon.Tag}
                                        If FoundLandM Then
                                            ML.Controls.Add(MR)
                                        Else
                                            Moon.Controls.Add(MR)
                                        End If
                                        AddHandler MR.Click, AddressOf Map_Click
                                    End If
                                    Application.DoEvents()
                                    YR1 = YR1 + Moon.Height + 20
                                End If
                            Next
                            ' A vertical line from the body's centre down to the end of the last
                            ' moon is drawn only if at least one moon moved YR1; in the example
                            ' above it runs from 200 to 270, 70 px. Its x uses half the picture's
                            ' height, which equals half its width because pictures are square.
                            If YR1 <> (YO + Math.Round(Pic.Height / 2, 0)) Then
                                Dim MoonLine As New Label With {.Name = "BodyYLine" & N,
                                                        .BackColor = Color.Silver,
                                                        .Top = YO,
                                                        .Left = (20 + SO) + (Pic.Height / 2) - 1,
                                                        .Width = 2,
                                                        .Height = YR1 - YO}
                                Panel_SystemMap_Expanded.Controls.Add(MoonLine)
                            End If
                            Application.DoEvents()
                            ' Moves the cursor past this body and its 20 px gap, ready for the
                            ' next body in column 7's list.
                            SO = SO + 20 + Pic.Width
                        End If
                    End If
                Next

            Next
        Next
        ' Hides the busy indicator once every row of the map is drawn; the early-exit branches
        ' hide it themselves before returning.
        WaitForCalc.Visible = False
    End Sub
End Class
