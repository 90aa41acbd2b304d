' Handles sorting, row selection, row hover highlighting and scrolling for the navigation form's
' ten-row star list, which shows either the star-system view or the region view depending on
' Nav_StarSystems / Nav_Region. Each sort column click updates one of two independent sets of sort
' flags, SS for the star-system view and RG for the region view. It then refilters through
' Filter_StarSystems or Filter_Region and redraws, keeping the selected system by looking up its
' ID again in the new order. Row clicks turn a visible row number plus the scroll offset into a
' 1-based row ID. Every handler except the row hover ones does nothing while BTN_TradeRange shows
' CL_PleaseWait.
Partial Public Class Panel_Navigation
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Sort state for the star-system view: the click handlers here set exactly one of the SS
    ''' column flags True and clear the rest, and the hover handlers read them to keep the active
    ''' column highlighted.
    ''' </summary>
    Dim Sort_SS_StarName As Boolean
    Dim Sort_SS_Explore As Boolean
    Dim Sort_SS_StarClass As Boolean
    Dim Sort_SS_Population As Boolean
    Dim Sort_SS_Security As Boolean
    Dim Sort_SS_FState As Boolean
    Dim Sort_SS_Economy As Boolean
    Dim Sort_SS_Visits As Boolean
    Dim Sort_SS_Distance As Boolean
    ''' <summary>
    ''' Sort direction shared by all SS columns: 0 when a column is first chosen, flipped between 0
    ''' and 1 each time the already active column is clicked again.
    ''' </summary>
    Dim Sort_SS_Dir As Integer
    Dim Sort_SS_Locs As Boolean

    ''' <summary>
    ''' Sort state for the region view, kept separate from the SS set so each view remembers its own
    ''' column and direction.
    ''' </summary>
    Dim Sort_RG_StarName As Boolean
    Dim Sort_RG_Explore As Boolean
    Dim Sort_RG_StarClass As Boolean
    Dim Sort_RG_Population As Boolean
    Dim Sort_RG_Security As Boolean
    Dim Sort_RG_FState As Boolean
    Dim Sort_RG_Economy As Boolean
    Dim Sort_RG_Visits As Boolean
    Dim Sort_RG_Distance As Boolean
    ''' <summary>
    ''' Region sort direction, toggled and reset by the same rule as Sort_SS_Dir.
    ''' </summary>
    Dim Sort_RG_Dir As Integer
    Dim Sort_RG_Locs As Boolean

    ''' <summary>
    ''' Makes Economy the sort column for whichever view is showing, then refilters and redraws
    ''' while trying to keep the selected system selected.
    ''' </summary>
    Private Sub SRT_SS_Economy_Click(sender As Object, e As EventArgs) Handles SRT_SS_Economy.Click
        ' While the trade range button shows the wait text, the click is ignored entirely, so no
        ' sound plays and no sort state changes.
        If BTN_TradeRange.Text <> CL_PleaseWait Then
            Play_Click()

            ' Star-system view path; it ends with Exit Sub so the region block below runs only
            ' when Nav_StarSystems is False.
            If Nav_StarSystems Then
                ' The flag is still True only if Economy was the active column before this click,
                ' so a second click flips the direction and a click coming from another column
                ' starts at 0.
                If Sort_SS_Economy Then
                    If Sort_SS_Dir = 0 Then Sort_SS_Dir = 1 Else Sort_SS_Dir = 0
                Else
                    Sort_SS_Dir = 0
                End If

                ' All other SS flags are cleared so exactly one column stays marked; the hover
                ' handlers and Color_SRT_SS_Buttons depend on that.
                Sort_SS_Locs = False
                Sort_SS_Distance = False
                Sort_SS_Economy = True
                Sort_SS_Explore = False
                Sort_SS_FState = False
                Sort_SS_Population = False
                Sort_SS_Security = False
                Sort_SS_StarClass = False
                Sort_SS_Visits = False
                Sort_SS_StarName = False

                ' Set before Filter_StarSystems so the filter knows the sort order changed.
                StarSystemFilterchanged = True

                ' SS_RowID is 1-based and 0 means no selection; column 1 of the filtered array
                ' holds the system ID. For example, row 4 selected reads Ar_FTRStarSystems(3, 1),
                ' and that ID is used to find the same system after the rows are reordered.
                Dim TMP_ID As Integer = 0
                If SS_RowID <> 0 Then TMP_ID = Ar_FTRStarSystems(SS_RowID - 1, 1)
                Color_SRT_SS_Buttons()
                Filter_StarSystems()
                ' Linear search of the newly filtered rows for the remembered ID. If the system is
                ' no longer in the list, SS_RowID stays 0 and nothing is selected.
                If SS_RowID <> 0 Then
                    SS_RowID = 0
                    For X = 0 To AzFTRStarSystems - 1
                        If TMP_ID = Ar_FTRStarSystems(X, 1) Then
                            SS_RowID = X + 1
                            Exit For
                        End If
                    Next
                End If

                ' Redraw happens after SS_RowID is rebuilt, so the highlighted row matches the new
                ' order.
                Show_StarSystems()
                Exit Sub
            End If

            ' Region view path, following the same toggle and exclusive-flag rules against the RG
            ' set.
            If Sort_RG_Economy Then
                If Sort_RG_Dir = 0 Then Sort_RG_Dir = 1 Else Sort_RG_Dir = 0
            Else
                Sort_RG_Dir = 0
            End If

            Sort_RG_Locs = False
            Sort_RG_Distance = False
            Sort_RG_Economy = True
            Sort_RG_Explore = False
            Sort_RG_FState = False
            Sort_RG_Population = False
            Sort_RG_Security = False
            Sort_RG_StarClass = False
            Sort_RG_Visits = False
            Sort_RG_StarName = False

            ' Remembers the selected region system's ID from column 1 of Ar_FTRRegion, using the
            ' same 1-based RG_RowID convention.
            Dim TMP_RGID As Integer = 0
            If RG_RowID <> 0 Then TMP_RGID = Ar_FTRRegion(RG_RowID - 1, 1)
            Color_SRT_SS_Buttons()
            ' Unlike the star-system path, the list is redrawn before the selection is restored,
            ' because RG_Select_Row works on the rows already shown.
            Filter_Region()
            Show_Region()
            ' RG_Select_Row runs only if the remembered ID is found; otherwise RG_RowID is left as
            ' it was.
            If RG_RowID <> 0 Then
                For X = 0 To AzFTRRegion - 1
                    If TMP_RGID = Ar_FTRRegion(X, 1) Then
                        RG_Select_Row(X + 1)
                        Exit For
                    End If
                Next
            End If
        End If
    End Sub

    ''' <summary>
    ''' Makes Visits the sort column for the current view, with the same toggle, refilter and
    ''' selection-preserving steps as the Economy handler.
    ''' </summary>
    Private Sub SRT_SS_Visits_Click(sender As Object, e As EventArgs) Handles SRT_SS_Visits.Click
        If BTN_TradeRange.Text <> CL_PleaseWait Then
            Play_Click()

            If Nav_StarSystems Then
                ' A repeat click on Visits flips the direction; the first click on it resets the
                ' direction to 0.
                If Sort_SS_Visits Then
                    If Sort_SS_Dir = 0 Then Sort_SS_Dir = 1 Else Sort_SS_Dir = 0
                Else
                    Sort_SS_Dir = 0
                End If

                Sort_SS_Locs = False
                Sort_SS_Distance = False
                Sort_SS_Economy = False
                Sort_SS_Explore = False
                Sort_SS_FState = False
                Sort_SS_Population = False
                Sort_SS_Security = False
                Sort_SS_StarClass = False
                Sort_SS_Visits = True
                Sort_SS_StarName = False

                StarSystemFilterchanged = True

                ' The system ID is captured before Filter_StarSystems reorders Ar_FTRStarSystems,
                ' because afterwards the old row number no longer points at the same system.
                Dim TMP_ID As Integer = 0
                If SS_RowID <> 0 Then TMP_ID = Ar_FTRStarSystems(SS_RowID - 1, 1)
                Color_SRT_SS_Buttons()
                Filter_StarSystems()
                If SS_RowID <> 0 Then
                    SS_RowID = 0
                    For X = 0 To AzFTRStarSystems - 1
                        If TMP_ID = Ar_FTRStarSystems(X, 1) Then
                            SS_RowID = X + 1
                            Exit For
                        End If
                    Next
                End If

                Show_StarSystems()
                Exit Sub
            End If

            ' Region branch, reached only when the star-system view is not active.
            If Sort_RG_Visits Then
                If Sort_RG_Dir = 0 Then Sort_RG_Dir = 1 Else Sort_RG_Dir = 0
            Else
                Sort_RG_Dir = 0
            End If

            Sort_RG_Locs = False
            Sort_RG_Distance = False
            Sort_RG_Economy = False
            Sort_RG_Explore = False
            Sort_RG_FState = False
            Sort_RG_Population = False
            Sort_RG_Security = False
            Sort_RG_StarClass = False
            Sort_RG_Visits = True
            Sort_RG_StarName = False

            ' Same capture, refilter, redraw and re-select sequence as the star-system branch,
            ' done against Ar_FTRRegion.
            Dim TMP_RGID As Integer = 0
            If RG_RowID <> 0 Then TMP_RGID = Ar_FTRRegion(RG_RowID - 1, 1)
            Color_SRT_SS_Buttons()
            Filter_Region()
            Show_Region()
            If RG_RowID <> 0 Then
                For X = 0 To AzFTRRegion - 1
                    If TMP_RGID = Ar_FTRRegion(X, 1) Then
                        RG_Select_Row(X + 1)
                        Exit For
                    End If
                Next
            End If
        End If
    End Sub

    ''' <summary>
    ''' Makes Distance the sort column for the current view; repeated clicks alternate Sort_SS_Dir
    ''' or Sort_RG_Dir between 0 and 1.
    ''' </summary>
    Private Sub SRT_SS_Distance_Click(sender As Object, e As EventArgs) Handles SRT_SS_Distance.Click
        If BTN_TradeRange.Text <> CL_PleaseWait Then
            Play_Click()

            If Nav_StarSystems Then
                If Sort_SS_Distance Then
                    If Sort_SS_Dir = 0 Then Sort_SS_Dir = 1 Else Sort_SS_Dir = 0
                Else
                    Sort_SS_Dir = 0
                End If

                Sort_SS_Locs = False
                Sort_SS_Distance = True
                Sort_SS_Economy = False
                Sort_SS_Explore = False
                Sort_SS_FState = False
                Sort_SS_Population = False
                Sort_SS_Security = False
                Sort_SS_StarClass = False
                Sort_SS_Visits = False
                Sort_SS_StarName = False

                ' Marks the star-system filter as changed before the refilter, the same as the
                ' other sort handlers.
                StarSystemFilterchanged = True

                Dim TMP_ID As Integer = 0
                ' Reads column 1 (the system ID) of the currently selected 1-based row, so the
                ' selection can follow the system to its new position.
                If SS_RowID <> 0 Then TMP_ID = Ar_FTRStarSystems(SS_RowID - 1, 1)
                Color_SRT_SS_Buttons()
                Filter_StarSystems()
                ' Resets the row to 0 before searching, so a system that has dropped out of the
                ' filtered list leaves no stale selection.
                If SS_RowID <> 0 Then
                    SS_RowID = 0
                    For X = 0 To AzFTRStarSystems - 1
                        If TMP_ID = Ar_FTRStarSystems(X, 1) Then
                            SS_RowID = X + 1
                            Exit For
                        End If
                    Next
                End If

                Show_StarSystems()
                Exit Sub
            End If

            ' Region branch: the distance toggle works on the RG flags only, leaving the
            ' star-system sort untouched.
            If Sort_RG_Distance Then
                If Sort_RG_Dir = 0 Then Sort_RG_Dir = 1 Else Sort_RG_Dir = 0
            Else
                Sort_RG_Dir = 0
            End If

            Sort_RG_Locs = False
            Sort_RG_Distance = True
            Sort_RG_Economy = False
            Sort_RG_Explore = False
            Sort_RG_FState = False
            Sort_RG_Population = False
            Sort_RG_Security = False
            Sort_RG_StarClass = False
            Sort_RG_Visits = False
            Sort_RG_StarName = False

            Dim TMP_RGID As Integer = 0
            If RG_RowID <> 0 Then TMP_RGID = Ar_FTRRegion(RG_RowID - 1, 1)
            Color_SRT_SS_Buttons()
            Filter_Region()
            Show_Region()
            ' A found match at index X becomes 1-based row X + 1 when passed to RG_Select_Row.
            If RG_RowID <> 0 Then
                For X = 0 To AzFTRRegion - 1
                    If TMP_RGID = Ar_FTRRegion(X, 1) Then
                        RG_Select_Row(X + 1)
                        Exit For
                    End If
                Next
            End If
        End If
    End Sub

    ''' <summary>
    ''' Makes Locations the sort column. Its header is a PictureBox rather than a button, which the
    ''' hover handlers below treat differently, but the sort logic matches the other handlers.
    ''' </summary>
    Private Sub SRT_SS_Locations_Click(sender As Object, e As EventArgs) Handles SRT_SS_Locations.Click
        If BTN_TradeRange.Text <> CL_PleaseWait Then
            Play_Click()

            If Nav_StarSystems Then
                If Sort_SS_Locs Then
                    If Sort_SS_Dir = 0 Then Sort_SS_Dir = 1 Else Sort_SS_Dir = 0
                Else
                    Sort_SS_Dir = 0
                End If

                ' Only Sort_SS_Locs is True after this block, so the Locations icon stays in its
                ' highlighted state when the mouse leaves it.
                Sort_SS_Locs = True
                Sort_SS_Distance = False
                Sort_SS_Economy = False
                Sort_SS_Explore = False
                Sort_SS_FState = False
                Sort_SS_Population = False
                Sort_SS_Security = False
                Sort_SS_StarClass = False
                Sort_SS_Visits = False
                Sort_SS_StarName = False

                StarSystemFilterchanged = True

                ' Keeps the selected system across the reorder, exactly as in the other sort
                ' handlers.
                Dim TMP_ID As Integer = 0
                If SS_RowID <> 0 Then TMP_ID = Ar_FTRStarSystems(SS_RowID - 1, 1)
                Color_SRT_SS_Buttons()
                Filter_StarSystems()
                If SS_RowID <> 0 Then
                    SS_RowID = 0
                    For X = 0 To AzFTRStarSystems - 1
                        If TMP_ID = Ar_FTRStarSystems(X, 1) Then
                            SS_RowID = X + 1
                            Exit For
                        End If
                    Next
                End If

                Show_StarSystems()
                Exit Sub
            End If

            ' Region branch for Locations, using Sort_RG_Locs for the toggle test.
            If Sort_RG_Locs Then
                If Sort_RG_Dir = 0 Then Sort_RG_Dir = 1 Else Sort_RG_Dir = 0
            Else
                Sort_RG_Dir = 0
            End If

            Sort_RG_Locs = True
            Sort_RG_Distance = False
            Sort_RG_Economy = False
            Sort_RG_Explore = False
            Sort_RG_FState = False
            Sort_RG_Population = False
            Sort_RG_Security = False
            Sort_RG_StarClass = False
            Sort_RG_Visits = False
            Sort_RG_StarName = False

            ' Captures the region row's system ID before Filter_Region rebuilds Ar_FTRRegion.
            Dim TMP_RGID As Integer = 0
            If RG_RowID <> 0 Then TMP_RGID = Ar_FTRRegion(RG_RowID - 1, 1)
            Color_SRT_SS_Buttons()
            Filter_Region()
            Show_Region()
            If RG_RowID <> 0 Then
                For X = 0 To AzFTRRegion - 1
                    If TMP_RGID = Ar_FTRRegion(X, 1) Then
                        RG_Select_Row(X + 1)
                        Exit For
                    End If
                Next
            End If
        End If
    End Sub

    ''' <summary>
    ''' When the mouse leaves a sort header, it is put back to its normal look unless it is the
    ''' active sort column of the current view, so the active column stays highlighted.
    ''' </summary>
    Private Sub SORT_MouseLeave(sender As Object, e As EventArgs) Handles SRT_SS_StarName.MouseLeave, SRT_SS_Exploration.MouseLeave, SRT_SS_Population.MouseLeave, SRT_SS_StarClass.MouseLeave, SRT_SS_Visits.MouseLeave, SRT_SS_Distance.MouseLeave, SRT_SS_Security.MouseLeave, SRT_SS_FState.MouseLeave, SRT_SS_Economy.MouseLeave, SRT_SS_Locations.MouseLeave
        If BTN_TradeRange.Text <> CL_PleaseWait Then
            ' Headers are told apart by control Name, so renaming a header control in the designer
            ' would break these string comparisons.
            Dim TMP_S As Control = CType(sender, Control)
            If Nav_StarSystems Then
                ' The empty Then and ElseIf branches mean "active column, leave as is"; only the
                ' Else branch changes the appearance.
                If (TMP_S.Name = "SRT_SS_Distance" And Sort_SS_Distance) Or (TMP_S.Name = "SRT_SS_Economy" And Sort_SS_Economy) Or (TMP_S.Name = "SRT_SS_Exploration" And Sort_SS_Explore) Or (TMP_S.Name = "SRT_SS_FState" And Sort_SS_FState) Or (TMP_S.Name = "SRT_SS_Population" And Sort_SS_Population) Or (TMP_S.Name = "SRT_SS_Security" And Sort_SS_Security) Or (TMP_S.Name = "SRT_SS_StarClass" And Sort_SS_StarClass) Or (TMP_S.Name = "SRT_SS_StarName" And Sort_SS_StarName) Or (TMP_S.Name = "SRT_SS_Visits" And Sort_SS_Visits) Then
                ElseIf TMP_S.Name = "SRT_SS_Locations" And Sort_SS_Locs Then
                Else
                    ' The Locations header is a PictureBox, so it gets a black background and the
                    ' Location1 image instead of Button_Dehighlight.
                    If TMP_S.Name = "SRT_SS_Locations" Then
                        Dim TMP_Pic As PictureBox = CType(TMP_S, PictureBox)
                        TMP_Pic.BackColor = Color.Black
                        TMP_Pic.Image = My.Resources.Location1
                    Else
                        Button_Dehighlight(CType(sender, Control))
                    End If
                End If
            Else
                ' In the region view, Locations is folded into one combined condition against the
                ' RG flags, with the same outcome as the separate ElseIf in the star-system
                ' branch.
                If (TMP_S.Name = "SRT_SS_Distance" And Sort_RG_Distance) Or (TMP_S.Name = "SRT_SS_Economy" And Sort_RG_Economy) Or (TMP_S.Name = "SRT_SS_Exploration" And Sort_RG_Explore) Or (TMP_S.Name = "SRT_SS_FState" And Sort_RG_FState) Or (TMP_S.Name = "SRT_SS_Population" And Sort_RG_Population) Or (TMP_S.Name = "SRT_SS_Security" And Sort_RG_Security) Or (TMP_S.Name = "SRT_SS_StarClass" And Sort_RG_StarClass) Or (TMP_S.Name = "SRT_SS_StarName" And Sort_RG_StarName) Or (TMP_S.Name = "SRT_SS_Visits" And Sort_RG_Visits) Or (TMP_S.Name = "SRT_SS_Locations" And Sort_RG_Locs) Then
                Else
                    If TMP_S.Name = "SRT_SS_Locations" Then
                        Dim TMP_Pic As PictureBox = CType(TMP_S, PictureBox)
                        TMP_Pic.BackColor = Color.Black
                        TMP_Pic.Image = My.Resources.Location1
                    Else
                        Button_Dehighlight(CType(sender, Control))
                    End If
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Highlights a sort header under the mouse unless it is already the active column of the
    ''' current view.
    ''' </summary>
    Private Sub SORT_MouseMove(sender As Object, e As MouseEventArgs) Handles SRT_SS_StarName.MouseMove, SRT_SS_Exploration.MouseMove, SRT_SS_Population.MouseMove, SRT_SS_StarClass.MouseMove, SRT_SS_Visits.MouseMove, SRT_SS_Distance.MouseMove, SRT_SS_Security.MouseMove, SRT_SS_FState.MouseMove, SRT_SS_Economy.MouseMove, SRT_SS_Locations.MouseMove
        If BTN_TradeRange.Text <> CL_PleaseWait Then
            Dim TMP_S As Control = CType(sender, Control)
            ' If the header already has VELRELIN_Color, the highlight is already on. This check
            ' keeps Play_Highlight and Button_Highlight from running on every MouseMove event
            ' while the pointer stays over the header.
            If TMP_S.BackColor <> VELRELIN_Color Then
                If Nav_StarSystems Then
                    If (TMP_S.Name = "SRT_SS_Distance" And Sort_SS_Distance) Or (TMP_S.Name = "SRT_SS_Economy" And Sort_SS_Economy) Or (TMP_S.Name = "SRT_SS_Exploration" And Sort_SS_Explore) Or (TMP_S.Name = "SRT_SS_FState" And Sort_SS_FState) Or (TMP_S.Name = "SRT_SS_Population" And Sort_SS_Population) Or (TMP_S.Name = "SRT_SS_Security" And Sort_SS_Security) Or (TMP_S.Name = "SRT_SS_StarClass" And Sort_SS_StarClass) Or (TMP_S.Name = "SRT_SS_StarName" And Sort_SS_StarName) Or (TMP_S.Name = "SRT_SS_Visits" And Sort_SS_Visits) Then
                    ElseIf TMP_S.Name = "SRT_SS_Locations" And Sort_SS_Locs Then
                    Else
                        ' The PictureBox header gets VELRELIN_Color and the Location_on image, and
                        ' the highlight sound is played here directly.
                        If TMP_S.Name = "SRT_SS_Locations" Then
                            Dim TMP_Pic As PictureBox = CType(TMP_S, PictureBox)
                            TMP_Pic.BackColor = VELRELIN_Color
                            TMP_Pic.Image = My.Resources.Location_on
                            Play_Highlight()
                        Else
                            Button_Highlight(CType(sender, Control))
                        End If
                    End If
                Else
                    ' Region-view version of the same active-column exclusion, checked against the
                    ' RG flags.
                    If (TMP_S.Name = "SRT_SS_Distance" And Sort_RG_Distance) Or (TMP_S.Name = "SRT_SS_Economy" And Sort_RG_Economy) Or (TMP_S.Name = "SRT_SS_Exploration" And Sort_RG_Explore) Or (TMP_S.Name = "SRT_SS_FState" And Sort_RG_FState) Or (TMP_S.Name = "SRT_SS_Population" And Sort_RG_Population) Or (TMP_S.Name = "SRT_SS_Security" And Sort_RG_Security) Or (TMP_S.Name = "SRT_SS_StarClass" And Sort_RG_StarClass) Or (TMP_S.Name = "SRT_SS_StarName" And Sort_RG_StarName) Or (TMP_S.Name = "SRT_SS_Visits" And Sort_RG_Visits) Or (TMP_S.Name = "SRT_SS_Locations" And Sort_RG_Locs) Then
                    Else
                        If TMP_S.Name = "SRT_SS_Locations" Then
                            Dim TMP_Pic As PictureBox = CType(TMP_S, PictureBox)
                            TMP_Pic.BackColor = VELRELIN_Color
                            TMP_Pic.Image = My.Resources.Location_on
                            Play_Highlight()
                        Else
                            Button_Highlight(CType(sender, Control))
                        End If
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Public flag set True by the sort handlers before Filter_StarSystems runs, marking that the
    ''' star-system ordering changed.
    ''' </summary>
    Public StarSystemFilterchanged As Boolean

    ''' <summary>
    ''' Handles a click on any cell of the visible rows, selecting that row in the current view and
    ''' showing its system details.
    ''' </summary>
    Private Sub SS_Star1_Click(sender As Object, e As EventArgs) Handles SS_StarName1.Click, SS_StarName2.Click, SS_StarName3.Click, SS_StarName4.Click, SS_StarName5.Click, SS_StarName6.Click, SS_StarName7.Click, SS_StarName8.Click, SS_StarName9.Click, SS_StarName10.Click, SS_StarClass1.Click, SS_StarClass2.Click, SS_StarClass3.Click, SS_StarClass4.Click, SS_StarClass5.Click, SS_StarClass6.Click, SS_StarClass7.Click, SS_StarClass8.Click, SS_StarClass9.Click, SS_Explore1.Click, SS_Explore2.Click, SS_Explore3.Click, SS_Explore4.Click, SS_Explore5.Click, SS_Explore6.Click, SS_Explore7.Click, SS_Explore8.Click, SS_Explore9.Click, SS_Distance1.Click, SS_Distance2.Click, SS_Distance3.Click, SS_Distance4.Click, SS_Distance5.Click, SS_Distance6.Click, SS_Distance7.Click, SS_Distance8.Click, SS_Distance9.Click, SS_Visits1.Click, SS_Visits2.Click, SS_Visits3.Click, SS_Visits4.Click, SS_Visits5.Click, SS_Visits6.Click, SS_Visits7.Click, SS_Visits8.Click, SS_Visits9.Click, SS_StarClass10.Click, SS_Explore10.Click, SS_Distance10.Click, SS_Visits10.Click, SS_Population1.Click, SS_Population2.Click, SS_Population3.Click, SS_Population4.Click, SS_Population5.Click, SS_Population6.Click, SS_Population7.Click, SS_Population8.Click, SS_Population9.Click, SS_Population10.Click, SS_FState1.Click, SS_FState2.Click, SS_FState3.Click, SS_FState4.Click, SS_FState5.Click, SS_FState6.Click, SS_FState7.Click, SS_FState8.Click, SS_FState9.Click, SS_FState10.Click, SS_Economy1.Click, SS_Economy2.Click, SS_Economy3.Click, SS_Economy4.Click, SS_Economy5.Click, SS_Economy6.Click, SS_Economy7.Click, SS_Economy8.Click, SS_Economy9.Click, SS_Economy10.Click, SS_Economy11.Click, SS_FState11.Click, SS_Population11.Click, SS_Visits11.Click, SS_Distance11.Click, SS_Explore11.Click, SS_StarClass11.Click, SS_StarName11.Click, SS_Back11.Click, SS_Back10.Click, SS_Back9.Click, SS_Back8.Click, SS_Back7.Click, SS_Back6.Click, SS_Back5.Click, SS_Back4.Click, SS_Back3.Click, SS_Back2.Click, SS_Back1.Click
        Dim TMP_S As Control = CType(sender, Control)
        ' The row number comes from the control's name. The last two characters give rows 10 and
        ' 11 directly; for one-digit rows such as "SS_Back1" they are "k1", Val returns 0, and the
        ' last single character gives 1.
        Dim NR As Long = Val(Strings.Right(TMP_S.Name, 2))
        If NR = 0 Then NR = Val(Strings.Right(TMP_S.Name, 1))

        ' The row number is worked out before the wait check, but nothing else happens while the
        ' wait text is showing.
        If BTN_TradeRange.Text <> CL_PleaseWait Then
            Play_Click()

            If Nav_Region = False Then
                ' Visible row plus scrollbar offset gives the 1-based row ID. For example, row 3
                ' with the scrollbar at 20 gives 23, and the details come from
                ' Ar_FTRStarSystems(22, 1).
                SS_RowID = NR + SB_StarSystems.Value
                Show_StarSystems()
                ' The details lookup is skipped when the filtered list is empty, though the row ID
                ' is still set and the list is redrawn.
                If AzFTRStarSystems <> 0 Then Show_SS_Details(Ar_FTRStarSystems(SS_RowID - 1, 1))
            Else
                RG_RowID = NR + SB_StarSystems.Value
                RG_Select_Row(RG_RowID)
                ' Same offset arithmetic for the region list, with details read from column 1 of
                ' Ar_FTRRegion.
                If AzFTRRegion <> 0 Then Show_SS_Details(Ar_FTRRegion(RG_RowID - 1, 1))
            End If
            ' Focus moves to TXT_DisplayMode after the click, whichever view was used.
            TXT_DisplayMode.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Hides the row highlight bar when the mouse leaves a cell, unless the bar is already sitting
    ''' on that cell's own row.
    ''' </summary>
    Private Sub SS_Star1_MouseLeave(sender As Object, e As EventArgs) Handles SS_StarName1.MouseLeave, SS_StarName2.MouseLeave, SS_StarName3.MouseLeave, SS_StarName4.MouseLeave, SS_StarName5.MouseLeave, SS_StarName6.MouseLeave, SS_StarName7.MouseLeave, SS_StarName8.MouseLeave, SS_StarName9.MouseLeave, SS_StarName10.MouseLeave, SS_StarClass1.MouseLeave, SS_StarClass2.MouseLeave, SS_StarClass3.MouseLeave, SS_StarClass4.MouseLeave, SS_StarClass5.MouseLeave, SS_StarClass6.MouseLeave, SS_StarClass7.MouseLeave, SS_StarClass8.MouseLeave, SS_StarClass9.MouseLeave, SS_Explore1.MouseLeave, SS_Explore2.MouseLeave, SS_Explore3.MouseLeave, SS_Explore4.MouseLeave, SS_Explore5.MouseLeave, SS_Explore6.MouseLeave, SS_Explore7.MouseLeave, SS_Explore8.MouseLeave, SS_Explore9.MouseLeave, SS_Distance1.MouseLeave, SS_Distance2.MouseLeave, SS_Distance3.MouseLeave, SS_Distance4.MouseLeave, SS_Distance5.MouseLeave, SS_Distance6.MouseLeave, SS_Distance7.MouseLeave, SS_Distance8.MouseLeave, SS_Distance9.MouseLeave, SS_Visits1.MouseLeave, SS_Visits2.MouseLeave, SS_Visits3.MouseLeave, SS_Visits4.MouseLeave, SS_Visits5.MouseLeave, SS_Visits6.MouseLeave, SS_Visits7.MouseLeave, SS_Visits8.MouseLeave, SS_Visits9.MouseLeave, SS_StarClass10.MouseLeave, SS_Explore10.MouseLeave, SS_Distance10.MouseLeave, SS_Visits10.MouseLeave, SS_Population1.MouseLeave, SS_Population2.MouseLeave, SS_Population3.MouseLeave, SS_Population4.MouseLeave, SS_Population5.MouseLeave, SS_Population6.MouseLeave, SS_Population7.MouseLeave, SS_Population8.MouseLeave, SS_Population9.MouseLeave, SS_Population10.MouseLeave, SS_FState1.MouseLeave, SS_FState2.MouseLeave, SS_FState3.MouseLeave, SS_FState4.MouseLeave, SS_FState5.MouseLeave, SS_FState6.MouseLeave, SS_FState7.MouseLeave, SS_FState8.MouseLeave, SS_FState9.MouseLeave, SS_FState10.MouseLeave, SS_Economy1.MouseLeave, SS_Economy2.MouseLeave, SS_Economy3.MouseLeave, SS_Economy4.MouseLeave, SS_Economy5.MouseLeave, SS_Economy6.MouseLeave, SS_Economy7.MouseLeave, SS_Economy8.MouseLeave, SS_Economy9.MouseLeave, SS_Economy10.MouseLeave, SS_Economy11.MouseLeave, SS_FState11.MouseLeave, SS_Population11.MouseLeave, SS_Visits11.MouseLeave, SS_Distance11.MouseLeave, SS_Explore11.MouseLeave, SS_StarClass11.MouseLeave, SS_StarName11.MouseLeave, SS_Back11.MouseLeave, SS_Back10.MouseLeave, SS_Back9.MouseLeave, SS_Back8.MouseLeave, SS_Back7.MouseLeave, SS_Back6.MouseLeave, SS_Back5.MouseLeave, SS_Back4.MouseLeave, SS_Back3.MouseLeave, SS_Back2.MouseLeave, SS_Back1.MouseLeave
        Dim TMP_S As Control = CType(sender, Control)
        Dim NR As Long = Val(Strings.Right(TMP_S.Name, 2))
        If NR = 0 Then NR = Val(Strings.Right(TMP_S.Name, 1))
        ' Each row is identified by its SS_StarName label, found by name anywhere in the form's
        ' control tree; element 0 is used as that label.
        Dim TMP_SN() As Control = Me.Controls.Find("SS_StarName" & NR, True)

        ' The bar sits 3 pixels above its row's name label. If that is not where it is now, the
        ' bar is hidden and its Top set to 0, so the next MouseMove sees a mismatch and shows it
        ' again.
        If SS_Highlight.Top <> TMP_SN(0).Top - 3 Then
            SS_Highlight.Visible = False
            SS_Highlight.Top = 0
        End If
    End Sub

    ''' <summary>
    ''' Moves the highlight bar onto the row under the mouse. It runs even while the wait text is
    ''' showing, because it does not check BTN_TradeRange.
    ''' </summary>
    Private Sub SS_Star1_MouseMove(sender As Object, e As MouseEventArgs) Handles SS_StarName1.MouseMove, SS_StarName2.MouseMove, SS_StarName3.MouseMove, SS_StarName4.MouseMove, SS_StarName5.MouseMove, SS_StarName6.MouseMove, SS_StarName7.MouseMove, SS_StarName8.MouseMove, SS_StarName9.MouseMove, SS_StarName10.MouseMove, SS_StarClass1.MouseMove, SS_StarClass2.MouseMove, SS_StarClass3.MouseMove, SS_StarClass4.MouseMove, SS_StarClass5.MouseMove, SS_StarClass6.MouseMove, SS_StarClass7.MouseMove, SS_StarClass8.MouseMove, SS_StarClass9.MouseMove, SS_Explore1.MouseMove, SS_Explore2.MouseMove, SS_Explore3.MouseMove, SS_Explore4.MouseMove, SS_Explore5.MouseMove, SS_Explore6.MouseMove, SS_Explore7.MouseMove, SS_Explore8.MouseMove, SS_Explore9.MouseMove, SS_Distance1.MouseMove, SS_Distance2.MouseMove, SS_Distance3.MouseMove, SS_Distance4.MouseMove, SS_Distance5.MouseMove, SS_Distance6.MouseMove, SS_Distance7.MouseMove, SS_Distance8.MouseMove, SS_Distance9.MouseMove, SS_Visits1.MouseMove, SS_Visits2.MouseMove, SS_Visits3.MouseMove, SS_Visits4.MouseMove, SS_Visits5.MouseMove, SS_Visits6.MouseMove, SS_Visits7.MouseMove, SS_Visits8.MouseMove, SS_Visits9.MouseMove, SS_StarClass10.MouseMove, SS_Explore10.MouseMove, SS_Distance10.MouseMove, SS_Visits10.MouseMove, SS_Population1.MouseMove, SS_Population2.MouseMove, SS_Population3.MouseMove, SS_Population4.MouseMove, SS_Population5.MouseMove, SS_Population6.MouseMove, SS_Population7.MouseMove, SS_Population8.MouseMove, SS_Population9.MouseMove, SS_Population10.MouseMove, SS_FState1.MouseMove, SS_FState2.MouseMove, SS_FState3.MouseMove, SS_FState4.MouseMove, SS_FState5.MouseMove, SS_FState6.MouseMove, SS_FState7.MouseMove, SS_FState8.MouseMove, SS_FState9.MouseMove, SS_FState10.MouseMove, SS_Economy1.MouseMove, SS_Economy2.MouseMove, SS_Economy3.MouseMove, SS_Economy4.MouseMove, SS_Economy5.MouseMove, SS_Economy6.MouseMove, SS_Economy7.MouseMove, SS_Economy8.MouseMove, SS_Economy9.MouseMove, SS_Economy10.MouseMove, SS_Economy11.MouseMove, SS_FState11.MouseMove, SS_Population11.MouseMove, SS_Visits11.MouseMove, SS_Distance11.MouseMove, SS_Explore11.MouseMove, SS_StarClass11.MouseMove, SS_StarName11.MouseMove, SS_Back11.MouseMove, SS_Back10.MouseMove, SS_Back9.MouseMove, SS_Back8.MouseMove, SS_Back7.MouseMove, SS_Back6.MouseMove, SS_Back5.MouseMove, SS_Back4.MouseMove, SS_Back3.MouseMove, SS_Back2.MouseMove, SS_Back1.MouseMove
        Dim TMP_S As Control = CType(sender, Control)
        Dim NR As Long = Val(Strings.Right(TMP_S.Name, 2))
        If NR = 0 Then NR = Val(Strings.Right(TMP_S.Name, 1))
        Dim TMP_SN() As Control = Me.Controls.Find("SS_StarName" & NR, True)

        ' Comparing Top means repeated MouseMove events inside one row do nothing; the list sound
        ' and the move happen only when the pointer enters a different row.
        If SS_Highlight.Top <> TMP_SN(0).Top - 3 Then
            Play_List()
            ' Offsetting by 3 pixels up and left aligns the bar's frame with the row's name label.
            SS_Highlight.Top = TMP_SN(0).Top - 3
            SS_Highlight.Left = TMP_SN(0).Left - 3
            SS_Highlight.Visible = True
        End If

    End Sub

    ''' <summary>
    ''' Redraws the visible rows after a scrollbar move; Show_StarSystems and Show_Region read
    ''' SB_StarSystems.Value as the first row to show.
    ''' </summary>
    Private Sub SS_ScrollBar_Scroll(sender As Object, e As ScrollEventArgs) Handles SB_StarSystems.Scroll
        If BTN_TradeRange.Text <> CL_PleaseWait Then
            If Nav_Region = False Then
                Show_StarSystems()
            Else
                ' In the region view nothing is drawn while Player.Region_StarID is 0.
                If Player.Region_StarID = 0 Then Exit Sub
                Show_Region()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Turns mouse wheel movement over the list into a scroll of exactly one row per event, then
    ''' redraws the current view.
    ''' </summary>
    Private Sub FRM_StarSystems_MouseWheel(sender As Object, e As MouseEventArgs) Handles FRM_StarSystems.MouseWheel
        If BTN_TradeRange.Text <> CL_PleaseWait Then
            If SB_StarSystems.Enabled = False Then Exit Sub
            ' One notch of the wheel reports Delta 120. Dividing by -120 gives the notch count
            ' with the sign flipped, so scrolling down (Delta -120) gives 1 and scrolling up gives
            ' -1.
            Dim NewV As Integer = e.Delta / -120
            Dim BV As Long = SB_StarSystems.Value
            ' Both limits are checked. With Delta -240, NewV is 2, so at Value = Maximum - 1 the
            ' first test exits even though a single step would fit.
            If e.Delta < 0 Then
                If BV + NewV > SB_StarSystems.Maximum Then Exit Sub
                If BV + 1 > SB_StarSystems.Maximum Then Exit Sub
                SB_StarSystems.Value += 1
            End If
            ' An upward wheel step moves back one row, stopping at Minimum the same way.
            If e.Delta > 0 Then
                If BV + NewV < SB_StarSystems.Minimum Then Exit Sub
                If BV - 1 < SB_StarSystems.Minimum Then Exit Sub
                SB_StarSystems.Value -= 1
            End If
            ' The redraw also runs when Delta is 0; the exits above skip it when the scroll was
            ' refused.
            If Nav_Region = False Then
                Show_StarSystems()
            Else
                If Player.Region_StarID = 0 Then Exit Sub
                Show_Region()
            End If
        End If
    End Sub
End Class
