' Builds a three-level mission tree in MissionTreeView from the rows of Ar_FTRTargets, once
' Filter_MissionsTargets has been called. Each row goes under one of three heading nodes, chosen
' by its end date. Within that heading it goes under a group node named by its uppercased column
' 10, and it gets child nodes for start, end, status, system, location, influence, reputation and
' reward. The whole tree is assembled in memory and attached in one step between BeginUpdate and
' EndUpdate, while a wait picture is shown. Each touch of a control goes through Invoke, so the
' work can run off the UI thread.
Imports System.Xml.Serialization
Imports Newtonsoft.Json
Imports System.Windows.Forms.DataVisualization.Charting

Partial Public Class Panel_Personal
    Inherits System.Windows.Forms.Form


    Public Sub Show_MissionTreeTargets()

        ' The wait picture stays visible for the whole build and is hidden again only in the last
        ' step.
        PIC_Wait.Invoke(Sub() PIC_Wait.Visible = True)
        Filter_MissionsTargets()
        MissionTreeView.Invoke(Sub() MissionTreeView.BeginUpdate())
        MissionTreeView.Invoke(Sub() MissionTreeView.Nodes.Clear())

        Dim nodeMissions As TreeNode
        Dim NodeMain As TreeNode
        Dim NodeMain1 As TreeNode
        Dim Nodes0 As TreeNode
        Dim Num1 As Int32
        Dim Num2 As Int32

        Dim Mission_ChkNames As String = ""
        Dim Mission_ChkNamesEnd As String = ""
        Dim Mission_ChkNamesOld As String = ""

        Dim nodeMissionsC As TreeNode


        Dim Mission_HeadLine As String = ""
        Dim BucketIndex As Integer = 0

        Mission_HeadLine = CL_Targets
        Dim Targets As Integer = GetCountMissionRecent("TARGETS")

        Dim NodeHeadLine As New TreeNode(Mission_HeadLine)
        ' The counts shown in the heading texts come from separate counting functions, not from
        ' the rows added by the loop below.
        NodeMain = New TreeNode(CL_Session + ": " & GetCountMissionSession("TARGETS"))

        NodeMain1 = New TreeNode(MD_VELRELIN_Functions.CheckLang("LAST SESSION") + ": " & GetCountMissionLastSession("TARGETS"))

        nodeMissions = New TreeNode(CL_Last & ": " & Targets)

        ' The order of these three adds fixes the indices 0, 1 and 2 that BucketIndex selects
        ' in the loop. Reordering them files entries under the wrong heading.
        NodeHeadLine.Nodes.Add(NodeMain)
        NodeHeadLine.Nodes.Add(NodeMain1)
        NodeHeadLine.Nodes.Add(nodeMissions)


        NodeMain.ForeColor = Color.White
        nodeMissions.ForeColor = Color.Gray


        ' Rows 0 to AzFTRTargets - 1 are read; with AzFTRTargets at zero the loop is skipped, and
        ' only the headline with its three empty headings is shown.
        For i As Integer = 0 To AzFTRTargets - 1

            Dim EndDate As Date = ConvertDate(Ar_FTRTargets(i, 13))
            Dim cclCheckValue As Integer = CInt(Fix(EndDate.ToOADate()))


            Nodes0 = New TreeNode(UCase(Ar_FTRTargets(i, 10)))
            nodeMissionsC = New TreeNode(Ar_FTRTargets(i, 2))


            ' Entries are bucketed by their end date in column 13, not their start. The value of
            ' BucketIndex is the index of the bucket node: 0 for this session, 1 for the last
            ' session, 2 for older ones.
            If EndDate >= LastEDSessionStarted Then
                BucketIndex = 0

                ' A group node is added only when the name differs from the last name seen in the
                ' same bucket, so only consecutive rows share a group. With names A, A, B, A in
                ' one bucket, the tree gets A (two entries), then B, then A again.
                If UCase(Ar_FTRTargets(i, 10)) <> Mission_ChkNames Then
                    NodeHeadLine.Nodes(BucketIndex).Nodes.Add(Nodes0)
                End If

                ' This is set even when no node was added; Nodes0.Text is already uppercased, so
                ' it compares directly with the next row's UCase value.
                Mission_ChkNames = Nodes0.Text

            End If

            If EndDate >= Player.LastSessionPlayed And EndDate < LastEDSessionStarted Then
                BucketIndex = 1

                If UCase(Ar_FTRTargets(i, 10)) <> Mission_ChkNamesEnd Then
                    NodeHeadLine.Nodes(BucketIndex).Nodes.Add(Nodes0)
                End If

                Mission_ChkNamesEnd = Nodes0.Text

            End If

            If EndDate < Player.LastSessionPlayed Then
                BucketIndex = 2

                If UCase(Ar_FTRTargets(i, 10)) <> Mission_ChkNamesOld Then
                    NodeHeadLine.Nodes(BucketIndex).Nodes.Add(Nodes0)
                End If

                Mission_ChkNamesOld = Nodes0.Text

            End If

            ' Num1 points at the last group node in the bucket: either the one just added or the
            ' one kept from the previous row with the same name. Num2 then points at the entry
            ' just added under it.
            Num1 = NodeHeadLine.Nodes(BucketIndex).GetNodeCount(False) - 1
            NodeHeadLine.Nodes(BucketIndex).Nodes(Num1).Nodes.Add(nodeMissionsC)

            Num2 = NodeHeadLine.Nodes(BucketIndex).Nodes(Num1).GetNodeCount(False) - 1

            Dim MissionDate As Date = ConvertDate(Ar_FTRTargets(i, 12))
            ' Dates are displayed shifted by 1286 years, so a start in 2020 shows as 3306.
            Dim GameDate = MissionDate.AddYears(1286)

            Dim Node4 As New TreeNode(CL_Start & ": " & GameDate)

            Node4.ForeColor = Color.White
            NodeHeadLine.Nodes(BucketIndex).Nodes(Num1).Nodes(Num2).Nodes.Add(Node4)

            MissionDate = ConvertDate(Ar_FTRTargets(i, 13))
            GameDate = MissionDate.AddYears(1286)

            Node4 = New TreeNode(CL_End & ": " & GameDate)
            Node4.ForeColor = Color.White
            NodeHeadLine.Nodes(BucketIndex).Nodes(Num1).Nodes(Num2).Nodes.Add(Node4)

            ' Column 14 is checked before column 15, so a row with both set shows as completed,
            ' and a row with neither shows as failed.
            If Ar_FTRTargets(i, 14) Then
                Node4 = New TreeNode(CL_Status & ": " & MD_VELRELIN_Vars.CL_Completed)
                Node4.ForeColor = Color.DarkGreen
            ElseIf Ar_FTRTargets(i, 15) Then
                Node4 = New TreeNode(CL_Status & ": " & CL_Aborted)
                Node4.ForeColor = Color.DarkSalmon
            Else
                Node4 = New TreeNode(CL_Status & ": " & CL_Failed)
                Node4.ForeColor = Color.DarkRed
            End If

            NodeHeadLine.Nodes(BucketIndex).Nodes(Num1).Nodes(Num2).Nodes.Add(Node4)

            Node4 = New TreeNode(MD_VELRELIN_Vars.CL_StarSystem & ": " & Ar_FTRTargets(i, 3))
            Node4.ForeColor = Color.Yellow
            NodeHeadLine.Nodes(BucketIndex).Nodes(Num1).Nodes(Num2).Nodes.Add(Node4)

            Node4 = New TreeNode(CL_Location & ": " & Ar_FTRTargets(i, 4))
            Node4.ForeColor = Color.Yellow

            NodeHeadLine.Nodes(BucketIndex).Nodes(Num1).Nodes(Num2).Nodes.Add(Node4)

            ' Empty influence, reputation and reward cells show "---" in light gray instead of a
            ' value in lime green.
            If Ar_FTRTargets(i, 6) = "" Then
                Node4 = New TreeNode(CL_Influence & ": ---")
                Node4.ForeColor = Color.LightGray
            Else
                Node4 = New TreeNode(CL_Influence & ": " & Ar_FTRTargets(i, 6))
                Node4.ForeColor = Color.LimeGreen
            End If

            NodeHeadLine.Nodes(BucketIndex).Nodes(Num1).Nodes(Num2).Nodes.Add(Node4)

            If Ar_FTRTargets(i, 7) = "" Then
                Node4 = New TreeNode(CL_Reputation & ": ---")
                Node4.ForeColor = Color.LightGray
            Else
                Node4 = New TreeNode(CL_Reputation & ": " & Ar_FTRTargets(i, 7))
                Node4.ForeColor = Color.LimeGreen
            End If

            NodeHeadLine.Nodes(BucketIndex).Nodes(Num1).Nodes(Num2).Nodes.Add(Node4)

            If Ar_FTRTargets(i, 16) = "" Then
                Node4 = New TreeNode(CL_Reward & ": ---")
                Node4.ForeColor = Color.LightGray
            Else
                Node4 = New TreeNode(CL_Reward & ": " & Ar_FTRTargets(i, 16))
                Node4.ForeColor = Color.LimeGreen
            End If

            NodeHeadLine.Nodes(BucketIndex).Nodes(Num1).Nodes(Num2).Nodes.Add(Node4)

            ' Pumps pending window messages once per row, so the form keeps responding during long
            ' loops.
            Application.DoEvents()

        Next

        NodeHeadLine.ForeColor = Color.White

        ' The headline is attached only now, after all its children exist, so the view receives
        ' the finished tree in a single add.
        MissionTreeView.Invoke(Sub() MissionTreeView.Nodes.Add(NodeHeadLine))

        MissionTreeView.Invoke(Sub() MissionTreeView.EndUpdate())
        MissionTreeView.Invoke(Sub() MissionTreeView.Visible = True)
        ' After the clear, the headline is the only root node, so index 0 selects it, and
        ' expanding it reveals the three headings.
        MissionTreeView.Invoke(Sub() MissionTreeView.SelectedNode = MissionTreeView.Nodes(0))
        MissionTreeView.Invoke(Sub() MissionTreeView.SelectedNode.Expand)
        PIC_Wait.Invoke(Sub() PIC_Wait.Visible = False)

    End Sub

End Class
