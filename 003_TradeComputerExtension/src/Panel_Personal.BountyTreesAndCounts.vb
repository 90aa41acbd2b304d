' Builds the bounty history tree shown in BountyTreeView in two groupings, by target and by star
' system, and supplies the per-period counts used in its headers. Each Show_ method first runs its
' filter, then reads the rows of Ar_FTRBountyTargets or Ar_FTRBountySystems. It places each row
' under one of three period nodes split at Player.LastSessionPlayed and LastEDSessionStarted, and
' hangs five detail lines under it. The three GetCount functions scan Ar_HistoryBounty with the
' same period boundaries to label those period nodes. Every change to the live control goes
' through Invoke, which runs it on the thread that owns the control.
Imports System.Data.SQLite
Imports System.Drawing.Drawing2D
Imports System.Math
Imports System.Media
Imports System.Drawing.Imaging
Imports Microsoft.VisualBasic.FileIO
Imports Newtonsoft

Partial Public Class Panel_Personal
    Inherits System.Windows.Forms.Form

    'Bounty treeview
    '*****************************************************************************************
    Sub Show_BountyTreeTargets()
        ' Runs the target filter before the tree is rebuilt; everything below reads
        ' Ar_FTRBountyTargets and AzFTRBountyTargets.
        Filter_BountyTargets()
        ' BeginUpdate suspends repainting until the matching EndUpdate at the end of the method,
        ' so clearing and refilling shows as a single redraw.
        BountyTreeView.Invoke(Sub() BountyTreeView.BeginUpdate())
        BountyTreeView.Invoke(Sub() BountyTreeView.Nodes.Clear())

        Dim factionnode As TreeNode
        Dim node04 As TreeNode

        Dim CountHigh As Integer = 0
        Dim CountLow As Integer = 0
        Dim CountSession As Integer
        Dim StoredBounty As Integer
        Dim Oldfaction As String = ""
        Dim OldSystem As String = ""
        Dim OldTarget As String = ""
        Dim LastSessionfaction As TreeNode
        Dim LastSessionBountyTreeViewNode As TreeNode
        Dim SessionStartedDate As Date
        Dim factionBountyNode As TreeNode
        Dim factionBountyIndex As Integer = 0
        Dim fBounty As String = ""
        Dim BTV_Bounty As TreeNode
        SessionStartedDate = DateTime.UtcNow
        Dim SessionSince As Integer = CInt(Fix(SessionStartedDate.ToOADate))
        fBounty = MD_VELRELIN_Functions.CheckLang("BOUNTIES")
        CountLow = GetCountBountyRecent("TARGETS")
        ' The root is built detached and only added to the TreeView after the loop, so the many
        ' inserts below touch no live control.
        BTV_Bounty = New TreeNode(fBounty)
        CountSession = GetCountBountySession("TARGETS")
        LastSessionfaction = New TreeNode(CL_Session & ": " & CountSession)
        CountSession = GetCountBountyLastSession("TARGETS")
        LastSessionBountyTreeViewNode = New TreeNode(MD_VELRELIN_Functions.CheckLang("LAST SESSION") & ": " & CountSession)
        ' The older bucket's figure comes from GetCountBountyRecent, which counts entries dated
        ' before Player.LastSessionPlayed.
        factionBountyNode = New TreeNode(CL_Last & ": " & CountLow)
        ' The add order fixes the indexes the loop relies on: Nodes(0) is the current session,
        ' Nodes(1) the last session and Nodes(2) everything older.
        BTV_Bounty.Nodes.Add(LastSessionfaction)
        BTV_Bounty.Nodes.Add(LastSessionBountyTreeViewNode)
        BTV_Bounty.Nodes.Add(factionBountyNode)
        LastSessionfaction.ForeColor = Color.White
        factionBountyNode.ForeColor = Color.Gray

        Dim BountyDate As Date
        Dim TargetBountySince As Integer

        ' Rows here run from 0 to Az minus 1. Column 7 is an OLE Automation date, 2 the leaf
        ' label, 4 the grouping name, 3 the killed entry, 5 the reward and 6 a row index into
        ' Ar_DBStars.
        For Red As Integer = 0 To AzFTRBountyTargets - 1
            BountyDate = DateTime.FromOADate(Ar_FTRBountyTargets(Red, 7))
            TargetBountySince = CInt(Fix(BountyDate.ToOADate))
            factionnode = New TreeNode(Ar_FTRBountyTargets(Red, 2))
            node04 = New TreeNode(Ar_FTRBountyTargets(Red, 4))

            ' Periods are: from LastEDSessionStarted on is index 0, from LastSessionPlayed up to
            ' LastEDSessionStarted is index 1, and before LastSessionPlayed is index 2.
            If BountyDate >= MD_VELRELIN_Vars.LastEDSessionStarted Then
                factionBountyIndex = 0
                ' The current session keeps its own previous-name tracker. Last session uses
                ' OldSystem and older uses OldTarget.
                If UCase(Ar_FTRBountyTargets(Red, 4)) <> Oldfaction Then BTV_Bounty.Nodes(factionBountyIndex).Nodes.Add(node04)
                ' Only the previous name within the same period is compared, ignoring case.
                ' Consecutive rows with the same column 4 text therefore share one group node,
                ' while a name that returns after a different one starts a new group. For example,
                ' names A, a, B, A give three groups: A with two rows, then B, then A.
                Oldfaction = UCase(node04.Text)
            End If

            ' The three tests cover each date exactly once only while LastSessionPlayed is not
            ' later than LastEDSessionStarted; when more than one test matches, the last one to
            ' run sets factionBountyIndex.
            If BountyDate >= MD_VELRELIN_Vars.Player.LastSessionPlayed And BountyDate < MD_VELRELIN_Vars.LastEDSessionStarted Then
                factionBountyIndex = 1
                If UCase(Ar_FTRBountyTargets(Red, 4)) <> OldSystem Then BTV_Bounty.Nodes(factionBountyIndex).Nodes.Add(node04)
                OldSystem = UCase(node04.Text)
            End If

            If BountyDate < MD_VELRELIN_Vars.Player.LastSessionPlayed Then
                factionBountyIndex = 2
                If UCase(Ar_FTRBountyTargets(Red, 4)) <> OldTarget Then BTV_Bounty.Nodes(factionBountyIndex).Nodes.Add(node04)
                OldTarget = UCase(node04.Text)
            End If

            ' GetNodeCount(False) counts direct children only, so count minus one is the last
            ' group under this period, either just added or reused from the previous row; with
            ' three groups it gives index 2.
            StoredBounty = BTV_Bounty.Nodes(factionBountyIndex).GetNodeCount(False) - 1
            BTV_Bounty.Nodes(factionBountyIndex).Nodes(StoredBounty).Nodes.Add(factionnode)
            ' CountHigh is likewise the index of the leaf just added, so the five detail lines
            ' below attach to this row's own node rather than an earlier one.
            CountHigh = BTV_Bounty.Nodes(factionBountyIndex).Nodes(StoredBounty).GetNodeCount(False) - 1

            ' Column 6 selects a row of Ar_DBStars, whose column 2 supplies the star system name
            ' shown here.
            Dim TargetBountyNode As TreeNode = New TreeNode(MD_VELRELIN_Vars.CL_StarSystem & ": " & MD_VELRELIN_Vars.Ar_DBStars(Ar_FTRBountyTargets(Red, 6), 2)) With {.ForeColor = Color.LightSteelBlue}
            BTV_Bounty.Nodes(factionBountyIndex).Nodes(StoredBounty).Nodes(CountHigh).Nodes.Add(TargetBountyNode) ' Target system

            TargetBountyNode = New TreeNode(MD_VELRELIN_Functions.CheckLang("KILLED") & ": " & Ar_FTRBountyTargets(Red, 3)) With {.ForeColor = Color.Salmon}
            BTV_Bounty.Nodes(factionBountyIndex).Nodes(StoredBounty).Nodes(CountHigh).Nodes.Add(TargetBountyNode) ' Target

            ' The date is re-read from column 7 because BountyDate is reused. AddYears(1286)
            ' shifts only the displayed value, so 2021-03-15 shows as 3307-03-15, while the period
            ' tests above used the unshifted date.
            BountyDate = DateTime.FromOADate(Ar_FTRBountyTargets(Red, 7))
            BountyDate = BountyDate.AddYears(1286)
            TargetBountyNode = New TreeNode(MD_VELRELIN_Vars.CL_Completed & ": " & BountyDate) With {.ForeColor = Color.LightGray}
            BTV_Bounty.Nodes(factionBountyIndex).Nodes(StoredBounty).Nodes(CountHigh).Nodes.Add(TargetBountyNode)

            TargetBountyNode = New TreeNode(MD_VELRELIN_Vars.CL_Faction & ": " & Ar_FTRBountyTargets(Red, 2)) With {.ForeColor = Color.Yellow}
            BTV_Bounty.Nodes(factionBountyIndex).Nodes(StoredBounty).Nodes(CountHigh).Nodes.Add(TargetBountyNode)

            ' CDec and then Format with #,##0 give a rounded, grouped whole number; for example
            ' 1234567.6 shows as 1,234,568, using the current culture's separators.
            TargetBountyNode = New TreeNode(CL_Reward & ": " & Format(CDec(Ar_FTRBountyTargets(Red, 5)), "#,##0") & " CR.") With {.ForeColor = Color.Gold}
            BTV_Bounty.Nodes(factionBountyIndex).Nodes(StoredBounty).Nodes(CountHigh).Nodes.Add(TargetBountyNode)

        Next
        BTV_Bounty.ForeColor = Color.White
        ' Adding the finished root in one call, followed by EndUpdate, repaints the tree once.
        Me.BountyTreeView.Invoke(Sub() Me.BountyTreeView.Nodes.Add(BTV_Bounty))
        Me.BountyTreeView.Invoke(Sub() Me.BountyTreeView.EndUpdate())
        Me.BountyTreeView.Invoke(Sub() Me.BountyTreeView.Visible = True)
        ' Selecting the root and expanding it shows the three period nodes with their counts; the
        ' wait picture is hidden only after that.
        Me.BountyTreeView.Invoke(Sub() Me.BountyTreeView.SelectedNode = Me.BountyTreeView.Nodes.Item(0))
        Me.BountyTreeView.Invoke(Sub() Me.BountyTreeView.SelectedNode.Expand())
        Me.PIC_Wait.Invoke(Sub() Me.PIC_Wait.Visible = False)
    End Sub

    'System bounty treeview
    Sub Show_BountyTreeSystems()
        ' Same build as the target tree, but it reads Ar_FTRBountySystems after the system filter
        ' and groups by star system instead of by column 4.
        Filter_BountySystems()

        BountyTreeView.Invoke(Sub() BountyTreeView.BeginUpdate())
        BountyTreeView.Invoke(Sub() BountyTreeView.Nodes.Clear())

        Dim systemnode As TreeNode
        Dim StarSystemnode As TreeNode
        Dim node04 As TreeNode

        Dim CountHigh As Integer = 0
        Dim CountLow As Integer = 0
        Dim CountSession As Integer
        Dim StoredBounty As Integer
        Dim OldSystem As String = ""
        Dim OldBodyName As String = ""
        Dim OldStarName As String = ""
        Dim LastSessionsystem As TreeNode
        Dim LastSessionBountyTreeViewNode As TreeNode
        Dim SessionStartedDate As Date
        Dim SystemBountyNode As TreeNode
        Dim SystemBountyIndex As Integer = 0
        Dim fBounty As String = ""
        Dim BTV_Bounty As TreeNode
        SessionStartedDate = DateTime.UtcNow
        Dim SessionSince As Integer = CInt(Fix(SessionStartedDate.ToOADate))
        fBounty = MD_VELRELIN_Functions.CheckLang("BOUNTIES")
        CountLow = GetCountBountyRecent("SYSTEMS")
        BTV_Bounty = New TreeNode(fBounty)
        CountSession = GetCountBountySession("SYSTEMS")
        LastSessionsystem = New TreeNode(CL_Session & ": " & CountSession)
        CountSession = GetCountBountyLastSession("SYSTEMS")
        LastSessionBountyTreeViewNode = New TreeNode(MD_VELRELIN_Functions.CheckLang("LAST SESSION") & ": " & CountSession)
        SystemBountyNode = New TreeNode(CL_Last & ": " & CountLow)
        BTV_Bounty.Nodes.Add(LastSessionsystem)
        BTV_Bounty.Nodes.Add(LastSessionBountyTreeViewNode)
        BTV_Bounty.Nodes.Add(SystemBountyNode)
        LastSessionsystem.ForeColor = Color.White
        SystemBountyNode.ForeColor = Color.Gray

        Dim BountyDate As Date
        Dim targetBountySince As Integer

        For Red As Integer = 0 To AzFTRBountySystems - 1
            ' Lets pending window messages be processed once per row while the loop runs.
            Application.DoEvents()

            BountyDate = DateTime.FromOADate(Ar_FTRBountySystems(Red, 7))
            targetBountySince = CInt(Fix(BountyDate.ToOADate))

            systemnode = New TreeNode(MD_VELRELIN_Vars.Ar_DBStars(Ar_FTRBountySystems(Red, 6), 2))
            node04 = New TreeNode(Ar_FTRBountySystems(Red, 4))

            If BountyDate >= MD_VELRELIN_Vars.LastEDSessionStarted Then
                SystemBountyIndex = 0
                ' The current session keeps its own previous-name tracker. Last session uses
                ' OldBodyName and older uses OldStarName.
                If MD_VELRELIN_Vars.Ar_DBStars(Ar_FTRBountySystems(Red, 6), 2) <> OldSystem Then BTV_Bounty.Nodes(SystemBountyIndex).Nodes.Add(systemnode)
                ' Unlike the target tree, names are compared exactly, with no UCase, so system
                ' names differing only in case form separate groups; as there, only consecutive
                ' rows of the same system share a node.
                OldSystem = systemnode.Text
            End If

            If BountyDate >= MD_VELRELIN_Vars.Player.LastSessionPlayed And BountyDate < MD_VELRELIN_Vars.LastEDSessionStarted Then
                SystemBountyIndex = 1
                If MD_VELRELIN_Vars.Ar_DBStars(Ar_FTRBountySystems(Red, 6), 2) <> OldBodyName Then BTV_Bounty.Nodes(SystemBountyIndex).Nodes.Add(systemnode)
                OldBodyName = systemnode.Text
            End If

            If BountyDate < MD_VELRELIN_Vars.Player.LastSessionPlayed Then
                SystemBountyIndex = 2
                If MD_VELRELIN_Vars.Ar_DBStars(Ar_FTRBountySystems(Red, 6), 2) <> OldStarName Then BTV_Bounty.Nodes(SystemBountyIndex).Nodes.Add(systemnode)
                OldStarName = systemnode.Text
            End If

            StoredBounty = BTV_Bounty.Nodes(SystemBountyIndex).GetNodeCount(False) - 1
            ' Here column 4 is the second level under the system group, which reverses the target
            ' tree, where column 4 groups and column 2 is the leaf.
            BTV_Bounty.Nodes(SystemBountyIndex).Nodes(StoredBounty).Nodes.Add(node04)
            CountHigh = BTV_Bounty.Nodes(SystemBountyIndex).Nodes(StoredBounty).GetNodeCount(False) - 1

            StarSystemnode = New TreeNode(MD_VELRELIN_Vars.CL_StarSystem & ": " & MD_VELRELIN_Vars.Ar_DBStars(Ar_FTRBountySystems(Red, 6), 2)) With {.ForeColor = Color.LightSteelBlue}
            BTV_Bounty.Nodes(SystemBountyIndex).Nodes(StoredBounty).Nodes(CountHigh).Nodes.Add(StarSystemnode) ' System

            StarSystemnode = New TreeNode(MD_VELRELIN_Functions.CheckLang("KILLED") & ": " & Ar_FTRBountySystems(Red, 3)) With {.ForeColor = Color.Salmon}
            BTV_Bounty.Nodes(SystemBountyIndex).Nodes(StoredBounty).Nodes(CountHigh).Nodes.Add(StarSystemnode) ' Target

            BountyDate = DateTime.FromOADate(Ar_FTRBountySystems(Red, 7))
            ' Same display-only shift of 1286 years as in the target tree; the period tests used
            ' the stored date.
            BountyDate = BountyDate.AddYears(1286)
            StarSystemnode = New TreeNode(MD_VELRELIN_Vars.CL_Completed & ": " & BountyDate) With {.ForeColor = Color.LightGray}
            BTV_Bounty.Nodes(SystemBountyIndex).Nodes(StoredBounty).Nodes(CountHigh).Nodes.Add(StarSystemnode)

            StarSystemnode = New TreeNode(MD_VELRELIN_Vars.CL_Faction & ": " & Ar_FTRBountySystems(Red, 2)) With {.ForeColor = Color.Yellow}
            BTV_Bounty.Nodes(SystemBountyIndex).Nodes(StoredBounty).Nodes(CountHigh).Nodes.Add(StarSystemnode)

            StarSystemnode = New TreeNode(CL_Reward & ": " & Format(CDec(Ar_FTRBountySystems(Red, 5)), "#,##0") & " CR.") With {.ForeColor = Color.Gold}
            BTV_Bounty.Nodes(SystemBountyIndex).Nodes(StoredBounty).Nodes(CountHigh).Nodes.Add(StarSystemnode)
        Next
        BTV_Bounty.ForeColor = Color.White
        BountyTreeView.Invoke(Sub() BountyTreeView.Nodes.Add(BTV_Bounty))
        BountyTreeView.Invoke(Sub() BountyTreeView.EndUpdate())
        BountyTreeView.Invoke(Sub() BountyTreeView.Visible = True)
        BountyTreeView.Invoke(Sub() BountyTreeView.SelectedNode = BountyTreeView.Nodes.Item(0))
        BountyTreeView.Invoke(Sub() BountyTreeView.SelectedNode.Expand())
        PIC_Wait.Invoke(Sub() PIC_Wait.Visible = False)
    End Sub

    ''' <summary>
    ''' Counts Ar_HistoryBounty entries dated at or after LastEDSessionStarted, the figure on the
    ''' Session node. The scan runs 1 To AzHistoryBounty inclusive, so that array is treated as
    ''' 1-based. Each Type adds its own column checks: FACTIONS needs column 2, TARGETS needs
    ''' columns 2 and 4 non-empty, and SYSTEMS needs column 2 non-empty and column 6 not 0. Any
    ''' other Type string returns 0.
    ''' </summary>
    Function GetCountBountySession(Type As String) As Integer
        GetCountBountySession = 0
        Dim SessionRecentDate As Date
        For Red = 1 To AzHistoryBounty
            SessionRecentDate = DateTime.FromOADate(Ar_HistoryBounty(Red, 7))
            Dim SessionRecent As Integer = CInt(Fix(SessionRecentDate.ToOADate))
            If Type = "FACTIONS" Then
                If SessionRecentDate >= LastEDSessionStarted And Ar_HistoryBounty(Red, 2) <> "" Then
                    GetCountBountySession += 1
                End If
            End If
            ' VB And does not short-circuit, so every column check in these conditions is
            ' evaluated for every row, whatever Type is.
            If Type = "TARGETS" And Ar_HistoryBounty(Red, 2) <> "" And Ar_HistoryBounty(Red, 4) <> "" Then
                If SessionRecentDate >= LastEDSessionStarted Then GetCountBountySession += 1
            End If
            If Type = "SYSTEMS" And Ar_HistoryBounty(Red, 2) <> "" And Ar_HistoryBounty(Red, 6) <> 0 Then
                If SessionRecentDate >= LastEDSessionStarted Then GetCountBountySession += 1
            End If
        Next
    End Function

    ''' <summary>
    ''' Counts entries from Player.LastSessionPlayed up to but not including LastEDSessionStarted,
    ''' the Last session node's figure. An entry dated exactly at LastEDSessionStarted is counted by
    ''' GetCountBountySession instead.
    ''' </summary>
    Function GetCountBountyLastSession(Type As String) As Integer
        GetCountBountyLastSession = 0
        Dim SessionRecentDate As Date
        For Red = 1 To AzHistoryBounty
            SessionRecentDate = DateTime.FromOADate(Ar_HistoryBounty(Red, 7))
            If Type = "FACTIONS" Then
                If SessionRecentDate >= MD_VELRELIN_Vars.Player.LastSessionPlayed And SessionRecentDate < MD_VELRELIN_Vars.LastEDSessionStarted And Ar_HistoryBounty(Red, 2) <> "" Then
                    GetCountBountyLastSession += 1
                End If
            End If
            If Type = "TARGETS" And Ar_HistoryBounty(Red, 2) <> "" And Ar_HistoryBounty(Red, 4) <> "" Then
                If SessionRecentDate >= MD_VELRELIN_Vars.Player.LastSessionPlayed And SessionRecentDate < LastEDSessionStarted Then
                    GetCountBountyLastSession += 1
                End If
            End If
            If Type = "SYSTEMS" And Ar_HistoryBounty(Red, 2) <> "" And Ar_HistoryBounty(Red, 6) <> 0 Then
                If SessionRecentDate >= MD_VELRELIN_Vars.Player.LastSessionPlayed And SessionRecentDate < LastEDSessionStarted Then
                    GetCountBountyLastSession += 1
                End If
            End If
        Next
    End Function

    ''' <summary>
    ''' Counts only entries dated strictly before Player.LastSessionPlayed, the oldest bucket, shown
    ''' under CL_Last. The column checks per Type match the other two functions, so with ordered
    ''' boundaries each qualifying entry falls into exactly one of the three counts.
    ''' </summary>
    Function GetCountBountyRecent(Type As String) As Integer
        GetCountBountyRecent = 0
        Dim SessionRecentDate As Date
        For Red = 1 To AzHistoryBounty
            SessionRecentDate = DateTime.FromOADate(Ar_HistoryBounty(Red, 7))
            If Type = "FACTIONS" Then
                If SessionRecentDate < MD_VELRELIN_Vars.Player.LastSessionPlayed And Ar_HistoryBounty(Red, 2) <> "" Then
                    GetCountBountyRecent += 1
                End If
            End If
            If Type = "TARGETS" And Ar_HistoryBounty(Red, 2) <> "" And Ar_HistoryBounty(Red, 4) <> "" Then
                If SessionRecentDate < MD_VELRELIN_Vars.Player.LastSessionPlayed Then
                    GetCountBountyRecent += 1
                End If
            End If
            If Type = "SYSTEMS" And Ar_HistoryBounty(Red, 2) <> "" And Ar_HistoryBounty(Red, 6) <> 0 Then
                If SessionRecentDate < MD_VELRELIN_Vars.Player.LastSessionPlayed Then
                    GetCountBountyRecent += 1
                End If
            End If
        Next
    End Function

End Class
