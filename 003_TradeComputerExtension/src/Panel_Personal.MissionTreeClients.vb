' Builds the client-mission tree in MissionTreeView from the first AzFTRClients rows of
' Ar_FTRClients, while PIC_Wait is visible. Under one root, three bucket nodes sort each row by
' its end date (column 19), checked against LastEDSessionStarted and Player.LastSessionPlayed:
' current session, last session and older. Inside a bucket, a row goes under a node for column 5,
' then gets its own node for column 2, which holds the detail leaves. The whole tree is built
' off-screen and attached once; every control change goes through Invoke, so the UI thread makes
' it.
Partial Public Class Panel_Personal
    Inherits System.Windows.Forms.Form

#Region "Functions"
    Public Sub Show_MissionTreeClients()
        PIC_Wait.Invoke(Sub() PIC_Wait.Visible = True)
        ' Runs before any row of Ar_FTRClients or AzFTRClients is read.
        Filter_MissionsClients()
        ' Paired with EndUpdate at the end, so the tree is not repainted while it is cleared and
        ' rebuilt.
        MissionTreeView.Invoke(Sub() MissionTreeView.BeginUpdate())
        MissionTreeView.Invoke(Sub() MissionTreeView.Nodes.Clear())
        '------------------------------------------------------------------------
        Dim TX_LOC As String
        Dim TX_CT As String
        Dim tnz As TreeNode
        Dim Fleet As TreeNode
        Dim Ship As TreeNode
        Dim SubSystem As TreeNode
        Dim Absolute As TreeNode
        Dim A As Integer
        Dim D As Integer
        Dim DIV As String = ""
        Dim DIV2 As String = ""
        Dim DIV3 As String = ""
        Dim SS As Integer
        Dim SH As Integer
        Dim RootNode As TreeNode
        Dim Count_CT As Integer
        Dim Count_LOC As Integer
        Dim ALoc As String
        Dim TX_DATE As String
        Dim Days As Integer
        Dim dateb As DateTime
        Dim val As Integer
        Dim n As Integer
        Dim Index As Integer
        '------------------------------------------------------------------------
        val = 0
        Index = 0
        TX_DATE = ""
        dateb = DateTime.UtcNow
        Days = CInt(Fix(dateb.ToOADate()))
        TX_CT = CL_Clients
        Count_LOC = GetCountMissionRecent("CLIENTS")
        RootNode = New TreeNode(TX_CT)
        ' Count_CT is reused: each count goes into its label before the next call overwrites it.
        Count_CT = GetCountMissionSession("CLIENTS")
        SubSystem = New TreeNode(CL_Session & ": " & Count_CT)
        Count_CT = GetCountMissionLastSession("CLIENTS")
        tnz = New TreeNode(CheckLang("LAST SESSION") & ": " & Count_CT)
        Absolute = New TreeNode(CL_Last & ": " & Count_LOC)
        ' The order of adding fixes the bucket indexes that val uses below: 0 is the session, 1
        ' the last session and 2 the older node.
        RootNode.Nodes.Add(SubSystem)
        RootNode.Nodes.Add(tnz)
        RootNode.Nodes.Add(Absolute)
        SubSystem.ForeColor = Color.White
        Absolute.ForeColor = Color.Gray
        ' With zero rows, the root keeps only the three empty bucket nodes.
        For n = 0 To AzFTRClients - 1 Step 1
            dateb = ConvertDate(Ar_FTRClients(n, 19))
            Days = CInt(Fix(dateb.ToOADate()))
            Ship = New TreeNode(Ar_FTRClients(n, 5))
            Fleet = New TreeNode(Ar_FTRClients(n, 2))
            ' The three tests are separate Ifs. When LastSessionPlayed is at or before
            ' LastEDSessionStarted, each date matches exactly one of them.
            If dateb >= LastEDSessionStarted Then '--- Current Session
                val = 0
                ' A new group node is made only when the column-5 text differs from the last row
                ' placed in this bucket, or when the bucket is empty. Only adjacent rows share a
                ' node: texts X, X, Y, X give the nodes X (two children), Y and X.
                If Not Ship.Text = DIV OrElse RootNode.Nodes(val).Nodes.Count = 0 Then RootNode.Nodes(val).Nodes.Add(Ship)
                DIV = Ship.Text
            End If
            If dateb >= Player.LastSessionPlayed And dateb < LastEDSessionStarted Then '--- Last Session
                val = 1
                If Not Ship.Text = DIV2 OrElse RootNode.Nodes(val).Nodes.Count = 0 Then RootNode.Nodes(val).Nodes.Add(Ship)
                DIV2 = Ship.Text
            End If
            If dateb < Player.LastSessionPlayed Then '--- Older
                val = 2
                If Not Ship.Text = DIV3 OrElse RootNode.Nodes(val).Nodes.Count = 0 Then RootNode.Nodes(val).Nodes.Add(Ship)
                DIV3 = Ship.Text
            End If
            ' A is the index of the bucket's last group node, whether it was just added or reused.
            ' The column-2 node goes under it, and D indexes that new node, which gets all the
            ' leaves below.
            A = RootNode.Nodes(val).GetNodeCount(False) - 1
            RootNode.Nodes(val).Nodes(A).Nodes.Add(Fleet)
            D = RootNode.Nodes(val).Nodes(A).GetNodeCount(False) - 1
            'Start
            dateb = ConvertDate(Ar_FTRClients(n, 18))
            ' Only the shown dates are moved forward 1286 years, so a converted date in 2017 shows
            ' as 3303. The bucket choice above used the unshifted end date.
            dateb = dateb.AddYears(1286)
            Fleet = New TreeNode(CL_Start & ": " & dateb)
            Fleet.ForeColor = Color.White
            RootNode.Nodes(val).Nodes(A).Nodes(D).Nodes.Add(Fleet)
            'End
            dateb = ConvertDate(Ar_FTRClients(n, 19))
            dateb = dateb.AddYears(1286)
            Fleet = New TreeNode(CL_End & ": " & dateb)
            Fleet.ForeColor = Color.White
            RootNode.Nodes(val).Nodes(A).Nodes(D).Nodes.Add(Fleet)
            'Status
            If Ar_FTRClients(n, 20) Then
                Fleet = New TreeNode(CL_Status & ": " & CL_Completed)
                Fleet.ForeColor = Color.DarkGreen
            ElseIf Ar_FTRClients(n, 21) Then
                Fleet = New TreeNode(CL_Status & ": " & CL_Aborted)
                Fleet.ForeColor = Color.DarkSalmon
            Else
                Fleet = New TreeNode(CL_Status & ": " & CL_Failed)
                Fleet.ForeColor = Color.DarkRed
            End If
            RootNode.Nodes(val).Nodes(A).Nodes(D).Nodes.Add(Fleet)
            'Star system
            Fleet = New TreeNode(CL_StarSystem & ": " & Ar_FTRClients(n, 3))
            Fleet.ForeColor = Color.Yellow
            RootNode.Nodes(val).Nodes(A).Nodes(D).Nodes.Add(Fleet)
            'Station
            Fleet = New TreeNode(CL_Location & ": " & Ar_FTRClients(n, 4))
            Fleet.ForeColor = Color.Yellow
            RootNode.Nodes(val).Nodes(A).Nodes(D).Nodes.Add(Fleet)
            'INFLUENCE
            If Ar_FTRClients(n, 6) = "" Then
                Fleet = New TreeNode(CL_Influence & ": ---")
                Fleet.ForeColor = Color.LightGray
            Else
                Fleet = New TreeNode(CL_Influence & ": " & Ar_FTRClients(n, 6))
                Fleet.ForeColor = Color.LimeGreen
            End If
            RootNode.Nodes(val).Nodes(A).Nodes(D).Nodes.Add(Fleet)
            'REPUTATION
            If Ar_FTRClients(n, 7) = "" Then
                Fleet = New TreeNode(CL_Reputation & ": ---")
                Fleet.ForeColor = Color.LightGray
            Else
                Fleet = New TreeNode(CL_Reputation & ": " & Ar_FTRClients(n, 7))
                Fleet.ForeColor = Color.LimeGreen
            End If
            RootNode.Nodes(val).Nodes(A).Nodes(D).Nodes.Add(Fleet)
            'REWARD
            If Ar_FTRClients(n, 22) = "" Then
                Fleet = New TreeNode(CL_Reward & ": ---")
                Fleet.ForeColor = Color.LightGray
            Else
                Fleet = New TreeNode(CL_Reward & ": " & Ar_FTRClients(n, 22))
                Fleet.ForeColor = Color.LimeGreen
            End If
            RootNode.Nodes(val).Nodes(A).Nodes(D).Nodes.Add(Fleet)
            'CARGO
            If Ar_FTRClients(n, 9) <> 0 Then
                Fleet = New TreeNode(CL_Cargo & ": " & Ar_FTRClients(n, 9) & " " & CL_Units & " " & Ar_FTRClients(n, 8))
                Fleet.ForeColor = Color.LightSteelBlue
                RootNode.Nodes(val).Nodes(A).Nodes(D).Nodes.Add(Fleet)
            End If
            'KILL MISSIONS
            If Ar_FTRClients(n, 13) <> 0 Then
                Fleet = New TreeNode(CL_Target & ": " & Ar_FTRClients(n, 10) & " (" & Ar_FTRClients(n, 11) & "/" & Ar_FTRClients(n, 12) & ")")
                Fleet.ForeColor = Color.LightSteelBlue
                RootNode.Nodes(val).Nodes(A).Nodes(D).Nodes.Add(Fleet)
            End If
            'PASSENGERS
            If Ar_FTRClients(n, 14) <> 0 Then
                ' If both column 15 and 16 are set, two passenger leaves (VIP and Wanted) are
                ' added. The plain leaf appears only when neither is set.
                Dim passbelow As Boolean = False
                If Ar_FTRClients(n, 15) Then
                    Fleet = New TreeNode(CL_Passengers & ": " & Ar_FTRClients(n, 14) & " (" & Ar_FTRClients(n, 17) & "/" & CL_VIP & ")")
                    Fleet.ForeColor = Color.LightSteelBlue
                    RootNode.Nodes(val).Nodes(A).Nodes(D).Nodes.Add(Fleet)
                    passbelow = True
                End If
                If Ar_FTRClients(n, 16) Then
                    Fleet = New TreeNode(CL_Passengers & ": " & Ar_FTRClients(n, 14) & " (" & Ar_FTRClients(n, 17) & "/" & CL_Wanted & ")")
                    Fleet.ForeColor = Color.LightSteelBlue
                    RootNode.Nodes(val).Nodes(A).Nodes(D).Nodes.Add(Fleet)
                    passbelow = True
                End If
                If Not passbelow Then
                    Fleet = New TreeNode(CL_Passengers & ": " & Ar_FTRClients(n, 14) & " (" & Ar_FTRClients(n, 17) & ")")
                    Fleet.ForeColor = Color.LightSteelBlue
                    RootNode.Nodes(val).Nodes(A).Nodes(D).Nodes.Add(Fleet)
                End If
            End If
            ' Handles pending window messages after each row, so the form keeps responding during
            ' a long build.
            Application.DoEvents()
        Next
        RootNode.ForeColor = Color.White
        ' The root is attached only after every child exists. Because the tree was cleared, it
        ' becomes Nodes(0), which is then selected and expanded to show the three buckets before
        ' the wait picture is hidden.
        MissionTreeView.Invoke(Sub() MissionTreeView.Nodes.Add(RootNode))
        MissionTreeView.Invoke(Sub() MissionTreeView.EndUpdate())
        MissionTreeView.Invoke(Sub() MissionTreeView.Visible = True)
        MissionTreeView.Invoke(Sub() MissionTreeView.SelectedNode = MissionTreeView.Nodes.Item(0))
        MissionTreeView.Invoke(Sub() MissionTreeView.SelectedNode.Expand())
        PIC_Wait.Invoke(Sub() PIC_Wait.Visible = False)
    End Sub

#End Region

End Class
