' Builds and drives the exploration tree on the cartography panel. Fill_EXV_TreeView reads every
' stored exploration through MD_Query, sorts each one's systems by date and time, and hangs them
' under a single count node, using four state images to mark each entry. It touches the tree only
' through Invoke, so it can run off the UI thread. Clicks on the tree branch on node depth: the
' root resets the side buttons, an exploration node loads its summary, and a system node resolves
' its star into EX_SystemViewID. BTN_SystemInfo_Click reuses that ID, and both handlers treat a
' black SystemInfo button background as meaning the system view is off.
Imports System.Runtime.CompilerServices
Imports Newtonsoft.Json

Partial Public Class Panel_Cartography
    Inherits System.Windows.Forms.Form


    Public Sub Fill_EXV_TreeView()
        Dim temp_TV As New List(Of String)
        Dim temp_List As Object
        Dim temp_List02 As Object = Nothing
        Dim temp_List03 As Object
        Dim temp_List04 As Object

        Dim temp_img As Image = My.Resources.WP_Back
        Dim imgR As New ImageList
        With imgR
            .ImageSize = New Size(16, 16)
            .ColorDepth = ColorDepth.Depth32Bit
        End With
        ' The order of these images fixes the StateImageIndex values used below: 0 Start, 1
        ' Started, 2 Checkmark, 3 Mark. An index of -1 shows no image.
        imgR.Images.Add(My.Resources.Start)
        imgR.Images.Add(My.Resources.Started)
        imgR.Images.Add(My.Resources.Checkmark)
        imgR.Images.Add(My.Resources.Mark)

        ' Invoke runs the work on the thread that owns the tree. Nodes are removed from the end,
        ' one at a time, until none remain.
        ExplorationView.Invoke(Sub()
                                   With ExplorationView.Nodes
                                       While .Count <> 0
                                           .RemoveAt(.Count - 1)
                                       End While
                                   End With
                               End Sub)


        ExplorationView.Invoke(Sub()
                                   ExplorationView.StateImageList = imgR
                               End Sub)
        temp_List = MD_Query.Get_ExplorationNames()

        Dim temp_table As New DataTable

        Dim temp_count As Double

        Dim temp_Node As Windows.Forms.TreeNode
        Dim temp_Node02 As Windows.Forms.TreeNode


        temp_table.Columns.Add("ExName")
        temp_table.Columns.Add("StarID", GetType(Integer))
        temp_table.Columns.Add("StarName")
        temp_table.Columns.Add("Distance", GetType(Double))
        temp_table.Columns.Add("Date", GetType(Integer))
        temp_table.Columns.Add("Time")
        temp_table.Columns.Add("FlightPlan")
        temp_table.Columns.Add("Waypoint", GetType(Integer))
        temp_table.Columns.Add("Note", GetType(Boolean))

        ' The root label uses the singular text for 0 or 1 exploration and the plural text
        ' otherwise. For example, 3 explorations give "3 " followed by the plural label.
        If temp_List.count < 2 Then
            temp_Node = New Windows.Forms.TreeNode(temp_List.count & " " & CL_Exploration) With {
                .StateImageIndex = -1
            }
        Else
            temp_Node = New Windows.Forms.TreeNode(temp_List.count & " " & CL_Explorations) With {
                .StateImageIndex = -1
            }
        End If

        For i01 = 0 To temp_List.count - 1
            Dim i04 As Integer

            ' Clear drops the rows but keeps the column schema, so the same table serves each
            ' exploration in turn.
            temp_table.Clear()
            temp_List02 = MD_Query.Get_ExplorationData(temp_List(i01))
            If IsNothing(temp_List02) Then Continue For  'just to be sure
            ' Data rows start at index 1. Columns 1 to 6 are copied as they are, columns 16 and 17
            ' supply FlightPlan and Waypoint, and a non-empty column 18 becomes the boolean Note
            ' column.
            For i02 = 1 To UBound(temp_List02)
                ' DoEvents lets the form keep handling messages while large explorations load.
                Application.DoEvents()
                Dim temp_FlightPlanapplicable As Boolean = False
                If temp_List02(i02, 18) <> "" Then temp_FlightPlanapplicable = True

                temp_table.Rows.Add(temp_List02(i02, 1),
                                    temp_List02(i02, 2),
                                    temp_List02(i02, 3),
                                    temp_List02(i02, 4),
                                    temp_List02(i02, 5),
                                    temp_List02(i02, 6),
                                    temp_List02(i02, 16),
                                    temp_List02(i02, 17),
                                    temp_FlightPlanapplicable)


                temp_count += temp_List02(i02, 4)
            Next

            ' Sorting by the integer Date and then by Time puts the systems in visit order. For
            ' example, rows dated 19 come before rows dated 20, whatever order they were stored
            ' in.
            dv_stand = temp_table.DefaultView
            dv_stand.Sort = "Date ASC, Time ASC"

            Dim fplan() As String
            Dim temp_sorted As DataTable = dv_stand.ToTable
            Dim i05 As Object = 0

            ' ReDim without Preserve discards the old contents and shrinks the array to nine
            ' columns. These are refilled from the sorted table in DataTable column order, and
            ' StarID becomes a string so it can be compared with the flight-plan entries.
            ReDim temp_List02(UBound(temp_List02), 9)

            For Each Row4 As DataRow In temp_sorted.Rows
                Application.DoEvents()
                i05 += 1
                temp_List02(i05, 1) = Row4.Item(0)
                temp_List02(i05, 2) = Row4.Item(1).ToString
                temp_List02(i05, 3) = Row4.Item(2)
                temp_List02(i05, 4) = Row4.Item(3)
                temp_List02(i05, 5) = Row4.Item(4)
                temp_List02(i05, 6) = Row4.Item(5)
                temp_List02(i05, 7) = Row4.Item(6)
                temp_List02(i05, 8) = Row4.Item(7)
                temp_List02(i05, 9) = Row4.Item(8)
            Next
            ' The flight plan is taken from the earliest row only, as a comma-separated list of
            ' star IDs.
            fplan = temp_List02(1, 7).ToString.Split(","c)

            ' The state image is chosen in this order: the player's active exploration gets 1,
            ' otherwise a last row whose waypoint is -1 gets 2, otherwise 0. After the loop, i05
            ' holds the row count, so temp_List02(i05, 8) is the latest system's waypoint.
            If (temp_List02(1, 1) = Player.ExplorationName) And Player.ExplorationActive Then
                temp_Node02 = New Windows.Forms.TreeNode(temp_List02(1, 1)) With {
                    .StateImageIndex = 1
                }
            ElseIf temp_List02(i05, 8) = -1 Then
                temp_Node02 = New Windows.Forms.TreeNode(temp_List02(1, 1)) With {
                    .StateImageIndex = 2
                }
            Else
                temp_Node02 = New Windows.Forms.TreeNode(temp_List02(1, 1)) With {
                    .StateImageIndex = 0
                }
            End If
            temp_Node02.ForeColor = VELRELIN_Color
            temp_Node.Nodes.Add(temp_Node02)

            For i03 = 1 To UBound(temp_List02)
                Dim temp_Node04 As New Windows.Forms.TreeNode(temp_List02(i03, 3))


                ' Systems with the Note flag set are drawn in gold, all others in white.
                If temp_List02(i03, 9) Then
                    temp_Node04.ForeColor = Color.Gold
                Else
                    temp_Node04.ForeColor = Color.White
                End If
                temp_Node04.StateImageIndex = -1

                ' A system whose ID string equals any flight-plan entry gets image 3. For example,
                ' fplan {"12","40"} marks star 40 and leaves star 41 at -1.
                For i04 = 0 To fplan.Length - 1
                    If temp_List02(i03, 2) = fplan(i04) Then
                        temp_Node04.StateImageIndex = 3
                        Exit For
                    End If
                Next
                temp_Node02.Nodes.Add(temp_Node04)
            Next
        Next

        ' The root node is attached only when at least one exploration exists, so an empty list
        ' leaves the tree blank.
        If temp_List.count > 0 Then
            ExplorationView.Invoke(Sub()
                                       ExplorationView.Nodes.Add(temp_Node)
                                   End Sub)

        End If
        ' CreateTV is cleared once the tree has been rebuilt.
        CreateTV = False
    End Sub

    Private Sub ExplorationView_NodeMouseClick(
    sender As Object,
    e As TreeNodeMouseClickEventArgs) _
Handles ExplorationView.NodeMouseClick
        Dim clickedNode As Windows.Forms.TreeNode = e.Node

        ' Clicks are ignored while the progress bar or the EDSM wait indicator is showing, so
        ' panels are not switched during loading.
        If ProgressBar1.Visible Or Wait_For_EDSM.Visible Then Exit Sub

        ' Level 0 is the root count node. With no exploration selected, every exploration panel
        ' and action button is hidden and the menu buttons are dimmed.
        If clickedNode.Level < 1 Then
            BTN_SystemInfo.Visible = False
            Panel_ExplorationSummary.Visible = False
            Panel_ExplorationCreate.Visible = False
            Panel_ExplorationSystemInfo.Visible = False

            ExplorationView.SelectedNode = clickedNode
            BTN_DeleteExploration.Visible = False
            BTN_SwitchExploration.Visible = False
            BTN_ExplorationData.ForeColor = Color.DarkGray
            BTN_ExplorationData.BackColor = Color.Black
            BTN_ShipSummary.ForeColor = Color.DarkGray
            BTN_ShipSummary.BackColor = Color.Black
            BTN_ExplorationSummary.ForeColor = Color.DarkGray
            BTN_ExplorationSummary.BackColor = Color.Black
            BTN_SystemSummary.ForeColor = Color.DarkGray
            BTN_SystemSummary.BackColor = Color.Black
            Refresh()
            Exit Sub
        End If

        If FRM_Filter.Visible Then
            FRM_Filter.Visible = False
            BTN_Filter.Image = My.Resources.searchicon
        End If


        Dim myArray As Object
        Dim temp_List As Object
        Dim temp_int As Integer

        Dim loopTo As Integer

        ' FullPath is split on the tree's backslash separator. Element 1 is the exploration name
        ' for nodes at level 1 and below.
        Dim myFullPath As String() = clickedNode.FullPath.Split("\"c)

        If clickedNode.Level = 1 Then
            BTN_SystemInfo.Visible = False

            BTN_ExplorationSummary.BackColor = VELRELIN_Color
            BTN_ExplorationSummary.ForeColor = Color.Black

            myArray = MD_Query.Get_ExplorationData(myFullPath(1))

            ' The last data row is copied into ExploreData, one entry for each column from 1 to
            ' the array's second upper bound.
            loopTo = UBound(myArray, 2)
            For i = 1 To loopTo
                ExploreData(i) = myArray(UBound(myArray), i)
            Next
            Show_ExplorationSummary(myFullPath(1))

            ExplorationView.SelectedNode = clickedNode


            BTN_DeleteExploration.Visible = True
            ' Column 17 of the last row is the waypoint value. It is -1 in the same case that gets
            ' the checkmark in the tree, and such explorations offer no switch button.
            If myArray(UBound(myArray), 17) = -1 Then
                BTN_SwitchExploration.Visible = False
            Else
                BTN_SwitchExploration.Visible = True
            End If

            ' The switch button reads as "deactivate" on the player's current exploration and as
            ' "activate" on any other.
            If Player.ExplorationName = clickedNode.Text Then
                BTN_SwitchExploration.BackColor = VELRELIN_Color
                BTN_SwitchExploration.ForeColor = Color.Black
                BTN_SwitchExploration.Text = CL_DeactExploration
            Else
                BTN_SwitchExploration.BackColor = Color.Black
                BTN_SwitchExploration.ForeColor = Color.White
                BTN_SwitchExploration.Text = CL_ActExploration
            End If

            BTN_ExplorationData.ForeColor = Color.White
            BTN_ExplorationData.BackColor = Color.Black

            BTN_ShipSummary.ForeColor = Color.White
            BTN_ShipSummary.BackColor = Color.Black

            BTN_SystemSummary.ForeColor = Color.DarkGray
            BTN_SystemSummary.BackColor = Color.Black
            Panel_ExplorationCreate.Visible = False
            Panel_ExplorationSystemInfo.Visible = False
            Panel_ShipSummary.Visible = False
            Refresh()
            Exit Sub
        End If

        ' From here on the node is a system at level 2. The switch button is styled from its
        ' parent exploration, although it is hidden a few lines later.
        If Player.ExplorationName = clickedNode.Parent.Text Then
            BTN_SwitchExploration.BackColor = VELRELIN_Color
            BTN_SwitchExploration.ForeColor = Color.Black
            BTN_SwitchExploration.Text = CL_DeactExploration
        Else
            BTN_SwitchExploration.BackColor = Color.Black
            BTN_SwitchExploration.ForeColor = Color.White
            BTN_SwitchExploration.Text = CL_ActExploration
        End If

        ' The system name is resolved to an index into Ar_DBStars. It is stored in EX_SystemViewID
        ' so that BTN_SystemInfo_Click can reuse it.
        EX_SystemViewID = Stars_FindID(clickedNode.Text, 0)

        Panel_ExplorationSummary.Visible = False
        BTN_SystemInfo.Visible = True

        BTN_DeleteExploration.Visible = False
        BTN_SwitchExploration.Visible = False
        Panel_ExplorationCreate.Visible = False
        Panel_ExplorationSummary.Visible = False
        Panel_ExplorationSystemInfo.Visible = False
        Panel_ShipSummary.Visible = False

        ' System data has to be created before it is sorted and then shown.
        Create_Systemdata(EX_SystemViewID)
        Call Sort_SystemData()
        TXT_SystemData.Text = Ar_DBStars(EX_SystemViewID, 2) & " " & CL_StarSystem
        ' A non-black SystemInfo background means the system view was left open, so the new system
        ' is shown there directly. Otherwise the exploration menu opens with the system summary
        ' highlighted.
        If BTN_SystemInfo.BackColor <> Color.Black Then
            Panel_SystemContent.Visible = True
            Panel_StarDetails.Visible = False
            Panel_PlanetDetails.Visible = False
            Panel_Explore_Menu.Visible = False

            Call Show_SystemData()
        Else
            Panel_Explore_Menu.Visible = True
            Button_Dehighlight(BTN_ExplorationData)
            Button_Dehighlight(BTN_ShipSummary)
            Button_Dehighlight(BTN_ExplorationSummary)

            BTN_SystemSummary.BackColor = VELRELIN_Color
            BTN_SystemSummary.ForeColor = Color.Black

            ExplorationView.SelectedNode = clickedNode

            Call Show_SystemSummary()
        End If
        Refresh()
    End Sub

    Private Sub BTN_SystemInfo_Click(sender As Object, e As EventArgs) _
    Handles BTN_SystemInfo.Click
        If ProgressBar1.Visible Or Wait_For_EDSM.Visible Then Exit Sub
        ' An ID of zero means no system node has been clicked yet.
        If EX_SystemViewID = 0 Then Exit Sub
        If ViewDatabase Then Exit Sub


        ' The handler acts only when the button is black, meaning the view is off. It hides the
        ' other panels, paints the button white to mark it active, and rebuilds the data for
        ' EX_SystemViewID in the same create, sort and show order as the tree click. A click while
        ' the button is white only refreshes.
        If BTN_SystemInfo.BackColor = Color.Black Then
            Panel_SystemContent.Visible = True
            Panel_StarDetails.Visible = False
            Panel_PlanetDetails.Visible = False
            Panel_ExplorationSystemInfo.Visible = False
            Panel_ExplorationCreate.Visible = False
            Panel_ExplorationSummary.Visible = False
            Panel_ShipSummary.Visible = False
            Panel_Explore_Menu.Visible = False
            Button_Dehighlight(BTN_StarCatalog)

            BTN_SystemInfo.ForeColor = Color.Black
            BTN_SystemInfo.BackColor = Color.White


            TXT_SystemData.Text = Ar_DBStars(EX_SystemViewID, 2) & " " & CL_StarSystem


            Create_Systemdata(EX_SystemViewID)

            Call Sort_SystemData()

            Show_SystemData()
            Panel_SystemContent.BringToFront()
        End If

        Refresh()
    End Sub
End Class
