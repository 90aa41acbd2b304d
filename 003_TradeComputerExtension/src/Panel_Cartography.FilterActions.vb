' Click handlers for the cartography form's system filters, plus the routine that rebuilds the
' exploration tree. Each "Value" handler fills the shared LB_Filter list with that filter's
' options, preselects the active filter value shown in the UI language, and opens the list through
' Show_FLT_Listbox. Each "Clear" handler resets the matching active flag and value in
' MD_VELRELIN_Vars and calls Update_SystemList. The checkbox handlers flip a boolean filter, show
' WaitForCalc and start the SSV timer. WaitForCalc's visibility works as a busy flag: every click
' handler here does nothing while it is shown, and EXV_PreCalcs hides it again when it finishes.
Partial Public Class Panel_Cartography
    Inherits System.Windows.Forms.Form

#Region "Declarations"

#End Region


#Region "Actions"

    ''' <summary>
    ''' Star names come from column 4 of the 1-based Ar_DBStarTypes table, rows 1 to AzStarTypes.
    ''' They are upper-cased and sorted alphabetically, so the preselected text below must also be
    ''' upper case to match an entry.
    ''' </summary>
    Private Sub Value_FLT_StarClass_Click(sender As Object, e As EventArgs) Handles Value_FLT_StarClass.Click
        If WaitForCalc.Visible = False Then
            MD_SoundFX.Play_Click()

            LB_Filter.Items.Clear()
            LB_Filter.Sorted = True
            For tmp1 = 1 To MD_VELRELIN_Vars.AzStarTypes
                LB_Filter.Items.Add(UCase(MD_VELRELIN_Vars.Ar_DBStarTypes(tmp1, 4)))
            Next

            ' The stored filter value is kept as the column-2 key of Ar_LANG_StarTypes and is
            ' translated to column 2 + VELRELIN_LanguageID, so language ID 1 reads column 3. If no
            ' row matches, the stored value is used unchanged.
            If MD_VELRELIN_Vars.Filter_StarClass_Active = True Then
                Dim tmp_Filter As String = MD_VELRELIN_Vars.Filter_StarClass_Value
                For tmp1 = 1 To MD_VELRELIN_Vars.AzStarTypes
                    If MD_VELRELIN_Vars.Ar_LANG_StarTypes(tmp1, 2) = tmp_Filter Then
                        tmp_Filter = UCase(MD_VELRELIN_Vars.Ar_LANG_StarTypes(tmp1, 2 + MD_VELRELIN_Vars.VELRELIN_LanguageID))
                        Exit For
                    End If
                Next

                ' Saving is True only while LB_Filter.Text is assigned. Setting the text selects
                ' the matching item, so code that checks Saving can tell this programmatic
                ' selection apart from a user pick.
                MD_VELRELIN_Vars.Saving = True
                LB_Filter.Text = tmp_Filter
                MD_VELRELIN_Vars.Saving = False
            End If

            Show_FLT_Listbox(sender)
        End If
    End Sub

    ''' <summary>
    ''' Clearing drops both the flag and the value, so a later Value click opens the list with
    ''' nothing preselected.
    ''' </summary>
    Private Sub Clear_FLT_StarClass_Click(sender As Object, e As EventArgs) Handles Clear_FLT_StarClass.Click
        If WaitForCalc.Visible = False Then
            MD_SoundFX.Play_Click()

            MD_VELRELIN_Vars.Filter_StarClass_Active = False
            MD_VELRELIN_Vars.Filter_StarClass_Value = ""

            Update_SystemList()
        End If
    End Sub

    ''' <summary>
    ''' Same flow as the star class list, but options come from column 2 of Ar_PlanetClass and
    ''' translations from Ar_LANG_PlanetClass, bounded by AzPlanetClass.
    ''' </summary>
    Private Sub Value_FLT_PlanetClass_Click(sender As Object, e As EventArgs) Handles Value_FLT_PlanetClass.Click
        If WaitForCalc.Visible = False Then
            MD_SoundFX.Play_Click()

            LB_Filter.Items.Clear()
            LB_Filter.Sorted = True
            For tmp1 = 1 To MD_VELRELIN_Vars.AzPlanetClass
                LB_Filter.Items.Add(UCase(MD_VELRELIN_Vars.Ar_PlanetClass(tmp1, 2)))
            Next

            ' The lookup uses the same column rule as for star classes: the key sits in column 2
            ' and the translation in column 2 + language ID.
            If MD_VELRELIN_Vars.Filter_PlanetClass_Active = True Then
                Dim tmp_Filter As String = MD_VELRELIN_Vars.Filter_PlanetClass_Value
                For tmp1 = 1 To MD_VELRELIN_Vars.AzPlanetClass
                    If MD_VELRELIN_Vars.Ar_LANG_PlanetClass(tmp1, 2) = tmp_Filter Then
                        tmp_Filter = UCase(MD_VELRELIN_Vars.Ar_LANG_PlanetClass(tmp1, 2 + MD_VELRELIN_Vars.VELRELIN_LanguageID))
                        Exit For
                    End If
                Next

                MD_VELRELIN_Vars.Saving = True
                LB_Filter.Text = tmp_Filter
                MD_VELRELIN_Vars.Saving = False
            End If

            Show_FLT_Listbox(sender)
        End If
    End Sub

    ''' <summary>
    ''' Resets only the planet class filter; the other filters stay as they are before
    ''' Update_SystemList runs.
    ''' </summary>
    Private Sub Clear_FLT_PlanetClass_Click(sender As Object, e As EventArgs) Handles Clear_FLT_PlanetClass.Click
        If WaitForCalc.Visible = False Then
            MD_SoundFX.Play_Click()

            MD_VELRELIN_Vars.Filter_PlanetClass_Active = False
            MD_VELRELIN_Vars.Filter_PlanetClass_Value = ""

            Update_SystemList()
        End If
    End Sub

    ''' <summary>
    ''' Options are element names from column 2 of Ar_Elements, upper-cased and sorted; translations
    ''' come from Ar_LANG_Elements.
    ''' </summary>
    Private Sub Value_FLT_Composition_Click(sender As Object, e As EventArgs) Handles Value_FLT_Composition.Click
        If WaitForCalc.Visible = False Then
            MD_SoundFX.Play_Click()

            LB_Filter.Items.Clear()
            LB_Filter.Sorted = True
            For tmp1 = 1 To MD_VELRELIN_Vars.AzElements
                LB_Filter.Items.Add(UCase(MD_VELRELIN_Vars.Ar_Elements(tmp1, 2)))
            Next

            If MD_VELRELIN_Vars.Filter_Composition_Active = True Then
                Dim tmp_Filter As String = MD_VELRELIN_Vars.Filter_Composition_Value
                For tmp1 = 1 To MD_VELRELIN_Vars.AzElements
                    If MD_VELRELIN_Vars.Ar_LANG_Elements(tmp1, 2) = tmp_Filter Then
                        tmp_Filter = UCase(MD_VELRELIN_Vars.Ar_LANG_Elements(tmp1, 2 + MD_VELRELIN_Vars.VELRELIN_LanguageID))
                        Exit For
                    End If
                Next

                MD_VELRELIN_Vars.Saving = True
                LB_Filter.Text = tmp_Filter
                MD_VELRELIN_Vars.Saving = False
            End If

            Show_FLT_Listbox(sender)
        End If
    End Sub

    ''' <summary>
    ''' Resets only the composition filter, then refreshes the system list.
    ''' </summary>
    Private Sub Clear_FLT_Composition_Click(sender As Object, e As EventArgs) Handles Clear_FLT_Composition.Click
        If WaitForCalc.Visible = False Then
            MD_SoundFX.Play_Click()

            MD_VELRELIN_Vars.Filter_Composition_Active = False
            MD_VELRELIN_Vars.Filter_Composition_Value = ""

            Update_SystemList()
        End If
    End Sub

    ''' <summary>
    ''' Sorted is False here so the five reserve levels stay in the order they are added, from
    ''' PRISTINE down to DEPLETED, rather than alphabetical. Each label goes through CheckLang.
    ''' </summary>
    Private Sub Value_FLT_ReserveLevel_Click(sender As Object, e As EventArgs) Handles Value_FLT_ReserveLevel.Click
        If WaitForCalc.Visible = False Then
            MD_SoundFX.Play_Click()

            LB_Filter.Items.Clear()
            LB_Filter.Sorted = False
            LB_Filter.Items.Add(MD_VELRELIN_Functions.CheckLang("PRISTINE"))
            LB_Filter.Items.Add(MD_VELRELIN_Functions.CheckLang("MAJOR"))
            LB_Filter.Items.Add(MD_VELRELIN_Functions.CheckLang("COMMON"))
            LB_Filter.Items.Add(MD_VELRELIN_Functions.CheckLang("LOW"))
            LB_Filter.Items.Add(MD_VELRELIN_Functions.CheckLang("DEPLETED"))

            ' Reserve values are looked up in the general UI table Ar_LangUI, bounded by AzLangUI,
            ' using the same column-2 key and column 2 + language ID translation.
            If MD_VELRELIN_Vars.Filter_Reserve_Active = True Then
                Dim tmp_Filter As String = MD_VELRELIN_Vars.Filter_Reserve_Value
                For tmp1 = 1 To MD_VELRELIN_Vars.AzLangUI
                    If MD_VELRELIN_Vars.Ar_LangUI(tmp1, 2) = tmp_Filter Then
                        tmp_Filter = UCase(MD_VELRELIN_Vars.Ar_LangUI(tmp1, 2 + MD_VELRELIN_Vars.VELRELIN_LanguageID))
                        Exit For
                    End If
                Next

                MD_VELRELIN_Vars.Saving = True
                LB_Filter.Text = tmp_Filter
                MD_VELRELIN_Vars.Saving = False
            End If

            Show_FLT_Listbox(sender)
        End If
    End Sub

    ''' <summary>
    ''' Resets only the reserve level filter, then refreshes the system list.
    ''' </summary>
    Private Sub Clear_FLT_ReserveLevel_Click(sender As Object, e As EventArgs) Handles Clear_FLT_ReserveLevel.Click
        If WaitForCalc.Visible = False Then
            MD_SoundFX.Play_Click()

            MD_VELRELIN_Vars.Filter_Reserve_Active = False
            MD_VELRELIN_Vars.Filter_Reserve_Value = ""

            Update_SystemList()
        End If
    End Sub

    ''' <summary>
    ''' The four ring types are also added unsorted, in the fixed order shown, with labels passed
    ''' through CheckLang.
    ''' </summary>
    Private Sub Value_FLT_RingType_Click(sender As Object, e As EventArgs) Handles Value_FLT_RingType.Click
        If WaitForCalc.Visible = False Then
            MD_SoundFX.Play_Click()

            LB_Filter.Items.Clear()
            LB_Filter.Sorted = False
            LB_Filter.Items.Add(MD_VELRELIN_Functions.CheckLang("ICY"))
            LB_Filter.Items.Add(MD_VELRELIN_Functions.CheckLang("METALLIC"))
            LB_Filter.Items.Add(MD_VELRELIN_Functions.CheckLang("METAL RICH"))
            LB_Filter.Items.Add(MD_VELRELIN_Functions.CheckLang("ROCKY"))

            If MD_VELRELIN_Vars.Filter_RingType_Active = True Then
                Dim tmp_Filter As String = MD_VELRELIN_Vars.Filter_RingType_Value
                For tmp1 = 1 To MD_VELRELIN_Vars.AzLangUI
                    If MD_VELRELIN_Vars.Ar_LangUI(tmp1, 2) = tmp_Filter Then
                        tmp_Filter = UCase(MD_VELRELIN_Vars.Ar_LangUI(tmp1, 2 + MD_VELRELIN_Vars.VELRELIN_LanguageID))
                        Exit For
                    End If
                Next

                MD_VELRELIN_Vars.Saving = True
                LB_Filter.Text = tmp_Filter
                MD_VELRELIN_Vars.Saving = False
            End If

            Show_FLT_Listbox(sender)
        End If
    End Sub

    ''' <summary>
    ''' Resets only the ring type filter, then refreshes the system list.
    ''' </summary>
    Private Sub Clear_FLT_RingType_Click(sender As Object, e As EventArgs) Handles Clear_FLT_RingType.Click
        If WaitForCalc.Visible = False Then
            MD_SoundFX.Play_Click()

            MD_VELRELIN_Vars.Filter_RingType_Active = False
            MD_VELRELIN_Vars.Filter_RingType_Value = ""

            Update_SystemList()
        End If
    End Sub

    ''' <summary>
    ''' The flag is flipped with Not, so each click toggles it. SetOption turns the new state into
    ''' the checkbox back colour.
    ''' </summary>
    Private Sub CBX_FLT_HasLandables_Click(sender As Object, e As EventArgs) Handles CBX_FLT_HasLandables.Click
        If WaitForCalc.Visible = False Then
            MD_SoundFX.Play_Click()

            MD_VELRELIN_Vars.Filter_HasLandable_Active = Not MD_VELRELIN_Vars.Filter_HasLandable_Active
            CBX_FLT_HasLandables.BackColor = MD_VELRELIN_Functions.SetOption(MD_VELRELIN_Vars.Filter_HasLandable_Active)

            ' WaitForCalc is shown before the filter state and display are updated, which blocks
            ' further clicks. SSV is started last, so its work sees the updated flags.
            WaitForCalc.Visible = True
            Call IsSystemFilterActive()
            Call Show_FilterContent()
            SSV.Start()
        End If
    End Sub

    ''' <summary>
    ''' Handles both the checkbox and its text label, so a click on either toggles the
    ''' populated-only filter.
    ''' </summary>
    Private Sub CBX_FLT_PopulatedOnly_Click(sender As Object, e As EventArgs) Handles CBX_FLT_PopulatedOnly.Click, TXT_FLT_PopulatedOnly.Click
        If WaitForCalc.Visible = False Then
            MD_SoundFX.Play_Click()

            MD_VELRELIN_Vars.Filter_PopulatedOnly_Active = Not MD_VELRELIN_Vars.Filter_PopulatedOnly_Active
            CBX_FLT_PopulatedOnly.BackColor = MD_VELRELIN_Functions.SetOption(MD_VELRELIN_Vars.Filter_PopulatedOnly_Active)

            WaitForCalc.Visible = True
            Call IsSystemFilterActive()
            Call Show_FilterContent()
            SSV.Start()
        End If
    End Sub

    ''' <summary>
    ''' Same toggle sequence as the populated-only filter, for the scoopable filter; the label click
    ''' is also handled.
    ''' </summary>
    Private Sub CBX_FLT_ScoopableOnly_Click(sender As Object, e As EventArgs) Handles CBX_FLT_ScoopableOnly.Click, TXT_FLT_ScoopableOnly.Click
        If WaitForCalc.Visible = False Then
            MD_SoundFX.Play_Click()

            MD_VELRELIN_Vars.Filter_Scoopable_Active = Not MD_VELRELIN_Vars.Filter_Scoopable_Active
            CBX_FLT_ScoopableOnly.BackColor = MD_VELRELIN_Functions.SetOption(MD_VELRELIN_Vars.Filter_Scoopable_Active)

            WaitForCalc.Visible = True
            Call IsSystemFilterActive()
            Call Show_FilterContent()
            SSV.Start()
        End If
    End Sub

    ''' <summary>
    ''' Toggles the jump range filter; the multiplier buttons below only respond while this flag is
    ''' True.
    ''' </summary>
    Private Sub CBX_FLT_JumpRangeOnly_Click(sender As Object, e As EventArgs) Handles CBX_FLT_JumpRangeOnly.Click, TXT_FLT_JumpRangeOnly.Click
        If WaitForCalc.Visible = False Then
            MD_SoundFX.Play_Click()

            MD_VELRELIN_Vars.Filter_JumpRange_Active = Not MD_VELRELIN_Vars.Filter_JumpRange_Active
            CBX_FLT_JumpRangeOnly.BackColor = MD_VELRELIN_Functions.SetOption(MD_VELRELIN_Vars.Filter_JumpRange_Active)

            WaitForCalc.Visible = True
            Call IsSystemFilterActive()
            Call Show_FilterContent()
            SSV.Start()
        End If
    End Sub

    ''' <summary>
    ''' Lowers the jump range multiplier, but never below 1. For example, 3 becomes 2 and shows
    ''' "2x"; 2 becomes 1, and because 1 - 1 &lt; 1 the decrement button text switches to "v". At 1
    ''' the click sound still plays, but nothing changes and no recalculation starts.
    ''' </summary>
    Private Sub BTN_FLT_JumpDec_WD3_Click(sender As Object, e As EventArgs) Handles BTN_FLT_JumpDec_WD3.Click
        If WaitForCalc.Visible = False Then
            If MD_VELRELIN_Vars.Filter_JumpRange_Active = True Then
                MD_SoundFX.Play_Click()

                If MD_VELRELIN_Vars.Filter_JumpRange_Value - 1 >= 1 Then
                    MD_VELRELIN_Vars.Filter_JumpRange_Value -= 1
                    Value_FLT_JumpRangeOnly.Text = MD_VELRELIN_Vars.Filter_JumpRange_Value & "x"
                    BTN_FLT_JumpInc_WD3.Text = "u"
                    If MD_VELRELIN_Vars.Filter_JumpRange_Value - 1 < 1 Then BTN_FLT_JumpDec_WD3.Text = "v"

                    WaitForCalc.Visible = True
                    SSV.Start()
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Raises the multiplier with no upper bound, for example 1 becomes 2 and shows "2x". The
    ''' decrement button text returns to "t" because a decrement is possible again.
    ''' </summary>
    Private Sub BTN_FLT_JumpInc_WD3_Click(sender As Object, e As EventArgs) Handles BTN_FLT_JumpInc_WD3.Click
        If WaitForCalc.Visible = False Then
            If MD_VELRELIN_Vars.Filter_JumpRange_Active = True Then
                MD_SoundFX.Play_Click()
                MD_VELRELIN_Vars.Filter_JumpRange_Value += 1
                Value_FLT_JumpRangeOnly.Text = MD_VELRELIN_Vars.Filter_JumpRange_Value & "x"
                BTN_FLT_JumpDec_WD3.Text = "t"

                WaitForCalc.Visible = True
                SSV.Start()
            End If
        End If
    End Sub

    ''' <summary>
    ''' A mouse wheel turn over the expanded system map only forces the panel to repaint.
    ''' </summary>
    Private Sub Panel_SystemMap_Expanded_MouseWheel(sender As Object, e As MouseEventArgs) Handles Panel_SystemMap_Expanded.MouseWheel
        Panel_SystemMap_Expanded.Refresh()
    End Sub

    ''' <summary>
    ''' Saving stays True for the whole rebuild and EXV is stopped first, so the timer does not call
    ''' this routine again mid-run. BeginUpdate suppresses tree redraws until EndUpdate near the
    ''' end.
    ''' </summary>
    Public Sub EXV_PreCalcs()
        MD_VELRELIN_Vars.Saving = True
        EXV.Stop()

        ExplorationView.BeginUpdate()

        ' Fill_EXV_TreeView runs through the delegate's BeginInvoke on a thread-pool thread. The
        ' DoEvents loop keeps the form responsive and only ends once CreateTV is False.
        Dim fill_EXV_async = New Action(AddressOf Fill_EXV_TreeView)
        fill_EXV_async.BeginInvoke(Nothing, Nothing)
        CreateTV = True
        Do Until CreateTV = False
            System.Windows.Forms.Application.DoEvents()
        Loop
        Dim tmp_Node As TreeNode
        ' And evaluates both operands, so Ar_Exploration is checked for Nothing, but the
        ' ExplorationActive test runs either way.
        If MD_VELRELIN_Vars.Player.ExplorationActive = True And Not IsNothing(MD_VELRELIN_Vars.Ar_Exploration) Then
            ' The last row of Ar_Sys holds the active exploration. Its columns 1 to UBound(Ar_Sys,
            ' 2) are copied into ExploreData, and its column 3 is used to locate the tree node.
            Dim Ar_Sys = MD_Query.Get_ExplorationData(MD_VELRELIN_Vars.Player.ExplorationName)
            For tmp01 = 1 To UBound(Ar_Sys, 2)
                MD_VELRELIN_Vars.ExploreData(tmp01) = Ar_Sys(UBound(Ar_Sys, 1), tmp01)
            Next

            tmp_Node = MD_VELRELIN_Functions.SearchExplorationNode(Ar_Sys(UBound(Ar_Sys, 1), 3), ExplorationView, MD_VELRELIN_Vars.Player.ExplorationName)

            ' If the exploration-specific search finds nothing, a search by exploration name is
            ' the fallback; tmp_Node can still be Nothing afterwards.
            If IsNothing(tmp_Node) Then tmp_Node = MD_VELRELIN_Functions.Searchnode(MD_VELRELIN_Vars.Player.ExplorationName, ExplorationView, True)
        Else
            tmp_Node = Nothing
        End If

        If ExplorationView.Nodes.Count <> 0 Then
            If Not tmp_Node Is Nothing Then
                ExplorationView.SelectedNode = tmp_Node
                ExplorationView.SelectedNode.EnsureVisible()

                ' The node text is resolved to a star ID with Stars_FindID, and the Exploration
                ' Summary tab is highlighted in VELRELIN_Color.
                EX_SystemViewID = MD_Tables.Stars_FindID(tmp_Node.Text, 0)

                BTN_ExplorationSummary.BackColor = MD_VELRELIN_Vars.VELRELIN_Color
                BTN_ExplorationSummary.ForeColor = Color.Black

                BTN_ExplorationData.BackColor = Color.Black
                BTN_ExplorationData.ForeColor = Color.White

                BTN_ShipSummary.BackColor = Color.Black
                BTN_ShipSummary.ForeColor = Color.White

                BTN_SystemSummary.BackColor = Color.Black
                ' A level-2 node (a grandchild of a root) is summarised through its parent's text,
                ' and System Summary is enabled in white. Any other level uses the node's own
                ' text, and System Summary is greyed.
                If tmp_Node.Level = 2 Then
                    Call Show_ExplorationSummary(tmp_Node.Parent.Text)
                    BTN_SystemSummary.ForeColor = Color.White
                Else
                    Call Show_ExplorationSummary(tmp_Node.Text)
                    BTN_SystemSummary.ForeColor = Color.DarkGray
                End If

                BTN_DeleteExploration.Visible = True

                BTN_SwitchExploration.Visible = True
                BTN_SwitchExploration.BackColor = MD_VELRELIN_Vars.VELRELIN_Color
                BTN_SwitchExploration.ForeColor = Color.Black
                BTN_SwitchExploration.Text = CL_DeactExploration
            Else
                ExplorationView.SelectedNode = ExplorationView.Nodes(0)
                ExplorationView.SelectedNode.EnsureVisible()

                EX_SystemViewID = 0

                BTN_DeleteExploration.Visible = False
                BTN_SwitchExploration.Visible = False
                BTN_SwitchExploration.Text = CL_ActExploration

                Panel_ExplorationCreate.Visible = False
                Panel_ExplorationSummary.Visible = False
                Panel_ExplorationSystemInfo.Visible = False
                Panel_ShipSummary.Visible = False

                BTN_ExplorationData.ForeColor = Color.DarkGray
                BTN_ExplorationData.BackColor = Color.Black
                BTN_ShipSummary.ForeColor = Color.DarkGray
                BTN_ShipSummary.BackColor = Color.Black
                BTN_ExplorationSummary.ForeColor = Color.DarkGray
                BTN_ExplorationSummary.BackColor = Color.Black
                BTN_SystemSummary.ForeColor = Color.DarkGray
                BTN_SystemSummary.BackColor = Color.Black
            End If

            ' Scrolls the selected node to the top of the view and expands it. This is only
            ' reached when at least one node exists, so SelectedNode is set.
            ExplorationView.TopNode = ExplorationView.SelectedNode
            ExplorationView.SelectedNode.Expand()
        Else
            Panel_ExplorationCreate.Visible = False
            Panel_ExplorationSummary.Visible = False
            Panel_ExplorationSystemInfo.Visible = False
            Panel_ShipSummary.Visible = False

            BTN_ExplorationData.ForeColor = Color.DarkGray
            BTN_ExplorationData.BackColor = Color.Black
            BTN_ShipSummary.ForeColor = Color.DarkGray
            BTN_ShipSummary.BackColor = Color.Black
            BTN_ExplorationSummary.ForeColor = Color.DarkGray
            BTN_ExplorationSummary.BackColor = Color.Black
            BTN_SystemSummary.ForeColor = Color.DarkGray
            BTN_SystemSummary.BackColor = Color.Black

            BTN_DeleteExploration.Visible = False

            BTN_SwitchExploration.Visible = False
            BTN_SwitchExploration.Text = CL_ActExploration
        End If

        ExplorationView.EndUpdate()

        ' Hiding WaitForCalc re-enables the click handlers; Saving is cleared only after all
        ' selection changes are done.
        WaitForCalc.Visible = False

        MD_VELRELIN_Vars.Saving = False
        Me.Refresh()
    End Sub

#End Region

End Class
