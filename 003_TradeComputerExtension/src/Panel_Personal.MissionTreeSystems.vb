' Rebuilds the mission tree view for system missions. After showing a wait image and running
' Filter_MissionsSystems, it builds a complete TreeNode hierarchy off-screen and attaches it to
' MissionTreeView in one step. The root holds three fixed bucket nodes: current session, last
' session and older. Each row of Ar_FTRMissionsSystems goes under one bucket by its end date, then
' under a group node from column 23, then under a type node from column 5 with a count, and ends
' as a mission leaf from column 2 that carries detail nodes. Every change to the live controls
' goes through Invoke, and grouping depends on row order because each bucket remembers only its
' previous group and type.
Imports System.Windows.Forms.VisualStyles.VisualStyleElement.ProgressBar

Partial Public Class Panel_Personal
    Inherits Form

    Public Sub Show_MissionTreeSystems()
        ' The wait image is shown before any work starts and hidden only at the very end, so it
        ' stays visible during both filtering and tree building.
        PIC_Wait.Invoke(Sub() PIC_Wait.Visible = True)
        ' Runs before any row of Ar_FTRMissionsSystems or its count AzFTRMissionsSystems is read
        ' in the loop below.
        Filter_MissionsSystems()
        ' BeginUpdate is paired with the EndUpdate near the end. Between the two calls the control
        ' is cleared and stays empty until the finished root is added.
        MissionTreeView.Invoke(Sub() MissionTreeView.BeginUpdate())
        MissionTreeView.Invoke(Sub() MissionTreeView.Nodes.Clear())
        Dim Count As Integer
        ' These hold the index of the last child at each level. They are recomputed for every row
        ' as GetNodeCount(False) - 1, which counts direct children only, so a node with three
        ' children gives index 2.
        Dim NodeCount As Integer = 0
        Dim SecNodeCount As Integer = 0
        Dim thrNodeCount As Integer = 0
        Dim ParentNode As TreeNode = Nothing
        Dim SecondNode As TreeNode = Nothing
        Dim ThirdNode As TreeNode = Nothing
        Dim NewNode As TreeNode = Nothing

        ' Each bucket keeps its own pair of references: the upper-cased text of its last group
        ' node and the full label of its last type node. A row joins the previous group or type
        ' node only when it matches these.
        Dim ReferenceNode1 As String = ""
        Dim ReferenceNode1bak As String = ""
        Dim ReferenceNode3 As String = ""
        Dim ReferenceNode3bak As String = ""
        Dim ReferenceNode5 As String = ""
        Dim ReferenceNode5bak As String = ""
        Dim SortDate As DateTime
        Dim FNode As TreeNode
        Dim SNode As TreeNode
        Dim CNode As TreeNode
        Dim LNode As TreeNode = Nothing

        Dim NodeString As String = ""
        ' Set when a new group node has just been added. It forces the type check to add a type
        ' node under the fresh group even if the label equals the previous one. Without it the new
        ' group would have no children, and the following Nodes(SecNodeCount) lookup would use
        ' index -1.
        Dim SortNeeded As Boolean = False

        Dim iCount As Integer = 0
        Dim CountTotal As Integer = 0
        Dim CountTotalYesterday As Integer

        'get current Time as number
        SortDate = DateTime.UtcNow
        Dim CurrentTime As Integer = CInt(Fix(SortDate.ToOADate()))

        NodeString = CL_Systems

        'get now count of missions recent
        CountTotalYesterday = GetCountMissionRecent("SYSTEMS")

        ' The three bucket children are added in a fixed order, and the loop later addresses them
        ' by index: 0 for the current session, 1 for the last session and 2 for the older group.
        ' Their totals come from the same counters used per row, queried with the key "SYSTEMS".
        ParentNode = New TreeNode(NodeString)
        CountTotal = GetCountMissionSession("SYSTEMS")
        FNode = New TreeNode(CL_Session & ": " & CountTotal)
        ' CountTotal is reused for two different totals, so each label takes the value returned
        ' just before it is built.
        CountTotal = GetCountMissionLastSession("SYSTEMS")
        SNode = New TreeNode(CheckLang("LAST SESSION") & ": " & CountTotal)
        CNode = New TreeNode(CL_Last & ": " & CountTotalYesterday)
        ParentNode.Nodes.Add(FNode)
        ParentNode.Nodes.Add(SNode)
        ParentNode.Nodes.Add(CNode)
        ' The current-session bucket is drawn white, the older bucket gray, and the last-session
        ' bucket keeps the default color.
        FNode.ForeColor = Color.White
        CNode.ForeColor = Color.Gray

        ' Runs once per filtered row. With a row count of zero the loop body never runs, and the
        ' tree shows only the root and its three bucket nodes with their totals.
        For iCount = 0 To (AzFTRMissionsSystems - 1) Step +1
            ' Pumps pending window messages on every row so the form keeps responding while a long
            ' list is processed.
            System.Windows.Forms.Application.DoEvents()

            Count = 0

            ' Column 19 (end) decides the bucket: from LastEDSessionStarted on is the current
            ' session, from LastSessionPlayed up to but not including LastEDSessionStarted is the
            ' last session, and before LastSessionPlayed is the older group.
            SortDate = MD_VELRELIN_Functions.ConvertDate(Ar_FTRMissionsSystems(iCount, 19))
            CurrentTime = CInt(Fix(SortDate.ToOADate()))

            ' Both nodes are created for every row but attached only inside a bucket block.
            ' ThirdNode is attached only when the group changes, while NewNode is always attached
            ' as the mission leaf.
            ThirdNode = New TreeNode(Ar_FTRMissionsSystems(iCount, 23))
            NewNode = New TreeNode(Ar_FTRMissionsSystems(iCount, 2))


            If SortDate >= MD_VELRELIN_Vars.LastEDSessionStarted Then
                ' The count key joins the upper-cased type and group. For example, column 5
                ' "Courier" with column 23 "Alpha" gives "COURIERALPHA". The returned number
                ' appears in the type label, for example "COURIER [3]".
                Count = GetCountMissionSession(UCase(Ar_FTRMissionsSystems(iCount, 5)) & UCase(Ar_FTRMissionsSystems(iCount, 23)))
                SecondNode = New TreeNode(UCase(Ar_FTRMissionsSystems(iCount, 5)) & " [" & Count & "]") With {.ForeColor = Color.White}
                ' Only consecutive rows merge into one group, because the value is checked against
                ' the previous group only. This check uppercases column 23, and the stored
                ' reference is upper-cased as well, so rows merge regardless of the stored
                ' case.
                If UCase(Ar_FTRMissionsSystems(iCount, 23)) <> ReferenceNode1 Then
                    ParentNode.Nodes(0).Nodes.Add(ThirdNode)
                    SortNeeded = True
                End If
                ' Index of the last group node in bucket 0: either the one just added or the one
                ' the previous row in this bucket used.
                NodeCount = ParentNode.Nodes(0).GetNodeCount(False) - 1
                ' The comparison uses the whole label, including the bracketed count. If a type
                ' appeared earlier in the group but not on the directly previous row, it gets a
                ' second node with the same label.
                If UCase(Ar_FTRMissionsSystems(iCount, 5)) & " [" & Count & "]" <> ReferenceNode3 Or SortNeeded = True Then
                    ParentNode.Nodes(0).Nodes(NodeCount).Nodes.Add(SecondNode)
                    SortNeeded = False
                End If
                ' Index of the last type node under that group; the mission leaf is appended
                ' there.
                SecNodeCount = ParentNode.Nodes(0).Nodes(NodeCount).GetNodeCount(False) - 1
                ParentNode.Nodes(0).Nodes(NodeCount).Nodes(SecNodeCount).Nodes.Add(NewNode)

                ' The group node text keeps column 23's original case, so it is upper-cased again
                ' to match the check above. The type label is already upper-case and is stored as
                ' is.
                ReferenceNode1 = UCase(ParentNode.Nodes(0).Nodes(NodeCount).Text)
                ReferenceNode3 = ParentNode.Nodes(0).Nodes(NodeCount).Nodes(SecNodeCount).Text

                ' The start date from column 18 is shifted forward by 1286 years before display,
                ' so a converted year of 2024 shows as 3310. SortDate is reused for this, so it
                ' stops holding the unshifted column 19 value.
                SortDate = MD_VELRELIN_Functions.ConvertDate(Ar_FTRMissionsSystems(iCount, 18))
                SortDate = SortDate.AddYears(1286)
                ' Index of the mission leaf just added; every detail node of this row is attached
                ' under it.
                thrNodeCount = ParentNode.Nodes(0).Nodes(NodeCount).Nodes(SecNodeCount).GetNodeCount(False) - 1
                LNode = New TreeNode(CL_Start & ": " & SortDate) With {.ForeColor = Color.White}
                ParentNode.Nodes(0).Nodes(NodeCount).Nodes(SecNodeCount).Nodes(thrNodeCount).Nodes.Add(LNode)

                ' After this line SortDate holds the shifted column 19 date. That is the value the
                ' last-session and older tests compare for this same row, because they run after
                ' this block.
                SortDate = MD_VELRELIN_Functions.ConvertDate(Ar_FTRMissionsSystems(iCount, 19))
                SortDate = SortDate.AddYears(1286)
                LNode = New TreeNode(CL_End & ": " & SortDate) With {.ForeColor = Color.White}
                ParentNode.Nodes(0).Nodes(NodeCount).Nodes(SecNodeCount).Nodes(thrNodeCount).Nodes.Add(LNode)
                ' Column 20 is tested before column 21, so a row with both set shows as completed,
                ' and a row with neither shows as failed.
                If Ar_FTRMissionsSystems(iCount, 20) Then
                    LNode = New TreeNode(CL_Status & ": " & CL_Completed) With {.ForeColor = Color.DarkGreen}
                ElseIf Ar_FTRMissionsSystems(iCount, 21) Then
                    LNode = New TreeNode(CL_Status & ": " & CL_Aborted) With {.ForeColor = Color.DarkSalmon}
                Else
                    LNode = New TreeNode(CL_Status & ": " & CL_Failed) With {.ForeColor = Color.DarkRed}
                End If
                ParentNode.Nodes(0).Nodes(NodeCount).Nodes(SecNodeCount).Nodes(thrNodeCount).Nodes.Add(LNode)

                ' Current-session rows show system and location in Yellow, while the other two
                ' buckets use LightYellow.
                LNode = New TreeNode(MD_VELRELIN_Vars.CL_StarSystem & ": " & Ar_FTRMissionsSystems(iCount, 3)) With {.ForeColor = Color.Yellow}
                ParentNode.Nodes(0).Nodes(NodeCount).Nodes(SecNodeCount).Nodes(thrNodeCount).Nodes.Add(LNode)
                LNode = New TreeNode(CL_Location & ": " & Ar_FTRMissionsSystems(iCount, 4)) With {.ForeColor = Color.Yellow}
                ParentNode.Nodes(0).Nodes(NodeCount).Nodes(SecNodeCount).Nodes(thrNodeCount).Nodes.Add(LNode)

                ' An empty influence value, like an empty reputation (column 7) or reward (column
                ' 22), shows as "---" in light gray instead of a green value.
                If Ar_FTRMissionsSystems(iCount, 6) = "" Then
                    LNode = New TreeNode(CL_Influence & ": ---") With {.ForeColor = Color.LightGray}
                Else
                    LNode = New TreeNode(CL_Influence & ": " & Ar_FTRMissionsSystems(iCount, 6)) With {.ForeColor = Color.LimeGreen}
                End If
                ParentNode.Nodes(0).Nodes(NodeCount).Nodes(SecNodeCount).Nodes(thrNodeCount).Nodes.Add(LNode)

                If Ar_FTRMissionsSystems(iCount, 7) = "" Then
                    LNode = New TreeNode(CL_Reputation & ": ---") With {.ForeColor = Color.LightGray}
                Else
                    LNode = New TreeNode(CL_Reputation & ": " & Ar_FTRMissionsSystems(iCount, 7)) With {.ForeColor = Color.LimeGreen}
                End If
                ParentNode.Nodes(0).Nodes(NodeCount).Nodes(SecNodeCount).Nodes(thrNodeCount).Nodes.Add(LNode)

                If Ar_FTRMissionsSystems(iCount, 22) = "" Then
                    LNode = New TreeNode(CL_Reward & ": ---") With {.ForeColor = Color.LightGray}
                Else
                    LNode = New TreeNode(CL_Reward & ": " & Ar_FTRMissionsSystems(iCount, 22)) With {.ForeColor = Color.LimeGreen}
                End If
                ParentNode.Nodes(0).Nodes(NodeCount).Nodes(SecNodeCount).Nodes(thrNodeCount).Nodes.Add(LNode)

                ' Passenger lines appear only when column 14 is nonzero. Columns 15 and 16 are
                ' tested independently, so a row with both set gets two lines, one tagged VIP and
                ' one tagged Wanted. With neither set, a single untagged line is added, and column
                ' 17 fills the parentheses in every case.
                If Ar_FTRMissionsSystems(iCount, 14) <> 0 Then
                    Dim CargoAdded As Boolean = False
                    If Ar_FTRMissionsSystems(iCount, 15) Then
                        LNode = New TreeNode(CL_Passengers & ": " & Ar_FTRMissionsSystems(iCount, 14) & " (" & Ar_FTRMissionsSystems(iCount, 17) & "/" & CL_VIP & ")") With {.ForeColor = Color.LightSteelBlue}
                        ParentNode.Nodes(0).Nodes(NodeCount).Nodes(SecNodeCount).Nodes(thrNodeCount).Nodes.Add(LNode)
                        CargoAdded = True
                    End If
                    If Ar_FTRMissionsSystems(iCount, 16) Then
                        LNode = New TreeNode(CL_Passengers & ": " & Ar_FTRMissionsSystems(iCount, 14) & " (" & Ar_FTRMissionsSystems(iCount, 17) & "/" & CL_Wanted & ")") With {.ForeColor = Color.LightSteelBlue}
                        ParentNode.Nodes(0).Nodes(NodeCount).Nodes(SecNodeCount).Nodes(thrNodeCount).Nodes.Add(LNode)
                        CargoAdded = True
                    End If
                    If CargoAdded = False Then
                        LNode = New TreeNode(CL_Passengers & ": " & Ar_FTRMissionsSystems(iCount, 14) & " (" & Ar_FTRMissionsSystems(iCount, 17) & ")") With {.ForeColor = Color.LightSteelBlue}
                        ParentNode.Nodes(0).Nodes(NodeCount).Nodes(SecNodeCount).Nodes(thrNodeCount).Nodes.Add(LNode)
                    End If
                End If
            End If

            ' The last-session bucket mirrors the block above, but uses node index 1, the "bak"
            ' references and GetCountMissionLastSession. This test reads SortDate as the previous
            ' block left it: the raw column 19 date if that block was skipped, otherwise the
            ' column 19 date plus 1286 years.
            If SortDate >= MD_VELRELIN_Vars.Player.LastSessionPlayed And SortDate < MD_VELRELIN_Vars.LastEDSessionStarted Then
                Count = GetCountMissionLastSession(UCase(Ar_FTRMissionsSystems(iCount, 5)) & UCase(Ar_FTRMissionsSystems(iCount, 23)))

                SecondNode = New TreeNode(UCase(Ar_FTRMissionsSystems(iCount, 5)) & " [" & Count & "]") With {.ForeColor = Color.White}
                ' SortNeeded is shared by all three blocks and cleared once a type node is added,
                ' so it only carries the new-group signal to the type check just below.
                If UCase(Ar_FTRMissionsSystems(iCount, 23)) <> ReferenceNode1bak Then
                    ParentNode.Nodes(1).Nodes.Add(ThirdNode)
                    SortNeeded = True
                End If
                NodeCount = ParentNode.Nodes(1).GetNodeCount(False) - 1
                If UCase(Ar_FTRMissionsSystems(iCount, 5)) & " [" & Count & "]" <> ReferenceNode3bak Or SortNeeded = True Then
                    ParentNode.Nodes(1).Nodes(NodeCount).Nodes.Add(SecondNode)
                    SortNeeded = False
                End If
                SecNodeCount = ParentNode.Nodes(1).Nodes(NodeCount).GetNodeCount(False) - 1
                ParentNode.Nodes(1).Nodes(NodeCount).Nodes(SecNodeCount).Nodes.Add(NewNode)

                ReferenceNode1bak = UCase(ParentNode.Nodes(1).Nodes(NodeCount).Text)
                ReferenceNode3bak = ParentNode.Nodes(1).Nodes(NodeCount).Nodes(SecNodeCount).Text

                SortDate = MD_VELRELIN_Functions.ConvertDate(Ar_FTRMissionsSystems(iCount, 18))
                SortDate = SortDate.AddYears(1286)
                thrNodeCount = ParentNode.Nodes(1).Nodes(NodeCount).Nodes(SecNodeCount).GetNodeCount(False) - 1

                LNode = New TreeNode(CL_Start & ": " & SortDate) With {.ForeColor = Color.White}
                ParentNode.Nodes(1).Nodes(NodeCount).Nodes(SecNodeCount).Nodes(thrNodeCount).Nodes.Add(LNode)

                SortDate = MD_VELRELIN_Functions.ConvertDate(Ar_FTRMissionsSystems(iCount, 19))
                SortDate = SortDate.AddYears(1286)
                LNode = New TreeNode(CL_End & ": " & SortDate) With {.ForeColor = Color.White}
                ParentNode.Nodes(1).Nodes(NodeCount).Nodes(SecNodeCount).Nodes(thrNodeCount).Nodes.Add(LNode)
                If Ar_FTRMissionsSystems(iCount, 20) Then
                    LNode = New TreeNode(CL_Status & ": " & CL_Completed) With {.ForeColor = Color.DarkGreen}
                ElseIf Ar_FTRMissionsSystems(iCount, 21) Then
                    LNode = New TreeNode(CL_Status & ": " & CL_Aborted) With {.ForeColor = Color.DarkSalmon}
                Else
                    LNode = New TreeNode(CL_Status & ": " & CL_Failed) With {.ForeColor = Color.DarkRed}
                End If
                ParentNode.Nodes(1).Nodes(NodeCount).Nodes(SecNodeCount).Nodes(thrNodeCount).Nodes.Add(LNode)

                ' LightYellow here, against Yellow in the current-session bucket, is the only
                ' difference in the detail nodes between the first two blocks.
                LNode = New TreeNode(MD_VELRELIN_Vars.CL_StarSystem & ": " & Ar_FTRMissionsSystems(iCount, 3)) With {.ForeColor = Color.LightYellow}
                ParentNode.Nodes(1).Nodes(NodeCount).Nodes(SecNodeCount).Nodes(thrNodeCount).Nodes.Add(LNode)
                LNode = New TreeNode(CL_Location & ": " & Ar_FTRMissionsSystems(iCount, 4)) With {.ForeColor = Color.LightYellow}
                ParentNode.Nodes(1).Nodes(NodeCount).Nodes(SecNodeCount).Nodes(thrNodeCount).Nodes.Add(LNode)

                If Ar_FTRMissionsSystems(iCount, 6) = "" Then
                    LNode = New TreeNode(CL_Influence & ": ---") With {.ForeColor = Color.LightGray}
                Else
                    LNode = New TreeNode(CL_Influence & ": " & Ar_FTRMissionsSystems(iCount, 6)) With {.ForeColor = Color.LimeGreen}
                End If
                ParentNode.Nodes(1).Nodes(NodeCount).Nodes(SecNodeCount).Nodes(thrNodeCount).Nodes.Add(LNode)

                If Ar_FTRMissionsSystems(iCount, 7) = "" Then
                    LNode = New TreeNode(CL_Reputation & ": ---") With {.ForeColor = Color.LightGray}
                Else
                    LNode = New TreeNode(CL_Reputation & ": " & Ar_FTRMissionsSystems(iCount, 7)) With {.ForeColor = Color.LimeGreen}
                End If
                ParentNode.Nodes(1).Nodes(NodeCount).Nodes(SecNodeCount).Nodes(thrNodeCount).Nodes.Add(LNode)

                If Ar_FTRMissionsSystems(iCount, 22) = "" Then
                    LNode = New TreeNode(CL_Reward & ": ---") With {.ForeColor = Color.LightGray}
                Else
                    LNode = New TreeNode(CL_Reward & ": " & Ar_FTRMissionsSystems(iCount, 22)) With {.ForeColor = Color.LimeGreen}
                End If
                ParentNode.Nodes(1).Nodes(NodeCount).Nodes(SecNodeCount).Nodes(thrNodeCount).Nodes.Add(LNode)

                If Ar_FTRMissionsSystems(iCount, 14) <> 0 Then
                    Dim CargoAdded As Boolean = False
                    If Ar_FTRMissionsSystems(iCount, 15) Then
                        LNode = New TreeNode(CL_Passengers & ": " & Ar_FTRMissionsSystems(iCount, 14) & " (" & Ar_FTRMissionsSystems(iCount, 17) & "/" & CL_VIP & ")") With {.ForeColor = Color.LightSteelBlue}
                        ParentNode.Nodes(1).Nodes(NodeCount).Nodes(SecNodeCount).Nodes(thrNodeCount).Nodes.Add(LNode)
                        CargoAdded = True
                    End If
                    If Ar_FTRMissionsSystems(iCount, 16) Then
                        LNode = New TreeNode(CL_Passengers & ": " & Ar_FTRMissionsSystems(iCount, 14) & " (" & Ar_FTRMissionsSystems(iCount, 17) & "/" & CL_Wanted & ")") With {.ForeColor = Color.LightSteelBlue}
                        ParentNode.Nodes(1).Nodes(NodeCount).Nodes(SecNodeCount).Nodes(thrNodeCount).Nodes.Add(LNode)
                        CargoAdded = True
                    End If
                    If CargoAdded = False Then
                        LNode = New TreeNode(CL_Passengers & ": " & Ar_FTRMissionsSystems(iCount, 14) & " (" & Ar_FTRMissionsSystems(iCount, 17) & ")") With {.ForeColor = Color.LightSteelBlue}
                        ParentNode.Nodes(1).Nodes(NodeCount).Nodes(SecNodeCount).Nodes(thrNodeCount).Nodes.Add(LNode)
                    End If
                End If
            End If

            ' The older bucket uses node index 2 and is counted with GetCountMissionRecent. Like
            ' the test above, it reads SortDate as the earlier blocks in this iteration left it.
            If SortDate < MD_VELRELIN_Vars.Player.LastSessionPlayed Then
                Count = GetCountMissionRecent(UCase(Ar_FTRMissionsSystems(iCount, 5)) & UCase(Ar_FTRMissionsSystems(iCount, 23)))
                SecondNode = New TreeNode(UCase(Ar_FTRMissionsSystems(iCount, 5)) & " [" & Count & "]") With {.ForeColor = Color.White}
                If UCase(Ar_FTRMissionsSystems(iCount, 23)) <> ReferenceNode5 Then
                    ParentNode.Nodes(2).Nodes.Add(ThirdNode)
                    SortNeeded = True
                End If
                NodeCount = ParentNode.Nodes(2).GetNodeCount(False) - 1
                ' ReferenceNode5bak holds the last type label of bucket 2, while ReferenceNode5
                ' holds its last group text, which is the reverse of how the names read in the
                ' other buckets' pairs.
                If UCase(Ar_FTRMissionsSystems(iCount, 5)) & " [" & Count & "]" <> ReferenceNode5bak Or SortNeeded = True Then
                    ParentNode.Nodes(2).Nodes(NodeCount).Nodes.Add(SecondNode)
                    SortNeeded = False
                End If
                SecNodeCount = ParentNode.Nodes(2).Nodes(NodeCount).GetNodeCount(False) - 1
                ParentNode.Nodes(2).Nodes(NodeCount).Nodes(SecNodeCount).Nodes.Add(NewNode)

                ReferenceNode5 = UCase(ParentNode.Nodes(2).Nodes(NodeCount).Text)
                ReferenceNode5bak = ParentNode.Nodes(2).Nodes(NodeCount).Nodes(SecNodeCount).Text

                SortDate = MD_VELRELIN_Functions.ConvertDate(Ar_FTRMissionsSystems(iCount, 18))
                SortDate = SortDate.AddYears(1286)
                thrNodeCount = ParentNode.Nodes(2).Nodes(NodeCount).Nodes(SecNodeCount).GetNodeCount(False) - 1
                LNode = New TreeNode(CL_Start & ": " & SortDate) With {.ForeColor = Color.White}
                ParentNode.Nodes(2).Nodes(NodeCount).Nodes(SecNodeCount).Nodes(thrNodeCount).Nodes.Add(LNode)

                SortDate = MD_VELRELIN_Functions.ConvertDate(Ar_FTRMissionsSystems(iCount, 19))
                SortDate = SortDate.AddYears(1286)
                LNode = New TreeNode(CL_End & ": " & SortDate) With {.ForeColor = Color.White}
                ParentNode.Nodes(2).Nodes(NodeCount).Nodes(SecNodeCount).Nodes(thrNodeCount).Nodes.Add(LNode)
                If Ar_FTRMissionsSystems(iCount, 20) Then
                    LNode = New TreeNode(CL_Status & ": " & CL_Completed) With {.ForeColor = Color.DarkGreen}
                ElseIf Ar_FTRMissionsSystems(iCount, 21) Then
                    LNode = New TreeNode(CL_Status & ": " & CL_Aborted) With {.ForeColor = Color.DarkSalmon}
                Else
                    LNode = New TreeNode(CL_Status & ": " & CL_Failed) With {.ForeColor = Color.DarkRed}
                End If
                ParentNode.Nodes(2).Nodes(NodeCount).Nodes(SecNodeCount).Nodes(thrNodeCount).Nodes.Add(LNode)

                LNode = New TreeNode(MD_VELRELIN_Vars.CL_StarSystem & ": " & Ar_FTRMissionsSystems(iCount, 3)) With {.ForeColor = Color.LightYellow}
                ParentNode.Nodes(2).Nodes(NodeCount).Nodes(SecNodeCount).Nodes(thrNodeCount).Nodes.Add(LNode)

                LNode = New TreeNode(CL_Location & ": " & Ar_FTRMissionsSystems(iCount, 4)) With {.ForeColor = Color.LightYellow}
                ParentNode.Nodes(2).Nodes(NodeCount).Nodes(SecNodeCount).Nodes(thrNodeCount).Nodes.Add(LNode)

                If Ar_FTRMissionsSystems(iCount, 6) = "" Then
                    LNode = New TreeNode(CL_Influence & ": ---") With {.ForeColor = Color.LightGray}
                Else
                    LNode = New TreeNode(CL_Influence & ": " & Ar_FTRMissionsSystems(iCount, 6)) With {.ForeColor = Color.LimeGreen}
                End If
                ParentNode.Nodes(2).Nodes(NodeCount).Nodes(SecNodeCount).Nodes(thrNodeCount).Nodes.Add(LNode)

                If Ar_FTRMissionsSystems(iCount, 7) = "" Then
                    LNode = New TreeNode(CL_Reputation & ": ---") With {.ForeColor = Color.LightGray}
                Else
                    LNode = New TreeNode(CL_Reputation & ": " & Ar_FTRMissionsSystems(iCount, 7)) With {.ForeColor = Color.LimeGreen}
                End If
                ParentNode.Nodes(2).Nodes(NodeCount).Nodes(SecNodeCount).Nodes(thrNodeCount).Nodes.Add(LNode)

                If Ar_FTRMissionsSystems(iCount, 22) = "" Then
                    LNode = New TreeNode(CL_Reward & ": ---") With {.ForeColor = Color.LightGray}
                Else
                    LNode = New TreeNode(CL_Reward & ": " & Ar_FTRMissionsSystems(iCount, 22)) With {.ForeColor = Color.LimeGreen}
                End If
                ParentNode.Nodes(2).Nodes(NodeCount).Nodes(SecNodeCount).Nodes(thrNodeCount).Nodes.Add(LNode)

                If Ar_FTRMissionsSystems(iCount, 14) <> 0 Then
                    Dim CargoAdded As Boolean = False
                    If Ar_FTRMissionsSystems(iCount, 15) Then
                        LNode = New TreeNode(CL_Passengers & ": " & Ar_FTRMissionsSystems(iCount, 14) & " (" & Ar_FTRMissionsSystems(iCount, 17) & "/" & CL_VIP & ")") With {.ForeColor = Color.LightSteelBlue}
                        ParentNode.Nodes(2).Nodes(NodeCount).Nodes(SecNodeCount).Nodes(thrNodeCount).Nodes.Add(LNode)
                        CargoAdded = True
                    End If
                    If Ar_FTRMissionsSystems(iCount, 16) Then
                        LNode = New TreeNode(CL_Passengers & ": " & Ar_FTRMissionsSystems(iCount, 14) & " (" & Ar_FTRMissionsSystems(iCount, 17) & "/" & CL_Wanted & ")") With {.ForeColor = Color.LightSteelBlue}
                        ParentNode.Nodes(2).Nodes(NodeCount).Nodes(SecNodeCount).Nodes(thrNodeCount).Nodes.Add(LNode)
                        CargoAdded = True
                    End If
                    If CargoAdded = False Then
                        LNode = New TreeNode(CL_Passengers & ": " & Ar_FTRMissionsSystems(iCount, 14) & " (" & Ar_FTRMissionsSystems(iCount, 17) & ")") With {.ForeColor = Color.LightSteelBlue}
                        ParentNode.Nodes(2).Nodes(NodeCount).Nodes(SecNodeCount).Nodes(thrNodeCount).Nodes.Add(LNode)
                    End If
                End If
            End If
        Next

        ' The root is colored and attached only after every row is processed, so the control never
        ' shows a partially built tree.
        ParentNode.ForeColor = Color.White
        MissionTreeView.Invoke(Sub() MissionTreeView.Nodes.Add(ParentNode))
        ' Closes the BeginUpdate opened before the clear, and must come after the root is added so
        ' the control redraws with the full tree.
        MissionTreeView.Invoke(Sub() MissionTreeView.EndUpdate())
        MissionTreeView.Invoke(Sub() MissionTreeView.Visible = True)
        ' Selects the root and expands only its first level, so the three bucket nodes and their
        ' totals are visible while groups stay collapsed.
        MissionTreeView.Invoke(Sub() MissionTreeView.SelectedNode = MissionTreeView.Nodes(0))
        MissionTreeView.Invoke(Sub() MissionTreeView.SelectedNode.Expand())

        PIC_Wait.Invoke(Sub() PIC_Wait.Visible = False)
    End Sub

End Class
