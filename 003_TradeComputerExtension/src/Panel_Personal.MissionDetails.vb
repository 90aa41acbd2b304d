' Builds a detail tree for one mission in MissionTreeView, taking the values from either the
' Ar_Missions table of current missions or the Ar_MissionHistory table of past ones.
' Show_MissionDetails scans the chosen table for the first row whose column 1 equals the requested
' ID. It turns that row's columns into labelled, colour-coded child nodes under a single heading
' node, then adds the finished heading node to the control in one step. The tree edits that clear,
' fill and unfreeze the control go through Invoke so they run on the control's thread. The method
' ends by switching the panel's view buttons so the details button shows as selected.
Partial Public Class Panel_Personal
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' ActiveMission picks the table: True searches Ar_Missions up to AzMissions rows, False
    ''' searches Ar_MissionHistory up to AzMissionHistory rows. An ID that exists only in the other
    ''' table yields a tree with just the heading node.
    ''' </summary>
    Public Sub Show_MissionDetails(ByVal ID As Decimal, ByVal ActiveMission As Boolean)
        ' A negative ID returns without touching the tree or the buttons, so the previous view
        ' stays on screen.
        If ID >= 0 Then
            ' Filter_MissionsClients is called before the rebuild starts, for every non-negative
            ' ID, whether or not a row later matches.
            Filter_MissionsClients()
            ' BeginUpdate suspends repainting until the EndUpdate near the end, so clearing and
            ' refilling does not flicker. The pair must stay balanced or the control stops
            ' redrawing.
            MissionTreeView.Invoke(Sub() MissionTreeView.BeginUpdate())
            MissionTreeView.Invoke(Sub() MissionTreeView.Nodes.Clear())
            ' f stays 0 throughout. Only one mission node is added to MainNode before Exit For, so
            ' MainNode.Nodes.Item(f) always addresses that node and every detail line hangs under
            ' it.
            Dim f As Integer = 0
            Dim FacNode As Windows.Forms.TreeNode
            Dim DefNode As Windows.Forms.TreeNode
            Dim StatNode As Windows.Forms.TreeNode
            ' The heading node is built off-screen and is attached to the control only once it is
            ' fully populated.
            Dim MainNode As New TreeNode(CheckLang("MISSION DETAILS"))
            Dim ConvDate As Date
            If ActiveMission = True Then
                For x = 0 To AzMissions - 1
                    ' DoEvents lets queued window messages be processed during the scan, so the UI
                    ' keeps responding while a long table is searched.
                    Application.DoEvents()
                    ' Only the first row whose ID matches is shown; any duplicate further down the
                    ' table is never reached because of the Exit For below.
                    If Ar_Missions(x, 1) = ID Then
                        DefNode = New TreeNode(Ar_Missions(x, 2))
                        MainNode.Nodes.Add(DefNode)
                        FacNode = New TreeNode(CL_Faction & ": " & Ar_Missions(x, 8))
                        MainNode.Nodes.Item(f).Nodes.Add(FacNode)
                        FacNode.ForeColor = Color.Yellow
                        ConvDate = ConvertDate(Ar_Missions(x, 23))
                        ' Each date from ConvertDate is moved forward by 1286 years before
                        ' display, so a converted value of 1 March 2020 prints as 1 March 3306.
                        ' The history branch applies the same shift.
                        ConvDate = ConvDate.AddYears(1286)
                        StatNode = New TreeNode(CL_Start & ": " & ConvDate)
                        MainNode.Nodes.Item(f).Nodes.Add(StatNode)
                        StatNode.ForeColor = Color.White
                        ConvDate = ConvertDate(Ar_Missions(x, 22))
                        ConvDate = ConvDate.AddYears(1286)
                        StatNode = New TreeNode("EXPIRE: " & ConvDate)
                        MainNode.Nodes.Item(f).Nodes.Add(StatNode)
                        StatNode.ForeColor = Color.White
                        ' ShipDestination.Destination.MissionID is used as a 1-based row number
                        ' into Ar_Missions. Zero or below means there is no destination mission,
                        ' which leaves the status OPEN.
                        If ShipDestination.Destination.MissionID > 0 Then
                            ' Status is ACTIVE when the destination row carries the same ID as
                            ' this row. For example, MissionID 3 compares this row's ID with the
                            ' ID in row 2, and any mismatch gives OPEN.
                            If Ar_Missions(x, 1) = Ar_Missions(ShipDestination.Destination.MissionID - 1, 1) Then
                                StatNode = New TreeNode(CL_Status & ": " & "ACTIVE")
                                MainNode.Nodes.Item(f).Nodes.Add(StatNode)
                                StatNode.ForeColor = Color.DodgerBlue
                            Else
                                StatNode = New TreeNode(CL_Status & ": " & "OPEN")
                                MainNode.Nodes.Item(f).Nodes.Add(StatNode)
                                StatNode.ForeColor = Color.LightBlue
                            End If
                        Else
                            StatNode = New TreeNode(CL_Status & ": " & "OPEN")
                            MainNode.Nodes.Item(f).Nodes.Add(StatNode)
                            StatNode.ForeColor = Color.LightBlue
                        End If

                        StatNode = New TreeNode(CL_StarSystem & ": " & Ar_Missions(x, 4))
                        MainNode.Nodes.Item(f).Nodes.Add(StatNode)
                        StatNode.ForeColor = Color.White
                        StatNode = New TreeNode(CL_Location & ": " & Ar_Missions(x, 6))
                        MainNode.Nodes.Item(f).Nodes.Add(StatNode)
                        StatNode.ForeColor = Color.White
                        StatNode = New TreeNode(CL_Influence & ": " & Ar_Missions(x, 9))
                        MainNode.Nodes.Item(f).Nodes.Add(StatNode)
                        StatNode.ForeColor = Color.LimeGreen
                        StatNode = New TreeNode(CL_Reputation & ": " & Ar_Missions(x, 10))
                        MainNode.Nodes.Item(f).Nodes.Add(StatNode)
                        StatNode.ForeColor = Color.LimeGreen
                        ' A zero in column 12 hides the cargo line. Otherwise the line prints the
                        ' column 12 count, the units label and then column 11.
                        If Ar_Missions(x, 12) <> 0 Then
                            StatNode = New TreeNode(CL_Cargo & ": " & Ar_Missions(x, 12) & " " & CL_Units & " " & Ar_Missions(x, 11))
                            MainNode.Nodes.Item(f).Nodes.Add(StatNode)
                            StatNode.ForeColor = Color.White
                        End If

                        ' A non-zero column 16 turns the target line on, and that value is also
                        ' printed inside the parentheses ahead of columns 14 and 15.
                        If Ar_Missions(x, 16) <> 0 Then
                            StatNode = New TreeNode(CL_Target & ": " & Ar_Missions(x, 13) & " (" & Ar_Missions(x, 16) & " " & Ar_Missions(x, 14) & "/" & Ar_Missions(x, 15) & ")")
                            MainNode.Nodes.Item(f).Nodes.Add(StatNode)
                            StatNode.ForeColor = Color.White
                        End If

                        ' Columns 18 and 19 are tested independently, so a row with both set gets
                        ' two passenger lines, one tagged VIP and one tagged wanted. PassEval adds
                        ' the plain line only when neither flag is set.
                        If Ar_Missions(x, 17) <> 0 Then
                            Dim PassEval As Boolean = False
                            If Ar_Missions(x, 18) Then
                                StatNode = New TreeNode(CL_Passengers & ": " & Ar_Missions(x, 17) & " (" & Ar_Missions(x, 20) & "/" & CL_VIP & ")")
                                MainNode.Nodes.Item(f).Nodes.Add(StatNode)
                                StatNode.ForeColor = Color.White
                                PassEval = True
                            End If
                            If Ar_Missions(x, 19) Then
                                StatNode = New TreeNode(CL_Passengers & ": " & Ar_Missions(x, 17) & " (" & Ar_Missions(x, 20) & "/" & CL_Wanted & ")")
                                MainNode.Nodes.Item(f).Nodes.Add(StatNode)
                                StatNode.ForeColor = Color.White
                                PassEval = True
                            End If
                            If PassEval = False Then
                                StatNode = New TreeNode(CL_Passengers & ": " & Ar_Missions(x, 17) & " (" & Ar_Missions(x, 20) & ")")
                                MainNode.Nodes.Item(f).Nodes.Add(StatNode)
                                StatNode.ForeColor = Color.White
                            End If
                        End If
                        ' Exit For stops the scan at the first match, which keeps MainNode to a
                        ' single child.
                        Exit For
                    End If
                Next
            Else
                ' The same lookup runs against the history table. The node layout mirrors the
                ' active branch but shows an end date, a final outcome and a reward line in place
                ' of the live status.
                For x = 0 To AzMissionHistory - 1
                    Application.DoEvents()
                    If Ar_MissionHistory(x, 1) = ID Then
                        DefNode = New TreeNode(Ar_MissionHistory(x, 2))
                        MainNode.Nodes.Add(DefNode)
                        FacNode = New TreeNode(CL_Faction & ": " & Ar_MissionHistory(x, 8))
                        MainNode.Nodes.Item(f).Nodes.Add(FacNode)
                        FacNode.ForeColor = Color.Yellow
                        ConvDate = ConvertDate(Ar_MissionHistory(x, 23))
                        ConvDate = ConvDate.AddYears(1286)
                        StatNode = New TreeNode(CL_Start & ": " & ConvDate)
                        MainNode.Nodes.Item(f).Nodes.Add(StatNode)
                        StatNode.ForeColor = Color.White
                        ConvDate = ConvertDate(Ar_MissionHistory(x, 22))
                        ConvDate = ConvDate.AddYears(1286)
                        StatNode = New TreeNode(CL_End & ": " & ConvDate)
                        MainNode.Nodes.Item(f).Nodes.Add(StatNode)
                        StatNode.ForeColor = Color.White
                        ' Column 24 takes precedence over column 25: a row flagged both ways shows
                        ' Completed, and a row with neither flag shows Failed.
                        If Ar_MissionHistory(x, 24) Then
                            StatNode = New TreeNode(CL_Status & ": " & CL_Completed)
                            MainNode.Nodes.Item(f).Nodes.Add(StatNode)
                            StatNode.ForeColor = Color.DarkGreen
                        ElseIf Ar_MissionHistory(x, 25) Then
                            StatNode = New TreeNode(CL_Status & ": " & CL_Aborted)
                            MainNode.Nodes.Item(f).Nodes.Add(StatNode)
                            StatNode.ForeColor = Color.DarkSalmon
                        Else
                            StatNode = New TreeNode(CL_Status & ": " & CL_Failed)
                            MainNode.Nodes.Item(f).Nodes.Add(StatNode)
                            StatNode.ForeColor = Color.DarkRed
                        End If


                        StatNode = New TreeNode(CL_StarSystem & ": " & Ar_MissionHistory(x, 4))
                        MainNode.Nodes.Item(f).Nodes.Add(StatNode)
                        StatNode.ForeColor = Color.White
                        StatNode = New TreeNode(CL_Location & ": " & Ar_MissionHistory(x, 6))
                        MainNode.Nodes.Item(f).Nodes.Add(StatNode)
                        StatNode.ForeColor = Color.White
                        StatNode = New TreeNode(CL_Influence & ": " & Ar_MissionHistory(x, 9))
                        MainNode.Nodes.Item(f).Nodes.Add(StatNode)
                        StatNode.ForeColor = Color.LimeGreen
                        StatNode = New TreeNode(CL_Reputation & ": " & Ar_MissionHistory(x, 10))
                        MainNode.Nodes.Item(f).Nodes.Add(StatNode)
                        StatNode.ForeColor = Color.LimeGreen
                        ' An empty reward column is shown as a dash, so the Reward line is always
                        ' present in history details.
                        If Ar_MissionHistory(x, 26) = "" Then
                            StatNode = New TreeNode(CL_Reward & ": " & "-")
                        Else
                            StatNode = New TreeNode(CL_Reward & ": " & Ar_MissionHistory(x, 26))
                        End If

                        MainNode.Nodes.Item(f).Nodes.Add(StatNode)
                        StatNode.ForeColor = Color.LimeGreen
                        If Ar_MissionHistory(x, 12) <> 0 Then
                            StatNode = New TreeNode(CL_Cargo & ": " & Ar_MissionHistory(x, 12) & " " & CL_Units & " " & Ar_MissionHistory(x, 11))
                            MainNode.Nodes.Item(f).Nodes.Add(StatNode)
                            StatNode.ForeColor = Color.White
                        End If

                        ' Here the parentheses hold only columns 14 and 15. Column 16 decides
                        ' whether the line appears but, unlike in the active branch, is not
                        ' printed.
                        If Ar_MissionHistory(x, 16) <> 0 Then
                            StatNode = New TreeNode(CL_Target & ": " & Ar_MissionHistory(x, 13) & " (" & Ar_MissionHistory(x, 14) & "/" & Ar_MissionHistory(x, 15) & ")")
                            MainNode.Nodes.Item(f).Nodes.Add(StatNode)
                            StatNode.ForeColor = Color.White
                        End If

                        ' The same passenger rules as the active branch apply: each set flag adds
                        ' its own tagged line, and the plain line appears only when neither is
                        ' set.
                        If Ar_MissionHistory(x, 17) <> 0 Then
                            Dim PassEval As Boolean = False
                            If Ar_MissionHistory(x, 18) Then
                                StatNode = New TreeNode(CL_Passengers & ": " & Ar_MissionHistory(x, 17) & " (" & Ar_MissionHistory(x, 20) & "/" & CL_VIP & ")")
                                MainNode.Nodes.Item(f).Nodes.Add(StatNode)
                                StatNode.ForeColor = Color.White
                                PassEval = True
                            End If
                            If Ar_MissionHistory(x, 19) Then
                                StatNode = New TreeNode(CL_Passengers & ": " & Ar_MissionHistory(x, 17) & " (" & Ar_MissionHistory(x, 20) & "/" & CL_Wanted & ")")
                                MainNode.Nodes.Item(f).Nodes.Add(StatNode)
                                StatNode.ForeColor = Color.White
                                PassEval = True
                            End If
                            If PassEval = False Then
                                StatNode = New TreeNode(CL_Passengers & ": " & Ar_MissionHistory(x, 17) & " (" & Ar_MissionHistory(x, 20) & ")")
                                MainNode.Nodes.Item(f).Nodes.Add(StatNode)
                                StatNode.ForeColor = Color.White
                            End If
                        End If
                        Exit For
                    End If
                Next
            End If


            ' MainNode's colour is set after its children already have their own colours, so it
            ' affects only the heading text.
            MainNode.ForeColor = Color.White

            ' The finished tree is attached in a single Invoke call, and EndUpdate then resumes
            ' painting.
            MissionTreeView.Invoke(Sub() MissionTreeView.Nodes.Add(MainNode))
            MissionTreeView.Invoke(Sub() MissionTreeView.EndUpdate())

            MissionTreeView.Visible = True

            ' Nodes.Item(0) is the heading node just added, which exists even when no row matched.
            ' Selecting and expanding it therefore always finds a node and opens every detail line
            ' at once.
            MissionTreeView.SelectedNode = MissionTreeView.Nodes.Item(0)
            MissionTreeView.SelectedNode.ExpandAll()

            ' The four other mission view buttons are reset and the details button is painted with
            ' VELRELIN_Color and black text, marking it as the current view before Play_Click is
            ' called.
            Button_Dehighlight(TXT_MissionsSummary)
            Button_Dehighlight(BTN_MissionsClients)
            Button_Dehighlight(BTN_MissionsTarget)
            Button_Dehighlight(BTN_MissionsSystems)
            BTN_MissionsDetails.BackColor = VELRELIN_Color
            BTN_MissionsDetails.ForeColor = Color.Black
            Play_Click()
        End If


    End Sub

End Class
