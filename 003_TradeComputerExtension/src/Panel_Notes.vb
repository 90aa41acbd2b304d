''' <summary>
''' Shows and edits notes in five modes chosen by MainBTNsID: five named personal blocks kept on
''' Player, and notes attached to star systems, markets, locations and explorations. In the four
''' database modes, Setup_Notes runs a Query_* call into Ar_FTRNotes. It then has Fill_NoteListview
''' build the tree on a worker thread, while the UI thread pumps messages until createTV drops to
''' False. Selecting a node loads its note and record ID, and Save_Notes writes edited text to the
''' database record and to the cached Ar_FTRNotes row. Search terms narrow the queries, and the
''' Destination button passes the selected record to ShipDestination.
''' </summary>
Public Class Panel_Notes
    ''' <summary>
    ''' Localized labels fetched once in Panel_Notes_Load through CheckLang. The four CL_Enter*
    ''' texts double as placeholder prompts, which TB_Enter_KeyPress treats as "no search term".
    ''' </summary>
    Dim CL_StarSystems As String
    Dim CL_Markets As String
    Dim CL_Notes As String
    Dim CL_Search As String
    Dim CL_Market As String
    Dim CL_Exploration As String
    Dim CL_EnterStarName As String
    Dim CL_EnterMarketName As String
    Dim CL_EnterLocationName As String
    Dim CL_EnterExplorationName As String
    Dim CL_EnterNote As String
    Dim CL_Select As String
    Dim CL_Explorations As String
    Dim CL_NoteText As String
    Dim CL_Locations As String
    Dim CL_Location As String
    Dim ObjectName As String
    ''' <summary>
    ''' True from the start of a tree rebuild until Fill_NoteListview finishes. Setup_Notes spins on
    ''' it, and AfterSelect and Notebox_TextChanged treat events raised while it is set as
    ''' programmatic.
    ''' </summary>
    Dim createTV As Boolean
    ''' <summary>
    ''' Query result for the current database mode, read with 1-based rows 1 to AzFTRNotes. Column 1
    ''' holds the record ID, 2 the entry name, 3 the note text and 4 the grouping name; for
    ''' explorations, column 2 is the group and 4 the entry.
    ''' </summary>
    Public Ar_FTRNotes As Object
    ''' <summary>
    ''' Upper bound of Ar_FTRNotes, so 0 means the query returned no rows and the tree is left
    ''' empty.
    ''' </summary>
    Public AzFTRNotes As Integer
    ''' <summary>
    ''' ID of the record whose note is shown; only the one matching MainBTNsID is meaningful. All
    ''' four return to 0 on every rebuild and every selection before being looked up again, and
    ''' Save_Notes and BTN_Destination_Click read them.
    ''' </summary>
    Dim SystemID As Integer
    Dim StationID As Integer
    Dim LocationID As Integer
    Dim ExplorationID As Integer
    ''' <summary>
    ''' True when the selected node is the root or a group rather than an entry; AfterSelect then
    ''' disables the note box, and TB_Notebox_Click disables TB_Enter.
    ''' </summary>
    Dim BlockEnter As Boolean
    ''' <summary>
    ''' Active search terms passed to the Query_* calls. Search_Reset clears all of them, and every
    ''' Value_* click calls it first, so normally at most one term is set at a time.
    ''' </summary>
    Dim Search_Text As String
    Dim Search_StarSystem As String
    Dim Search_Market As String
    Dim Search_Location As String
    Dim Search_Exploration As String
    ''' <summary>
    ''' Which personal block, 1 to 5, is open; it picks the Player.NoteN and NoteNName pair in
    ''' Setup_Notes, Save_Notes and the rename handlers.
    ''' </summary>
    Public PersonalBlockID As Integer
    ''' <summary>
    ''' Snapshot of the note text as last loaded; Notebox_TextChanged compares the box against it to
    ''' show or hide BTN_Save.
    ''' </summary>
    Dim NoteContent As String
    ''' <summary>
    ''' Current mode: 1 personal blocks, 2 star systems, 3 markets, 4 locations, 5 explorations.
    ''' </summary>
    Public MainBTNsID As Integer
    '
    '###########################################################################################################################################################################
    '
    Private Sub Panel_Notes_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' ############################################################################################################################################
        '
        ' SET PARENT
        '
        If ClassicUI = True Then
            ' An owned form stays above its owner and is minimized and closed with it, so the
            ' owner follows whichever main UI is in use.
            Me.Owner = Panel_Classic
        Else
            Me.Owner = Panel_MainUI
        End If
        '
        Setup_Panel(Me, 21, False, 0)
        ChangeColor(Me)
        '
        PanelState.Notes_Loaded = True
        ' ############################################################################################################################################
        '
        ' CHK VARS
        '
        CHK_Zoom = False
        CHK_Opa = False
        CHK_Font = False
        ' ############################################################################################################################################
        '
        ' CHECKED LANGUAGE VARS
        '
        CL_Notes = CheckLang("NOTES")
        Dim CL_StoredNotes As Object = CheckLang("NOTE CATEGORY")
        CL_StarSystems = CheckLang("STAR SYSTEMS")
        CL_Markets = CheckLang("TRADE MARKETS")
        CL_Explorations = CheckLang("EXPLORATIONS")
        CL_Locations = CheckLang("LOCATIONS")
        CL_Location = CheckLang("LOCATION")
        CL_Search = CheckLang("SEARCH")
        CL_NoteText = CheckLang("NOTE")
        CL_EnterNote = CheckLang("ENTER NOTE")
        CL_Select = CheckLang("SELECT")
        CL_Market = CheckLang("TRADE MARKET")
        CL_Exploration = CheckLang("EXPLORATION")

        CL_EnterStarName = CheckLang("ENTER STAR SYSTEM NAME")
        CL_EnterMarketName = CheckLang("ENTER TRADE MARKET NAME")
        CL_EnterLocationName = CheckLang("ENTER LOCATION NAME")
        CL_EnterExplorationName = CheckLang("ENTER EXPLORATION NAME")
        '
        ' ############################################################################################################################################
        '
        ' CHECK LANG CONTROLS
        '
        Panel_Info.Text = CL_Notes
        BTN_Hide.Text = CL_Hide
        BTN_Control.Text = CL_Control
        TXT_StoredNotes.Text = CL_StoredNotes
        TXT_NoteText.Text = CL_NoteText

        BTN_Personal.Text = CL_Personal
        BTN_StarSystems.Text = CL_StarSystems
        BTN_Markets.Text = CL_Markets
        BTN_Locations.Text = CL_Locations
        BTN_Explorations.Text = CL_Explorations
        BTN_Search.Text = CL_Search
        BTN_Destination.Text = CL_Destination

        TXT_NoteText2.Text = CL_NoteText
        Value_NoteText.Text = CL_EnterNote
        TXT_StarSystem.Text = CL_StarSystem
        Value_StarSystem.Text = CL_EnterStarName
        TXT_Market.Text = CL_Market
        Value_Market.Text = CL_EnterMarketName
        TXT_Location.Text = CL_Location
        Value_Location.Text = CL_EnterLocationName
        TXT_Exploration.Text = CL_Exploration
        Value_Exploration.Text = CL_EnterExplorationName
        BTN_Save.Text = CL_SC

        ' Tooltips are localized as well, but looked up directly instead of being kept in fields.
        Panel_ToolTip.SetToolTip(Panel_Info, CheckLang("CLICK AND HOLD TO MOVE PANEL"))
        Panel_ToolTip.SetToolTip(BTN_Rename, CheckLang("CLICK TO RENAME NOTE BLOCK"))
        ' ############################################################################################################################################
    End Sub
    ''' <summary>
    ''' Outlines the options area with a one-pixel solid border in the theme colour on each repaint.
    ''' </summary>
    Private Sub Options_Border_Paint(sender As Object, e As PaintEventArgs) Handles Options_Border.Paint
        ControlPaint.DrawBorder(e.Graphics, CType(sender, Control).ClientRectangle, VELRELIN_Color, ButtonBorderStyle.Solid)
    End Sub
    ''' <summary>
    ''' Runs on both show and hide. A show outside startup drops any open editing overlays and
    ''' rebuilds the view. A hide, or any visibility change while VELRELIN_start is set, goes
    ''' through Close_Click instead.
    ''' </summary>
    Private Sub Panel_Notes_VisibleChanged(sender As Object, e As EventArgs) Handles Me.VisibleChanged
        ' ############################################################################################################################################
        '
        ChkEliteProcess()
        ED_Activate()
        '
        If Me.Visible = True And VELRELIN_start = False Then
            ' Processes pending window messages before the rebuild, which disables the form and
            ' runs its own message loop.
            Application.DoEvents()
            PanelOpen = False
            Open_Click()
            '
            TB_Enter.Visible = False
            TB_Rename.Visible = False
            BTN_Save.Visible = False
            TB_Notebox.Enabled = True
            WaitForCalc.Visible = False
            '
            If BTN_Personal.BackColor = Color.Black And BTN_StarSystems.BackColor = Color.Black And BTN_Markets.BackColor = Color.Black _
            And BTN_Locations.BackColor = Color.Black And BTN_Explorations.BackColor = Color.Black Then Setup_Start()
            ' Setup_Start has run just above only when none of the five mode buttons was
            ' highlighted, as on the first show. Later shows therefore keep the previous mode and
            ' block, and Setup_Notes reloads them from current data.
            Setup_Notes()
            Refresh()
        Else
            Close_Click()
        End If
    End Sub
    ''' <summary>
    ''' Records the cursor's offset from the panel's top-left corner so MouseMove can keep it. For
    ''' example, a cursor at X 500 with Left 450 gives MouseX 50, and moving the cursor to 600 puts
    ''' Left at 550.
    ''' </summary>
    Private Sub Panel_info_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Panel_Info.MouseDown
        drag = True
        MouseX = Windows.Forms.Cursor.Position.X - Me.Left
        MouseY = Windows.Forms.Cursor.Position.Y - Me.Top
    End Sub
    Private Sub Panel_info_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Panel_Info.MouseMove
        If drag Then
            Me.Top = Windows.Forms.Cursor.Position.Y - MouseY
            Me.Left = Windows.Forms.Cursor.Position.X - MouseX
        End If
    End Sub
    ''' <summary>
    ''' On release, the position goes through SetPanelBounds unless FreePanelPos is set. It is then
    ''' stored in slots 3 and 4 of row 21 of Ar_DBPanel, persisted, and copied into the control
    ''' panel's coordinate fields if that panel is open.
    ''' </summary>
    Private Sub Panel_info_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Panel_Info.MouseUp
        drag = False
        If Not FreePanelPos Then SetPanelBounds(MonitorID, False)
        Ar_DBPanel(21, 3) = Me.Left
        Ar_DBPanel(21, 4) = Me.Top
        DB_Panels_ModEntry()

        If Panel_Cont.Visible = True Then
            Panel_Cont.ValueX.Text = Me.Left
            Panel_Cont.ValueY.Text = Me.Top
        End If
    End Sub
    Private Sub BTN_Hide_Click(sender As Object, e As EventArgs) Handles BTN_Hide.Click
        ' ############################################################################################################################################
        '
        ' SAVE CONTROL VALUES
        '
        If Panel_Cont.Visible = True Then
            ' Saves the control panel's values only when it is showing this panel's settings,
            ' recognised by a title equal to this panel's title plus a space and the localized
            ' Control word.
            If Panel_Cont.Panel_info.Text = Panel_Info.Text & " " & CL_Control Then Panel_Cont.Save_Values()
        End If
        '
        ' SET PANEL STATUTS
        '
        If ClassicUI Then
            Button_Dehighlight(Panel_Classic.BTN_Notes)
        Else
            Icon_DeHighlight(CL_Notes)
        End If
        ' Hide raises VisibleChanged, which then runs Close_Click with PanelOpen already cleared.
        PanelOpen = False
        Me.Hide()
        '
        ' ############################################################################################################################################
    End Sub
    ''' <summary>
    ''' Opens the control panel only if it is not already showing. CTRPanel, CTRPN and CTRString are
    ''' set to this form, index 21 and the current title before Show.
    ''' </summary>
    Private Sub BTN_Control_Click(sender As Object, e As EventArgs) Handles BTN_Control.Click
        If Not Panel_Cont.Visible Then
            Play_Click()

            CTRPanel = Me
            CTRPN = 21
            CTRString = Panel_Info.Text
            Panel_Cont.Show()
        End If
    End Sub
    '
    '###########################################################################################################################################################################
    '
    ' PANEL SETUPS
    Public Sub Setup_Start()
        BTN_Personal.BackColor = VELRELIN_Color
        BTN_Personal.ForeColor = Color.Black

        Panel_Collection.Visible = True
        Panel_Search.Visible = False
        NoteListView.Visible = False

        BTN_Block1.Text = Player.Note1Name
        BTN_Block1.BackColor = VELRELIN_Color
        BTN_Block1.ForeColor = Color.Black

        ' First placement of the rename button at block 1's right edge; Setup_Notes moves it again
        ' through SetBTNPosition_Rename once block 1 is loaded.
        BTN_Rename.Top = BTN_Block1.Top + 2
        BTN_Rename.Left = BTN_Block1.Left + BTN_Block1.Width - 2
        BTN_Rename.BackColor = BTN_Block1.BackColor
        BTN_Rename.Visible = True

        PersonalBlockID = 1
        MainBTNsID = 1

        BTN_Block2.Text = Player.Note2Name
        BTN_Block2.BackColor = Color.Black
        BTN_Block2.ForeColor = Color.White

        BTN_Block3.Text = Player.Note3Name
        BTN_Block3.BackColor = Color.Black
        BTN_Block3.ForeColor = Color.White

        BTN_Block4.Text = Player.Note4Name
        BTN_Block4.BackColor = Color.Black
        BTN_Block4.ForeColor = Color.White

        BTN_Block5.Text = Player.Note5Name
        BTN_Block5.BackColor = Color.Black
        BTN_Block5.ForeColor = Color.White

        Search_Text = ""
        Search_StarSystem = ""
        Search_Market = ""
        Search_Location = ""
        Search_Exploration = ""
    End Sub
    ''' <summary>
    ''' Rebuilds the view for the current MainBTNsID. It clears every highlight and record ID and
    ''' re-highlights the active mode, then either loads a personal block into the note box or
    ''' queries the mode's notes and fills the tree. Callers set MainBTNsID, PersonalBlockID and the
    ''' Search_* terms first; any unsaved text in the note box is replaced.
    ''' </summary>
    Public Sub Setup_Notes()
        ' ############################################################################################################################################
        '
        Panel_Search.Visible = False
        TB_Notebox.Enabled = True
        BTN_Save.Visible = False
        ' Saving stays True until the end so Notebox_TextChanged ignores the programmatic text
        ' changes below and BTN_Save stays hidden.
        Saving = True
        Button_Dehighlight(BTN_StarSystems)
        Button_Dehighlight(BTN_Markets)
        Button_Dehighlight(BTN_Locations)
        Button_Dehighlight(BTN_Explorations)
        Button_Dehighlight(BTN_Personal)

        Button_Dehighlight(BTN_Block1)
        Button_Dehighlight(BTN_Block2)
        Button_Dehighlight(BTN_Block3)
        Button_Dehighlight(BTN_Block4)
        Button_Dehighlight(BTN_Block5)

        SystemID = 0
        StationID = 0
        LocationID = 0
        ExplorationID = 0
        '
        If Search_Text = "" And Search_StarSystem = "" And Search_Market = "" And Search_Location = "" And Search_Exploration = "" And Not Panel_Search.Visible _
        Then Button_Dehighlight(BTN_Search)
        '
        If MainBTNsID = 1 Then
            ' Personal mode: the block's text comes straight from Player and the caret goes to its
            ' end. The search and destination buttons are hidden because nothing here is queried
            ' or has a location.
            Panel_Collection.Visible = True
            BTN_Search.Visible = False
            BTN_Destination.Visible = False

            BTN_Personal.BackColor = VELRELIN_Color
            BTN_Personal.ForeColor = Color.Black

            If PersonalBlockID = 1 Then
                TB_Notebox.Text = Player.Note1

                TB_Notebox.Focus()
                TB_Notebox.SelectionStart = Len(Player.Note1)

                BTN_Block1.BackColor = VELRELIN_Color
                BTN_Block1.ForeColor = Color.Black
                SetBTNPosition_Rename(BTN_Block1)
            End If
            If PersonalBlockID = 2 Then
                TB_Notebox.Text = Player.Note2

                TB_Notebox.Focus()
                TB_Notebox.SelectionStart = Len(Player.Note2)

                BTN_Block2.BackColor = VELRELIN_Color
                BTN_Block2.ForeColor = Color.Black
                SetBTNPosition_Rename(BTN_Block2)
            End If
            If PersonalBlockID = 3 Then
                TB_Notebox.Text = Player.Note3

                TB_Notebox.Focus()
                TB_Notebox.SelectionStart = Len(Player.Note3)

                BTN_Block3.BackColor = VELRELIN_Color
                BTN_Block3.ForeColor = Color.Black
                SetBTNPosition_Rename(BTN_Block3)
            End If
            If PersonalBlockID = 4 Then
                TB_Notebox.Text = Player.Note4

                TB_Notebox.Focus()
                TB_Notebox.SelectionStart = Len(Player.Note4)

                BTN_Block4.BackColor = VELRELIN_Color
                BTN_Block4.ForeColor = Color.Black
                SetBTNPosition_Rename(BTN_Block4)
            End If
            If PersonalBlockID = 5 Then
                TB_Notebox.Text = Player.Note5

                TB_Notebox.Focus()
                TB_Notebox.SelectionStart = Len(Player.Note5)

                BTN_Block5.BackColor = VELRELIN_Color
                BTN_Block5.ForeColor = Color.Black
                SetBTNPosition_Rename(BTN_Block5)
            End If
        End If
        '
        If MainBTNsID = 2 Then
            ' Database modes show the tree and the search and destination buttons. The query gets
            ' the mode's own name term together with the free-text note term.
            Panel_Collection.Visible = True
            NoteListView.Visible = True
            BTN_Search.Visible = True
            BTN_Destination.Visible = True

            BTN_StarSystems.BackColor = VELRELIN_Color
            BTN_StarSystems.ForeColor = Color.Black

            Ar_FTRNotes = Query_StarSystemNotes(Search_StarSystem, Search_Text)
            ' UBound gives the last row index and rows start at 1, so a result holding rows 1 to 3
            ' sets AzFTRNotes to 3.
            AzFTRNotes = UBound(Ar_FTRNotes)
        End If
        '
        If MainBTNsID = 3 Then
            Panel_Collection.Visible = True
            NoteListView.Visible = True
            BTN_Search.Visible = True
            BTN_Destination.Visible = True

            BTN_Markets.BackColor = VELRELIN_Color
            BTN_Markets.ForeColor = Color.Black

            Ar_FTRNotes = Query_MarketNotes(Search_Market, Search_Text)
            AzFTRNotes = UBound(Ar_FTRNotes)
        End If
        '
        If MainBTNsID = 4 Then
            Panel_Collection.Visible = True
            NoteListView.Visible = True
            BTN_Search.Visible = True
            BTN_Destination.Visible = True

            BTN_Locations.BackColor = VELRELIN_Color
            BTN_Locations.ForeColor = Color.Black

            Ar_FTRNotes = Query_LocationNotes(Search_Location, Search_Text)
            AzFTRNotes = UBound(Ar_FTRNotes)
        End If
        '
        If MainBTNsID = 5 Then
            Panel_Collection.Visible = True
            NoteListView.Visible = True
            BTN_Search.Visible = True
            BTN_Destination.Visible = True

            BTN_Explorations.BackColor = VELRELIN_Color
            BTN_Explorations.ForeColor = Color.Black

            Ar_FTRNotes = Query_ExplorationNotes(Search_Exploration, Search_Text)
            AzFTRNotes = UBound(Ar_FTRNotes)
        End If
        '
        If MainBTNsID > 1 Then
            ' Fill_NoteListview runs on a thread-pool thread through the delegate's BeginInvoke,
            ' while this thread keeps pumping messages with DoEvents. The pumping is required: the
            ' worker reaches the controls only through Invoke, which waits for this thread, so a
            ' plain blocking wait would never finish.
            createTV = True
            WaitForCalc.Visible = True
            WaitForCalc.BringToFront()

            NoteListView.BeginUpdate()
            Dim FTRNotes_Action As New System.Action(AddressOf Fill_NoteListview)
            ' The form is disabled during the wait so user input, which DoEvents would otherwise
            ' dispatch, cannot switch modes or start another rebuild mid-fill.
            Me.Enabled = False
            FTRNotes_Action.BeginInvoke(Nothing, Nothing)

            While createTV = True
                Application.DoEvents()
            End While
            Me.Enabled = True
            NoteListView.EndUpdate()
            ' The root is expanded only when there were rows; with none, Fill_NoteListview adds no
            ' root and Nodes(0) would not exist.
            If AzFTRNotes > 0 Then NoteListView.Nodes(0).Expand()
        End If
        '
        WaitForCalc.Visible = False
        ' The snapshot is taken after the fill, so it holds whichever note Fill_NoteListview
        ' placed in the box.
        NoteContent = TB_Notebox.Text
        Saving = False
        Refresh()
    End Sub
    ''' <summary>
    ''' Runs off the UI thread. It builds the whole tree from local nodes and adds it to
    ''' NoteListView in one Invoke. It then selects the entry for Current.StarName (or the root),
    ''' puts that entry's note into the box and records its ID. Setting createTV to False at the end
    ''' releases the wait loop in Setup_Notes.
    ''' </summary>
    Sub Fill_NoteListview()
        ' ############################################################################################################################################
        '
        NoteListView.Invoke(New Action(Sub() NoteListView.Nodes.Clear()))

        BlockEnter = False
        ' With no rows, nothing is added to the tree and the note box is emptied; createTV must
        ' still be cleared before returning or Setup_Notes would keep waiting.
        If AzFTRNotes = 0 Then
            TB_Notebox.Invoke(New Action(Sub() TB_Notebox.Text = ""))
            createTV = False
            Exit Sub
        End If

        ' nodeFound starts as the root and is replaced only when a row matches Current.StarName.
        ' Count then holds that row's zero-based position, which is the row index minus 1.
        Dim nodeParent As TreeNode = Nothing
        Dim tnMain As New TreeNode
        Dim tnSub As New TreeNode
        Dim nodec1 As String = ""
        Dim Counter As Integer = 0
        Dim Count As Integer = 0
        Dim Counter2 As Integer = 0
        Dim nodeFound As New TreeNode

        If MainBTNsID = 2 Then
            ' Star systems form a flat list with one child per row, captioned with column 2 and
            ' carrying the column 3 note in its Tag. If several rows match the current star, the
            ' last one wins.
            nodeParent = New TreeNode(CL_StarSystems)
            nodeFound = nodeParent
            For i2 As Integer = 1 To AzFTRNotes
                Dim tnSub2 As New TreeNode(Ar_FTRNotes(i2, 2))
                tnSub2.Tag = Ar_FTRNotes(i2, 3)
                tnSub = tnSub2
                nodeParent.Nodes.Add(tnSub)

                If Ar_FTRNotes(i2, 2) = Current.StarName Then
                    nodeFound = tnSub
                    Count = i2 - 1
                End If
            Next
        End If
        '
        If MainBTNsID = 3 Then
            ' Markets are grouped under column 4 by comparing each row with the previous group
            ' name, nodec1, so only consecutive rows merge. Groups A, A, B give A with two entries
            ' and B with one, while A, B, A would create a second A node. Counter counts the
            ' groups so far, so the newest group sits at Counter - 1.
            nodeParent = New TreeNode(CL_Markets)
            nodeFound = nodeParent
            For i2 As Integer = 1 To AzFTRNotes
                If Ar_FTRNotes(i2, 4) <> nodec1 Then
                    Counter2 = 0
                    tnMain = New TreeNode(Ar_FTRNotes(i2, 4))
                    nodeParent.Nodes.Add(tnMain)

                    ' Nodes(Counter) is the group just added, because Counter still holds the
                    ' count from before this add.
                    nodec1 = nodeParent.Nodes(Counter).Text

                    Dim tnSub2 As New TreeNode(Ar_FTRNotes(i2, 2))
                    tnSub2.Tag = Ar_FTRNotes(i2, 3)
                    tnSub = tnSub2
                    nodeParent.Nodes(Counter).Nodes.Add(tnSub)
                    tnSub.ForeColor = Color.White

                    Counter = Counter + 1
                    Counter2 = Counter2 + 1
                Else
                    Dim tnSub2 As New TreeNode(Ar_FTRNotes(i2, 2))
                    tnSub2.Tag = Ar_FTRNotes(i2, 3)
                    tnSub = tnSub2
                    nodeParent.Nodes(Counter - 1).Nodes.Add(tnSub)
                    tnSub.ForeColor = Color.White

                    Counter2 = Counter2 + 1
                End If
                ' The match uses the group column 4, not the entry name, so nodeFound becomes the
                ' last entry whose row carries the current star's name as its group.
                If Ar_FTRNotes(i2, 4) = Current.StarName Then
                    nodeFound = tnSub
                    Count = i2 - 1
                End If
            Next
        End If
        '
        If MainBTNsID = 4 Then
            ' Locations use the same consecutive grouping by column 4 as markets, with entry
            ' captions from column 2 and notes from column 3 in the Tag.
            nodeParent = New TreeNode(CL_Locations)
            nodeFound = nodeParent
            For i3 As Integer = 1 To AzFTRNotes
                If Ar_FTRNotes(i3, 4) <> nodec1 Then
                    Counter2 = 0
                    tnMain = New TreeNode(Ar_FTRNotes(i3, 4))
                    nodeParent.Nodes.Add(tnMain)

                    nodec1 = nodeParent.Nodes(Counter).Text

                    Dim tnSub2 As New TreeNode(Ar_FTRNotes(i3, 2))
                    tnSub2.Tag = Ar_FTRNotes(i3, 3)
                    tnSub = tnSub2
                    nodeParent.Nodes(Counter).Nodes.Add(tnSub)
                    tnSub.ForeColor = Color.White

                    Counter = Counter + 1
                    Counter2 = Counter2 + 1
                Else
                    Dim tnSub2 As New TreeNode(Ar_FTRNotes(i3, 2))
                    tnSub2.Tag = Ar_FTRNotes(i3, 3)
                    tnSub = tnSub2
                    nodeParent.Nodes(Counter - 1).Nodes.Add(tnSub)
                    tnSub.ForeColor = Color.White

                    Counter2 = Counter2 + 1
                End If
                If Ar_FTRNotes(i3, 4) = Current.StarName Then
                    nodeFound = tnSub
                    Count = i3 - 1
                End If
            Next
        End If
        '
        If MainBTNsID = 5 Then
            ' Explorations swap the columns: groups come from column 2 and entry captions from
            ' column 4, and the current star is matched against the entry caption.
            nodeParent = New TreeNode(CL_Explorations)
            nodeFound = nodeParent
            For i2 As Integer = 1 To AzFTRNotes
                If Ar_FTRNotes(i2, 2) <> nodec1 Then
                    Counter2 = 0
                    tnMain = New TreeNode(Ar_FTRNotes(i2, 2))
                    nodeParent.Nodes.Add(tnMain)

                    nodec1 = nodeParent.Nodes(Counter).Text

                    Dim tnSub2 As New TreeNode(Ar_FTRNotes(i2, 4))
                    tnSub2.Tag = Ar_FTRNotes(i2, 3)
                    tnSub = tnSub2
                    nodeParent.Nodes(Counter).Nodes.Add(tnSub)
                    tnSub.ForeColor = Color.White

                    Counter = Counter + 1
                    Counter2 = Counter2 + 1
                Else
                    Dim tnSub2 As New TreeNode(Ar_FTRNotes(i2, 4))
                    tnSub2.Tag = Ar_FTRNotes(i2, 3)
                    tnSub = tnSub2
                    nodeParent.Nodes(Counter - 1).Nodes.Add(tnSub)
                    tnSub.ForeColor = Color.White

                    Counter2 = Counter2 + 1
                End If
                If Ar_FTRNotes(i2, 4) = Current.StarName Then
                    nodeFound = tnSub
                    Count = i2 - 1
                End If
            Next
        End If
        '
        nodeParent.ForeColor = Color.White
        ' The finished tree is attached in one call on the UI thread. Everything before this
        ' touched only unattached nodes, which is why it could run off that thread.
        NoteListView.Invoke(New Action(Sub() NoteListView.Nodes.Add(nodeParent)))
        '
        Dim CheckSearchText As String = ""

        ' When more than one name term is set, the later line wins, so Exploration outranks
        ' Location, Market and Star system. The value only decides which selection branch runs
        ' below.
        If Search_StarSystem <> "" Then CheckSearchText = Search_StarSystem
        If Search_Market <> "" Then CheckSearchText = Search_Market
        If Search_Location <> "" Then CheckSearchText = Search_Location
        If Search_Exploration <> "" Then CheckSearchText = Search_Exploration

        If Search_Text = "" And CheckSearchText = "" Then
            ' Setting SelectedNode raises AfterSelect on the UI thread. Because createTV is still
            ' True, that handler only clears the note box, and the note is filled from
            ' nodeFound.Tag afterwards. The fallback branch runs only when the chosen node's
            ' caption is empty.
            If MainBTNsID = 2 Then
                NoteListView.Invoke(New Action(Sub()
                                                   If nodeFound.Text <> "" Then
                                                       NoteListView.SelectedNode = nodeFound
                                                   Else
                                                       ' Count is zero-based, so Nodes(Count) is the child
                                                       ' built from row Count + 1.
                                                       NoteListView.SelectedNode = NoteListView.Nodes(0).Nodes(Count)
                                                   End If
                                                   NoteListView.SelectedNode.EnsureVisible()
                                               End Sub))
            Else
                NoteListView.Invoke(New Action(Sub()
                                                   If nodeFound.Text <> "" Then
                                                       NoteListView.SelectedNode = nodeFound
                                                   Else
                                                       ' Grouped modes fall back to the first entry of the
                                                       ' first group, two levels below the root.
                                                       NoteListView.SelectedNode = NoteListView.Nodes(0).Nodes(0).Nodes(0)
                                                   End If
                                                   NoteListView.SelectedNode.EnsureVisible()
                                               End Sub))
            End If
        Else
            ' With a search active, Count keeps the matched row, and stays 0 when nothing matched.
            If nodeFound Is nodeParent Then Count = 0
            ' With a search active, the star-system fallback is the first child rather than
            ' Nodes(Count).
            If MainBTNsID = 2 Then
                NoteListView.Invoke(New Action(Sub()
                                                   If nodeFound.Text <> "" Then
                                                       NoteListView.SelectedNode = nodeFound
                                                   Else
                                                       NoteListView.SelectedNode = NoteListView.Nodes(0).Nodes(0)
                                                   End If
                                                   NoteListView.SelectedNode.EnsureVisible()
                                               End Sub))
            Else
                NoteListView.Invoke(New Action(Sub()
                                                   If nodeFound.Text <> "" Then
                                                       NoteListView.SelectedNode = nodeFound
                                                   Else
                                                       NoteListView.SelectedNode = NoteListView.Nodes(0).Nodes(0).Nodes(0)
                                                   End If
                                                   NoteListView.SelectedNode.EnsureVisible()
                                               End Sub))
            End If
        End If

        ' When nodeFound is still the root, its Tag was never set and the box ends up empty.
        ' Otherwise it shows the matched entry's note with the caret at the end.
        TB_Notebox.Invoke(New Action(Sub()
                                         TB_Notebox.Text = nodeFound.Tag
                                         TB_Notebox.SelectionStart = Len(TB_Notebox.Text)
                                     End Sub))

        ' Count + 1 turns the zero-based position back into the 1-based row: a match on row 3
        ' stored Count 2 and reads Ar_FTRNotes(3, 1). Without a match the ID keeps the 0 that
        ' Setup_Notes gave it.
        If MainBTNsID = 2 And nodeFound IsNot nodeParent Then SystemID = Ar_FTRNotes(Count + 1, 1)
        If MainBTNsID = 3 And nodeFound IsNot nodeParent Then StationID = Ar_FTRNotes(Count + 1, 1)
        If MainBTNsID = 4 And nodeFound IsNot nodeParent Then LocationID = Ar_FTRNotes(Count + 1, 1)
        If MainBTNsID = 5 And nodeFound IsNot nodeParent Then ExplorationID = Ar_FTRNotes(Count + 1, 1)

        ' Releases the wait loop in Setup_Notes. It must stay the last step so the tree, selection
        ' and IDs are complete when that loop exits.
        createTV = False
        '
        ' ############################################################################################################################################
    End Sub
    ''' <summary>
    ''' Loads the note and record ID for the node selected by the user or by Fill_NoteListview. The
    ''' branch is chosen by the root caption, which is the text before the first backslash of
    ''' FullPath (the TreeView's default separator): a path such as Markets\GroupA\Station1 yields
    ''' Markets. Group-level nodes in the grouped modes block editing through BlockEnter.
    ''' </summary>
    Private Sub NoteListView_AfterSelect(sender As Object, e As TreeViewEventArgs) Handles NoteListView.AfterSelect
        ' ############################################################################################################################################
        Dim foundLevel As Integer = NoteListView.SelectedNode.Level
        Dim nodec2 As String
        Dim nodec3 As String
        Dim nodeat0 As String
        Dim FullPath As String
        '
        Saving = True
        '
        If createTV = True Or foundLevel = 0 Then
            TB_Notebox.Text = ""
            BTN_Save.Visible = False
            BlockEnter = True
            Refresh()
            Saving = False
            Exit Sub
        End If

        FullPath = NoteListView.SelectedNode.FullPath
        nodec2 = NoteListView.SelectedNode.Parent.Text
        nodec3 = NoteListView.SelectedNode.Text

        ' Level is at least 1 here, so FullPath contains a separator and InStr returns a position
        ' of 1 or more.
        nodeat0 = Microsoft.VisualBasic.Left(FullPath, InStr(FullPath, "\") - 1)

        LocationID = 0
        StationID = 0
        SystemID = 0
        ExplorationID = 0
        TB_Notebox.Text = ""

        ' Star systems are matched by name alone, taking the first row with that name.
        If nodeat0 = CL_StarSystems Then
            BlockEnter = False
            For i As Integer = 1 To AzFTRNotes
                If nodec3 = Ar_FTRNotes(i, 2) Then
                    TB_Notebox.Text = Ar_FTRNotes(i, 3)
                    SystemID = Ar_FTRNotes(i, 1)
                    Exit For
                End If
            Next
        End If

        ' A level-1 node is a group, which blocks editing. Entries are matched by parent caption
        ' against column 4 and their own caption against column 2, so equal names in different
        ' groups stay apart.
        If nodeat0 = CL_Markets Then
            If foundLevel = 1 Then
                BlockEnter = True
            Else
                BlockEnter = False
            End If
            For i As Integer = 1 To AzFTRNotes
                If nodec2 = Ar_FTRNotes(i, 4) And nodec3 = Ar_FTRNotes(i, 2) Then
                    TB_Notebox.Text = Ar_FTRNotes(i, 3)
                    StationID = Ar_FTRNotes(i, 1)
                    Exit For
                End If
            Next
        End If

        If nodeat0 = CL_Locations Then
            If foundLevel = 1 Then
                BlockEnter = True
            Else
                BlockEnter = False
            End If
            For i As Integer = 1 To AzFTRNotes
                If nodec2 = Ar_FTRNotes(i, 4) And nodec3 = Ar_FTRNotes(i, 2) Then
                    TB_Notebox.Text = Ar_FTRNotes(i, 3)
                    LocationID = Ar_FTRNotes(i, 1)
                    Exit For
                End If
            Next
        End If

        ' Exploration text comes from the node's Tag rather than the array, so Save_Notes must
        ' keep the Tag current. The ID is found by matching the group caption to column 2 and the
        ' entry caption to column 4.
        If nodeat0 = CL_Explorations Then
            If foundLevel = 1 Then
                BlockEnter = True
            Else
                BlockEnter = False
            End If
            TB_Notebox.Text = NoteListView.SelectedNode.Tag
            For i As Integer = 1 To AzFTRNotes
                If nodec2 = Ar_FTRNotes(i, 2) And nodec3 = Ar_FTRNotes(i, 4) Then
                    ExplorationID = Ar_FTRNotes(i, 1)
                    Exit For
                End If
            Next
        End If
        '
        NoteContent = TB_Notebox.Text
        BTN_Save.Visible = False
        If BlockEnter = True Then
            TB_Notebox.Enabled = False
        Else
            TB_Notebox.Enabled = True
        End If
        Saving = False
        Refresh()
        '
        ' ############################################################################################################################################
    End Sub
    ''' <summary>
    ''' TB_Enter follows BlockEnter, so it cannot be used while the root or a group node is
    ''' selected.
    ''' </summary>
    Private Sub TB_Notebox_Click(sender As Object, e As EventArgs) Handles TB_Notebox.Click
        If BlockEnter = True Then
            TB_Enter.Enabled = False
        Else
            TB_Enter.Enabled = True
        End If
    End Sub
    ''' <summary>
    ''' Shows BTN_Save only while the text differs from the loaded snapshot, and typing back to the
    ''' original hides it again. Changes made while Saving or createTV is set are programmatic and
    ''' ignored.
    ''' </summary>
    Private Sub Notebox_TextChanged(sender As Object, e As EventArgs) Handles TB_Notebox.TextChanged
        If Saving Or createTV Then Exit Sub
        If NoteContent <> TB_Notebox.Text Then
            If Not BTN_Save.Visible Then BTN_Save.Visible = True
        Else
            If BTN_Save.Visible Then
                BTN_Save.Visible = False
                Refresh()
            End If
        End If
    End Sub
    ''' <summary>
    ''' A line-feed character (code 10) saves at once and is marked handled so it is not inserted.
    ''' The carriage return (13), which the rename and search boxes use to confirm, is not caught
    ''' here.
    ''' </summary>
    Private Sub TB_Notes_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TB_Notebox.KeyPress
        If Asc(e.KeyChar) = 10 Then
            Save_Notes()
            e.Handled = True
        End If
    End Sub
    Private Sub BTN_Save_Click(sender As Object, e As EventArgs) Handles BTN_Save.Click
        Save_Notes()
    End Sub
    ''' <summary>
    ''' Writes the note box back for the current mode. Personal blocks go to Player and are
    ''' persisted, and database notes go to their record through the matching AddData_* and ModEntry
    ''' calls. The cached Ar_FTRNotes row is updated too, so reselecting shows the new text without
    ''' a new query. It relies on the ID fields set by the last selection or rebuild.
    ''' </summary>
    Public Sub Save_Notes()
        If MainBTNsID = 1 Then
            If PersonalBlockID = 1 Then Player.Note1 = TB_Notebox.Text
            If PersonalBlockID = 2 Then Player.Note2 = TB_Notebox.Text
            If PersonalBlockID = 3 Then Player.Note3 = TB_Notebox.Text
            If PersonalBlockID = 4 Then Player.Note4 = TB_Notebox.Text
            If PersonalBlockID = 5 Then Player.Note5 = TB_Notebox.Text
            DB_Personal_ModEntry()
        End If
        '
        If MainBTNsID = 2 Then
            ' AddData_StarData runs with the selected ID first; then slot 7 of StarData and column
            ' 7 of that system's Ar_DBStars row receive the text before DB_StarSystems_ModEntry.
            ' The cached row is found by matching the ID in column 1.
            AddData_StarData(SystemID)
            StarData(7) = TB_Notebox.Text
            Ar_DBStars(SystemID, 7) = StarData(7)
            DB_StarSystems_ModEntry()

            For i As Integer = 1 To AzFTRNotes
                If SystemID = Ar_FTRNotes(i, 1) Then
                    Ar_FTRNotes(i, 3) = TB_Notebox.Text
                    Exit For
                End If
            Next
        End If
        '
        If MainBTNsID = 3 Then
            ' Market notes live in slot 22, both in MarketData and in the Ar_DBRegMarkets row for
            ' StationID.
            AddData_MarketData(StationID)
            MarketData(22) = TB_Notebox.Text
            Ar_DBRegMarkets(StationID, 22) = TB_Notebox.Text
            DB_RegMarkets_ModEntry()

            For i As Integer = 1 To AzFTRNotes
                If StationID = Ar_FTRNotes(i, 1) Then
                    Ar_FTRNotes(i, 3) = TB_Notebox.Text
                    Exit For
                End If
            Next
        End If
        '
        If MainBTNsID = 4 Then
            ' Location notes live in slot 9, both in LocationData and in the Ar_DBStore row for
            ' LocationID.
            AddData_LocationData(LocationID)
            LocationData(9) = TB_Notebox.Text
            Ar_DBStore(LocationID, 9) = LocationData(9)
            DB_Locations_ModEntry()

            For i As Integer = 1 To AzFTRNotes
                If LocationID = Ar_FTRNotes(i, 1) Then
                    Ar_FTRNotes(i, 3) = TB_Notebox.Text
                    Exit For
                End If
            Next
        End If
        '
        If MainBTNsID = 5 Then
            ' The exploration rows are fetched by the selected entry's group caption and own
            ' caption, then scanned from index 0 to UBound - 1.
            Dim ExploStarSystem As Object = Get_ExplorationSystemData(NoteListView.SelectedNode.Parent.Text, NoteListView.SelectedNode.Text)

            For i As Integer = 1 To AzFTRNotes
                For i2 As Integer = 0 To UBound(ExploStarSystem) - 1
                    ' A cached row matches when its column 1 equals field 5 of the exploration
                    ' row, its column 5 equals field 6, and its note still equals the node's Tag,
                    ' which is the text as last loaded or saved.
                    If Ar_FTRNotes(i, 1) = ExploStarSystem(i2, 5) And Ar_FTRNotes(i, 5) = ExploStarSystem(i2, 6) And Ar_FTRNotes(i, 3) = NoteListView.SelectedNode.Tag Then
                        Ar_FTRNotes(i, 3) = TB_Notebox.Text
                        ' Fields 1 to UBound(ExploreData) of the matching exploration row are
                        ' copied into ExploreData. Field 18 then receives the new note before
                        ' DB_Exploration_ModEntry.
                        For i3 As Integer = 1 To UBound(ExploreData)
                            ExploreData(i3) = ExploStarSystem(i2, i3)
                        Next
                        ExploreData(18) = TB_Notebox.Text
                        ' The Tag is updated because AfterSelect reads exploration notes from it,
                        ' and the match above compares against it on the next save.
                        NoteListView.SelectedNode.Tag = TB_Notebox.Text
                        DB_Exploration_ModEntry()
                        ' Exit For leaves only the inner loop; the outer loop goes on through the
                        ' remaining cached rows.
                        Exit For
                    End If
                Next
            Next
        End If
        '
        BTN_Save.Visible = False
        Refresh()
    End Sub
    ''' <summary>
    ''' Mode buttons do nothing while a block rename is in progress. Each one sets MainBTNsID,
    ''' clears all search terms and rebuilds; Setup_Notes then redoes the highlighting for the
    ''' chosen mode.
    ''' </summary>
    Private Sub BTN_Personal_Click(sender As Object, e As EventArgs) Handles BTN_Personal.Click
        If Not TB_Rename.Visible Then
            Play_Click()

            Button_Highlight(BTN_Personal)
            Button_Dehighlight(BTN_StarSystems)
            Button_Dehighlight(BTN_Markets)
            Button_Dehighlight(BTN_Locations)
            Button_Dehighlight(BTN_Explorations)

            MainBTNsID = 1
            Panel_Search.Visible = False
            Panel_Collection.Visible = True
            NoteListView.Visible = False

            Search_Reset()
            Setup_Notes()
            BTN_Save.Visible = False
        End If
    End Sub
    ''' <summary>
    ''' Switches to star-system notes, mode 2, with the tree shown.
    ''' </summary>
    Private Sub BTN_StarSystems_Click(sender As Object, e As EventArgs) Handles BTN_StarSystems.Click
        If Not TB_Rename.Visible Then
            Play_Click()

            Button_Dehighlight(BTN_Personal)
            Button_Highlight(BTN_StarSystems)
            Button_Dehighlight(BTN_Markets)
            Button_Dehighlight(BTN_Locations)
            Button_Dehighlight(BTN_Explorations)

            MainBTNsID = 2
            Panel_Search.Visible = False
            Panel_Collection.Visible = True
            NoteListView.Visible = True

            Search_Reset()
            Setup_Notes()
            BTN_Save.Visible = False
        End If
    End Sub
    ''' <summary>
    ''' Switches to market notes, mode 3, grouped in the tree.
    ''' </summary>
    Private Sub BTN_Markets_Click(sender As Object, e As EventArgs) Handles BTN_Markets.Click
        If Not TB_Rename.Visible Then
            Play_Click()

            Button_Dehighlight(BTN_Personal)
            Button_Dehighlight(BTN_StarSystems)
            Button_Highlight(BTN_Markets)
            Button_Dehighlight(BTN_Locations)
            Button_Dehighlight(BTN_Explorations)

            MainBTNsID = 3
            Panel_Search.Visible = False
            Panel_Collection.Visible = True
            NoteListView.Visible = True

            Search_Reset()
            Setup_Notes()
            BTN_Save.Visible = False
        End If
    End Sub
    ''' <summary>
    ''' Switches to location notes, mode 4, grouped in the tree.
    ''' </summary>
    Private Sub BTN_Locations_Click(sender As Object, e As EventArgs) Handles BTN_Locations.Click
        If Not TB_Rename.Visible Then
            Play_Click()

            Button_Dehighlight(BTN_Personal)
            Button_Dehighlight(BTN_StarSystems)
            Button_Dehighlight(BTN_Markets)
            Button_Highlight(BTN_Locations)
            Button_Dehighlight(BTN_Explorations)

            MainBTNsID = 4
            Panel_Search.Visible = False
            Panel_Collection.Visible = True
            NoteListView.Visible = True

            Search_Reset()
            Setup_Notes()
            BTN_Save.Visible = False
        End If
    End Sub
    ''' <summary>
    ''' Switches to exploration notes, mode 5, grouped in the tree.
    ''' </summary>
    Private Sub BTN_Explorations_Click(sender As Object, e As EventArgs) Handles BTN_Explorations.Click
        If Not TB_Rename.Visible Then
            Play_Click()

            Button_Dehighlight(BTN_Personal)
            Button_Dehighlight(BTN_StarSystems)
            Button_Dehighlight(BTN_Markets)
            Button_Dehighlight(BTN_Locations)
            Button_Highlight(BTN_Explorations)

            MainBTNsID = 5
            Panel_Search.Visible = False
            Panel_Collection.Visible = True
            NoteListView.Visible = True

            Search_Reset()
            Setup_Notes()
            BTN_Save.Visible = False
        End If
    End Sub
    ''' <summary>
    ''' Restores the idle black look when the pointer leaves a mode button, unless it belongs to the
    ''' active mode, which keeps its highlight.
    ''' </summary>
    Private Sub BTN_Main_MouseLeave(sender As Object, e As EventArgs) Handles BTN_Personal.MouseLeave, BTN_StarSystems.MouseLeave, BTN_Markets.MouseLeave, BTN_Locations.MouseLeave, BTN_Explorations.MouseLeave
        If Not TB_Rename.Visible Then
            Dim Button As Control = sender
            If Button.Name = "BTN_Personal" And Not MainBTNsID = 1 Then
                Button.BackColor = Color.Black
                Button.ForeColor = Color.White
            End If
            If Button.Name = "BTN_StarSystems" And Not MainBTNsID = 2 Then
                Button.BackColor = Color.Black
                Button.ForeColor = Color.White
            End If
            If Button.Name = "BTN_Markets" And Not MainBTNsID = 3 Then
                Button.BackColor = Color.Black
                Button.ForeColor = Color.White
            End If
            If Button.Name = "BTN_Locations" And Not MainBTNsID = 4 Then
                Button.BackColor = Color.Black
                Button.ForeColor = Color.White
            End If
            If Button.Name = "BTN_Explorations" And Not MainBTNsID = 5 Then
                Button.BackColor = Color.Black
                Button.ForeColor = Color.White
            End If
        End If
    End Sub
    ''' <summary>
    ''' Hover highlight: the sound plays and the colours change only while the button is not yet in
    ''' the theme colour, so moving within a button plays it once.
    ''' </summary>
    Private Sub BTN_Main_MouseMove(sender As Object, e As MouseEventArgs) Handles BTN_Personal.MouseMove, BTN_StarSystems.MouseMove, BTN_Markets.MouseMove, BTN_Locations.MouseMove, BTN_Explorations.MouseMove
        If Not TB_Rename.Visible Then
            Dim Button As Control = sender
            If Button.BackColor <> VELRELIN_Color Then
                Play_Highlight()
                Button.BackColor = VELRELIN_Color
                Button.ForeColor = Color.Black
            End If
        End If
    End Sub
    ''' <summary>
    ''' The block number is the last character of the button's name, so BTN_Block3 gives 3; this
    ''' relies on the names ending in a single digit from 1 to 5.
    ''' </summary>
    Private Sub BTN_Block_Click(sender As Object, e As EventArgs) Handles BTN_Block5.Click, BTN_Block4.Click, BTN_Block3.Click, BTN_Block2.Click, BTN_Block1.Click
        If Not TB_Rename.Visible Then
            Dim Block As Control = sender
            Dim ID As Integer = Val(Microsoft.VisualBasic.Right(Block.Name, 1))
            Play_Click()

            PersonalBlockID = ID

            ' ClearBTNs dims the other blocks, Setup_Notes loads and highlights the new block, and
            ' the rename button is then moved onto it.
            ClearBTNs()
            Setup_Notes()

            SetBTNPosition_Rename(Block)
            BTN_Save.Visible = False
        End If
    End Sub
    ''' <summary>
    ''' Leaving a block dims it unless it is the open block.
    ''' </summary>
    Private Sub BTN_Block_MouseLeave(sender As Object, e As EventArgs) Handles BTN_Block5.MouseLeave, BTN_Block4.MouseLeave, BTN_Block3.MouseLeave, BTN_Block2.MouseLeave, BTN_Block1.MouseLeave
        If Not TB_Rename.Visible Then
            Dim Block As Control = sender
            Dim ID As Integer = Val(Microsoft.VisualBasic.Right(Block.Name, 1))
            If PersonalBlockID <> ID Then
                Block.BackColor = Color.Black
                Block.ForeColor = Color.White
            End If
        End If
    End Sub
    ''' <summary>
    ''' Highlights a block on hover, once per entry, while no rename is in progress.
    ''' </summary>
    Private Sub BTN_Block_MouseMove(sender As Object, e As MouseEventArgs) Handles BTN_Block5.MouseMove, BTN_Block4.MouseMove, BTN_Block3.MouseMove, BTN_Block2.MouseMove, BTN_Block1.MouseMove
        Dim Block As Control = sender
        If Block.BackColor <> VELRELIN_Color And Not TB_Rename.Visible Then
            Play_Highlight()
            Block.BackColor = VELRELIN_Color
            Block.ForeColor = Color.Black
        End If
    End Sub
    ''' <summary>
    ''' Places the rename button inside the right edge of a block, inset 2 pixels, in the block's
    ''' colour. A block at Left 10 and Width 120 with a 16-pixel button gives Left 10 + 120 - 16 - 2
    ''' = 112.
    ''' </summary>
    Sub SetBTNPosition_Rename(ByVal ctrl As Control)
        BTN_Rename.Top = ctrl.Top + 2
        BTN_Rename.Left = ctrl.Left + ctrl.Width - BTN_Rename.Width - 2
        BTN_Rename.BackColor = ctrl.BackColor
        BTN_Rename.Visible = True
    End Sub
    ''' <summary>
    ''' Dims every block except the open one, leaving the open block's colours untouched.
    ''' </summary>
    Sub ClearBTNs()
        If PersonalBlockID <> 1 Then
            Button_Dehighlight(BTN_Block1)
        End If
        If PersonalBlockID <> 2 Then
            Button_Dehighlight(BTN_Block2)
        End If
        If PersonalBlockID <> 3 Then
            Button_Dehighlight(BTN_Block3)
        End If
        If PersonalBlockID <> 4 Then
            Button_Dehighlight(BTN_Block4)
        End If
        If PersonalBlockID <> 5 Then
            Button_Dehighlight(BTN_Block5)
        End If
    End Sub
    ''' <summary>
    ''' Overlays TB_Rename on the open block and fills it with the current name. While it is
    ''' visible, the note box is disabled and mode and block clicks are ignored, until Enter commits
    ''' in TB_Rename_KeyPress.
    ''' </summary>
    Private Sub BTN_Rename_Click(sender As Object, e As EventArgs) Handles BTN_Rename.Click
        BTN_Rename.Visible = False
        TB_Notebox.Enabled = False

        TB_Rename.Left = BTN_Block1.Left + 1
        TB_Rename.BackColor = VELRELIN_Color
        TB_Rename.ForeColor = Color.Black

        If PersonalBlockID = 1 Then
            ' Centres the box vertically on the block: Top 40 and Height 30 with a 20-pixel box
            ' gives 40 + 15 - 10 = 45. The / operator yields a Double, which is rounded when
            ' assigned to Top.
            TB_Rename.Top = (BTN_Block1.Top + (BTN_Block1.Height / 2)) - (TB_Rename.Height / 2)
            TB_Rename.Text = Player.Note1Name
        End If

        If PersonalBlockID = 2 Then
            TB_Rename.Top = (BTN_Block2.Top + (BTN_Block2.Height / 2)) - (TB_Rename.Height / 2)
            TB_Rename.Text = Player.Note2Name
        End If

        If PersonalBlockID = 3 Then
            TB_Rename.Top = (BTN_Block3.Top + (BTN_Block3.Height / 2)) - (TB_Rename.Height / 2)
            TB_Rename.Text = Player.Note3Name
        End If

        If PersonalBlockID = 4 Then
            TB_Rename.Top = (BTN_Block4.Top + (BTN_Block4.Height / 2)) - (TB_Rename.Height / 2)
            TB_Rename.Text = Player.Note4Name
        End If

        If PersonalBlockID = 5 Then
            TB_Rename.Text = Player.Note5Name
            TB_Rename.Top = (BTN_Block5.Top + (BTN_Block5.Height / 2)) - (TB_Rename.Height / 2)
        End If

        TB_Rename.BringToFront()
        TB_Rename.Visible = True
        TB_Rename.Focus()
        TB_Rename.SelectAll()
    End Sub
    ''' <summary>
    ''' Every key plays the click sound. Enter (code 13) with a non-empty name stores it on Player
    ''' and on the block caption, closes the editor and saves the player data. With an empty name,
    ''' Enter leaves the editor open.
    ''' </summary>
    Private Sub TB_Rename_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TB_Rename.KeyPress
        Play_Click()
        If Asc(e.KeyChar) = 13 And TB_Rename.Text <> "" Then
            If PersonalBlockID = 1 Then
                Player.Note1Name = TB_Rename.Text
                BTN_Block1.Text = Player.Note1Name
            End If
            If PersonalBlockID = 2 Then
                Player.Note2Name = TB_Rename.Text
                BTN_Block2.Text = Player.Note2Name
            End If
            If PersonalBlockID = 3 Then
                Player.Note3Name = TB_Rename.Text
                BTN_Block3.Text = Player.Note3Name
            End If
            If PersonalBlockID = 4 Then
                Player.Note4Name = TB_Rename.Text
                BTN_Block4.Text = Player.Note4Name
            End If
            If PersonalBlockID = 5 Then
                Player.Note5Name = TB_Rename.Text
                BTN_Block5.Text = Player.Note5Name
            End If

            ' Showing BTN_Rename and enabling the note box lifts the block that the
            ' TB_Rename.Visible checks elsewhere were imposing.
            TB_Rename.Visible = False
            BTN_Rename.Visible = True
            TB_Notebox.Enabled = True

            Save_Player_Data()
            e.Handled = True
        End If
    End Sub
    '
    Private Sub BTN_Search_Click(sender As Object, e As EventArgs) Handles BTN_Search.Click
        ' Toggles between the search form and the note collection. Closing the search form keeps
        ' BTN_Search highlighted while any term is active. Any open TB_Enter edit is dropped in
        ' both directions.
        Play_Click()
        If Panel_Search.Visible Then
            Panel_Search.Visible = False
            Panel_Collection.Visible = True

            If Search_Text = "" And Search_StarSystem = "" And Search_Market = "" And Search_Location = "" And Search_Exploration = "" Then
                Button_Dehighlight(BTN_Search)
            End If
            TB_Enter.Visible = False
            Refresh()
        Else
            Panel_Search.Visible = True
            Panel_Collection.Visible = False
            Panel_Search.BringToFront()

            BTN_Search.BackColor = VELRELIN_Color
            BTN_Search.ForeColor = Color.Black
            TB_Enter.Visible = False
            Refresh()
        End If
    End Sub
    '
    Public Sub Search_Reset()
        ' Clears every search term and puts the placeholder prompts back in the value labels;
        ' TB_Enter_KeyPress treats those prompts as "no term".
        Search_Text = ""
        Search_StarSystem = ""
        Search_Market = ""
        Search_Location = ""
        Search_Exploration = ""
        Value_NoteText.Text = CL_EnterNote
        Value_StarSystem.Text = CL_EnterStarName
        Value_Market.Text = CL_EnterMarketName
        Value_Location.Text = CL_EnterLocationName
        Value_Exploration.Text = CL_EnterExplorationName
    End Sub
    ''' <summary>
    ''' The note-text term is available in every mode, while each name term below responds only in
    ''' its own mode. Each click starts from a full reset, so normally only one term is edited and
    ''' applied at a time.
    ''' </summary>
    Private Sub Value_NoteText_Click(sender As Object, e As EventArgs) Handles Value_NoteText.Click
        Play_Click()
        Search_Reset()
        TB_Enter.Text = Value_NoteText.Text
        TB_SetPosition(Value_NoteText)
    End Sub
    Private Sub Value_StarSystem_Click(sender As Object, e As EventArgs) Handles Value_StarSystem.Click
        If MainBTNsID = 2 Then
            Play_Click()
            Search_Reset()
            TB_Enter.Text = Value_StarSystem.Text
            TB_SetPosition(Value_StarSystem)
        End If
    End Sub
    Private Sub Value_Market_Click(sender As Object, e As EventArgs) Handles Value_Market.Click
        If MainBTNsID = 3 Then
            Play_Click()
            Search_Reset()
            TB_Enter.Text = Value_Market.Text
            TB_SetPosition(Value_Market)
        End If
    End Sub
    Private Sub Value_Location_Click(sender As Object, e As EventArgs) Handles Value_Location.Click
        If MainBTNsID = 4 Then
            Play_Click()
            Search_Reset()
            TB_Enter.Text = Value_Location.Text
            TB_SetPosition(Value_Location)
        End If
    End Sub
    Private Sub Value_Exploration_Click(sender As Object, e As EventArgs) Handles Value_Exploration.Click
        If MainBTNsID = 5 Then
            Play_Click()
            Search_Reset()
            TB_Enter.Text = Value_Exploration.Text
            TB_SetPosition(Value_Exploration)
        End If
    End Sub
    ''' <summary>
    ''' Lays TB_Enter over the clicked value label, inset 3 pixels from its left edge and in its
    ''' colours, then selects its text. TB_Enter's Top is later compared with each label's Top to
    ''' find which term is being edited, so the labels need distinct Top values.
    ''' </summary>
    Public Sub TB_SetPosition(ByVal Ctrl As Control)
        TB_Enter.BringToFront()
        TB_Enter.Top = Ctrl.Top
        TB_Enter.Left = Ctrl.Left + 3
        TB_Enter.Width = Ctrl.Width - 3
        TB_Enter.BackColor = Ctrl.BackColor
        TB_Enter.ForeColor = Ctrl.ForeColor
        TB_Enter.Visible = True
        TB_Enter.SelectAll()
        TB_Enter.Focus()
    End Sub
    ''' <summary>
    ''' Confirms a term with Enter (code 13) when the box is not empty. If the text is still a
    ''' placeholder prompt, the search is simply reset. Otherwise the term goes to the field whose
    ''' label shares TB_Enter's Top, Setup_Notes requeries, and the collection is shown again.
    ''' </summary>
    Private Sub TB_Enter_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TB_Enter.KeyPress
        Play_Click()
        If Asc(e.KeyChar) = 13 And TB_Enter.Text <> "" Then
            TB_Enter.Visible = False
            If TB_Enter.Text = CL_EnterNote Or TB_Enter.Text = CL_EnterStarName Or TB_Enter.Text = CL_EnterMarketName Or TB_Enter.Text = CL_EnterLocationName Or TB_Enter.Text = CL_EnterExplorationName Then
                Search_Reset()
            Else
                If TB_Enter.Top = Value_NoteText.Top Then Search_Text = TB_Enter.Text : Value_NoteText.Text = TB_Enter.Text
                If TB_Enter.Top = Value_StarSystem.Top Then Search_StarSystem = TB_Enter.Text : Value_StarSystem.Text = TB_Enter.Text
                If TB_Enter.Top = Value_Market.Top Then Search_Market = TB_Enter.Text : Value_Market.Text = TB_Enter.Text
                If TB_Enter.Top = Value_Location.Top Then Search_Location = TB_Enter.Text : Value_Location.Text = TB_Enter.Text
                If TB_Enter.Top = Value_Exploration.Top Then Search_Exploration = TB_Enter.Text : Value_Exploration.Text = TB_Enter.Text
                ' The requery uses the term just stored: a market name entered in mode 3 reaches
                ' Query_MarketNotes as its first argument, and the note term as its second.
                Setup_Notes()
                Panel_Search.Visible = False
                Panel_Collection.Visible = True
            End If
        End If
    End Sub
    ''' <summary>
    ''' Each clear button resets every term, not only its own, and rebuilds the list. TB_Enter is
    ''' hidden only if it was editing this button's field.
    ''' </summary>
    Private Sub Clear_NoteText_WD0_Click(sender As Object, e As EventArgs) Handles Clear_NoteText_WD0.Click
        If TB_Enter.Visible And TB_Enter.Top = Value_NoteText.Top Then TB_Enter.Visible = False
        Search_Reset()
        Setup_Notes()
        BTN_Save.Visible = False
    End Sub
    Private Sub Clear_StarSystem_WD0_Click(sender As Object, e As EventArgs) Handles Clear_StarSystem_WD0.Click
        If TB_Enter.Visible And TB_Enter.Top = Value_StarSystem.Top Then TB_Enter.Visible = False
        Search_Reset()
        Setup_Notes()
        BTN_Save.Visible = False
    End Sub
    Private Sub Clear_Market_WD0_Click(sender As Object, e As EventArgs) Handles Clear_Market_WD0.Click
        If TB_Enter.Visible And TB_Enter.Top = Value_Market.Top Then TB_Enter.Visible = False
        Search_Reset()
        Setup_Notes()
        BTN_Save.Visible = False
    End Sub
    Private Sub Clear_Location_WD0_Click(sender As Object, e As EventArgs) Handles Clear_Location_WD0.Click
        If TB_Enter.Visible And TB_Enter.Top = Value_Location.Top Then TB_Enter.Visible = False
        Search_Reset()
        Setup_Notes()
        BTN_Save.Visible = False
    End Sub
    Private Sub Clear_Exploration_WD0_Click(sender As Object, e As EventArgs) Handles Clear_Exploration_WD0.Click
        If TB_Enter.Visible And TB_Enter.Top = Value_Exploration.Top Then TB_Enter.Visible = False
        Search_Reset()
        Setup_Notes()
        BTN_Save.Visible = False
    End Sub
    ''' <summary>
    ''' Acts only while the button is highlighted, which BTN_Destination_MouseMove allows only for a
    ''' selected entry node. It sets manual destination mode and passes the current mode's record to
    ''' ShipDestination.Set_Destination_Manual; personal mode passes nothing.
    ''' </summary>
    Private Sub BTN_Destination_Click(sender As Object, e As EventArgs) Handles BTN_Destination.Click
        If BTN_Destination.BackColor <> VELRELIN_Color Then Exit Sub
        ShipDestination.Mode.Manual = True
        If MainBTNsID = 2 Then
            ShipDestination.Set_Destination_Manual(SystemID, 0, 0, 0)
        End If

        If MainBTNsID = 3 Then
            ' For markets, column 3 of the market's Ar_DBRegMarkets row goes in the first
            ' position, where mode 2 passes the system ID, and StationID goes second.
            ShipDestination.Set_Destination_Manual(Ar_DBRegMarkets(StationID, 3), StationID, 0, 0)
        End If

        If MainBTNsID = 4 Then
            ' For locations, column 4 of the Ar_DBStore row fills the first position and
            ' LocationID the third.
            ShipDestination.Set_Destination_Manual(Ar_DBStore(LocationID, 4), 0, LocationID, 0)
        End If

        If MainBTNsID = 5 Then
            ' Explorations look up the star system by the selected entry's caption, which in this
            ' mode comes from column 4 of the query rows.
            Dim Explore_STarSystem As StarSystem_Data = Query_StarSystemData(NoteListView.SelectedNode.Text, 0)
            ShipDestination.Set_Destination_Manual(Explore_STarSystem.ID, 0, 0, 0)
        End If
    End Sub
    ''' <summary>
    ''' Leaving always dims the button, so a click only acts while the pointer is over it after a
    ''' valid hover.
    ''' </summary>
    Private Sub BTN_Destination_MouseLeave(sender As Object, e As EventArgs) Handles BTN_Destination.MouseLeave
        Button_Dehighlight(BTN_Destination)
    End Sub
    Private Sub BTN_Destination_MouseMove(sender As Object, e As MouseEventArgs) Handles BTN_Destination.MouseMove
        ' Highlighting requires a selected entry: any non-root node for star systems, and a node
        ' at level 2 or deeper in the grouped modes. A market group at level 1, for example, is
        ' refused.
        If BTN_Destination.BackColor = VELRELIN_Color Then Exit Sub
        If IsNothing(NoteListView.SelectedNode) Then Exit Sub
        Dim LVL As Integer = NoteListView.SelectedNode.Level
        If LVL = 0 Or (MainBTNsID > 2 And LVL < 2) Then Exit Sub
        Button_Highlight(BTN_Destination)
    End Sub
End Class
